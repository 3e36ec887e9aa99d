' GrapeCity ActiveReports（セクションレポートと Windows フォーム用ビューアー）の代替。
' レポートは名前付きセクション（PageHeader / Detail / PageFooter）にコントロール（TextBox / Label / Line / Picture、
' 位置と大きさはインチ）を並べたもので、Run() が DataSource の行ごとに Detail を並べてページを作り、
' Viewer.LoadDocument がそのページを画面に描く（印刷はしない）。

Imports System.Drawing.Drawing2D
Imports GrapeCity.ActiveReports.SectionReportModel

Namespace GrapeCity.ActiveReports

    Public Enum PageOrientation
        Portrait = 0
        Landscape = 1
    End Enum

    ''' <summary>余白（インチ）</summary>
    Public Class PageMargins
        Public Property Top As Single = 0.5F
        Public Property Bottom As Single = 0.5F
        Public Property Left As Single = 0.5F
        Public Property Right As Single = 0.5F
    End Class

    ''' <summary>用紙（既定は A4 縦、インチ）</summary>
    Public Class PageSettings
        Public Property Orientation As PageOrientation = PageOrientation.Portrait
        Public Property PaperWidth As Single = 8.27F
        Public Property PaperHeight As Single = 11.69F
        Public ReadOnly Property Margins As New PageMargins
    End Class

    ''' <summary>Fields("列名").Value で今の行の値を読む</summary>
    Public Class Field
        Private ReadOnly m_rptOwner As SectionReport
        Friend Sub New(rptOwner As SectionReport, strName As String)
            m_rptOwner = rptOwner
            Me.Name = strName
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
            Get
                Return m_rptOwner.GetFieldValue(Name)
            End Get
        End Property
    End Class

    Public Class FieldCollection
        Private ReadOnly m_rptOwner As SectionReport
        Friend Sub New(rptOwner As SectionReport)
            m_rptOwner = rptOwner
        End Sub
        Default Public ReadOnly Property Item(strName As String) As Field
            Get
                Return New Field(m_rptOwner, strName)
            End Get
        End Property
    End Class

    ''' <summary>Sections。名前（"Detail" など）でも番号でも引ける</summary>
    Public Class SectionCollection
        Inherits System.Collections.ObjectModel.Collection(Of Section)

        Public Sub AddRange(arrSections() As Section)
            For Each sec As Section In arrSections
                Add(sec)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(strName As String) As Section
            Get
                For Each sec As Section In Me
                    If String.Equals(sec.Name, strName, StringComparison.OrdinalIgnoreCase) Then Return sec
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>Run() が作ったページ（大きさはインチ）</summary>
    Public Class ReportPage
        Friend ReadOnly m_lstItems As New List(Of PageItem)
        Friend Sub New(sWidth As Single, sHeight As Single)
            Me.Width = sWidth
            Me.Height = sHeight
        End Sub
        Public ReadOnly Property Width As Single
        Public ReadOnly Property Height As Single

        ''' <summary>1 インチ = sDpi ピクセルで描く</summary>
        Public Sub Draw(g As Graphics, sDpi As Single)
            For Each item As PageItem In m_lstItems
                item.Draw(g, sDpi)
            Next
        End Sub
    End Class

    Public Class SectionDocument
        Public ReadOnly Property Pages As New List(Of ReportPage)
    End Class

    ''' <summary>
    ''' セクションレポート。派生クラスのコンストラクタでセクションとコントロールを作って Sections に加え、
    ''' DataSource を設定する。Run() でページを作る（Viewer.LoadDocument はページが無ければ Run() を呼ぶ）。
    ''' </summary>
    Public Class SectionReport
        Inherits System.ComponentModel.Component

        Private m_lstRows As IList
        Private m_nRowIndex As Integer = -1
        Private m_nPageNumber As Integer
        Private m_pgCurrent As ReportPage
        Private m_sY As Single
        Private m_sBottom As Single
        Private m_bPageHasDetail As Boolean

        Public Sub New()
            MyBase.New()
            Me.Name = Me.GetType().Name
            Me.Fields = New FieldCollection(Me)
        End Sub

        Public Property Name As String
        Public ReadOnly Property Sections As New SectionCollection
        ''' <summary>DataTable / DataView / DataSet（先頭の表）/ 任意のリスト。Nothing なら Detail を1回だけ出す</summary>
        Public Property DataSource As Object
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Document As New SectionDocument
        Public ReadOnly Property Fields As FieldCollection

        ''' <summary>作成中のページ番号（1 から）</summary>
        Public ReadOnly Property PageNumber As Integer
            Get
                Return m_nPageNumber
            End Get
        End Property

        Private Function FindSection(Of T As Section)() As T
            For Each sec As Section In Sections
                If TypeOf sec Is T AndAlso sec.Visible Then Return CType(sec, T)
            Next
            Return Nothing
        End Function

        ''' <summary>ページを作る。行ごとに Detail の Format を起こしてから描き、入り切らなければ改ページする</summary>
        Public Sub Run()
            Document.Pages.Clear()
            m_lstRows = GetRows()
            Dim secHeader As PageHeader = FindSection(Of PageHeader)()
            Dim secDetail As Detail = FindSection(Of Detail)()
            Dim secFooter As PageFooter = FindSection(Of PageFooter)()
            Dim nRowCount As Integer = If(m_lstRows Is Nothing, 1, m_lstRows.Count)
            Dim sFooterHeight As Single = If(secFooter Is Nothing, 0, secFooter.Height)

            m_nPageNumber = 0
            m_nRowIndex = 0
            m_sBottom = PaperSize().Height - PageSettings.Margins.Bottom - sFooterHeight
            StartPage(secHeader)
            If secDetail IsNot Nothing Then
                For i As Integer = 0 To nRowCount - 1
                    If m_bPageHasDetail AndAlso m_sY + secDetail.Height > m_sBottom Then
                        m_nRowIndex = i - 1
                        EndPage(secFooter)
                        m_nRowIndex = i
                        StartPage(secHeader)
                    End If
                    m_nRowIndex = i
                    secDetail.RaiseFormat()
                    RenderSection(secDetail, m_sY)
                    ' Each Detail takes exactly its Height here, and sections have no CanGrow, so
                    ' long text is cut with an ellipsis instead of growing the section as
                    ' ActiveReports can.
                    m_sY += secDetail.Height
                    m_bPageHasDetail = True
                Next
                m_nRowIndex = nRowCount - 1
            End If
            EndPage(secFooter)

            Dim strCount As String = Document.Pages.Count.ToString()
            For Each pg As ReportPage In Document.Pages
                For Each item As PageItem In pg.m_lstItems
                    If TypeOf item Is TextItem Then
                        CType(item, TextItem).Text = CType(item, TextItem).Text.Replace("{PageCount}", strCount)
                    End If
                Next
            Next
        End Sub

        Private Function PaperSize() As SizeF
            If PageSettings.Orientation = PageOrientation.Landscape Then
                Return New SizeF(PageSettings.PaperHeight, PageSettings.PaperWidth)
            End If
            Return New SizeF(PageSettings.PaperWidth, PageSettings.PaperHeight)
        End Function

        Private Sub StartPage(secHeader As PageHeader)
            Dim sz As SizeF = PaperSize()
            m_pgCurrent = New ReportPage(sz.Width, sz.Height)
            Document.Pages.Add(m_pgCurrent)
            m_nPageNumber = Document.Pages.Count
            m_bPageHasDetail = False
            m_sY = PageSettings.Margins.Top
            If secHeader IsNot Nothing Then
                secHeader.RaiseFormat()
                RenderSection(secHeader, m_sY)
                m_sY += secHeader.Height
            End If
        End Sub

        Private Sub EndPage(secFooter As PageFooter)
            If secFooter IsNot Nothing Then
                secFooter.RaiseFormat()
                RenderSection(secFooter, m_sBottom)
            End If
        End Sub

        Private Sub RenderSection(sec As Section, sSecTop As Single)
            If Not sec.Visible Then Exit Sub
            Dim sLeft As Single = PageSettings.Margins.Left
            If Not sec.BackColor.IsEmpty Then
                m_pgCurrent.m_lstItems.Add(New TextItem With {.Bounds = New RectangleF(sLeft, sSecTop, PaperSize().Width - sLeft - PageSettings.Margins.Right, sec.Height),
                                                              .BackColor = sec.BackColor, .Text = ""})
            End If
            For Each ctl As ARControl In sec.Controls
                If Not ctl.Visible Then Continue For
                Dim item As PageItem = ctl.MakeItem(Me, sLeft, sSecTop)
                If item IsNot Nothing Then m_pgCurrent.m_lstItems.Add(item)
            Next
        End Sub

        Private Function GetRows() As IList
            If DataSource Is Nothing Then Return Nothing
            If TypeOf DataSource Is DataTable Then Return CType(DataSource, DataTable).DefaultView
            If TypeOf DataSource Is DataSet Then
                Dim ds As DataSet = CType(DataSource, DataSet)
                Return If(ds.Tables.Count = 0, New List(Of Object), CType(ds.Tables(0).DefaultView, IList))
            End If
            If TypeOf DataSource Is IList Then Return CType(DataSource, IList)
            Dim lst As New List(Of Object)
            If TypeOf DataSource Is IEnumerable AndAlso Not TypeOf DataSource Is String Then
                For Each obj As Object In CType(DataSource, IEnumerable)
                    lst.Add(obj)
                Next
            Else
                lst.Add(DataSource)
            End If
            Return lst
        End Function

        ''' <summary>今の行の列（またはプロパティ）の値。無い・DBNull は Nothing</summary>
        Friend Function GetFieldValue(strName As String) As Object
            If m_lstRows Is Nothing OrElse m_nRowIndex < 0 OrElse m_nRowIndex >= m_lstRows.Count Then Return Nothing
            Dim objRow As Object = m_lstRows(m_nRowIndex)
            Dim objVal As Object = Nothing
            If TypeOf objRow Is DataRowView Then objRow = CType(objRow, DataRowView).Row
            If TypeOf objRow Is DataRow Then
                Dim dr As DataRow = CType(objRow, DataRow)
                If dr.Table.Columns.Contains(strName) Then objVal = dr(strName)
            ElseIf TypeOf objRow Is IDictionary Then
                objVal = CType(objRow, IDictionary)(strName)
            ElseIf objRow IsNot Nothing Then
                Dim flg As Reflection.BindingFlags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase
                Dim pi As Reflection.PropertyInfo = objRow.GetType().GetProperty(strName, flg)
                If pi IsNot Nothing Then
                    objVal = pi.GetValue(objRow, Nothing)
                Else
                    Dim fi As Reflection.FieldInfo = objRow.GetType().GetField(strName, flg)
                    If fi IsNot Nothing Then objVal = fi.GetValue(objRow)
                End If
            End If
            Return If(TypeOf objVal Is DBNull, Nothing, objVal)
        End Function
    End Class

#Region "ページに描く要素"
    Friend MustInherit Class PageItem
        Public Bounds As RectangleF

        Friend MustOverride Sub Draw(g As Graphics, sDpi As Single)

        Protected Shared Function ToPixel(rc As RectangleF, sDpi As Single) As RectangleF
            Return New RectangleF(rc.X * sDpi, rc.Y * sDpi, rc.Width * sDpi, rc.Height * sDpi)
        End Function
    End Class

    Friend Class TextItem
        Inherits PageItem
        Public Text As String = ""
        Public Font As Font
        Public ForeColor As Color = Color.Black
        Public BackColor As Color = Color.Empty
        Public Alignment As TextAlignment
        Public VerticalAlignment As VerticalTextAlignment
        Public WordWrap As Boolean = True

        Friend Overrides Sub Draw(g As Graphics, sDpi As Single)
            Dim rc As RectangleF = ToPixel(Bounds, sDpi)
            If Not BackColor.IsEmpty AndAlso BackColor.A > 0 Then
                Using br As New SolidBrush(BackColor)
                    g.FillRectangle(br, rc)
                End Using
            End If
            If String.IsNullOrEmpty(Text) OrElse Font Is Nothing Then Exit Sub
            Using fnt As New Font(Font.FontFamily, Font.SizeInPoints * sDpi / 72.0F, Font.Style, GraphicsUnit.Pixel),
                  br As New SolidBrush(ForeColor),
                  sf As New StringFormat
                sf.Alignment = CType(Alignment, StringAlignment)
                sf.LineAlignment = CType(VerticalAlignment, StringAlignment)
                sf.Trimming = StringTrimming.EllipsisCharacter
                If Not WordWrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                g.DrawString(Text, fnt, br, rc, sf)
            End Using
        End Sub
    End Class

    Friend Class LineItem
        Inherits PageItem
        Public X1, Y1, X2, Y2 As Single
        Public Color As Color = Color.Black
        Public Weight As Single = 1
        Public Style As SectionReportModel.LineStyle

        Friend Overrides Sub Draw(g As Graphics, sDpi As Single)
            Using pen As New Pen(Color, Math.Max(1.0F, Weight * sDpi / 96.0F))
                Select Case Style
                    Case SectionReportModel.LineStyle.Dash : pen.DashStyle = DashStyle.Dash
                    Case SectionReportModel.LineStyle.Dot : pen.DashStyle = DashStyle.Dot
                    Case SectionReportModel.LineStyle.DashDot : pen.DashStyle = DashStyle.DashDot
                    Case SectionReportModel.LineStyle.DashDotDot : pen.DashStyle = DashStyle.DashDotDot
                End Select
                g.DrawLine(pen, X1 * sDpi, Y1 * sDpi, X2 * sDpi, Y2 * sDpi)
            End Using
        End Sub
    End Class

    Friend Class ImageItem
        Inherits PageItem
        Public Image As Image
        Public SizeMode As PictureSizeMode

        Friend Overrides Sub Draw(g As Graphics, sDpi As Single)
            If Image Is Nothing Then Exit Sub
            Dim rc As RectangleF = ToPixel(Bounds, sDpi)
            Select Case SizeMode
                Case PictureSizeMode.Stretch
                    g.DrawImage(Image, rc)
                Case PictureSizeMode.Zoom
                    Dim sRate As Single = Math.Min(rc.Width / Image.Width, rc.Height / Image.Height)
                    Dim sW As Single = Image.Width * sRate
                    Dim sH As Single = Image.Height * sRate
                    g.DrawImage(Image, rc.X + (rc.Width - sW) / 2, rc.Y + (rc.Height - sH) / 2, sW, sH)
                Case Else
                    Dim stt As GraphicsState = g.Save()
                    g.SetClip(rc)
                    g.DrawImage(Image, rc.X, rc.Y, Image.Width * sDpi / Image.HorizontalResolution, Image.Height * sDpi / Image.VerticalResolution)
                    g.Restore(stt)
            End Select
        End Sub
    End Class
#End Region

End Namespace

Namespace GrapeCity.ActiveReports.SectionReportModel

    Public Enum LineStyle
        Solid = 0
        Dash = 1
        Dot = 2
        DashDot = 3
        DashDotDot = 4
    End Enum

    Public Enum TextAlignment
        Left = 0
        Center = 1
        Right = 2
    End Enum

    Public Enum VerticalTextAlignment
        Top = 0
        Middle = 1
        Bottom = 2
    End Enum

    ''' <summary>Clip = 原寸で切り取り、Stretch = 枠に合わせて伸縮、Zoom = 縦横比を保って枠に収める</summary>
    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
    End Enum

    ''' <summary>レポートのコントロール。位置と大きさはセクション左上からのインチ</summary>
    Public MustInherit Class ARControl
        Public Property Name As String = ""
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True

        Protected Function BoundsAt(sX As Single, sY As Single) As RectangleF
            Return New RectangleF(sX + Left, sY + Top, Width, Height)
        End Function

        Friend MustOverride Function MakeItem(rpt As SectionReport, sX As Single, sY As Single) As PageItem
    End Class

    ''' <summary>固定の文字</summary>
    Public Class Label
        Inherits ARControl
        Public Property Text As String = ""
        Public Property Font As Font = New Font("MS UI Gothic", 9.0F)
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Empty
        Public Property Alignment As TextAlignment
        Public Property VerticalAlignment As VerticalTextAlignment
        Public Property WordWrap As Boolean = True

        Friend Overrides Function MakeItem(rpt As SectionReport, sX As Single, sY As Single) As PageItem
            Return New TextItem With {.Bounds = BoundsAt(sX, sY), .Text = If(Text, "").Replace("{PageNumber}", rpt.PageNumber.ToString()),
                                      .Font = Font, .ForeColor = ForeColor, .BackColor = BackColor,
                                      .Alignment = Alignment, .VerticalAlignment = VerticalAlignment, .WordWrap = WordWrap}
        End Function
    End Class

    ''' <summary>DataField の列の値（空なら Text）を OutputFormat で書式化して出す文字</summary>
    Public Class TextBox
        Inherits Label
        Public Property DataField As String = ""
        Public Property OutputFormat As String = ""

        Friend Overrides Function MakeItem(rpt As SectionReport, sX As Single, sY As Single) As PageItem
            Dim item As TextItem = CType(MyBase.MakeItem(rpt, sX, sY), TextItem)
            If Not String.IsNullOrEmpty(DataField) Then
                Dim objVal As Object = rpt.GetFieldValue(DataField)
                If objVal Is Nothing Then
                    item.Text = ""
                ElseIf OutputFormat <> "" AndAlso TypeOf objVal Is IFormattable Then
                    item.Text = CType(objVal, IFormattable).ToString(OutputFormat, Globalization.CultureInfo.CurrentCulture)
                Else
                    item.Text = objVal.ToString()
                End If
            End If
            Return item
        End Function
    End Class

    ''' <summary>線。X1,Y1 から X2,Y2（セクション左上からのインチ）。すべて 0 なら Left/Top/Width/Height の対角</summary>
    Public Class Line
        Inherits ARControl
        ''' <summary>
        ''' AnchorBottom is stored but never read, and sections never grow in this stub; in
        ''' ActiveReports an anchored line stretches with its section as it grows.
        ''' </summary>
        Public Property AnchorBottom As Boolean
        Public Property LineWeight As Single = 1
        Public Property LineColor As Color = Color.Black
        Public Property LineStyle As LineStyle
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single

        Friend Overrides Function MakeItem(rpt As SectionReport, sX As Single, sY As Single) As PageItem
            Dim item As New LineItem With {.Color = LineColor, .Weight = LineWeight, .Style = LineStyle}
            If X1 = 0 AndAlso X2 = 0 AndAlso Y1 = 0 AndAlso Y2 = 0 Then
                item.X1 = sX + Left : item.Y1 = sY + Top : item.X2 = sX + Left + Width : item.Y2 = sY + Top + Height
            Else
                item.X1 = sX + X1 : item.Y1 = sY + Y1 : item.X2 = sX + X2 : item.Y2 = sY + Y2
            End If
            Return item
        End Function
    End Class

    ''' <summary>画像。DataField があればその列の Image（または画像の Byte()）、なければ Image</summary>
    Public Class Picture
        Inherits ARControl
        Public Property Image As Image
        Public Property DataField As String = ""
        Public Property SizeMode As PictureSizeMode = PictureSizeMode.Zoom

        Friend Overrides Function MakeItem(rpt As SectionReport, sX As Single, sY As Single) As PageItem
            Dim img As Image = Image
            If Not String.IsNullOrEmpty(DataField) Then
                Dim objVal As Object = rpt.GetFieldValue(DataField)
                If TypeOf objVal Is Image Then
                    img = CType(objVal, Image)
                ElseIf TypeOf objVal Is Byte() Then
                    img = Drawing.Image.FromStream(New IO.MemoryStream(CType(objVal, Byte())))
                Else
                    img = Nothing
                End If
            End If
            Return New ImageItem With {.Bounds = BoundsAt(sX, sY), .Image = img, .SizeMode = SizeMode}
        End Function
    End Class

    ''' <summary>セクションのコントロール</summary>
    Public Class ARControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of ARControl)

        Public Sub AddRange(arrControls() As ARControl)
            For Each ctl As ARControl In arrControls
                Add(ctl)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(strName As String) As ARControl
            Get
                For Each ctl As ARControl In Me
                    If ctl.Name = strName Then Return ctl
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>セクション。Height はインチ。Format は描く直前（Detail は行ごと、ヘッダー/フッターはページごと）に起きる</summary>
    Public MustInherit Class Section
        Protected Sub New()
            Me.Name = Me.GetType().Name
        End Sub

        Public Property Name As String
        Public Property Height As Single
        Public Property BackColor As Color = Color.Empty
        Public Property Visible As Boolean = True
        Public ReadOnly Property Controls As New ARControlCollection

        ''' <summary>
        ''' Format is the only event a section raises in this stub; ActiveReports sections also
        ''' raise BeforePrint and AfterPrint.
        ''' </summary>
        Public Event Format As EventHandler

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Viewer.Win

    ''' <summary>サイドバーの各パネル（値を持つだけ）</summary>
    Public Class SidebarPanel
        Public Property ContextMenu As ContextMenu
        Public Property Text As String = ""
        Public Property Width As Integer
        Public Property Expanded As Boolean
        Public Property Zoom As Double
    End Class

    ''' <summary>サイドバー（表示はしない）</summary>
    Public Class ViewerSidebar
        Public Property Width As Integer
        Public ReadOnly Property ParametersPanel As New SidebarPanel
        Public ReadOnly Property SearchPanel As New SidebarPanel
        Public ReadOnly Property ThumbnailsPanel As New SidebarPanel
        Public ReadOnly Property TocPanel As New SidebarPanel
    End Class

    ''' <summary>1 ページを描くコントロール（1 インチ = 96 ピクセル）</summary>
    Friend Class PageView
        Inherits Control

        Private Const m_sCstDpi As Single = 96.0F
        Private ReadOnly m_pgPage As ReportPage

        Public Sub New(pgPage As ReportPage)
            m_pgPage = pgPage
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            Me.BackColor = Color.White
            Me.Size = New Size(CInt(pgPage.Width * m_sCstDpi), CInt(pgPage.Height * m_sCstDpi))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            m_pgPage.Draw(e.Graphics, m_sCstDpi)
            e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Me.Width - 1, Me.Height - 1)
        End Sub
    End Class

    ''' <summary>レポートのビューアー。LoadDocument でページを縦に並べ、スクロールして見せる</summary>
    Public Class Viewer
        Inherits UserControl

        Private ReadOnly m_pnlPages As Panel
        Private ReadOnly m_lblStatus As System.Windows.Forms.Label

        Public Sub New()
            MyBase.New()
            m_pnlPages = New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.ControlDark}
            m_lblStatus = New System.Windows.Forms.Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(6, 0, 0, 0)}
            Me.Controls.Add(m_pnlPages)
            Me.Controls.Add(m_lblStatus)
        End Sub

        ''' <summary>
        ''' CurrentPage and PreviewPages are only stored. Setting CurrentPage does not scroll the
        ''' page panel, unlike the ActiveReports viewer, which moves to that page.
        ''' </summary>
        Public Property CurrentPage As Integer
        Public Property PreviewPages As Integer
        Public ReadOnly Property Sidebar As New ViewerSidebar

        ''' <summary>レポートのページを表示する（まだ Run() していなければ実行する）</summary>
        Public Sub LoadDocument(rptReport As SectionReport)
            If rptReport.Document.Pages.Count = 0 Then rptReport.Run()
            m_pnlPages.SuspendLayout()
            For Each ctl As Control In m_pnlPages.Controls.Cast(Of Control)().ToList()
                m_pnlPages.Controls.Remove(ctl)
                ctl.Dispose()
            Next
            m_pnlPages.AutoScrollPosition = Point.Empty
            Dim nY As Integer = 10
            For Each pg As ReportPage In rptReport.Document.Pages
                Dim pv As New PageView(pg) With {.Location = New Point(10, nY)}
                m_pnlPages.Controls.Add(pv)
                nY += pv.Height + 10
            Next
            m_pnlPages.AutoScrollMinSize = New Size(0, nY)
            m_pnlPages.ResumeLayout(True)
            m_lblStatus.Text = String.Format("{0}　全 {1} ページ", rptReport.Name, rptReport.Document.Pages.Count)
            CurrentPage = If(rptReport.Document.Pages.Count > 0, 1, 0)
        End Sub
    End Class

End Namespace
