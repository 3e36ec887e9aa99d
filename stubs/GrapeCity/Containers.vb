' GrapeCity PlusPak のコンテナ（GrapeCity.Win.Containers）の代替。
' GcTableLayoutContainer は TableLayoutPanel を基底に、列/行の大きさ（既定は割合、SizeType.Absolute でピクセル）、
' セルの背景色・罫線・結合を描画と配置で表す（子コントロールは足さない）。GcRadioGroupBox は GroupBox、
' GcHeadingContainer は見出しで開閉する Panel。

Imports System.Drawing.Drawing2D
Imports GrapeCity.Win.Common

Namespace GrapeCity.Win.Containers

#Region "罫線"
    ''' <summary>罫線の種類。0 は線なし、Double は二重線、5 は破線、6 は点線、13 は太線、その他は細い実線で描く</summary>
    Public Enum LineStyle
        Thin = 1
        [Single] = 2
        [Double] = 3
    End Enum

    Public Class Line
        Public Sub New(enmStyle As LineStyle, clrColor As Color)
            Me.Style = enmStyle
            Me.Color = clrColor
        End Sub
        Public Property Style As LineStyle
        Public Property Color As Color
    End Class

    Public Class Border
        Public Property Top As Line
        Public Property Bottom As Line
        Public Property Left As Line
        Public Property Right As Line
    End Class
#End Region

#Region "列・行・セル"
    ''' <summary>列と行の共通部分。値が変わると持ち主の配置と描画をやり直す</summary>
    Public MustInherit Class TableItem
        Friend m_ctlOwner As GcTableLayoutContainer
        Private m_clrBack As Color = Color.Empty

        Public Property BackColor As Color
            Get
                Return m_clrBack
            End Get
            Set(value As Color)
                m_clrBack = value
                If m_ctlOwner IsNot Nothing Then m_ctlOwner.Invalidate()
            End Set
        End Property

        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(bPerformLayout As Boolean)
        End Sub

        Protected Sub NotifyOwner()
            If m_ctlOwner IsNot Nothing Then m_ctlOwner.ApplyStyles()
        End Sub
    End Class

    ''' <summary>列。Width は割合（未設定は残りを等分）</summary>
    Public Class TableColumn
        Inherits TableItem
        Private m_sWidth As Single = -1

        Public Property Width As Single
            Get
                Return m_sWidth
            End Get
            Set(value As Single)
                m_sWidth = value
                NotifyOwner()
            End Set
        End Property
    End Class

    ''' <summary>行。Height は割合、SizeType が Absolute ならピクセル</summary>
    Public Class TableRow
        Inherits TableItem
        Private m_sHeight As Single = -1
        Private m_enmSizeType As SizeType = SizeType.Percent

        Public Property Height As Single
            Get
                Return m_sHeight
            End Get
            Set(value As Single)
                m_sHeight = value
                NotifyOwner()
            End Set
        End Property

        Public Property SizeType As SizeType
            Get
                Return m_enmSizeType
            End Get
            Set(value As SizeType)
                m_enmSizeType = value
                NotifyOwner()
            End Set
        End Property
    End Class

    ''' <summary>セルの位置（列, 行）</summary>
    Public Class CellPosition
        Public Sub New()
        End Sub
        Public Sub New(nColumn As Integer, nRow As Integer)
            Me.Column = nColumn
            Me.Row = nRow
        End Sub
        Public Property Column As Integer
        Public Property Row As Integer
    End Class

    ''' <summary>セルの設定（結合・背景色・罫線）</summary>
    Public Class CellInfo
        ''' <summary>
        ''' In this stub the pattern and gradient arguments are ignored and the background image and
        ''' bevel are stored but never painted; the library draws them in the cell.
        ''' </summary>
        Public Sub New(objPosition As CellPosition, nColumnSpan As Integer, nRowSpan As Integer, clrBack As Color, objBorder As Border,
                       objBackgroundImage As Image, objPattern As Object, objGradient As Object, enmImageLayout As ImageLayout, objBevel As Bevel)
            Me.Position = objPosition
            Me.ColumnSpan = Math.Max(1, nColumnSpan)
            Me.RowSpan = Math.Max(1, nRowSpan)
            Me.BackColor = clrBack
            Me.Border = objBorder
            Me.BackgroundImage = objBackgroundImage
            Me.BackgroundImageLayout = enmImageLayout
            Me.Bevel = objBevel
        End Sub

        Public Sub New(objPosition As CellPosition, clrBack As Color, objBorder As Border,
                       objBackgroundImage As Image, objPattern As Object, objGradient As Object, enmImageLayout As ImageLayout, objBevel As Bevel)
            Me.New(objPosition, 1, 1, clrBack, objBorder, objBackgroundImage, objPattern, objGradient, enmImageLayout, objBevel)
        End Sub

        Public Property Position As CellPosition
        Public Property ColumnSpan As Integer
        Public Property RowSpan As Integer
        Public Property BackColor As Color
        Public Property Border As Border
        Public Property BackgroundImage As Image
        Public Property BackgroundImageLayout As ImageLayout
        Public Property Bevel As Bevel
    End Class
