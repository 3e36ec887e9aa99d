Imports System.Net
Imports System.Configuration

''' <summary>
''' The Web API stand-in, started once in this process, and the program's start and login as a user does them.
''' </summary>
Public NotInheritable Class Session

    ''' <summary>スタンドインのポート(PHARMA_TEST_PORTで変更可)</summary>
    Public Shared ReadOnly Port As Integer = CInt(If(Environment.GetEnvironmentVariable("PHARMA_TEST_PORT"), "18090"))
    ''' <summary>
    ''' Default facility account used by TypeAndCommit; the save-account test expects it to reappear
    ''' on the next login form.
    ''' </summary>
    Public Const Account As String = "yakkyoku@example.jp"
    Public Shared ReadOnly Property BaseUrl As String = "http://127.0.0.1:" & Port & "/"

    ''' <summary>
    ''' Created on first access to Server and then kept for the rest of the process.
    ''' </summary>
    Private Shared m_objServer As PharmaWebApi.ApiServer

    ''' <summary>スタンドインのサーバー(最初の参照で起動)</summary>
    Public Shared ReadOnly Property Server As PharmaWebApi.ApiServer
        Get
            If m_objServer Is Nothing Then
                m_objServer = New PharmaWebApi.ApiServer
                ' Started on the configured port before the client settings are pointed at it.
                m_objServer.Start(Port, Nothing)
                '-- 外部ホストへの接続確認はスタンドインが答える(起動コマンドのhttp_proxyと同じ)
                WebRequest.DefaultWebProxy = New WebProxy(BaseUrl, True)
                '-- 設定のURLをこのテスト用のポートに向ける
                Dim objSettings = CType(Type.GetType("PharmaAppY.My.MySettings, PharmaAppY").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
                ' The primary and secondary setting URLs point to the same document on this
                ' server.
                objSettings("strCstSettingPrimaryUrl") = BaseUrl & "Setting/PharmaAppY.json"
                objSettings("strCstSettingSecondaryUrl") = BaseUrl & "Setting/PharmaAppY.json"
                ' The order matters: settings and versions are set first, then the setting
                ' document is loaded, and only after that can ApiBaseUrl be read from it.
                ClientDefines.c_objAppMySettings = objSettings
                ClientDefines.c_clsVersions = New ClsVersions(GetType(PharmaAppY.FY0000).Assembly)
                ClientDefines.c_clsSetting.LoadSetting(BaseUrl & "Setting/PharmaAppY.json", "")
                ClientDefines.c_strApiBaseUrl = ClientDefines.c_clsSetting.ApiBaseUrl
            End If
            Return m_objServer
        End Get
    End Property

    ''' <summary>ストアの表(JArray)の写し</summary>
    Public Shared Function Table(strName As String) As Newtonsoft.Json.Linq.JArray
        ' A deep copy taken under the lock is a snapshot: server writes cannot change it while the
        ' test reads it, and the test cannot change the store through it.
        SyncLock Server.SyncRoot
            Return CType(Server.Store(strName).DeepClone(), Newtonsoft.Json.Linq.JArray)
        End SyncLock
    End Function

    ''' <summary>ログイン画面(FY0010)を開く</summary>
    Public Shared Function OpenLogin() As PharmaAppY.FY0010
        ' Reading Server starts the server if this is the first use.
        Dim s = Server
        '-- 前のテストの答えの残りを捨て、開いたままにしたダイアログを閉じる
        Ui.Answers.Clear()
        ' Cancels every visible modal form and polls until none is left, giving up after 5000; the
        ' result is not checked.
        Ui.WaitFor(Function()
                       Dim lstModal = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                       For Each frm In lstModal
                           frm.DialogResult = DialogResult.Cancel
                       Next
                       Return lstModal.Count = 0
                   End Function, 5000)
        Return Ui.Run(Function()
                          '-- 前のテストの画面を閉じる
                          If ClientDefines.c_frmParent IsNot Nothing AndAlso Not ClientDefines.c_frmParent.IsDisposed Then
                              ClientDefines.c_frmParent.Clear()
                              ClientDefines.c_frmParent.Hide()
                          End If
                          For Each frm In Application.OpenForms.Cast(Of Form).Where(Function(f) TypeOf f Is PharmaAppY.FY0010).ToList()
                              frm.Hide()
                          Next
                          ' A new login form is created each time, so the account field reflects
                          ' what was saved in the previous login.
                          Dim frmLogin As New PharmaAppY.FY0010
                          frmLogin.Show()
                          Return frmLogin
                      End Function)
    End Function

    ''' <summary>ログイン画面に入力してO Kを押す</summary>
    Public Shared Sub TypeAndCommit(frmLogin As PharmaAppY.FY0010, strUserID As String, strPassword As String, Optional strAccount As String = Account)
        Ui.Run(Sub()
                   frmLogin.tbxSAccount.Text = strAccount
                   frmLogin.tbxRepCode.Text = strUserID
                   frmLogin.tbxRepPasswd.Text = strPassword
                   frmLogin.btnCommit.PerformClick()
               End Sub)
    End Sub

    ''' <summary>ログインしてメインメニュー(FY0020)を返す</summary>
    Public Shared Function Login(Optional strUserID As String = "admin", Optional strPassword As String = "admin123") As PharmaAppY.FY0020
        Dim frmLogin = OpenLogin()
        ' Nothing asserts the wait; if the menu never becomes active, the cast below fails or
        ' returns Nothing.
        TypeAndCommit(frmLogin, strUserID, strPassword)
        Ui.WaitFor(Function() TypeOf ClientDefines.c_frmParent.GetActiveForm() Is PharmaAppY.FY0020)
        Return Ui.Run(Function() CType(ClientDefines.c_frmParent.GetActiveForm(), PharmaAppY.FY0020))
    End Function

    ''' <summary>FrmParentで表示中の画面</summary>
    Public Shared Function Active() As Form
        ' Reads the parent frame's active form on the UI thread.
        Return Ui.Run(Function() ClientDefines.c_frmParent.GetActiveForm())
    End Function

End Class
