Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports PharmaLibClient

''' <summary>
''' バイタルグラフ（DY2301 の印刷）。
''' 見出しに患者情報と対象期間、本体に画面のグラフの画像を1枚。
''' </summary>
Public Class RY2301
    Inherits SectionReport

    ''' <summary>
    ''' Without a RYIchiran base, the sections are built here with fixed heights: a 1.0-inch header,
    ''' a 5.8-inch body for the graph and a 0.3-inch footer.
    ''' </summary>
    Private ReadOnly PageHeader1 As New PageHeader With {.Height = 1.0F}
    Private ReadOnly Detail1 As New Detail With {.Height = 5.8F}
    Private ReadOnly PageFooter1 As New PageFooter With {.Height = 0.3F}

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="v_imgGraph">グラフの画像</param>
    ''' <param name="v_strPeriod">対象期間（画面の表示文字列）</param>
    ''' <param name="v_stuKanjaInfo">患者情報</param>
    Public Sub New(ByVal v_imgGraph As Image, ByVal v_strPeriod As String, ByVal v_stuKanjaInfo As ClientDefines.StuDispKanjaInfo)
        MyBase.New()
        ' Set before layout because every width below (10.69) assumes a landscape page.
        PageSettings.Orientation = PageOrientation.Landscape

        '見出し（表題・期間・患者情報）
        PageHeader1.Controls.Add(New Label With {.Name = "lblTitle", .Text = "バイタルグラフ", .Left = 0, .Top = 0, .Width = 4.0F, .Height = 0.4F,
                                                 .Font = New Font("MS UI Gothic", 14.0F, FontStyle.Bold)})
        PageHeader1.Controls.Add(New Label With {.Name = "lblPeriod", .Text = "対象期間：" & v_strPeriod,
                                                 .Left = 5.0F, .Top = 0.1F, .Width = 5.69F, .Height = 0.3F,
                                                 .Font = New Font("MS UI Gothic", 11.0F), .Alignment = TextAlignment.Right})
        ' Same two-line patient text as the vitals history report. It sits at 0.45 to 0.95, inside
        ' the 1.0-inch header.
        PageHeader1.Controls.Add(New Label With {.Name = "lblKanja", .Text = GetKanjaText(v_stuKanjaInfo),
                                                 .Left = 0, .Top = 0.45F, .Width = 10.69F, .Height = 0.5F,
                                                 .Font = New Font("MS UI Gothic", 10.0F)})

        'グラフ（縦横比を保って枠に収める）
        Detail1.Controls.Add(New Picture With {.Name = "picGraph", .Image = v_imgGraph, .Left = 0, .Top = 0.1F,
                                               .Width = 10.69F, .Height = Detail1.Height - 0.1F, .SizeMode = PictureSizeMode.Zoom})

        ' The graph picture above starts at 0.1, and its height of Detail1.Height − 0.1 = 5.7
        ' makes it end at the section's bottom. This footer label uses the fixed 10.69 width, not
        ' a table width.
        PageFooter1.Controls.Add(New Label With {.Name = "lblPage", .Text = "{PageNumber} / {PageCount}", .Left = 0, .Top = 0.05F,
                                                 .Width = 10.69F, .Height = 0.25F, .Alignment = TextAlignment.Center})

        ' The section objects only print after being added here, so controls placed on them above
        ' would be lost without these calls.
        Sections.Add(PageHeader1)
        Sections.Add(Detail1)
        Sections.Add(PageFooter1)
        'データは無し（Detail を1回だけ出す）
        DataSource = Nothing
    End Sub

    ''' <summary>
    ''' 見出しの患者情報（施設・利用者コードと氏名・性別・生年月日）
    ''' </summary>
    Private Function GetKanjaText(ByVal v_stuKanjaInfo As ClientDefines.StuDispKanjaInfo) As String
        With v_stuKanjaInfo
            Dim strText As String = "施設：" & .strSistuNm & vbCrLf &
                                    "利用者：" & .strRiyouCD & "　" & .strRiyouNm & "（" & .strRiyouKana & "）　性別：" & .strGender
            If .strBirthDate <> "" Then
                strText &= "　生年月日：" & .strBirthDate & "(" & .nAge & "歳)"
            End If
            Return strText
        End With
    End Function

End Class
