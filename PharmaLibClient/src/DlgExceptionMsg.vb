' Shows a dialog for a caught exception and can post a report of it to a web API. The constructor
' walks the exception and its InnerException chain to collect the messages and the Exception.Data
' entries into fields, then fills the labels, list, grid and stack-trace box. The Load handler
' records the occurrence time and sets the collapsed size. The send button asks for confirmation
' and then calls PostDataAsync. PostDataAsync runs MakePostData to build the single report element
' from the fields, version info and machine info, and posts it with either the logged-in route or
' a provisional token.
Imports GrapeCity.Win.Editors
Imports PharmaLibGlobal
Imports PharmaLibGlobal.Data
Imports PharmaLibGlobal.TextProc
Imports PharmaLibGlobal.GlobalDefines
Imports PharmaLibGlobal.Var
Imports System.Text.RegularExpressions
Imports PharmaLibUtility
Imports PharmaLibGlobal.ClsAuthorizationWebAPI
Imports Newtonsoft.Json
Imports GrapeCity.Win.Buttons

Public Class DlgExceptionMsg
    Private Const m_strCstApiUrlPostException As String = "AC0010/PostExceptionData"
    ''' <summary>
    ''' Widths are used as given, but every height passes through ScaleHight before it is applied to
    ''' the form.
    ''' </summary>
    Private Const m_nCstDetailShowWidth As Integer = 1300
    Private Const m_nCstDetailHideWidth As Integer = 800
    Private Const m_nCstDetailShowHight As Integer = 800
    Private Const m_nCstDetailHideHight As Integer = 300
    ''' <summary>
    ''' Holds exactly one report. MakePostData fills slot 0, and the whole array is posted, so the
    ''' server receives a JSON array of length one.
    ''' </summary>
    Private m_clsArrPostExceptionData(0) As ClsExceptionData
    Private m_objEx As Exception
    Private m_frmActive As Form
    Private m_lstErrMsgs As List(Of String)
    Private m_strScreenshot As String
    Private m_strFormHistory As String
    Private m_dicAddInfo As Dictionary(Of Object, Object)
    Private m_clsVerInfo As ClsVersions
    ''' <summary>例外の発生時間</summary>
    Private m_dteErrOccur As DateTime

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="objEx">ハンドリングされた例外オブジェクト</param>
    ''' <param name="strDirectMsg">直接提示メッセージ(Exception Resource以外で)</param>
    ''' <param name="frmTarget">エラー発生のフォーム</param>
    ''' <param name="strScreenshot">エラー発生時のスクリーンショット</param>
    ''' <param name="strFormHistory">フォームの表示履歴</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal objEx As Exception, ByVal strDirectMsg As String, ByVal frmTarget As Form, ByVal strScreenshot As String, ByVal strFormHistory As String)
        ' The order matters: m_lstErrMsgs and m_dicAddInfo must be set before SetCtlFromException,
        ' which reads both of them to fill the list and the grid.
        Try
            InitializeComponent()
            m_objEx = objEx

            m_frmActive = frmTarget
            m_lstErrMsgs = GetLstErrMsgFromInnerExcep(objEx)
            m_dicAddInfo = GetAddInfoFromExcepData(objEx)
            m_strScreenshot = strScreenshot
            m_strFormHistory = strFormHistory

            SetCtlFromException(objEx, strDirectMsg)

            ' The handler is called directly so the stack-trace box takes the checkbox's initial
            ' wrap state, because CheckedChanged only fires when the value changes.
            gccChkWrapMode_CheckedChanged(gccChkWrapMode, New EventArgs)

        Catch ex As Exception
            ' Any failure while building the dialog is rethrown wrapped, with this step named as
            ' context.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "エラーダイアログのコンストラクタ"), ex)
        End Try
    End Sub

    ''' <summary>
    ''' 自身とInnerExceptionからResourceの例外を探して返す
    ''' </summary>
    ''' <param name="ex">Resource例外を探すExceptionオブジェクト</param>
    ''' <returns>Resource例外がなければNothing</returns>
    ''' <remarks></remarks>
    Private Function GetResourceException(ByVal ex As Exception) As Exception
        Dim objReturnExep As Exception = Nothing

        ' The result starts as Nothing and stays Nothing when no message in the chain contains the
        ' marker.
        SetResourceExceptionRecursive(objReturnExep, ex)

        Return objReturnExep
    End Function

    ''' <summary>
    ''' 引数のExceptionとそのInnerExceptionを再帰的にチェックする
    ''' </summary>
    ''' <param name="objReturnExep"></param>
    ''' <param name="ex"></param>
    ''' <remarks></remarks>
    Private Sub SetResourceExceptionRecursive(ByRef objReturnExep As Exception, ByVal ex As Exception)
        If ex IsNot Nothing Then
            ' InStr is 1-based and returns 0 when the text is absent, so a "[X]" anywhere in the
            ' message counts as a match.
            If InStr(ex.Message, "[X]") > 0 Then
                'Resource例外なら
                objReturnExep = ex
            End If

            ' The walk keeps going after a match, so a later (inner) match overwrites an earlier
            ' one. For outer "[X]A" wrapping "[X]B", B is returned.
            SetResourceExceptionRecursive(objReturnExep, ex.InnerException)
        End If
    End Sub

    ''' <summary>
    ''' 最後から2番目のException(最後のException)を返す
    ''' </summary>
    ''' <param name="ex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetBeforeBaseException(ByVal ex As Exception) As Exception
        Dim objReturnExep As Exception

        ' For a chain A→B→C, C is the base exception. A.InnerException is B, not C, so the method
        ' recurses. B.InnerException is C, so B is returned.
        If ex.InnerException Is ex.GetBaseException Then
            objReturnExep = ex
        Else
            objReturnExep = GetBeforeBaseException(ex.InnerException)
        End If

        Return objReturnExep
    End Function

    ''' <summary>
    ''' Exception.Data項目をDataGridviewに表示(引数非対応)
    ''' </summary>
    ''' <param name="ex"></param>
    ''' <remarks></remarks>
    Private Sub SetAddInfoDgvFromExcepData(ByVal ex As Exception)
        'Ex例外→Rsc例外の順で表示するため，Recursiveに逆から行っている
        If ex IsNot Nothing Then
            ' Recursing before adding rows means the innermost exception's Data rows appear first.
            SetAddInfoDgvFromExcepData(ex.InnerException)

            Dim strKey As String = ""
            Dim strValue As String = ""

            Dim ide As IDictionaryEnumerator = ex.Data.GetEnumerator
            While ide.MoveNext
                Dim kvData As Object = ide.Current

                ' A key or value that is not a String leaves strKey or strValue holding the
                ' previous entry's text, or "" for the first entry.
                If TypeOf (kvData.Key) Is String Then
                    strKey = kvData.Key
                End If

                If TypeOf (kvData.Value) Is String Then
                    strValue = kvData.Value
                End If

                Dim lstData() As String = {strKey, strValue}

                dgvAddInfo.Rows.Add(lstData)
            End While
        End If
    End Sub

    ''' <summary>
    ''' Exception.Data項目を返す(引数非対応)
    ''' </summary>
    ''' <param name="ex"></param>
    ''' <remarks></remarks>
    Private Function GetAddInfoFromExcepData(ByVal ex As Exception) As IDictionary
        Dim dicAddInfo As New Dictionary(Of Object, Object)

        SetAddInfoFromExcepData(dicAddInfo, ex)

        Return dicAddInfo
    End Function

    ''' <summary>
    ''' 自身と自身のInnerExceptionのException.Data項目をDictionaryに格納する
    ''' </summary>
    ''' <param name="dicAddInfo"></param>
    ''' <param name="ex"></param>
    ''' <remarks></remarks>
    Private Sub SetAddInfoFromExcepData(ByVal dicAddInfo As IDictionary, ByVal ex As Exception)
        If ex IsNot Nothing Then
            ' Recursing first inserts the inner exceptions' entries before the outer ones. Because
            ' duplicates are skipped, the innermost value wins for a repeated key.
            SetAddInfoFromExcepData(dicAddInfo, ex.InnerException)
            Dim ide As IDictionaryEnumerator = ex.Data.GetEnumerator
            While ide.MoveNext
                Dim kvData As Object = ide.Current

                Try
                    ' A duplicate key makes Add throw ArgumentException, which is caught and
                    ' ignored so the remaining entries are still collected.
                    dicAddInfo.Add(kvData.Key, kvData.Value)
                Catch ex2 As ArgumentException
                    'Dictionaryは同じキーを追加できないため例外をスルー
                End Try
            End While
        End If
    End Sub

    ''' <summary>
    ''' 自身と自身のInnerExceptionのMessageを順番にList(String)に格納し返す
    ''' </summary>
    ''' <param name="ex">呼出時:起点となる例外オブジェクトを指定 スクレイピング対象の例外オブジェクト</param>
    ''' <remarks></remarks>
    Private Function GetLstErrMsgFromInnerExcep(ByVal ex As Exception) As List(Of String)
        Dim lstData As New List(Of String)

        SetLstErrMsgFromInnerExcep(lstData, ex)

        Return lstData
    End Function

    ''' <summary>
    ''' 自身と自身のInnerExceptionのMessageを順番にList(String)に格納し返す
    ''' </summary>
    ''' <param name="lstErrMsg"></param>
    ''' <param name="ex">起点となる例外オブジェクトを指定 スクレイピング対象の例外オブジェクト</param>
    ''' <remarks></remarks>
    Private Sub SetLstErrMsgFromInnerExcep(ByVal lstErrMsg As List(Of String), ByVal ex As Exception)
        If ex IsNot Nothing Then
            ' Recursing before Add orders the messages innermost first. Outer A wrapping B yields
            ' {B.Message, A.Message}.
            SetLstErrMsgFromInnerExcep(lstErrMsg, ex.InnerException)
            lstErrMsg.Add(ex.Message)
        End If
    End Sub


    ''' <summary>例外の情報を各コントロールに表示する</summary>
    ''' <param name="ex"></param>
    ''' <param name="strDirectMsg">Resource例外以外で直接提示したいメッセージ</param>
    ''' <remarks></remarks>
    Private Sub SetCtlFromException(ByVal ex As Exception, ByVal strDirectMsg As String)
        Dim exResource As Exception

        exResource = GetResourceException(ex)

        ' Only a "[X]" at the very start is removed, because of the ^ anchor. The message of the
        ' innermost marked exception takes precedence over strDirectMsg.
        If exResource Is Nothing Then
            lblError.Text = Regex.Replace(strDirectMsg, "^\[X\]", "")
        Else
            lblError.Text = Regex.Replace(exResource.Message, "^\[X\]", "")
        End If

        lbxErrDetail.Items.AddRange(m_lstErrMsgs.ToArray())

        ' The grid rows come from the dictionary built in the constructor, converted with CStr,
        ' rather than from the exception again.
        For Each kvp As KeyValuePair(Of Object, Object) In m_dicAddInfo
            Dim lstData() As String = {CStr(kvp.Key), CStr(kvp.Value)}
            dgvAddInfo.Rows.Add(lstData)
        Next

        ' ex.ToString includes the type, the message, the nested inner exceptions and their stack
        ' traces. The posted report carries only the outer StackTrace.
        gccTbxStackTrace.Text = ex.ToString

        lblCaptionExeVer.Text = c_clsVersions.FileNamePharmaApp

        lblProductVer.Text = c_clsVersions.VersionPharmaProduct
        lblExeVer.Text = c_clsVersions.VersionPharmaApp
        lblLibClientVer.Text = c_clsVersions.VersionPharmaLibClient
        lblLibGlobalVer.Text = c_clsVersions.VersionPharmaLibGlobal
        lblLibUtilVer.Text = c_clsVersions.VersionPharmaLibUtility
        lblApiVer.Text = c_clsVersions.VersionPharmaWebApi
        ' Kept so that MakePostData can build the versions JSON from the same object that was
        ' displayed.
        m_clsVerInfo = c_clsVersions

        ' This display string is later sent as strErrDateTime.
        lblNow.Text = DateTime.Now.ToString
        ' frmTarget must not be Nothing, because its Text and Name are read here and again in
        ' MakePostData.
        gccLblFormName.Text = String.Format("{0}({1})", m_frmActive.Text, m_frmActive.Name)
        gccLblAccount.Text = c_strKikanName
        gccLblKikanID.Text = c_stuOperator.strAccountID
        gccLblUserID.Text = c_stuOperator.strOPID
    End Sub

    ''' <summary>送信用のエラー情報を作成する</summary>
    ''' <remarks></remarks>
    Private Sub MakePostData()
        Try
            'ClsExceptionData向けのJson変換
            Dim strVersions As String = ""

            ' Serialized as a JSON object with fixed keys, except the application version, which
            ' is keyed by g_strExeName.
            strVersions = JsonConvert.SerializeObject(New Dictionary(Of String, String) From {{"Product", m_clsVerInfo.VersionPharmaProduct}, {"WebApi", m_clsVerInfo.VersionPharmaWebApi}, {g_strExeName, m_clsVerInfo.VersionPharmaApp}, {"LibClient", m_clsVerInfo.VersionPharmaLibClient}, {"LibGlobal", m_clsVerInfo.VersionPharmaLibGlobal}, {"LibUtility", m_clsVerInfo.VersionPharmaLibUtility}})

            Dim strErrMessages As String = JsonConvert.SerializeObject(m_lstErrMsgs)
            Dim strAddInfo As String = JsonConvert.SerializeObject(m_dicAddInfo)

            ' A fresh instance replaces any earlier one, so repeated sends rebuild the report from
            ' current control values.
            m_clsArrPostExceptionData(0) = New ClsExceptionData

            m_clsArrPostExceptionData(0).nSecNo = 1
            ' Three times are sent: the label text captured at construction, the Load time from
            ' m_dteErrOccur, and the moment of sending.
            m_clsArrPostExceptionData(0).strErrDateTime = lblNow.Text
            m_clsArrPostExceptionData(0).strVersions = strVersions
            m_clsArrPostExceptionData(0).enmAppType = GlobalDefines.g_nAppType
            Dim clsMac As New ClsGetMacAdress("127.0.0.1")
            m_clsArrPostExceptionData(0).strMacAddress = clsMac.GetMyMacAdd()
            m_clsArrPostExceptionData(0).strLocalIpAddress = NetworkModule.GetIpAddress()
            m_clsArrPostExceptionData(0).strOsVersion = My.Computer.Info.OSVersion
            m_clsArrPostExceptionData(0).strOsName = My.Computer.Info.OSFullName
            m_clsArrPostExceptionData(0).bIs64BitOs = Environment.Is64BitOperatingSystem
            m_clsArrPostExceptionData(0).bIs64BitProcess = Environment.Is64BitProcess
            m_clsArrPostExceptionData(0).strCulture = My.Computer.Info.InstalledUICulture.Name
            m_clsArrPostExceptionData(0).nAvailPhysicalMemory = My.Computer.Info.AvailablePhysicalMemory
            m_clsArrPostExceptionData(0).nAvailVirtualMemory = My.Computer.Info.AvailableVirtualMemory
            m_clsArrPostExceptionData(0).nTotalPhysicalMemory = My.Computer.Info.TotalPhysicalMemory
            m_clsArrPostExceptionData(0).nTotalVirtualMemory = My.Computer.Info.TotalVirtualMemory

            m_clsArrPostExceptionData(0).dteErrOccurDateTime = m_dteErrOccur
            m_clsArrPostExceptionData(0).dteErrSendDateTime = Now()

            m_clsArrPostExceptionData(0).strDotNetFrameworkVer = String.Join("|", EnvironmentModule.GetDotNetFrameworkVer())
            m_clsArrPostExceptionData(0).strApiHostUrl = c_strApiBaseUrl

            ' An empty code is sent as "-" rather than an empty string.
            If c_strKikanCode = "" Then
                m_clsArrPostExceptionData(0).strSistuCD = "-"
            Else
                m_clsArrPostExceptionData(0).strSistuCD = c_strKikanCode
            End If

            m_clsArrPostExceptionData(0).strOPCD = c_stuOperator.strOPCD

            m_clsArrPostExceptionData(0).strErrMessages = strErrMessages
            m_clsArrPostExceptionData(0).strScreenshot = Me.m_strScreenshot
            m_clsArrPostExceptionData(0).strFormName = Me.m_frmActive.Name
            m_clsArrPostExceptionData(0).strAddInfo = strAddInfo
            m_clsArrPostExceptionData(0).strFormHistory = Me.m_strFormHistory
            ' Only the outer exception's StackTrace is sent. The inner chain is represented by
            ' strErrMessages.
            m_clsArrPostExceptionData(0).strStackTrace = Me.m_objEx.StackTrace
            ' The note the user typed in the dialog is read at send time.
            m_clsArrPostExceptionData(0).strBiko = Me.gccTbxBiko.Text
        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "保存用データ作成"), ex)
        End Try
    End Sub

    Private Sub PostExcepByProvisionalToken(ByVal strUrl As String, ByVal objArrPostData As Object())
        ' An empty array is rejected before any token is requested.
        If objArrPostData.Length = 0 Then
            Throw New ArgumentException(My.Resources.CM_X_NoPostData)
        End If

        ' A provisional token is fetched on every call, and the whole array is serialized as one
        ' JSON payload.
        Dim strTokenString As String = ClsWebApi.GetProvisionalToken()
        Dim strJsonData As String = JsonConvert.SerializeObject(objArrPostData)

        Dim clsPostExceptionData As New ClsAuthorizationWebAPI(ClsCheckLogin.cWebAPIP, True)
        Dim lRet As Long
        Dim strPostResult As String = ""

        clsPostExceptionData.PostDataToWebAPI(strUrl, strTokenString, strJsonData, strPostResult, lRet)
    End Sub

    ''' <summary>フォームロード時にその他の初期化処理を行う</summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub DlgExceptionMsg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The time the dialog loads. MakePostData sends it as dteErrOccurDateTime, so the dialog
        ' must have loaded before posting.
        m_dteErrOccur = Now
        Me.TopMost = True
        ' The form starts collapsed. The size limits allow resizing between the collapsed and
        ' expanded sizes.
        gccHeadingContainer.IsExpanded = False
        Me.Height = ScaleHight(m_nCstDetailHideHight)

        Me.MinimumSize = New Size(m_nCstDetailHideWidth, ScaleHight(m_nCstDetailHideHight))
        Me.MaximumSize = New Size(m_nCstDetailShowWidth, ScaleHight(m_nCstDetailShowHight))

        'ログインされていない=ログイン画面発生の場合
        If c_stuOperator.bIslogined = False AndAlso c_strApiBaseUrl = "" Then
            btnExceptionSend.Visible = False
            gccLblBiko.Visible = False
            gccTbxBiko.Visible = False
        End If
    End Sub

    ''' <summary>ダイアログを閉じる</summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>ヘッディングコンテナの開閉状況でサイズを調整する</summary>
    ''' <param name="sender">呼び出し元オブジェクト(ヘッディングコンテナ)</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub gccHeadingContainer_IsExpandedChanged(sender As Object, e As EventArgs) Handles gccHeadingContainer.IsExpandedChanged
        ' Expanding switches to the larger size, and collapsing restores the smaller one. Only the
        ' height is scaled.
        If gccHeadingContainer.IsExpanded Then
            Me.Width = m_nCstDetailShowWidth
            Me.Height = ScaleHight(m_nCstDetailShowHight)
        Else
            Me.Width = m_nCstDetailHideWidth
            Me.Height = ScaleHight(m_nCstDetailHideHight)
        End If
    End Sub

    ''' <summary>高さをフォントによる自動スケーリングに合わせる(デザイン時のAutoScaleDimensionsの高さは12)</summary>
    Private Function ScaleHight(ByVal nHight As Integer) As Integer
        ' The design height is 12. If the current scale height is 15, then 300 becomes 300*15/12 =
        ' 375. At 12 the value is unchanged.
        Return CInt(nHight * Me.CurrentAutoScaleDimensions.Height / 12.0F)
    End Function

    ''' <summary>フォームの表示履歴を表示する</summary>
    ''' <param name="sender">呼び出し元オブジェクト(フォーム名)</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks></remarks>
    Private Sub gccLblCaptionFormName_DoubleClick(sender As Object, e As EventArgs) Handles gccLblCaptionFormName.DoubleClick
        ' Double-clicking the caption shows the full form history string in a message box.
        MsgBox(m_strFormHistory)
    End Sub

    Private Sub gccChkWrapMode_CheckedChanged(sender As Object, e As EventArgs) Handles gccChkWrapMode.CheckedChanged
        If gccChkWrapMode.Checked Then
            ' CharWrap breaks lines at any character. NoWrap keeps long stack lines on one line.
            gccTbxStackTrace.WrapMode = WrapMode.CharWrap
        Else
            gccTbxStackTrace.WrapMode = WrapMode.NoWrap
        End If
    End Sub

    Public Async Function MailDataAsync() As Task
        Try
            ShowLoading(Me)

            Await Task.Run(Sub()
                           End Sub)

            HideLoading(Me)
        Catch ex As Exception
            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "エラー情報送信"), ex)
        End Try
    End Function

    ''' <summary>
    ''' The loading indicator is hidden on both the success path and the failure path. Errors are
    ''' rethrown wrapped for the caller.
    ''' </summary>
    Public Async Function PostDataAsync() As Task
        Try
            ShowLoading(Me)

            ' Runs before Task.Run because it reads labels and the note box on the UI thread. Only
            ' the network call runs in the background.
            MakePostData()
            Await Task.Run(Sub()
                               Dim strPostApiURL As String = CreateApiUrl(m_strCstApiUrlPostException)

                               ' Login state picks the route: logged-in users post through
                               ' ClsWebApi, and everyone else goes through the provisional-token
                               ' path.
                               If c_stuOperator.bIslogined Then
                                   ClsWebApi.PostArrData(strPostApiURL, m_clsArrPostExceptionData)
                               Else
                                   PostExcepByProvisionalToken(strPostApiURL, m_clsArrPostExceptionData)
                               End If
                           End Sub)

            HideLoading(Me)
        Catch ex As Exception
            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "エラー情報送信"), ex)
        End Try
    End Function


    ''' <summary>
    ''' An Async Sub handler, so all exceptions are caught here and shown, instead of escaping the
    ''' event.
    ''' </summary>
    Private Async Sub btnExceptionSend_Click(sender As Object, e As EventArgs) Handles btnExceptionSend.Click
        Try
            ' Declining shows a cancel notice and returns without building or sending anything.
            If Not AskMsgBox(My.Resources.CM_C_PostExceptionLog) Then
                CustomMsgBox(My.Resources.CM_I_Canceled)
                Exit Sub
            End If

            Await PostDataAsync()

            CustomMsgBox(My.Resources.CM_I_CompletePostExceptionLog)

            ' The dialog closes only after a successful send. On failure it stays open so the user
            ' can retry.
            Me.Close()

        Catch ex As Exception
            ExceptionMsgBoxSimple(ex, My.Resources.CM_X_Exception, "エラー情報送信ボタン")
        End Try
    End Sub
End Class
