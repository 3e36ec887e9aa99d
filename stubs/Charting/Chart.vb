' System.Windows.Forms.DataVisualization.Charting の代替（スタブ）です。
' Mono の実装は ChartArea を追加した時点で NotImplementedException になるため、DY2301 とそのデザイナーが
' 使うメンバーだけを用意し、折れ線グラフを GDI+ で自前描画します（Control.DrawToBitmap でも OnPaint 経由で描画されます）。
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Globalization

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only NotSet, Dash and Solid exist here, though they keep the library's numeric values. The
    ''' library's enum also has Dot, DashDot and DashDotDot, and ToPen in this stub draws every
    ''' value except Dash as a solid line.
    ''' </summary>
    Public Enum ChartDashStyle
        NotSet = 0
        Dash = 1
        Solid = 5
    End Enum

    Public Enum DateTimeIntervalType
        Auto = 0
        Number = 1
        Days = 5
        Hours = 6
        NotSet = 10
    End Enum

    Public Enum SeriesChartType
        Line = 3
    End Enum

    Public Enum MarkerStyle
        None = 0
        Circle = 2
    End Enum

    Public Enum ChartValueType
        Auto = 0
        DateTime = 8
        [Date] = 9
        Time = 10
    End Enum

    Public Enum BreakLineStyle
        None = 0
        Straight = 1
    End Enum

    Public Enum LegendSeparatorStyle
        None = 0
        Line = 1
    End Enum

    ''' <summary>名前で引ける要素コレクション（ChartAreas / Legends / Series / Titles 共通）</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(v_strName As String) As T
            Get
                For Each objItem As T In Me
                    If objItem.Name = v_strName Then Return objItem
                Next
                Throw New ArgumentException(String.Format("'{0}' が見つかりません。", v_strName))
            End Get
        End Property
    End Class

    Public Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        ''' <summary>名前を付けた新しい系列を追加して返します</summary>
        Public Overloads Function Add(v_strName As String) As Series
            Dim objSer As New Series With {.Name = v_strName}
            Add(objSer)
            Return objSer
        End Function
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
    End Class

    Public Class AxisScaleBreakStyle
        Public Property BreakLineStyle As BreakLineStyle = BreakLineStyle.None
    End Class

    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double = 0
        Public Property IntervalType As DateTimeIntervalType = DateTimeIntervalType.Auto
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property ScaleBreakStyle As New AxisScaleBreakStyle
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    ''' <summary>位置とサイズ（チャートに対する百分率）</summary>
    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property HeaderSeparator As LegendSeparatorStyle = LegendSeparatorStyle.None
        Public ReadOnly Property Position As New ElementPosition
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0!)
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property IsEmpty As Boolean

        Public Sub New(v_dblX As Double, v_dblY As Double)
            XValue = v_dblX
            YValues = New Double() {v_dblY}
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
    End Class

    ''' <summary>系列・空ポイントの見た目</summary>
    Public Class DataPointCustomProperties
        Inherits ChartNamedElement
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property LegendText As String = ""
        Public Property CustomProperties As String = ""
    End Class

    Public Class Series
        Inherits DataPointCustomProperties
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        ''' <summary>
        ''' This defaults to Line here, whereas the library's series defaults to Column. This stub
        ''' draws every series as a line whatever this value is.
        ''' </summary>
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Public Property XValueType As ChartValueType = ChartValueType.Auto
        Public ReadOnly Property Points As New DataPointCollection
        Public ReadOnly Property EmptyPointStyle As New DataPointCustomProperties
    End Class

    ''' <summary>
    ''' チャート本体。描画のたびに DataSource（DataTable）から各系列のポイントを作り直し、
    ''' タイトル・軸・折れ線・マーカー・凡例を描きます。
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' The stub cycles through these four colors, while the library's default palette repeats
        ''' only after many more, so from the fifth series onward colors repeat earlier than in the
        ''' library.
        ''' </summary>
        Private Shared ReadOnly c_aryPalette As Color() = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146)}
        Private Const c_intMarkerSize As Integer = 5

        Private m_objDataSource As Object
        Private m_blnXIsDate As Boolean

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Legends As New LegendCollection
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Titles As New TitleCollection
        Public Property BorderlineDashStyle As ChartDashStyle = ChartDashStyle.NotSet

        Public Property DataSource As Object
            Get
                Return m_objDataSource
            End Get
            Set(value As Object)
                m_objDataSource = value
                Invalidate()
            End Set
        End Property

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>DataSource の各行から XValueMember / YValueMembers（先頭）の値でポイントを作ります</summary>
        Private Sub BindPoints()
            m_blnXIsDate = False
            ' Only a DataTable is bound, and this happens again on every paint. A source of any
            ' other type, which the library can also bind (for example a DataView or a list),
            ' leaves each series' Points untouched.
            Dim dtbSrc As DataTable = TryCast(m_objDataSource, DataTable)
            For Each objSer As Series In Series
                If objSer.XValueType = ChartValueType.Date OrElse objSer.XValueType = ChartValueType.DateTime OrElse objSer.XValueType = ChartValueType.Time Then
                    m_blnXIsDate = True
                End If
                If dtbSrc Is Nothing OrElse objSer.YValueMembers = "" Then Continue For
                objSer.Points.Clear()
                Dim strYMember As String = objSer.YValueMembers.Split(","c)(0).Trim
                Dim intIdx As Integer = 0
                For Each drwItem As DataRow In dtbSrc.Rows
                    If drwItem.RowState = DataRowState.Deleted Then Continue For
                    intIdx += 1
                    Dim dblX As Double = intIdx
                    If objSer.XValueMember <> "" Then
                        Dim objX As Object = drwItem(objSer.XValueMember)
                        If IsDBNull(objX) Then Continue For
                        If TypeOf objX Is DateTime Then
                            dblX = CType(objX, DateTime).ToOADate
                            m_blnXIsDate = True
                        Else
                            dblX = Convert.ToDouble(objX, CultureInfo.InvariantCulture)
                        End If
                    End If
                    Dim dblY As Double
                    Dim objY As Object = drwItem(strYMember)
                    Dim blnEmpty As Boolean = IsDBNull(objY) OrElse
                        Not Double.TryParse(Convert.ToString(objY, CultureInfo.InvariantCulture), NumberStyles.Float, CultureInfo.InvariantCulture, dblY)
                    objSer.Points.Add(New DataPoint(dblX, dblY) With {.IsEmpty = blnEmpty})
                Next
            Next
        End Sub

        Private Function SeriesColor(objSer As Series) As Color
            If Not objSer.Color.IsEmpty Then Return objSer.Color
            Return c_aryPalette(Series.IndexOf(objSer) Mod c_aryPalette.Length)
        End Function

        ''' <summary>軸の範囲（未設定ならデータから）と目盛り間隔を決めます</summary>
        Private Sub GetRange(objAxis As Axis, blnIsX As Boolean, ByRef r_dblMin As Double, ByRef r_dblMax As Double, ByRef r_dblStep As Double)
            Dim dblDataMin As Double = Double.MaxValue, dblDataMax As Double = Double.MinValue
            For Each objSer As Series In Series
                For Each objPt As DataPoint In objSer.Points
                    If Not blnIsX AndAlso objPt.IsEmpty Then Continue For
                    Dim dblV As Double = If(blnIsX, objPt.XValue, objPt.YValues(0))
                    dblDataMin = Math.Min(dblDataMin, dblV)
                    dblDataMax = Math.Max(dblDataMax, dblV)
                Next
            Next
            If dblDataMin > dblDataMax Then dblDataMin = 0 : dblDataMax = 1
            ' Unset bounds take the exact data minimum and maximum here. The library instead
            ' rounds them outward and, by default, starts a value axis from zero.
            r_dblMin = If(Double.IsNaN(objAxis.Minimum), dblDataMin, objAxis.Minimum)
            r_dblMax = If(Double.IsNaN(objAxis.Maximum), dblDataMax, objAxis.Maximum)
            If r_dblMax <= r_dblMin Then r_dblMax = r_dblMin + 1
            r_dblStep = objAxis.Interval
            If Double.IsNaN(r_dblStep) OrElse r_dblStep <= 0 Then
                ' Without an Interval, the step is a tenth of the range (at least 1 day on an
                ' automatic date axis). A Y range of 0 to 37 therefore ticks every 3.7, where the
                ' library's automatic interval would pick a round step.
                r_dblStep = If(blnIsX AndAlso m_blnXIsDate AndAlso objAxis.IntervalType = DateTimeIntervalType.Auto, Math.Max(1, Math.Ceiling((r_dblMax - r_dblMin) / 10)), (r_dblMax - r_dblMin) / 10)
            End If
        End Sub

        ''' <summary>目盛り位置（min から step 刻み、日時軸は IntervalType 単位）を列挙します</summary>
        Private Function TickValues(objAxis As Axis, blnDate As Boolean, dblMin As Double, dblMax As Double, dblStep As Double) As List(Of Double)
            Dim lstTicks As New List(Of Double)
            For intK As Integer = 0 To 1000
                Dim dblV As Double
                If blnDate AndAlso objAxis.IntervalType = DateTimeIntervalType.Hours Then
                    dblV = DateTime.FromOADate(dblMin).AddHours(intK * dblStep).ToOADate
                ElseIf blnDate AndAlso objAxis.IntervalType <> DateTimeIntervalType.Number Then
                    dblV = DateTime.FromOADate(dblMin).AddDays(intK * dblStep).ToOADate
                Else
                    dblV = dblMin + intK * dblStep
                End If
                If dblV > dblMax + 0.0000001 Then Exit For
                lstTicks.Add(dblV)
            Next
            Return lstTicks
        End Function

        Private Function FormatLabel(objAxis As Axis, blnDate As Boolean, dblV As Double) As String
            If blnDate Then
                Dim strFmt As String = objAxis.LabelStyle.Format
                If strFmt = "" Then strFmt = If(objAxis.IntervalType = DateTimeIntervalType.Hours, "H:mm", "d")
                Return DateTime.FromOADate(dblV).ToString(strFmt)
            End If
            Return Math.Round(dblV, 6).ToString(objAxis.LabelStyle.Format)
        End Function

        Private Shared Function ToPen(objColor As Color, intWidth As Integer, enmDash As ChartDashStyle) As Pen
            Dim objPen As New Pen(objColor, Math.Max(1, intWidth))
            If enmDash = ChartDashStyle.Dash Then objPen.DashStyle = DashStyle.Dash
            Return objPen
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            BindPoints()

            Using objFont As New Font("Microsoft Sans Serif", 8.0!), brsText As New SolidBrush(Color.Black)
                ' タイトル
                Dim sngTop As Single = 6
                For Each objTitle As Title In Titles
                    Dim sizText As SizeF = g.MeasureString(objTitle.Text, objTitle.Font)
                    Dim sngX As Single = (Width - sizText.Width) / 2
                    Select Case objTitle.Alignment
                        Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                            sngX = 6
                        Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                            sngX = Width - sizText.Width - 6
                    End Select
                    g.DrawString(objTitle.Text, objTitle.Font, brsText, sngX, sngTop)
                    sngTop += sizText.Height + 2
                Next

                If ChartAreas.Count > 0 Then
                    ' Only the first chart area is laid out, and every series is drawn into it
                    ' whatever its ChartArea name says. The library lays out each area and draws
                    ' each series in the area it names.
                    Dim objArea As ChartArea = ChartAreas(0)
                    Dim dblXMin, dblXMax, dblXStep, dblYMin, dblYMax, dblYStep As Double
                    GetRange(objArea.AxisX, True, dblXMin, dblXMax, dblXStep)
                    GetRange(objArea.AxisY, False, dblYMin, dblYMax, dblYStep)
                    Dim lstXTicks = TickValues(objArea.AxisX, m_blnXIsDate, dblXMin, dblXMax, dblXStep)
                    Dim lstYTicks = TickValues(objArea.AxisY, False, dblYMin, dblYMax, dblYStep)

                    ' 目盛りラベルの幅・高さから描画領域を決める
                    Dim sngYLabelW As Single = 0
                    For Each dblV In lstYTicks
                        sngYLabelW = Math.Max(sngYLabelW, g.MeasureString(FormatLabel(objArea.AxisY, False, dblV), objFont).Width)
                    Next
                    Dim sngLabelH As Single = objFont.GetHeight(g)
                    Dim rctPlot As New RectangleF(10 + sngYLabelW + 4, sngTop + 10, 0, 0)
                    rctPlot.Width = Math.Max(1, Width - rctPlot.Left - 24)
                    rctPlot.Height = Math.Max(1, Height - rctPlot.Top - sngLabelH - 14)

                    Dim fncPx = Function(dblV As Double) CSng(rctPlot.Left + (dblV - dblXMin) / (dblXMax - dblXMin) * rctPlot.Width)
                    Dim fncPy = Function(dblV As Double) CSng(rctPlot.Bottom - (dblV - dblYMin) / (dblYMax - dblYMin) * rctPlot.Height)

                    Using penGrid As New Pen(Color.Gray), penAxis As New Pen(Color.Black)
                        For Each dblV In lstYTicks
                            Dim sngY As Single = fncPy(dblV)
                            If objArea.AxisY.MajorGrid.Enabled Then g.DrawLine(penGrid, rctPlot.Left, sngY, rctPlot.Right, sngY)
                            g.DrawLine(penAxis, rctPlot.Left - 4, sngY, rctPlot.Left, sngY)
                            Dim strLbl As String = FormatLabel(objArea.AxisY, False, dblV)
                            Dim sizLbl As SizeF = g.MeasureString(strLbl, objFont)
                            g.DrawString(strLbl, objFont, brsText, rctPlot.Left - 4 - sizLbl.Width, sngY - sizLbl.Height / 2)
                        Next
                        For Each dblV In lstXTicks
                            Dim sngX As Single = fncPx(dblV)
                            If objArea.AxisX.MajorGrid.Enabled Then g.DrawLine(penGrid, sngX, rctPlot.Top, sngX, rctPlot.Bottom)
                            g.DrawLine(penAxis, sngX, rctPlot.Bottom, sngX, rctPlot.Bottom + 4)
                            Dim strLbl As String = FormatLabel(objArea.AxisX, m_blnXIsDate, dblV)
                            Dim sizLbl As SizeF = g.MeasureString(strLbl, objFont)
                            g.DrawString(strLbl, objFont, brsText, sngX - sizLbl.Width / 2, rctPlot.Bottom + 5)
                        Next
                        g.DrawLine(penAxis, rctPlot.Left, rctPlot.Top, rctPlot.Left, rctPlot.Bottom)
                        g.DrawLine(penAxis, rctPlot.Left, rctPlot.Bottom, rctPlot.Right, rctPlot.Bottom)
                    End Using

                    ' 系列（折れ線＋マーカー）。領域外は切り取る
                    Dim objSaved As GraphicsState = g.Save()
                    g.SetClip(RectangleF.Inflate(rctPlot, c_intMarkerSize, c_intMarkerSize))
                    For Each objSer As Series In Series
                        DrawSeries(g, objSer, fncPx, fncPy)
                    Next
                    g.Restore(objSaved)
                End If

                DrawLegend(g, objFont, brsText)

                If BorderlineDashStyle <> ChartDashStyle.NotSet Then
                    Using penBorder = ToPen(Color.DimGray, 1, BorderlineDashStyle)
                        g.DrawRectangle(penBorder, 0, 0, Width - 1, Height - 1)
                    End Using
                End If
            End Using
        End Sub

        ''' <summary>
        ''' 折れ線を描きます。空ポイントは EmptyPointStyle の "EmptyPointValue = Average" なら前後の平均の位置に
        ''' 空ポイントの色・線種でつなぎ、それ以外は途切れさせます。
        ''' </summary>
        Private Sub DrawSeries(g As Graphics, objSer As Series, fncPx As Func(Of Double, Single), fncPy As Func(Of Double, Single))
            Dim intCnt As Integer = objSer.Points.Count
            Dim blnAverage As Boolean = objSer.EmptyPointStyle.CustomProperties.Replace(" ", "").IndexOf("EmptyPointValue=Average", StringComparison.OrdinalIgnoreCase) >= 0
            Dim aryY(intCnt - 1) As Double
            Dim aryOk(intCnt - 1) As Boolean
            For intI As Integer = 0 To intCnt - 1
                Dim objPt As DataPoint = objSer.Points(intI)
                aryOk(intI) = Not objPt.IsEmpty
                aryY(intI) = objPt.YValues(0)
                If objPt.IsEmpty AndAlso blnAverage Then
                    Dim intPrev As Integer = intI - 1, intNext As Integer = intI + 1
                    Do While intPrev >= 0 AndAlso objSer.Points(intPrev).IsEmpty : intPrev -= 1 : Loop
                    Do While intNext < intCnt AndAlso objSer.Points(intNext).IsEmpty : intNext += 1 : Loop
                    Dim lstY As New List(Of Double)
                    If intPrev >= 0 Then lstY.Add(objSer.Points(intPrev).YValues(0))
                    If intNext < intCnt Then lstY.Add(objSer.Points(intNext).YValues(0))
                    If lstY.Count > 0 Then aryY(intI) = lstY.Average : aryOk(intI) = True
                End If
            Next

            Dim objColor As Color = SeriesColor(objSer)
            Dim objEmptyColor As Color = If(objSer.EmptyPointStyle.Color.IsEmpty, objColor, objSer.EmptyPointStyle.Color)
            Using penLine = ToPen(objColor, objSer.BorderWidth, objSer.BorderDashStyle),
                  penEmpty = ToPen(objEmptyColor, objSer.BorderWidth, objSer.EmptyPointStyle.BorderDashStyle),
                  brsMarker As New SolidBrush(objColor)
                For intI As Integer = 1 To intCnt - 1
                    If Not aryOk(intI - 1) OrElse Not aryOk(intI) Then Continue For
                    Dim blnEmpty As Boolean = objSer.Points(intI - 1).IsEmpty OrElse objSer.Points(intI).IsEmpty
                    g.DrawLine(If(blnEmpty, penEmpty, penLine),
                               fncPx(objSer.Points(intI - 1).XValue), fncPy(aryY(intI - 1)),
                               fncPx(objSer.Points(intI).XValue), fncPy(aryY(intI)))
                Next
                If objSer.MarkerStyle = MarkerStyle.Circle Then
                    For intI As Integer = 0 To intCnt - 1
                        If objSer.Points(intI).IsEmpty Then Continue For
                        g.FillEllipse(brsMarker, fncPx(objSer.Points(intI).XValue) - c_intMarkerSize / 2.0!,
                                      fncPy(aryY(intI)) - c_intMarkerSize / 2.0!, c_intMarkerSize, c_intMarkerSize)
                    Next
                End If
            End Using
        End Sub

        ''' <summary>凡例（系列ごとに線見本＋LegendText、空なら系列名）を横に並べて描きます</summary>
        Private Sub DrawLegend(g As Graphics, objFont As Font, brsText As Brush)
            If Legends.Count = 0 OrElse Series.Count = 0 Then Return
            Dim objLegend As Legend = Legends(0)
            Dim lstText As New List(Of String)
            For Each objSer As Series In Series
                lstText.Add(If(objSer.LegendText = "", objSer.Name, objSer.LegendText))
            Next
            Const c_intSample As Integer = 24
            Dim sngEntryW As Single = 0
            For Each strText In lstText
                sngEntryW = Math.Max(sngEntryW, c_intSample + 8 + g.MeasureString(strText, objFont).Width)
            Next
            Dim rctBox As RectangleF
            ' An automatic legend here is a single row of entries at the top right, and only
            ' Legends(0) is used. The library's default legend is docked to the right edge with
            ' its entries stacked vertically.
            If objLegend.Position.Auto Then
                Dim sngW As Single = sngEntryW * lstText.Count + 8
                rctBox = New RectangleF(Width - sngW - 8, 8, sngW, objFont.GetHeight(g) + 8)
            Else
                rctBox = New RectangleF(objLegend.Position.X * Width / 100, objLegend.Position.Y * Height / 100,
                                        objLegend.Position.Width * Width / 100, objLegend.Position.Height * Height / 100)
            End If
            Dim sngCellW As Single = (rctBox.Width - 4) / lstText.Count
            Dim sngMidY As Single = rctBox.Top + rctBox.Height / 2
            For intI As Integer = 0 To lstText.Count - 1
                Dim objSer As Series = Series(intI)
                Dim sngX As Single = rctBox.Left + 4 + intI * sngCellW
                Using penLine = ToPen(SeriesColor(objSer), objSer.BorderWidth, ChartDashStyle.Solid), brsMarker As New SolidBrush(SeriesColor(objSer))
                    g.DrawLine(penLine, sngX, sngMidY, sngX + c_intSample, sngMidY)
                    If objSer.MarkerStyle = MarkerStyle.Circle Then
                        g.FillEllipse(brsMarker, sngX + c_intSample / 2.0! - c_intMarkerSize / 2.0!, sngMidY - c_intMarkerSize / 2.0!, c_intMarkerSize, c_intMarkerSize)
                    End If
                End Using
                Dim sizText As SizeF = g.MeasureString(lstText(intI), objFont)
                g.DrawString(lstText(intI), objFont, brsText, sngX + c_intSample + 4, sngMidY - sizText.Height / 2)
            Next
        End Sub
    End Class

End Namespace