#End Region

#Region "GcTableLayoutContainer"
    ''' <summary>
    ''' 表形式のコンテナ。Columns / Rows の追加・変更で ColumnCount / RowCount とスタイルを合わせ、
    ''' CellInfos の結合を子コントロールの ColumnSpan / RowSpan に、背景色と罫線を描画に反映する。
    ''' </summary>
    Public Class GcTableLayoutContainer
        Inherits TableLayoutPanel
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly m_colColumns As GcItemCollection(Of TableColumn)
        Private ReadOnly m_colRows As GcItemCollection(Of TableRow)
        Private ReadOnly m_colCellInfos As GcItemCollection(Of CellInfo)

        Public Sub New()
            MyBase.New()
            m_colColumns = New GcItemCollection(Of TableColumn)(Sub(c As TableColumn) c.m_ctlOwner = Me, AddressOf ApplyStyles)
            m_colRows = New GcItemCollection(Of TableRow)(Sub(r As TableRow) r.m_ctlOwner = Me, AddressOf ApplyStyles)
            m_colCellInfos = New GcItemCollection(Of CellInfo)(Nothing, AddressOf CellInfosChanged)
            Me.SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Columns As GcItemCollection(Of TableColumn)
            Get
                Return m_colColumns
            End Get
        End Property

        Public ReadOnly Property Rows As GcItemCollection(Of TableRow)
            Get
                Return m_colRows
            End Get
        End Property

        Public ReadOnly Property CellInfos As GcItemCollection(Of CellInfo)
            Get
                Return m_colCellInfos
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            ApplyStyles()
        End Sub

        ''' <summary>未設定（負）の割合に残りを等分し、割合の合計を 100 にそろえる</summary>
        Private Shared Function NormalizePercent(lstVal As List(Of Single)) As List(Of Single)
            Dim sSum As Single = 0
            Dim nUnset As Integer = 0
            For Each s As Single In lstVal
                If s < 0 Then nUnset += 1 Else sSum += s
            Next
            Dim sFill As Single = If(nUnset = 0, 0, If(sSum < 100, (100 - sSum) / nUnset, If(lstVal.Count > nUnset, sSum / (lstVal.Count - nUnset), 10)))
            Dim lstRet As New List(Of Single)
            Dim sTotal As Single = sSum + sFill * nUnset
            For Each s As Single In lstVal
                Dim sVal As Single = If(s < 0, sFill, s)
                lstRet.Add(If(sTotal > 0, sVal * 100 / sTotal, 100.0F / lstVal.Count))
            Next
            Return lstRet
        End Function

        Friend Sub ApplyStyles()
            If m_colColumns Is Nothing OrElse m_colRows Is Nothing Then Exit Sub
            Me.SuspendLayout()
            Try
                Me.ColumnStyles.Clear()
                Me.RowStyles.Clear()
                Me.ColumnCount = m_colColumns.Count
                Me.RowCount = m_colRows.Count

                Dim lstWidth As New List(Of Single)
                For Each c As TableColumn In m_colColumns
                    lstWidth.Add(c.Width)
                Next
                For Each s As Single In NormalizePercent(lstWidth)
                    Me.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, s))
                Next

                Dim lstHeight As New List(Of Single)
                For Each r As TableRow In m_colRows
                    If r.SizeType = SizeType.Percent Then lstHeight.Add(r.Height)
                Next
                Dim lstPercent As List(Of Single) = NormalizePercent(lstHeight)
                Dim nPercentIdx As Integer = 0
                For Each r As TableRow In m_colRows
                    Select Case r.SizeType
                        Case SizeType.Percent
                            Me.RowStyles.Add(New RowStyle(SizeType.Percent, lstPercent(nPercentIdx)))
                            nPercentIdx += 1
                        Case SizeType.Absolute
                            Me.RowStyles.Add(New RowStyle(SizeType.Absolute, Math.Max(0, r.Height)))
                        Case Else
                            Me.RowStyles.Add(New RowStyle(SizeType.AutoSize))
                    End Select
                Next
            Finally
                Me.ResumeLayout(True)
            End Try
            Me.Invalidate()
        End Sub

        Private Sub CellInfosChanged()
            Me.PerformLayout()
            Me.Invalidate()
        End Sub

        Private Function FindCellInfo(nCol As Integer, nRow As Integer) As CellInfo
            For Each ci As CellInfo In m_colCellInfos
                If ci.Position IsNot Nothing AndAlso ci.Position.Column = nCol AndAlso ci.Position.Row = nRow Then Return ci
            Next
            Return Nothing
        End Function

        ''' <summary>結合セルに置かれた子コントロールへ ColumnSpan / RowSpan を付ける</summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            If m_colCellInfos IsNot Nothing AndAlso m_colCellInfos.Count > 0 Then
                For Each ctl As Control In Me.Controls
                    Dim ci As CellInfo = FindCellInfo(Me.GetColumn(ctl), Me.GetRow(ctl))
                    If ci Is Nothing Then Continue For
                    If Me.GetColumnSpan(ctl) <> ci.ColumnSpan Then Me.SetColumnSpan(ctl, ci.ColumnSpan)
                    If Me.GetRowSpan(ctl) <> ci.RowSpan Then Me.SetRowSpan(ctl, ci.RowSpan)
                Next
            End If
            MyBase.OnLayout(levent)
        End Sub

        ''' <summary>列・行・セルの背景色と、セルの罫線を描く</summary>
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If m_colColumns Is Nothing Then Exit Sub
            Dim arrW() As Integer = Me.GetColumnWidths()
            Dim arrH() As Integer = Me.GetRowHeights()
            If arrW Is Nothing OrElse arrH Is Nothing OrElse arrW.Length = 0 OrElse arrH.Length = 0 Then Exit Sub
            Dim arrX(arrW.Length) As Integer
            Dim arrY(arrH.Length) As Integer
            arrX(0) = Me.DisplayRectangle.Left
            arrY(0) = Me.DisplayRectangle.Top
            For i As Integer = 0 To arrW.Length - 1
                arrX(i + 1) = arrX(i) + arrW(i)
            Next
            For i As Integer = 0 To arrH.Length - 1
                arrY(i + 1) = arrY(i) + arrH(i)
            Next
            Dim g As Graphics = e.Graphics

            For i As Integer = 0 To Math.Min(arrW.Length, m_colColumns.Count) - 1
                FillRect(g, m_colColumns(i).BackColor, Rectangle.FromLTRB(arrX(i), arrY(0), arrX(i + 1), arrY(arrH.Length)))
            Next
            For i As Integer = 0 To Math.Min(arrH.Length, m_colRows.Count) - 1
                FillRect(g, m_colRows(i).BackColor, Rectangle.FromLTRB(arrX(0), arrY(i), arrX(arrW.Length), arrY(i + 1)))
            Next
            For Each ci As CellInfo In m_colCellInfos
                If ci.Position Is Nothing Then Continue For
                Dim nC As Integer = ci.Position.Column
                Dim nR As Integer = ci.Position.Row
                If nC < 0 OrElse nR < 0 OrElse nC >= arrW.Length OrElse nR >= arrH.Length Then Continue For
                Dim rc As Rectangle = Rectangle.FromLTRB(arrX(nC), arrY(nR),
                                                         arrX(Math.Min(arrW.Length, nC + ci.ColumnSpan)),
                                                         arrY(Math.Min(arrH.Length, nR + ci.RowSpan)))
                FillRect(g, ci.BackColor, rc)
                If ci.Border IsNot Nothing Then
                    DrawBorderLine(g, ci.Border.Top, rc.Left, rc.Top, rc.Right - 1, rc.Top, 0, 1)
                    DrawBorderLine(g, ci.Border.Bottom, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1, 0, -1)
                    DrawBorderLine(g, ci.Border.Left, rc.Left, rc.Top, rc.Left, rc.Bottom - 1, 1, 0)
                    DrawBorderLine(g, ci.Border.Right, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1, -1, 0)
                End If
            Next
        End Sub

        Private Shared Sub FillRect(g As Graphics, clr As Color, rc As Rectangle)
            If clr.IsEmpty OrElse clr.A = 0 Then Exit Sub
            Using br As New SolidBrush(clr)
                g.FillRectangle(br, rc)
            End Using
        End Sub

        ''' <summary>罫線を1本描く（dx, dy は二重線の2本目をずらす内側の向き）</summary>
        Private Shared Sub DrawBorderLine(g As Graphics, ln As Line, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer,
                                          dx As Integer, dy As Integer)
            If ln Is Nothing OrElse CInt(ln.Style) = 0 OrElse ln.Color.IsEmpty Then Exit Sub
            Using pen As New Pen(ln.Color, 1)
                Select Case CInt(ln.Style)
                    Case 5 : pen.DashStyle = DashStyle.Dash
                    Case 6 : pen.DashStyle = DashStyle.Dot
                    Case 13 : pen.Width = 2
                End Select
                g.DrawLine(pen, x1, y1, x2, y2)
                If ln.Style = LineStyle.Double Then g.DrawLine(pen, x1 + dx * 2, y1 + dy * 2, x2 + dx * 2, y2 + dy * 2)
            End Using
        End Sub
    End Class
