''' <summary>
''' 計算の共通処理
''' </summary>
Public Module CalcFunctions

    ''' <summary>
    ''' 年月日（yyyyMMdd）に日数を加算した年月日（yyyyMMdd）を返す。負の日数は減算。
    ''' 例：CalcAddDate("20261231", 1)→"20270101"
    ''' </summary>
    ''' <param name="v_strYmd">年月日（yyyyMMdd）</param>
    ''' <param name="v_nDays">加算する日数</param>
    ''' <returns>加算後の年月日（yyyyMMdd）</returns>
    Public Function CalcAddDate(ByVal v_strYmd As String, ByVal v_nDays As Integer) As String
        Return ConvertDate(v_strYmd).AddDays(v_nDays).ToString("yyyyMMdd", CultureInfo.InvariantCulture)
    End Function

End Module
