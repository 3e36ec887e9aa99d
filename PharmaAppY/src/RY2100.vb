Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility.ConvertModule

''' <summary>
''' バイタル一覧表（FY2100 の印刷）。
''' 見出しに対象日と自由項目名（単位）、明細に患者1人1行（渡された表の並び順のまま）。
''' </summary>
Public Class RY2100
    Inherits RYIchiran

    Private Const m_sCstHeadTop As Single = 0.5F       '列見出しの上端
    ''' <summary>
    ''' The header is 0.5 + 0.45 = 0.95 inch tall; the taller band fits two-line headings such as a
    ''' name with its unit.
    ''' </summary>
    Private Const m_sCstHeadHeight As Single = 0.45F   '列見出しの高さ
    ''' <summary>
    ''' Counts detail rows for the No column; it is reset only on page 1's header.
    ''' </summary>
    Private m_nRowNo As Integer = 0

    ''' <summary>
    ''' These columns have no data field, so Detail1_Format writes their text for each row.
    ''' </summary>
    Private ReadOnly txtNo As TextBox
    Private ReadOnly txtName As TextBox

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="v_dtbPrint">印刷する行（フィルタ・ソート済み）</param>
    ''' <param name="v_strTaisyoDate">対象日（yyyyMMdd）</param>
    ''' <param name="v_stuLstJiyuKmk">自由項目1～5の名称と単位</param>
    Public Sub New(ByVal v_dtbPrint As DSetIchiran.FY2100DataTable, ByVal v_strTaisyoDate As String,
                   ByVal v_stuLstJiyuKmk As List(Of StuVitaiJiyuKmk))
        ' A 0.4-inch detail row leaves room for the two-line kana and name cell.
        MyBase.New(m_sCstHeadTop, m_sCstHeadHeight, 0.4F)

        '見出し
        PageHeader1.Controls.Add(New Label With {.Name = "lblTitle", .Text = "バイタル一覧表", .Left = 0, .Top = 0, .Width = 4.0F, .Height = 0.4F,
                                                 .Font = New Font("MS UI Gothic", 14.0F, FontStyle.Bold)})
        PageHeader1.Controls.Add(New Label With {.Name = "lblTaisyoDate", .Text = "対象日：" & GetWarekiFromStr(v_strTaisyoDate),
                                                 .Left = 6.0F, .Top = 0.1F, .Width = 4.69F, .Height = 0.3F,
                                                 .Font = New Font("MS UI Gothic", 11.0F), .Alignment = TextAlignment.Right})

        '列（見出しと明細）
        txtNo = AddColumn("No", "", 0.3F)
        AddColumn("施設名", "施設名", 1.1F, TextAlignment.Left)
        txtName = AddColumn("患者名", "", 1.4F, TextAlignment.Left)
        AddColumn("最終" & vbCrLf & "測定時刻", "最終測定時刻", 0.6F)
        AddColumn("脈拍" & vbCrLf & "(回/分)", "脈拍", 0.6F)
        AddColumn("血圧 最高" & vbCrLf & "(mmHg)", "血圧高", 0.6F)
        AddColumn("血圧 最低" & vbCrLf & "(mmHg)", "血圧低", 0.6F)
        AddColumn("体温" & vbCrLf & "(℃)", "体温", 0.6F)
        AddColumn("血中酸素" & vbCrLf & "飽和度(%)", "血中酸素飽和度", 0.6F)
        ' Five free-item columns (測定項目1 to 測定項目5) are always printed. If the list is Nothing or
        ' has fewer entries, the extra columns get a blank heading; with 3 entries, columns 4 and
        ' 5 are untitled but still bound.
        For i As Integer = 0 To 4
            Dim strTitle As String = ""
            If v_stuLstJiyuKmk IsNot Nothing AndAlso i < v_stuLstJiyuKmk.Count Then
                '単位がある場合後ろに括弧付きで続ける（画面の見出しと同じ）
                strTitle = v_stuLstJiyuKmk(i).Name
                ' An empty unit adds nothing, and in VB a Nothing string also compares equal to
                ' "". A name and unit print as the name with the unit in parentheses on a second
                ' line.
                If v_stuLstJiyuKmk(i).Unit <> "" Then
                    strTitle &= vbCrLf & "(" & v_stuLstJiyuKmk(i).Unit & ")"
                End If
            End If
            AddColumn(strTitle, "測定項目" & (i + 1), 0.6F)
        Next
        '備考は残りの幅いっぱい（横向きなので用紙の高さが横幅）
        AddColumn("備考", "連絡情報", PageSettings.PaperHeight - PageSettings.Margins.Left - PageSettings.Margins.Right - m_sX, TextAlignment.Left)

        ' The remark column was given whatever width remained after the fixed 9.4 inches
        ' (0.3+1.1+1.4+6×0.6+5×0.6). At this point m_sX equals PaperHeight minus both side
        ' margins, and the footer and frame lines use that width.
        EndLayout(v_dtbPrint)
    End Sub

    ''' <summary>
    ''' 行ごと：連番と、カナ（半角）＋氏名の2段
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, e As EventArgs) Handles Detail1.Format
        ' Incremented before display, so the first row on page 1 shows 1.
        m_nRowNo += 1
        txtNo.Text = CStr(m_nRowNo)
        ' The kana is narrowed to half-width and printed above the name; Convert.ToString turns a
        ' DBNull value into an empty line.
        txtName.Text = StrConv(Convert.ToString(Fields("利用者カナ").Value), VbStrConv.Narrow) & vbCrLf & Convert.ToString(Fields("利用者氏名").Value)
    End Sub

    ''' <summary>
    ''' 1ページ目の見出しで連番を戻す（Run をもう一度呼ばれても1から振る）
    ''' </summary>
    Private Sub PageHeader1_Format(sender As Object, e As EventArgs) Handles PageHeader1.Format
        ' Later pages keep counting, so numbers run through the whole report.
        If PageNumber = 1 Then m_nRowNo = 0
    End Sub

End Class
