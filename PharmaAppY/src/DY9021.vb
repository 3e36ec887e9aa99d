' A dialog for adding or editing one login user. Each constructor fills the controls, passes
' m_dctControl to every SetLoadDataToControl call and sets the mode. The same dictionary goes to
' CheckInputUpdate when the user cancels. Saving runs in a fixed order: the required-field check,
' a server check for a duplicate user ID, a confirmation prompt, then a post of a one-element
' array built by MakePostData. Editing a root user locks every field except password and remarks.
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal
Imports PharmaLibGlobal.EncryptModule
Imports PharmaLibUtility.ConvertFunctions

Public Class DY9021

#Region "private定数宣言"

    ''APIパス---------------------
    Private Const m_strCstApiUrlChkLoginUserID As String = "AC9020/CheckExistLoginUserID?Tdate={0}&SCode={1}&UID={2}" 'ログインユーザーID存在チェック

    ''' <summary>
    ''' Post endpoint that receives the array built by MakePostData.
    ''' </summary>
    Private Const m_strCstApiUrlPostLoginUser As String = "AC9020/PostLoginUserInfo" 'ログインユーザ更新

#End Region

#Region "private変数宣言"

    ''' <summary>
    ''' Set by whichever constructor ran; MakePostData turns it into the record's bIsNew flag.
    ''' </summary>
    Private m_enmMode As EnmMode                        ''処理モード
    ''' <summary>
    ''' Holds exactly one element once MakePostData has run.
    ''' </summary>
    Private m_clsArrPostMasterData() As ClsLoginInfData = Nothing   ''送信データ配列
    ''' <summary>
    ''' ID the form was opened with, empty in Add mode; CheckExistUserIdAsync asks the server only
    ''' when the current ID differs from it.
    ''' </summary>
    Private m_strBeforeUID As String = ""               ''変更前ユーザID
    ''' <summary>
    ''' Locks fields in the edit constructor and is sent as the record's root flag.
    ''' </summary>
    Private m_bRootFlg As Boolean = False               ''ルート管理者フラグ
    ''' <summary>
    ''' Passed to every SetLoadDataToControl call in the constructors and to CheckInputUpdate in
    ''' btnBack_Click, which links the loaded values to the unsaved-change prompt.
    ''' </summary>
    Private m_dctControl As Dictionary(Of String, Object) '''コントロールプロパティ辞書
#End Region

#Region "Public定数宣言"

#End Region

#Region "Public変数宣言"

    Private Property IsModified As Boolean = False
    ''' <summary>
    ''' Becomes True only after PostDataAsync finishes its post without an exception.
    ''' </summary>
    Public Property IsSaved As Boolean = False

    Public Enum EnmMode
        Add
        Edit
    End Enum

#End Region

#Region "取消処理実装"

#End Region

