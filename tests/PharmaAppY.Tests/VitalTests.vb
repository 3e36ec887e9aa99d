Imports System.Threading
Imports Newtonsoft.Json.Linq

''' <summary>
''' バイタルナビ: FY2100 (全患者のその日の最新バイタル), FY2300 (1患者の履歴), DY2301 (グラフ).
''' </summary>
<Collection("UI")>
Public Class VitalTests

    ''' <summary>メニューの「バイタルナビ」でFY2100を開き、読込が終わるまで待つ</summary>
    Private Shared Function OpenFY2100() As PharmaAppY.FY2100
        ' Logs in and clicks the menu's btnVital on the UI thread; a visible table is taken as the
        ' list having loaded.
        Dim frmMenu = Session.Login()
        Ui.Run(Sub() CType(Ui.Field(frmMenu, "btnVital"), Button).PerformClick())
        Assert.True(Ui.WaitFor(Function() TypeOf Session.Active() Is PharmaAppY.FY2100 AndAlso
                                   CType(Ui.Field(Session.Active(), "gccTblIchiran"), Control).Visible))
        Return CType(Session.Active(), PharmaAppY.FY2100)
    End Function

    Private Shared Function Rows2100(frm As Form, strTable As String) As List(Of PharmaAppY.DSetIchiran.FY2100Row)
        ' Reads the private table on the UI thread and copies its rows, so the test works on a
        ' snapshot.
        Return Ui.Run(Function() CType(Ui.Field(frm, strTable), PharmaAppY.DSetIchiran.FY2100DataTable).ToList())
    End Function

    Private Shared Function Rows2300(frm As Form, strTable As String) As List(Of PharmaAppY.DSetIchiran.FY2300Row)
        Return Ui.Run(Function() CType(Ui.Field(frm, strTable), PharmaAppY.DSetIchiran.FY2300DataTable).ToList())
    End Function

    ''' <summary>利用者000002(施設0001)の2025年2月末～3月の記録をストアに足し、FY2300を2025/03/03で開く</summary>
    Private Shared Function OpenFY2300WithMarchReadings() As PharmaAppY.FY2300
        ' Opening FY2100 first brings the session through login and the menu.
        Dim frm2100 = OpenFY2100()
        SyncLock Session.Server.SyncRoot
            Dim jarVital = CType(Session.Server.Store("Vitals"), JArray)
            ' Rows are added only when none on the probe date exists yet, so tests sharing the
            ' store never get duplicates; the store is changed under the server's SyncRoot.
            If Not jarVital.Any(Function(v) CStr(v("Nengappi")) = "20250303") Then
                ' Four readings for patient 000002 at facility 0001, two late in the previous
                ' month and two in the month shown; the second has an empty Myaku, which the graph
                ' test relies on.
                For Each arr In {({"20250224", "070000", "61", "111"}), ({"20250225", "080000", "", "121"}), ({"20250303", "090000", "63", "131"}), ({"20250320", "100000", "64", "141"})}
                    jarVital.Add(New JObject From {{"SistuCD", "0001"}, {"RiyouCD", "000002"}, {"Nengappi", arr(0)}, {"Jikoku", arr(1)},
                                                   {"Myaku", arr(2)}, {"Hketsu", arr(3)}, {"Lketsu", "70"}})
                Next
            End If
        End SyncLock
        Ui.Run(Sub()
                   ClientDefines.c_frmParent.UnsetActiveForm()
                   ' The current form is unset and FY2300 is set directly for facility 0001,
                   ' patient 000002 and the given date string.
                   ClientDefines.c_frmParent.SetForm(New PharmaAppY.FY2300("0001", "000002", "20250303"), New FrmParent.ClsFormSetting(True))
               End Sub)
        Dim frm = CType(Session.Active(), PharmaAppY.FY2300)
        ' Loaded rows together with the form being enabled again mark the load as finished.
        Assert.True(Ui.WaitFor(Function() Rows2300(frm, "m_dtbAllPage").Count > 0 AndAlso frm.Enabled))
        Return frm
    End Function

    ''' <summary>期間ラジオを選んでハンドラを呼び、表示ページの測定年月日を返す</summary>
    Private Shared Function PickPeriod(frm As PharmaAppY.FY2300, rdo As GrapeCity.Win.Containers.RadioButtonItem) As String()
        Ui.Run(Sub()
                   ' Checked is set first, then the period handler is called directly with the
                   ' form as sender; the result is the dates on the shown page.
                   rdo.Checked = True
                   Ui.Invoke(frm, "gccRdoPeriod_Click", frm, EventArgs.Empty)
               End Sub)
        Return Rows2300(frm, "m_dtbNowPage").Select(Function(r) r.測定年月日).ToArray()
    End Function

    ''' <summary>グラフ(DY2301)をFY2300のボタンで開く(SetDialogは閉じるまで戻らないので別タスク)</summary>
    Private Shared Function OpenGraph(frm As PharmaAppY.FY2300, ByRef r_task As Task) As PharmaAppY.DY2301
        ' Task.Run keeps the test thread free, because SetDialog blocks inside Run, while the
        ' dialog's modal loop still serves the WaitFor calls marshalled to the UI thread.
        r_task = Task.Run(Sub() Ui.Run(Sub() Ui.Invoke(frm, "gccBtnGraph_Click", frm, EventArgs.Empty)))
        Assert.True(Ui.WaitFor(Function() Ui.OpenForm("DY2301") IsNot Nothing AndAlso Ui.OpenForm("DY2301").Visible))
        Return CType(Ui.OpenForm("DY2301"), PharmaAppY.DY2301)
    End Function

    <Fact>
    Public Sub List_ShowsLatestReadingOfToday_AndHistoryOpensForPatient()
        Dim frm = OpenFY2100()
        ' Clears earlier messages so the final empty check covers only this test.
        Ui.TakeMessages()
        '-- 自由項目のタイトルが見出しに
        Assert.Equal("体重", Ui.Run(Function() CType(Ui.Field(frm, "gccLblHead_JKmkName1"), Control).Text))
        Assert.Equal("(kg)", Ui.Run(Function() CType(Ui.Field(frm, "gccLblHead_JKmkUnit1"), Control).Text))
        '-- 今日2回測った山田さんは遅い方(17:30)、その連絡情報が備考に
        Dim lst = Rows2100(frm, "m_dtbAllPage")
        ' Single also proves one row per patient, even though 000001 has two readings today.
        Dim drwYamada = lst.Single(Function(r) r.利用者コード = "000001")
        Assert.Equal({"17:30", "74", "132", "84", "36.9", "97", "ご家族へ連絡済み"},
                     {drwYamada.最終測定時刻, drwYamada.脈拍, drwYamada.血圧高, drwYamada.血圧低, drwYamada.体温, drwYamada.血中酸素飽和度, drwYamada.連絡情報})
        '-- 今日の記録がない人も並ぶ(空欄)
        Assert.Equal("", lst.Single(Function(r) r.利用者コード = "000003").最終測定時刻)
        Assert.Equal("ご家族へ連絡済み", Ui.Run(Function()
                                                  Dim tbl = CType(Ui.Field(frm, "gccTblIchiran"), Control)
                                                  ' The table has 12 row slots, 0 to 11; the slot
                                                  ' whose code label reads 000001 is found, and First
                                                  ' throws if none does.
                                                  Dim n = Enumerable.Range(0, 12).First(Function(i) tbl.Controls("lblRiyoushaCd" & i).Text = "000001")
                                                  Return tbl.Controls("lblRenrakuJiko" & n).Text
                                              End Function))

        '-- ◀ で前の日：山田さんは前日の09:05
        Ui.Run(Sub() CType(Ui.Field(Ui.Field(frm, "uscDateChanger1"), "btnPrevDate"), Button).PerformClick())
        ' The previous day's latest reading for 000001 is at 09:05, so its appearance marks the
        ' reload.
        Assert.True(Ui.WaitFor(Function() Rows2100(frm, "m_dtbAllPage").Any(Function(r) r.利用者コード = "000001" AndAlso r.最終測定時刻 = "09:05")))
        Assert.Equal(Today.AddDays(-1).ToString("yyyyMMdd"), CStr(Ui.Field(frm, "m_strTaisyoDate")))

        '-- 参照：その患者のFY2300(前日の1件)、戻るでFY2100
        Ui.Run(Sub()
                   Dim tbl = CType(Ui.Field(frm, "gccTblIchiran"), Control)
                   Dim n = Enumerable.Range(0, 12).First(Function(i) tbl.Controls("lblRiyoushaCd" & i).Text = "000001")
                   ' The row's btnHistory control is passed as sender, as a real click would pass
                   ' it.
                   Ui.Invoke(frm, "btnHistory_Click", tbl.Controls("btnHistory" & n), EventArgs.Empty)
               End Sub)
        Assert.True(Ui.WaitFor(Function() TypeOf Session.Active() Is PharmaAppY.FY2300 AndAlso Rows2300(Session.Active(), "m_dtbNowPage").Count > 0))
        Dim frm2300 = Session.Active()
        ' FY2300 opens on the list's date, so only that day's single reading is on the page.
        Assert.Equal({"09:05"}, Rows2300(frm2300, "m_dtbNowPage").Select(Function(r) r.測定時刻).ToArray())
        Ui.Run(Sub() Ui.Invoke(frm2300, "btnBack_Click", frm2300, EventArgs.Empty))
        ' Back returns to the same FY2100 instance, not a new one.
        Assert.Same(frm, Session.Active())
        Assert.Empty(Ui.TakeMessages())
    End Sub

    <Fact>
    Public Sub List_FacilityAndKanaFilter_SortByPulseEmptyLast()
        Dim frm = OpenFY2100()
        Dim jarPat = Session.Table("Patients")
        '-- 施設0002だけ
        Ui.Run(Sub()
                   Dim cbx = CType(Ui.Field(frm, "cbxShisetsuFilter"), ComboBox)
                   ' The index whose item Key is 0002 is selected, then the commit handler runs as
                   ' if the user had chosen it.
                   cbx.SelectedIndex = Enumerable.Range(0, cbx.Items.Count).First(Function(i) CStr(cbx.Items(i).Key) = "0002")
                   Ui.Invoke(frm, "cbxShisetsuFilter_SelectionChangeCommitted", cbx, EventArgs.Empty)
               End Sub)
        ' Both sides are sorted, so only the set of patient codes must match, not the page order.
        Assert.Equal(jarPat.Where(Function(p) CStr(p("SistuCD")) = "0002").Select(Function(p) CStr(p("RiyouCD"))).OrderBy(Function(s) s),
                     Rows2100(frm, "m_dtbNowPage").Select(Function(r) r.利用者コード).OrderBy(Function(s) s))
        '-- 全施設に戻し、かなで「さ」行
        Ui.Run(Sub()
                   Dim cbx = CType(Ui.Field(frm, "cbxShisetsuFilter"), ComboBox)
                   cbx.SelectedIndex = 0
                   Ui.Invoke(frm, "cbxShisetsuFilter_SelectionChangeCommitted", cbx, EventArgs.Empty)
                   Dim kf = CType(Ui.Field(frm, "uscKanaFilter1"), UscKanaFilter)
                   kf.SelectKanaButton(UscKanaFilter.EnmKana.Sa)
                   Ui.Invoke(frm, "uscKanaFilter1_KanaButtonClick", kf, EventArgs.Empty)
               End Sub)
        Dim lstSa = Rows2100(frm, "m_dtbNowPage")
        Assert.Contains(lstSa, Function(r) r.利用者コード = "000002")
        ' Every name must start with a half-width or full-width katakana of the sa row, voiced
        ' forms included.
        Assert.All(lstSa, Sub(r) Assert.Matches("^[ｻ-ｿサ-ゾ]", r.利用者カナ))
        '-- 全て、脈拍順：数値の昇順、空欄は後
        Ui.Run(Sub()
                   Dim kf = CType(Ui.Field(frm, "uscKanaFilter1"), UscKanaFilter)
                   kf.SelectKanaButton(UscKanaFilter.EnmKana.All)
                   Ui.Invoke(frm, "uscKanaFilter1_KanaButtonClick", kf, EventArgs.Empty)
                   Dim cbx = CType(Ui.Field(frm, "cbxSort"), ComboBox)
                   cbx.SelectedValue = "脈拍"
                   Ui.Invoke(frm, "cbxSort_SelectionChangeCommitted", cbx, EventArgs.Empty)
               End Sub)
        Dim lstPulse = Rows2100(frm, "m_dtbNowPage").Select(Function(r) r.脈拍).ToList()
        ' This is the length of the leading run of filled values; for example pulses 61, 63, 74,
        ' blank, blank give 3, and everything after that run must be blank.
        Dim nFilled = lstPulse.TakeWhile(Function(s) s <> "").Count()
        Assert.True(nFilled >= 3)
        Assert.All(lstPulse.Skip(nFilled), Sub(s) Assert.Equal("", s))
        Dim lstNum = lstPulse.Take(nFilled).Select(Function(s) CDec(s)).ToList()
        ' Compared as decimals, so 9 must come before 10, which text order would reverse.
        Assert.Equal(lstNum.OrderBy(Function(d) d), lstNum)
    End Sub

    <Fact>
    Public Sub History_PeriodDayWeekAcrossMonthStartMonth_AndMonthChangeReloads()
        Dim frm = OpenFY2300WithMarchReadings()
        Assert.Equal({"令和07年03月03日"}, PickPeriod(frm, frm.gccRdoPeriodDay))
        '-- 週 = 2/25～3/3 (前月の分も読まれている)
        Assert.Equal({"令和07年02月25日", "令和07年03月03日"}, PickPeriod(frm, frm.gccRdoPeriodWeek))
        ' Month shows only this month's readings, although the previous month's rows stay loaded
        ' for the week.
        Assert.Equal({"令和07年03月03日", "令和07年03月20日"}, PickPeriod(frm, frm.gccRdoPeriodMonth))
        '-- ◀ を3回で2/28：月が変わり2月分を読み直す
        For i = 1 To 3
            Ui.Run(Sub() CType(Ui.Field(Ui.Field(frm, "uscDateChanger1"), "btnPrevDate"), Button).PerformClick())
            ' Each step waits until the form is enabled before the next click; the wait's result
            ' is not checked.
            Ui.WaitFor(Function() frm.Enabled)
        Next
        ' The month period still applies, so only the two previous-month readings remain on the
        ' page.
        Assert.True(Ui.WaitFor(Function() Rows2300(frm, "m_dtbNowPage").Select(Function(r) r.測定年月日).SequenceEqual({"令和07年02月24日", "令和07年02月25日"})))
        Assert.Empty(Ui.TakeMessages())
    End Sub

    <Fact>
    Public Sub Graph_PlotsOnlyReadingsOfItemInPeriod_BloodPressureTwoLines()
        Dim frm = OpenFY2300WithMarchReadings()
        ' The week period decides which readings the graph gets.
        PickPeriod(frm, frm.gccRdoPeriodWeek)
        Dim tskGraph As Task = Nothing
        Dim dlg = OpenGraph(frm, tskGraph)
        Dim chart = CType(Ui.Field(dlg, "Chart1"), System.Windows.Forms.DataVisualization.Charting.Chart)
        '-- 脈拍：空欄の2/25は除かれ、週の3/3だけ
        Assert.Equal({#3/3/2025 9:00:00 AM#}, Rows2300(dlg, "m_dtbChart").Select(Function(r) r.グラフ表示日時).ToArray())
        Assert.Equal({"63"}, Rows2300(dlg, "m_dtbChart").Select(Function(r) r.脈拍).ToArray())
        Assert.Equal(1, Ui.Run(Function() chart.Series.Count))
        '-- 血圧：2本の線、2/25と3/3
        Ui.Run(Sub()
                   Dim cmb = CType(Ui.Field(dlg, "cmbField"), ComboBox)
                   ' Choosing the upper blood pressure draws two series, upper and lower, from the
                   ' same rows.
                   cmb.SelectedValue = "血圧高"
                   Ui.Invoke(dlg, "cmbField_SelectionChangeCommitted", cmb, EventArgs.Empty)
               End Sub)
        Assert.Equal({"血圧高", "血圧低"}, Ui.Run(Function() chart.Series.Cast(Of System.Windows.Forms.DataVisualization.Charting.Series).Select(Function(s) s.Name).ToArray()))
        Assert.Equal({#2/25/2025 8:00:00 AM#, #3/3/2025 9:00:00 AM#}, Rows2300(dlg, "m_dtbChart").Select(Function(r) r.グラフ表示日時).ToArray())
        Ui.Run(Sub() dlg.btnBack.PerformClick())
        ' Closing the dialog lets SetDialog return and the task finish; 10 seconds are allowed.
        Assert.True(tskGraph.Wait(10000))
        Assert.Same(frm, Session.Active())
    End Sub

    <Fact>
    Public Sub Graph_ErrorInPeriodChange_ClosesOnlyTheGraph()
        Dim frm = OpenFY2300WithMarchReadings()
        Dim tskGraph As Task = Nothing
        Dim dlg = OpenGraph(frm, tskGraph)
        '-- 期間変更の処理で例外を起こす(項目の辞書を消す)
        GetType(PharmaAppY.DY2301).GetField("m_stuDicVitalKmk", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).SetValue(dlg, Nothing)
        Dim tskClick = Task.Run(Sub() Ui.Run(Sub()
                                                 ' The UI thread runs as a foreground thread only for
                                                 ' this call, and Finally restores it even when the
                                                 ' handler throws.
                                                 Thread.CurrentThread.IsBackground = False
                                                 Try
                                                     Ui.Invoke(dlg, "gccRdoPeriod_Click", dlg, EventArgs.Empty)
                                                 Finally
                                                     Thread.CurrentThread.IsBackground = True
                                                 End Try
                                             End Sub))
        '-- エラーの報告(ダイアログ)を閉じると処理が戻る
        Assert.True(Ui.WaitFor(Function()
                                   ' Each visible DlgExceptionMsg is closed from inside the poll
                                   ' on the UI thread, and the wait ends once the click task is
                                   ' done.
                                   For Each dlgExc In Application.OpenForms.OfType(Of DlgExceptionMsg).Where(Function(f) f.Visible).ToList()
                                       dlgExc.Close()
                                   Next
                                   Return tskClick.IsCompleted
                               End Function))
        ' The graph task ending means the modal dialog has closed.
        Assert.True(tskGraph.Wait(10000))
        Assert.True(Ui.Run(Function() dlg.IsDisposed OrElse Not dlg.Visible))
        '-- グラフだけが閉じ、履歴画面が表示中のまま
        Assert.Same(frm, Session.Active())
    End Sub

End Class
