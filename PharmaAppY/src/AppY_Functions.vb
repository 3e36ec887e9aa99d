''' <summary>
''' 画面共通の関数
''' </summary>
Public Module AppY_Functions

    ''' <summary>
    ''' 日付文字列から区切り文字を除いて yyyyMMdd にする(例: 2026/12/05 → 20261205)
    ''' </summary>
    Public Function RemvdateStringSep(ByVal strDate As String) As String

        Dim dteDate As Date
        ' TryParse follows the current culture; on success the date is written zero-padded, e.g.
        ' 2026/1/5 becomes 20260105.
        If Date.TryParse(strDate, dteDate) Then
            Return dteDate.ToString("yyyyMMdd")
        End If

        ' Unparseable text only loses its separators, e.g. 99/99/99 becomes 999999; a Nothing
        ' input reaches this line and throws.
        Return strDate.Replace("/", "").Replace("-", "").Replace(".", "")

    End Function

End Module
