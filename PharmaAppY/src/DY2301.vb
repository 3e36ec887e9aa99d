' Shows one patient's vital-sign measurements for a target date as a line chart, over a day, week
' or month range, for a vital chosen in a combo. The constructor receives the full measurement
' table and two item lists, and turns the lists into a lookup of axis limits and display names.
' Load fills the combo, copies the period choice from an owning FY2300 form, and draws. Each call
' to MakeAndDispChart rebuilds the period label, title, axes, series and legend, then filters the
' full table by the selected column and period, optionally collapses rows per day or hour, and
' binds the result to Chart1. Event handlers that catch an error attach the patient code and
' target date to the exception, report it and close the form.
Imports PharmaLibClient
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.ClientDefines.c_frmParent
Imports PharmaLibGlobal
Imports PharmaLibGlobal.GlobalDefines
Imports PharmaLibUtility.ConvertModule
Imports PharmaLibUtility.ImageModule
Imports PharmaLibUtility.StringFunctions
Imports GrapeCity.Win.Containers
Imports System.Windows.Forms.DataVisualization
Imports PharmaLibClient.ClientDefines

Partial Public Class DY2301
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Radio items inside gccRgpPeriod, looked up by name in the constructor; which one is checked
    ''' drives the period range, the X axis and how rows are grouped.
    ''' </summary>
    Public gccRdoPeriodDay As GrapeCity.Win.Containers.RadioButtonItem
    Public gccRdoPeriodWeek As GrapeCity.Win.Containers.RadioButtonItem
    Public gccRdoPeriodMonth As GrapeCity.Win.Containers.RadioButtonItem

    ''' <summary>
    ''' Target date string; conversions append a six-digit time such as "000000" or "235959", and
    ''' the period click handler compares its first six characters.
    ''' </summary>
    Friend m_strTaisyoDate As String
    Friend m_stuDispKanjaInfo As ClientDefines.StuDispKanjaInfo
    ''' <summary>
    ''' Source rows handed in by the caller; this form only reads them, and each redraw filters a
    ''' fresh query over them.
    ''' </summary>
    Friend m_dtbAllPage As DSetIchiran.FY2300DataTable = New DSetIchiran.FY2300DataTable
    ''' <summary>
    ''' Rebuilt on each redraw by CopyToDtbChart and then bound as Chart1.DataSource.
    ''' </summary>
    Friend m_dtbChart As DSetIchiran.FY2300DataTable = New DSetIchiran.FY2300DataTable
    ''' <summary>
    ''' Filled once in the constructor with ten fixed keys; values supply Y-axis MinVal/MaxVal and
    ''' the names of the five free items.
    ''' </summary>
    Friend m_stuDicVitalKmk As Dictionary(Of String, StuVitaiJiyuKmk)
    ' 1 Key 項目コード
    ' 2 Value VitalKmkインスタンス

    Private m_enmShrinkMode As EnmShrinkMode = EnmShrinkMode.None

    ''' <summary>
    ''' CS_NOCLOSE is a Win32 window class style that disables Close in the window menu and title
    ''' bar, so the form is left through btnBack.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            Const CS_NOCLOSE As Int32 = &H200 ' ×ボタンを消すために追加
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE

            Return cp
        End Get
    End Property


    Public Sub New(stuDispKanjaInf As StuDispKanjaInfo, strTaisyoDate As String,
                   dtbAllPage As DSetIchiran.FY2300DataTable,
                   stuLstVitalNormalKmk As List(Of StuVitaiJiyuKmk),
                   stuLstVitalJiyuKmk As List(Of StuVitaiJiyuKmk))
        ' On failure the form is tagged through AddCtorExceptionInfo and the exception is
        ' rethrown, so the caller gets no half-built form.
        Try
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            gccRdoPeriodDay = gccRgpPeriod.Items.Item("gccRdoPeriodDay")
            gccRdoPeriodWeek = gccRgpPeriod.Items.Item("gccRdoPeriodWeek")
            gccRdoPeriodMonth = gccRgpPeriod.Items.Item("gccRdoPeriodMonth")
            m_stuDispKanjaInfo = stuDispKanjaInf
            m_strTaisyoDate = strTaisyoDate
            m_dtbAllPage = dtbAllPage
            ' Both lists must hold at least five entries; see SetStuDicVitalKmk.
            m_stuDicVitalKmk = SetStuDicVitalKmk(stuLstVitalNormalKmk, stuLstVitalJiyuKmk)
        Catch ex As Exception
            AddCtorExceptionInfo(ex, Me)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Series are configured before binding and refer to columns by name ("グラフ表示日時" and the field),
    ''' so m_dtbChart must carry those columns when DataSource is set.
    ''' </summary>
    Private Sub MakeAndDispChart()
        Me.Cursor = Cursors.WaitCursor
        ' SelectedValue is an FY2300 column name and also a key of m_stuDicVitalKmk; for the "血圧"
        ' entry it is "血圧高".
        Dim strField As String = cmbField.SelectedValue
        SetLblPeriod()
        SetChartTitle(Chart1)
        SetAxisY_ByField(Chart1, strField)
        SetAxisX_ByPeriod(Chart1)

        SetSeriesByField(Chart1, strField)
        SetLegendsByField(Chart1, strField)

        MakeChartDtbFromAllPage()
        Chart1.DataSource = m_dtbChart
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Maps fixed labels to list entries by position: the normal list must be ordered pulse, BP
    ''' high, BP low, temperature, SpO2, and the free list supplies items 1 to 5. Fewer than five
    ''' entries in either list throws IndexOutOfRangeException; entries after the fifth are ignored.
    ''' </summary>
    Private Function SetStuDicVitalKmk(stuLstVitalNormalKmk As List(Of StuVitaiJiyuKmk), stuLstVitalJiyuKmk As List(Of StuVitaiJiyuKmk)) As Dictionary(Of String, StuVitaiJiyuKmk)

        Dim stuAryVitalNormalKmk() = stuLstVitalNormalKmk.ToArray
        Dim stuAryVitalJiyuKmk() = stuLstVitalJiyuKmk.ToArray
        Dim retStuDicKmk As New Dictionary(Of String, StuVitaiJiyuKmk) From {
            {"脈拍", stuAryVitalNormalKmk(0)},
            {"血圧高", stuAryVitalNormalKmk(1)},
            {"血圧低", stuAryVitalNormalKmk(2)},
            {"体温", stuAryVitalNormalKmk(3)},
            {"血中酸素飽和度", stuAryVitalNormalKmk(4)},
            {"測定項目1", stuAryVitalJiyuKmk(0)},
            {"測定項目2", stuAryVitalJiyuKmk(1)},
            {"測定項目3", stuAryVitalJiyuKmk(2)},
            {"測定項目4", stuAryVitalJiyuKmk(3)},
            {"測定項目5", stuAryVitalJiyuKmk(4)}}
        Return retStuDicKmk
    End Function

    ''' <summary>
    ''' Bounds of the displayed period; FilterByPeriod treats the start as inclusive and the end as
    ''' exclusive.
    ''' </summary>
    Friend Structure StuPeriod
        Dim dteStart As DateTime
        Dim dteEnd As DateTime
    End Structure

    Private Function GetStuPeriod() As StuPeriod
        Return GetStuPeriod(gccRdoPeriodDay.Checked, gccRdoPeriodWeek.Checked, gccRdoPeriodMonth.Checked, m_strTaisyoDate)
    End Function

    ''' <summary>
    ''' Select Case True takes the first flag that is True, so day wins over week and week over
    ''' month; with no flag set both fields keep DateTime's default value. Day runs from 00:00:00 to
    ''' 23:59:59 of the target date; week starts six days earlier at 00:00:00, giving seven calendar
    ''' days.
    ''' </summary>
    Friend Shared Function GetStuPeriod(bDay As Boolean, bWeek As Boolean, bMonth As Boolean, strTaisyoDate As String) As StuPeriod
        Dim retStuPeriod As New StuPeriod With {
            .dteStart = New DateTime,
            .dteEnd = New DateTime
            }
        Dim dteWk As DateTime
        Select Case True
            Case bDay
                retStuPeriod.dteStart = ConvertDateTime(strTaisyoDate, "000000")
                retStuPeriod.dteEnd = ConvertDateTime(strTaisyoDate, "235959")
            Case bWeek
                dteWk = ConvertDateTime(strTaisyoDate, "000000")
                retStuPeriod.dteStart = dteWk.AddDays(-6)
                retStuPeriod.dteEnd = ConvertDateTime(strTaisyoDate, "235959")
            Case bMonth
                ' Month starts on the 1st at 00:00:00. The end takes the 1st at 23:59:59, adds one
                ' month and steps back one day, so a target in a 30-day month gives the 30th at
                ' 23:59:59, and a target in a leap-year February gives the 29th.
                Dim dteMnthStt As DateTime = ConvertDateTime(strTaisyoDate, "000000")
                retStuPeriod.dteStart = New DateTime(dteMnthStt.Year, dteMnthStt.Month, 1, dteMnthStt.Hour, dteMnthStt.Minute, dteMnthStt.Second)
                dteMnthStt = ConvertDateTime(strTaisyoDate, "235959")
                dteWk = New DateTime(dteMnthStt.Year, dteMnthStt.Month, 1, dteMnthStt.Hour, dteMnthStt.Minute, dteMnthStt.Second)
                dteWk = dteWk.AddMonths(1)
                retStuPeriod.dteEnd = dteWk.AddDays(-1)
        End Select
        Return retStuPeriod

    End Function

    ''' <summary>
    ''' When the start and end convert to the same text, that text is shown alone instead of as a
    ''' range.
    ''' </summary>
    Private Sub SetLblPeriod()
        Dim stuPrd As StuPeriod
        stuPrd = GetStuPeriod()
        Dim strWarekiStart As String = GetWarekiFromDate(stuPrd.dteStart)
        Dim strWarekiEnd As String = GetWarekiFromDate(stuPrd.dteEnd)
        If strWarekiStart = strWarekiEnd Then
            gccLblPeriodo.Text = strWarekiStart
        Else
            gccLblPeriodo.Text = strWarekiStart & " ～ " & strWarekiEnd
        End If
    End Sub
    ''' <summary>
    ''' チャートタイトルを設定します
    ''' </summary>
    ''' <param name="objChart">対象チャート</param>
    ''' <remarks>cmbFieldの選択項目を見てチャートのタイトルを設定します</remarks>
    Private Sub SetChartTitle(objChart As Windows.Forms.DataVisualization.Charting.Chart)
        ' SelectedItem is a DictionaryEntry from the Load list, so Key is the display text, such
        ' as "血圧" for the blood-pressure entry.
        objChart.Titles(0).Text = cmbField.SelectedItem.Key

    End Sub
    ''' <summary>
    ''' 全ページテーブルをもとにチャートデータを作成します
    ''' </summary>
    Private Sub MakeChartDtbFromAllPage()
        ' The query is deferred, so nothing below runs until CopyToDtbChart enumerates it;
        ' conversion errors in FilterByPeriod surface there.
        Dim ercQuery = m_dtbAllPage.AsEnumerable
        ' フィールドフィルター
        Dim strWkField = cmbField.SelectedValue
        ercQuery = FilterByField(strWkField, ercQuery)
        ercQuery = FilterByPeriod(ercQuery, GetStuPeriod())
        ' 周期ごとに集約
        Select Case m_enmShrinkMode
            Case EnmShrinkMode.Latest
                ercQuery = GetLastDataGroupByPeriod(ercQuery)
            Case EnmShrinkMode.Average
                ercQuery = GetAvgDataGroupByPeriod(ercQuery, strWkField)
            Case EnmShrinkMode.None
                ' 何もしない
        End Select
        ' Sorting happens after aggregation and uses the 測定日時 column with ClsStringEmptyComparer,
        ' so the line is drawn in time order.
        ercQuery = ercQuery.OrderBy(Function(drwItem) drwItem("測定日時"), New ClsStringEmptyComparer)
        m_dtbChart = CopyToDtbChart(ercQuery)
    End Sub

    ''' <summary>
    ''' 選択された項目のみ抽出します
    ''' </summary>
    ''' <param name="strFieldName">項目名</param>
    ''' <param name="ercQuery">クエリ</param>
    Private Function FilterByField(strFieldName As String, ercQuery As IEnumerable(Of DSetIchiran.FY2300Row)) As IEnumerable(Of DSetIchiran.FY2300Row)
        ' Keeps only rows whose selected column is not empty, so unmeasured values produce no
        ' point.
        Return ercQuery.Where(Function(drwItem) drwItem(strFieldName) <> "")
    End Function
    ''' <summary>
    ''' 期間でクエリを絞込します
    ''' </summary>
    Friend Shared Function FilterByPeriod(ercQuery As IEnumerable(Of DSetIchiran.FY2300Row), stuPrd As StuPeriod) As IEnumerable(Of DSetIchiran.FY2300Row)
        Dim dteStart As DateTime = stuPrd.dteStart
        Dim dteEnd As DateTime = stuPrd.dteEnd
        Return ercQuery.Where(Function(drwItem)
                                  Dim dteWk As DateTime
                                  Try
                                      ' The date is compared against a start-inclusive,
                                      ' end-exclusive range. A date that fails to convert aborts
                                      ' the whole enumeration with a new exception whose message
                                      ' is CM_X_Exception formatted with "フィルター" and whose inner
                                      ' exception is the original.
                                      dteWk = ConvertDate(drwItem.測定年月日)
                                      If dteWk >= dteStart AndAlso dteWk < dteEnd Then
                                          Return True
                                      Else
                                          Return False
                                      End If
                                  Catch ex As Exception
                                      Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "フィルター"), ex)
                                  End Try
                              End Function)
    End Function
    ''' <summary>
    ''' それぞれの期間でグループ化し、最新のレコードを返します
    ''' </summary>
    Private Function GetLastDataGroupByPeriod(ercQuery As IEnumerable(Of DSetIchiran.FY2300Row)) As IEnumerable(Of DSetIchiran.FY2300Row)
        Dim ercOut As IEnumerable(Of DSetIchiran.FY2300Row)
        ' Week and month group by measurement date, giving one point per day; day groups by the
        ' first two characters of 測定時刻, the hour. In each group the row with the greatest 測定時刻
        ' string wins, so "143512" beats "140105", and ties go to the first such row in source
        ' order.
        If gccRdoPeriodWeek.Checked = True OrElse gccRdoPeriodMonth.Checked = True Then
            ercOut =
                ercQuery.GroupBy(Function(drwItem)
                                     Return drwItem.測定年月日
                                 End Function).
                Select(Function(g)
                           Dim strWkMx = g.Max(Function(drwItem)
                                                   Return drwItem.測定時刻
                                               End Function)
                           Return g.First(Function(drwItem)
                                              Return drwItem.測定時刻 = strWkMx
                                          End Function)
                       End Function)
        Else
            ercOut =
                ercQuery.GroupBy(Function(drwItem)
                                     Return Mid(drwItem.測定時刻, 1, 2)
                                 End Function).
                Select(Function(g)
                           Dim strWkMx = g.Max(Function(drwItem)
                                                   Return drwItem.測定時刻
                                               End Function)
                           Return g.First(Function(drwItem)
                                              Return drwItem.測定時刻 = strWkMx
                                          End Function)
                       End Function)

        End If

        Return ercOut
    End Function
    ''' <summary>
    ''' 平均レコード抽出
    ''' </summary>
    Private Function GetAvgDataGroupByPeriod(ercQuery As IEnumerable(Of DSetIchiran.FY2300Row), strFieldName As String) As IEnumerable(Of DSetIchiran.FY2300Row)
        Dim ercOut As IEnumerable(Of DSetIchiran.FY2300Row)
        ' Uses the same grouping keys as GetLastDataGroupByPeriod; each group collapses into one
        ' new row built by MakeDtrAverage.
        If gccRdoPeriodWeek.Checked = True OrElse gccRdoPeriodMonth.Checked = True Then
            ercOut = ercQuery.GroupBy(Function(drwItem)
                                          Return drwItem.測定年月日
                                      End Function). _
                  Select(Function(g) MakeDtrAverage(g, strFieldName))
            ' 　すべて同一の年月日を参照する
        Else
            ercOut = ercQuery.GroupBy(Function(drwItem)
                                          Return Mid(drwItem.測定時刻, 1, 2)
                                      End Function). _
                               Select(Function(g) MakeDtrAverage(g, strFieldName))
            ' 　すべて同一の時間帯を参照する
        End If
        Return ercOut

    End Function
    ''' <summary>
    ''' 平均テーブル作成
    ''' </summary>
    Private Function MakeDtrAverage(grp As IGrouping(Of String, DSetIchiran.FY2300Row), strFieldName As String) As DSetIchiran.FY2300Row
        Dim strTaisyoDate As String = Nothing
        Dim strTaisyoTime As String = Nothing
        ' Each call creates its own table for a single row; CopyToDtbChart later copies that row
        ' into the new chart table.
        Dim dtbAverage As New DSetIchiran.FY2300DataTable
        ' Average converts each value with CInt and yields a Double that is stored as text, so
        ' "120" and "131" give "125.5". The lambda also records the date and time while
        ' enumerating, so the new row carries those of the group's last row.
        Dim strAverage As String =
            grp.Average(Function(drwItem)
                            strTaisyoDate = drwItem.測定年月日
                            strTaisyoTime = drwItem.測定時刻
                            Return CInt(drwItem(strFieldName))
                        End Function)
        Dim drNew As DSetIchiran.FY2300Row =
            dtbAverage.Rows.Add
        drNew.測定年月日 = strTaisyoDate
        drNew.測定時刻 = strTaisyoTime
        ' Only the selected column, the date and the time are set; the other vital columns of the
        ' averaged row keep their defaults.
        drNew(strFieldName) = strAverage
        drNew.AcceptChanges()
        Return drNew
    End Function


    ''' <summary>
    ''' Copies each row into a new table and derives グラフ表示日時, the X value that MakeSeries binds to.
    ''' </summary>
    Private Function CopyToDtbChart(ienQuery As IEnumerable(Of DSetIchiran.FY2300Row)) As DSetIchiran.FY2300DataTable
        Dim dtbOut As New DSetIchiran.FY2300DataTable
        For Each drwItem In ienQuery
            Dim drwNew As DSetIchiran.FY2300Row =
                dtbOut.Rows.Add
            drwNew.No = drwItem.No
            drwNew.脈拍 = drwItem.脈拍
            drwNew.血圧高 = drwItem.血圧高
            drwNew.血圧低 = drwItem.血圧低
            drwNew.体温 = drwItem.体温
            drwNew.血中酸素飽和度 = drwItem.血中酸素飽和度
            drwNew.測定項目1 = drwItem.測定項目1
            drwNew.測定項目2 = drwItem.測定項目2
            drwNew.測定項目3 = drwItem.測定項目3
            drwNew.測定項目4 = drwItem.測定項目4
            drwNew.測定項目5 = drwItem.測定項目5
            ' For week and month, aggregated rows are plotted at the date alone, one point per
            ' day; unaggregated rows are plotted at their full date and time.
            If gccRdoPeriodMonth.Checked OrElse gccRdoPeriodWeek.Checked Then
                Select Case m_enmShrinkMode
                    Case EnmShrinkMode.Latest
                        drwNew.グラフ表示日時 = ConvertDate(drwItem.測定年月日)
                    Case EnmShrinkMode.Average
                        drwNew.グラフ表示日時 = ConvertDate(drwItem.測定年月日)
                    Case EnmShrinkMode.None
                        drwNew.グラフ表示日時 = ConvertDateTime(drwItem.測定年月日, drwItem.測定時刻)
                End Select
            Else
                Select Case m_enmShrinkMode
                    Case EnmShrinkMode.Latest

                        ' For the day view, aggregated rows are plotted on the hour, so time
                        ' "143512" becomes "140000".
                        Dim strWkHms As String = Mid(drwItem.測定時刻, 1, 2) & "0000"
                        drwNew.グラフ表示日時 = ConvertDateTime(drwItem.測定年月日, strWkHms)
                    Case EnmShrinkMode.Average

                        Dim strWkHms As String = Mid(drwItem.測定時刻, 1, 2) & "0000"
                        drwNew.グラフ表示日時 = ConvertDateTime(drwItem.測定年月日, strWkHms)
                    Case EnmShrinkMode.None
                        drwNew.グラフ表示日時 = ConvertDateTime(drwItem.測定年月日, drwItem.測定時刻)
                End Select
            End If
            drwNew.AcceptChanges()
        Next
        Return dtbOut
    End Function

    ''' <summary>
    ''' Axis bounds are OLE Automation dates, the numeric form the chart uses for DateTime values.
    ''' The interval is one day for month and week and one hour otherwise, and the day bounds match
    ''' GetStuPeriod's day range.
    ''' </summary>
    Private Sub SetAxisX_ByPeriod(objChart As DataVisualization.Charting.Chart)
        Dim stuPrd = GetStuPeriod()
        Dim objAxis = objChart.ChartAreas(0).AxisX
        Select Case True
            Case gccRdoPeriodMonth.Checked

                objAxis.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Days
                objAxis.Interval = 1.0
                objAxis.Minimum = stuPrd.dteStart.ToOADate
                objAxis.Maximum = stuPrd.dteEnd.ToOADate
                objAxis.LabelStyle.Format = "d日"
            Case gccRdoPeriodWeek.Checked
                objAxis.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Days
                objAxis.Interval = 1.0
                objAxis.Minimum = stuPrd.dteStart.ToOADate
                objAxis.Maximum = stuPrd.dteEnd.ToOADate
                objAxis.LabelStyle.Format = "M月d日"
            Case Else
                objAxis.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Hours
                objAxis.Interval = 1.0
                objAxis.Minimum = ConvertDateTime(m_strTaisyoDate, "000000").ToOADate
                objAxis.Maximum = ConvertDateTime(m_strTaisyoDate, "235959").ToOADate
                objAxis.LabelStyle.Format = "H:mm"
        End Select
    End Sub

    Private Sub SetAxisY_ByField(objChart As Windows.Forms.DataVisualization.Charting.Chart, strFieldName As String)
        Dim objAxis = objChart.ChartAreas(0).AxisY
        Dim sngY_Min As Single = m_stuDicVitalKmk(strFieldName).MinVal
        Dim sngY_Max As Single = m_stuDicVitalKmk(strFieldName).MaxVal
        ' Lifting Maximum first lets Minimum be set above the old Maximum. The interval is a tenth
        ' of the range, so MinVal 30 and MaxVal 230 give gridlines every 20. The blood-pressure
        ' view uses key "血圧高", so both lines share its limits.
        objAxis.Maximum = Double.MaxValue
        ' 最大を解除しないとエラー発生
        objAxis.Minimum = sngY_Min
        objAxis.Maximum = sngY_Max
        objAxis.Interval = (objAxis.Maximum - objAxis.Minimum) / 10
        objAxis.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Number
    End Sub
    ''' <summary>
    ''' フィールドに基づいてシリーズの設定
    ''' </summary>
    Private Sub SetSeriesByField(objChart As Windows.Forms.DataVisualization.Charting.Chart, strFieldName As String)
        ' Each redraw adds new series, so the previous field's series are removed first.
        objChart.Series.Clear()
        ' The blood-pressure entry draws two lines from the same rows, high and low, with the
        ' column names as legend text.
        If strFieldName = "血圧高" Then
            MakeSeries(objChart, "血圧高", "血圧高", Color.Red)
            MakeSeries(objChart, "血圧低", "血圧低", Color.Green)
        Else
            Dim strWkItem = cmbField.SelectedItem.Key
            MakeSeries(objChart, strFieldName, strWkItem, Color.OrangeRed)
        End If

    End Sub

    Private Function MakeSeries(objChart As Windows.Forms.DataVisualization.Charting.Chart,
                                strFieldName As String, strLegendText As String, objColor As Color) _
   As DataVisualization.Charting.Series

        ' The series name is the column name; the chart rejects a duplicate name, which the Clear
        ' in SetSeriesByField prevents.
        Dim objSer = objChart.Series.Add(strFieldName)
        objSer.XValueMember = "グラフ表示日時"
        objSer.YValueMembers = strFieldName
        objSer.ChartType = DataVisualization.Charting.SeriesChartType.Line
        objSer.Color = objColor
        objSer.BorderWidth = 2
        objSer.MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
        ' Empty Y values are drawn as dashed segments in the series colour at the average of the
        ' neighbouring points, instead of breaking the line.
        objSer.EmptyPointStyle.CustomProperties = "EmptyPointValue = Average"
        objSer.EmptyPointStyle.Color = objSer.Color
        objSer.EmptyPointStyle.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
        ' An unnamed free item gives empty legend text, which the chart would replace with the
        ' series name; a single space keeps the legend entry blank.
        If strLegendText = "" Then
            strLegendText = " "
        End If
        objSer.LegendText = strLegendText
        Return objSer

    End Function


    Private Sub SetLegendsByField(objChart As Windows.Forms.DataVisualization.Charting.Chart, strFieldName As String)
        ' Position.Width is a percentage of the chart; the two-series blood-pressure view gets
        ' double width for its two entries.
        objChart.Legends(0).Position.Width = 10
        If strFieldName = "血圧高" Then
            objChart.Legends(0).Position.Width = 20
        End If
    End Sub

    Private Sub PrintChart(objChart As DataVisualization.Charting.Chart, strPeriod As String, strRiyousyaName As String)
        ' The bitmap is taken from Chart1 as currently displayed and passed to RY2301 with the
        ' period label text and patient info; the report is shown through SetDialog.
        Dim imgPrtImage As System.Drawing.Bitmap = PharmaLibUtility.ImageModule.CaptureControl(Me.Chart1, 1)
        Dim objReport As New RY2301(imgPrtImage, Me.gccLblPeriodo.Text, Me.m_stuDispKanjaInfo)
        Dim dlgReport As New PharmaLibClient.DlgReport(objReport)
        c_frmParent.SetDialog(Me, dlgReport)
    End Sub


    ''' <summary>
    '''  例外の詳細情報セット
    ''' </summary>
    Private Sub AddExceptionInfo(ex As Exception)

        ' Each handler calls this once per caught exception; Data.Add rejects a key that is
        ' already present.
        ex.Data.Add("利用者コード", m_stuDispKanjaInfo.strRiyouCD)
        ex.Data.Add("対象年月日", m_strTaisyoDate)

    End Sub

    ''' <summary>
    ''' ロード
    ''' </summary>
    Private Sub DY2301_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Key is the display text and Value the FY2300 column; "血圧" maps to "血圧高", which
            ' triggers the two-line view. Free item names come from m_stuDicVitalKmk, with ""
            ' passed to ConvertStr as the fallback.
            Dim arlFieldList = New ArrayList From {
                New DictionaryEntry("脈拍", "脈拍"),
                New DictionaryEntry("血圧", "血圧高"),
                New DictionaryEntry("体温", "体温"),
                New DictionaryEntry("血中酸素飽和度", "血中酸素飽和度"),
                New DictionaryEntry(ConvertStr(m_stuDicVitalKmk("測定項目1").Name, ""), "測定項目1"),
                New DictionaryEntry(ConvertStr(m_stuDicVitalKmk("測定項目2").Name, ""), "測定項目2"),
                New DictionaryEntry(ConvertStr(m_stuDicVitalKmk("測定項目3").Name, ""), "測定項目3"),
                New DictionaryEntry(ConvertStr(m_stuDicVitalKmk("測定項目4").Name, ""), "測定項目4"),
                New DictionaryEntry(ConvertStr(m_stuDicVitalKmk("測定項目5").Name, ""), "測定項目5")
            }

            cmbField.DataSource = arlFieldList
            cmbField.DisplayMember = "Key"
            cmbField.ValueMember = "Value"

            ' The period choice is copied from a calling FY2300 form so the chart opens on the
            ' same range; any other owner leaves the designer defaults.
            If Not Me.Owner Is Nothing AndAlso TypeOf (Me.Owner) Is FY2300 Then
                Dim frmCalling As FY2300 = Owner
                gccRdoPeriodMonth.Checked = frmCalling.gccRdoPeriodMonth.Checked
                gccRdoPeriodWeek.Checked = frmCalling.gccRdoPeriodWeek.Checked
                gccRdoPeriodDay.Checked = frmCalling.gccRdoPeriodDay.Checked
            End If

            MakeAndDispChart()


        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub


    Private Sub DY2301_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        UnsetDialog(e)
    End Sub
    ''' <summary>
    ''' Clicking the form or the chart moves focus to btnBack.
    ''' </summary>
    Private Sub DY2301_Click(sender As Object, e As EventArgs) Handles Chart1.Click, MyBase.Click
        Try
            btnBack.Focus()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            Me.Close()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub cmbField_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbField.SelectionChangeCommitted
        Try
            MakeAndDispChart()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub gccRdoPeriod_Click(sender As Object, e As EventArgs) Handles gccRgpPeriod.ItemClick
        Try
            ' The first six characters of the target date and of m_nCstMinDate are compared as
            ' strings; when the target is not after that limit, the week option is forced on
            ' before redrawing, overriding the clicked item.
            If LeftTrim(m_strTaisyoDate, 6) <= LeftTrim(CStr(m_nCstMinDate), 6) Then

                ' If 対象日付が開始日付と同じ以前であれば
                gccRdoPeriodWeek.Checked = True
            End If
            MakeAndDispChart()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintChart(Chart1, gccLblPeriodo.Text, m_stuDispKanjaInfo.strRiyouNm)
    End Sub

    ''' <summary>
    ''' Per-group aggregation applied before charting: None keeps every row, Latest keeps the last
    ''' measurement per group, and Average replaces each group with one averaged row.
    ''' </summary>
    Private Enum EnmShrinkMode
        None
        Latest
        Average
    End Enum
End Class
