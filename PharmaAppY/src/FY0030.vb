' A registration form for a pharmacy account. The user picks a prefecture and can type a name
' filter, then searches the Web API for pharmacies. Picking one from the list fills the code, name
' and address boxes. On register, the name and mail address are checked and a single account
' record is built from the form. A server-generated password is then fetched, an OAuth account is
' registered with the mail address and that password, and finally the account record is posted.
' m_clsArrAcountInf is shared by these steps and must be filled first, while the prefecture code
' and name filter kept in fields feed the search URL.
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility.StringFunctions

Public Class FY0030
    Const m_strCstApiUrlRegster As String = "/Account/Register"
    Const m_strCstApiUrlMakeOAuthPass As String = "/AC0010/GetRandomPasswordStr"
    Const m_strCstApiUrlMakeAccountData As String = "/AC0010/PostMakePharmaAccountData"

    ''' <summary>
    ''' Its four placeholders are filled in order by LoadAndDispAsync: today's date as eight digits
    ''' (yyyyMMdd), c_strKikanCode, the committed prefecture code and the name filter.
    ''' </summary>
    Const m_strCstApiUrlGetSelYakkyokuInf As String = "AC9050/GetSelYakkyokuIchiran?Tdate={0}&SCode={1}&TCode={2}&YName={3}"

    ''' <summary>
    ''' GccTbxAddress_TextChanged reads these by index rather than in array order, so reordering the
    ''' entries changes which marker is found first.
    ''' </summary>
    Dim m_CstArrTodofuken() As String = {"都", "道", "府", "県"}
    Dim m_CstArrShikuchosonn() As String = {"市", "区", "町", "村"}

    Dim m_ShisetsuName As String
    ''' <summary>
    ''' Set only by LoadAndDispAsync, and only when the API returns a list. btnSentaku_Click
    ''' searches it to find the selected pharmacy's address.
    ''' </summary>
    Dim m_stuLstStuYakkyokuInf As SortableBindingList(Of StuYakkyokuInfData)
    ''' <summary>
    ''' Nothing until ControlDataToAccountInf runs; the later web calls read and write element 0.
    ''' </summary>
    Dim m_clsArrAcountInf() As ClsCreatePramaAccountInfo = Nothing
    'プロパティ
    Dim m_strSelTodofukenCD As String
    Dim m_strYakName As String

    ''' <summary>
    ''' クラススタイル
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)>
        Get
            ' Starting from the base parameters keeps every existing class-style bit; the Or only
            ' adds one more.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' 検索区分のコンボボックスの設定を行います
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetCbxRegistCategory()
        '検索区分
    End Sub

    ''' <summary>
    ''' 都道府県のコンボボックスの設定を行います
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetCbxAddress1()

    End Sub

    Private Sub AddExceptionInfo(ByVal ex As Exception)

    End Sub

    ''' <summary>
    ''' Stops at the first failed check, so the user sees one message at a time and the name is
    ''' checked before the mail address.
    ''' </summary>
    Private Function CheckPostData() As Boolean
        '薬局名
        If GccTbxYakkyokuName.Text = "" Then
            CustomMsgBox(My.Resources.Resources.CM_W_ItemNotSelected, "薬局名")
            Return False
        End If

        'メールアドレス
        If IsValidMailAddress(GccTbxMailAddress.Text) = False Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputInvalid, "メールアドレス")
            Return False
        End If

        Return True
    End Function

    Private Function ControlDataToAccountInf() As Boolean
        ' ReDim throws away any record from an earlier attempt, so each registration sends exactly
        ' one fresh record with nSecNo 1.
        ReDim m_clsArrAcountInf(0)
        m_clsArrAcountInf(0) = New ClsCreatePramaAccountInfo
        m_clsArrAcountInf(0).nSecNo = 1
        m_clsArrAcountInf(0).strIryoKCD = gccTbxCode.Text
        ' Only the encrypted admin password is stored in the record. The login password is added
        ' later by GetServerPasswordAsync.
        Dim strEncPass As String = EncryptModule.EncryptPassword(Me.GcTbxPassword.Text)
        m_clsArrAcountInf(0).strAdminPASS = strEncPass
        EncryptModule.DecryptPassword(strEncPass)
        m_clsArrAcountInf(0).strAcountID = GccTbxMailAddress.Text

        Return True
    End Function

    ''' <summary>
    ''' Runs on a worker thread started by PostDataAsync, so the blocking .Result below waits on
    ''' that thread rather than the UI thread. Any exception here reaches PostDataAsync, which wraps
    ''' it.
    ''' </summary>
    Private Sub CommitByWebApi()
        Dim strPassward As String = ""
        Dim strUrl As String
        Dim registOAuthInf As New ClsRegistOAuthAccount
        Dim strTokenApi As String
        Dim strResBody As String = ""
        Dim strErrorMessage As String = ""

        'Webapi Token
        strTokenApi = ClientDefines.c_strApiBaseUrl & "Token"

        ' This waits on the server-generated password. It also stores the encrypted response in
        ' m_clsArrAcountInf(0).strAcountPASS, so ControlDataToAccountInf must already have filled
        ' the array. An empty response or a failed decrypt gives an empty string, and
        ' strAcountPASS is left unset.
        strPassward = GetServerPasswordAsync().Result
        If strPassward = "" Then
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "サーバーからパスワード取得"))
        End If
        registOAuthInf.strEmail = m_clsArrAcountInf(0).strAcountID
        registOAuthInf.strPassword = strPassward
        registOAuthInf.strConfirmPassword = strPassward

        strUrl = CreateApiUrl(m_strCstApiUrlRegster)

        Dim clsPostByWebApi As New ClsPostByWebApi
        clsPostByWebApi.SetauthInfo(ClientDefines.c_strAccessID, ClientDefines.c_strAccessPass)
        ' The account data is posted only if strErrorMessage is still empty after this call.
        ' Otherwise its text is rethrown, so a failed registration never reaches step two.
        clsPostByWebApi.PostDataToWebAPI(strUrl, strTokenApi, registOAuthInf, strResBody, strErrorMessage)

        '段階２処理 no アカウント情報送信
        If strErrorMessage = "" Then
            strUrl = CreateApiUrl(m_strCstApiUrlMakeAccountData)
            ClsWebApi.PostArrData(strUrl, m_clsArrAcountInf)
        Else
            Throw New Exception(strErrorMessage)
        End If
    End Sub

    '*****************************************************************************
    '関数名 ： IsValidMailAddress
    '機能　 ： メールアドレスの形式チェック
    '返り値 :  True or False
    '*****************************************************************************
    Friend Function IsValidMailAddress(ByVal address As String) As Boolean
        ' MailAddress rejects null or empty input with argument exceptions, not FormatException,
        ' so this guard keeps those out of the Catch below.
        If String.IsNullOrEmpty(address) Then Return False

        ' Only whether parsing succeeds matters; the parsed object is dropped, and a
        ' FormatException means the format is invalid.
        Try
            '入力アドレスを解析
            Dim ma As New System.Net.Mail.MailAddress(address)

        Catch ex As FormatException

            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' If filling the combo boxes fails, the error is logged and the parent closes this form.
    ''' </summary>
    Private Sub FY0030_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '検索区分
            SetCbxRegistCategory()
            '都道府県
            SetCbxAddress1()

            Me.lblTitle.Text = c_strSystemName

            ' btnSearch_ClickAsync treats SelectedIndex 0 of this combo as no prefecture chosen.
            MakeTodufukenCbx.SetCbx(CbxSrcTodoufuken)
            Exit Sub

        Catch ex As Exception

            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
            Exit Sub
        End Try
    End Sub

    Private Sub CbxSrcTodoufuken_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CbxSrcTodoufuken.SelectionChangeCommitted
        Try
            ' Stored for the {2} placeholder of the search URL; it is updated only when the user
            ' commits a selection.
            m_strSelTodofukenCD = CbxSrcTodoufuken.SelectedValue
            Exit Sub
        Catch ex As Exception

            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            c_frmParent.BackToPrevious()

            Exit Sub
        Catch ex As Exception

            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
            Exit Sub
        End Try
    End Sub

    Private Sub GccTbxAddress_TextChanged(sender As Object, e As EventArgs) Handles GccTbxAddress.TextChanged
        Try
            Dim nPosAfterTodofuken As Integer
            Dim nPosAfterShikuchoson As Integer
            If Not GccTbxAddress.Text = "" Then
                ' nPosAfterTodofuken is the 1-based position just after the first prefecture marker
                ' found, tried in the order 県, 都, 府, 道. InStr returns 0 when the marker is absent, so
                ' 1 means not found. Example: for "大阪府大阪市北区", 府 is at 3, so nPosAfterTodofuken
                ' is 4.
                nPosAfterTodofuken = InStr(Me.GccTbxAddress.Text, m_CstArrTodofuken(3)) + 1
                If nPosAfterTodofuken = 1 Then
                    ' 都 is tried before 府, so "京都府京都市" stops at 都 in position 2 and gives 3.
                    nPosAfterTodofuken = InStr(Me.GccTbxAddress.Text, m_CstArrTodofuken(0)) + 1
                End If
                If nPosAfterTodofuken = 1 Then
                    nPosAfterTodofuken = InStr(Me.GccTbxAddress.Text, m_CstArrTodofuken(2)) + 1
                End If
                If nPosAfterTodofuken = 1 Then
                    nPosAfterTodofuken = InStr(Me.GccTbxAddress.Text, m_CstArrTodofuken(1)) + 1
                End If
            End If

            ' With empty text, nPosAfterTodofuken stays 0 and no further search is made.
            If nPosAfterTodofuken > 1 Then
                ' Reached only when a prefecture marker was found. The city search below starts at
                ' nPosAfterTodofuken so that markers inside the prefecture name are passed over.
                LeftTrim(Me.GccTbxAddress.Text, nPosAfterTodofuken - 1)
                If Not GccTbxAddress.Text = "" Then
                    ' 市 is searched from nPosAfterTodofuken. When both 市 and 区 are found, the position
                    ' after 区 is used. Example: 市 at 6 and 区 at 8 give nPosAfterShikuchoson = 9.
                    nPosAfterShikuchoson = InStr(nPosAfterTodofuken, Me.GccTbxAddress.Text, m_CstArrShikuchosonn(0)) + 1
                    If nPosAfterShikuchoson <> 1 Then
                        Dim spchPosWork As Integer = InStr(nPosAfterTodofuken, Me.GccTbxAddress.Text, m_CstArrShikuchosonn(1)) + 1
                        If spchPosWork <> 1 Then
                            nPosAfterShikuchoson = spchPosWork
                        End If
                    End If
                    ' 区, 町 and 村 are tried only when 市 is absent, and the first found wins.
                    ' Example: "東京都千代田区" gives nPosAfterTodofuken 4, no 市, and 区 at 7, so
                    ' nPosAfterShikuchoson is 8.
                    If nPosAfterShikuchoson = 1 Then
                        nPosAfterShikuchoson = InStr(nPosAfterTodofuken, Me.GccTbxAddress.Text, m_CstArrShikuchosonn(1)) + 1
                    End If
                    If nPosAfterShikuchoson = 1 Then
                        nPosAfterShikuchoson = InStr(nPosAfterTodofuken, Me.GccTbxAddress.Text, m_CstArrShikuchosonn(2)) + 1
                    End If
                    If nPosAfterShikuchoson = 1 Then
                        nPosAfterShikuchoson = InStr(nPosAfterTodofuken, Me.GccTbxAddress.Text, m_CstArrShikuchosonn(3)) + 1
                    End If
                End If
            End If

            If nPosAfterShikuchoson > 1 Then
                ' The span from nPosAfterTodofuken with length nPosAfterShikuchoson -
                ' nPosAfterTodofuken covers the city part. Example: Mid(text, 4, 5) is "大阪市北区".
                Strings.Mid(Me.GccTbxAddress.Text, nPosAfterTodofuken, nPosAfterShikuchoson - nPosAfterTodofuken)

            End If

        Catch ex As Exception

            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Errors from validation, confirmation or the wrapped errors of PostDataAsync all end here;
    ''' they are logged under the save label and the form is closed.
    ''' </summary>
    Private Async Sub btnRegist_Click(sender As Object, e As EventArgs) Handles btnRegist.Click
        Try
            '入力必須、形式チェック
            If CheckPostData() = False Then
                Exit Sub
            End If

            If AskMsgBox(My.Resources.Resources.CM_C_Save) = False Then
                CustomMsgBox(My.Resources.Resources.CM_I_Canceled)
                Exit Sub
            End If

            Await PostDataAsync()

            Exit Sub
        Catch ex As Exception

            OutputException(Me, ex, My.Resources.Resources.CM_X_Exception, "保存")
            c_frmParent.CloseFormForException(Me)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The API call runs on a worker thread, and the binding after the Await runs back on the UI
    ''' thread. If the API returns Nothing, the previously bound list stays in place.
    ''' </summary>
    Private Async Function LoadAndDispAsync() As Task

        Try
            ShowLoading(Me)
            Await Task.Run(Sub()
                               '薬局情報の取得
                               Dim strToday As String = DateTime.Now.ToString("yyyyMMdd")
                               ' The name filter can be empty, and it is passed as typed.
                               Dim strUrl As String = CreateApiUrl(m_strCstApiUrlGetSelYakkyokuInf, strToday, c_strKikanCode, m_strSelTodofukenCD, m_strYakName)
                               Dim lstStuYakkyokuInf As List(Of StuYakkyokuInfData) = ClsWebApiOfT(Of StuYakkyokuInfData).GetLstData(strUrl)

                               If lstStuYakkyokuInf IsNot Nothing Then
                                   m_stuLstStuYakkyokuInf = New SortableBindingList(Of StuYakkyokuInfData)(lstStuYakkyokuInf)
                               End If
                           End Sub)

            '取得完了後表示処理
            lstYakkyoku.DataSource = m_stuLstStuYakkyokuInf
            ' With these members set, lstYakkyoku.Text gives IryouKNm and SelectedValue gives
            ' IryouKCD, which is what btnSentaku_Click copies into the form.
            lstYakkyoku.DisplayMember = "IryouKNm"
            lstYakkyoku.ValueMember = "IryouKCD"

            HideLoading(Me)
            Exit Function
        Catch ex As Exception

            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "薬局情報の取得＆表示"), ex)

        End Try


    End Function

    '非同期処理　アカウント情報送信
    Async Function PostDataAsync() As Task

        ' ControlDataToAccountInf runs on the UI thread before the worker starts, so
        ' CommitByWebApi and GetServerPasswordAsync find the record already built. The Finally
        ' hides the loading display whether the post succeeds or fails.
        Try
            ShowLoading(Me)
            ControlDataToAccountInf()
            Await Task.Run(Sub() CommitByWebApi())

            CustomMsgBox(My.Resources.Resources.CM_I_Saved)

            Exit Function

        Catch ex As Exception

            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "アカウント情報送信"), ex)

        Finally
            HideLoading(Me)
        End Try


    End Function

    '''<summary>
    '''▼GetServerPasswordAsync（サーバーからパスワードを取得する――非同期）
    ''' </summary>
    Friend Async Function GetServerPasswordAsync() As Task(Of String)
        ' The password is fetched from the server in encrypted form, then decrypted with
        ' ClsMdbPass. Only when decryption succeeds is the encrypted text kept on the record and
        ' the plain password returned to CommitByWebApi.
        Dim strEncPass As String = ""
        Dim strUrl As String = ""
        Dim strPassward As String = ""
        Dim strTokenApi As String

        'Webapi Token
        strTokenApi = ClientDefines.c_strApiBaseUrl & "Token"

        Try
            'レスポンス内容（パスワード）を取得
            Await Task.Run(Sub()

                               strUrl = CreateApiUrl(m_strCstApiUrlMakeOAuthPass)
                               strEncPass = ClsWebApi.GetStrData(strUrl)

                           End Sub)

            If strEncPass <> "" Then
                Dim retClsPass As New ClsMdbPass
                If retClsPass.Decrypt(strEncPass, "パスワード") = False Then
                    strPassward = ""
                Else
                    m_clsArrAcountInf(0).strAcountPASS = strEncPass
                    strPassward = retClsPass.DecPassword
                End If
                retClsPass = Nothing
            End If

            Return strPassward

        Catch ex As Exception
            ' The URL is attached to the original exception, which becomes the InnerException of
            ' the one thrown next.
            ex.Data.Add("URL", strUrl)

            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "サーバーからパスワード取得"), ex)

        End Try
    End Function


    Private Async Sub btnSearch_ClickAsync(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            ' A search with no prefecture chosen shows a warning and makes no API call.
            If Me.CbxSrcTodoufuken.SelectedIndex = 0 Then
                CustomMsgBox(My.Resources.Resources.CM_W_ItemNotSelected, "都道府県")
                Exit Sub
            End If
            Await LoadAndDispAsync()

            Exit Sub
        Catch ex As Exception

            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    Private Sub btnSentaku_Click(sender As Object, e As EventArgs) Handles btnSentaku.Click
        Try
            Dim stuLstItem As New StuYakkyokuInfData

            If lstYakkyoku.SelectedValue Is Nothing Then
                CustomMsgBox(My.Resources.Resources.CM_W_ItemNotSelected, "薬局")
                Exit Sub
            End If

            ' Setting the address text below raises GccTbxAddress_TextChanged, which looks for the
            ' prefecture and city parts of it.
            gccTbxCode.Text = lstYakkyoku.SelectedValue
            GccTbxYakkyokuName.Text = lstYakkyoku.Text

            ' The first record whose code matches wins. If none matches, the address box keeps its
            ' old text.
            For Each stuLstItem In m_stuLstStuYakkyokuInf

                If stuLstItem.IryouKCD = Me.lstYakkyoku.SelectedValue Then
                    Me.GccTbxAddress.Text = stuLstItem.IryouKAdd
                    Exit For
                End If
            Next

            Exit Sub

        Catch ex As Exception

            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub gccTbxSrcIryouKName_LostFocus(sender As Object, e As EventArgs) Handles gccTbxSrcIryouKName.LostFocus
        Try
            ' Captured only when focus leaves the box, so a search uses the text as it stood at
            ' that moment.
            m_strYakName = gccTbxSrcIryouKName.Text

            Exit Sub

        Catch ex As Exception

            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
End Class
