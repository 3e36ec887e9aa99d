Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports PharmaLibClient
Imports PharmaLibUtility.ConvertModule

''' <summary>
''' 処方薬剤一覧表（FY1500 の印刷）。
''' 見出しに対象日、明細に薬剤1件1行（画面の薬剤一覧と同じ列）。
''' </summary>
Public Class RY1500
    Inherits RYIchiran

    ''' <summary>
    ''' With the 0.5 top, the header is 0.8 inch tall; a 0.3-inch band is enough because every
    ''' heading here is a single line.
    ''' </summary>
    Private Const m_sCstHeadTop As Single = 0.5F       '列見出しの上端
    Private Const m_sCstHeadHeight As Single = 0.3F    '列見出しの高さ
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="v_dtbPrint">画面の薬剤一覧</param>
    ''' <param name="v_strTaisyoDate">対象日（yyyyMMdd）</param>
    Public Sub New(ByVal v_dtbPrint As DSetIchiran.FY0210_YDataTable, ByVal v_strTaisyoDate As String)
        ' Detail rows are 0.8 inch tall, and the photo column takes this full height because its
        ' Picture height is Detail1.Height.
        MyBase.New(m_sCstHeadTop, m_sCstHeadHeight, 0.8F)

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
        ' The Picture is added by hand instead of through AddColumn because AddColumn only creates
        ' TextBoxes. Its heading still goes through MakeHeadLabel, so it gets header border lines
        ' like the other columns.
        Detail1.Controls.Add(New Picture With {.Name = "picPhoto", .DataField = "写真", .Left = m_sX, .Top = 0, .Width = 1.0F, .Height = Detail1.Height})
        ' MakeHeadLabel does not move m_sX, so this manual advance is what keeps the 量 column from
        ' overlapping the photo.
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

        ' Runs last so the page footer and the frame lines span all columns, including the photo
        ' column.
        EndLayout(v_dtbPrint)
    End Sub

End Class
