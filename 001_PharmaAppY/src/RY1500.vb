Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports PharmaLibClient
Imports PharmaLibUtility.ConvertModule

''' <summary>
''' 処方薬剤一覧表（FY1500 の印刷）。
''' 見出しに対象日、明細に薬剤1件1行（画面の薬剤一覧と同じ列）。
''' </summary>
Public Class RY1500
    Inherits SectionReport

    Private Const m_sCstHeadTop As Single = 0.5F       '列見出しの上端
    Private Const m_sCstHeadHeight As Single = 0.3F    '列見出しの高さ

    Private ReadOnly PageHeader1 As New PageHeader With {.Height = m_sCstHeadTop + m_sCstHeadHeight}
    Private ReadOnly Detail1 As New Detail With {.Height = 0.8F}
    Private ReadOnly PageFooter1 As New PageFooter With {.Height = 0.3F}
    Private ReadOnly m_fntDetail As New Font("MS UI Gothic", 8.0F)
    Private ReadOnly m_lstHeadLabel As New List(Of ARControl)
    Private m_sX As Single = 0

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="v_dtbPrint">画面の薬剤一覧</param>
    ''' <param name="v_strTaisyoDate">対象日（yyyyMMdd）</param>
    Public Sub New(ByVal v_dtbPrint As DSetIchiran.FY0210_YDataTable, ByVal v_strTaisyoDate As String)
        MyBase.New()
        PageSettings.Orientation = PageOrientation.Landscape

        '見出し
        PageHeader1.Controls.Add(New Label With {.Name = "lblTitle", .Text = "処方薬剤一覧表", .Left = 0, .Top = 0, .Width = 4.0F, .Height = 0.4F,
                                                 .Font = New Font("MS UI Gothic", 14.0F, FontStyle.Bold)})
        PageHeader1.Controls.Add(New Label With {.Name = "lblTaisyoDate", .Text = "対象日：" & GetWarekiFromStr(v_strTaisyoDate),
                                                 .Left = 6.0F, .Top = 0.1F, .Width = 4.65F, .Height = 0.3F,
                                                 .Font = New Font("MS UI Gothic", 11.0F), .Alignment = TextAlignment.Right})

        '列（見出しと明細）
        AddColumn("No", "No", 0.35F)
        AddColumn("服薬種別", "服薬種別", 0.8F)
        AddColumn("内服・外用種別", "内服外用種別", 1.0F)
        AddColumn("薬名", "薬名", 2.4F, TextAlignment.Left)
        '写真は列の枠いっぱいに縦横比を保って出す
        PageHeader1.Controls.Add(MakeHeadLabel("写真", 1.0F))
        Detail1.Controls.Add(New Picture With {.Name = "picPhoto", .DataField = "写真", .Left = m_sX, .Top = 0, .Width = 1.0F, .Height = Detail1.Height})
        m_sX += 1.0F
        AddColumn("量", "量", 0.5F)
        AddColumn("起床", "起床", 0.5F)
        AddColumn("朝", "朝", 0.5F)
        AddColumn("昼", "昼", 0.5F)
        AddColumn("夕", "夕", 0.5F)
        AddColumn("就寝", "就寝", 0.5F)
        AddColumn("他", "他", 0.5F)
        AddColumn("用法", "用法", 1.1F, TextAlignment.Left)
        AddColumn("日数", "日数", 0.5F)

        PageFooter1.Controls.Add(New Label With {.Name = "lblPage", .Text = "{PageNumber} / {PageCount}", .Left = 0, .Top = 0.05F,
                                                 .Width = m_sX, .Height = 0.25F, .Alignment = TextAlignment.Center})

        Sections.Add(PageHeader1)
        Sections.Add(Detail1)
        Sections.Add(PageFooter1)
        DataSource = v_dtbPrint

        '罫線（縦線は各列の左端、右端と上下は表の外枠）
        ClsReportManager.GenerateReportDetailBorders(Me, Color.Black, LineStyle.Solid)
        PageHeader1.Controls.AddRange(ClsReportManager.GenerateReportBorders("shpHeadLine", m_lstHeadLabel, Color.Black, LineStyle.Solid))
        AddFrameLines(PageHeader1, m_sCstHeadTop, m_sCstHeadHeight)
        AddFrameLines(Detail1, 0, Detail1.Height)
    End Sub

    ''' <summary>
    ''' 列見出しのラベルを作る（右へ並べる位置は m_sX）
    ''' </summary>
    Private Function MakeHeadLabel(ByVal strTitle As String, ByVal sWidth As Single) As Label
        Dim lblHead As New Label With {.Text = strTitle, .Left = m_sX, .Top = m_sCstHeadTop, .Width = sWidth, .Height = m_sCstHeadHeight,
                                       .Font = m_fntDetail, .BackColor = Color.Gainsboro,
                                       .Alignment = TextAlignment.Center, .VerticalAlignment = VerticalTextAlignment.Middle}
        m_lstHeadLabel.Add(lblHead)
        Return lblHead
    End Function

    ''' <summary>
    ''' 列見出しのラベルと明細のテキストボックスを右へ1列加える
    ''' </summary>
    ''' <param name="strTitle">見出し</param>
    ''' <param name="strField">明細に出す列名</param>
    ''' <param name="sWidth">幅（インチ）</param>
    ''' <param name="enmAlign">明細の文字寄せ</param>
    Private Sub AddColumn(ByVal strTitle As String, ByVal strField As String, ByVal sWidth As Single,
                          Optional ByVal enmAlign As TextAlignment = TextAlignment.Center)
        PageHeader1.Controls.Add(MakeHeadLabel(strTitle, sWidth))
        Detail1.Controls.Add(New TextBox With {.DataField = strField, .Left = m_sX, .Top = 0, .Width = sWidth, .Height = Detail1.Height,
                                               .Font = m_fntDetail, .Alignment = enmAlign, .VerticalAlignment = VerticalTextAlignment.Middle})
        m_sX += sWidth
    End Sub

    ''' <summary>
    ''' 表の右端の縦線と上下の横線を加える
    ''' </summary>
    Private Sub AddFrameLines(ByVal objSection As Section, ByVal sLineTop As Single, ByVal sHeight As Single)
        objSection.Controls.Add(New Line With {.Name = "shpRightLine", .X1 = m_sX, .Y1 = sLineTop, .X2 = m_sX, .Y2 = sLineTop + sHeight})
        objSection.Controls.Add(New Line With {.Name = "shpTopLine", .X1 = 0, .Y1 = sLineTop, .X2 = m_sX, .Y2 = sLineTop})
        objSection.Controls.Add(New Line With {.Name = "shpBottomLine", .X1 = 0, .Y1 = sLineTop + sHeight, .X2 = m_sX, .Y2 = sLineTop + sHeight})
    End Sub

End Class
