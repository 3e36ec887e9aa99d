' GrapeCity InputMan の日付/時刻フィールド定義（GrapeCity.Win.Editors.Fields）の代替。
' GcDate / GcTime の Fields（入力時の書式）と DisplayFields（表示時の書式）を並べる部品と、
' その並びから和暦などの文字列を作る処理・文字列から日付/時刻を読み取る処理だけを持つ。

Namespace GrapeCity.Win.Editors.Fields

    ''' <summary>入力フィールドの基底（配列の要素型）</summary>
    Public MustInherit Class DateField
        Public Property Font As Font
    End Class

    ''' <summary>表示フィールドの基底（配列の要素型）</summary>
    Public MustInherit Class DateDisplayField
    End Class

    Public Class DateEraField
        Inherits DateField
    End Class

    Public Class DateEraYearField
        Inherits DateField
    End Class

    Public Class DateYearField
        Inherits DateField
    End Class

    Public Class DateMonthField
        Inherits DateField
    End Class

    Public Class DateDayField
        Inherits DateField
    End Class

    Public Class DateLiteralField
        Inherits DateField
        Public Property Text As String = ""
    End Class

    Public Class DateAmPmField
        Inherits DateField
    End Class

    Public Class DateShortHourField
        Inherits DateField
        ''' <summary>
        ''' Hour12Mode is only stored here. FormatFields never reads it: beside an AM/PM field it
        ''' always writes Hour Mod 12, so midnight and noon both come out as 0. In InputMan, this
        ''' setting chooses whether midnight and noon show as 0 or 12.
        ''' </summary>
        Public Property Hour12Mode As Global.GrapeCity.Win.Editors.Hour12Mode
    End Class

    Public Class DateMinuteField
        Inherits DateField
    End Class

    Public Class DateEraDisplayField
        Inherits DateDisplayField
    End Class

    Public Class DateEraYearDisplayField
        Inherits DateDisplayField
    End Class

    Public Class DateMonthDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
    End Class

    Public Class DateDayDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
    End Class

    Public Class DateLiteralDisplayField
        Inherits DateDisplayField
        Public Property Text As String = ""
    End Class

    Public Class DateAmPmDisplayField
        Inherits DateDisplayField
    End Class

    Public Class DateShortHourDisplayField
        Inherits DateDisplayField
        ''' <summary>
        ''' As with the input field, this Hour12Mode is ignored when formatting, unlike InputMan,
        ''' where it decides between 0 and 12 for midnight and noon.
        ''' </summary>
        Public Property Hour12Mode As Global.GrapeCity.Win.Editors.Hour12Mode
    End Class

    Public Class DateMinuteDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
    End Class

    ''' <summary>
    ''' フィールドの並びによる書式化と、入力文字列の読み取り。
    ''' 和暦は自前の元号表で扱う（明治の開始は .NET の JapaneseCalendar と同じ 1868/09/08）。
    ''' </summary>
    Friend Module DateFieldFormatter

        Private ReadOnly m_arrEraName() As String = {"明治", "大正", "昭和", "平成", "令和"}
        Private ReadOnly m_arrEraAbbr() As String = {"M", "T", "S", "H", "R"}
        Private ReadOnly m_arrEraStart() As Date = {New Date(1868, 9, 8), New Date(1912, 7, 30), New Date(1926, 12, 25),
                                                   New Date(1989, 1, 8), New Date(2019, 5, 1)}

        ''' <summary>日付の元号番号（明治=0 … 令和=4、明治より前は 0）</summary>
        Private Function EraIndex(dteValue As Date) As Integer
            For i As Integer = m_arrEraStart.Length - 1 To 0 Step -1
                If dteValue.Date >= m_arrEraStart(i) Then Return i
            Next
            Return 0
        End Function

        ''' <summary>
        ''' フィールドの並び（DateField / DateDisplayField）で日時を文字列にする。
        ''' 入力フィールド（DateField）の和暦年・月日時分は2桁、表示フィールドは ShowLeadingZero に従う。
        ''' </summary>
        ''' <param name="lstFields">フィールドの並び。空なら yyyy/MM/dd（bTime なら H:mm）</param>
        Public Function FormatFields(lstFields As IList, dteValue As Date, bTime As Boolean) As String
            If lstFields Is Nothing OrElse lstFields.Count = 0 Then
                Return If(bTime, dteValue.ToString("H:mm", Globalization.CultureInfo.InvariantCulture),
                          dteValue.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture))
            End If
            Dim nEra As Integer = EraIndex(dteValue)
            Dim bAmPm As Boolean = False
            For Each f As Object In lstFields
                If TypeOf f Is DateAmPmField OrElse TypeOf f Is DateAmPmDisplayField Then bAmPm = True
            Next
            Dim sb As New Text.StringBuilder
            For Each f As Object In lstFields
                Dim bEdit As Boolean = TypeOf f Is DateField
                If TypeOf f Is DateEraField OrElse TypeOf f Is DateEraDisplayField Then
                    sb.Append(m_arrEraName(nEra))
                ElseIf TypeOf f Is DateEraYearField OrElse TypeOf f Is DateEraYearDisplayField Then
                    Dim nYear As Integer = dteValue.Year - m_arrEraStart(nEra).Year + 1
                    sb.Append(If(bEdit, nYear.ToString("00"), nYear.ToString()))
                ElseIf TypeOf f Is DateYearField Then
                    sb.Append(dteValue.Year.ToString("0000"))
                ElseIf TypeOf f Is DateMonthField OrElse TypeOf f Is DateMonthDisplayField Then
                    sb.Append(Pad(dteValue.Month, bEdit OrElse (TypeOf f Is DateMonthDisplayField AndAlso CType(f, DateMonthDisplayField).ShowLeadingZero)))
                ElseIf TypeOf f Is DateDayField OrElse TypeOf f Is DateDayDisplayField Then
                    sb.Append(Pad(dteValue.Day, bEdit OrElse (TypeOf f Is DateDayDisplayField AndAlso CType(f, DateDayDisplayField).ShowLeadingZero)))
                ElseIf TypeOf f Is DateAmPmField OrElse TypeOf f Is DateAmPmDisplayField Then
                    sb.Append(If(dteValue.Hour < 12, "午前", "午後"))
                ElseIf TypeOf f Is DateShortHourField OrElse TypeOf f Is DateShortHourDisplayField Then
                    ' 午前/午後フィールドと並ぶときは 12 時間制（午前0時～午後11時）
                    sb.Append(Pad(If(bAmPm, dteValue.Hour Mod 12, dteValue.Hour), bEdit))
                ElseIf TypeOf f Is DateMinuteField OrElse TypeOf f Is DateMinuteDisplayField Then
                    sb.Append(Pad(dteValue.Minute, bEdit OrElse (TypeOf f Is DateMinuteDisplayField AndAlso CType(f, DateMinuteDisplayField).ShowLeadingZero)))
                ElseIf TypeOf f Is DateLiteralField Then
                    sb.Append(CType(f, DateLiteralField).Text)
                ElseIf TypeOf f Is DateLiteralDisplayField Then
                    sb.Append(CType(f, DateLiteralDisplayField).Text)
                End If
            Next
            Return sb.ToString()
        End Function

        Private Function Pad(nVal As Integer, bZero As Boolean) As String
            Return If(bZero, nVal.ToString("00"), nVal.ToString())
        End Function

        ''' <summary>全角数字を半角にする</summary>
        Private Function NarrowDigits(strText As String) As String
            Dim sb As New Text.StringBuilder(strText.Length)
            For Each ch As Char In strText
                If ch >= "０"c AndAlso ch <= "９"c Then
                    sb.Append(ChrW(AscW(ch) - AscW("０"c) + AscW("0"c)))
                Else
                    sb.Append(ch)
                End If
            Next
            Return sb.ToString()
        End Function

        Private Function Numbers(strText As String) As List(Of String)
            Dim lst As New List(Of String)
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(strText, "[0-9]+")
                lst.Add(m.Value)
            Next
            Return lst
        End Function

        ''' <summary>
        ''' 入力文字列を日付として読む。和暦（令和8年12月5日、R8.12.5）、西暦（2026/12/05、2026-12-5）、
        ''' 数字だけ（20261205、yyyyMMddHHmmss）を受け付ける。元号なしの2桁以下の年は dteBase の元号の年。
        ''' </summary>
        Public Function TryParseDate(strInput As String, dteBase As Date, ByRef r_dteResult As Date) As Boolean
            Dim strText As String = NarrowDigits(strInput.Trim())
            Dim nEra As Integer = -1
            For i As Integer = 0 To m_arrEraName.Length - 1
                If strText.Contains(m_arrEraName(i)) OrElse strText.StartsWith(m_arrEraAbbr(i), StringComparison.OrdinalIgnoreCase) Then
                    nEra = i
                End If
            Next
            Dim lstNum As List(Of String) = Numbers(strText)
            Try
                If nEra < 0 AndAlso lstNum.Count = 1 AndAlso (lstNum(0).Length = 8 OrElse lstNum(0).Length = 14) Then
                    Dim s As String = lstNum(0)
                    r_dteResult = New Date(CInt(s.Substring(0, 4)), CInt(s.Substring(4, 2)), CInt(s.Substring(6, 2)))
                    If s.Length = 14 Then
                        r_dteResult = r_dteResult.Add(New TimeSpan(CInt(s.Substring(8, 2)), CInt(s.Substring(10, 2)), CInt(s.Substring(12, 2))))
                    End If
                    Return True
                End If
                If lstNum.Count < 3 Then Return False
                Dim nYear As Integer = CInt(lstNum(0))
                If nEra < 0 AndAlso nYear < 100 Then nEra = EraIndex(dteBase)
                If nEra >= 0 Then nYear = m_arrEraStart(nEra).Year + nYear - 1
                r_dteResult = New Date(nYear, CInt(lstNum(1)), CInt(lstNum(2)))
                Return True
            Catch ex As ArgumentOutOfRangeException
                Return False
            Catch ex As OverflowException
                Return False
            End Try
        End Function

        ''' <summary>入力文字列を時刻として読む（14:05、午後2時5分、2:05 PM）。</summary>
        Public Function TryParseTime(strInput As String, ByRef r_tsResult As TimeSpan) As Boolean
            Dim strText As String = NarrowDigits(strInput.Trim())
            Dim lstNum As List(Of String) = Numbers(strText)
            If lstNum.Count = 0 Then Return False
            Dim nHour As Integer
            Dim nMinute As Integer = 0
            If lstNum.Count = 1 AndAlso lstNum(0).Length >= 3 AndAlso lstNum(0).Length <= 4 Then
                nHour = CInt(lstNum(0).Substring(0, lstNum(0).Length - 2))
                nMinute = CInt(lstNum(0).Substring(lstNum(0).Length - 2))
            Else
                nHour = CInt(lstNum(0))
                If lstNum.Count > 1 Then nMinute = CInt(lstNum(1))
            End If
            If (strText.Contains("午後") OrElse strText.ToUpperInvariant().Contains("PM")) AndAlso nHour < 12 Then nHour += 12
            If nHour > 23 OrElse nMinute > 59 Then Return False
            r_tsResult = New TimeSpan(nHour, nMinute, 0)
            Return True
        End Function

    End Module

End Namespace
