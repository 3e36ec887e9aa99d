''' <summary>
''' The start (splash FY0000 → settings → update check → login FY0010), login, logout and the version rule.
''' </summary>
<Collection("UI")>
Public Class StartAndLoginTests

    <Fact>
    Public Sub Start_ShowsVersion_ThenOpensLoginForm()
        ' Starts the API server if it is not running yet.
        Dim s = Session.Server
        ' Login forms that already exist are recorded so that the wait below detects only the one
        ' this splash opens.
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
        '-- 設定文書のWeb APIのバージョン（バージョン情報のWebAPI欄）
        Assert.Equal("1.1.0.0", ClientDefines.c_clsVersions.VersionPharmaWebApi)
        ' The login form is hidden again so it does not stay open during later tests.
        Ui.Run(Sub()
                   For Each frm In Application.OpenForms.OfType(Of PharmaAppY.FY0010).ToList()
                       frm.Hide()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_NewerVersionOffered_UpdaterShowsIt_AndFetchesThePackage()
        Dim s = Session.Server
        ' ClsUpdater keeps the update info in a private static field, which is cleared so that the
        ' changed version is read again.
        Dim fldInfo = GetType(ClsUpdater).GetField("m_objUpdateInfo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        SyncLock s.SyncRoot
            ' A newer version in the store makes the splash open the updater instead of the login
            ' form.
            s.Store("Update")("Version") = "1.01"
        End SyncLock
        fldInfo.SetValue(Nothing, Nothing)
        Try
            Ui.Run(Sub() Call New PharmaAppY.FY0000().Show())
            Assert.True(Ui.WaitFor(Function() Application.OpenForms.OfType(Of FrmUpdater).Any(Function(f) f.Visible)))
            Dim frmUpd = Ui.Run(Function() Application.OpenForms.OfType(Of FrmUpdater).Last(Function(f) f.Visible))
            Assert.Equal("1.01", Ui.Run(Function() frmUpd.lblNewVer.Text))
            Assert.Equal("1.00", Ui.Run(Function() frmUpd.lblOldVer.Text))
            Assert.Equal("不具合の修正と動作の改善", Ui.Run(Function() frmUpd.gccTbxNewDescription.Text))

            '-- アップデートボタンの処理（この後のExitApplicationはテストを終わらせるため呼ばない）
            Dim strPackage = ClientDefines.c_strTempDir & "PharmaAppYSetup.sh"
            IO.File.Delete(strPackage)
            ClsUpdater.ExecuteUpdate()
            Assert.Contains("PharmaAppY update package", IO.File.ReadAllText(strPackage))
            Ui.Run(Sub()
                       ' The debug start handler is called directly, and the login forms it opens
                       ' are hidden.
                       Ui.Invoke(frmUpd, "btnStartForDebug_Click", frmUpd.btnStartForDebug, EventArgs.Empty)
                       For Each frm In Application.OpenForms.OfType(Of PharmaAppY.FY0010).ToList()
                           frm.Hide()
                       Next
                   End Sub)
        Finally
            ' The store version and the cached update info are restored even on failure, so other
            ' tests see no update offered.
            SyncLock s.SyncRoot
                s.Store("Update")("Version") = "1.00"
            End SyncLock
            fldInfo.SetValue(Nothing, Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub CompareVersion_UpdateOnlyWhenNewer()
        ' The update is needed only when the second version is newer than the first; equal and
        ' older versions give False.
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
        ' Access level 5 is expected for the admin login.
        Assert.Equal(5, ClientDefines.c_stuOperator.nAccessLevel)
    End Sub

    <Fact>
    Public Sub Login_WrongPasswordOrEmptyField_StaysOnLoginForm()
        Dim frmLogin = Session.OpenLogin()
        Ui.TakeMessages()
        Session.TypeAndCommit(frmLogin, "admin", "wrong")
        Dim lstMsg = Ui.TakeMessages()
        Assert.Contains(lstMsg, Function(m) m.Contains("ログインできません"))
        ' After a failed login the form stays visible.
        Assert.True(Ui.Run(Function() frmLogin.Visible))

        '-- 空の項目はFY0010自身のチェックが答える
        Session.TypeAndCommit(frmLogin, "admin", "")
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("パスワードを入力してください"))
        ' The empty third argument clears the account field.
        Session.TypeAndCommit(frmLogin, "yamada", "pass1234", "")
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("施設アカウントＩＤを入力してください"))
    End Sub

    <Fact>
    Public Sub SaveAccountTicked_AccountComesBackOnTheNextLoginForm_UntickedLeavesItEmpty()
        Dim frmLogin = Session.OpenLogin()
        ' Ticking the box before logging in saves the account for the next login form.
        Ui.Run(Sub() frmLogin.chkAcountIDSave.Checked = True)
        Session.TypeAndCommit(frmLogin, "yamada", "pass1234")
        Dim frmLogin2 = Session.OpenLogin()
        Assert.Equal(Session.Account, Ui.Run(Function() frmLogin2.tbxSAccount.Text))
        Assert.True(Ui.Run(Function() frmLogin2.chkAcountIDSave.Checked))

        ' Unticking it clears the saved account, so the next form opens empty and unticked.
        Ui.Run(Sub() frmLogin2.chkAcountIDSave.Checked = False)
        Session.TypeAndCommit(frmLogin2, "yamada", "pass1234")
        Dim frmLogin3 = Session.OpenLogin()
        Assert.Equal("", Ui.Run(Function() frmLogin3.tbxSAccount.Text))
        Assert.False(Ui.Run(Function() frmLogin3.chkAcountIDSave.Checked))
    End Sub

    <Fact>
    Public Sub Logout_ClearsSessionAndTokens_AndSecondLoginWorks()
        Dim frmMenu = Session.Login("yamada", "pass1234")
        ' The queued Yes answers the logout confirmation.
        Ui.Answers.Enqueue(DialogResult.Yes)
        Ui.Run(Sub() frmMenu.btnLogOut.PerformClick())
        Assert.False(ClientDefines.c_stuOperator.bIslogined)
        ' The token is read through a newly created ClsGetByWebApi and is expected to be Nothing
        ' after logout.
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
        ' The first call fetches a token and the second call reuses it unchanged.
        ClsWebApi.GetStrData(strUrl)
        Dim strFirst = CStr(Ui.Field(objGet, "m_strAccessToken"))
        Assert.False(String.IsNullOrEmpty(strFirst))
        ClsWebApi.GetStrData(strUrl)
        Assert.Equal(strFirst, CStr(Ui.Field(objGet, "m_strAccessToken")))
        ' After the token is disposed, the field reads Nothing, and the next call fetches a
        ' different token.
        ClsGetByWebApi.DisposeAccessToken()
        Assert.Null(Ui.Field(objGet, "m_strAccessToken"))
        Assert.Contains("yamada", ClsWebApi.GetStrData(strUrl))
        Assert.NotEqual(strFirst, CStr(Ui.Field(objGet, "m_strAccessToken")))
    End Sub

End Class
