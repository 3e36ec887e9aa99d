''' <summary>
''' 変換処理（文字列・日付・和暦・GcNumber 用の書式と値）
''' </summary>
Public Module ConvertModule

    ''' <summary>
    ''' 値を文字列に変換する。Nothing・DBNull・JSON の null は既定値を返す。
    ''' </summary>
    ''' <param name="v_objValue">変換する値</param>
    ''' <param name="v_strDefault">値がない場合に返す文字列</param>
    ''' <returns>変換後の文字列</returns>
    Public Function ConvertStr(ByVal v_objValue As Object, Optional ByVal v_strDefault As String = "") As String
        Return ConvStr(v_objValue, v_strDefault)
    End Function

#Region "日付"
    ''' <summary>
    ''' 年月日文字列（yyyyMMdd）を日付に変換する。形式が違う場合は例外となる。
    ''' </summary>
    ''' <param name="v_strYmd">年月日（yyyyMMdd）</param>
    ''' <returns>日付（時刻は 0:00）</returns>
    Public Function ConvertDate(ByVal v_strYmd As String) As Date
        Return Date.ParseExact(Trim(v_strYmd), "yyyyMMdd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' 年月日文字列（yyyyMMdd）と時刻文字列（HHmmss または HHmm）を日時に変換する。
    ''' 形式が違う場合は例外となる。
    ''' </summary>
    ''' <param name="v_strYmd">年月日（yyyyMMdd）</param>
    ''' <param name="v_strHms">時刻（HHmmss）</param>
    ''' <returns>日時</returns>
    Public Function ConvertDateTime(ByVal v_strYmd As String, ByVal v_strHms As String) As DateTime
        Return DateTime.ParseExact(Trim(v_strYmd) & Trim(v_strHms), {"yyyyMMddHHmmss", "yyyyMMddHHmm"},
                                   CultureInfo.InvariantCulture, DateTimeStyles.None)
    End Function

    ''' <summary>
    ''' 日付を和暦の文字列（例 "令和06年12月05日"）に変換する。
    ''' </summary>
    ''' <param name="v_dteTarget">日付</param>
    ''' <returns>和暦文字列</returns>
    Public Function GetWarekiFromDate(ByVal v_dteTarget As Date) As String
        Return ConvWarekiYear(v_dteTarget.ToString("yyyyMMdd", CultureInfo.InvariantCulture))
    End Function

    ''' <summary>
    ''' 年月日文字列（yyyyMMdd）を和暦の文字列（例 "令和06年12月05日"）に変換する。空文字は空文字。
    ''' </summary>
    ''' <param name="v_strYmd">年月日（yyyyMMdd）</param>
    ''' <returns>和暦文字列</returns>
    Public Function GetWarekiFromStr(ByVal v_strYmd As String) As String
        Return ConvWarekiYear(v_strYmd)
    End Function
#End Region

#Region "GcNumber"
    ''' <summary>
    ''' 最大値と小数桁数から GcNumber の数値書式（整数部・小数部のパターン）を作る。
    ''' 例：(99, 0)→"#0"、(300, 1)→"##0.0"。呼び出し側で ",,,-," を付けて Fields に設定する。
    ''' </summary>
    ''' <param name="v_decMaxVal">入力できる最大値</param>
    ''' <param name="v_nDecimals">小数点以下の桁数</param>
    ''' <returns>数値書式</returns>
    Public Function GetMaxNumStrFormat(ByVal v_decMaxVal As Decimal, ByVal v_nDecimals As Integer) As String
        Dim nIntDigits As Integer = Decimal.Truncate(Math.Abs(v_decMaxVal)).ToString(CultureInfo.InvariantCulture).Length
        Dim strFormat As String = New String("#"c, nIntDigits - 1) & "0"
        If v_nDecimals > 0 Then
            strFormat &= "." & New String("0"c, v_nDecimals)
        End If
        Return strFormat
    End Function

    ''' <summary>
    ''' 文字列を GcNumber.Value に設定する値に変換する。空文字・数値でない場合は Nothing（未入力）。
    ''' </summary>
    ''' <param name="v_strValue">数値文字列</param>
    ''' <returns>数値または Nothing</returns>
    Public Function ConvForGcNumber(ByVal v_strValue As String) As Decimal?
        Dim strValue As String = Trim(ConvStr(v_strValue, ""))
        If strValue = "" OrElse Not IsNumeric(strValue) Then
            Return Nothing
        End If
        Return CDec(strValue)
    End Function
#End Region

End Module
