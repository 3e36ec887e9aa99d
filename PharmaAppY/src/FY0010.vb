' Login form that starts the client. On load it sets up the window, restores a remembered facility
' account ID and creates the main parent form, which it keeps in the shared c_frmParent. The login
' button checks the three text boxes and passes them to ClientModules.Login. On success it shows
' the parent form with FY0020 loaded into it and hides this form. Closing this form, the quit
' button, the parent's ApplicationExit event and any exception during load or login all end the
' application through ExitApplication, and the login click relies on Load having already created
' c_frmParent.
Option Explicit On

Imports System.Net
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports PharmaLibUtility.ControlModule
Imports PharmaLibUtility.ConvertFunctions

Public Class FY0010

#Region "メンバ定数宣言"

#End Region

#Region "キーイベント定義"

#End Region

#Region "入力チェック処理"
    '----------------------------------------------------------------------------------------------------'
    ' 機能　　　：ポストされた情報をチェックする
    ' 返り値　　：True:入力ＯＫ　　False:チェックエラー
    '----------------------------------------------------------------------------------------------------'
    Private Function CheckPostData() As Boolean

        ' Fields are checked in the order code, password, account ID, and the first empty one
        ' returns at once, so only one message is shown. For example, if both code and password
        ' are empty, only the 担当者コード warning appears.
        If Len(tbxRepCode.Text) = 0 Then
            ClientModules.CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "担当者コード")
            Return False
        End If
        If Len(tbxRepPasswd.Text) = 0 Then
            ClientModules.CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "パスワード")
            Return False
        End If
        If Len(tbxSAccount.Text) = 0 Then
            ClientModules.CustomMsgBox(My.Resources.Resources.CM_W_InputEmpty, "施設アカウントＩＤ")
            Return False
        End If
        Return True
    End Function

    '----------------------------------------------------------------------------------------------------'
    ' 機能　　　：発生した例外情報の発生箇所と詳細を文字列に書き下す
    ' 引数　　　：ex I/ 発生した例外のオブジェクト
    ' 返り値　　：なし
    '----------------------------------------------------------------------------------------------------'
    Private Sub AddExceptionInfo(ByVal ex As Exception)

    End Sub
#End Region

