''' <summary>
''' 数値として比較する。#, &gt;, &lt; 等の記号は除外する(数値でないものは末尾)
''' </summary>
Public Class ClsNumberSymbolComparer
    Implements IComparer(Of String)

    Public Function Compare(x As String, y As String) As Integer Implements IComparer(Of String).Compare
        ' Every character except digits, dot and minus is removed before parsing, so ">12.5"
        ' becomes "12.5" and "#3" becomes "3". A value with no digits left becomes "" and sorts
        ' after the numbers. Appending "" turns Nothing into "".
        Return ClsNumberEmptyComparer.CompareNumber(System.Text.RegularExpressions.Regex.Replace(x & "", "[^0-9.\-]", ""),
                                                    System.Text.RegularExpressions.Regex.Replace(y & "", "[^0-9.\-]", ""))
    End Function

End Class

''' <summary>
''' 数値として比較する。空文字(数値でないもの)は末尾
''' </summary>
Public Class ClsNumberEmptyComparer
    Implements IComparer(Of String)

    Public Function Compare(x As String, y As String) As Integer Implements IComparer(Of String).Compare
        Return CompareNumber(x, y)
    End Function

    Friend Shared Function CompareNumber(x As String, y As String) As Integer
        Dim decX, decY As Decimal
        Dim bX As Boolean = Decimal.TryParse(x, decX)
        Dim bY As Boolean = Decimal.TryParse(y, decY)
        ' When both are numeric they compare as decimals, so "9" sorts before "10".
        If bX AndAlso bY Then Return decX.CompareTo(decY)
        ' When only one side parses, the numeric one sorts first. When neither parses, the values
        ' fall back to ordinal text order.
        If bX Then Return -1
        If bY Then Return 1
        Return String.CompareOrdinal(x, y)
    End Function

End Class

''' <summary>
''' 文字列として比較する。空文字は末尾
''' </summary>
Public Class ClsStringEmptyComparer
    Implements IComparer(Of String)

    Public Function Compare(x As String, y As String) As Integer Implements IComparer(Of String).Compare
        If String.IsNullOrEmpty(x) OrElse String.IsNullOrEmpty(y) Then
            ' Empty or Nothing sorts last. With x empty and y not, the result is 1-0=1. With both
            ' empty, 1-1=0 and they count as equal.
            Return If(String.IsNullOrEmpty(x), 1, 0) - If(String.IsNullOrEmpty(y), 1, 0)
        End If
        Return String.Compare(x, y, StringComparison.Ordinal)
    End Function

End Class
