Imports Newtonsoft.Json.Linq

''' <summary>
''' DY1201 (処方薬時点情報入力) opened from FY1100's 編集 and 新規 buttons, with DY1211 (患者選択) and DY1231 (収納日一覧).
''' </summary>
<Collection("UI")>
Public Class PrescriptionEditorTests

    ''' <summary>
    ''' Today's date as an eight-digit yyyyMMdd string; a new prescription's code is this date
    ''' followed by a three-digit sequence, so the Add test expects codes ending in 001 and then
    ''' 002.
    ''' </summary>
    Private Shared ReadOnly m_strToday As String = Today.ToString("yyyyMMdd")

    ''' <summary>
    ''' Returns the date nDays from today in the same yyyyMMdd form that the store uses. Because of
    ''' this, tests can compare store fields with plain string equality, for example D(2) against
    ''' SEdate.
    ''' </summary>
    Private Shared Function D(nDays As Integer) As String
        Return Today.AddDays(nDays).ToString("yyyyMMdd")
    End Function

    ''' <summary>臨時の内服処方（開始が2日前、7日分）と、その時点strJitenの服薬記録をストアに作る</summary>
    Private Shared Sub AddPrescription(strSistuCD As String, strRiyouCD As String, strCode As String, strJiten As String, Optional bTaken As Boolean = False, Optional bTeiki As Boolean = False, Optional nHakkoDay As Integer = -2)
        ' The API server serves requests on other threads, so every change to its store is made
        ' under the server's SyncRoot, the same lock that Session.Table takes.
        SyncLock Session.Server.SyncRoot
            ' Start D(-2) and end D(4) cover seven days counted inclusively, which matches Nisuu
            ' "7". SHdate defaults to D(-2), the same day as SyohouDate; callers move it earlier
            ' when they later want to move the prescription date back.
            CType(Session.Server.Store("Syohosen"), JArray).Add(New JObject From {
                {"SistuCD", strSistuCD}, {"RiyouCD", strRiyouCD}, {"SyohouCD", strCode}, {"SyohouDate", D(-2)}, {"SHdate", D(nHakkoDay)},
                {"SSdate", D(-2)}, {"SEdate", D(4)}, {"GSdate", ""}, {"GEdate", ""}, {"TSdate", ""}, {"TEdate", ""}, {"SYEdate", D(4)},
                {"Nisuu", "7"}, {"Kaisu", ""}, {"FukuHindo", "1"}, {"TeikiyakuFlg", bTeiki}, {"IryouKCD", "1341000011"},
                {"TokkiJiko", ""}, {"Yakuzaishi", "桜井 薫"}, {"nFlg", 0}})
            ' Adds one dose record per day from D(-2) to D(4) inclusive, seven in all, each with
            ' the single timing strJiten. With bTaken set, only the two days before today (i < 0)
            ' get Sflg "1", and the delete test checks for exactly those two dates.
            For i As Integer = -2 To 4
                CType(Session.Server.Store("Fukuyaku1"), JArray).Add(New JObject From {
                    {"SistuCD", strSistuCD}, {"RiyouCD", strRiyouCD}, {"SyohouCD", strCode}, {"Nengappi", D(i)}, {"JitenCD", strJiten},
                    {"sikiCD", 1}, {"Kbn", "1"}, {"Josu", 1}, {"Sflg", If(bTaken AndAlso i < 0, "1", "0")}, {"Cflg", "0"}, {"KsyubtCD", "0"},
                    {"JitenMemo", ""}, {"nFlg", 0}})
            Next
            ' Only a regular prescription (bTeiki) gets a storage row; the storage list test
            ' expects this one row, with 7 days.
            If bTeiki Then
                CType(Session.Server.Store("Syuno"), JArray).Add(New JObject From {
                    {"SistuCD", strSistuCD}, {"RiyouCD", strRiyouCD}, {"SyohouCD", strCode}, {"SyunoDate", D(-2)}, {"SyunoNissu", 7}})
            End If
        End SyncLock
    End Sub

    ''' <summary>メニューから服薬状況一覧(FY1100)を開き、一覧が出るまで待つ</summary>
    Private Shared Function OpenFY1100(Optional strUser As String = "admin", Optional strPass As String = "admin123") As PharmaAppY.FY1100
        ' Login leaves the main menu active; its button then opens the status list inside the
        ' parent frame.
        Dim frmMenu = Session.Login(strUser, strPass)
        Ui.Run(Sub() frmMenu.btnFukuyaku.PerformClick())
        Assert.True(Ui.WaitFor(Function() TypeOf Session.Active() Is PharmaAppY.FY1100))
        Dim frm = CType(Session.Active(), PharmaAppY.FY1100)
        ' Waits until at least one prescription-number label in the list shows text. Without this
        ' wait, RowLabel could search the table before its rows are filled in.
        Assert.True(Ui.WaitFor(Function() frm.gccTblIchiran.Controls.Cast(Of Control).Any(Function(c) c.Name.StartsWith("lblYakujousyoNo") AndAlso c.Text <> "")))
        Return frm
    End Function

    ''' <summary>FY1100の一覧で処方コードの行のラベル（名前の頭strPrefix）</summary>
    Private Shared Function RowLabel(frm As PharmaAppY.FY1100, strCode As String, strPrefix As String) As Control
        Return Ui.Run(Function()
                          ' Finds the number label whose text is the prescription code. Its name
                          ' suffix then locates the sibling control in the same row:
                          ' lblYakujousyoNo3 gives btnYakujoEdit3 when strPrefix is
                          ' "btnYakujoEdit". If the code is not listed, the result is Nothing,
                          ' which callers handle with ?. while they poll.
                          Dim lbl = frm.gccTblIchiran.Controls.Cast(Of Control).FirstOrDefault(Function(c) c.Name.StartsWith("lblYakujousyoNo") AndAlso c.Text = strCode)
                          If lbl Is Nothing Then Return Nothing
                          Return frm.gccTblIchiran.Controls(strPrefix & lbl.Name.Substring("lblYakujousyoNo".Length))
                      End Function)
    End Function

    ''' <summary>モーダルを開くボタンを、UIスレッドに積んで押す（押した側はダイアログが閉じるまで戻らないため）</summary>
    Private Shared Sub ClickLater(btn As Control)
        ' BeginInvoke queues the click and lets Ui.Run return at once. A direct PerformClick would
        ' stay inside the modal dialog until it closed, so the test thread could never reach the
        ' dialog. The control must be a Button.
        Ui.Run(Sub() btn.BeginInvoke(New Action(Sub() CType(btn, Button).PerformClick())))
    End Sub

    ''' <summary>開いて読込が済んだDY1201</summary>
    Private Shared Function WaitDY1201() As PharmaAppY.DY1201
        ' Polls for the most recently opened DY1201 to be visible with its private m_bSyokika
        ' field read as False. Closed earlier instances can still be in OpenForms, so the last one
        ' is taken.
        Assert.True(Ui.WaitFor(Function()
                                   Dim f = Application.OpenForms.OfType(Of PharmaAppY.DY1201).LastOrDefault()
                                   Return f IsNot Nothing AndAlso f.Visible AndAlso Not CBool(Ui.Field(f, "m_bSyokika"))
                               End Function))
        Return Ui.Run(Function() Application.OpenForms.OfType(Of PharmaAppY.DY1201).Last())
    End Function

    ''' <summary>一覧の編集ボタンで処方を開く</summary>
    Private Shared Function OpenEdit(frm As PharmaAppY.FY1100, strCode As String) As PharmaAppY.DY1201
        ' The edit button is found in the row of the given code; NotNull fails the test if the
        ' list does not show that code.
        Dim btn = RowLabel(frm, strCode, "btnYakujoEdit")
        Assert.NotNull(btn)
        ClickLater(btn)
        Return WaitDY1201()
    End Function

    ''' <summary>
    ''' Lists the ticked timing boxes by code: the 8-character "chkTeiki" prefix is cut off, so
    ''' chkTeiki32 gives "32". The codes are sorted and joined with commas, so the comparison does
    ''' not depend on control order, and no ticked box gives "".
    ''' </summary>
    Private Shared Function CheckedTimings(frm As PharmaAppY.DY1201) As String
        Return Ui.Run(Function() String.Join(",", frm.gccTblJiten.Controls.OfType(Of CheckBox).Where(Function(c) c.Name.StartsWith("chkTeiki") AndAlso c.Checked).
                                                  Select(Function(c) c.Name.Substring(8)).OrderBy(Function(s) s)))
    End Function

    Private Shared Sub CloseDY1201(frm As PharmaAppY.DY1201)
        Ui.Run(Sub() frm.btnBack.PerformClick())
        ' On timeout, the failure text includes the collected messages and the names of visible
        ' forms, which shows which dialog kept the form open.
        Assert.True(Ui.WaitFor(Function() Not frm.Visible), String.Join("|", Ui.Messages) & " / " & String.Join(",", Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.Name)))
    End Sub

    <Fact>
    Public Sub Edit_ChangeDaysAndTiming_Save_ComesBackOnReopenAndInList()
        ' Each test uses its own suffix (101 to 104), so the prescriptions they add to the shared
        ' store never collide.
        Dim strCode = D(-2) & "101"
        ' An issue date one day before the prescription date lets the later save with prescription
        ' date D(-3) pass the rule that the issue date must not be after the prescription date.
        AddPrescription("0002", "000005", strCode, "12", nHakkoDay:=-3)
        Dim frmList = OpenFY1100()

        Dim frm = OpenEdit(frmList, strCode)
        '-- 保存した時点（朝食後）だけにチェック
        Assert.Equal("12", CheckedTimings(frm))
        Assert.Equal("7", Ui.Run(Function() frm.gccNumNissu.Text))

        ' Clears earlier messages so that the "保存しました" wait below can match only this save.
        Ui.TakeMessages()
        Ui.Run(Sub()
                   ' Setting Text in code raises no focus events, so the LostFocus handler is
                   ' called directly. The save below stores SEdate D(2): D(-2) through D(2) is
                   ' five days, one dose record each.
                   frm.gccNumNissu.Text = "5"
                   Ui.Invoke(frm, "gccNumNissu_LostFocus", frm.gccNumNissu, EventArgs.Empty)
                   frm.chkTeiki12.Checked = False
                   ' chkTeiki32 is reached by name through the table's Controls, while chkTeiki12
                   ' is a field of the form.
                   CType(frm.gccTblJiten.Controls("chkTeiki32"), CheckBox).Checked = True
                   frm.btnSave.PerformClick()
               End Sub)
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("保存しました"))))
        ' The store is read only after btnYakujoAdd is enabled again, which is the state the form
        ' returns to after saving.
        Assert.True(Ui.WaitFor(Function() frm.btnYakujoAdd.Enabled))

        Dim jobPres = Session.Table("Syohosen").Cast(Of JObject).Single(Function(p) CStr(p("SyohouCD")) = strCode)
        Assert.Equal("5", CStr(jobPres("Nisuu")))
        Assert.Equal(D(2), CStr(jobPres("SEdate")))
        Dim lstDose = Session.Table("Fukuyaku1").Cast(Of JObject).Where(Function(f) CStr(f("SyohouCD")) = strCode).ToList()
        ' The dose records now carry only timing 32; none of the unrecorded timing-12 rows remain.
        Assert.Equal({"32"}, lstDose.Select(Function(f) CStr(f("JitenCD"))).Distinct().ToArray())
        Assert.Equal(5, lstDose.Count)
        Assert.Equal("32", CheckedTimings(frm))

        '-- 閉じると一覧が読み直され、夕に○、朝は -
        CloseDY1201(frm)
        ' The list reloads after the editor closes, so the row label can briefly be Nothing; ?.
        ' keeps the poll from throwing.
        Assert.True(Ui.WaitFor(Function() RowLabel(frmList, strCode, "lblTeikiyaku4")?.Text = "○"))
        Assert.Equal("-", RowLabel(frmList, strCode, "lblTeikiyaku2").Text)

        '-- 開き直しても同じ
        Dim frm2 = OpenEdit(frmList, strCode)
        Assert.Equal("32", CheckedTimings(frm2))
        Assert.Equal("5", Ui.Run(Function() frm2.gccNumNissu.Text))

        '-- 処方日だけを変えて保存：送られ、開き直しても一覧でも新しい日
        Ui.TakeMessages()
        Ui.Run(Sub()
                   frm2.GdtSyohou.Value = Today.AddDays(-3)
                   frm2.btnSave.PerformClick()
               End Sub)
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("保存しました"))), String.Join("|", Ui.Messages))
        Assert.True(Ui.WaitFor(Function() frm2.btnYakujoAdd.Enabled))
        ' SyohouDate is checked in the store, not only on screen, to show that the change was
        ' actually sent.
        Assert.Equal(D(-3), CStr(Session.Table("Syohosen").Cast(Of JObject).Single(Function(p) CStr(p("SyohouCD")) = strCode)("SyohouDate")))
        CloseDY1201(frm2)
        ' The list shows the prescription date in Japanese era form, so the expected text is built
        ' with the same library conversion.
        Dim strWareki = PharmaLibUtility.ConvertFunctions.ConvWarekiYear(D(-3), True, False)
        Assert.True(Ui.WaitFor(Function() RowLabel(frmList, strCode, "lblSyohouDate")?.Text = strWareki))
        Dim frm3 = OpenEdit(frmList, strCode)
        ' GdtSyohou.Value is nullable, hence .Value.Value.
        Assert.Equal(Today.AddDays(-3), Ui.Run(Function() frm3.GdtSyohou.Value.Value))
        CloseDY1201(frm3)
    End Sub

    ''' <summary>画面のチェックボックスをユーザーのクリックと同じに切り替える（Checkedを変えてからClick）</summary>
    Private Shared Sub ClickSection(frm As PharmaAppY.DY1201, chk As CheckBox)
        ' Checked is changed first and the click handler is called afterwards, so the handler sees
        ' the new state just as it does after a real click.
        chk.Checked = Not chk.Checked
        Ui.Invoke(frm, "GcChkSubX_Click", chk, EventArgs.Empty)
    End Sub

    ''' <summary>新規の処方（コードstrCode）が画面の一覧に加わるまで待つ</summary>
    Private Shared Function WaitAdded(strCode As String) As PharmaAppY.DY1201
        ' Like WaitDY1201, and also requires the form's m_dtbDispSyohou table to contain a row
        ' whose 処方コード equals the code; the code is inserted into the Select filter text as it is.
        Assert.True(Ui.WaitFor(Function()
                                   Dim f = Application.OpenForms.OfType(Of PharmaAppY.DY1201).LastOrDefault()
                                   Return f IsNot Nothing AndAlso f.Visible AndAlso Not CBool(Ui.Field(f, "m_bSyokika")) AndAlso
                                          CType(Ui.Field(f, "m_dtbDispSyohou"), DataTable).Select("処方コード='" & strCode & "'").Length > 0
                               End Function))
        Return Ui.Run(Function() Application.OpenForms.OfType(Of PharmaAppY.DY1201).Last())
    End Function

    <Fact>
    Public Sub Add_PickPatient_NumbersFromTargetDate_SaveShowsInList_ThenCopy()
        Dim frmList = OpenFY1100()
        ' The patient picker is modal, so its opening click must be queued.
        ClickLater(frmList.btnYakujoAdd)
        Assert.True(Ui.WaitFor(Function()
                                   Dim f = Application.OpenForms.OfType(Of PharmaAppY.DY1211).LastOrDefault()
                                   Return f IsNot Nothing AndAlso f.Visible AndAlso f.dgvKanja.Rows.Count > 0
                               End Function))
        Dim dlg = Ui.Run(Function() Application.OpenForms.OfType(Of PharmaAppY.DY1211).Last())
        '-- 薬局の担当施設の患者
        Dim lstSistu = Session.Table("Facilities").Cast(Of JObject).Where(Function(f) CStr(f("IryouKCD")) = ClientDefines.c_strKikanCode).Select(Function(f) CStr(f("SistuCD"))).ToList()
        Assert.Equal(Session.Table("Patients").Cast(Of JObject).Count(Function(x) lstSistu.Contains(CStr(x("SistuCD")))), Ui.Run(Function() dlg.dgvKanja.Rows.Count))
        '-- 施設名・患者名で絞り込み、何も無ければ決定できない
        Ui.TakeMessages()
        Ui.Run(Sub()
                   dlg.gccTbxShisetsuName.Text = "さくら荘"
                   dlg.btnSearch.PerformClick()
               End Sub)
        ' Two patients in the store belong to the facility named in the filter.
        Assert.Equal(2, Ui.Run(Function() dlg.dgvKanja.Rows.Count))
        Ui.Run(Sub()
                   dlg.gccTbxKanjaName.Text = "該当なし"
                   dlg.btnSearch.PerformClick()
                   ' Commit is pressed with an empty grid; the expected message shows that it
                   ' refuses with nothing selected.
                   dlg.btnCommit.PerformClick()
               End Sub)
        Assert.Equal(0, Ui.Run(Function() dlg.dgvKanja.Rows.Count))
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("対象のレコードが選択されていません"))
        Ui.Run(Sub()
                   dlg.gccTbxKanjaName.Text = "鈴木"
                   dlg.btnSearch.PerformClick()
                   ' Commit after narrowing by patient name opens the editor for that patient; the
                   ' store rows checked below belong to patient 000004 in facility 0002.
                   dlg.btnCommit.PerformClick()
               End Sub)

        '-- 対象日＋001の空の処方が開く
        Dim strCode1 = m_strToday & "001"
        Dim frm = WaitAdded(strCode1)
        Assert.Equal("", CheckedTimings(frm))
        '-- どの薬もチェックなしでは保存できない
        Assert.Contains("薬が選択されていません", SaveMessages(frm))
        Ui.Run(Sub()
                   ' Section 1 is ticked, three days are set, and timing 12 is ticked; together
                   ' these give the three dose records counted later for the copy.
                   ClickSection(frm, frm.GcChkSub1)
                   frm.gccNumNissu.Text = "3"
                   Ui.Invoke(frm, "gccNumNissu_LostFocus", frm.gccNumNissu, EventArgs.Empty)
                   frm.chkTeiki12.Checked = True
                   frm.btnSave.PerformClick()
               End Sub)
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("保存しました"))))
        ' Matching on the patient as well keeps Single from failing if another patient has a
        ' prescription with the same code.
        Dim jobPres = Session.Table("Syohosen").Cast(Of JObject).Single(Function(p) CStr(p("SyohouCD")) = strCode1 AndAlso CStr(p("RiyouCD")) = "000004")
        Assert.Equal("0002", CStr(jobPres("SistuCD")))
        Assert.Equal("3", CStr(jobPres("Nisuu")))

        '-- 新規（コピー）で次の番号に同じ内容の処方
        Assert.True(Ui.WaitFor(Function() frm.btnYakujoAdd.Enabled))
        Ui.TakeMessages()
        Dim strCode2 = m_strToday & "002"
        Ui.Run(Sub()
                   ' With copy ticked, Add creates the next code (002) with the current content,
                   ' so the timings and section must still be set when it appears.
                   frm.GcChkCopy.Checked = True
                   frm.btnYakujoAdd.PerformClick()
               End Sub)
        WaitAdded(strCode2)
        Assert.Equal("12", CheckedTimings(frm))
        Assert.True(Ui.Run(Function() frm.GcChkSub1.Checked))
        Ui.Run(Sub() frm.btnSave.PerformClick())
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("保存しました"))))
        Assert.True(Ui.WaitFor(Function() frm.btnYakujoAdd.Enabled))
        Dim jobCopy = Session.Table("Syohosen").Cast(Of JObject).Single(Function(p) CStr(p("SyohouCD")) = strCode2 AndAlso CStr(p("RiyouCD")) = "000004")
        Assert.Equal("3", CStr(jobCopy("Nisuu")))
        ' Three days with one timing give exactly three dose records for the copied prescription.
        Assert.Equal(3, Session.Table("Fukuyaku1").Cast(Of JObject).Count(Function(f) CStr(f("SyohouCD")) = strCode2 AndAlso CStr(f("JitenCD")) = "12"))

        '-- 閉じると一覧に出る
        CloseDY1201(frm)
        ' Both new codes must have rows in the reloaded list.
        Assert.True(Ui.WaitFor(Function() RowLabel(frmList, strCode1, "lblTeikiyaku2") IsNot Nothing AndAlso RowLabel(frmList, strCode2, "lblTeikiyaku2") IsNot Nothing))
    End Sub

    ''' <summary>保存を押し、出たメッセージを返す（保存されないこと）</summary>
    Private Shared Function SaveMessages(frm As PharmaAppY.DY1201) As String
        ' Clears older messages, then collects whatever the click raised, joined with |. Callers
        ' use it where validation refuses the save, so nothing is left to wait for.
        Ui.TakeMessages()
        Ui.Run(Sub() frm.btnSave.PerformClick())
        Return String.Join("|", Ui.TakeMessages())
    End Function

    <Fact>
    Public Sub Save_Rules_ShowTheirMessage_AndPostNothing()
        Dim strCode = D(-2) & "102"
        AddPrescription("0002", "000005", strCode, "22")
        Dim frm = OpenEdit(OpenFY1100(), strCode)
        ' The loaded prescription date is kept so each rule can be broken and then put back.
        Dim dteSyohou = Ui.Run(Function() frm.GdtSyohou.Value.Value)

        '-- 処方箋発行日が空
        Ui.Run(Sub() frm.GdtSyohouHakko.Value = Nothing)
        Assert.Contains("処方箋発行日を入力してください", SaveMessages(frm))
        '-- 発行日が処方日より後
        Ui.Run(Sub() frm.GdtSyohouHakko.Value = dteSyohou.AddDays(1))
        Assert.Contains("処方箋発行日は処方日以前の日付を入力してください", SaveMessages(frm))
        ' The issue date is put back so that the next save reaches the following rule.
        Ui.Run(Sub() frm.GdtSyohouHakko.Value = dteSyohou)
        '-- 処方日を服薬開始日より後にする
        Ui.Run(Sub() frm.GdtSyohou.Value = dteSyohou.AddDays(1))
        Assert.Contains("内服薬 服薬開始日は処方日以降の日付を入力してください", SaveMessages(frm))
        Ui.Run(Sub() frm.GdtSyohou.Value = dteSyohou)

        ' Nisuu is still 7 in the store, showing that none of the refused saves posted anything.
        Assert.Equal("7", CStr(Session.Table("Syohosen").Cast(Of JObject).Single(Function(p) CStr(p("SyohouCD")) = strCode)("Nisuu")))
        CloseDY1201(frm)
    End Sub

    <Fact>
    Public Sub Delete_RefusedForPlainOperatorWithRecords_AdminAsksAndDeletes()
        Dim strCode = D(-2) & "103"
        ' bTaken marks the doses on the two days before today as taken.
        AddPrescription("0002", "000005", strCode, "32", bTaken:=True)

        '-- 管理者が時点を夕食後から昼食後に移しても、記録済みの服薬は残る
        Dim frmAdmin = OpenEdit(OpenFY1100(), strCode)
        Ui.TakeMessages()
        Ui.Run(Sub()
                   CType(frmAdmin.gccTblJiten.Controls("chkTeiki32"), CheckBox).Checked = False
                   CType(frmAdmin.gccTblJiten.Controls("chkTeiki22"), CheckBox).Checked = True
                   frmAdmin.btnSave.PerformClick()
               End Sub)
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("保存しました"))))
        Assert.True(Ui.WaitFor(Function() frmAdmin.btnYakujoAdd.Enabled))
        ' After the timing moves from 32 to 22, the taken records for D(-2) and D(-1) are still
        ' there.
        Assert.Equal({D(-2), D(-1)}, Session.Table("Fukuyaku1").Cast(Of JObject).Where(Function(f) CStr(f("SyohouCD")) = strCode AndAlso CStr(f("Sflg")) = "1").
                                         Select(Function(f) CStr(f("Nengappi"))).OrderBy(Function(s) s).ToArray())
        CloseDY1201(frmAdmin)

        ' The edit is opened again under the second login account, and deletion must then be
        ' refused because records exist.
        Dim frm = OpenEdit(OpenFY1100("yamada", "pass1234"), strCode)
        Ui.TakeMessages()
        Ui.Run(Sub() frm.btnYakujoDelete.PerformClick())
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("すでに記録がされているため、削除できません"))))
        ' The refusal comes without the delete confirmation being shown.
        Assert.DoesNotContain(Ui.TakeMessages(), Function(m) m.Contains("削除しますか"))
        CloseDY1201(frm)
        Assert.True(Session.Table("Syohosen").Cast(Of JObject).Any(Function(p) CStr(p("SyohouCD")) = strCode))

        Dim frm2 = OpenEdit(OpenFY1100(), strCode)
        Ui.TakeMessages()
        Ui.Run(Sub() frm2.btnYakujoDelete.PerformClick())
        ' For the admin login the confirmation is shown and the deletion goes through.
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Any(Function(m) m.Contains("削除しました"))))
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("削除しますか"))
        ' The prescription and all of its dose records are gone from the store.
        Assert.False(Session.Table("Syohosen").Cast(Of JObject).Any(Function(p) CStr(p("SyohouCD")) = strCode))
        Assert.False(Session.Table("Fukuyaku1").Cast(Of JObject).Any(Function(p) CStr(p("SyohouCD")) = strCode))
        Assert.True(Ui.WaitFor(Function() frm2.btnYakujoAdd.Enabled))
        CloseDY1201(frm2)
    End Sub

    <Fact>
    Public Sub StorageList_ListsTheStorageDates()
        Dim strCode = D(-2) & "104"
        ' bTeiki also creates the single storage row with 7 days.
        AddPrescription("0002", "000005", strCode, "12", bTeiki:=True)
        Dim frm = OpenEdit(OpenFY1100(), strCode)
        ' The storage list opens modally, so the click is queued.
        ClickLater(frm.btnSyunoRireki)
        Assert.True(Ui.WaitFor(Function() Application.OpenForms.OfType(Of PharmaAppY.DY1231).Any(Function(f) f.Visible)))
        Dim dlg = Ui.Run(Function() Application.OpenForms.OfType(Of PharmaAppY.DY1231).Last())
        Assert.Equal(1, Ui.Run(Function() dlg.dgvYakujo.Rows.Count))
        Assert.Equal(strCode, Ui.Run(Function() CStr(dlg.dgvYakujo.Rows(0).Cells(dlg.薬情書番号.Index).Value)))
        Assert.Equal("7", Ui.Run(Function() CStr(dlg.dgvYakujo.Rows(0).Cells(dlg.col処方日数.Index).Value)))
        Ui.Run(Sub() dlg.btnBack.PerformClick())
        CloseDY1201(frm)
    End Sub

End Class
