''' <summary>
''' FY1500 (処方と薬剤の入力): list, drug add/edit in DY1501, save expanded into dose records, print RY1500.
''' Nothing in the program opens FY1500, so it is opened here the way its setters say (利用者CD, 対象日 yyyyMMdd).
''' Changes are made on dates in 2020 so that no other test's "today" lists see them.
''' </summary>
<Collection("UI")>
Public Class DrugEntryTests

    ''' <summary>ログインしてFY1500をc_frmParentに出す</summary>
    Private Shared Function OpenFY1500(strRiyouCD As String, strDate As String) As PharmaAppY.FY1500
        ' The returned menu is not needed here; logging in only sets up the session before FY1500
        ' takes the active slot.
        Session.Login()
        Dim frm = Ui.Run(Function()
                             Dim frmNew As New PharmaAppY.FY1500
                             ' Both setters run before SetForm, so the patient code and the
                             ' yyyyMMdd date are in place before the form is shown.
                             frmNew.SetRiyousyaCD = strRiyouCD
                             frmNew.SetTaisyoDay = strDate
                             ClientDefines.c_frmParent.UnsetActiveForm()
                             ClientDefines.c_frmParent.SetForm(frmNew, New FrmParent.ClsFormSetting(True))
                             Return frmNew
                         End Function)
        ' Same instance, not just the same type, so later steps act on the form built here.
        Assert.Same(frm, Session.Active())
        Return frm
    End Function

    ''' <summary>ボタンでDY1501を開いて返す（モーダルなので押下は後から流す）</summary>
    Private Shared Function OpenDY1501(btn As Button) As PharmaAppY.DY1501
        ' BeginInvoke queues the click and lets Ui.Run return; a direct PerformClick would stay
        ' inside the modal dialog until it closed, and the test could never reach it.
        Ui.Run(Sub() btn.BeginInvoke(New Action(Sub() btn.PerformClick())))
        ' Both conditions are needed, because the form can exist before it is shown.
        Assert.True(Ui.WaitFor(Function() Ui.OpenForm("DY1501") IsNot Nothing AndAlso Ui.OpenForm("DY1501").Visible))
        Return CType(Ui.OpenForm("DY1501"), PharmaAppY.DY1501)
    End Function

    ''' <summary>DY1501で内服薬を入力して決定する</summary>
    Private Shared Sub AddDrug(frm As PharmaAppY.FY1500, strName As String, strKisyo As String, strAsa As String, strYuu As String, strDays As String)
        ' The wake-up, morning and evening amounts go to GtxKisyo, GtxAsa and GtxYuu, with an
        ' empty string meaning no dose at that time; strDays goes to GtxSyohoRyo, which later
        ' shows in the 日数 column.
        Dim dlg = OpenDY1501(frm.btnNew)
        Ui.Run(Sub()
                   ' The dose type is set first because changing it reloads the kind list (see
                   ' DY1501_KindListFollowsTheDoseType), so "01" must be picked from the list
                   ' loaded for "1".
                   dlg.cbxFukuSbt.SelectedValue = "1"
                   dlg.cbxKusuriSbt.SelectedValue = "01"
                   dlg.tbxYakuName.Text = strName
                   dlg.GtxKisyo.Text = strKisyo
                   dlg.GtxAsa.Text = strAsa
                   dlg.GtxYuu.Text = strYuu
                   dlg.GtxSyohoRyo.Text = strDays
                   dlg.btnSave.PerformClick()
               End Sub)
        ' WinForms only hides a modal form closed by its button, so the test waits for that and
        ' then disposes it.
        Assert.True(Ui.WaitFor(Function() Not dlg.Visible))
        Ui.Run(Sub() dlg.Dispose())
    End Sub

    ''' <summary>
    ''' FormattedValue gives the text the grid shows, so an empty amount reads as "".
    ''' </summary>
    Private Shared Function Cells(dgv As DataGridView, strColumn As String) As List(Of String)
        Return Ui.Run(Function() dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(strColumn).FormattedValue)).ToList())
    End Function

    ''' <summary>
    ''' Sorting by the yyyyMMdd date and then the time code makes the order-sensitive array checks
    ''' independent of the order in which records were saved.
    ''' </summary>
    Private Shared Function DoseRecords(strSyohouCD As String) As List(Of Newtonsoft.Json.Linq.JObject)
        Return Session.Table("Fukuyaku1").OfType(Of Newtonsoft.Json.Linq.JObject).Where(Function(x) CStr(x("SyohouCD")) = strSyohouCD).
                       OrderBy(Function(x) CStr(x("Nengappi"))).ThenBy(Function(x) CStr(x("JitenCD"))).ToList()
    End Function

    <Fact>
    Public Sub Open_AddPrescriptionAndDrug_Save_ComesBackOnReopen_AndPrints()
        Dim frm = OpenFY1500("000005", "20200110")
        ' The patient already has prescriptions from the initial data, so the counts below are
        ' taken relative to this number.
        Dim nSeed = Ui.Run(Function() frm.dgvYakujo.Rows.Count)
        Assert.True(nSeed >= 1)

        '-- 薬情の新規：その日の最初の処方コード
        Ui.Run(Sub() frm.btnYakujoAdd.PerformClick())
        ' The code is the target date 20200110 followed by a three-digit number, which is 001
        ' because that date had no prescription yet.
        Assert.Equal("20200110001", Ui.Run(Function() frm.GetSyohoCD))
        Assert.Equal(nSeed + 1, Ui.Run(Function() frm.dgvYakujo.Rows.Count))

        AddDrug(frm, "ファモチジン錠10mg", "", "1", "1", "3")
        Assert.Equal({"ファモチジン錠10mg"}, Cells(frm.dgvIchiran, "薬名").ToArray())
        '-- 薬剤が1件でも修正・削除できる
        Assert.True(Ui.Run(Function() frm.btnEdit.Enabled AndAlso frm.btnDelete.Enabled))

        Ui.TakeMessages()
        Ui.Run(Sub() frm.btnSave.PerformClick())
        ' This Assert.Contains overload needs an element equal to the whole message, unlike the
        ' substring checks used elsewhere.
        Assert.Contains("保存が完了しました", Ui.TakeMessages())
        '-- 処方は利用者の施設で1件だけ
        Dim lstPres = Session.Table("Syohosen").Where(Function(x) CStr(x("SyohouCD")) = "20200110001").ToList()
        Assert.Single(lstPres)
        Assert.Equal("0002", CStr(lstPres(0)("SistuCD")))
        '-- 3日×(朝食後 11, 夕食後 31)、1錠ずつ、内服(区分1)、利用者の施設
        Dim lst = DoseRecords("20200110001")
        ' Three days from the target date give 20200110 to 20200112, and two times a day give six
        ' records.
        Assert.Equal({"20200110 11", "20200110 31", "20200111 11", "20200111 31", "20200112 11", "20200112 31"},
                     lst.Select(Function(x) CStr(x("Nengappi")) & " " & CStr(x("JitenCD"))).ToArray())
        Assert.All(lst, Sub(x)
                            Assert.Equal(1.0, CDbl(x("Josu")))
                            Assert.Equal("1", CStr(x("Kbn")))
                            Assert.Equal("0002", CStr(x("SistuCD")))
                        End Sub)
        '-- 新規は開き直すまで押せない
        Assert.False(Ui.Run(Function() frm.btnYakujoAdd.Enabled))

        '-- 開き直すと出る（コードの小さい処方が先頭で、その薬剤が下の一覧に出る）
        Dim frm2 = OpenFY1500("000005", "20200110")
        Assert.Equal(nSeed + 1, Ui.Run(Function() frm2.dgvYakujo.Rows.Count))
        Assert.Equal("20200110001", Ui.Run(Function() frm2.GetSyohoCD))
        Assert.Equal({"ファモチジン錠10mg"}, Cells(frm2.dgvIchiran, "薬名").ToArray())
        Assert.Equal({"1"}, Cells(frm2.dgvIchiran, "朝").ToArray())
        Assert.Equal({"3"}, Cells(frm2.dgvIchiran, "日数").ToArray())

        '-- 印刷はプレビューを開く
        Ui.Run(Sub() frm2.btnPrint.BeginInvoke(New Action(Sub() frm2.btnPrint.PerformClick())))
        Assert.True(Ui.WaitFor(Function() Ui.OpenForm("DlgReport") IsNot Nothing AndAlso Ui.OpenForm("DlgReport").Visible))
        Dim dlgReport = Ui.OpenForm("DlgReport")
        Ui.Run(Sub() dlgReport.Close())
        Assert.True(Ui.WaitFor(Function() Not dlgReport.Visible))
        Ui.Run(Sub() dlgReport.Dispose())
        ' After the preview closes, FY1500 must still be the active form.
        Assert.Same(frm2, Session.Active())

        '-- 同じ日の次の処方は 002（11桁の最大コードの末尾3桁＋1）。001を保存した後に薬剤なしで保存しても、001の薬は入らない
        Ui.Run(Sub() frm2.btnSave.PerformClick())
        Ui.Run(Sub() frm2.btnYakujoAdd.PerformClick())
        Assert.Equal("20200110002", Ui.Run(Function() frm2.GetSyohoCD))
        Ui.Run(Sub() frm2.btnSave.PerformClick())
        ' Empty shows that the drugs of 001 were not carried into the new prescription.
        Assert.Empty(DoseRecords("20200110002"))
    End Sub

    <Fact>
    Public Sub DrugList_WakeUpColumn_FieldsSurviveSaveAndReload_EditTakesTheChosenRow()
        ' A different patient and date, so the codes here start at 20200130001 and never meet
        ' those of the first test.
        Dim frm = OpenFY1500("000003", "20200130")
        Ui.Run(Sub() frm.btnYakujoAdd.PerformClick())
        ' 薬A is morning 1 for 5 days and 薬B is wake-up 2 for 5 days; they get row codes 1 and 2 in
        ' that order, which the read-back by 行コード='2' below relies on.
        AddDrug(frm, "薬A", "", "1", "", "5")
        AddDrug(frm, "薬B", "2", "", "", "5")
        Assert.True(Ui.Run(Function() frm.btnEdit.Enabled AndAlso frm.btnDelete.Enabled))
        '-- 起の列は起床の量
        Assert.Equal({"", "2"}, Cells(frm.dgvIchiran, "起").ToArray())

        '-- 送った名前で読み戻す：コード2・休薬日数・頻度種別・休薬頻度種別
        Ui.Run(Sub()
                   ' Rows(1) is 薬B, the second drug added; these columns are set directly on the
                   ' form's table to check that each survives save and reload under its own name.
                   Dim drw = frm.GetTT_処方薬剤情報.Rows(1)
                   drw("コード2") = "1234567F1234"
                   drw("休薬日数") = "2"
                   drw("頻度種別") = "1"
                   drw("休薬頻度種別") = "3"
                   frm.btnSave.PerformClick()
               End Sub)
        Dim frm2 = OpenFY1500("000003", "20200130")
        ' Single fails unless exactly one row carries code 2.
        Dim drwBack = Ui.Run(Function() frm2.GetTT_処方薬剤情報.Select("行コード='2'").Single())
        Assert.Equal({"薬B", "1234567F1234", "2", "1", "3"},
                     {"薬品名称", "コード2", "休薬日数", "頻度種別", "休薬頻度種別"}.Select(Function(c) CStr(drwBack(c))).ToArray())

        '-- 2行目を選んで修正：その行の薬がDY1501に出る
        Ui.Run(Sub() frm2.dgvIchiran.CurrentCell = frm2.dgvIchiran.Rows(1).Cells("薬名"))
        Dim dlg = OpenDY1501(frm2.btnEdit)
        Assert.Equal("薬B", Ui.Run(Function() dlg.tbxYakuName.Text))
        Ui.Run(Sub() dlg.btnBack.PerformClick())
        Assert.True(Ui.WaitFor(Function() Not dlg.Visible))
        Ui.Run(Sub() dlg.Dispose())

        '-- 読み込んだ服薬時点のある処方をもう一度保存できる
        Ui.TakeMessages()
        Ui.Run(Sub() frm2.btnSave.PerformClick())
        Assert.Contains("保存が完了しました", Ui.TakeMessages())
        ' 10 records: 5 days of 薬A in the morning plus 5 days of 薬B at wake-up.
        Assert.Equal(10, DoseRecords("20200130001").Count)

        '-- 開き直し、読み込んだ薬Aと加えたばかりの薬Cを削除し、薬D（朝夕1、2日）を加えて保存
        Dim frmRemove = OpenFY1500("000003", "20200130")
        ' 薬A was loaded from saved data, while 薬C is removed before any save, so both kinds of
        ' deletion are covered.
        RemoveDrug(frmRemove, "薬A")
        AddDrug(frmRemove, "薬C", "", "1", "", "5")
        RemoveDrug(frmRemove, "薬C")
        Assert.Same(frmRemove, Session.Active())
        Assert.Equal({"薬B"}, Cells(frmRemove.dgvIchiran, "薬名").ToArray())
        AddDrug(frmRemove, "薬D", "", "1", "1", "2")
        Ui.Run(Sub() frmRemove.btnSave.PerformClick())
        ' The names are sorted so the check does not depend on row order; 薬A was deleted and 薬C
        ' was never saved.
        Assert.Equal({"薬B", "薬D"}, Session.Table("Yakuzai").Where(Function(x) CStr(x("SyohoCD")) = "20200130001").Select(Function(x) CStr(x("YakuNm"))).OrderBy(Function(n) n).ToArray())

        '-- 開き直すと、服薬記録は残した薬の分だけ（薬Bの起床2×5日、薬Dの朝夕1×2日）
        Dim frm3 = OpenFY1500("000003", "20200130")
        Assert.Equal({"薬B", "薬D"}, Cells(frm3.dgvIchiran, "薬名").ToArray())
        Dim lstDose = DoseRecords("20200130001")
        ' 5 wake-up records for 薬B plus 2 days × 2 times for 薬D make 9.
        Assert.Equal(9, lstDose.Count)
        ' With 薬A gone, only 薬D gives morning records, hence two dates with amount 1.
        Assert.Equal({"20200130", "20200131"}, lstDose.Where(Function(x) CStr(x("JitenCD")) = "11").Select(Function(x) CStr(x("Nengappi"))).ToArray())
        Assert.All(lstDose.Where(Function(x) CStr(x("JitenCD")) = "11"), Sub(x) Assert.Equal(1.0, CDbl(x("Josu"))))

        '-- 次の薬は使われていない行コード（最大＋1）で、削除は選んだ行に効く
        AddDrug(frm3, "薬E", "", "", "1", "1")
        ' 薬B kept code 2 and 薬D got 3, the largest remaining code plus one, so 薬E gets 4; the
        ' removed code 1 is not reused.
        Assert.Equal({"2", "3", "4"}, Ui.Run(Function() frm3.GetTT_処方薬剤情報.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("行コード"))).OrderBy(Function(c) c).ToArray()))
        RemoveDrug(frm3, "薬E")
        Assert.Equal({"薬B", "薬D"}, Cells(frm3.dgvIchiran, "薬名").ToArray())
    End Sub

    ''' <summary>下の一覧で薬名の行を選んで削除を押す</summary>
    Private Shared Sub RemoveDrug(frm As PharmaAppY.FY1500, strName As String)
        Ui.Run(Sub()
                   ' First throws if no row shows the name, so a wrong name fails here instead of
                   ' deleting another row.
                   frm.dgvIchiran.CurrentCell = frm.dgvIchiran.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("薬名").FormattedValue) = strName).Cells("薬名")
                   frm.btnDelete.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub DY1501_KindListFollowsTheDoseType()
        Dim frm = OpenFY1500("000003", "20200130")
        Dim dlg = OpenDY1501(frm.btnNew)
        ' Setting the dose type reloads the kind list; the placeholder "－選択－" is dropped so only
        ' real kinds are counted.
        Dim fncKinds = Function(strSbt As String) Ui.Run(Function()
                                                             dlg.cbxFukuSbt.SelectedValue = strSbt
                                                             Return dlg.cbxKusuriSbt.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Name"))).Where(Function(s) s <> "－選択－").ToList()
                                                         End Function)
        Dim lstGaiyo = fncKinds("5")
        ' The counts 9 and 8 come from the kind master data, so a change there shows up here.
        Assert.Equal(9, lstGaiyo.Count)
        Assert.All(lstGaiyo, Sub(s) Assert.StartsWith("外用薬", s))
        Dim lstNaifuku = fncKinds("1")
        Assert.Equal(8, lstNaifuku.Count)
        Assert.All(lstNaifuku, Sub(s) Assert.StartsWith("内服薬", s))
        ' No count is checked for this type, and Assert.All passes on an empty list, so this line
        ' only checks the names of whatever kinds are present.
        Assert.All(fncKinds("9"), Sub(s) Assert.StartsWith("頓服薬", s))
        ' btnBack closes without adding a drug; the dialog is then disposed, as in AddDrug.
        Ui.Run(Sub() dlg.btnBack.PerformClick())
        Assert.True(Ui.WaitFor(Function() Not dlg.Visible))
        Ui.Run(Sub() dlg.Dispose())
    End Sub

End Class
