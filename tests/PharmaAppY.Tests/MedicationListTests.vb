Imports Newtonsoft.Json.Linq

''' <summary>
''' FY1100 (服薬状況一覧) opened from the main menu, with DY1101 (連絡事項) and the report RY1100.
''' </summary>
<Collection("UI")>
Public Class MedicationListTests

    ''' <summary>
    ''' Today's date as yyyyMMdd, the same format as the list's target-date field and the stored
    ''' note dates.
    ''' </summary>
    Private Shared ReadOnly m_strToday As String = Today.ToString("yyyyMMdd")

    ''' <summary>メニューのファーマナビで一覧を開き、読込が済むまで待つ</summary>
    Private Shared Function OpenFY1100() As PharmaAppY.FY1100
        ' Each call logs in afresh and opens the list from the menu button.
        Dim frmMenu = Session.Login()
        Ui.Run(Sub() frmMenu.btnFukuyaku.PerformClick())
        Assert.True(Ui.WaitFor(Function() TypeOf Session.Active() Is PharmaAppY.FY1100))
        Dim frm = CType(Session.Active(), PharmaAppY.FY1100)
        ' An empty first prescription-number cell means the load has not finished. Waiting for it
        ' to fill confirms the first page has been drawn.
        Assert.True(Ui.WaitFor(Function() Cell(frm, "lblYakujousyoNo", 0) <> ""))
        Return frm
    End Function

    ''' <summary>表示中のページのi行目のコントロールの文字</summary>
    Private Shared Function Cell(frm As PharmaAppY.FY1100, strPrefix As String, i As Integer) As String
        ' Row controls are named prefix plus the row index within the page; for example,
        ' lblNumber0 is the first visible row.
        Return Ui.Run(Function() frm.gccTblIchiran.Controls(strPrefix & i).Text)
    End Function

    ''' <summary>表示中のページの全行のコントロールの文字（空行は除く）</summary>
    Private Shared Function Column(frm As PharmaAppY.FY1100, strPrefix As String) As List(Of String)
        ' Rows whose prescription-number label is empty are padding on a short page and are
        ' skipped, so Count gives the real rows on this page.
        Return Ui.Run(Function() Enumerable.Range(0, frm.UscPager1.RecordsPerPage).
                                     Where(Function(i) frm.gccTblIchiran.Controls("lblYakujousyoNo" & i).Text <> "").
                                     Select(Function(i) frm.gccTblIchiran.Controls(strPrefix & i).Text).ToList())
    End Function

    Private Shared Function Rows(frm As PharmaAppY.FY1100) As List(Of PharmaAppY.DSetIchiran.FY1100Row)
        ' Reads the form's private m_dtbAllPage table by reflection, so data that is not on the
        ' current page can be checked.
        Return Ui.Run(Function() CType(Ui.Field(frm, "m_dtbAllPage"), PharmaAppY.DSetIchiran.FY1100DataTable).Rows.Cast(Of PharmaAppY.DSetIchiran.FY1100Row).ToList())
    End Function

    Private Shared Sub SelectKana(frm As PharmaAppY.FY1100, enmKana As UscKanaFilter.EnmKana)
        ' Clicks the kana button stored in the filter's dictionary.
        Ui.Run(Sub() frm.uscKanaFilter1.m_dicKana(enmKana).PerformClick())
    End Sub

    ''' <summary>モーダルを開くボタンを、UIスレッドに積んで押す</summary>
    Private Shared Function OpenDY1101(btn As Control) As PharmaAppY.DY1101
        ' BeginInvoke queues the click, so the modal dialog opens later inside the message loop. A
        ' plain PerformClick inside Ui.Run would block until the dialog closed.
        Ui.Run(Sub() btn.BeginInvoke(New Action(Sub() CType(btn, Button).PerformClick())))
        Assert.True(Ui.WaitFor(Function() Ui.OpenForm("DY1101") IsNot Nothing AndAlso Ui.OpenForm("DY1101").Visible))
        Return CType(Ui.OpenForm("DY1101"), PharmaAppY.DY1101)
    End Function

    Private Shared Function Notes(strRiyouCD As String) As List(Of JObject)
        ' Notes are Contacts entries for the given resident with KSbtCD "3"; the save tests count
        ' them.
        Return Session.Table("Contacts").Cast(Of JObject).Where(Function(c) CStr(c("RiyouCD")) = strRiyouCD AndAlso CStr(c("KSbtCD")) = "3").ToList()
    End Function

    <Fact>
    Public Sub Menu_ListsTodaysPrescriptions_PagerAndDateButtonReload_BackReturnsToMenu()
        Dim frm = OpenFY1100()
        ' Opening from the menu sets the target date to today.
        Assert.Equal(m_strToday, CStr(Ui.Field(frm, "m_strTaisyoDate")))
        Dim lstRow = Rows(frm)
        '-- 今日有効な処方だけ（期限切れの高橋さんの処方は出ない）。山田さんには施設からの連絡がある
        Dim strYamada = Today.AddDays(-3).ToString("yyyyMMdd") & "001"
        Dim rowYamada = lstRow.Single(Function(r) r.処方コード = strYamada AndAlso r.利用者コード = "000001")
        Assert.True(rowYamada.施設から薬局への連絡の有無)
        Assert.Contains("飲み忘れ", rowYamada.施設連絡情報)
        ' The prescription from 40 days ago is not valid today, so it is absent.
        Assert.DoesNotContain(lstRow, Function(r) r.処方コード = Today.AddDays(-40).ToString("yyyyMMdd") & "001")
        Assert.Contains(lstRow, Function(r) r.施設コード = "0002")
        Assert.Contains(lstRow, Function(r) r.施設コード = "0003")

        '-- 12行で1頁。次頁で13行目から
        Assert.Equal(12, Column(frm, "lblRiyousyaName").Count)
        Ui.Run(Sub() frm.UscPager1.btnNextPage.PerformClick())
        ' With 12 rows per page, the second page starts at row number 13.
        Assert.Equal("13", Cell(frm, "lblNumber", 0))
        Ui.Run(Sub() frm.UscPager1.btnFirstPage.PerformClick())
        Assert.Equal("1", Cell(frm, "lblNumber", 0))

        '-- 2頁目から前の日で1頁しかない3日前（9行）まで戻る：最終頁(1 / 1)の行が出る
        Ui.Run(Sub() frm.UscPager1.btnNextPage.PerformClick())
        ' Each previous-date click triggers a reload. Waiting for both the target date and the
        ' default cursor ensures the reload has finished before the next click.
        For Each nDay In {-1, -2, -3}
            Ui.Run(Sub() frm.uscDateChanger1.btnPrevDate.PerformClick())
            Assert.True(Ui.WaitFor(Function() CStr(Ui.Field(frm, "m_strTaisyoDate")) = Today.AddDays(nDay).ToString("yyyyMMdd") AndAlso frm.Cursor Is Cursors.Default))
        Next
        ' The pager was on page 2, but three days back has only 9 rows. The pager therefore falls
        ' back to page 1 of 1 instead of showing an empty page.
        Assert.Equal("1 / 1", Ui.Run(Function() frm.UscPager1.gccLblPage.Text))
        Assert.Equal(9, Column(frm, "lblRiyousyaName").Count)

        '-- 次の日：対象日が進み、その日の一覧が読み直される（山田さんへの連絡は今日の分だけ）
        Ui.Run(Sub() frm.uscDateChanger1.btnNextDate.PerformClick())
        Dim strNextDay = Today.AddDays(-2).ToString("yyyyMMdd")
        ' The note flag depends on the target date: it is True in today's load and must be False
        ' at two days back.
        Assert.True(Ui.WaitFor(Function() CStr(Ui.Field(frm, "m_strTaisyoDate")) = strNextDay AndAlso frm.Cursor Is Cursors.Default AndAlso
                                           Not Rows(frm).Single(Function(r) r.処方コード = strYamada AndAlso r.利用者コード = "000001").施設から薬局への連絡の有無))

        '-- 戻るでメニューへ
        Ui.Run(Sub() frm.btnBack.PerformClick())
        ' Back closes the list and makes the main menu FY0020 active again.
        Assert.True(TypeOf Session.Active() Is PharmaAppY.FY0020)
    End Sub

    <Fact>
    Public Sub FacilityAndKanaFilters_NarrowTheList_SortByTotalDaysIsNumeric()
        Dim frm = OpenFY1100()
        '-- 施設：特別養護老人ホームさくら荘(0002)だけ
        Ui.Run(Sub()
                   ' A programmatic SelectedValue change does not raise SelectionChangeCommitted,
                   ' so the handler is invoked by hand.
                   frm.cbxShisetsuFilter.SelectedValue = "0002"
                   Ui.Invoke(frm, "cbxShisetsuFilter_SelectionChangeCommitted", frm.cbxShisetsuFilter, EventArgs.Empty)
               End Sub)
        Dim lstSistu = Column(frm, "lblShisetsuCd")
        Assert.NotEmpty(lstSistu)
        Assert.All(lstSistu, Sub(s) Assert.Equal("0002", s))

        '-- 全施設に戻して、かな「さ」：サトウ・スズキだけ
        Ui.Run(Sub()
                   ' Index 0 is the all-facilities entry.
                   frm.cbxShisetsuFilter.SelectedIndex = 0
                   Ui.Invoke(frm, "cbxShisetsuFilter_SelectionChangeCommitted", frm.cbxShisetsuFilter, EventArgs.Empty)
               End Sub)
        SelectKana(frm, UscKanaFilter.EnmKana.Sa)
        ' Under this kana only residents 000002 and 000004 remain, in that order.
        Assert.Equal({"000002", "000004"}, Column(frm, "lblRiyousyaCd").ToArray())

        '-- かなを戻し、定期残薬日数：計で並べる（数として昇順）
        SelectKana(frm, UscKanaFilter.EnmKana.All)
        Ui.Run(Sub()
                   ' Index 6 selects the total column, and the handler is invoked by hand for the
                   ' same reason as the facility filter.
                   frm.cbxSort.SelectedIndex = 6
                   Ui.Invoke(frm, "cbxSort_SelectionChangeCommitted", frm.cbxSort, EventArgs.Empty)
               End Sub)
        ' Blank and non-numeric cells are dropped before the order check. A numeric sort puts 9
        ' before 10, which a text sort would reverse.
        Dim lstTotal = Column(frm, "lblZanNissuTotal").Where(Function(s) IsNumeric(s)).Select(Function(s) CInt(s)).ToList()
        Assert.True(lstTotal.Count > 5)
        Assert.Equal(lstTotal.OrderBy(Function(n) n).ToList(), lstTotal)
    End Sub

    <Fact>
    Public Sub PharmacyNote_SaveThroughDY1101_ReachesStandIn_AndRowTurnsToBoldEdit()
        Dim frm = OpenFY1100()
        ' This kana leaves resident 000011 in the first row.
        SelectKana(frm, UscKanaFilter.EnmKana.Ha)
        Assert.Equal("000011", Cell(frm, "lblRiyousyaCd", 0))
        Dim btn = Ui.Run(Function() frm.gccTblIchiran.Controls("btnRenrakuYtoS0"))
        ' "入力" on the pharmacy-note button means that resident has no note yet.
        Assert.Equal("入力", Ui.Run(Function() btn.Text))

        Dim dlg = OpenDY1101(btn)
        Ui.TakeMessages()
        Ui.Run(Sub() dlg.gccTbxRenrakuJiko.Text = "夕食後の薬を一包化しました")
        ' The note holds 500 characters: 13 typed leave 487.
        Assert.Equal("残り文字数：487", Ui.Run(Function() dlg.gccLblRenrakuJikoCnt.Text))

        '-- 保存の問いにいいえ：取り消し、ダイアログはそのまま
        Ui.Answers.Enqueue(DialogResult.No)
        Ui.Run(Sub() dlg.btnSave.PerformClick())
        ' Waits for the save question and what follows the No answer before checking that nothing
        ' was stored.
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Count >= 2))
        Assert.True(Ui.Run(Function() dlg.Visible))
        Assert.Empty(Notes("000011"))

        '-- はい：スタンドインに届き、一覧が読み直されて「編集」が太字
        Ui.TakeMessages()
        ' No answer is queued this time, and the save goes through.
        Ui.Run(Sub() dlg.btnSave.PerformClick())
        Assert.True(Ui.WaitFor(Function() Not dlg.Visible))
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("保存しました"))
        Dim jobNote = Notes("000011").Single()
        Assert.Equal("夕食後の薬を一包化しました", CStr(jobNote("GReJikou")))
        Assert.Equal(m_strToday, CStr(jobNote("Nengappi")))
        ' Saving reloads the list, and the button then reads "編集" in bold.
        Assert.True(Ui.WaitFor(Function() Cell(frm, "btnRenrakuYtoS", 0) = "編集"))
        Assert.True(Ui.Run(Function() frm.gccTblIchiran.Controls("btnRenrakuYtoS0").Font.Bold))
        Assert.Equal("夕食後の薬を一包化しました", Rows(frm).Single(Function(r) r.利用者コード = "000011").薬局連絡情報)

        '-- 開き直すと保存した文。変えて閉じると破棄を問い、いいえなら残る
        Dim dlg2 = OpenDY1101(frm.gccTblIchiran.Controls("btnRenrakuYtoS0"))
        Assert.Equal("夕食後の薬を一包化しました", Ui.Run(Function() dlg2.gccTbxRenrakuJiko.Text))
        Ui.TakeMessages()
        ' Appending one character makes the text differ from the saved note, so Back asks whether
        ' to discard.
        Ui.Run(Sub() dlg2.gccTbxRenrakuJiko.Text &= "。")
        Ui.Answers.Enqueue(DialogResult.No)
        Ui.Run(Sub() dlg2.btnBack.PerformClick())
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("破棄"))
        Assert.True(Ui.Run(Function() dlg2.Visible))
        ' The second Back, with no queued answer, closes the dialog.
        Ui.Run(Sub() dlg2.btnBack.PerformClick())
        Assert.True(Ui.WaitFor(Function() Not dlg2.Visible))

        '-- 保存後の一覧の読み直しに失敗すると、エラーを出して一覧を閉じる
        Dim dlg3 = OpenDY1101(frm.gccTblIchiran.Controls("btnRenrakuYtoS0"))
        ' Keeps the API base URL, so Finally can restore it for later tests.
        Dim strBase = ClientDefines.c_strApiBaseUrl
        Try
            Ui.TakeMessages()
            Ui.Run(Sub()
                       ' The URL breaks only once the dialog has closed. The save itself succeeds,
                       ' and only the list reload that follows fails.
                       AddHandler dlg3.FormClosed, Sub() ClientDefines.c_strApiBaseUrl = "http://127.0.0.1:1/"
                       dlg3.gccTbxRenrakuJiko.Text = "朝食後の薬も一包化しました"
                       dlg3.btnSave.PerformClick()
                   End Sub)
            ' A failed reload closes the list and returns to FY0020.
            Assert.True(Ui.WaitFor(Function() TypeOf Session.Active() Is PharmaAppY.FY0020))
            Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("ネットワークに接続できません"))
        Finally
            ClientDefines.c_strApiBaseUrl = strBase
        End Try
        ' The note saved before the failure stays in the store.
        Assert.Equal("朝食後の薬も一包化しました", CStr(Notes("000011").Single()("GReJikou")))
    End Sub

    <Fact>
    Public Sub FacilityNote_ShownReadOnly_AndFailedSaveKeepsListOnStack()
        Dim frm = OpenFY1100()
        SelectKana(frm, UscKanaFilter.EnmKana.Ya)
        Assert.Equal("000001", Cell(frm, "lblRiyousyaCd", 0))
        ' The first row's prescription code, reused to build the dialog directly.
        Dim strCode = Cell(frm, "lblYakujousyoNo", 0)
        Dim dlg = OpenDY1101(Ui.Run(Function() frm.gccTblIchiran.Controls("btnRenrakuStoY0")))
        Assert.Contains("飲み忘れ", Ui.Run(Function() dlg.gccTbxRenrakuJiko.Text))
        ' A note from the facility opens read-only and has no save button.
        Assert.True(Ui.Run(Function() dlg.gccTbxRenrakuJiko.ReadOnly))
        Assert.False(Ui.Run(Function() dlg.btnSave.Visible))
        Ui.Run(Sub() dlg.btnBack.PerformClick())
        Assert.True(Ui.WaitFor(Function() Not dlg.Visible))

        '-- 送信に失敗しても、ダイアログだけが閉じて一覧はFrmParentに残る（一覧の読み直しを伴わないよう、SetDialogで直に開く）
        Dim dlg2 = Ui.Run(Function() New PharmaAppY.DY1101(ClientDefines.RENRAKUTYPE_YAKKYOKU, "0001", "000001", strCode, m_strToday, "", "グループホームみどり苑", "山田 花子"))
        ' SetDialog is queued with BeginInvoke, so the modal opens inside the message loop instead
        ' of blocking Ui.Run.
        Ui.Run(Sub() frm.BeginInvoke(New Action(Sub() ClientDefines.c_frmParent.SetDialog(frm, dlg2))))
        Assert.True(Ui.WaitFor(Function() dlg2.Visible))
        Dim strBase = ClientDefines.c_strApiBaseUrl
        Try
            ' With this base URL the save request cannot connect.
            ClientDefines.c_strApiBaseUrl = "http://127.0.0.1:1/"
            Ui.Run(Sub()
                       dlg2.gccTbxRenrakuJiko.Text = "送れない連絡"
                       dlg2.btnSave.PerformClick()
                   End Sub)
            ' The failure shows error dialogs; each poll closes any that are visible, until dlg2
            ' itself has closed.
            Assert.True(Ui.WaitFor(Function()
                                       For Each d In Application.OpenForms.OfType(Of DlgExceptionMsg).Where(Function(x) x.Visible).ToList()
                                           d.Close()
                                       Next
                                       Return Not dlg2.Visible
                                   End Function))
        Finally
            ClientDefines.c_strApiBaseUrl = strBase
        End Try
        '-- 送れなかった連絡は保存済みにならない（呼び元は一覧を読み直さない）
        Assert.False(Ui.Run(Function() dlg2.m_bIsSaved))
        Assert.True(Ui.WaitFor(Function() Not Application.OpenForms.OfType(Of DlgExceptionMsg).Any(Function(x) x.Visible)))
        ' The list is again the active form under FrmParent.
        Assert.True(Ui.WaitFor(Function() ClientDefines.c_frmParent.GetActiveForm() Is frm))
        Ui.Run(Sub() frm.btnBack.PerformClick())
        Assert.True(TypeOf Session.Active() Is PharmaAppY.FY0020)
    End Sub

    <Fact>
    Public Sub Print_OpensReportPreview_WithTheListedRows()
        Dim frm = OpenFY1100()
        SelectKana(frm, UscKanaFilter.EnmKana.Sa)
        ' Print opens its preview modally, so the click is queued with BeginInvoke.
        Ui.Run(Sub() frm.btnPrint.BeginInvoke(New Action(Sub() frm.btnPrint.PerformClick())))
        Assert.True(Ui.WaitFor(Function() Ui.OpenForm("DlgReport") IsNot Nothing AndAlso Ui.OpenForm("DlgReport").Visible))
        ' m_dtbPrint holds the rows sent to the report, and they match the kana-filtered list.
        Dim lstPrintRow = Ui.Run(Function() CType(Ui.Field(frm, "m_dtbPrint"), PharmaAppY.DSetIchiran.FY1100DataTable).Rows.Cast(Of PharmaAppY.DSetIchiran.FY1100Row).ToList())
        Assert.Equal({"000002", "000004"}, lstPrintRow.Select(Function(r) r.利用者コード).ToArray())
        Ui.Run(Sub() Ui.OpenForm("DlgReport").Close())
        Assert.True(Ui.WaitFor(Function() Ui.OpenForm("DlgReport") Is Nothing OrElse Not Ui.OpenForm("DlgReport").Visible))
        ' Closing the preview returns to the list.
        Assert.Same(frm, Session.Active())
    End Sub

End Class