#Region "コントロールのイベントハンドラ定義"

    '----------------------------------------------------------------------------------------------------'
    ' 機能　　　：初期化処理
    ' 引数　　　：sender　 I/ イベント発生元
    '           ：e        I/ イベントパラメータ
    ' 返り値　　：なし
    '----------------------------------------------------------------------------------------------------'
    Private Sub FY0010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Me.Icon = My.Resources.SystemIcon

            ' This callback is process-wide on ServicePointManager, so it governs certificate
            ' checks for every later HTTPS connection, including the one made by the login call.
            ServicePointManager.ServerCertificateValidationCallback = AddressOf ClientFunctions.OnRemoteCertificateValidationCallback

            'フォームサイズを指定のサイズに変更
            ResizeFormByWidthKeepRatio(Me, CInt(Math.Floor(Screen.GetBounds(Me).Width / 2.5)))

            ' The title and version labels come from shared values in the imported client modules
            ' rather than from this form.
            lblTitle.Text = c_strSystemName
            lblProductVer.Text = c_clsVersions.VersionPharmaProduct

            ' The stored ID is restored only when the save flag is set, and the checkbox mirrors
            ' that flag so the next login click keeps the same choice.
            If My.Settings.bSaveAccountId Then
                tbxSAccount.Text = My.Settings.strAccountId
            End If
            chkAcountIDSave.Checked = My.Settings.bSaveAccountId

            'メインフォームのインスタンスを作る
            c_frmParent = New FrmParent(Me)
            c_frmParent.Icon = My.Resources.SystemIcon
            ' A lambda is needed because ExitApplication takes no event arguments. When the parent
            ' form raises ApplicationExit, the whole application ends.
            AddHandler c_frmParent.ApplicationExit, Sub() ClientModules.ExitApplication()

            'フォームのタイトルをセットする
            c_frmParent.Text = c_strSystemName

        Catch ex As Exception
            'エラー情報を作成する
            AddExceptionInfo(ex)
            '例外の発生を通知する
            OutputException(Me, ex)
            ' A failure while building the login or parent form leaves nothing usable, so after
            ' reporting it the application exits instead of showing a half-initialised form.
            ExitApplication()
        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------'
    ' 機能　　　：このフォームが表示された時に発生するイベント
    ' 引数　　　：sender　 I/ イベント発生元
    '           ：e        I/ イベントパラメータ
    ' 返り値　　：なし
    '----------------------------------------------------------------------------------------------------'
    Private Sub FY0010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    End Sub

    '----------------------------------------------------------------------------------------------------'
    ' 機能　　　：このフォームが閉じられた時に発生するイベント
    ' 引数　　　：sender　 I/ イベント発生元
    '           ：e        I/ イベントパラメータ
    ' 返り値　　：なし
    '----------------------------------------------------------------------------------------------------'
    Private Sub FY0010_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        'アプリを終了
        ClientModules.ExitApplication()
    End Sub

    '----------------------------------------------------------------------------------------------------'
    ' 機能　　　：終了ボタンクリック処理
    ' 引数　　　：sender　 I/ イベント発生元
    '           ：e        I/ イベントパラメータ
    ' 返り値　　：なし
    '----------------------------------------------------------------------------------------------------'
    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        'アプリを終了
        ClientModules.ExitApplication()
    End Sub


    '----------------------------------------------------------------------------------------------------'
    ' 機能　　　：ログインボタンクリック処理
    ' 引数　　　：sender　 I/ イベント発生元
    '           ：e        I/ イベントパラメータ
    ' 返り値　　：なし
    '----------------------------------------------------------------------------------------------------'
    Sub btnCommit_Click(sender As Object, e As EventArgs) Handles btnCommit.Click
        Dim Repcod As String
        Dim RepPassword As String
        Dim Saccount As String

        ' The Finally block puts the cursor back on every path out, including a failed login,
        ' where this form stays visible so the user can try again.
        Try
            ' Both settings are written before validation, so the checkbox state and typed account
            ' ID are updated even when input is rejected or login fails. The ID is stored even
            ' when the box is unchecked, but Load only restores it while the flag is set.
            My.Settings.bSaveAccountId = chkAcountIDSave.Checked
            My.Settings.strAccountId = tbxSAccount.Text
            'ポスト情報のチェック
            If CheckPostData() = False Then
                Exit Sub
            End If
            Repcod = ConvStr(tbxRepCode.Text, "")
            RepPassword = ConvStr(tbxRepPasswd.Text, "")
            Saccount = ConvStr(tbxSAccount.Text, "")

            'ログイン処理の間はマウスカーソルを砂時計にする
            Cursor = Cursors.WaitCursor

            'ログイン関数をコール（ログインOKの場合だけtrueが返る）
            If ClientModules.Login(Repcod, RepPassword, Saccount, GlobalDefines.EnmAppType.PharmaApp) Then
                'メインフォームを表示
                c_frmParent.Show()
                ' The parent is shown before its first child form is set. This form is then hidden
                ' rather than closed, so its Closed handler, which exits the application, does not
                ' fire.
                Dim settings As New FrmParent.ClsFormSetting(False)
                '検索メニューフォームを表示
                c_frmParent.SetForm(New FY0020, settings)
                'ログインフォームを隠す
                Me.Hide()
            End If

        Catch ex As Exception
            'エラー情報を作成する
            AddExceptionInfo(ex)
            '例外の発生を通知する
            OutputException(Me, ex)
            ' Any exception from Login or from creating FY0020 ends the application after it has
            ' been reported.
            ExitApplication()
        Finally
            'マウスカーソルをもとに戻す
            Cursor = Cursors.Default
        End Try
    End Sub


    '----------------------------------------------------------------------------------------------------'
    ' 機能　　　：クリアボタンクリック処理
    ' 引数　　　：sender　 I/ イベント発生元
    '           ：e        I/ イベントパラメータ
    ' 返り値　　：なし
    '----------------------------------------------------------------------------------------------------'
    Private Sub btnClr_Click(sender As Object, e As EventArgs) Handles btnClr.Click
        Try
            ' Only the three text boxes are cleared. The save checkbox and the stored settings
            ' stay as they were until the next login click.
            tbxSAccount.Text = ""
            tbxRepCode.Text = ""
            tbxRepPasswd.Text = ""
        Catch ex As Exception
            'エラー情報を作成する
            AddExceptionInfo(ex)
            '例外の発生を通知する
            OutputException(Me, ex)
        End Try
    End Sub

#End Region

End Class