#End Region

#Region "GcRadioGroupBox"
    ''' <summary>ラジオボタンの項目（コントロールではない）。Checked = True で同じグループの他の項目は外れる</summary>
    Public Class RadioButtonItem
        Friend m_ctlOwner As GcRadioGroupBox
        Private m_bChecked As Boolean
        Private m_strText As String = ""
        Private m_ptLocation As Point

        Public Property Name As String = ""

        Public Property Checked As Boolean
            Get
                Return m_bChecked
            End Get
            Set(value As Boolean)
                m_bChecked = value
                If m_ctlOwner IsNot Nothing Then m_ctlOwner.ItemCheckedChanged(Me)
            End Set
        End Property

        Public Property Text As String
            Get
                Return m_strText
            End Get
            Set(value As String)
                m_strText = If(value, "")
                If m_ctlOwner IsNot Nothing Then m_ctlOwner.RebuildButtons()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return m_ptLocation
            End Get
            Set(value As Point)
                m_ptLocation = value
                If m_ctlOwner IsNot Nothing Then m_ctlOwner.RebuildButtons()
            End Set
        End Property

        Friend Sub SetCheckedSilently(bChecked As Boolean)
            m_bChecked = bChecked
        End Sub
    End Class

    ''' <summary>GcRadioGroupBox.Items。名前でも引ける</summary>
    Public Class RadioButtonItemCollection
        Inherits GcItemCollection(Of RadioButtonItem)

        Friend Sub New(ctlOwner As GcRadioGroupBox)
            MyBase.New(Sub(item As RadioButtonItem) ctlOwner.ItemAdded(item), AddressOf ctlOwner.RebuildButtons)
        End Sub

        Default Public Overloads ReadOnly Property Item(strName As String) As RadioButtonItem
            Get
                For Each rbi As RadioButtonItem In Me
                    If rbi.Name = strName Then Return rbi
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>GcRadioGroupBox.LayoutSettings（位置の指定がない項目を並べる向き）</summary>
    Public Class RadioGroupLayoutSettings
        Friend m_ctlOwner As GcRadioGroupBox
        Private m_enmOrientation As Orientation = Orientation.Vertical

        Public Property Orientation As Orientation
            Get
                Return m_enmOrientation
            End Get
            Set(value As Orientation)
                m_enmOrientation = value
                If m_ctlOwner IsNot Nothing Then m_ctlOwner.RebuildButtons()
            End Set
        End Property
    End Class

    ''' <summary>ラジオボタンのグループ。項目ごとに RadioButton を置き、押された項目を選んでから ItemClick を起こす</summary>
    Public Class GcRadioGroupBox
        Inherits GroupBox
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly m_colItems As RadioButtonItemCollection
        Private ReadOnly m_objLayout As New RadioGroupLayoutSettings
        Private ReadOnly m_lstButtons As New List(Of RadioButton)

        Public Event ItemClick As EventHandler

        Public Sub New()
            MyBase.New()
            m_colItems = New RadioButtonItemCollection(Me)
            m_objLayout.m_ctlOwner = Me
        End Sub

        Public ReadOnly Property Items As RadioButtonItemCollection
            Get
                Return m_colItems
            End Get
        End Property

        Public ReadOnly Property LayoutSettings As RadioGroupLayoutSettings
            Get
                Return m_objLayout
            End Get
        End Property

        Public Property DisabledForeColor As Color

        Public Property CheckedItem As RadioButtonItem
            Get
                For Each rbi As RadioButtonItem In m_colItems
                    If rbi.Checked Then Return rbi
                Next
                Return Nothing
            End Get
            Set(value As RadioButtonItem)
                If value IsNot Nothing Then value.Checked = True
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Friend Sub ItemAdded(item As RadioButtonItem)
            item.m_ctlOwner = Me
            If item.Checked Then ItemCheckedChanged(item)
        End Sub

        Friend Sub ItemCheckedChanged(item As RadioButtonItem)
            If item.Checked Then
                For Each rbi As RadioButtonItem In m_colItems
                    If rbi IsNot item Then rbi.SetCheckedSilently(False)
                Next
            End If
            SyncButtons()
        End Sub

        Private Sub SyncButtons()
            For i As Integer = 0 To Math.Min(m_lstButtons.Count, m_colItems.Count) - 1
                m_lstButtons(i).Checked = m_colItems(i).Checked
            Next
        End Sub

        Friend Sub RebuildButtons()
            If m_lstButtons Is Nothing Then Exit Sub
            For Each rb As RadioButton In m_lstButtons
                Me.Controls.Remove(rb)
                rb.Dispose()
            Next
            m_lstButtons.Clear()
            Dim ptOrigin As Point = Me.DisplayRectangle.Location
            Dim ptNext As Point = Point.Empty
            For Each rbi As RadioButtonItem In m_colItems
                Dim pt As Point = If(rbi.Location.IsEmpty, ptNext, rbi.Location)
                Dim szText As Size = TextRenderer.MeasureText(rbi.Text, Me.Font)
                Dim rb As New RadioButton With {.Text = rbi.Text, .AutoSize = False, .AutoCheck = False, .Checked = rbi.Checked,
                                                .Size = New Size(szText.Width + 22, Math.Max(szText.Height, 16) + 4),
                                                .Location = New Point(ptOrigin.X + pt.X, ptOrigin.Y + pt.Y)}
                AddHandler rb.Click, Sub(sender As Object, e As EventArgs)
                                         rbi.Checked = True
                                         RaiseEvent ItemClick(Me, EventArgs.Empty)
                                     End Sub
                m_lstButtons.Add(rb)
                Me.Controls.Add(rb)
                ptNext = If(m_objLayout.Orientation = Orientation.Vertical,
                            New Point(pt.X, pt.Y + rb.Height), New Point(pt.X + rb.Width, pt.Y))
            Next
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            RebuildButtons()
        End Sub
    End Class
#End Region

#Region "GcHeadingContainer"
    Public Enum HeadingContainerTemplate
        TemplateOne = 0
        TemplateTwo = 1
    End Enum

    ''' <summary>
    ''' 見出し付きの開閉パネル。見出しをクリックすると開閉し、IsExpanded が変わるたびに
    ''' （コードからの代入でも）IsExpandedChanged を起こす。閉じると見出しの高さになる。
    ''' </summary>
    Public Class GcHeadingContainer
        Inherits Panel

        Private ReadOnly m_pnlInner As Panel
        Private m_bExpanded As Boolean = True
        Private m_nExpandedHeight As Integer

        Public Event IsExpandedChanged As EventHandler

        Public Sub New()
            MyBase.New()
            Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            m_pnlInner = New Panel With {.Dock = DockStyle.Fill}
            Me.Controls.Add(m_pnlInner)
            UpdateHeader()
        End Sub

        Public ReadOnly Property Panel As Panel
            Get
                Return m_pnlInner
            End Get
        End Property

        Public Property Template As HeadingContainerTemplate

        Public Property DesignSize As Size

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return Me.Font.Height + 8
            End Get
        End Property

        Public Property IsExpanded As Boolean
            Get
                Return m_bExpanded
            End Get
            Set(value As Boolean)
                If value = m_bExpanded Then Exit Property
                m_bExpanded = value
                If value Then
                    m_pnlInner.Visible = True
                    Me.Height = If(m_nExpandedHeight > HeaderHeight, m_nExpandedHeight, Math.Max(DesignSize.Height, HeaderHeight))
                Else
                    m_nExpandedHeight = Me.Height
                    m_pnlInner.Visible = False
                    Me.Height = HeaderHeight
                End If
                Me.Invalidate()
                RaiseEvent IsExpandedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub UpdateHeader()
            Me.Padding = New Padding(0, HeaderHeight, 0, 0)
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            UpdateHeader()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button = MouseButtons.Left AndAlso e.Y < HeaderHeight Then IsExpanded = Not IsExpanded
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim rcHeader As New Rectangle(0, 0, Me.Width, HeaderHeight)
            Using br As New SolidBrush(SystemColors.ControlLight)
                e.Graphics.FillRectangle(br, rcHeader)
            End Using
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Me.Width, HeaderHeight - 1)
            Dim strMark As String = If(m_bExpanded, "▼ ", "▶ ")
            TextRenderer.DrawText(e.Graphics, strMark & Me.Text, Me.Font, New Rectangle(6, 0, Me.Width - 6, HeaderHeight), Me.ForeColor,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Class
#End Region

End Namespace
