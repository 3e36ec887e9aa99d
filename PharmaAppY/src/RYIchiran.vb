Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports PharmaLibClient

''' <summary>
''' 一覧表の帳票（RY1100・RY2100・RY2300・RY1500）の共通部分。
''' 見出し・明細・ページ番号のセクション（横向き）、列（見出しラベルと明細テキストボックス）の追加、罫線。
''' </summary>
Public MustInherit Class RYIchiran
    Inherits SectionReport

    ''' <summary>
    ''' WithEvents lets derived reports write Handles Detail1.Format and PageHeader1.Format. These
    ''' are assigned in the constructor because their heights come from the arguments.
    ''' </summary>
    Protected WithEvents PageHeader1 As PageHeader
    Protected WithEvents Detail1 As Detail
    ''' <summary>
    ''' The footer height is fixed, while the header and detail heights vary per report.
    ''' </summary>
    Protected ReadOnly PageFooter1 As New PageFooter With {.Height = 0.3F}
    ''' <summary>
    ''' One font object is shared by every heading label and detail text box.
    ''' </summary>
    Protected ReadOnly m_fntDetail As New Font("MS UI Gothic", 8.0F)
    ''' <summary>次の列の左端（インチ）</summary>
    Protected m_sX As Single = 0

    ''' <summary>
    ''' Kept so that headings added later, and the header frame lines, use the same top and height.
    ''' </summary>
    Private ReadOnly m_sHeadTop As Single
    Private ReadOnly m_sHeadHeight As Single
    ''' <summary>
    ''' Every heading made through MakeHeadLabel is collected here, including RY1500's photo
    ''' heading, so EndLayout can draw borders around all of them.
    ''' </summary>
    Private ReadOnly m_lstHeadLabel As New List(Of ARControl)

    ''' <param name="sHeadTop">列見出しの上端</param>
    ''' <param name="sHeadHeight">列見出しの高さ</param>
    ''' <param name="sDetailHeight">明細1行の高さ</param>
    Protected Sub New(ByVal sHeadTop As Single, ByVal sHeadHeight As Single, ByVal sDetailHeight As Single)
        MyBase.New()
        PageSettings.Orientation = PageOrientation.Landscape
        m_sHeadTop = sHeadTop
        m_sHeadHeight = sHeadHeight
        ' The header height is top plus heading height, so the headings end exactly at the
        ' header's bottom; for example, RY1100 gives 0.5 + 0.4 = 0.9.
        PageHeader1 = New PageHeader With {.Height = sHeadTop + sHeadHeight}
        Detail1 = New Detail With {.Height = sDetailHeight}
    End Sub

    ''' <summary>
    ''' 列見出しのラベルを作る（右へ並べる位置は m_sX）
    ''' </summary>
    Protected Function MakeHeadLabel(ByVal strTitle As String, ByVal sWidth As Single) As Label
        ' The label is placed at the current m_sX but does not advance it; AddColumn advances it,
        ' and RY1500 advances it by hand.
        Dim lblHead As New Label With {.Text = strTitle, .Left = m_sX, .Top = m_sHeadTop, .Width = sWidth, .Height = m_sHeadHeight,
                                       .Font = m_fntDetail, .BackColor = Color.Gainsboro,
                                       .Alignment = TextAlignment.Center, .VerticalAlignment = VerticalTextAlignment.Middle}
        m_lstHeadLabel.Add(lblHead)
        Return lblHead
    End Function

    ''' <summary>
    ''' 列見出しのラベルと明細のテキストボックスを右へ1列加える
    ''' </summary>
    ''' <param name="strTitle">見出し</param>
    ''' <param name="strField">明細に出す列名（空なら Format で Text を設定する）</param>
    ''' <param name="sWidth">幅（インチ）</param>
    ''' <param name="enmAlign">明細の文字寄せ</param>
    ''' <returns>明細のテキストボックス</returns>
    Protected Function AddColumn(ByVal strTitle As String, ByVal strField As String, ByVal sWidth As Single,
                                 Optional ByVal enmAlign As TextAlignment = TextAlignment.Center) As TextBox
        PageHeader1.Controls.Add(MakeHeadLabel(strTitle, sWidth))
        ' Uses Detail1.Height, so this relies on the constructor having created Detail1. An empty
        ' field leaves the box unbound for Format code to fill.
        Dim txtDetail As New TextBox With {.DataField = strField, .Left = m_sX, .Top = 0, .Width = sWidth, .Height = Detail1.Height,
                                           .Font = m_fntDetail, .Alignment = enmAlign, .VerticalAlignment = VerticalTextAlignment.Middle}
        Detail1.Controls.Add(txtDetail)
        ' For example, widths 0.35 then 1.2 put the second column at Left 0.35 and leave m_sX at
        ' 1.55.
        m_sX += sWidth
        Return txtDetail
    End Function

    ''' <summary>
    ''' 列を並べ終えた後：ページ番号、セクションの登録、データの設定、罫線
    ''' </summary>
    ''' <param name="objDataSource">明細に出す行</param>
    Protected Sub EndLayout(ByVal objDataSource As Object)
        'ページ番号
        PageFooter1.Controls.Add(New Label With {.Name = "lblPage", .Text = "{PageNumber} / {PageCount}", .Left = 0, .Top = 0.05F,
                                                 .Width = m_sX, .Height = 0.25F, .Alignment = TextAlignment.Center})

        ' Registered only after all columns exist, so the sections already hold every heading and
        ' text box.
        Sections.Add(PageHeader1)
        Sections.Add(Detail1)
        Sections.Add(PageFooter1)
        ' Each row of the passed table produces one Detail1 section.
        DataSource = objDataSource

        '罫線（縦線は各列の左端、右端と上下は表の外枠）
        ClsReportManager.GenerateReportDetailBorders(Me, Color.Black, LineStyle.Solid)
        PageHeader1.Controls.AddRange(ClsReportManager.GenerateReportBorders("shpHeadLine", m_lstHeadLabel, Color.Black, LineStyle.Solid))
        ' m_sX is now the table's right edge, so the frame closes exactly at the last column.
        AddFrameLines(PageHeader1, m_sHeadTop, m_sHeadHeight)
        AddFrameLines(Detail1, 0, Detail1.Height)
    End Sub

    ''' <summary>
    ''' 表の右端の縦線と上下の横線を加える
    ''' </summary>
    Private Sub AddFrameLines(ByVal objSection As Section, ByVal sLineTop As Single, ByVal sHeight As Single)
        ' The header frame starts at m_sHeadTop, not 0, so the title labels above the column
        ' headings stay outside the box.
        objSection.Controls.Add(New Line With {.Name = "shpRightLine", .X1 = m_sX, .Y1 = sLineTop, .X2 = m_sX, .Y2 = sLineTop + sHeight})
        objSection.Controls.Add(New Line With {.Name = "shpTopLine", .X1 = 0, .Y1 = sLineTop, .X2 = m_sX, .Y2 = sLineTop})
        objSection.Controls.Add(New Line With {.Name = "shpBottomLine", .X1 = 0, .Y1 = sLineTop + sHeight, .X2 = m_sX, .Y2 = sLineTop + sHeight})
    End Sub

End Class
