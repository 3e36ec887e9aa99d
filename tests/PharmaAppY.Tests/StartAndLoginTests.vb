''' <summary>
''' The start (splash FY0000 → settings → update check → login FY0010), login, logout and the version rule.
''' </summary>
<Collection("UI")>
Public Class StartAndLoginTests

    <Fact>
    Public Sub Start_ShowsVersion_ThenOpensLoginForm()
        Dim s = Session.Server
        Dim lstBefore = Ui.Run(Function() Application.OpenForms.OfType(Of PharmaAppY.FY0010).ToList())
        Dim frmSplash = Ui.Run(Function()
                                   Dim frm As New PharmaAppY.FY0000
                                   frm.Show()
                                   Return frm
                               End Function)
        Assert.True(Ui.WaitFor(Function() frmSplash.Version.Text <> ""))
        Assert.Equal("バージョン 1.00", Ui.Run(Function() frmSplash.Version.Text))
        '-- 設定の読込とアップデート判定のログの後、ログイン画面が開く
        Assert.True(Ui.WaitFor(Function() Application.OpenForms.OfType(Of PharmaAppY.FY0010).Any(Function(f) f.Visible AndAlso Not lstBefore.Contains(f))))
        Dim strLog = Ui.Run(Function() frmSplash.lblLogArea.Text)
        Assert.Contains("Settingファイル読み込み完了", strLog)
        Assert.Contains("最新のバージョン=(Ver1.00)", strLog)
        Assert.Contains("アップデート=不要", strLog)
        Ui.Run(Sub()
                   For Each frm In Application.OpenForms.OfType(Of PharmaAppY.FY0010).ToList()
                       frm.Hide()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub CompareVersion_UpdateOnlyWhenNewer()
        Assert.True(ClsUpdater.CompareVersion("1.00", "1.01"))
        Assert.False(ClsUpdater.CompareVersion("1.01", "1.01"))
        Assert.False(ClsUpdater.CompareVersion("1.02", "1.01"))
        Assert.True(ClsUpdater.CompareVersion("1.09", "1.10"))
    End Sub

    <Fact>
    Public Sub Login_OpensMenuWithPharmacyName()
        Dim frmMenu = Session.Login("admin", "admin123")
        Assert.NotNull(frmMenu)
        Assert.Equal("さくら調剤薬局", Ui.Run(Function() frmMenu.lblShisetuName.Text))
        Assert.Equal("1341000011", ClientDefines.c_strKikanCode)
        Assert.True(ClientDefines.c_stuOperator.bIslogined)
        Assert.Equal(5, ClientDefines.c_stuOperator.nAccessLevel)
    End Sub

    <Fact>
    Public Sub Login_WrongPasswordOrEmptyField_StaysOnLoginForm()
        Dim frmLogin = Session.OpenLogin()
        Ui.TakeMessages()
        Session.TypeAndCommit(frmLogin, "admin", "wrong")
        Dim lstMsg = Ui.TakeMessages()
        Assert.Contains(lstMsg, Function(m) m.Contains("ログインできません"))
        Assert.True(Ui.Run(Function() frmLogin.Visible))

        '-- 空の項目はFY0010自身のチェックが答える
        Session.TypeAndCommit(frmLogin, "admin", "")
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("パスワードを入力してください"))
        Session.TypeAndCommit(frmLogin, "yamada", "pass1234", "")
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("施設アカウントＩＤを入力してください"))
    End Sub

    <Fact>
    Public Sub Logout_ClearsSessionAndTokens_AndSecondLoginWorks()
        Dim frmMenu = Session.Login("yamada", "pass1234")
        Ui.Answers.Enqueue(DialogResult.Yes)
        Ui.Run(Sub() frmMenu.btnLogOut.PerformClick())
        Assert.False(ClientDefines.c_stuOperator.bIslogined)
        Assert.Null(Ui.Field(New ClsGetByWebApi, "m_strAccessToken"))
        Assert.True(Ui.Run(Function() Application.OpenForms.OfType(Of PharmaAppY.FY0010).Any(Function(f) f.Visible)))

        Dim frmMenu2 = Session.Login("admin", "admin123")
        Assert.Equal("さくら調剤薬局", Ui.Run(Function() frmMenu2.lblShisetuName.Text))
    End Sub

    <Fact>
    Public Sub Token_FetchedOnce_ReusedUntilDisposed()
        Session.Login()
        Dim strUrl = ClientModules.CreateApiUrl("AC9020/GetLoginUserInfo?Tdate={0}&SCode={1}", "20260101", ClientDefines.c_strKikanCode)
        Dim objGet As New ClsGetByWebApi
        ClsWebApi.GetStrData(strUrl)
        Dim strFirst = CStr(Ui.Field(objGet, "m_strAccessToken"))
        Assert.False(String.IsNullOrEmpty(strFirst))
        ClsWebApi.GetStrData(strUrl)
        Assert.Equal(strFirst, CStr(Ui.Field(objGet, "m_strAccessToken")))
        ClsGetByWebApi.DisposeAccessToken()
        Assert.Null(Ui.Field(objGet, "m_strAccessToken"))
        Assert.Contains("さくら", ClsWebApi.GetStrData(strUrl) & ClientDefines.c_strKikanName)
        Assert.NotEqual(strFirst, CStr(Ui.Field(objGet, "m_strAccessToken")))
    End Sub

End Class
