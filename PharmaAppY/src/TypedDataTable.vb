''' <summary>
''' 型付きデータテーブルの共通部分（DSetCommon / DSetIchiran の各テーブルの基底）。
''' 行を型付きの行クラスで作り、For Each や LINQ で型付きの行として列挙できるようにする。
''' </summary>
''' <typeparam name="TRow">行の型</typeparam>
Public MustInherit Class TypedDataTable(Of TRow As DataRow)
    Inherits DataTable
    Implements IEnumerable(Of TRow)

    ''' <summary>
    ''' Row factory supplied by the derived table. Storing it here lets one base class create rows
    ''' of any concrete row type.
    ''' </summary>
    Private ReadOnly m_fncNewRow As Func(Of DataRowBuilder, TRow)

    ''' <param name="strTableName">テーブル名</param>
    ''' <param name="fncNewRow">行クラスを作る関数</param>
    Protected Sub New(ByVal strTableName As String, ByVal fncNewRow As Func(Of DataRowBuilder, TRow))
        MyBase.New(strTableName)
        m_fncNewRow = fncNewRow
    End Sub

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' DataTable calls this for every row it creates, including NewRow. Returning the factory's
        ' row is what lets Rows.Cast(Of TRow) in GetEnumerator succeed.
        Return m_fncNewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As Type
        ' Must name the same type the factory returns, so the table's row type and its actual rows
        ' agree.
        Return GetType(TRow)
    End Function

    Public Function GetEnumerator() As IEnumerator(Of TRow) Implements IEnumerable(Of TRow).GetEnumerator
        Return Me.Rows.Cast(Of TRow)().GetEnumerator()
    End Function

    Private Function GetEnumeratorObj() As IEnumerator Implements IEnumerable.GetEnumerator
        ' Non-generic callers get the same rows, untyped.
        Return Me.Rows.GetEnumerator()
    End Function

End Class
