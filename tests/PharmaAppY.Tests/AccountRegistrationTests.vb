''' <summary>
''' Pharmacy account registration (FY0030, from the main menu's "アカウント設定"): search by prefecture and name,
''' choose, register; the new account then logs in.
''' </summary>
<Collection("UI")>
Public Class AccountRegistrationTests

    ''' <summary>
    ''' The same address is registered, then looked up as AccountID in the Accounts table, then used
    ''' to log in, so all three checks rest on this one value.
    ''' </summary>
    Private Const m_strMail As String = "himawari@example.jp"
    ''' <summary>
    ''' Typed as the first administrator's password; the Operators row must hold
    ''' EncryptModule.EncryptPassword of it, and the final login uses it with user "admin".
    ''' </summary>
    Private Const m_strAdminPass As String = "Adm1n#01"

    ''' <summary>メニューから開いて東京都の「ひまわり」を検索し、選択する</summary>
    Private Shared Function OpenAndChooseHimawari() As PharmaAppY.FY0030
        Dim frmMenu = Session.Login()
        ' Fails early if the logged-in operator cannot see the account button, rather than
        ' clicking a hidden control.
        Assert.True(Ui.Run(Function() frmMenu.btnAccount.Visible))
        Ui.Run(Sub() frmMenu.btnAccount.PerformClick())
        Dim frm = TryCast(Session.Active(), PharmaAppY.FY0030)
        Assert.NotNull(frm)
        Ui.TakeMessages()

        '-- 都道府県なしの検索は断られる
        Ui.Run(Sub() frm.btnSearch.PerformClick())
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("都道府県が選択されていません"))

        ' WinForms does not raise SelectionChangeCommitted or LostFocus when properties are set
        ' from code, so their handlers are invoked by name to make the form react as if the user
        ' had picked the prefecture and left the name box.
        Ui.Run(Sub()
                   frm.CbxSrcTodoufuken.SelectedValue = "13"
                   Ui.Invoke(frm, "CbxSrcTodoufuken_SelectionChangeCommitted", frm.CbxSrcTodoufuken, EventArgs.Empty)
                   frm.gccTbxSrcIryouKName.Text = "ひまわり"
                   Ui.Invoke(frm, "gccTbxSrcIryouKName_LostFocus", frm.gccTbxSrcIryouKName, EventArgs.Empty)
                   frm.btnSearch.PerformClick()
               End Sub)
        ' The list is polled until it has items instead of being read right after the click.
        Assert.True(Ui.WaitFor(Function() frm.lstYakkyoku.Items.Count > 0))
        '-- 東京都で名前に「ひまわり」を含む薬局だけ（さくら調剤薬局は出ない）
        Assert.Equal({"1341000033"}, Ui.Run(Function() frm.lstYakkyoku.Items.Cast(Of StuYakkyokuInfData).Select(Function(y) y.IryouKCD).ToArray()))

        Ui.Run(Sub()
                   ' Index 0 is the only result, since the assertion above pins the list to one
                   ' code.
                   frm.lstYakkyoku.SelectedIndex = 0
                   frm.btnSentaku.PerformClick()
               End Sub)
        Assert.Equal("1341000033", Ui.Run(Function() frm.gccTbxCode.Text))
        Assert.Equal("ひまわり薬局 新宿店", Ui.Run(Function() frm.GccTbxYakkyokuName.Text))
        Assert.Equal("東京都新宿区西新宿4-5-6", Ui.Run(Function() frm.GccTbxAddress.Text))
        Return frm
    End Function

    <Fact>
    Public Sub Register_FromMenu_SavesAccount_ThenNewAccountLogsIn_AndSecondTimeReportsError()
        Dim frm = OpenAndChooseHimawari()

        '-- 形式の誤ったメールアドレスは断られ、何も送られない
        Dim nAccounts = Session.Table("Accounts").Count
        Ui.Run(Sub()
                   frm.GccTbxMailAddress.Text = "himawari-example.jp"
                   frm.GcTbxPassword.Text = m_strAdminPass
                   frm.btnRegist.PerformClick()
               End Sub)
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("メールアドレスの入力内容が正しくありません"))
        Assert.Equal(nAccounts, Session.Table("Accounts").Count)

        ' Only the address is corrected; the password typed for the first attempt is still in its
        ' box.
        Ui.Run(Sub()
                   frm.GccTbxMailAddress.Text = m_strMail
                   frm.btnRegist.PerformClick()
               End Sub)
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("保存しました"))))
        Ui.TakeMessages()

        '-- スタンドインに新しいアカウントと初期管理者
        Dim jobAcc = Session.Table("Accounts").Cast(Of Newtonsoft.Json.Linq.JObject).Single(Function(a) CStr(a("AccountID")) = m_strMail)
        Assert.Equal("1341000033", CStr(jobAcc("KikanCD")))
        Dim clsPass As New ClsMdbPass
        ' The stored AccessPass must decrypt with the key "パスワード", the same value
        ' ApiServer.c_strAccessPassKey holds.
        Assert.True(clsPass.Decrypt(CStr(jobAcc("AccessPass")), "パスワード"))
        Dim jobOp = Session.Table("Operators").Cast(Of Newtonsoft.Json.Linq.JObject).Single(Function(o) CStr(o("KikanCD")) = "1341000033")
        Assert.Equal("admin", CStr(jobOp("UserID")))
        ' The expected value is computed at run time, so the encrypted form is not written into
        ' the test.
        Assert.Equal(EncryptModule.EncryptPassword(m_strAdminPass), CStr(jobOp("Password")))

        '-- 同じメールアドレスの二度目の登録はエラー報告を出し、メニューへ戻る（黙って終わらない）
        Ui.Run(Sub() frm.btnRegist.PerformClick())
        Assert.True(Ui.WaitFor(Function() Application.OpenForms.OfType(Of DlgExceptionMsg).Any(Function(d) d.Visible)))
        ' The error dialog is closed first; only then can the return to the menu be checked.
        Ui.Run(Sub() Application.OpenForms.OfType(Of DlgExceptionMsg).First().Close())
        Assert.True(Ui.WaitFor(Function() TypeOf ClientDefines.c_frmParent.GetActiveForm() Is PharmaAppY.FY0020))
        Assert.DoesNotContain(Ui.TakeMessages(), Function(m) m.Contains("保存しました"))

        '-- 新しいアカウントでログインできる
        Dim frmLogin = Session.OpenLogin()
        Session.TypeAndCommit(frmLogin, "admin", m_strAdminPass, m_strMail)
        ' Waiting on c_strKikanCode as well shows the login took the new account's KikanCD rather
        ' than keeping the earlier session's.
        Assert.True(Ui.WaitFor(Function() TypeOf ClientDefines.c_frmParent.GetActiveForm() Is PharmaAppY.FY0020 AndAlso ClientDefines.c_strKikanCode = "1341000033"))
        Assert.Equal("ひまわり薬局 新宿店", Ui.Run(Function() CType(ClientDefines.c_frmParent.GetActiveForm(), PharmaAppY.FY0020).lblShisetuName.Text))
    End Sub

    <Fact>
    Public Sub Search_ServerUnreachable_ReturnsToMenu()
        Dim frmMenu = Session.Login()
        Ui.Run(Sub() frmMenu.btnAccount.PerformClick())
        Dim frm = CType(Session.Active(), PharmaAppY.FY0030)
        ' c_strApiBaseUrl is shared static state; restoring it in Finally keeps later tests in the
        ' UI collection off the unreachable address even when an assertion fails.
        Dim strBase = ClientDefines.c_strApiBaseUrl
        Try
            ClientDefines.c_strApiBaseUrl = "http://127.0.0.1:1/"
            Ui.Run(Sub()
                       frm.CbxSrcTodoufuken.SelectedValue = "13"
                       Ui.Invoke(frm, "CbxSrcTodoufuken_SelectionChangeCommitted", frm.CbxSrcTodoufuken, EventArgs.Empty)
                       frm.btnSearch.PerformClick()
                   End Sub)
            '-- 閉じた画面が残って何も映らない、にはならない
            Assert.True(Ui.WaitFor(Function()
                                       ' Error dialogs are closed on every poll, since more than
                                       ' one may appear; the wait ends only once the menu is the
                                       ' active form.
                                       For Each dlg In Application.OpenForms.OfType(Of DlgExceptionMsg).ToList()
                                           dlg.Close()
                                       Next
                                       Return TypeOf ClientDefines.c_frmParent.GetActiveForm() Is PharmaAppY.FY0020
                                   End Function))
            ' Checks that the menu instance captured at login is shown again, not just that some
            ' FY0020 is active.
            Assert.True(Ui.Run(Function() frmMenu.Visible))
        Finally
            ClientDefines.c_strApiBaseUrl = strBase
        End Try
    End Sub

End Class
