Imports Newtonsoft.Json.Linq

''' <summary>
''' マスタ設定(FY9000) → ログイン情報(FY9020) → 新規・編集(DY9021)・削除。
''' </summary>
<Collection("UI")>
Public Class OperatorMasterTests

    ''' <summary>
    ''' Institution code of the logged-in pharmacy; only operators with this code appear in the
    ''' list.
    ''' </summary>
    Private Const m_strKikan As String = "1341000011"

    ''' <summary>メインメニューからマスタ設定を開く</summary>
    Private Shared Function OpenFY9000(strUserID As String, strPassword As String) As PharmaAppY.FY9000
        Dim frmMenu = Session.Login(strUserID, strPassword)
        Ui.Run(Sub() frmMenu.btnMaster.PerformClick())
        ' No wait here: the cast assumes FY9000 is active as soon as the click returns.
        Return CType(Session.Active(), PharmaAppY.FY9000)
    End Function

    ''' <summary>管理者でログイン情報一覧(FY9020)を開き、読込を待つ</summary>
    Private Shared Function OpenFY9020() As PharmaAppY.FY9020
        ' Opening the list needs an administrator; a plain operator is refused, as
        ' LoginInfo_PlainOperatorIsRefused shows.
        Dim frm9000 = OpenFY9000("admin", "admin123")
        Ui.TakeMessages()
        Ui.Run(Sub() frm9000.btnLoginInfo.PerformClick())
        ' Waits until FrmParent reports FY9020 as its active form before casting.
        Assert.True(Ui.WaitFor(Function() TypeOf ClientDefines.c_frmParent.GetActiveForm() Is PharmaAppY.FY9020))
        Dim frm = CType(Session.Active(), PharmaAppY.FY9020)
        ' The list counts as loaded when the form is enabled again, the grid is bound and it has
        ' at least one row.
        Assert.True(Ui.WaitFor(Function() frm.Enabled AndAlso Grid(frm).DataSource IsNot Nothing AndAlso Grid(frm).Rows.Count > 0))
        Return frm
    End Function

    Private Shared Function Grid(frm As PharmaAppY.FY9020) As DataGridView
        Return CType(Ui.Field(frm, "dgvMaster"), DataGridView)
    End Function

    ''' <summary>ストアにこのテスト用のオペレータを入れる</summary>
    Private Shared Sub AddOperator(strOPCD As String, strUserID As String, strName As String)
        SyncLock Session.Server.SyncRoot
            ' The password is encrypted with the module the app uses, from "pw" plus the user ID.
            ' The edit dialog is therefore expected to show "pwoptest_edit".
            CType(Session.Server.Store("Operators"), JArray).Add(New JObject From {
                {"KikanCD", m_strKikan}, {"OPCD", strOPCD}, {"UserID", strUserID}, {"Password", PharmaLibGlobal.EncryptModule.EncryptPassword("pw" & strUserID)},
                {"OpName", strName}, {"KengenLv", 2}, {"UseFlg", True}, {"RootFlg", False}, {"Biko", ""}})
        End SyncLock
    End Sub

    Private Shared Function StoredOperator(strUserID As String) As JObject
        ' Matches both institution code and user ID, and returns Nothing when the operator is
        ' absent, for example after deletion.
        Return Session.Table("Operators").Cast(Of JObject).FirstOrDefault(Function(o) CStr(o("KikanCD")) = m_strKikan AndAlso CStr(o("UserID")) = strUserID)
    End Function

    ''' <summary>一覧でIDの行をカレントにする(無ければFalse)</summary>
    Private Shared Function SelectRow(frm As PharmaAppY.FY9020, strUserID As String) As Boolean
        Return Ui.Run(Function()
                          For Each row As DataGridViewRow In Grid(frm).Rows
                              ' Setting CurrentCell moves the current row. Column 1 is used
                              ' because column 0 holds the row number.
                              If CStr(row.Cells("colId").Value) = strUserID Then
                                  Grid(frm).CurrentCell = row.Cells(1)
                                  Return True
                              End If
                          Next
                          Return False
                      End Function)
    End Function

    ''' <summary>ボタンをメッセージループから押し、開いたDY9021を返す</summary>
    Private Shared Function OpenDialog(frm As PharmaAppY.FY9020, btn As Button) As PharmaAppY.DY9021
        ' BeginInvoke keeps the modal dialog from blocking Ui.Run.
        Ui.Run(Sub() frm.BeginInvoke(New Action(Sub() btn.PerformClick())))
        Assert.True(Ui.WaitFor(Function() Ui.OpenForm("DY9021") IsNot Nothing AndAlso Ui.OpenForm("DY9021").Visible))
        Return CType(Ui.OpenForm("DY9021"), PharmaAppY.DY9021)
    End Function

    ''' <summary>保存して、ダイアログが閉じ一覧が読み直されるのを待つ</summary>
    Private Shared Sub SaveAndWait(frm As PharmaAppY.FY9020, dlg As PharmaAppY.DY9021)
        Ui.Run(Sub() dlg.btnSave.PerformClick())
        ' After closing, the dialog may be disposed or only hidden; either case counts.
        Assert.True(Ui.WaitFor(Function() dlg.IsDisposed OrElse Not dlg.Visible))
        WaitReload(frm)
    End Sub

    ''' <summary>一覧の読み直し(閉じた直後に始まる)が終わるのを待つ</summary>
    Private Shared Sub WaitReload(frm As PharmaAppY.FY9020)
        ' The reload starts only after the dialog closes. The short sleep lets it begin, so the
        ' wait below does not pass on the old grid.
        Threading.Thread.Sleep(300)
        Assert.True(Ui.WaitFor(Function() frm.Enabled AndAlso Grid(frm).DataSource IsNot Nothing AndAlso Grid(frm).Rows.Count > 0))
    End Sub

    <Fact>
    Public Sub LoginInfo_PlainOperatorIsRefused()
        Dim frm9000 = OpenFY9000("yamada", "pass1234")
        Ui.TakeMessages()
        Ui.Run(Sub() frm9000.btnLoginInfo.PerformClick())
        ' A plain operator gets the permission message and stays on FY9000.
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("この操作を行う権限がありません"))
        Assert.Same(frm9000, Session.Active())
    End Sub

    <Fact>
    Public Sub LoginInfo_AdminSeesSeedUsersWithMaskedPasswords()
        Dim frm = OpenFY9020()
        Dim lstRows = Ui.Run(Function() Grid(frm).Rows.Cast(Of DataGridViewRow).
                                 Select(Function(r) CStr(r.Cells("colOpCD").Value) & "|" & CStr(r.Cells("colId").Value) & "|" & CStr(r.Cells("colPassword").FormattedValue)).ToList())
        ' FormattedValue shows every password as asterisks.
        Assert.Contains("0001|admin|********", lstRows)
        Assert.Contains("0002|yamada|********", lstRows)
        '-- 他の薬局のオペレータは出ない
        Assert.Equal(Session.Table("Operators").Where(Function(o) CStr(o("KikanCD")) = m_strKikan).Count(), lstRows.Count)
        ' The first column numbers the rows from 1.
        Assert.Equal("1", Ui.Run(Function() CStr(Grid(frm).Rows(0).Cells(0).FormattedValue)))
    End Sub

    <Fact>
    Public Sub Add_RequiredFieldsAndDuplicateId_ThenSavesNewUser()
        Dim frm = OpenFY9020()
        Dim dlg = OpenDialog(frm, frm.btnNew)
        Dim strCode = Ui.Run(Function() dlg.tbxCode.Text)
        ' The new code is this pharmacy's highest OPCD plus one, padded to four digits; for
        ' example, a maximum of 0002 gives 0003.
        Assert.Equal((Session.Table("Operators").Where(Function(o) CStr(o("KikanCD")) = m_strKikan).Max(Function(o) CInt(CStr(o("OPCD")))) + 1).ToString("0000"), strCode)
        Ui.TakeMessages()

        '-- 空の項目はID・名称・パスワードの順に問われる
        Ui.Run(Sub() dlg.btnSave.PerformClick())
        Ui.Run(Sub() dlg.gccTbxId.Text = "yamada")
        Ui.Run(Sub() dlg.btnSave.PerformClick())
        Ui.Run(Sub() dlg.gccTbxName.Text = "追加 太郎")
        Ui.Run(Sub() dlg.btnSave.PerformClick())
        Assert.Equal({"ID", "名称", "パスワード"}.Select(Function(s) s & "を入力してください。"), Ui.TakeMessages())

        '-- 使用中のIDは登録済みと言われ、ダイアログは開いたまま
        Ui.Run(Sub() dlg.gccTbxPassword.Text = "addpass")
        Ui.Run(Sub() dlg.btnSave.PerformClick())
        ' The duplicate check answers asynchronously, so the message is awaited.
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Count > 0))
        Assert.Equal("ユーザーID：yamadaは既に登録されています。", Ui.TakeMessages().Single())
        Assert.True(Ui.Run(Function() dlg.Visible))

        Ui.Run(Sub()
                   dlg.gccTbxId.Text = "optest_add"
                   ' Authority index 2 is stored as KengenLv 3, as asserted below.
                   dlg.cmbAuthority.SelectedIndex = 2
                   dlg.chkUse.Checked = True
               End Sub)
        SaveAndWait(frm, dlg)
        ' Only the question and the completion message appear.
        Assert.Equal({"保存しますか？", "保存しました。"}, Ui.TakeMessages())
        Dim jobNew = StoredOperator("optest_add")
        Assert.NotNull(jobNew)
        Assert.Equal(strCode, CStr(jobNew("OPCD")))
        ' The password is stored encrypted and decrypts back to the text that was entered.
        Assert.Equal("addpass", PharmaLibGlobal.EncryptModule.DecryptPassword(CStr(jobNew("Password"))))
        Assert.Equal(3, CInt(jobNew("KengenLv")))
        Assert.True(CBool(jobNew("UseFlg")))
        Assert.False(CBool(jobNew("RootFlg")))
        '-- 読み直した一覧で新しい行がカレント
        Assert.True(Ui.WaitFor(Function() Grid(frm).CurrentRow IsNot Nothing AndAlso CStr(Grid(frm).CurrentRow.Cells("colId").Value) = "optest_add"))
    End Sub

    <Fact>
    Public Sub Edit_AsksBeforeDiscarding_ChangeShowsAfterReload_RootKeepsFlag()
        AddOperator("0901", "optest_edit", "編集 前")
        Dim frm = OpenFY9020()
        Assert.True(SelectRow(frm, "optest_edit"))
        Dim dlg = OpenDialog(frm, frm.btnEdit)
        ' The edit dialog shows the decrypted password.
        Assert.Equal("pwoptest_edit", Ui.Run(Function() dlg.gccTbxPassword.Text))
        Ui.TakeMessages()

        '-- 変更してから閉じると破棄を問われ、いいえなら残る
        Ui.Run(Sub() dlg.gccTbxName.Text = "編集 後")
        Ui.Answers.Enqueue(DialogResult.No)
        Ui.Run(Sub() dlg.btnBack.PerformClick())
        Assert.Equal("変更内容は破棄されます。よろしいですか？", Ui.TakeMessages().Single())
        Assert.True(Ui.Run(Function() dlg.Visible))

        ' The name change is still in the dialog and is saved now.
        SaveAndWait(frm, dlg)
        Assert.True(SelectRow(frm, "optest_edit"))
        Assert.Equal("編集 後", Ui.Run(Function() CStr(Grid(frm).CurrentRow.Cells("colName").Value)))
        Assert.Equal("編集 後", CStr(StoredOperator("optest_edit")("OpName")))
        ' Editing keeps the operator's code unchanged.
        Assert.Equal("0901", CStr(StoredOperator("optest_edit")("OPCD")))

        '-- ルート管理者を保存してもルートのまま(一覧からも削除できない)
        Assert.True(SelectRow(frm, "admin"))
        Dim dlgRoot = OpenDialog(frm, frm.btnEdit)
        ' For the root administrator the ID is read-only and the authority box is disabled.
        Assert.True(Ui.Run(Function() dlgRoot.gccTbxId.ReadOnly AndAlso Not dlgRoot.cmbAuthority.Enabled))
        SaveAndWait(frm, dlgRoot)
        ' RootFlg is still True after saving.
        Assert.True(CBool(StoredOperator("admin")("RootFlg")))
        Assert.True(SelectRow(frm, "admin"))
        Assert.True(Ui.Run(Function() CBool(Grid(frm).CurrentRow.Cells("colRootFlg").Value)))
    End Sub

    <Fact>
    Public Sub Delete_RootRefused_OtherDeletedAfterConfirming()
        AddOperator("0902", "optest_del", "削除 予定")
        Dim frm = OpenFY9020()
        Ui.TakeMessages()

        Assert.True(SelectRow(frm, "admin"))
        Ui.Run(Sub() frm.btnDelete.PerformClick())
        ' Root is refused without a confirmation question.
        Assert.Equal("ルート管理者のため、削除できません。", Ui.TakeMessages().Single())
        Assert.NotNull(StoredOperator("admin"))

        '-- いいえなら消さない
        Assert.True(SelectRow(frm, "optest_del"))
        Ui.Answers.Enqueue(DialogResult.No)
        Ui.Run(Sub() frm.btnDelete.PerformClick())
        Assert.Equal("削除しますか？", Ui.TakeMessages().Single())
        Assert.NotNull(StoredOperator("optest_del"))

        ' No answer is queued, and the deletion goes ahead.
        Ui.Run(Sub() frm.btnDelete.PerformClick())
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Contains("削除しました。")))
        ' Waits for the reload, or SelectRow could still see the old rows.
        WaitReload(frm)
        Assert.Null(StoredOperator("optest_del"))
        Assert.Equal({"削除しますか？", "削除しました。"}, Ui.TakeMessages())
        Assert.False(SelectRow(frm, "optest_del"))
        ' The other rows are still there after the reload.
        Assert.True(SelectRow(frm, "yamada"))
    End Sub

End Class
