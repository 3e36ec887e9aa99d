' 型付きデータセット DSetCommon（手書き）。
' Web API の JSON を SetDatatableDataCommon が格納する共通テーブル。列は格納・参照されるものだけ。
' 文字列列は DBNull のとき "" を返す（デザイナの NullValue=(Empty) 相当）。

Public Class DSetCommon
    Inherits DataSet

    ''' <summary>
    ''' VB runs the "As New" initializers of the sixteen ReadOnly properties after MyBase.New and
    ''' before the Tables.Add calls below. Each property therefore already holds its own fresh table
    ''' when it is added. Moving any Add ahead of MyBase.New is not possible, and each DSetCommon
    ''' instance gets its own separate set of tables.
    ''' </summary>
    Public Sub New()
        ' The string becomes DataSetName, which is the root element name used by the DataSet's own
        ' XML writing and reading. Changing it changes that XML shape, not the table names.
        MyBase.New("DSetCommon")
        ' Add order fixes each table's index in Tables (GetvaluesData is 0, TT_処方箋収納日情報 is 15).
        ' Lookups by name use the name each table class passes to its base constructor. Adding a
        ' table that already belongs to another DataSet, or a second table with the same name,
        ' throws. So every table class below must keep a distinct name.
        Me.Tables.Add(GetvaluesData)
        Me.Tables.Add(MT_利用者台帳)
        Me.Tables.Add(MT_利用者台帳_施設情報)
        Me.Tables.Add(TT_処方箋情報)
        Me.Tables.Add(TT_処方箋情報詳細)
        Me.Tables.Add(TT_服薬時点１情報)
        Me.Tables.Add(TT_服薬時点連絡事項)
        Me.Tables.Add(TT_バイタル情報)
        ' This table's name has no TT_ prefix. Name lookups such as Tables("バイタル連絡事項") must use it
        ' exactly as written, and it is a separate table from TT_バイタル情報 with its own romanized
        ' column names.
        Me.Tables.Add(バイタル連絡事項)
        Me.Tables.Add(TT_処方薬剤情報)
        Me.Tables.Add(MM_居室マスタ)
        ' DTComboVal is the only table here with just two columns, Code and Name, so one instance
        ' holds one list of code and name pairs at a time unless callers add other columns.
        Me.Tables.Add(DTComboVal)
        Me.Tables.Add(MT_医療機関マスタ)
        Me.Tables.Add(MT_ログイン情報マスタ)
        Me.Tables.Add(RiyousyaDaichoInfoData)
        ' This is the sixteenth and last table. A new table needs three matching edits: its class,
        ' its property below, and an Add line here. Without the Add line the property still works,
        ' but the table sits outside Tables and outside the DataSet.
        Me.Tables.Add(TT_処方箋収納日情報)
    End Sub

    ''' <summary>
    ''' These ReadOnly auto-properties have no setter, so a caller can clear or refill a table's
    ''' rows but can never swap in another table object. Any reference taken from a property keeps
    ''' pointing at the same table that Tables holds for the life of this DSetCommon.
    ''' </summary>
    Public ReadOnly Property GetvaluesData As New GetvaluesDataDataTable
    Public ReadOnly Property MT_利用者台帳 As New MT_利用者台帳DataTable
    Public ReadOnly Property MT_利用者台帳_施設情報 As New MT_利用者台帳_施設情報DataTable
    Public ReadOnly Property TT_処方箋情報 As New TT_処方箋情報DataTable
    Public ReadOnly Property TT_処方箋情報詳細 As New TT_処方箋情報詳細DataTable
    Public ReadOnly Property TT_服薬時点１情報 As New TT_服薬時点１情報DataTable
    Public ReadOnly Property TT_服薬時点連絡事項 As New TT_服薬時点連絡事項DataTable
    Public ReadOnly Property TT_バイタル情報 As New TT_バイタル情報DataTable
    Public ReadOnly Property バイタル連絡事項 As New バイタル連絡事項DataTable
    Public ReadOnly Property TT_処方薬剤情報 As New TT_処方薬剤情報DataTable
    Public ReadOnly Property MM_居室マスタ As New MM_居室マスタDataTable
    Public ReadOnly Property DTComboVal As New DTComboValDataTable
    Public ReadOnly Property MT_医療機関マスタ As New MT_医療機関マスタDataTable
    Public ReadOnly Property MT_ログイン情報マスタ As New MT_ログイン情報マスタDataTable
    Public ReadOnly Property RiyousyaDaichoInfoData As New RiyousyaDaichoInfoDataDataTable
    ''' <summary>
    ''' Like the other fifteen properties, this one returns the same object the constructor added
    ''' last. Code can reach it either through this property or through Tables("TT_処方箋収納日情報"), and
    ''' both see the same rows.
    ''' </summary>
    Public ReadOnly Property TT_処方箋収納日情報 As New TT_処方箋収納日情報DataTable

    ''' <summary>汎用値取得（Value1～Value5）</summary>
    Public Class GetvaluesDataDataTable
        Inherits TypedDataTable(Of GetvaluesDataRow)

        Public Sub New()
            ' The base receives the table name first and then a factory. The factory wraps the
            ' DataRowBuilder the table supplies in a GetvaluesDataRow. Because the row
            ' constructors are Friend, typed rows can only be built inside this assembly, through
            ' this factory path.
            MyBase.New("GetvaluesData", Function(b) New GetvaluesDataRow(b))
            ' The five columns are all String, and Add order fixes their ItemArray positions 0 to
            ' 4. Code that fills rows by position must send values in the order Value1 to Value5.
            Me.Columns.Add("Value1", GetType(String))
            Me.Columns.Add("Value2", GetType(String))
            Me.Columns.Add("Value3", GetType(String))
            Me.Columns.Add("Value4", GetType(String))
            Me.Columns.Add("Value5", GetType(String))
        End Sub
    End Class

    ''' <summary>汎用値取得（Value1～Value5） の行</summary>
    Public Class GetvaluesDataRow
        Inherits DataRow

        ''' <summary>
        ''' DataRow has no public constructor. The builder comes from the owning table when it
        ''' creates a row, so this constructor only forwards it. Rows are obtained from the table,
        ''' not built directly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The getter cannot tell a column that was never set from one set to "". Callers that need
        ''' that distinction must test IsNull("Value1") instead. The setter stores the string as
        ''' given.
        ''' </summary>
        Public Property Value1 As String
            Get
                Return Me("Value1").ToString()
            End Get
            Set(ByVal value As String)
                Me("Value1") = value
            End Set
        End Property

        Public Property Value2 As String
            Get
                Return Me("Value2").ToString()
            End Get
            Set(ByVal value As String)
                Me("Value2") = value
            End Set
        End Property

        Public Property Value3 As String
            Get
                Return Me("Value3").ToString()
            End Get
            Set(ByVal value As String)
                Me("Value3") = value
            End Set
        End Property

        Public Property Value4 As String
            Get
                Return Me("Value4").ToString()
            End Get
            Set(ByVal value As String)
                Me("Value4") = value
            End Set
        End Property

        ''' <summary>
        ''' Value5 is the last of the five. All five share the same Get and Set shape, so a new
        ''' ValueN needs both a column added in GetvaluesDataDataTable and a property here, under
        ''' the same exact name.
        ''' </summary>
        Public Property Value5 As String
            Get
                Return Me("Value5").ToString()
            End Get
            Set(ByVal value As String)
                Me("Value5") = value
            End Set
        End Property
    End Class

    ''' <summary>利用者台帳</summary>
    Public Class MT_利用者台帳DataTable
        Inherits TypedDataTable(Of MT_利用者台帳Row)

        Public Sub New()
            ' There are seven columns: an Integer Key followed by six strings for facility code,
            ' user code, family name, given name, kana and gender. The string columns keep values
            ' exactly as stored, e.g. "01" stays "01" and does not become 1.
            MyBase.New("MT_利用者台帳", Function(b) New MT_利用者台帳Row(b))
            ' This constructor sets no PrimaryKey, so several rows may carry the same Key or the
            ' same 施設コード and 利用者コード pair. Rows.Find throws MissingPrimaryKeyException on a table
            ' with no primary key, so lookups here have to use Select or loops.
            Me.Columns.Add("Key", GetType(Integer))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("利用者苗字", GetType(String))
            Me.Columns.Add("利用者名前", GetType(String))
            Me.Columns.Add("利用者カナ", GetType(String))
            ' 利用者性別 is free text. Nothing in this class limits it to particular codes, so any
            ' string the caller stores comes back unchanged.
            Me.Columns.Add("利用者性別", GetType(String))
        End Sub
    End Class

    ''' <summary>利用者台帳 の行</summary>
    Public Class MT_利用者台帳Row
        Inherits DataRow

        ''' <summary>
        ''' Rows of this table reach callers already typed as MT_利用者台帳Row because the factory in the
        ''' table constructor calls this constructor.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Unlike the string properties, reading Key on a row whose Key holds DBNull throws
        ''' InvalidCastException, because CType cannot turn DBNull into Integer. Assign Key before
        ''' any code reads it. For example, a row filled only with 施設コード throws here.
        ''' </summary>
        Public Property Key As Integer
            Get
                Return CType(Me("Key"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Key") = value
            End Set
        End Property

        ''' <summary>
        ''' 施設コード and 利用者コード recur in most tables of this DataSet. No DataRelation is declared
        ''' between them, so matching rows across tables is left to the caller's own filters.
        ''' </summary>
        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 利用者コード As String
            Get
                Return Me("利用者コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        ''' <summary>
        ''' Family name and given name are stored apart here. TT_バイタル情報 instead keeps a single 利用者氏名
        ''' column, so code that moves names between the two must join or split them itself.
        ''' </summary>
        Public Property 利用者苗字 As String
            Get
                Return Me("利用者苗字").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者苗字") = value
            End Set
        End Property

        Public Property 利用者名前 As String
            Get
                Return Me("利用者名前").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者名前") = value
            End Set
        End Property

        ''' <summary>
        ''' 利用者カナ is stored as given. No conversion between kana forms or widths happens in this
        ''' row.
        ''' </summary>
        Public Property 利用者カナ As String
            Get
                Return Me("利用者カナ").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者カナ") = value
            End Set
        End Property

        Public Property 利用者性別 As String
            Get
                Return Me("利用者性別").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者性別") = value
            End Set
        End Property
    End Class

    ''' <summary>利用者台帳 施設情報</summary>
    Public Class MT_利用者台帳_施設情報DataTable
        Inherits TypedDataTable(Of MT_利用者台帳_施設情報Row)

        Public Sub New()
            ' There are six columns: Key, the facility and user codes, two room code columns and
            ' one room name column. Both room codes and the name are plain strings with no link to
            ' MM_居室マスタ.
            MyBase.New("MT_利用者台帳_施設情報", Function(b) New MT_利用者台帳_施設情報Row(b))
            Me.Columns.Add("Key", GetType(Integer))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            ' 部屋コード1 and 部屋コード2 are independent. Setting one does not touch the other, and only
            ' one matching name column (外_部屋名称1) exists.
            Me.Columns.Add("部屋コード1", GetType(String))
            Me.Columns.Add("部屋コード2", GetType(String))
            Me.Columns.Add("外_部屋名称1", GetType(String))
        End Sub
    End Class

    ''' <summary>利用者台帳 施設情報 の行</summary>
    Public Class MT_利用者台帳_施設情報Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Key As Integer
            Get
                ' This getter throws on DBNull just like the other Integer Key getters. Rows must
                ' have Key set before it is read.
                Return CType(Me("Key"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Key") = value
            End Set
        End Property

        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 利用者コード As String
            Get
                Return Me("利用者コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        ''' <summary>
        ''' Room codes stay strings, so "001" and "1" are different values when compared with
        ''' MM_居室マスタ.部屋コード or RiyousyaDaichoInfoData.RoomCD.
        ''' </summary>
        Public Property 部屋コード1 As String
            Get
                Return Me("部屋コード1").ToString()
            End Get
            Set(ByVal value As String)
                Me("部屋コード1") = value
            End Set
        End Property

        Public Property 部屋コード2 As String
            Get
                Return Me("部屋コード2").ToString()
            End Get
            Set(ByVal value As String)
                Me("部屋コード2") = value
            End Set
        End Property

        Public Property 外_部屋名称1 As String
            Get
                Return Me("外_部屋名称1").ToString()
            End Get
            Set(ByVal value As String)
                Me("外_部屋名称1") = value
            End Set
        End Property
    End Class

    ''' <summary>処方箋情報</summary>
    Public Class TT_処方箋情報DataTable
        Inherits TypedDataTable(Of TT_処方箋情報Row)

        Public Sub New()
            ' There are 23 columns. Twenty are String, Key and フラグ are Integer, and 定期薬フラグ is
            ' Boolean. The nine date columns are stored as text, so no date validation takes place
            ' when a value is assigned.
            MyBase.New("TT_処方箋情報", Function(b) New TT_処方箋情報Row(b))
            Me.Columns.Add("Key", GetType(Integer))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            ' Because the dates are strings, Select filters and DataView sorts compare them as
            ' text. Only a fixed zero-padded form such as the yyyyMMdd produced by
            ' RemvdateStringSep sorts in date order; "2026/1/5" sorts after "2026/10/01".
            Me.Columns.Add("処方日", GetType(String))
            Me.Columns.Add("処方箋発行日", GetType(String))
            Me.Columns.Add("処方開始日", GetType(String))
            Me.Columns.Add("処方終了日", GetType(String))
            Me.Columns.Add("使用開始日", GetType(String))
            Me.Columns.Add("使用終了日", GetType(String))
            Me.Columns.Add("有効開始日", GetType(String))
            Me.Columns.Add("有効終了日", GetType(String))
            Me.Columns.Add("処方有効終了日", GetType(String))
            ' 日数, 回数 and 頻度 are text too, so sorting by them gives "10" before "9". Arithmetic
            ' needs an explicit parse, and an empty string fails an Integer parse.
            Me.Columns.Add("日数", GetType(String))
            Me.Columns.Add("回数", GetType(String))
            Me.Columns.Add("頻度", GetType(String))
            ' 定期薬フラグ is the only Boolean column in the whole DataSet. Assigning a string such as
            ' "true" through the row indexer relies on the column's own conversion rather than
            ' this property.
            Me.Columns.Add("定期薬フラグ", GetType(Boolean))
            Me.Columns.Add("処方薬局コード", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            Me.Columns.Add("特記事項", GetType(String))
            Me.Columns.Add("薬剤師", GetType(String))
            Me.Columns.Add("連絡先", GetType(String))
            Me.Columns.Add("薬局名", GetType(String))
            ' This フラグ column has no DefaultValue, unlike TT_処方薬剤情報. A newly created row holds
            ' DBNull here, and reading the フラグ property throws until a value is set.
            Me.Columns.Add("フラグ", GetType(Integer))
        End Sub
    End Class

    ''' <summary>処方箋情報 の行</summary>
    Public Class TT_処方箋情報Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Key As Integer
            Get
                ' Reading Key from a row with DBNull in Key throws InvalidCastException. Only the
                ' String properties of this row are safe to read before assignment.
                Return CType(Me("Key"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Key") = value
            End Set
        End Property

        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 利用者コード As String
            Get
                Return Me("利用者コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        ''' <summary>
        ''' 処方日 is the first of the nine date strings. Whatever format the source sends is kept
        ''' verbatim.
        ''' </summary>
        Public Property 処方日 As String
            Get
                Return Me("処方日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方日") = value
            End Set
        End Property

        Public Property 処方箋発行日 As String
            Get
                Return Me("処方箋発行日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方箋発行日") = value
            End Set
        End Property

        Public Property 処方開始日 As String
            Get
                Return Me("処方開始日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方開始日") = value
            End Set
        End Property

        Public Property 処方終了日 As String
            Get
                Return Me("処方終了日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方終了日") = value
            End Set
        End Property

        Public Property 使用開始日 As String
            Get
                Return Me("使用開始日").ToString()
            End Get
            Set(ByVal value As String)
                Me("使用開始日") = value
            End Set
        End Property

        Public Property 使用終了日 As String
            Get
                Return Me("使用終了日").ToString()
            End Get
            Set(ByVal value As String)
                Me("使用終了日") = value
            End Set
        End Property

        Public Property 有効開始日 As String
            Get
                Return Me("有効開始日").ToString()
            End Get
            Set(ByVal value As String)
                Me("有効開始日") = value
            End Set
        End Property

        Public Property 有効終了日 As String
            Get
                Return Me("有効終了日").ToString()
            End Get
            Set(ByVal value As String)
                Me("有効終了日") = value
            End Set
        End Property

        ''' <summary>
        ''' 処方有効終了日 is a separate column from 有効終了日. Writing one leaves the other as it was.
        ''' </summary>
        Public Property 処方有効終了日 As String
            Get
                Return Me("処方有効終了日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方有効終了日") = value
            End Set
        End Property

        Public Property 日数 As String
            Get
                Return Me("日数").ToString()
            End Get
            Set(ByVal value As String)
                Me("日数") = value
            End Set
        End Property

        Public Property 回数 As String
            Get
                Return Me("回数").ToString()
            End Get
            Set(ByVal value As String)
                Me("回数") = value
            End Set
        End Property

        Public Property 頻度 As String
            Get
                Return Me("頻度").ToString()
            End Get
            Set(ByVal value As String)
                Me("頻度") = value
            End Set
        End Property

        ''' <summary>
        ''' CType to Boolean throws InvalidCastException when the cell is DBNull. Every row must
        ''' receive a 定期薬フラグ value before code reads this property. A string column would have
        ''' returned "" instead.
        ''' </summary>
        Public Property 定期薬フラグ As Boolean
            Get
                Return CType(Me("定期薬フラグ"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("定期薬フラグ") = value
            End Set
        End Property

        Public Property 処方薬局コード As String
            Get
                Return Me("処方薬局コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方薬局コード") = value
            End Set
        End Property

        Public Property 処方コード As String
            Get
                Return Me("処方コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方コード") = value
            End Set
        End Property

        Public Property 特記事項 As String
            Get
                Return Me("特記事項").ToString()
            End Get
            Set(ByVal value As String)
                Me("特記事項") = value
            End Set
        End Property

        Public Property 薬剤師 As String
            Get
                Return Me("薬剤師").ToString()
            End Get
            Set(ByVal value As String)
                Me("薬剤師") = value
            End Set
        End Property

        Public Property 連絡先 As String
            Get
                Return Me("連絡先").ToString()
            End Get
            Set(ByVal value As String)
                Me("連絡先") = value
            End Set
        End Property

        Public Property 薬局名 As String
            Get
                Return Me("薬局名").ToString()
            End Get
            Set(ByVal value As String)
                Me("薬局名") = value
            End Set
        End Property

        ''' <summary>
        ''' The getter shares the DBNull hazard of Key. It throws on rows whose フラグ was never
        ''' assigned, because this table gives the column no default.
        ''' </summary>
        Public Property フラグ As Integer
            Get
                Return CType(Me("フラグ"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("フラグ") = value
            End Set
        End Property
    End Class

    ''' <summary>処方箋情報詳細（外用薬）</summary>
    Public Class TT_処方箋情報詳細DataTable
        Inherits TypedDataTable(Of TT_処方箋情報詳細Row)

        Public Sub New()
            ' There are eleven columns: Key is Integer and the other ten are strings. 処方薬局コード and
            ' 処方コード match the same-named columns of TT_処方箋情報, but no relation enforces that a
            ' parent row exists.
            MyBase.New("TT_処方箋情報詳細", Function(b) New TT_処方箋情報詳細Row(b))
            Me.Columns.Add("Key", GetType(Integer))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("処方薬局コード", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            ' 識別コード, 薬種別コード and 時点コード are strings, so leading zeros survive. "01" and "1" are
            ' treated as different codes in filters.
            Me.Columns.Add("識別コード", GetType(String))
            Me.Columns.Add("薬種別コード", GetType(String))
            Me.Columns.Add("時点コード", GetType(String))
            ' 回数, 量 and 頻度 stay text. A value like "0.5" is kept exactly and is not rounded or
            ' parsed on assignment.
            Me.Columns.Add("回数", GetType(String))
            Me.Columns.Add("量", GetType(String))
            Me.Columns.Add("頻度", GetType(String))
        End Sub
    End Class

    ''' <summary>処方箋情報詳細（外用薬） の行</summary>
    Public Class TT_処方箋情報詳細Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Key As Integer
            Get
                ' Key throws InvalidCastException here too when unset. It is the only non-string
                ' member of this row.
                Return CType(Me("Key"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Key") = value
            End Set
        End Property

        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 利用者コード As String
            Get
                Return Me("利用者コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        Public Property 処方薬局コード As String
            Get
                Return Me("処方薬局コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方薬局コード") = value
            End Set
        End Property

        Public Property 処方コード As String
            Get
                Return Me("処方コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方コード") = value
            End Set
        End Property

        Public Property 識別コード As String
            Get
                Return Me("識別コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("識別コード") = value
            End Set
        End Property

        Public Property 薬種別コード As String
            Get
                Return Me("薬種別コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("薬種別コード") = value
            End Set
        End Property

        Public Property 時点コード As String
            Get
                Return Me("時点コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("時点コード") = value
            End Set
        End Property

        Public Property 回数 As String
            Get
                Return Me("回数").ToString()
            End Get
            Set(ByVal value As String)
                Me("回数") = value
            End Set
        End Property

        Public Property 量 As String
            Get
                Return Me("量").ToString()
            End Get
            Set(ByVal value As String)
                Me("量") = value
            End Set
        End Property

        Public Property 頻度 As String
            Get
                Return Me("頻度").ToString()
            End Get
            Set(ByVal value As String)
                Me("頻度") = value
            End Set
        End Property
    End Class

    ''' <summary>服薬時点１情報</summary>
    Public Class TT_服薬時点１情報DataTable
        Inherits TypedDataTable(Of TT_服薬時点１情報Row)

        Public Sub New()
            ' There are fourteen columns. Key and フラグ are Integer, 済フラグ and 中止フラグ are Short, and
            ' the remaining ten are strings. This is the only table here that uses Short.
            MyBase.New("TT_服薬時点１情報", Function(b) New TT_服薬時点１情報Row(b))
            Me.Columns.Add("Key", GetType(Integer))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            ' 年月日 is text with no format check. Comparisons against it in filters are textual.
            Me.Columns.Add("年月日", GetType(String))
            Me.Columns.Add("区分", GetType(String))
            Me.Columns.Add("識別コード", GetType(String))
            Me.Columns.Add("時点コード", GetType(String))
            Me.Columns.Add("薬種別コード", GetType(String))
            ' 錠数 is kept as a string, so fractional or blank counts pass through unchanged, e.g.
            ' "1.5" stays "1.5".
            Me.Columns.Add("錠数", GetType(String))
            ' The two Short columns accept values from -32768 to 32767. Values assigned through
            ' the typed properties below are already Short, so no range conversion happens there.
            Me.Columns.Add("済フラグ", GetType(Short))
            Me.Columns.Add("中止フラグ", GetType(Short))
            Me.Columns.Add("頓服記述", GetType(String))
            Me.Columns.Add("フラグ", GetType(Integer))
        End Sub
    End Class

    ''' <summary>服薬時点１情報 の行</summary>
    Public Class TT_服薬時点１情報Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Key As Integer
            Get
                Return CType(Me("Key"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Key") = value
            End Set
        End Property

        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 処方コード As String
            Get
                Return Me("処方コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方コード") = value
            End Set
        End Property

        Public Property 利用者コード As String
            Get
                Return Me("利用者コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        Public Property 年月日 As String
            Get
                Return Me("年月日").ToString()
            End Get
            Set(ByVal value As String)
                Me("年月日") = value
            End Set
        End Property

        Public Property 区分 As String
            Get
                Return Me("区分").ToString()
            End Get
            Set(ByVal value As String)
                Me("区分") = value
            End Set
        End Property

        Public Property 識別コード As String
            Get
                Return Me("識別コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("識別コード") = value
            End Set
        End Property

        Public Property 時点コード As String
            Get
                Return Me("時点コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("時点コード") = value
            End Set
        End Property

        Public Property 薬種別コード As String
            Get
                Return Me("薬種別コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("薬種別コード") = value
            End Set
        End Property

        Public Property 錠数 As String
            Get
                Return Me("錠数").ToString()
            End Get
            Set(ByVal value As String)
                Me("錠数") = value
            End Set
        End Property

        ''' <summary>
        ''' CType to Short throws on a DBNull cell. Rows must have 済フラグ filled before it is read,
        ''' and the same applies to 中止フラグ below.
        ''' </summary>
        Public Property 済フラグ As Short
            Get
                Return CType(Me("済フラグ"), Short)
            End Get
            Set(ByVal value As Short)
                Me("済フラグ") = value
            End Set
        End Property

        ''' <summary>
        ''' 中止フラグ is independent of 済フラグ. Setting one does not change the other, so both can be
        ''' non-zero at once.
        ''' </summary>
        Public Property 中止フラグ As Short
            Get
                Return CType(Me("中止フラグ"), Short)
            End Get
            Set(ByVal value As Short)
                Me("中止フラグ") = value
            End Set
        End Property

        ''' <summary>
        ''' 頓服記述 is free text and, like the other strings here, comes back exactly as stored.
        ''' </summary>
        Public Property 頓服記述 As String
            Get
                Return Me("頓服記述").ToString()
            End Get
            Set(ByVal value As String)
                Me("頓服記述") = value
            End Set
        End Property

        ''' <summary>
        ''' This フラグ getter also throws on DBNull. Without a DefaultValue in this table, a new row
        ''' must get フラグ set before it is read.
        ''' </summary>
        Public Property フラグ As Integer
            Get
                Return CType(Me("フラグ"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("フラグ") = value
            End Set
        End Property
    End Class

    ''' <summary>服薬時点連絡事項</summary>
    Public Class TT_服薬時点連絡事項DataTable
        Inherits TypedDataTable(Of TT_服薬時点連絡事項Row)

        Public Sub New()
            ' There are ten columns: Key is Integer and the rest are strings. The three text
            ' fields 施設連絡情報, その他連絡情報 and 薬局連絡情報 are stored side by side and not merged.
            MyBase.New("TT_服薬時点連絡事項", Function(b) New TT_服薬時点連絡事項Row(b))
            Me.Columns.Add("Key", GetType(Integer))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("年月日", GetType(String))
            ' 入力機関種別コード and 連絡記述機関コード are two separate code columns. No check ties their values
            ' together.
            Me.Columns.Add("入力機関種別コード", GetType(String))
            Me.Columns.Add("連絡記述機関コード", GetType(String))
            Me.Columns.Add("施設連絡情報", GetType(String))
            Me.Columns.Add("その他連絡情報", GetType(String))
            Me.Columns.Add("薬局連絡情報", GetType(String))
        End Sub
    End Class

    ''' <summary>服薬時点連絡事項 の行</summary>
    Public Class TT_服薬時点連絡事項Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Key As Integer
            Get
                ' Key needs a value before reading, or CType throws InvalidCastException.
                Return CType(Me("Key"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Key") = value
            End Set
        End Property

        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 処方コード As String
            Get
                Return Me("処方コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方コード") = value
            End Set
        End Property

        Public Property 利用者コード As String
            Get
                Return Me("利用者コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        Public Property 年月日 As String
            Get
                Return Me("年月日").ToString()
            End Get
            Set(ByVal value As String)
                Me("年月日") = value
            End Set
        End Property

        Public Property 入力機関種別コード As String
            Get
                Return Me("入力機関種別コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("入力機関種別コード") = value
            End Set
        End Property

        Public Property 連絡記述機関コード As String
            Get
                Return Me("連絡記述機関コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("連絡記述機関コード") = value
            End Set
        End Property

        ''' <summary>
        ''' Each of the three message properties writes only its own column. Clearing one needs an
        ''' explicit "" assignment, and the other two are left as they are.
        ''' </summary>
        Public Property 施設連絡情報 As String
            Get
                Return Me("施設連絡情報").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設連絡情報") = value
            End Set
        End Property

        Public Property その他連絡情報 As String
            Get
                Return Me("その他連絡情報").ToString()
            End Get
            Set(ByVal value As String)
                Me("その他連絡情報") = value
            End Set
        End Property

        Public Property 薬局連絡情報 As String
            Get
                Return Me("薬局連絡情報").ToString()
            End Get
            Set(ByVal value As String)
                Me("薬局連絡情報") = value
            End Set
        End Property
    End Class

    ''' <summary>バイタル情報</summary>
    Public Class TT_バイタル情報DataTable
        Inherits TypedDataTable(Of TT_バイタル情報Row)

        Public Sub New()
            ' There are twenty columns: Key is Integer and every measurement is a string, so blank
            ' readings survive as "" instead of becoming 0.
            MyBase.New("TT_バイタル情報", Function(b) New TT_バイタル情報Row(b))
            Me.Columns.Add("Key", GetType(Integer))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            ' 利用者氏名 holds the full name in one column. It is unrelated to the split 苗字 and 名前
            ' columns of MT_利用者台帳.
            Me.Columns.Add("利用者氏名", GetType(String))
            Me.Columns.Add("利用者カナ", GetType(String))
            Me.Columns.Add("年月日", GetType(String))
            ' 時刻 is separate from 年月日, so ordering by time within a day needs both columns and a
            ' text format that sorts correctly.
            Me.Columns.Add("時刻", GetType(String))
            Me.Columns.Add("デバイスID", GetType(String))
            ' The vital values are text, so numeric checks need parsing first. For example, "120"
            ' > "90" is False as a string comparison because "1" sorts before "9".
            Me.Columns.Add("脈拍", GetType(String))
            Me.Columns.Add("血圧高", GetType(String))
            Me.Columns.Add("血圧低", GetType(String))
            Me.Columns.Add("体温", GetType(String))
            Me.Columns.Add("酸素飽和度", GetType(String))
            ' 測定項目1 to 測定項目5 are five untyped extra slots. Each is an independent string.
            Me.Columns.Add("測定項目1", GetType(String))
            Me.Columns.Add("測定項目2", GetType(String))
            Me.Columns.Add("測定項目3", GetType(String))
            Me.Columns.Add("測定項目4", GetType(String))
            Me.Columns.Add("測定項目5", GetType(String))
            Me.Columns.Add("コメント内容", GetType(String))
            Me.Columns.Add("連絡情報", GetType(String))
        End Sub
    End Class

    ''' <summary>バイタル情報 の行</summary>
    Public Class TT_バイタル情報Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Key As Integer
            Get
                ' Reading Key throws when it was never assigned. The string properties of this row
                ' return values regardless.
                Return CType(Me("Key"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Key") = value
            End Set
        End Property

        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 利用者コード As String
            Get
                Return Me("利用者コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        Public Property 利用者氏名 As String
            Get
                Return Me("利用者氏名").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者氏名") = value
            End Set
        End Property

        Public Property 利用者カナ As String
            Get
                Return Me("利用者カナ").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者カナ") = value
            End Set
        End Property

        Public Property 年月日 As String
            Get
                Return Me("年月日").ToString()
            End Get
            Set(ByVal value As String)
                Me("年月日") = value
            End Set
        End Property

        Public Property 時刻 As String
            Get
                Return Me("時刻").ToString()
            End Get
            Set(ByVal value As String)
                Me("時刻") = value
            End Set
        End Property

        Public Property デバイスID As String
            Get
                ' デバイスID is stored verbatim as text. No format is imposed by this row.
                Return Me("デバイスID").ToString()
            End Get
            Set(ByVal value As String)
                Me("デバイスID") = value
            End Set
        End Property

        Public Property 脈拍 As String
            Get
                Return Me("脈拍").ToString()
            End Get
            Set(ByVal value As String)
                Me("脈拍") = value
            End Set
        End Property

        Public Property 血圧高 As String
            Get
                Return Me("血圧高").ToString()
            End Get
            Set(ByVal value As String)
                Me("血圧高") = value
            End Set
        End Property

        Public Property 血圧低 As String
            Get
                Return Me("血圧低").ToString()
            End Get
            Set(ByVal value As String)
                Me("血圧低") = value
            End Set
        End Property

        Public Property 体温 As String
            Get
                Return Me("体温").ToString()
            End Get
            Set(ByVal value As String)
                Me("体温") = value
            End Set
        End Property

        Public Property 酸素飽和度 As String
            Get
                Return Me("酸素飽和度").ToString()
            End Get
            Set(ByVal value As String)
                Me("酸素飽和度") = value
            End Set
        End Property

        Public Property 測定項目1 As String
            Get
                Return Me("測定項目1").ToString()
            End Get
            Set(ByVal value As String)
                Me("測定項目1") = value
            End Set
        End Property

        Public Property 測定項目2 As String
            Get
                Return Me("測定項目2").ToString()
            End Get
            Set(ByVal value As String)
                Me("測定項目2") = value
            End Set
        End Property

        Public Property 測定項目3 As String
            Get
                Return Me("測定項目3").ToString()
            End Get
            Set(ByVal value As String)
                Me("測定項目3") = value
            End Set
        End Property

        Public Property 測定項目4 As String
            Get
                Return Me("測定項目4").ToString()
            End Get
            Set(ByVal value As String)
                Me("測定項目4") = value
            End Set
        End Property

        Public Property 測定項目5 As String
            Get
                Return Me("測定項目5").ToString()
            End Get
            Set(ByVal value As String)
                Me("測定項目5") = value
            End Set
        End Property

        Public Property コメント内容 As String
            Get
                Return Me("コメント内容").ToString()
            End Get
            Set(ByVal value As String)
                Me("コメント内容") = value
            End Set
        End Property

        Public Property 連絡情報 As String
            Get
                Return Me("連絡情報").ToString()
            End Get
            Set(ByVal value As String)
                Me("連絡情報") = value
            End Set
        End Property
    End Class

    ''' <summary>バイタル連絡事項</summary>
    Public Class バイタル連絡事項DataTable
        Inherits TypedDataTable(Of バイタル連絡事項Row)

        Public Sub New()
            ' There are seven columns with romanized names and an Integer No instead of Key. Row
            ' property names match column names exactly, so renaming one side alone breaks the
            ' Me("...") lookups.
            MyBase.New("バイタル連絡事項", Function(b) New バイタル連絡事項Row(b))
            Me.Columns.Add("No", GetType(Integer))
            Me.Columns.Add("SistuCD", GetType(String))
            Me.Columns.Add("RiyouCD", GetType(String))
            Me.Columns.Add("RiyouNm", GetType(String))
            Me.Columns.Add("RiyouKana", GetType(String))
            Me.Columns.Add("Nengappi", GetType(String))
            Me.Columns.Add("NReJikou", GetType(String))
        End Sub
    End Class

    ''' <summary>バイタル連絡事項 の行</summary>
    Public Class バイタル連絡事項Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property No As Integer
            Get
                ' No behaves like the Key getters elsewhere. CType throws InvalidCastException
                ' when the cell is DBNull.
                Return CType(Me("No"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("No") = value
            End Set
        End Property

        Public Property SistuCD As String
            Get
                Return Me("SistuCD").ToString()
            End Get
            Set(ByVal value As String)
                Me("SistuCD") = value
            End Set
        End Property

        Public Property RiyouCD As String
            Get
                Return Me("RiyouCD").ToString()
            End Get
            Set(ByVal value As String)
                Me("RiyouCD") = value
            End Set
        End Property

        Public Property RiyouNm As String
            Get
                Return Me("RiyouNm").ToString()
            End Get
            Set(ByVal value As String)
                Me("RiyouNm") = value
            End Set
        End Property

        Public Property RiyouKana As String
            Get
                Return Me("RiyouKana").ToString()
            End Get
            Set(ByVal value As String)
                Me("RiyouKana") = value
            End Set
        End Property

        Public Property Nengappi As String
            Get
                Return Me("Nengappi").ToString()
            End Get
            Set(ByVal value As String)
                Me("Nengappi") = value
            End Set
        End Property

        ''' <summary>
        ''' NReJikou is kept as given. Like every string property here, writing it never changes
        ''' another column.
        ''' </summary>
        Public Property NReJikou As String
            Get
                Return Me("NReJikou").ToString()
            End Get
            Set(ByVal value As String)
                Me("NReJikou") = value
            End Set
        End Property
    End Class

    ''' <summary>処方薬剤情報</summary>
    Public Class TT_処方薬剤情報DataTable
        Inherits TypedDataTable(Of TT_処方薬剤情報Row)

        Public Sub New()
            ' There are forty columns and no Key. フラグ is the only non-string column, and the two
            ' columns with DefaultValue are the only ones pre-filled on new rows.
            MyBase.New("TT_処方薬剤情報", Function(b) New TT_処方薬剤情報Row(b))
            ' This table starts with 利用者コード, not 施設コード as most tables do. Code that reads or
            ' writes ItemArray by position must follow this table's own order.
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            ' 行コード is a string, so ordering by it is textual. "10" sorts before "2" unless the
            ' codes are zero-padded.
            Me.Columns.Add("行コード", GetType(String))
            Me.Columns.Add("区分", GetType(String))
            Me.Columns.Add("薬種別コード", GetType(String))
            ' The codes come in two pairs, コード種別1 with コード1 and コード種別2 with コード2. Each of the four
            ' columns is set and read on its own.
            Me.Columns.Add("コード種別1", GetType(String))
            Me.Columns.Add("コード1", GetType(String))
            Me.Columns.Add("コード種別2", GetType(String))
            Me.Columns.Add("コード2", GetType(String))
            Me.Columns.Add("薬品名称", GetType(String))
            Me.Columns.Add("識別", GetType(String))
            Me.Columns.Add("色", GetType(String))
            Me.Columns.Add("写真引用種別", GetType(String))
            Me.Columns.Add("写真", GetType(String))
            Me.Columns.Add("処方量", GetType(String))
            ' A column name may begin with a digit, but a VB identifier may not. The matching row
            ' property is therefore named _1日服用量, while the indexer still uses "1日服用量".
            Me.Columns.Add("1日服用量", GetType(String))
            ' The six time-slot columns from 起床 to その他 are separate strings. An empty slot reads
            ' as "" and not as a number.
            Me.Columns.Add("起床", GetType(String))
            Me.Columns.Add("朝食", GetType(String))
            Me.Columns.Add("昼食", GetType(String))
            Me.Columns.Add("夕食", GetType(String))
            Me.Columns.Add("就寝", GetType(String))
            Me.Columns.Add("その他", GetType(String))
            Me.Columns.Add("時点区分", GetType(String))
            Me.Columns.Add("時点区分付加情報", GetType(String))
            ' 頻度種別 and 頻度, and 休薬頻度種別 and 休薬頻度, form two pairs of type and value columns, all
            ' stored as text.
            Me.Columns.Add("頻度種別", GetType(String))
            Me.Columns.Add("頻度", GetType(String))
            Me.Columns.Add("休薬頻度種別", GetType(String))
            Me.Columns.Add("休薬頻度", GetType(String))
            ' DefaultValue is applied when the table creates a row, so new rows start with "0"
            ' here instead of DBNull, and the 休薬日数 property then returns "0" rather than "". A
            ' value assigned later, including "", replaces the default.
            Me.Columns.Add("休薬日数", GetType(String)).DefaultValue = "0"     'DY1501で追加した行も送信時にCIntされる
            Me.Columns.Add("日数", GetType(String))
            Me.Columns.Add("回数", GetType(String))
            ' The seven descriptive columns from 概説 to 副作用 are long free text. They are stored and
            ' returned without trimming.
            Me.Columns.Add("概説", GetType(String))
            Me.Columns.Add("作用", GetType(String))
            Me.Columns.Add("特徴", GetType(String))
            Me.Columns.Add("注意", GetType(String))
            Me.Columns.Add("効能", GetType(String))
            Me.Columns.Add("用法", GetType(String))
            Me.Columns.Add("副作用", GetType(String))
            ' With DefaultValue 0, rows created by this table start with フラグ 0. Reading the フラグ
            ' property on them does not throw, unlike the フラグ of TT_処方箋情報 and TT_服薬時点１情報.
            Me.Columns.Add("フラグ", GetType(Integer)).DefaultValue = 0     '追加行は読込(1)・削除(4)以外
        End Sub
    End Class

    ''' <summary>処方薬剤情報 の行</summary>
    Public Class TT_処方薬剤情報Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The first property matches the first column, 利用者コード. Property order mirrors column
        ''' order, but the lookups use names, so reordering properties changes nothing.
        ''' </summary>
        Public Property 利用者コード As String
            Get
                Return Me("利用者コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 処方コード As String
            Get
                Return Me("処方コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方コード") = value
            End Set
        End Property

        Public Property 行コード As String
            Get
                Return Me("行コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("行コード") = value
            End Set
        End Property

        Public Property 区分 As String
            Get
                Return Me("区分").ToString()
            End Get
            Set(ByVal value As String)
                Me("区分") = value
            End Set
        End Property

        Public Property 薬種別コード As String
            Get
                Return Me("薬種別コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("薬種別コード") = value
            End Set
        End Property

        Public Property コード種別1 As String
            Get
                Return Me("コード種別1").ToString()
            End Get
            Set(ByVal value As String)
                Me("コード種別1") = value
            End Set
        End Property

        Public Property コード1 As String
            Get
                Return Me("コード1").ToString()
            End Get
            Set(ByVal value As String)
                Me("コード1") = value
            End Set
        End Property

        Public Property コード種別2 As String
            Get
                Return Me("コード種別2").ToString()
            End Get
            Set(ByVal value As String)
                Me("コード種別2") = value
            End Set
        End Property

        Public Property コード2 As String
            Get
                Return Me("コード2").ToString()
            End Get
            Set(ByVal value As String)
                Me("コード2") = value
            End Set
        End Property

        Public Property 薬品名称 As String
            Get
                Return Me("薬品名称").ToString()
            End Get
            Set(ByVal value As String)
                Me("薬品名称") = value
            End Set
        End Property

        Public Property 識別 As String
            Get
                Return Me("識別").ToString()
            End Get
            Set(ByVal value As String)
                Me("識別") = value
            End Set
        End Property

        Public Property 色 As String
            Get
                Return Me("色").ToString()
            End Get
            Set(ByVal value As String)
                Me("色") = value
            End Set
        End Property

        Public Property 写真引用種別 As String
            Get
                Return Me("写真引用種別").ToString()
            End Get
            Set(ByVal value As String)
                Me("写真引用種別") = value
            End Set
        End Property

        Public Property 写真 As String
            Get
                Return Me("写真").ToString()
            End Get
            Set(ByVal value As String)
                Me("写真") = value
            End Set
        End Property

        Public Property 処方量 As String
            Get
                Return Me("処方量").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方量") = value
            End Set
        End Property

        ''' <summary>
        ''' The leading underscore exists only because of the VB identifier rule. Every read and
        ''' write goes to the column "1日服用量".
        ''' </summary>
        Public Property _1日服用量 As String
            Get
                Return Me("1日服用量").ToString()
            End Get
            Set(ByVal value As String)
                Me("1日服用量") = value
            End Set
        End Property

        Public Property 起床 As String
            Get
                Return Me("起床").ToString()
            End Get
            Set(ByVal value As String)
                Me("起床") = value
            End Set
        End Property

        Public Property 朝食 As String
            Get
                Return Me("朝食").ToString()
            End Get
            Set(ByVal value As String)
                Me("朝食") = value
            End Set
        End Property

        Public Property 昼食 As String
            Get
                Return Me("昼食").ToString()
            End Get
            Set(ByVal value As String)
                Me("昼食") = value
            End Set
        End Property

        Public Property 夕食 As String
            Get
                Return Me("夕食").ToString()
            End Get
            Set(ByVal value As String)
                Me("夕食") = value
            End Set
        End Property

        Public Property 就寝 As String
            Get
                Return Me("就寝").ToString()
            End Get
            Set(ByVal value As String)
                Me("就寝") = value
            End Set
        End Property

        Public Property その他 As String
            Get
                Return Me("その他").ToString()
            End Get
            Set(ByVal value As String)
                Me("その他") = value
            End Set
        End Property

        Public Property 時点区分 As String
            Get
                Return Me("時点区分").ToString()
            End Get
            Set(ByVal value As String)
                Me("時点区分") = value
            End Set
        End Property

        Public Property 時点区分付加情報 As String
            Get
                Return Me("時点区分付加情報").ToString()
            End Get
            Set(ByVal value As String)
                Me("時点区分付加情報") = value
            End Set
        End Property

        Public Property 頻度種別 As String
            Get
                Return Me("頻度種別").ToString()
            End Get
            Set(ByVal value As String)
                Me("頻度種別") = value
            End Set
        End Property

        Public Property 頻度 As String
            Get
                Return Me("頻度").ToString()
            End Get
            Set(ByVal value As String)
                Me("頻度") = value
            End Set
        End Property

        Public Property 休薬頻度種別 As String
            Get
                Return Me("休薬頻度種別").ToString()
            End Get
            Set(ByVal value As String)
                Me("休薬頻度種別") = value
            End Set
        End Property

        Public Property 休薬頻度 As String
            Get
                Return Me("休薬頻度").ToString()
            End Get
            Set(ByVal value As String)
                Me("休薬頻度") = value
            End Set
        End Property

        ''' <summary>
        ''' On a freshly created row this getter returns "0" from the column default. After an
        ''' explicit assignment it returns whatever was stored.
        ''' </summary>
        Public Property 休薬日数 As String
            Get
                Return Me("休薬日数").ToString()
            End Get
            Set(ByVal value As String)
                Me("休薬日数") = value
            End Set
        End Property

        Public Property 日数 As String
            Get
                Return Me("日数").ToString()
            End Get
            Set(ByVal value As String)
                Me("日数") = value
            End Set
        End Property

        Public Property 回数 As String
            Get
                Return Me("回数").ToString()
            End Get
            Set(ByVal value As String)
                Me("回数") = value
            End Set
        End Property

        Public Property 概説 As String
            Get
                Return Me("概説").ToString()
            End Get
            Set(ByVal value As String)
                Me("概説") = value
            End Set
        End Property

        Public Property 作用 As String
            Get
                Return Me("作用").ToString()
            End Get
            Set(ByVal value As String)
                Me("作用") = value
            End Set
        End Property

        Public Property 特徴 As String
            Get
                Return Me("特徴").ToString()
            End Get
            Set(ByVal value As String)
                Me("特徴") = value
            End Set
        End Property

        Public Property 注意 As String
            Get
                Return Me("注意").ToString()
            End Get
            Set(ByVal value As String)
                Me("注意") = value
            End Set
        End Property

        Public Property 効能 As String
            Get
                Return Me("効能").ToString()
            End Get
            Set(ByVal value As String)
                Me("効能") = value
            End Set
        End Property

        Public Property 用法 As String
            Get
                Return Me("用法").ToString()
            End Get
            Set(ByVal value As String)
                Me("用法") = value
            End Set
        End Property

        Public Property 副作用 As String
            Get
                Return Me("副作用").ToString()
            End Get
            Set(ByVal value As String)
                Me("副作用") = value
            End Set
        End Property

        ''' <summary>
        ''' CType only succeeds while the cell holds a number. Rows start at 0, but if フラグ is later
        ''' set to DBNull, for example through the indexer, this getter throws InvalidCastException.
        ''' </summary>
        Public Property フラグ As Integer
            Get
                Return CType(Me("フラグ"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("フラグ") = value
            End Set
        End Property
    End Class

    ''' <summary>居室マスタ</summary>
    Public Class MM_居室マスタDataTable
        Inherits TypedDataTable(Of MM_居室マスタRow)

        Public Sub New()
            ' There are six string columns and no Key, so the same 部屋コード can appear more than once
            ' unless callers prevent it.
            MyBase.New("MM_居室マスタ", Function(b) New MM_居室マスタRow(b))
            Me.Columns.Add("施設コード", GetType(String))
            ' 部屋コード is text, so it matches MT_利用者台帳_施設情報.部屋コード1 and 部屋コード2 and
            ' RiyousyaDaichoInfoData.RoomCD only when the strings are equal, including any leading
            ' zeros.
            Me.Columns.Add("部屋コード", GetType(String))
            Me.Columns.Add("部屋名称", GetType(String))
            Me.Columns.Add("部屋タイプコード", GetType(String))
            ' 定員 is a string, so capacity checks need a parse first, and an empty 定員 reads as "".
            Me.Columns.Add("定員", GetType(String))
            Me.Columns.Add("備考", GetType(String))
        End Sub
    End Class

    ''' <summary>居室マスタ の行</summary>
    Public Class MM_居室マスタRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 部屋コード As String
            Get
                Return Me("部屋コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("部屋コード") = value
            End Set
        End Property

        Public Property 部屋名称 As String
            Get
                Return Me("部屋名称").ToString()
            End Get
            Set(ByVal value As String)
                Me("部屋名称") = value
            End Set
        End Property

        Public Property 部屋タイプコード As String
            Get
                Return Me("部屋タイプコード").ToString()
            End Get
            Set(ByVal value As String)
                Me("部屋タイプコード") = value
            End Set
        End Property

        Public Property 定員 As String
            Get
                Return Me("定員").ToString()
            End Get
            Set(ByVal value As String)
                Me("定員") = value
            End Set
        End Property

        Public Property 備考 As String
            Get
                Return Me("備考").ToString()
            End Get
            Set(ByVal value As String)
                Me("備考") = value
            End Set
        End Property
    End Class

    ''' <summary>コンボボックス用（コード・名称）</summary>
    Public Class DTComboValDataTable
        Inherits TypedDataTable(Of DTComboValRow)

        Public Sub New()
            ' Any binding or Select against this table must use the exact column names "Code" and
            ' "Name", because the row properties below read and write by those names.
            MyBase.New("DTComboVal", Function(b) New DTComboValRow(b))
            Me.Columns.Add("Code", GetType(String))
            Me.Columns.Add("Name", GetType(String))
        End Sub
    End Class

    ''' <summary>コンボボックス用（コード・名称） の行</summary>
    Public Class DTComboValRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Code comes back exactly as stored, so "01" and "1" remain different entries in the list.
        ''' </summary>
        Public Property Code As String
            Get
                Return Me("Code").ToString()
            End Get
            Set(ByVal value As String)
                Me("Code") = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return Me("Name").ToString()
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property
    End Class

    ''' <summary>医療機関マスタ</summary>
    Public Class MT_医療機関マスタDataTable
        Inherits TypedDataTable(Of MT_医療機関マスタRow)

        Public Sub New()
            ' There are twelve string columns and no Key. Every value, including the code columns,
            ' is kept as text.
            MyBase.New("MT_医療機関マスタ", Function(b) New MT_医療機関マスタRow(b))
            ' 処方箋発行医療機関コード, 都道府県コード, 保険区分コード and 医療機関コード are four independent columns. Nothing
            ' here builds one from the others, so each must be set on its own.
            Me.Columns.Add("処方箋発行医療機関コード", GetType(String))
            Me.Columns.Add("都道府県コード", GetType(String))
            Me.Columns.Add("保険区分コード", GetType(String))
            Me.Columns.Add("医療機関コード", GetType(String))
            Me.Columns.Add("医療機関名", GetType(String))
            Me.Columns.Add("カナ", GetType(String))
            ' 郵便番号, 電話番号 and FAX番号 are text, so hyphens and leading zeros are kept as given.
            Me.Columns.Add("郵便番号", GetType(String))
            Me.Columns.Add("所在地", GetType(String))
            Me.Columns.Add("電話番号", GetType(String))
            Me.Columns.Add("FAX番号", GetType(String))
            Me.Columns.Add("開設者名", GetType(String))
            Me.Columns.Add("管理者名", GetType(String))
        End Sub
    End Class

    ''' <summary>医療機関マスタ の行</summary>
    Public Class MT_医療機関マスタRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property 処方箋発行医療機関コード As String
            Get
                Return Me("処方箋発行医療機関コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方箋発行医療機関コード") = value
            End Set
        End Property

        Public Property 都道府県コード As String
            Get
                Return Me("都道府県コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("都道府県コード") = value
            End Set
        End Property

        Public Property 保険区分コード As String
            Get
                Return Me("保険区分コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("保険区分コード") = value
            End Set
        End Property

        Public Property 医療機関コード As String
            Get
                Return Me("医療機関コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("医療機関コード") = value
            End Set
        End Property

        Public Property 医療機関名 As String
            Get
                Return Me("医療機関名").ToString()
            End Get
            Set(ByVal value As String)
                Me("医療機関名") = value
            End Set
        End Property

        Public Property カナ As String
            Get
                Return Me("カナ").ToString()
            End Get
            Set(ByVal value As String)
                Me("カナ") = value
            End Set
        End Property

        Public Property 郵便番号 As String
            Get
                Return Me("郵便番号").ToString()
            End Get
            Set(ByVal value As String)
                Me("郵便番号") = value
            End Set
        End Property

        Public Property 所在地 As String
            Get
                Return Me("所在地").ToString()
            End Get
            Set(ByVal value As String)
                Me("所在地") = value
            End Set
        End Property

        Public Property 電話番号 As String
            Get
                Return Me("電話番号").ToString()
            End Get
            Set(ByVal value As String)
                Me("電話番号") = value
            End Set
        End Property

        Public Property FAX番号 As String
            Get
                Return Me("FAX番号").ToString()
            End Get
            Set(ByVal value As String)
                Me("FAX番号") = value
            End Set
        End Property

        Public Property 開設者名 As String
            Get
                Return Me("開設者名").ToString()
            End Get
            Set(ByVal value As String)
                Me("開設者名") = value
            End Set
        End Property

        Public Property 管理者名 As String
            Get
                Return Me("管理者名").ToString()
            End Get
            Set(ByVal value As String)
                Me("管理者名") = value
            End Set
        End Property
    End Class

    ''' <summary>ログイン情報マスタ</summary>
    Public Class MT_ログイン情報マスタDataTable
        Inherits TypedDataTable(Of MT_ログイン情報マスタRow)

        Public Sub New()
            ' There are seven string columns. The first two column names use full-width letters,
            ' and the property names below repeat them character for character.
            MyBase.New("MT_ログイン情報マスタ", Function(b) New MT_ログイン情報マスタRow(b))
            ' The column is named with full-width ＵＩＤ. Any indexer or Select string that refers to
            ' it must use the same characters as written here.
            Me.Columns.Add("ＵＩＤ", GetType(String))
            Me.Columns.Add("ＰＡＳＳ", GetType(String))
            Me.Columns.Add("オペレータ氏名", GetType(String))
            ' 権限レベル and the two flag columns are strings, so comparisons are textual. A level of
            ' "10" sorts before "2", and " 1" does not equal "1".
            Me.Columns.Add("権限レベル", GetType(String))
            Me.Columns.Add("使用可能フラグ", GetType(String))
            Me.Columns.Add("ルート管理者フラグ", GetType(String))
            Me.Columns.Add("備考", GetType(String))
        End Sub
    End Class

    ''' <summary>ログイン情報マスタ の行</summary>
    Public Class MT_ログイン情報マスタRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The property name uses the same full-width letters as its column, so renaming either
        ''' side alone makes the indexer lookup throw ArgumentException for an unknown column.
        ''' </summary>
        Public Property ＵＩＤ As String
            Get
                Return Me("ＵＩＤ").ToString()
            End Get
            Set(ByVal value As String)
                Me("ＵＩＤ") = value
            End Set
        End Property

        Public Property ＰＡＳＳ As String
            Get
                Return Me("ＰＡＳＳ").ToString()
            End Get
            Set(ByVal value As String)
                Me("ＰＡＳＳ") = value
            End Set
        End Property

        Public Property オペレータ氏名 As String
            Get
                Return Me("オペレータ氏名").ToString()
            End Get
            Set(ByVal value As String)
                Me("オペレータ氏名") = value
            End Set
        End Property

        Public Property 権限レベル As String
            Get
                Return Me("権限レベル").ToString()
            End Get
            Set(ByVal value As String)
                Me("権限レベル") = value
            End Set
        End Property

        ''' <summary>
        ''' 使用可能フラグ is a string, unlike the numeric flags in other tables. An unset value reads as
        ''' "", and no check here maps it to true or false.
        ''' </summary>
        Public Property 使用可能フラグ As String
            Get
                Return Me("使用可能フラグ").ToString()
            End Get
            Set(ByVal value As String)
                Me("使用可能フラグ") = value
            End Set
        End Property

        Public Property ルート管理者フラグ As String
            Get
                Return Me("ルート管理者フラグ").ToString()
            End Get
            Set(ByVal value As String)
                Me("ルート管理者フラグ") = value
            End Set
        End Property

        Public Property 備考 As String
            Get
                Return Me("備考").ToString()
            End Get
            Set(ByVal value As String)
                Me("備考") = value
            End Set
        End Property
    End Class

    ''' <summary>利用者台帳情報</summary>
    Public Class RiyousyaDaichoInfoDataDataTable
        Inherits TypedDataTable(Of RiyousyaDaichoInfoDataRow)

        Public Sub New()
            ' There are thirteen string columns with romanized names. Each row property name must
            ' stay identical to its column name for the Me("...") lookups to resolve.
            MyBase.New("RiyousyaDaichoInfoData", Function(b) New RiyousyaDaichoInfoDataRow(b))
            Me.Columns.Add("SistuCD", GetType(String))
            Me.Columns.Add("RiyouCD", GetType(String))
            Me.Columns.Add("RiyouNm", GetType(String))
            Me.Columns.Add("RiyouMyj", GetType(String))
            Me.Columns.Add("RiyouNme", GetType(String))
            Me.Columns.Add("RiyouKana", GetType(String))
            Me.Columns.Add("GenCD", GetType(String))
            ' BirthDate is kept as text in whatever form is stored, so age or date arithmetic
            ' needs a parse first.
            Me.Columns.Add("BirthDate", GetType(String))
            Me.Columns.Add("BloodType", GetType(String))
            Me.Columns.Add("RoomCD", GetType(String))
            Me.Columns.Add("RoomNm", GetType(String))
            ' Pict is a String column, so whatever it carries is stored and returned as text with
            ' no conversion.
            Me.Columns.Add("Pict", GetType(String))
            Me.Columns.Add("Biko", GetType(String))
        End Sub
    End Class

    ''' <summary>利用者台帳情報 の行</summary>
    Public Class RiyousyaDaichoInfoDataRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' SistuCD and RiyouCD use the same spelling as in バイタル連絡事項, but the two tables share no
        ''' relation, and each holds its own copies of the values.
        ''' </summary>
        Public Property SistuCD As String
            Get
                Return Me("SistuCD").ToString()
            End Get
            Set(ByVal value As String)
                Me("SistuCD") = value
            End Set
        End Property

        Public Property RiyouCD As String
            Get
                Return Me("RiyouCD").ToString()
            End Get
            Set(ByVal value As String)
                Me("RiyouCD") = value
            End Set
        End Property

        Public Property RiyouNm As String
            Get
                Return Me("RiyouNm").ToString()
            End Get
            Set(ByVal value As String)
                Me("RiyouNm") = value
            End Set
        End Property

        Public Property RiyouMyj As String
            Get
                Return Me("RiyouMyj").ToString()
            End Get
            Set(ByVal value As String)
                Me("RiyouMyj") = value
            End Set
        End Property

        Public Property RiyouNme As String
            Get
                Return Me("RiyouNme").ToString()
            End Get
            Set(ByVal value As String)
                Me("RiyouNme") = value
            End Set
        End Property

        Public Property RiyouKana As String
            Get
                Return Me("RiyouKana").ToString()
            End Get
            Set(ByVal value As String)
                Me("RiyouKana") = value
            End Set
        End Property

        Public Property GenCD As String
            Get
                Return Me("GenCD").ToString()
            End Get
            Set(ByVal value As String)
                Me("GenCD") = value
            End Set
        End Property

        Public Property BirthDate As String
            Get
                Return Me("BirthDate").ToString()
            End Get
            Set(ByVal value As String)
                Me("BirthDate") = value
            End Set
        End Property

        Public Property BloodType As String
            Get
                Return Me("BloodType").ToString()
            End Get
            Set(ByVal value As String)
                Me("BloodType") = value
            End Set
        End Property

        Public Property RoomCD As String
            Get
                Return Me("RoomCD").ToString()
            End Get
            Set(ByVal value As String)
                Me("RoomCD") = value
            End Set
        End Property

        ''' <summary>
        ''' RoomNm is stored alongside RoomCD. Changing RoomCD does not update RoomNm, so the two
        ''' can disagree if only one is set.
        ''' </summary>
        Public Property RoomNm As String
            Get
                Return Me("RoomNm").ToString()
            End Get
            Set(ByVal value As String)
                Me("RoomNm") = value
            End Set
        End Property

        Public Property Pict As String
            Get
                Return Me("Pict").ToString()
            End Get
            Set(ByVal value As String)
                Me("Pict") = value
            End Set
        End Property

        Public Property Biko As String
            Get
                Return Me("Biko").ToString()
            End Get
            Set(ByVal value As String)
                Me("Biko") = value
            End Set
        End Property
    End Class

    ''' <summary>処方箋収納日情報</summary>
    Public Class TT_処方箋収納日情報DataTable
        Inherits TypedDataTable(Of TT_処方箋収納日情報Row)

        Public Sub New()
            ' There are seven columns: Key is Integer and the rest are strings. 収納日 and 収納日表示 sit
            ' side by side as two independent columns.
            MyBase.New("TT_処方箋収納日情報", Function(b) New TT_処方箋収納日情報Row(b))
            Me.Columns.Add("Key", GetType(Integer))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            ' 収納日 is a plain string. Filtering or ordering by it is textual, so only a fixed
            ' zero-padded format keeps text order equal to date order.
            Me.Columns.Add("収納日", GetType(String))
            ' 日数 is text, so arithmetic on it needs a parse, and "" is what an unset cell returns.
            Me.Columns.Add("日数", GetType(String))
            ' 収納日表示 is not derived from 収納日 in this table. Writing one leaves the other unchanged.
            Me.Columns.Add("収納日表示", GetType(String))
        End Sub
    End Class

    ''' <summary>処方箋収納日情報 の行</summary>
    Public Class TT_処方箋収納日情報Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Key As Integer
            Get
                ' As with every Integer Key getter in this DataSet, reading Key before it is set
                ' throws InvalidCastException.
                Return CType(Me("Key"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Key") = value
            End Set
        End Property

        Public Property 施設コード As String
            Get
                Return Me("施設コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設コード") = value
            End Set
        End Property

        Public Property 利用者コード As String
            Get
                Return Me("利用者コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("利用者コード") = value
            End Set
        End Property

        Public Property 処方コード As String
            Get
                Return Me("処方コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方コード") = value
            End Set
        End Property

        Public Property 収納日 As String
            Get
                Return Me("収納日").ToString()
            End Get
            Set(ByVal value As String)
                Me("収納日") = value
            End Set
        End Property

        Public Property 日数 As String
            Get
                Return Me("日数").ToString()
            End Get
            Set(ByVal value As String)
                Me("日数") = value
            End Set
        End Property

        ''' <summary>
        ''' 収納日表示 is the last property of the last row type. It reads and writes only its own column
        ''' and returns exactly what was stored.
        ''' </summary>
        Public Property 収納日表示 As String
            Get
                Return Me("収納日表示").ToString()
            End Get
            Set(ByVal value As String)
                Me("収納日表示") = value
            End Set
        End Property
    End Class

End Class
