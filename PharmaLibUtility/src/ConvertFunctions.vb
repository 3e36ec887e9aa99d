''' <summary>
''' 値変換の共通処理（Web API の値・DataRow の値・画面入力値の変換、和暦変換、年齢計算）
''' </summary>
Public Module ConvertFunctions

    ' 和暦の元号テーブル（開始日, 元号名, 略号）。新しい元号から順に判定する。
    Private ReadOnly m_dteArrEraStart() As Date = {#1868-09-08#, #1912-07-30#, #1926-12-25#, #1989-01-08#, #2019-05-01#}
    ''' <summary>
    ''' Each name and initial lines up by index with m_dteArrEraStart; for example, index 3 is 平成/H
    ''' starting 1989-01-08. A new era must be appended to all three arrays, keeping date order.
    ''' </summary>
    Private ReadOnly m_strArrEraName() As String = {"明治", "大正", "昭和", "平成", "令和"}
    Private ReadOnly m_strArrEraInitial() As String = {"M", "T", "S", "H", "R"}

#Region "文字列変換"
    ''' <summary>
    ''' 値を文字列に変換する。Nothing・DBNull・JSON の null は既定値を返す。
    ''' JValue（Web API の JSON 値）はその値の文字列を返す。空文字はそのまま空文字を返す。
    ''' </summary>
    ''' <param name="v_objValue">変換する値</param>
    ''' <param name="v_strDefault">値がない場合に返す文字列</param>
    ''' <returns>変換後の文字列</returns>
    Public Function ConvStr(ByVal v_objValue As Object, Optional ByVal v_strDefault As String = "") As String

        ' The DBNull check covers values read from a DataRow; both this case and Nothing return
        ' the caller's default.
        If v_objValue Is Nothing OrElse IsDBNull(v_objValue) Then
            Return v_strDefault
        End If

        If TypeOf v_objValue Is JToken Then
            Dim jtkValue As JToken = DirectCast(v_objValue, JToken)
            ' A JSON null or undefined token is treated the same as Nothing.
            If jtkValue.Type = JTokenType.Null OrElse jtkValue.Type = JTokenType.Undefined Then
                Return v_strDefault
            End If
            If TypeOf jtkValue Is JValue Then
                ' The JValue is unwrapped to its CLR value, so a JSON number 12 is formatted by
                ' CStr below, and a JSON string "" stays "".
                v_objValue = DirectCast(jtkValue, JValue).Value
                If v_objValue Is Nothing Then Return v_strDefault
            Else
                'オブジェクト・配列はJSON文字列
                Return jtkValue.ToString()
            End If
        End If

        ' CStr handles primitives such as numbers and Boolean (True becomes "True"); other objects
        ' fall back to ToString.
        If TypeOf v_objValue Is IConvertible Then
            Return CStr(v_objValue)
        End If

        Return v_objValue.ToString()

    End Function

    ''' <summary>
    ''' Boolean を数値フラグに変換する（True→1、False→0）
    ''' </summary>
    ''' <param name="v_bValue">変換するBoolean</param>
    ''' <returns>1 または 0</returns>
    Public Function ConvBooleanToNum(ByVal v_bValue As Boolean) As Integer
        If v_bValue Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' 数値の 0（および値なし）を空文字にする。0 以外はその値の文字列を返す。
    ''' 一覧で 0 を表示しないために使用する。
    ''' </summary>
    ''' <param name="v_objValue">変換する値</param>
    ''' <returns>0・値なしなら空文字、それ以外は値の文字列</returns>
    Public Function ConvnZeroToNull(ByVal v_objValue As Object) As String
        Dim strValue As String = ConvStr(v_objValue, "")
        If strValue = "" Then Return ""
        ' "0", "0.00" and "-0" all become ""; text that is not numeric, such as "abc", is returned
        ' unchanged.
        If IsNumeric(strValue) AndAlso CDec(strValue) = 0D Then Return ""
        Return strValue
    End Function

    ''' <summary>
    ''' 時刻文字列（HHmmss または HHmm）を表示形式（HH:mm）に変換する。
    ''' 形式が違う場合はそのまま返す。
    ''' </summary>
    ''' <param name="v_strTime">時刻文字列（例 "093000"）</param>
    ''' <returns>表示用時刻（例 "09:30"）</returns>
    Public Function ConvTimeStyle(ByVal v_strTime As String) As String
        Dim strTime As String = Trim(ConvStr(v_strTime, ""))
        ' "093000" and "0930" both become "09:30", and seconds are dropped. A value such as "930",
        ' or one already formatted like "09:30", fails this check and is returned as it is.
        If strTime.Length < 4 OrElse Not IsNumeric(strTime) Then
            Return strTime
        End If
        Return strTime.Substring(0, 2) & ":" & strTime.Substring(2, 2)
    End Function
#End Region

#Region "数値変換"
    ''' <summary>
    ''' 値を Decimal に変換する。値なし・数値でない場合は既定値を返す。
    ''' </summary>
    ''' <param name="v_objValue">変換する値</param>
    ''' <param name="v_decDefault">変換できない場合の値</param>
    ''' <returns>変換後の数値</returns>
    Public Function ConvNum(ByVal v_objValue As Object, ByVal v_decDefault As Decimal) As Decimal
        ' Nothing, DBNull, "" and text that is not numeric all give the default; for example,
        ' ConvNum("abc", 0) returns 0 and ConvNum(" 12.5 ", 0) returns 12.5.
        Dim strValue As String = Trim(ConvStr(v_objValue, ""))
        If strValue = "" OrElse Not IsNumeric(strValue) Then
            Return v_decDefault
        End If
        Return CDec(strValue)
    End Function
#End Region

#Region "日付変換"
    ''' <summary>
    ''' 日付文字列（yyyyMMdd、先頭8桁が年月日の数字列、または yyyy/MM/dd）を日付に変換する。
    ''' </summary>
    ''' <param name="v_strDate">日付文字列</param>
    ''' <returns>日付（時刻は 0:00）</returns>
    Public Function ConvdateStringToDate(ByVal v_strDate As String) As Date
        Dim strDate As String = Trim(v_strDate)
        ' A numeric string of at least eight characters uses its first eight digits as yyyyMMdd,
        ' so "20240305123000" gives 2024-03-05. Anything else goes through CDate under the current
        ' culture, such as "2024/03/05". Input that cannot be parsed throws, and ConvWarekiYear
        ' catches that.
        If strDate.Length >= 8 AndAlso IsNumeric(strDate) Then
            Return Date.ParseExact(strDate.Substring(0, 8), "yyyyMMdd", CultureInfo.InvariantCulture)
        End If
        Return CDate(strDate).Date
    End Function

    ''' <summary>
    ''' 日付文字列（yyyyMMdd）を和暦の文字列に変換する。
    ''' 例：通常 "令和06年12月05日"、略式 "R06.12.05"。元年表記指定時は1年を「元」とする。
    ''' 空文字は空文字、日付でない文字列はそのまま返す。明治より前は西暦（yyyy/MM/dd）。
    ''' </summary>
    ''' <param name="v_strDate">日付文字列（yyyyMMdd）</param>
    ''' <param name="v_bShortStyle">True：略式（元号略号と "." 区切り、一覧画面用）／False：元号名と年月日</param>
    ''' <param name="v_bGannen">True：1年を「元」と表記する</param>
    ''' <returns>和暦文字列</returns>
    Public Function ConvWarekiYear(ByVal v_strDate As String,
                                   Optional ByVal v_bShortStyle As Boolean = False,
                                   Optional ByVal v_bGannen As Boolean = False) As String

        Dim strDate As String = Trim(ConvStr(v_strDate, ""))
        If strDate = "" Then Return ""

        Dim dteTarget As Date
        ' Any exception from the conversion means the value is not a date, and the trimmed input
        ' is returned.
        Try
            dteTarget = ConvdateStringToDate(strDate)
        Catch ex As Exception
            '日付として解釈できない値は加工しない
            Return strDate
        End Try

        ' The loop checks eras from newest to oldest, and the first start date on or before the
        ' target wins. For example, 2024-12-05 is on or after 2019-05-01, so it is 令和 with year
        ' 2024-2019+1=6, giving "令和06年12月05日" or "R06.12.05". 2019-04-30 falls to 平成 with year 31,
        ' giving "H31.04.30".
        For nIdx As Integer = m_dteArrEraStart.Length - 1 To 0 Step -1
            If dteTarget >= m_dteArrEraStart(nIdx) Then
                ' The era year counts from the calendar year of the start date, so the first year
                ' is 1 whatever the month; for example, 1989-01-08 gives 平成01, or 平成元 when
                ' v_bGannen is set.
                Dim nYear As Integer = dteTarget.Year - m_dteArrEraStart(nIdx).Year + 1
                Dim strYear As String = If(v_bGannen AndAlso nYear = 1, "元", nYear.ToString("00"))
                If v_bShortStyle Then
                    Return m_strArrEraInitial(nIdx) & strYear & "." & dteTarget.ToString("MM") & "." & dteTarget.ToString("dd")
                Else
                    Return m_strArrEraName(nIdx) & strYear & "年" & dteTarget.ToString("MM") & "月" & dteTarget.ToString("dd") & "日"
                End If
            End If
        Next

        '明治以前は西暦で返す
        Return dteTarget.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)

    End Function

    ''' <summary>
    ''' 生年月日と基準日から満年齢を求める（誕生日当日に加算）。
    ''' </summary>
    ''' <param name="v_dteBirth">生年月日</param>
    ''' <param name="v_dteNow">基準日</param>
    ''' <returns>満年齢</returns>
    Public Function GetAge(ByVal v_dteBirth As Date, ByVal v_dteNow As Date) As Integer
        ' Example: for a birth date of 2000-03-05 the age is 23 on 2024-03-04 and 24 on
        ' 2024-03-05. A person born on 29 February turns a year older on 1 March in a non-leap
        ' year.
        Dim nAge As Integer = v_dteNow.Year - v_dteBirth.Year
        If v_dteNow.Month < v_dteBirth.Month OrElse
           (v_dteNow.Month = v_dteBirth.Month AndAlso v_dteNow.Day < v_dteBirth.Day) Then
            nAge -= 1
        End If
        Return nAge
    End Function
#End Region

#Region "画像変換"
    ''' <summary>
    ''' Base64 文字列を画像に変換する。
    ''' </summary>
    ''' <param name="v_strBase64">画像の Base64 文字列</param>
    ''' <param name="r_strError">[out]エラー内容（成功時は空文字）</param>
    ''' <returns>画像（変換できない場合は Nothing）</returns>
    Public Function ConvBase64ToImage(ByVal v_strBase64 As String, ByRef r_strError As String) As Image
        ' Cleared first so that the caller sees "" whenever the conversion succeeds.
        r_strError = ""
        Try
            ' Bad Base64 and a Nothing input both throw, and both are caught below.
            Dim bytArrImage() As Byte = Convert.FromBase64String(v_strBase64)
            Using msImage As New MemoryStream(bytArrImage)
                ' The returned Bitmap is a new image of the same size; the caller owns it and
                ' should dispose it.
                Using imgRead As Image = Image.FromStream(msImage)
                    'ストリームを閉じても使えるように複製して返す
                    Return New Bitmap(imgRead)
                End Using
            End Using
        Catch ex As Exception
            ' Only the message is kept; the type of the exception is lost.
            r_strError = ex.Message
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' 画像を Base64 文字列（PNG）に変換する。画像がない場合は空文字。
    ''' </summary>
    ''' <param name="v_imgTarget">画像</param>
    ''' <returns>Base64 文字列</returns>
    Public Function ConvBase64FromImg(ByVal v_imgTarget As Image) As String
        If v_imgTarget Is Nothing Then Return ""
        Using msImage As New MemoryStream()
            ' The image is always encoded as PNG whatever its source format, so an image loaded
            ' from JPEG is re-encoded as PNG.
            v_imgTarget.Save(msImage, ImageFormat.Png)
            Return Convert.ToBase64String(msImage.ToArray())
        End Using
    End Function
#End Region

End Module