#Region "Ctor"

    ''新規処理（Ctor）
    Public Sub New(ByVal strCode As String)

        ' Add-mode setup: the ID, name, password and remarks boxes load empty, authority loads as
        ' "1" and the use box loads unchecked.
        Try
            'コンポーネントの初期化

            InitializeComponent()

            ''コントロールデータ設定
            'コード
            SetLoadDataToControl(strCode, tbxCode, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            'ID->設定しない
            SetLoadDataToControl("", gccTbxId, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            '名称->設定しない
            SetLoadDataToControl("", gccTbxName, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            'パスワード->設定しない
            SetLoadDataToControl("", gccTbxPassword, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            '権限
            SetLoadDataToControl("1", cmbAuthority, m_dctControl, ClientDefines.EnmControlPropetyType.SelectedItem)

            '使用可否
            SetLoadDataToControl(False, chkUse, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            '備考->設定しない
            SetLoadDataToControl("", gccTbxBiko, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            m_strBeforeUID = ""

            m_enmMode = EnmMode.Add

            'フォームのタイトル設定

            Me.Text = "新規追加"

        Catch ex As Exception
            ' The exception is annotated and rethrown, so the code creating the dialog sees the
            ' failure instead of getting a half-built form.
            AddCtorExceptionInfo(ex, Me)
            Throw
        End Try

    End Sub
    ''編集処理用（Ctor）
    Public Sub New(ByVal strCode As String, ByVal strId As String, ByVal strName As String, _
                   ByVal strPassword As String, ByVal strAuth As String, ByVal bChkUse As Boolean, ByVal strBiko As String, ByVal bRootFlg As Boolean)

        ' Edit-mode setup: every control loads from the existing record's values.
        Try

            'コンポーネントの初期化

            InitializeComponent()

            ''コントロールデータ設定
            SetLoadDataToControl(strCode, tbxCode, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            'ID
            SetLoadDataToControl(strId, gccTbxId, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            '名称
            SetLoadDataToControl(strName, gccTbxName, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            'パスワード
            SetLoadDataToControl(strPassword, gccTbxPassword, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            '権限
            SetLoadDataToControl(strAuth, cmbAuthority, m_dctControl, ClientDefines.EnmControlPropetyType.SelectedItem)

            '使用可否
            SetLoadDataToControl(bChkUse, chkUse, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            '備考
            SetLoadDataToControl(strBiko, gccTbxBiko, m_dctControl, ClientDefines.EnmControlPropetyType.Auto)

            ' Keeping the original ID means an edit that leaves the ID unchanged skips the server
            ' duplicate check.
            m_strBeforeUID = strId
            m_bRootFlg = bRootFlg

            'bRootFlg=true時(rootユーザーの場合)の入力制限
            If bRootFlg = True Then
                gccTbxId.ReadOnly = True
                gccTbxId.TabStop = False

                gccTbxName.ReadOnly = True
                gccTbxName.TabStop = False

                cmbAuthority.Enabled = False
                chkUse.Enabled = False

                gccTbxPassword.Focus()
            End If

            m_enmMode = EnmMode.Edit

            'フォームのタイトル設定

            Me.Text = "編集"

        Catch ex As Exception
            AddCtorExceptionInfo(ex, Me)
            Throw
        End Try

    End Sub

#End Region

#Region "モジュール（Private)"

    ''' <summary>
    ''' サーバへの登録用データ作成
    ''' </summary>
    Private Sub MakePostData()

        Try

            ' Resizes the array to a single slot (upper bound 0), so repeated saves overwrite
            ' element 0 rather than growing the array.
            ReDim Preserve m_clsArrPostMasterData(0)

            m_clsArrPostMasterData(0) = New ClsLoginInfData

            m_clsArrPostMasterData(0).nSecNo = 1                       '処理通番
            ' True in Add mode and False in Edit mode, so the server can tell an insert from an
            ' update.
            m_clsArrPostMasterData(0).bIsNew = m_enmMode = EnmMode.Add '新規フラグ
            m_clsArrPostMasterData(0).strKiSbtCD = "1"                 '機関種別コード
            m_clsArrPostMasterData(0).strKikanCD = c_strKikanCode      '機関コード
            m_clsArrPostMasterData(0).strUserID = Me.gccTbxId.Text    'ユーザーID
            ' The password is sent only after passing through EncryptPassword.
            m_clsArrPostMasterData(0).strPassword = EncryptPassword(Me.gccTbxPassword.Text)         'パスワード
            ' CInt throws if the combo text is not numeric; the Catch below wraps that failure
            ' with the step name.
            m_clsArrPostMasterData(0).nKengenLv = CInt(Me.cmbAuthority.Text) '権限レベル
            m_clsArrPostMasterData(0).strOpName = Me.gccTbxName.Text   'オペレーター名称
            m_clsArrPostMasterData(0).strBiko = Me.gccTbxBiko.Text     '備考
            m_clsArrPostMasterData(0).strUseFlg = ConvBooleanToNum(chkUse.Checked)        '使用可能フラグ
            m_clsArrPostMasterData(0).strRootFlg = CStr(ConvBooleanToNum(m_bRootFlg))   '管理者フラグ　ROOT:1
            m_clsArrPostMasterData(0).strOPCD = tbxCode.Text
            ' The registering operator is the logged-in operator, not the user being edited.
            m_clsArrPostMasterData(0).strRegisterOPCD = c_stuOperator.strOPCD

        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "保存用データ作成"), ex)
        End Try

    End Sub

    ''' <summary>
    ''' 入力内容チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckPostData() As Boolean

        'ID->未入力なら入力エラー
        If Me.gccTbxId.Text = "" Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "ID")
            Me.gccTbxId.Focus()
            Return False

            '名称->記入済み確認->未入力なら入力エラー
        ElseIf Me.gccTbxName.Text = "" Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "名称")
            Me.gccTbxName.Focus()
            Return False

            'パスワード->未入力なら入力エラー
        ElseIf Me.gccTbxPassword.Text = "" Then
            CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "パスワード")
            Me.gccTbxPassword.Focus()
            Return False
        End If

        Return True

    End Function

#End Region

#Region "モジュール(Public)"

    ''' <summary>
    ''' 例外情報の付加
    ''' </summary>
    ''' <param name="ex">例外</param>
    Private Sub AddExceptionInfo(ByVal ex As Exception)

    End Sub

#End Region

#Region "フォームイベント宣言"

    Private Sub DY9021_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ''コントロール初期設定--------------------------------------------------
            If cmbAuthority.SelectedIndex = -1 Then
                cmbAuthority.SelectedIndex = 0
            End If

            ''--------------------------------------------------
            UpdateLblWordCnt(gccTbxBiko, gccLblBikoCnt)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub DY9021_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        UnsetDialog(e)
    End Sub

#End Region

#Region "ボタンイベント定義"

    ''キャンセル処理（キャンセルボタンClickイベント)
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click

        Try

            'データ更新ありの場合
            If CheckInputUpdate(Me, m_dctControl) Then
                'ダイアログを破棄してよいか確認する
                If AskMsgBox(My.Resources.Resources.CM_C_BeDisposed) = False Then
                    Exit Sub
                End If
            End If
            'フォームを閉じる
            Me.Close()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try

    End Sub

#End Region

#Region "入力値変更イベント定義"


    Private Sub gccTbxBiko_TextChanged(sender As Object, e As EventArgs) Handles gccTbxBiko.TextChanged
        Try
            ' Keeps the remarks character counter in step with each edit.
            UpdateLblWordCnt(gccTbxBiko, gccLblBikoCnt)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

#End Region

#Region "非同期処理"
    ''' <summary>
    ''' ユーザーID変更時の重複チェック
    ''' </summary>
    Private Async Function CheckExistUserIdAsync() As Task(Of Boolean)

        ' Example: a record opened as user01 and saved still as user01 makes no server call.
        ' Changed to user02, the server is asked whether user02 exists. In Add mode any non-empty
        ' ID is checked.
        If Me.gccTbxId.Text <> m_strBeforeUID Then
            If Await IsExistUserIdAsync(Me.gccTbxId.Text) = True Then
                'すでにIDが存在する
                CustomMsgBox(My.Resources.Resources.CM_W_ItemAlreadyExist, "ユーザーID：" & Me.gccTbxId.Text)
                Me.gccTbxId.Focus()
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' ユーザーID重複チェック処理
    ''' </summary>
    ''' <param name="strUserID"></param>
    Public Async Function IsExistUserIdAsync(ByVal strUserID As String) As Task(Of Boolean)

        Try
            'サーバアクセスの結果を受ける変数宣言
            Dim blnIsExist As Boolean       '存在確認結果

            ' The request runs on the thread pool so the UI stays responsive. blnIsExist is set
            ' inside the lambda and read only after the Await completes.
            ShowLoading(Me)

            Await Task.Run(Sub()
                               Dim strTdate As String = DateTime.Now.ToString("yyyyMMdd")
                               Dim strUrl As String = CreateApiUrl(m_strCstApiUrlChkLoginUserID,
                                                           strTdate, c_strKikanCode, strUserID)
                               blnIsExist = ClsWebApi.GetBooleanData(strUrl)
                           End Sub)

            HideLoading(Me)

            Return blnIsExist

        Catch ex As Exception
            ' Hiding the loader on failure too keeps the overlay from staying on screen after an
            ' error.
            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "ユーザーID重複チェック"), ex)
        End Try
    End Function

    ''' <summary>
    ''' サーバへの非同期処理によるデータ登録
    ''' </summary>
    Public Async Function PostDataAsync() As Task
        Try
            ShowLoading(Me)
            ' MakePostData reads the controls, so it runs on the UI thread before the background
            ' post starts.
            MakePostData() ' データ作成
            Await Task.Run(Sub()
                               ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostLoginUser), m_clsArrPostMasterData)
                           End Sub)
            HideLoading(Me)
            ' Only reached if PostArrData returned without throwing.
            IsSaved = True
        Catch ex As Exception
            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "ログイン情報送信"), ex)
        End Try
    End Function
#End Region

#Region "ボタンイベント(非同期処理)"

    Private Async Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Each guard exits early; the post and the success message happen only after
            ' validation, the duplicate check and the user's confirmation all pass.
            If Not CheckPostData() Then Exit Sub

            If Await CheckExistUserIdAsync() = False Then Exit Sub

            If Not AskMsgBox(My.Resources.Resources.CM_C_Save) Then

                '保存キャンセル
                CustomMsgBox(My.Resources.Resources.CM_I_Canceled)
                Exit Sub
            End If

            Await PostDataAsync()

            CustomMsgBox(My.Resources.Resources.CM_I_Saved)

            ' The form closes after a successful save, and the Catch also closes it after any
            ' failure.
            Me.Close()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

#End Region

End Class
