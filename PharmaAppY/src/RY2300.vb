Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports PharmaLibClient
Imports PharmaLibGlobal

''' <summary>
''' バイタル履歴表（FY2300 の印刷）。
''' 見出しに患者情報・対象期間・自由項目名（単位）、明細に測定1回1行（渡された表の並び順のまま）。
''' </summary>
Public Class RY2300
    Inherits RYIchiran

    ''' <summary>
    ''' The top is 1.0 here instead of 0.5, so the two-line patient label (top 0.45, height 0.5,
    ''' bottom 0.95) fits above the column headings.
    ''' </summary>
    Private Const m_sCstHeadTop As Single = 1.0F       '列見出しの上端
    Private Const m_sCstHeadHeight As Single = 0.45F   '列見出しの高さ
    ''' <summary>
    ''' Measurement row counter shown in the No column; it is reset only when page 1's header is
    ''' formatted.
    ''' </summary>
    Private m_nRowNo As Integer = 0

    ''' <summary>
    ''' Only the No column needs per-row code; every other column is bound to a data field.
    ''' </summary>
    Private ReadOnly txtNo As TextBox

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="v_dtbPrint">印刷する行（期間で絞込・ソート済み、日付は和暦・時刻は表示形式）</param>
    ''' <param name="v_strPeriod">対象期間（画面の表示文字列）</param>
    ''' <param name="v_stuLstJiyuKmk">自由項目1～5の名称と単位</param>
    ''' <param name="v_stuKanjaInfo">患者情報</param>
    Public Sub New(ByVal v_dtbPrint As DSetIchiran.FY2300DataTable, ByVal v_strPeriod As String,
                   ByVal v_stuLstJiyuKmk As List(Of StuVitaiJiyuKmk), ByVal v_stuKanjaInfo As ClientDefines.StuDispKanjaInfo)
        ' A 0.3-inch row is enough because there is no two-line name column in this report.
        MyBase.New(m_sCstHeadTop, m_sCstHeadHeight, 0.3F)

        '見出し（表題・期間・患者情報）
        PageHeader1.Controls.Add(New Label With {.Name = "lblTitle", .Text = "バイタル履歴", .Left = 0, .Top = 0, .Width = 4.0F, .Height = 0.4F,
                                                 .Font = New Font("MS UI Gothic", 14.0F, FontStyle.Bold)})
        PageHeader1.Controls.Add(New Label With {.Name = "lblPeriod", .Text = "対象期間：" & v_strPeriod,
                                                 .Left = 5.0F, .Top = 0.1F, .Width = 5.69F, .Height = 0.3F,
                                                 .Font = New Font("MS UI Gothic", 11.0F), .Alignment = TextAlignment.Right})
        ' A width of 10.69 makes this label end at the same right edge as the period label (5.0 +
        ' 5.69).
        PageHeader1.Controls.Add(New Label With {.Name = "lblKanja", .Text = GetKanjaText(v_stuKanjaInfo),
                                                 .Left = 0, .Top = 0.45F, .Width = 10.69F, .Height = 0.5F,
                                                 .Font = New Font("MS UI Gothic", 10.0F)})

        '列（見出しと明細）
        txtNo = AddColumn("No", "", 0.35F)
        ' The date and time fields already hold display strings, so they are printed exactly as
        ' stored in the table.
        AddColumn("測定日", "測定年月日", 1.3F)
        AddColumn("時刻", "測定時刻", 0.6F)
        AddColumn("脈拍" & vbCrLf & "(回/分)", "脈拍", 0.6F)
        AddColumn("血圧 最高" & vbCrLf & "(mmHg)", "血圧高", 0.6F)
        AddColumn("血圧 最低" & vbCrLf & "(mmHg)", "血圧低", 0.6F)
        AddColumn("体温" & vbCrLf & "(℃)", "体温", 0.6F)
        AddColumn("血中酸素" & vbCrLf & "飽和度(%)", "血中酸素飽和度", 0.6F)
        ' Follows the same rule as the vitals list: five columns are always printed, with blank
        ' headings past the end of the list. The fixed columns before the memo total
        ' 0.35+1.3+6×0.6+5×0.6 = 8.25 inches.
        For i As Integer = 0 To 4
            Dim strTitle As String = ""
            If v_stuLstJiyuKmk IsNot Nothing AndAlso i < v_stuLstJiyuKmk.Count Then
                '単位がある場合後ろに括弧付きで続ける（画面の見出しと同じ）
                strTitle = v_stuLstJiyuKmk(i).Name
                If v_stuLstJiyuKmk(i).Unit <> "" Then
                    strTitle &= vbCrLf & "(" & v_stuLstJiyuKmk(i).Unit & ")"
                End If
            End If
            AddColumn(strTitle, "測定項目" & (i + 1), 0.6F)
        Next
        '対応メモは残りの幅いっぱい（横向きなので用紙の高さが横幅）
        AddColumn("対応メモ", "コメント内容", PageSettings.PaperHeight - PageSettings.Margins.Left - PageSettings.Margins.Right - m_sX, TextAlignment.Left)

        ' m_sX now equals the printable width, because the memo column filled the remainder, and
        ' EndLayout sizes the footer and frame lines from it.
        EndLayout(v_dtbPrint)
    End Sub

    ''' <summary>
    ''' 見出しの患者情報（施設・利用者コードと氏名・性別・生年月日）
    ''' </summary>
    Private Function GetKanjaText(ByVal v_stuKanjaInfo As ClientDefines.StuDispKanjaInfo) As String
        ' Builds two lines: the facility on the first, and the user code, name, kana and gender on
        ' the second.
        With v_stuKanjaInfo
            Dim strText As String = "施設：" & .strSistuNm & vbCrLf &
                                    "利用者：" & .strRiyouCD & "　" & .strRiyouNm & "（" & .strRiyouKana & "）　性別：" & .strGender
            ' When the birth date is empty, the second line ends after the gender and the age is
            ' left out as well.
            If .strBirthDate <> "" Then
                strText &= "　生年月日：" & .strBirthDate & "(" & .nAge & "歳)"
            End If
            Return strText
        End With
    End Function

    ''' <summary>
    ''' 行ごと：連番
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, e As EventArgs) Handles Detail1.Format
        ' Numbers each measurement row; there is no name cell to fill in this report.
        m_nRowNo += 1
        txtNo.Text = CStr(m_nRowNo)
    End Sub

    ''' <summary>
    ''' 1ページ目の見出しで連番を戻す（Run をもう一度呼ばれても1から振る）
    ''' </summary>
    Private Sub PageHeader1_Format(sender As Object, e As EventArgs) Handles PageHeader1.Format
        ' Only page 1 resets, so a second Run starts again at 1 while later pages continue the
        ' count.
        If PageNumber = 1 Then m_nRowNo = 0
    End Sub

End Class
