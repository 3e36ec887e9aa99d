''' <summary>
''' 文字列の共通処理
''' </summary>
Public Module StringFunctions

    ''' <summary>
    ''' 文字列の左から指定文字数を切り出す（文字数より短い場合は全体）。
    ''' 例：LeftTrim("20261205000000", 8)→"20261205"
    ''' </summary>
    ''' <param name="v_strTarget">対象文字列</param>
    ''' <param name="v_nLength">文字数</param>
    ''' <returns>切り出した文字列</returns>
    Public Function LeftTrim(ByVal v_strTarget As String, ByVal v_nLength As Integer) As String
        Return Strings.Left(v_strTarget, v_nLength)
    End Function

    ''' <summary>
    ''' 文字列の右から指定文字数を切り出す（文字数より短い場合は全体）。
    ''' 例：RightTrim("20261205003", 3)→"003"
    ''' </summary>
    ''' <param name="v_strTarget">対象文字列</param>
    ''' <param name="v_nLength">文字数</param>
    ''' <returns>切り出した文字列</returns>
    Public Function RightTrim(ByVal v_strTarget As String, ByVal v_nLength As Integer) As String
        Return Strings.Right(v_strTarget, v_nLength)
    End Function

End Module
