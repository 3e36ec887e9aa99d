' 型付きデータセット DSetIchiran（手書き）。
' 一覧画面・帳票の表示用テーブル。列は画面・帳票が読み書きするものだけ。
' 文字列列は DBNull のとき "" を返す（デザイナの NullValue=(Empty) 相当）。

Public Class DSetIchiran
    Inherits DataSet

    ''' <summary>
    ''' The base call names the set "DSetIchiran", which becomes its DataSetName and, in XML the
    ''' DataSet writes, the root element name. In VB the auto-property initializers run after
    ''' MyBase.New and before the rest of this body. That means FY9020 through DY0201 already hold
    ''' live tables when the Add calls below run.
    ''' </summary>
    Public Sub New()
        MyBase.New("DSetIchiran")
        ' The Add order fixes the Tables index: FY9020 is at 0, FY1100 at 1, and so on down to
        ' DY0201 at 6. Tables.Add throws on a second table with the same name, and a DataTable can
        ' belong to only one DataSet, so these instances cannot also be added to another set.
        Me.Tables.Add(FY9020)
        Me.Tables.Add(FY1100)
        Me.Tables.Add(FY2100)
        Me.Tables.Add(FY2300)
        Me.Tables.Add(FY0210_S)
        Me.Tables.Add(FY0210_Y)
        Me.Tables.Add(DY0201)
    End Sub

    ''' <summary>
    ''' Each ReadOnly auto-property is created once with the dataset and always returns that same
    ''' table. Callers fill, clear and bind its rows but cannot replace the table itself.
    ''' </summary>
    Public ReadOnly Property FY9020 As New FY9020DataTable
    Public ReadOnly Property FY1100 As New FY1100DataTable
    Public ReadOnly Property FY2100 As New FY2100DataTable
    Public ReadOnly Property FY2300 As New FY2300DataTable
    Public ReadOnly Property FY0210_S As New FY0210_SDataTable
    Public ReadOnly Property FY0210_Y As New FY0210_YDataTable
    Public ReadOnly Property DY0201 As New DY0201DataTable

    ''' <summary>ログイン情報マスタ一覧（FY9020）</summary>
    Public Class FY9020DataTable
        Inherits TypedDataTable(Of FY9020Row)

        Public Sub New()
            ' The lambda hands TypedDataTable a way to turn a DataRowBuilder into an FY9020Row.
            ' The row constructor is Friend, so rows of this type come from the table, not from
            ' callers' New.
            MyBase.New("FY9020", Function(b) New FY9020Row(b))
            ' "No" is a String column here, so sorting a view on it compares text: "10" sorts
            ' before "2". FY2100 and FY2300 type the same-named column as Integer instead.
            Me.Columns.Add("No", GetType(String))
            ' Column names are matched exactly by the string indexers in FY9020Row. Renaming a
            ' column here without changing the matching Me("…") string makes that property throw
            ' on first use.
            Me.Columns.Add("ＵＩＤ", GetType(String))
            Me.Columns.Add("ＯＰＣＤ", GetType(String))
            Me.Columns.Add("ＰＡＳＳ", GetType(String))
            Me.Columns.Add("オペレータ氏名", GetType(String))
            Me.Columns.Add("権限レベル", GetType(String))
            ' Neither Boolean column sets DefaultValue. A freshly created row therefore holds
            ' DBNull in both until a value is assigned.
            Me.Columns.Add("使用可能フラグ", GetType(Boolean))
            Me.Columns.Add("ルート管理者フラグ", GetType(Boolean))
            Me.Columns.Add("備考", GetType(String))
        End Sub
    End Class

    ''' <summary>ログイン情報マスタ一覧（FY9020） の行</summary>
    Public Class FY9020Row
        Inherits DataRow

        ''' <summary>
        ''' Called only through the factory passed to the table's base constructor. The builder ties
        ''' the row to its owning FY9020DataTable.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property No As String
            Get
                ' Each string getter goes through the column-name indexer on every call. An
                ' unknown name throws ArgumentException rather than returning "".
                Return Me("No").ToString()
            End Get
            Set(ByVal value As String)
                Me("No") = value
            End Set
        End Property

        Public Property ＵＩＤ As String
            Get
                Return Me("ＵＩＤ").ToString()
            End Get
            Set(ByVal value As String)
                Me("ＵＩＤ") = value
            End Set
        End Property

        Public Property ＯＰＣＤ As String
            Get
                Return Me("ＯＰＣＤ").ToString()
            End Get
            Set(ByVal value As String)
                Me("ＯＰＣＤ") = value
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

        Public Property 使用可能フラグ As Boolean
            Get
                ' Unlike the string getters, there is no empty fallback here. CType on DBNull to
                ' Boolean throws InvalidCastException, so a row whose flag was never set, or was
                ' loaded as NULL, must be checked with IsNull("使用可能フラグ") before reading.
                Return CType(Me("使用可能フラグ"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("使用可能フラグ") = value
            End Set
        End Property

        Public Property ルート管理者フラグ As Boolean
            Get
                ' Same rule as 使用可能フラグ: an unset or NULL flag makes this getter throw instead of
                ' returning False.
                Return CType(Me("ルート管理者フラグ"), Boolean)
            End Get
            Set(ByVal value As Boolean)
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

    ''' <summary>服薬状況一覧（FY1100, RY1100）</summary>
    Public Class FY1100DataTable
        Inherits TypedDataTable(Of FY1100Row)

        Public Sub New()
            ' All columns are plain values with no Expression, key or default. Nothing in the
            ' table computes one column from another, so whoever fills a row writes every column
            ' it needs.
            MyBase.New("FY1100", Function(b) New FY1100Row(b))
            Me.Columns.Add("No", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("利用者氏名", GetType(String))
            Me.Columns.Add("利用者カナ", GetType(String))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            Me.Columns.Add("施設名", GetType(String))
            ' 処方箋発行日 and 処方箋発行日帳票 are independent String columns. Setting one leaves the other as
            ' it was, so both must be written when a row is built.
            Me.Columns.Add("処方箋発行日", GetType(String))
            Me.Columns.Add("処方箋発行日帳票", GetType(String))
            Me.Columns.Add("薬情書番号", GetType(String))
            Me.Columns.Add("処方日", GetType(String))
            ' The three 残薬日数 columns are Strings, and 残薬日数_計 is stored, not derived. Writing "3"
            ' to _施設 and "2" to _薬局 leaves _計 empty until the caller sets it, for example to "5".
            Me.Columns.Add("残薬日数_施設", GetType(String))
            Me.Columns.Add("残薬日数_薬局", GetType(String))
            Me.Columns.Add("残薬日数_計", GetType(String))
            Me.Columns.Add("日数", GetType(String))
            ' The 定期薬 suffixes are 0 to 4 and then 9. A loop building names "定期薬_0" through
            ' "定期薬_9" would reach "定期薬_5", which does not exist, and the row indexer would throw
            ' ArgumentException.
            Me.Columns.Add("定期薬_0", GetType(String))
            Me.Columns.Add("定期薬_1", GetType(String))
            Me.Columns.Add("定期薬_2", GetType(String))
            Me.Columns.Add("定期薬_3", GetType(String))
            Me.Columns.Add("定期薬_4", GetType(String))
            Me.Columns.Add("定期薬_9", GetType(String))
            ' 定期薬帳票_1 to _3 and その他薬_1 have no typed property in FY1100Row. They are read and
            ' written only by name, for example row("定期薬帳票_1").
            Me.Columns.Add("定期薬帳票_1", GetType(String))
            Me.Columns.Add("定期薬帳票_2", GetType(String))
            Me.Columns.Add("定期薬帳票_3", GetType(String))
            ' The その他薬 suffixes are 1 to 6 and then 9, the same gap pattern as 定期薬. Names built
            ' from a counter must skip 7 and 8.
            Me.Columns.Add("その他薬_1", GetType(String))
            Me.Columns.Add("その他薬_2", GetType(String))
            Me.Columns.Add("その他薬_3", GetType(String))
            Me.Columns.Add("その他薬_4", GetType(String))
            Me.Columns.Add("その他薬_5", GetType(String))
            Me.Columns.Add("その他薬_6", GetType(String))
            Me.Columns.Add("その他薬_9", GetType(String))
            Me.Columns.Add("頓服薬", GetType(String))
            Me.Columns.Add("施設連絡情報", GetType(String))
            Me.Columns.Add("薬局連絡情報", GetType(String))
            ' Both 連絡の有無 flags are Boolean without a DefaultValue. They start as DBNull on a new
            ' row, and their getters throw until a value is stored.
            Me.Columns.Add("施設から薬局への連絡の有無", GetType(Boolean))
            Me.Columns.Add("薬局から施設への連絡の有無", GetType(Boolean))
        End Sub
    End Class

    ''' <summary>服薬状況一覧（FY1100, RY1100） の行</summary>
    Public Class FY1100Row
        Inherits DataRow

        ''' <summary>
        ''' Constructed only by the factory lambda in FY1100DataTable's constructor.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property No As String
            Get
                Return Me("No").ToString()
            End Get
            Set(ByVal value As String)
                Me("No") = value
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

        Public Property 施設名 As String
            Get
                Return Me("施設名").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設名") = value
            End Set
        End Property

        ''' <summary>
        ''' The issue date is held as text, so sorting or comparing it follows character order. That
        ''' matches date order only while every value uses the same fixed-width format.
        ''' </summary>
        Public Property 処方箋発行日 As String
            Get
                Return Me("処方箋発行日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方箋発行日") = value
            End Set
        End Property

        Public Property 処方箋発行日帳票 As String
            Get
                Return Me("処方箋発行日帳票").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方箋発行日帳票") = value
            End Set
        End Property

        Public Property 薬情書番号 As String
            Get
                Return Me("薬情書番号").ToString()
            End Get
            Set(ByVal value As String)
                Me("薬情書番号") = value
            End Set
        End Property

        Public Property 処方日 As String
            Get
                Return Me("処方日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方日") = value
            End Set
        End Property

        ''' <summary>
        ''' Setting the facility or pharmacy day count does not update 残薬日数_計. Keep the three
        ''' consistent when assigning.
        ''' </summary>
        Public Property 残薬日数_施設 As String
            Get
                Return Me("残薬日数_施設").ToString()
            End Get
            Set(ByVal value As String)
                Me("残薬日数_施設") = value
            End Set
        End Property

        Public Property 残薬日数_薬局 As String
            Get
                Return Me("残薬日数_薬局").ToString()
            End Get
            Set(ByVal value As String)
                Me("残薬日数_薬局") = value
            End Set
        End Property

        Public Property 残薬日数_計 As String
            Get
                Return Me("残薬日数_計").ToString()
            End Get
            Set(ByVal value As String)
                Me("残薬日数_計") = value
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
        ''' 定期薬_0 has a typed property, but the report-side 定期薬帳票 columns have none. Code that fills
        ''' both must use the indexer for the report ones.
        ''' </summary>
        Public Property 定期薬_0 As String
            Get
                Return Me("定期薬_0").ToString()
            End Get
            Set(ByVal value As String)
                Me("定期薬_0") = value
            End Set
        End Property

        Public Property 定期薬_1 As String
            Get
                Return Me("定期薬_1").ToString()
            End Get
            Set(ByVal value As String)
                Me("定期薬_1") = value
            End Set
        End Property

        Public Property 定期薬_2 As String
            Get
                Return Me("定期薬_2").ToString()
            End Get
            Set(ByVal value As String)
                Me("定期薬_2") = value
            End Set
        End Property

        Public Property 定期薬_3 As String
            Get
                Return Me("定期薬_3").ToString()
            End Get
            Set(ByVal value As String)
                Me("定期薬_3") = value
            End Set
        End Property

        Public Property 定期薬_4 As String
            Get
                Return Me("定期薬_4").ToString()
            End Get
            Set(ByVal value As String)
                Me("定期薬_4") = value
            End Set
        End Property

        Public Property 定期薬_9 As String
            Get
                Return Me("定期薬_9").ToString()
            End Get
            Set(ByVal value As String)
                Me("定期薬_9") = value
            End Set
        End Property

        ''' <summary>
        ''' The typed その他薬 properties start at _2. その他薬_1 exists only as a column, so assigning it
        ''' needs row("その他薬_1") = value.
        ''' </summary>
        Public Property その他薬_2 As String
            Get
                Return Me("その他薬_2").ToString()
            End Get
            Set(ByVal value As String)
                Me("その他薬_2") = value
            End Set
        End Property

        Public Property その他薬_3 As String
            Get
                Return Me("その他薬_3").ToString()
            End Get
            Set(ByVal value As String)
                Me("その他薬_3") = value
            End Set
        End Property

        Public Property その他薬_4 As String
            Get
                Return Me("その他薬_4").ToString()
            End Get
            Set(ByVal value As String)
                Me("その他薬_4") = value
            End Set
        End Property

        Public Property その他薬_5 As String
            Get
                Return Me("その他薬_5").ToString()
            End Get
            Set(ByVal value As String)
                Me("その他薬_5") = value
            End Set
        End Property

        Public Property その他薬_6 As String
            Get
                Return Me("その他薬_6").ToString()
            End Get
            Set(ByVal value As String)
                Me("その他薬_6") = value
            End Set
        End Property

        Public Property その他薬_9 As String
            Get
                Return Me("その他薬_9").ToString()
            End Get
            Set(ByVal value As String)
                Me("その他薬_9") = value
            End Set
        End Property

        Public Property 頓服薬 As String
            Get
                Return Me("頓服薬").ToString()
            End Get
            Set(ByVal value As String)
                Me("頓服薬") = value
            End Set
        End Property

        Public Property 施設連絡情報 As String
            Get
                Return Me("施設連絡情報").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設連絡情報") = value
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

        Public Property 施設から薬局への連絡の有無 As Boolean
            Get
                ' The getter casts the stored object directly. DBNull throws InvalidCastException,
                ' so assign False explicitly on rows that have no contact.
                Return CType(Me("施設から薬局への連絡の有無"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("施設から薬局への連絡の有無") = value
            End Set
        End Property

        Public Property 薬局から施設への連絡の有無 As Boolean
            Get
                ' Same precondition as 施設から薬局への連絡の有無: an unset flag throws on read.
                Return CType(Me("薬局から施設への連絡の有無"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("薬局から施設への連絡の有無") = value
            End Set
        End Property
    End Class

    ''' <summary>バイタル一覧（FY2100, RY2100）</summary>
    Public Class FY2100DataTable
        Inherits TypedDataTable(Of FY2100Row)

        Public Sub New()
            ' This table types "No" as Integer but gives it no AutoIncrement. Each row needs No
            ' assigned explicitly before anything reads it through the property.
            MyBase.New("FY2100", Function(b) New FY2100Row(b))
            ' Integer "No" sorts numerically, so 2 comes before 10 here, unlike FY9020 and FY1100
            ' where the same name is text.
            Me.Columns.Add("No", GetType(Integer))
            Me.Columns.Add("施設コード", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("利用者氏名", GetType(String))
            Me.Columns.Add("利用者カナ", GetType(String))
            Me.Columns.Add("施設名", GetType(String))
            ' 最終測定時刻 is a String, not a Date. The table does no parsing or validation of the time.
            Me.Columns.Add("最終測定時刻", GetType(String))
            ' Vital readings are stored as text. A view sorted on 脈拍 compares strings, so "100"
            ' sorts before "98"; numeric comparison needs parsing first.
            Me.Columns.Add("脈拍", GetType(String))
            Me.Columns.Add("血圧高", GetType(String))
            Me.Columns.Add("血圧低", GetType(String))
            Me.Columns.Add("体温", GetType(String))
            Me.Columns.Add("血中酸素飽和度", GetType(String))
            ' 測定項目1 to 5 are generic String slots. Nothing in this table says which measurement
            ' each one holds.
            Me.Columns.Add("測定項目1", GetType(String))
            Me.Columns.Add("測定項目2", GetType(String))
            Me.Columns.Add("測定項目3", GetType(String))
            Me.Columns.Add("測定項目4", GetType(String))
            Me.Columns.Add("測定項目5", GetType(String))
            Me.Columns.Add("連絡情報", GetType(String))
        End Sub
    End Class

    ''' <summary>バイタル一覧（FY2100, RY2100） の行</summary>
    Public Class FY2100Row
        Inherits DataRow

        ''' <summary>
        ''' Constructed only through the factory lambda given to FY2100DataTable.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property No As Integer
            Get
                ' CType on DBNull to Integer throws InvalidCastException. Because this column has
                ' no default or auto-increment, a row whose No was never set cannot be read
                ' through this property.
                Return CType(Me("No"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("No") = value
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

        Public Property 施設名 As String
            Get
                Return Me("施設名").ToString()
            End Get
            Set(ByVal value As String)
                Me("施設名") = value
            End Set
        End Property

        ''' <summary>
        ''' Read back exactly as stored. An unset value comes back as an empty string, not a
        ''' placeholder time.
        ''' </summary>
        Public Property 最終測定時刻 As String
            Get
                Return Me("最終測定時刻").ToString()
            End Get
            Set(ByVal value As String)
                Me("最終測定時刻") = value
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

        Public Property 血中酸素飽和度 As String
            Get
                Return Me("血中酸素飽和度").ToString()
            End Get
            Set(ByVal value As String)
                Me("血中酸素飽和度") = value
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

        Public Property 連絡情報 As String
            Get
                Return Me("連絡情報").ToString()
            End Get
            Set(ByVal value As String)
                Me("連絡情報") = value
            End Set
        End Property
    End Class

    ''' <summary>バイタル履歴（FY2300, DY2301, RY2300）</summary>
    Public Class FY2300DataTable
        Inherits TypedDataTable(Of FY2300Row)

        Public Sub New()
            ' The column set largely mirrors FY2100 but adds separate date and time columns, a
            ' comment column and a Date column.
            MyBase.New("FY2300", Function(b) New FY2300Row(b))
            ' Columns.Add returns the new DataColumn, so the With block configures the column that
            ' was just added.
            With Me.Columns.Add("No", GetType(Integer))
                ' 行追加時に連番を振る
                .AutoIncrement = True
                ' With seed 1 and step 1, the first three rows created get No 1, 2 and 3. The
                ' counter lives in the column, so clearing the rows does not restart it; the next
                ' row after three cleared rows gets 4.
                .AutoIncrementSeed = 1
                .AutoIncrementStep = 1
            End With
            ' 測定年月日, 測定時刻 and 測定日時 are three independent String columns. The combined value is not
            ' built from the other two, so all three must be filled when a row is created.
            Me.Columns.Add("測定年月日", GetType(String))
            Me.Columns.Add("測定時刻", GetType(String))
            Me.Columns.Add("測定日時", GetType(String))
            Me.Columns.Add("脈拍", GetType(String))
            Me.Columns.Add("血圧高", GetType(String))
            Me.Columns.Add("血圧低", GetType(String))
            Me.Columns.Add("体温", GetType(String))
            Me.Columns.Add("血中酸素飽和度", GetType(String))
            Me.Columns.Add("測定項目1", GetType(String))
            Me.Columns.Add("測定項目2", GetType(String))
            Me.Columns.Add("測定項目3", GetType(String))
            Me.Columns.Add("測定項目4", GetType(String))
            Me.Columns.Add("測定項目5", GetType(String))
            ' コメント内容 holds free text, and an unset value reads back as "". It has no length or
            ' content checks here.
            Me.Columns.Add("コメント内容", GetType(String))
            ' グラフ表示日時 is the table's only Date-typed column and has no DefaultValue. A row lacks a
            ' real Date here until one is assigned.
            Me.Columns.Add("グラフ表示日時", GetType(Date))
        End Sub
    End Class

    ''' <summary>バイタル履歴（FY2300, DY2301, RY2300） の行</summary>
    Public Class FY2300Row
        Inherits DataRow

        ''' <summary>
        ''' Constructed only through the factory lambda passed in FY2300DataTable's constructor.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property No As Integer
            Get
                ' The auto-increment fills No on rows made by the table, so this getter does not
                ' meet DBNull for those rows. The column has no unique constraint, so assigning a
                ' number through the setter can duplicate one already generated.
                Return CType(Me("No"), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writing No replaces the generated value for this row only. Later rows keep
                ' counting from the column's internal counter.
                Me("No") = value
            End Set
        End Property

        Public Property 測定年月日 As String
            Get
                Return Me("測定年月日").ToString()
            End Get
            Set(ByVal value As String)
                Me("測定年月日") = value
            End Set
        End Property

        Public Property 測定時刻 As String
            Get
                Return Me("測定時刻").ToString()
            End Get
            Set(ByVal value As String)
                Me("測定時刻") = value
            End Set
        End Property

        ''' <summary>
        ''' Read and written as plain text. Changing 測定年月日 or 測定時刻 does not alter this value.
        ''' </summary>
        Public Property 測定日時 As String
            Get
                Return Me("測定日時").ToString()
            End Get
            Set(ByVal value As String)
                Me("測定日時") = value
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

        Public Property 血中酸素飽和度 As String
            Get
                Return Me("血中酸素飽和度").ToString()
            End Get
            Set(ByVal value As String)
                Me("血中酸素飽和度") = value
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

        Public Property グラフ表示日時 As Date
            Get
                ' CType on DBNull to Date throws InvalidCastException. Rows must have グラフ表示日時
                ' assigned, or be checked with IsNull, before this getter runs.
                Return CType(Me("グラフ表示日時"), Date)
            End Get
            Set(ByVal value As Date)
                ' The value is stored as given. The table does no time-zone or range adjustment.
                Me("グラフ表示日時") = value
            End Set
        End Property
    End Class

    ''' <summary>処方一覧（DY1201, FY1500）</summary>
    Public Class FY0210_SDataTable
        Inherits TypedDataTable(Of FY0210_SRow)

        Public Sub New()
            ' Two String numbering columns, No and RowNo, come first. The table defines no key or
            ' relation between them or to FY0210_Y.
            MyBase.New("FY0210_S", Function(b) New FY0210_SRow(b))
            Me.Columns.Add("No", GetType(String))
            ' RowNo is separate from No and also a String. Nothing here keeps them in step or
            ' unique.
            Me.Columns.Add("RowNo", GetType(String))
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("処方日", GetType(String))
            Me.Columns.Add("日数", GetType(String))
            Me.Columns.Add("処方コード", GetType(String))
            Me.Columns.Add("処方調剤薬局名", GetType(String))
        End Sub

        ''' <summary>行数</summary>
        Public ReadOnly Property Count As Integer
            Get
                ' Rows.Count includes rows marked Deleted until AcceptChanges runs. With three
                ' rows and one Delete, Count stays 3; after AcceptChanges it is 2. Rows.Remove
                ' drops the row at once.
                Return Me.Rows.Count
            End Get
        End Property
    End Class

    ''' <summary>処方一覧（DY1201, FY1500） の行</summary>
    Public Class FY0210_SRow
        Inherits DataRow

        ''' <summary>
        ''' Constructed only through the factory lambda given to FY0210_SDataTable.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property No As String
            Get
                Return Me("No").ToString()
            End Get
            Set(ByVal value As String)
                Me("No") = value
            End Set
        End Property

        ''' <summary>
        ''' Read as text. A DBNull RowNo reads as "", so an empty result does not distinguish "not
        ''' set" from a stored empty string.
        ''' </summary>
        Public Property RowNo As String
            Get
                Return Me("RowNo").ToString()
            End Get
            Set(ByVal value As String)
                Me("RowNo") = value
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

        Public Property 処方日 As String
            Get
                Return Me("処方日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方日") = value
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

        Public Property 処方コード As String
            Get
                Return Me("処方コード").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方コード") = value
            End Set
        End Property

        Public Property 処方調剤薬局名 As String
            Get
                Return Me("処方調剤薬局名").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方調剤薬局名") = value
            End Set
        End Property
    End Class

    ''' <summary>処方薬剤一覧（FY1500, RY1500）</summary>
    Public Class FY0210_YDataTable
        Inherits TypedDataTable(Of FY0210_YRow)

        Public Sub New()
            ' The columns mix text, a Boolean check column and an Image column. Only the first two
            ' kinds read back as "" or a default when empty.
            MyBase.New("FY0210_Y", Function(b) New FY0210_YRow(b))
            Me.Columns.Add("No", GetType(String))
            Me.Columns.Add("RowNo", GetType(String))
            ' DefaultValue is set on the column that Columns.Add returns. New rows start with 選 =
            ' False instead of DBNull, unlike the other tables' Boolean columns. FY0210_YRow has
            ' no property for it, so it is accessed by name.
            Me.Columns.Add("選", GetType(Boolean)).DefaultValue = False
            Me.Columns.Add("利用者コード", GetType(String))
            Me.Columns.Add("内服外用種別", GetType(String))
            Me.Columns.Add("薬名", GetType(String))
            ' The column is typed as Image and holds the object reference assigned to it. The
            ' table does no loading or resizing.
            Me.Columns.Add("写真", GetType(Image))
            Me.Columns.Add("服薬種別", GetType(String))
            Me.Columns.Add("量", GetType(String))
            ' 起床 through 他 are per-time-slot String columns, for example "1" in 朝 and "" in 昼. No
            ' total across them is computed.
            Me.Columns.Add("起床", GetType(String))
            Me.Columns.Add("朝", GetType(String))
            Me.Columns.Add("昼", GetType(String))
            Me.Columns.Add("夕", GetType(String))
            Me.Columns.Add("就寝", GetType(String))
            Me.Columns.Add("他", GetType(String))
            ' 用法 and 日数 are independent text. Nothing here derives 日数 from the slots or the usage.
            Me.Columns.Add("用法", GetType(String))
            Me.Columns.Add("日数", GetType(String))
        End Sub
    End Class

    ''' <summary>処方薬剤一覧（FY1500, RY1500） の行</summary>
    Public Class FY0210_YRow
        Inherits DataRow

        ''' <summary>
        ''' Constructed only through the factory lambda given to FY0210_YDataTable.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property No As String
            Get
                Return Me("No").ToString()
            End Get
            Set(ByVal value As String)
                Me("No") = value
            End Set
        End Property

        Public Property RowNo As String
            Get
                Return Me("RowNo").ToString()
            End Get
            Set(ByVal value As String)
                Me("RowNo") = value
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

        Public Property 内服外用種別 As String
            Get
                Return Me("内服外用種別").ToString()
            End Get
            Set(ByVal value As String)
                Me("内服外用種別") = value
            End Set
        End Property

        Public Property 薬名 As String
            Get
                Return Me("薬名").ToString()
            End Get
            Set(ByVal value As String)
                Me("薬名") = value
            End Set
        End Property

        Public Property 写真 As Image
            Get
                ' TryCast returns Nothing for DBNull or any non-Image value. This getter yields
                ' Nothing, not an exception or a blank image, when no photo is stored, so callers
                ' must test for Nothing before drawing.
                Return TryCast(Me("写真"), Image)
            End Get
            Set(ByVal value As Image)
                ' Assigning Nothing leaves the row without an image object. The getter then
                ' returns Nothing again.
                Me("写真") = value
            End Set
        End Property

        Public Property 服薬種別 As String
            Get
                Return Me("服薬種別").ToString()
            End Get
            Set(ByVal value As String)
                Me("服薬種別") = value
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

        ''' <summary>
        ''' The time-slot getters return "" for an unset slot. A blank slot and an explicitly stored
        ''' "" look the same to callers.
        ''' </summary>
        Public Property 起床 As String
            Get
                Return Me("起床").ToString()
            End Get
            Set(ByVal value As String)
                Me("起床") = value
            End Set
        End Property

        Public Property 朝 As String
            Get
                Return Me("朝").ToString()
            End Get
            Set(ByVal value As String)
                Me("朝") = value
            End Set
        End Property

        Public Property 昼 As String
            Get
                Return Me("昼").ToString()
            End Get
            Set(ByVal value As String)
                Me("昼") = value
            End Set
        End Property

        Public Property 夕 As String
            Get
                Return Me("夕").ToString()
            End Get
            Set(ByVal value As String)
                Me("夕") = value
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

        Public Property 他 As String
            Get
                Return Me("他").ToString()
            End Get
            Set(ByVal value As String)
                Me("他") = value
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

        Public Property 日数 As String
            Get
                Return Me("日数").ToString()
            End Get
            Set(ByVal value As String)
                Me("日数") = value
            End Set
        End Property
    End Class

    ''' <summary>処方入力チェック用（DY1201）</summary>
    Public Class DY0201DataTable
        Inherits TypedDataTable(Of DY0201Row)

        Public Sub New()
            ' Only two String columns, with no key, default or ordering rule between 処方日 and
            ' 処方開始日. Any check comparing them has to parse the text itself.
            MyBase.New("DY0201", Function(b) New DY0201Row(b))
            Me.Columns.Add("処方日", GetType(String))
            Me.Columns.Add("処方開始日", GetType(String))
        End Sub
    End Class

    ''' <summary>処方入力チェック用（DY1201） の行</summary>
    Public Class DY0201Row
        Inherits DataRow

        ''' <summary>
        ''' Constructed only through the factory lambda given to DY0201DataTable.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property 処方日 As String
            Get
                ' Returned as stored text, or "" when unset. No date parsing happens here.
                Return Me("処方日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方日") = value
            End Set
        End Property

        Public Property 処方開始日 As String
            Get
                ' Independent of 処方日. Setting one never changes the other.
                Return Me("処方開始日").ToString()
            End Get
            Set(ByVal value As String)
                Me("処方開始日") = value
            End Set
        End Property
    End Class

End Class
