Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports PharmaLibClient
Imports PharmaLibUtility.ConvertModule

''' <summary>
''' 服薬状況一覧表（FY1100 の印刷）。
''' 見出しに対象日、明細に患者1人1行（渡された表の並び順のまま）。
''' </summary>
Public Class RY1100
    Inherits RYIchiran

    ''' <summary>
    ''' Both constants go to the base constructor, which makes the page header 0.5 + 0.4 = 0.9 inch
    ''' tall and puts every column heading at this top edge.
    ''' </summary>
    Private Const m_sCstHeadTop As Single = 0.5F       '列見出しの上端
    Private Const m_sCstHeadHeight As Single = 0.4F    '列見出しの高さ
    ''' <summary>
    ''' Running row number, raised once per detail row and reset only on page 1's header, so
    ''' numbering carries on across later pages.
    ''' </summary>
    Private m_nRowNo As Integer = 0

    ''' <summary>
    ''' Kept because these two columns are added with an empty data field, so their Text has to be
    ''' filled per row in Detail1_Format.
    ''' </summary>
    Private ReadOnly txtNo As TextBox
    Private ReadOnly txtName As TextBox

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="v_dtbPrint">印刷する行（フィルタ・ソート済み）</param>
    ''' <param name="v_strTaisyoDate">対象日（yyyyMMdd）</param>
    Public Sub New(ByVal v_dtbPrint As DSetIchiran.FY1100DataTable, ByVal v_strTaisyoDate As String)
        ' The third argument is the detail row height; 0.4 inch leaves room for the two-line kana
        ' and name cell.
        MyBase.New(m_sCstHeadTop, m_sCstHeadHeight, 0.4F)

        '見出し
        PageHeader1.Controls.Add(New Label With {.Name = "lblTitle", .Text = "服薬状況一覧表", .Left = 0, .Top = 0, .Width = 4.0F, .Height = 0.4F,
                                                 .Font = New Font("MS UI Gothic", 14.0F, FontStyle.Bold)})
        ' Left 6.0 plus Width 4.67 puts the label's right edge at 10.67 inches, so the
        ' right-aligned date ends near the table's right side.
        PageHeader1.Controls.Add(New Label With {.Name = "lblTaisyoDate", .Text = "対象日：" & GetWarekiFromStr(v_strTaisyoDate),
                                                 .Left = 6.0F, .Top = 0.1F, .Width = 4.67F, .Height = 0.3F,
                                                 .Font = New Font("MS UI Gothic", 11.0F), .Alignment = TextAlignment.Right})

        '列（見出しと明細）
        txtNo = AddColumn("No", "", 0.35F)
        ' Columns are laid out left to right in call order, each starting where the previous one
        ' ended, so reordering these calls reorders the printed table.
        AddColumn("施設名", "施設名", 1.2F, TextAlignment.Left)
        txtName = AddColumn("患者名", "", 1.5F, TextAlignment.Left)
        AddColumn("薬情書番号", "薬情書番号", 0.9F)
        AddColumn("処方箋発行日", "処方箋発行日帳票", 1.1F)
        AddColumn("残薬日数" & vbCrLf & "施設", "残薬日数_施設", 0.5F)
        AddColumn("残薬日数" & vbCrLf & "薬局", "残薬日数_薬局", 0.5F)
        AddColumn("残薬日数" & vbCrLf & "計", "残薬日数_計", 0.5F)
        '内服薬（定期薬_0,1,2,3,4,9）と外用薬（その他薬_2～6,9）の服薬状況
        Dim strArrNaifuku() As String = {"起", "朝", "昼", "夕", "寝", "他"}
        ' The label arrays and the number arrays are matched by index. For example, i = 1 puts 朝
        ' over field 定期薬_1, and i = 0 of the topical set puts 貼用 over その他薬_2.
        Dim strArrGaiyo() As String = {"貼用", "塗布", "点薬", "坐薬", "吸入", "他"}
        Dim strArrNaifukuNo() As String = {"0", "1", "2", "3", "4", "9"}
        Dim strArrGaiyoNo() As String = {"2", "3", "4", "5", "6", "9"}
        ' The bound 5 relies on all four arrays having six entries; a shorter array would throw
        ' when indexed.
        For i As Integer = 0 To 5
            AddColumn("内服" & vbCrLf & strArrNaifuku(i), "定期薬_" & strArrNaifukuNo(i), 0.31F)
        Next
        For i As Integer = 0 To 5
            AddColumn("外用" & vbCrLf & strArrGaiyo(i), "その他薬_" & strArrGaiyoNo(i), 0.31F)
        Next
        AddColumn("頓服", "頓服薬", 0.4F)

        ' Must come after every AddColumn, because the footer width, frame lines and header
        ' borders all read m_sX as the final table width.
        EndLayout(v_dtbPrint)
    End Sub

    ''' <summary>
    ''' 行ごと：連番と、カナ（半角）＋氏名の2段
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, e As EventArgs) Handles Detail1.Format
        m_nRowNo += 1
        txtNo.Text = CStr(m_nRowNo)
        ' Half-width kana goes on the first line and the name on the second. Convert.ToString
        ' gives an empty string for a DBNull value, so a missing kana leaves only a blank first
        ' line.
        txtName.Text = StrConv(Convert.ToString(Fields("利用者カナ").Value), VbStrConv.Narrow) & vbCrLf & Convert.ToString(Fields("利用者氏名").Value)
    End Sub

    ''' <summary>
    ''' 1ページ目の見出しで連番を戻す（Run をもう一度呼ばれても1から振る）
    ''' </summary>
    Private Sub PageHeader1_Format(sender As Object, e As EventArgs) Handles PageHeader1.Format
        ' Later pages' headers leave the counter untouched, so a page starting after row 30
        ' continues at 31.
        If PageNumber = 1 Then m_nRowNo = 0
    End Sub

End Class
