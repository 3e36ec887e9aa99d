''' <summary>
''' 汎用のコード・名称テーブルを持つ型付きDataSet
''' </summary>
Public Class DsetEtc
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DsetEtc"
        ' The table is registered under the name "ETC2", and the ETC2 property looks it up by that
        ' same name, so the two names must match.
        Me.Tables.Add(New ETC2DataTable())
    End Sub

    ''' <summary>ETC2テーブル</summary>
    Public ReadOnly Property ETC2 As ETC2DataTable
        Get
            ' This returns Nothing if the table has been removed, and throws InvalidCastException
            ' if a plain DataTable has taken that name.
            Return CType(Me.Tables("ETC2"), ETC2DataTable)
        End Get
    End Property

    ''' <summary>
    ''' ETC2テーブル（コード・名称・付加情報1・付加情報2、すべて文字列）
    ''' </summary>
    Public Class ETC2DataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("ETC2")
            ' All four columns are strings and allow DBNull, so an empty cell reads as "" through
            ' ETC2Row.
            Me.Columns.Add("Code", GetType(String))
            Me.Columns.Add("Name", GetType(String))
            Me.Columns.Add("etc1", GetType(String))
            Me.Columns.Add("etc2", GetType(String))
        End Sub

        Public ReadOnly Property CodeColumn As DataColumn
            Get
                Return Me.Columns("Code")
            End Get
        End Property

        Public ReadOnly Property NameColumn As DataColumn
            Get
                Return Me.Columns("Name")
            End Get
        End Property

        Public ReadOnly Property etc1Column As DataColumn
            Get
                Return Me.Columns("etc1")
            End Get
        End Property

        Public ReadOnly Property etc2Column As DataColumn
            Get
                Return Me.Columns("etc2")
            End Get
        End Property

        ''' <summary>
        ''' The default property allows tbl(0). An index outside Rows throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ETC2Row
            Get
                Return CType(Me.Rows(index), ETC2Row)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As DataTable
            ' DataTable.Clone and Copy call CreateInstance, so copies of this table keep the typed
            ' class.
            Return New ETC2DataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Rows created by NewRow or by loading data are ETC2Row, which keeps the cast in Item
            ' valid.
            Return New ETC2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' The framework uses this type when it creates row arrays, such as the result of
            ' Select.
            Return GetType(ETC2Row)
        End Function
    End Class

    ''' <summary>
    ''' ETC2テーブルの行
    ''' </summary>
    Public Class ETC2Row
        Inherits DataRow

        Private m_tblETC2 As ETC2DataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The owning table is set by the builder, so it can be cached here for the column
            ' lookups.
            m_tblETC2 = CType(Me.Table, ETC2DataTable)
        End Sub

        ''' <summary>コード</summary>
        Public Property Code As String
            Get
                ' The getters never return Nothing, because DBNull is returned as "".
                Return GetString(m_tblETC2.CodeColumn)
            End Get
            Set(value As String)
                Me(m_tblETC2.CodeColumn) = value
            End Set
        End Property

        ''' <summary>名称</summary>
        Public Property Name As String
            Get
                Return GetString(m_tblETC2.NameColumn)
            End Get
            Set(value As String)
                Me(m_tblETC2.NameColumn) = value
            End Set
        End Property

        ''' <summary>付加情報1</summary>
        Public Property etc1 As String
            Get
                Return GetString(m_tblETC2.etc1Column)
            End Get
            Set(value As String)
                Me(m_tblETC2.etc1Column) = value
            End Set
        End Property

        ''' <summary>付加情報2</summary>
        Public Property etc2 As String
            Get
                Return GetString(m_tblETC2.etc2Column)
            End Get
            Set(value As String)
                Me(m_tblETC2.etc2Column) = value
            End Set
        End Property

        ''' <summary>列の値（DBNullは空文字）</summary>
        Private Function GetString(ByVal col As DataColumn) As String
            If Me.IsNull(col) Then
                Return ""
            End If
            Return CStr(Me(col))
        End Function
    End Class

End Class
