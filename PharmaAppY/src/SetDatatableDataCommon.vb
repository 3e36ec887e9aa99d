' Fills typed DataTables of the DSetCommon dataset from two kinds of input: the current record of
' an OleDbDataReader, or a JSON array string parsed with Json.NET. The reader overloads add one
' row per call, so the caller loops over Read and calls them once per record. The JSON methods add
' one row per array element in a single call. Each method writes into the table passed in, and
' most call AcceptChanges on each row so that loaded rows start as Unchanged. Values mostly pass
' through ConvStr, and a few methods apply defaults, merges or skips based on rows already in the
' table, so the order in which data arrives affects the result.
Option Explicit On
Imports System.Data.OleDb
Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Module SetDatatableDataCommon

    ' ///  利用者台帳　データテーブル
    Friend Function SetRiyousyaDaichoDt(ByRef vdstDatatable As DSetCommon.MT_利用者台帳DataTable, ByVal vdr As OleDbDataReader) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.MT_利用者台帳Row

        '　データテーブルに取得データを追加する
        objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.MT_利用者台帳Row)
        ' Copies the reader's current record into a newly added row, so the caller must already
        ' have positioned the reader with Read. Each call adds exactly one row. Every column name
        ' used here must exist in the query result, because the reader's Item lookup throws for an
        ' unknown name.
        objRows.施設コード = ConvStr(vdr.Item("施設コード"))             ' 施設コード
        objRows.利用者コード = ConvStr(vdr.Item("利用者コード"))     ' 利用者コード
        objRows.利用者苗字 = ConvStr(vdr.Item("利用者苗字"))           ' 利用者苗字
        objRows.利用者名前 = ConvStr(vdr.Item("利用者名前"))           ' 利用者名前
        objRows.利用者カナ = ConvStr(vdr.Item("利用者カナ"))           ' 利用者カナ
        objRows.利用者名前 = ConvStr(vdr.Item("利用者名前"))           ' 利用者名前
        ' AcceptChanges marks the new row as Unchanged, so later change tracking on this table
        ' treats loaded rows as the baseline rather than as inserts.
        objRows.AcceptChanges()
        Return True
    End Function

    ''' <summary>
    ''' Expects a JSON array of objects and turns each element into one row. The parsed result is
    ''' held as Object, so count, indexing and item lookups are resolved at run time against the
    ''' Json.NET tokens.
    ''' </summary>
    Friend Function SetRiyousyaDaichoDt(ByRef vdstDatatable As DSetCommon.MT_利用者台帳DataTable, ByVal v_strJson As String) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.MT_利用者台帳Row
        Dim jsonData As Object

        ' Jsonで返ってきた文字列を解析する
        jsonData = JsonConvert.DeserializeObject(v_strJson)
        Dim strName() As String
        Dim i As Integer
        ' Runs from 0 to count - 1, so an empty array adds no rows and the method still returns
        ' True.
        For i = 0 To jsonData.count - 1

            '　データテーブルに取得データを追加する
            objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.MT_利用者台帳Row)
            ' RiyouNm is split on a single space. For example, "山田 太郎" gives the two parts "山田"
            ' and "太郎".
            strName = Split(ConvStr(jsonData(i).item("RiyouNm")), Space(1))
            ' Key is taken from the element's No value, not from the loop index.
            objRows.Key = jsonData(i).item("No")                                              ' No
            objRows.施設コード = ConvStr(jsonData(i).item("SistuCD"))              ' 施設コード
            objRows.利用者コード = ConvStr(jsonData(i).item("RiyouCD"))      ' 利用者コード
            ' Only a name with exactly two parts fills the surname and given-name columns. A name
            ' with no space, or with two or more spaces, leaves both columns unassigned, while the
            ' other fields are still set.
            If strName.Length = 2 Then
                objRows.利用者苗字 = strName(0)                                                  ' 利用者苗字
                objRows.利用者名前 = strName(1)                                                  ' 利用者名前
            End If
            objRows.利用者カナ = ConvStr(jsonData(i).item("RiyouKana"))            ' 利用者カナ
            objRows.利用者性別 = ConvStr(jsonData(i).item("GenCD"))            ' 利用者性別
            objRows.AcceptChanges()
        Next
        Return True
    End Function

    ' ///  利用者台帳 - 施設情報　データテーブル
    Friend Function SetRiyousyaDaicho_ShisetsuInfoDt(ByRef vdstDatatable As DSetCommon.MT_利用者台帳_施設情報DataTable, ByVal vdr As OleDbDataReader) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.MT_利用者台帳_施設情報Row

        '　データテーブルに取得データを追加する
        objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.MT_利用者台帳_施設情報Row)
        ' This is the reader overload for a user's facility placement. Both room codes come from
        ' the record.
        objRows.施設コード = ConvStr(vdr.Item("施設コード"))             ' 施設コード
        objRows.利用者コード = ConvStr(vdr.Item("利用者コード"))     ' 利用者コード
        objRows.部屋コード1 = ConvStr(vdr.Item("部屋コード1"))        ' 部屋コード１
        objRows.部屋コード2 = ConvStr(vdr.Item("部屋コード2"))        ' 部屋コード２
        ' The room name is read from the reader column 部屋名称 and stored as the name belonging to
        ' 部屋コード1.
        objRows.外_部屋名称1 = ConvStr(vdr.Item("部屋名称"))           ' 部屋コード１に対する部屋名称（コード検索）
        objRows.AcceptChanges()
        Return True
    End Function
    Friend Function SetRiyousyaDaicho_ShisetsuInfoDt(ByRef vdstDatatable As DSetCommon.MT_利用者台帳_施設情報DataTable, ByVal v_strJson As String) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.MT_利用者台帳_施設情報Row
        Dim jsonData As Object

        ' Jsonで返ってきた文字列を解析する
        jsonData = JsonConvert.DeserializeObject(v_strJson)
        Dim i As Integer
        For i = 0 To jsonData.count - 1

            '　データテーブルに取得データを追加する
            objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.MT_利用者台帳_施設情報Row)
            ' The JSON overload fills only room code 1 and its name. 部屋コード2 is never assigned from
            ' JSON.
            objRows.Key = jsonData(i).item("No")                                              ' No
            objRows.施設コード = ConvStr(jsonData(i).item("SistuCD"))              ' 施設コード
            objRows.利用者コード = ConvStr(jsonData(i).item("RiyouCD"))      ' 利用者コード
            objRows.外_部屋名称1 = ConvStr(jsonData(i).item("RoomNm"))          ' 部屋コード１に対する部屋名称（コード検索）
            objRows.部屋コード1 = ConvStr(jsonData(i).item("RoomCD"))           ' 部屋コード１
            objRows.AcceptChanges()
        Next
        Return True
    End Function

    ' ///  処方箋情報　データテーブル  TT_処方箋情報
    Friend Function SetSyohouInfoDt(ByRef vdstDatatable As DSetCommon.TT_処方箋情報DataTable, ByVal vdr As OleDbDataReader) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.TT_処方箋情報Row
        '　データテーブルに取得データを追加する
        objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.TT_処方箋情報Row)
        ' This is the reader overload for prescription headers. Fewer columns are filled here than
        ' in the JSON overload below.
        objRows.施設コード = ConvStr(vdr.Item("施設コード"))               ' 施設コード
        objRows.利用者コード = ConvStr(vdr.Item("利用者コード"))       ' 利用者コード
        objRows.処方箋発行日 = ConvStr(vdr.Item("処方箋発行日"))       ' 処方箋発行日
        objRows.処方開始日 = ConvStr(vdr.Item("処方開始日"))       ' 処方開始日
        objRows.処方終了日 = ConvStr(vdr.Item("処方終了日"))       ' 処方終了日
        objRows.処方有効終了日 = ConvStr(vdr.Item("処方有効終了日"))   ' 処方有効終了日
        objRows.日数 = ConvStr(vdr.Item("日数"))                   ' 処方日数
        objRows.回数 = ConvStr(vdr.Item("回数"))       ' 処方回数
        ' The reader column is 処方医療機関コード, but it is stored in 処方薬局コード, which is the same column
        ' the JSON overload fills from IryouKCD.
        objRows.処方薬局コード = ConvStr(vdr.Item("処方医療機関コード"))           ' 処方箋発行医療機関コード
        objRows.AcceptChanges()
        Return True
    End Function
    Friend Function SetSyohouInfoDt(ByRef vdstDatatable As DSetCommon.TT_処方箋情報DataTable, ByVal v_strJson As String) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.TT_処方箋情報Row
        Dim jsonData As Object

        ' Jsonで返ってきた文字列を解析する
        jsonData = JsonConvert.DeserializeObject(v_strJson)
        ' When the JSON text is null, parsing gives Nothing. The method then adds nothing and
        ' reports True, the same result as an empty array.
        If jsonData Is Nothing Then
            Return True
        End If
        Dim i As Integer
        For i = 0 To jsonData.count - 1

            '　データテーブルに取得データを追加する
            objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.TT_処方箋情報Row)

            ' Key is the zero-based position in the array, so the third element gets Key 2.
            ' SetSyunoInfoDt below starts its keys at 1 instead.
            objRows.Key = i
            objRows.施設コード = ConvStr(jsonData(i).item("SistuCD"))               ' // 施設コード
            objRows.利用者コード = ConvStr(jsonData(i).item("RiyouCD"))       ' // 利用者コード
            ' SHdate is written to both 処方日 and 処方箋発行日, so the two columns always hold the same
            ' value for rows loaded here.
            objRows.処方日 = ConvStr(jsonData(i).item("SHdate"))       ' 処方箋発行日
            objRows.処方箋発行日 = ConvStr(jsonData(i).item("SHdate"))       ' 処方箋発行日
            objRows.処方開始日 = ConvStr(jsonData(i).item("SSdate"))       ' 処方開始日
            objRows.処方終了日 = ConvStr(jsonData(i).item("SEdate"))       ' 処方終了日
            objRows.使用開始日 = ConvStr(jsonData(i).item("GSdate"))       ' 処方使用開始日
            objRows.使用終了日 = ConvStr(jsonData(i).item("GEdate"))       ' 処方使用終了日
            objRows.有効開始日 = ConvStr(jsonData(i).item("TSdate"))       ' 処方有効開始日
            objRows.有効終了日 = ConvStr(jsonData(i).item("TEdate"))       ' 処方有効終了日
            objRows.処方有効終了日 = ConvStr(jsonData(i).item("SYEdate"))   ' 処方有効終了日
            objRows.日数 = ConvStr(jsonData(i).item("Nisuu"))                   ' 処方日数
            objRows.回数 = ConvStr(jsonData(i).item("Kaisu"))       ' 処方回数
            objRows.頻度 = ConvStr(jsonData(i).item("FukuHindo"))       ' 処方頻度
            ' When the frequency converts to an empty string, it is defaulted to 1. For example,
            ' an element with no FukuHindo ends up with 頻度 = 1.
            If ConvStr(objRows.頻度, "") = "" Then
                objRows.頻度 = 1
            End If
            ' TeikiyakuFlg is converted with CType rather than ConvStr, so the column receives a
            ' Boolean value instead of text.
            objRows.定期薬フラグ = CType(jsonData(i).item("TeikiyakuFlg"), Boolean)       ' 定期薬フラグ
            objRows.処方薬局コード = ConvStr(jsonData(i).item("IryouKCD"))           ' 処方箋発行医療機関コード
            objRows.処方コード = ConvStr(jsonData(i).item("SyohouCD"))           ' 処方コード
            objRows.特記事項 = ConvStr(jsonData(i).item("TokkiJiko"))           ' 特記事項
            objRows.薬剤師 = ConvStr(jsonData(i).item("Yakuzaishi"))           ' 薬剤師
            objRows.連絡先 = ConvStr(jsonData(i).item("IryouKTel"))           ' 連絡先
            objRows.薬局名 = ConvStr(jsonData(i).item("IryouKNm"))           ' 薬局名
            ' Marks the row with EnmDBflg.Read. The dosing-point and prescription-drug loaders set
            ' the same value.
            objRows.フラグ = EnmDBflg.Read
            objRows.AcceptChanges()
        Next
        Return True
    End Function


    ' ///  処方箋詳細　データテーブル
    Friend Function SetSyohouSyousaiInfoDt(ByRef vdstDatatable As DSetCommon.TT_処方箋情報詳細DataTable, ByVal v_strJson As String) As Object
        ' ----- データの取得
        Dim objRows As DSetCommon.TT_処方箋情報詳細Row
        Dim jsonData As Object
        ' Holds the nRowNo read from the current slot. That number, not the loop counter, chooses
        ' which GaiyoInf slot the row's data is read from.
        Dim intKeyNo As Integer

        ' Jsonで返ってきた文字列を解析する
        jsonData = JsonConvert.DeserializeObject(v_strJson)
        If jsonData Is Nothing Then
            Return True
        End If

        Dim i As Integer
        ' Each element carries up to six dosing slots, named GaiyoInf1 to GaiyoInf6. One element
        ' can therefore produce between zero and six detail rows.
        For i = 0 To jsonData.count - 1
            '1：内服・外用,2:外用,3:頓服
            For aryIndex As Integer = 1 To 6
                ' Reads nRowNo from slot aryIndex. If, for example, GaiyoInf2 has nRowNo 3, the
                ' fields for that row are taken from GaiyoInf3.
                intKeyNo = jsonData(i).item("GaiyoInf" & aryIndex).item("nRowNo")
                ' A slot is used only when its nRowNo is non-zero and the slot it points to has a
                ' non-empty drug-type code. AndAlso ensures the second lookup is skipped when
                ' nRowNo is 0.
                If intKeyNo <> 0 AndAlso ConvStr(jsonData(i).item("GaiyoInf" & intKeyNo).item("strKuSbtCD"), "") <> "" Then

                    '　データテーブルに取得データを追加する
                    objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.TT_処方箋情報詳細Row)

                    ' All detail rows from one element share the element's No as Key. 識別コード, taken
                    ' from nRowNo, distinguishes them. For example, slots 1 and 3 give two rows
                    ' with the same Key and 識別コード "1" and "3".
                    objRows.Key = jsonData(i).item("No")                                   ' Key
                    objRows.施設コード = ConvStr(jsonData(i).item("SistuCD"))              ' // 施設コード
                    objRows.利用者コード = ConvStr(jsonData(i).item("RiyouCD"))            ' // 利用者コード
                    objRows.処方薬局コード = ConvStr(jsonData(i).item("IryouKCD"))         ' // 処方薬局コード
                    objRows.処方コード = ConvStr(jsonData(i).item("SyohouCD"))             ' // 処方コード
                    objRows.識別コード = CType(jsonData(i).item("GaiyoInf" & intKeyNo).item("nRowNo"), String)                   ' // 識別コード
                    objRows.薬種別コード = ConvStr(jsonData(i).item("GaiyoInf" & intKeyNo).item("strKuSbtCD")) ' // 薬種別コード
                    objRows.時点コード = ConvStr(jsonData(i).item("GaiyoInf" & intKeyNo).item("strJitenCD")) ' // 時点コード
                    objRows.回数 = ConvStr(jsonData(i).item("GaiyoInf" & intKeyNo).item("strKaisu")) ' // 回数
                    ' An empty count string is replaced with 0, so a blank count field becomes a
                    ' stored 0 rather than an empty value.
                    If ConvStr(objRows.回数, "") = "" Then
                        objRows.回数 = 0
                    End If
                    ' The amount is assigned straight from the token without ConvStr, relying on
                    ' run-time conversion to the column's type. A blank result is then defaulted
                    ' to 0, just like the count.
                    objRows.量 = jsonData(i).item("GaiyoInf" & intKeyNo).item("dRyo") ' // 量
                    If ConvStr(objRows.量, "") = "" Then
                        objRows.量 = 0
                    End If
                    objRows.頻度 = ConvStr(jsonData(i).item("GaiyoInf" & intKeyNo).item("strHindo"))      ' // 頻度
                    objRows.AcceptChanges()
                End If
            Next 'aryIndex
        Next
        ' Every path that finishes reports True, even though the declared return type is Object.
        Return True
    End Function

    ' ///  服薬時点１　データテーブル
    Friend Function SetFukuyakuJitenDt(ByRef vdstDatatable As DSetCommon.TT_服薬時点１情報DataTable, ByVal vdr As OleDbDataReader) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.TT_服薬時点１情報Row

        '　データテーブルに取得データを追加する
        objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.TT_服薬時点１情報Row)
        ' This is the reader overload for dosing points. It adds one row for the reader's current
        ' record and does not fill 処方コード, 錠数 or 頓服記述.
        objRows.施設コード = ConvStr(vdr.Item("施設コード"))             '  施設コード
        objRows.利用者コード = ConvStr(vdr.Item("利用者コード"))     '  利用者コード
        objRows.年月日 = ConvStr(vdr.Item("年月日"))                       '  年月日
        objRows.区分 = ConvStr(vdr.Item("区分"))                           '  区分
        objRows.識別コード = ConvStr(vdr.Item("識別コード"))               '  識別コード
        objRows.時点コード = ConvStr(vdr.Item("時点コード"))               '  時点コード
        objRows.薬種別コード = ConvStr(vdr.Item("薬種別コード"))           '  薬種別コード
        objRows.済フラグ = ConvStr(vdr.Item("済フラグ"))                   '  済フラグ
        objRows.中止フラグ = ConvStr(vdr.Item("中止フラグ"))               '  中止フラグ
        objRows.AcceptChanges()
        Return True
    End Function
    Friend Function SetFukuyakuJitenDt(ByRef vdstDatatable As DSetCommon.TT_服薬時点１情報DataTable, ByVal v_strJson As String) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.TT_服薬時点１情報Row
        Dim jsonData As Object

        ' Jsonで返ってきた文字列を解析する
        jsonData = JsonConvert.DeserializeObject(v_strJson)
        If jsonData Is Nothing Then
            Return True
        End If
        Dim i As Integer
        ' Walks the array in order. Because of the skip test below, element order matters when
        ' entries for the same date and identifier appear together.
        For i = 0 To jsonData.count - 1

            ' An element with 区分 "9" is skipped when the table already has a row with the same 年月日
            ' and 識別コード. The check covers rows from earlier calls as well as earlier elements.
            ' Elements with any other 区分 are always added. So if 区分 "1" comes before 区分 "9" for
            ' the same pair, only the first is kept; in the reverse order, both are added.
            If ConvStr(jsonData(i).item("Kbn")) = "9" _
            AndAlso vdstDatatable.Select("年月日='" & ConvStr(jsonData(i).item("Nengappi"), "") & "' AND 識別コード = '" & ConvStr(jsonData(i).item("sikiCD"), "") & "'").Count > 0 Then
                Continue For
            End If


            '　データテーブルに取得データを追加する
            objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.TT_服薬時点１情報Row)
            ' Key comes from the element's No. The rest of the fields map one-to-one from the JSON
            ' keys.
            objRows.Key = jsonData(i).item("No")                                              ' No
            objRows.施設コード = ConvStr(jsonData(i).item("SistuCD"))              ' 施設コード
            objRows.処方コード = ConvStr(jsonData(i).item("SyohouCD"))
            objRows.利用者コード = ConvStr(jsonData(i).item("RiyouCD"))      ' 利用者コード
            objRows.年月日 = ConvStr(jsonData(i).item("Nengappi"))              ' 年月日
            objRows.区分 = ConvStr(jsonData(i).item("Kbn"))                          ' 区分
            objRows.識別コード = ConvStr(jsonData(i).item("sikiCD"))          ' 識別コード
            objRows.時点コード = ConvStr(jsonData(i).item("JitenCD"))      ' 時点コード
            objRows.薬種別コード = ConvStr(jsonData(i).item("KsyubtCD"))  ' 薬種別コード
            objRows.錠数 = ConvStr(jsonData(i).item("Josu"))                              ' 錠数
            objRows.済フラグ = ConvStr(jsonData(i).item("Sflg"))    ' 済フラグ
            objRows.中止フラグ = ConvStr(jsonData(i).item("Cflg"))      ' 中止フラグ
            objRows.頓服記述 = ConvStr(jsonData(i).item("JitenMemo"))      ' 頓服記述
            objRows.フラグ = EnmDBflg.Read
            objRows.AcceptChanges()
        Next
        Return True
    End Function

    ' ///  服薬時点連絡事項　データテーブル
    Friend Function SetRenrakuJikoDt(ByRef vdstDatatable As DSetCommon.TT_服薬時点連絡事項DataTable, ByVal vdr As OleDbDataReader) As Boolean
        ' This is the reader overload for contact notes. It keeps one row per user, merging
        ' further records into that row instead of adding new ones.
        Dim objRows As DSetCommon.TT_服薬時点連絡事項Row

        ' Looks for existing rows by 利用者コード only. The date is not part of the filter, so a second
        ' record for the same user always lands in the row that is already there.
        Dim objTarget() As DSetCommon.TT_服薬時点連絡事項Row = CType(vdstDatatable.Select("利用者コード ='" & ConvStr(vdr.Item("利用者コード"), "") & "'"), DSetCommon.TT_服薬時点連絡事項Row())

        ' When a matching row exists, only its contact text is updated, and only the first match
        ' is used. Its 年月日 keeps the value from the first record seen.
        If objTarget.Length > 0 Then
            ' Input-organization code "1" fills the facility note and the other note. Any other
            ' code, including an empty one, fills the pharmacy note. For example, a code-1 record
            ' followed by a code-2 record for the same user gives one row holding both notes.
            If ConvStr(vdr.Item("入力機関種別コード"), "") = "1" Then
                objTarget(0).施設連絡情報 = ConvStr(vdr.Item("連絡情報"), "")
                objTarget(0).その他連絡情報 = ConvStr(vdr.Item("その他連絡情報"), "")
            Else
                objTarget(0).薬局連絡情報 = ConvStr(vdr.Item("連絡情報"), "")
            End If
        Else
            ' ----- データの取得
            '　データテーブルに取得データを追加する
            objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.TT_服薬時点連絡事項Row)
            objRows.利用者コード = ConvStr(vdr.Item("利用者コード"))         '  利用者コード
            ' 年月日 is set only when the row is created, so it reflects the first record read for
            ' that user.
            objRows.年月日 = ConvStr(vdr.Item("年月日"))                   '  年月日
            If ConvStr(vdr.Item("入力機関種別コード"), "") = "1" Then
                objRows.施設連絡情報 = ConvStr(vdr.Item("連絡情報"), "")       '  施設連絡情報
                objRows.その他連絡情報 = ConvStr(vdr.Item("その他連絡情報"), "")  '  その他連絡情報
            Else
                objRows.薬局連絡情報 = ConvStr(vdr.Item("連絡情報"), "")         '  薬局連絡情報
            End If
            objRows.AcceptChanges()
        End If
        Return True
    End Function

    ''' <summary>
    ''' bIsIchiranMode defaults to True. In that mode every element is added, with no duplicate
    ''' filtering.
    ''' </summary>
    Friend Function SetRenrakuJikoDt(ByRef vdstDatatable As DSetCommon.TT_服薬時点連絡事項DataTable, ByVal v_strJson As String, Optional bIsIchiranMode As Boolean = True) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.TT_服薬時点連絡事項Row
        Dim jsonData As Object

        ' Jsonで返ってきた文字列を解析する
        jsonData = JsonConvert.DeserializeObject(v_strJson)
        If jsonData Is Nothing Then
            Return True
        End If

        Dim i As Integer
        For i = 0 To jsonData.count - 1
            '---２：２月2日の連絡事項が2件とれることがないので2件目以降は不要
            ' 処方コードがセットされているデータが存在しない場合
            If bIsIchiranMode OrElse ConvStr(jsonData(i).item("SyohouCD"), "") <> "" OrElse vdstDatatable.Select("処方コード = ''").Length <= 0 Then
                '　データテーブルに取得データを追加する
                objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.TT_服薬時点連絡事項Row)
                ' Key comes from No. The two organization codes are copied as given; only KSbtCD
                ' affects which note column is filled.
                objRows.Key = jsonData(i).item("No")                                              ' No
                objRows.施設コード = ConvStr(jsonData(i).item("SistuCD"))              ' 施設コード
                objRows.処方コード = ConvStr(jsonData(i).item("SyohouCD"))              ' 処方コード
                objRows.利用者コード = ConvStr(jsonData(i).item("RiyouCD"))      ' 利用者コード
                objRows.年月日 = ConvStr(jsonData(i).item("Nengappi"))              ' 年月日
                objRows.入力機関種別コード = ConvStr(jsonData(i).item("KSbtCD"))              ' 入力機関種別コード
                objRows.連絡記述機関コード = ConvStr(jsonData(i).item("InpKCD"))                ' 連絡記述機関コード
                If ConvStr(jsonData(i).item("KSbtCD")) = "1" Then
                    ' 施設の場合、入力をしたユーザ(ケアマネ etc)がその他・施設連絡のどちらかに必ず記述をする
                    ' ただし、処方コードに値がある場合はもう片方の連絡事項が記述されることはない
                    If ConvStr(jsonData(i).item("SyohouCD")) = "" Then
                        ' 訪問記録が[その他連絡情報]にしか表示されていない状態になっている
                        objRows.その他連絡情報 = ConvStr(jsonData(i).item("NReJikou"))  ' 内部連絡情報
                    Else
                        objRows.施設連絡情報 = ConvStr(jsonData(i).item("GReJikou"))   ' 外部連絡情報(施設)
                    End If
                Else
                    ' Any KSbtCD other than "1", including an empty one, stores GReJikou as the
                    ' pharmacy note. In that case the facility and other-note columns are not
                    ' assigned.
                    objRows.薬局連絡情報 = ConvStr(jsonData(i).item("GReJikou"))       ' 外部連絡情報(薬局)
                End If
                objRows.AcceptChanges()
            End If
        Next
        Return True
    End Function

    Friend Function SetVitalInfoDt(ByRef r_dtbVitalData As DSetCommon.TT_バイタル情報DataTable, ByVal strJson As String) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.TT_バイタル情報Row
        Dim jsonData As Object
        ' Jsonで返ってきた文字列を解析する
        jsonData = JsonConvert.DeserializeObject(strJson)

        If jsonData Is Nothing Then
            Return True
        End If

        ' データテーブルに取得データを追加する
        For Each row In jsonData
            objRows = CType(r_dtbVitalData.Rows.Add(), DSetCommon.TT_バイタル情報Row)

            ' Key comes from No. Name, kana, time and the measured values are all stored as text
            ' through ConvStr.
            objRows.Key = row.item("No")
            objRows.施設コード = ConvStr(row.item("SistuCD"))                           ' 施設コード
            objRows.利用者コード = ConvStr(row.item("RiyouCD"))                      ' 利用者コード
            objRows.利用者氏名 = ConvStr(row.item("RiyouNm"))                          ' 利用者氏名
            objRows.利用者カナ = ConvStr(row.item("RiyouKana"))                     ' 利用者カナ
            objRows.年月日 = ConvStr(row.item("Nengappi"))                                ' 年月日
            objRows.時刻 = ConvStr(row.item("Jikoku"))                                        ' 時刻
            objRows.デバイスID = ConvStr(row.item("DevID"))                                'デバイスID
            objRows.脈拍 = ConvStr(row.item("Myaku"))                                        '脈拍
            objRows.血圧高 = ConvStr(row.item("Hketsu"))                                    '血圧(収縮期)
            objRows.血圧低 = ConvStr(row.item("Lketsu"))                                    '血圧(拡張期)
            objRows.体温 = ConvStr(row.item("Taion"))                                          '体温
            objRows.酸素飽和度 = ConvStr(row.item("Spo2"))                            '酸素飽和度
            objRows.測定項目1 = ConvStr(row.item("Komoku1"))                          '測定項目1
            objRows.測定項目2 = ConvStr(row.item("Komoku2"))                          '測定項目2
            objRows.測定項目3 = ConvStr(row.item("Komoku3"))                          '測定項目3
            objRows.測定項目4 = ConvStr(row.item("Komoku4"))                          '測定項目4
            objRows.測定項目5 = ConvStr(row.item("Komoku5"))                          '測定項目5
            objRows.コメント内容 = ConvStr(row.item("Comment"))                      'コメント内容
            ' The contact text for a vital record comes from NReJikou, the same key used for
            ' internal notes in SetRenrakuJikoDt.
            objRows.連絡情報 = ConvStr(row.item("NReJikou"))                            '連絡情報
            objRows.AcceptChanges()
        Next

        Return True

    End Function

    Friend Function SetVitalContactDt(ByRef r_dtbVitalData As DSetCommon.バイタル連絡事項DataTable, ByVal strJson As String) As Boolean
        ' ----- データの取得
        Dim objRows As DSetCommon.バイタル連絡事項Row
        Dim jsonData As Object

        ' Jsonで返ってきた文字列を解析する
        jsonData = JsonConvert.DeserializeObject(strJson)

        If jsonData Is Nothing Then
            Return True
        End If

        ' データテーブルに取得データを追加する
        For Each row In jsonData
            ' The columns of this table are named after the JSON keys, so each field maps by the
            ' same name.
            objRows = CType(r_dtbVitalData.Rows.Add(), DSetCommon.バイタル連絡事項Row)

            ' No is converted with CInt, while the other fields go through ConvStr.
            objRows.No = CInt(row.item("No"))                                           ' No
            objRows.SistuCD = ConvStr(row.item("SistuCD"))                           ' 施設コード
            objRows.RiyouCD = ConvStr(row.item("RiyouCD"))                      ' 利用者コード
            objRows.RiyouNm = ConvStr(row.item("RiyouNm"))                          ' 利用者氏名
            objRows.RiyouKana = ConvStr(row.item("RiyouKana"))                     ' 利用者カナ
            objRows.Nengappi = ConvStr(row.item("Nengappi"))                                ' 年月日
            objRows.NReJikou = ConvStr(row.item("NReJikou"))                            '連絡情報
            objRows.AcceptChanges()
        Next
        Return True
    End Function

    Friend Function SetSyohouYakuzaiDt(ByRef r_dtbDatatable As DSetCommon.TT_処方薬剤情報DataTable, ByVal v_strJson As String) As Boolean
        ' The table is cleared before anything else, so on return it holds only this call's data,
        ' or nothing when the text is "null". The other loaders in this module append instead.
        r_dtbDatatable.Rows.Clear()
        ' Only the exact text "null" returns False. An empty array "[]" passes this test, adds no
        ' rows and returns True.
        If v_strJson = "null" Then
            Return False
        End If
        Dim i As Integer

        Dim objRows As DSetCommon.TT_処方薬剤情報Row
        Dim jsonData As Object

        jsonData = JsonConvert.DeserializeObject(v_strJson)
        For i = 0 To jsonData.count - 1
            objRows = CType(r_dtbDatatable.Rows.Add(), DSetCommon.TT_処方薬剤情報Row)
            objRows.利用者コード = ConvStr(jsonData(i).item("RiyouCD"))
            objRows.施設コード = ConvStr(jsonData(i).item("SistuCD"))
            objRows.処方コード = ConvStr(jsonData(i).item("SyohoCD"))
            objRows.行コード = ConvStr(jsonData(i).item("RowCD"))
            objRows.区分 = ConvStr(jsonData(i).item("KbnCD"))
            objRows.薬種別コード = ConvStr(jsonData(i).item("KuSbtCD"))
            objRows.コード種別1 = ConvStr(jsonData(i).item("YCdSbt1"))
            objRows.コード1 = ConvStr(jsonData(i).item("YCd1"))
            objRows.コード種別2 = ConvStr(jsonData(i).item("YCdSbt2"))
            objRows.コード2 = ConvStr(jsonData(i).item("YCd2"))
            objRows.薬品名称 = ConvStr(jsonData(i).item("YakuNm"))
            objRows.識別 = ConvStr(jsonData(i).item("YakuSb"))
            objRows.色 = ConvStr(jsonData(i).item("YakuCl"))
            objRows.写真引用種別 = ConvStr(jsonData(i).item("PictIn"))
            objRows.写真 = ConvStr(jsonData(i).item("Pict"))
            ' Numeric amounts are converted through CSng and back to a string, which normalizes
            ' their form. For example, 1.50 becomes "1.5" and 2.0 becomes "2".
            objRows.処方量 = CStr(CSng(jsonData(i).item("Syohoryo")))
            objRows._1日服用量 = CStr(CSng(jsonData(i).item("Fukuyoryo")))
            objRows.起床 = CStr(CSng(jsonData(i).item("JKisyo")))
            objRows.朝食 = CStr(CSng(jsonData(i).item("JAsa")))
            objRows.昼食 = CStr(CSng(jsonData(i).item("JHiru")))
            objRows.夕食 = CStr(CSng(jsonData(i).item("JYuu")))
            objRows.就寝 = CStr(CSng(jsonData(i).item("JSyushin")))
            objRows.その他 = CStr(CSng(jsonData(i).item("JEtc")))
            objRows.時点区分 = ConvStr(jsonData(i).item("JKbn"))
            objRows.時点区分付加情報 = ConvStr(jsonData(i).item("JkbnFuka"))
            objRows.頻度種別 = ConvStr(jsonData(i).item("HindoSbt"))
            objRows.頻度 = ConvStr(jsonData(i).item("Hindo"))
            objRows.休薬頻度種別 = ConvStr(jsonData(i).item("KHindoSbt"))
            objRows.休薬頻度 = ConvStr(jsonData(i).item("KHindo"))
            ' The rest-day, day and count fields go through CInt before CStr, so they are stored
            ' as whole-number text.
            objRows.休薬日数 = CStr(CInt(jsonData(i).item("KNissu")))
            objRows.日数 = CStr(CInt(jsonData(i).item("Nissu")))
            objRows.回数 = CStr(CInt(jsonData(i).item("Kaisu")))
            objRows.概説 = ConvStr(jsonData(i).item("Gaiyo"))
            objRows.作用 = ConvStr(jsonData(i).item("Sayo"))
            objRows.特徴 = ConvStr(jsonData(i).item("Tokucho"))
            objRows.注意 = ConvStr(jsonData(i).item("Chuui"))
            objRows.効能 = ConvStr(jsonData(i).item("Kouno"))
            objRows.用法 = ConvStr(jsonData(i).item("Yoho"))
            objRows.副作用 = ConvStr(jsonData(i).item("Fukusayo"))
            ' The row is flagged as EnmDBflg.Read, the same value set by the prescription and
            ' dosing-point loaders.
            objRows.フラグ = EnmDBflg.Read

        Next

        Return True

    End Function

    Friend Function SetKyoshitsuMasterDt(ByRef v_dtbDatatable As DSetCommon.MM_居室マスタDataTable, ByVal v_strData As String) As Boolean
        Dim objRows As DSetCommon.MM_居室マスタRow

        Dim jsonData As Object

        jsonData = JsonConvert.DeserializeObject(v_strData)
        If jsonData Is Nothing Then
            Return True
        End If
        Dim i As Integer

        For i = 0 To jsonData.count - 1
            objRows = CType(v_dtbDatatable.Rows.Add(), DSetCommon.MM_居室マスタRow)
            objRows.施設コード = ConvStr(jsonData(i).item("SistuCD"))             ' 施設コード
            objRows.部屋コード = ConvStr(jsonData(i).item("RoomCD"))
            objRows.部屋名称 = ConvStr(jsonData(i).item("RoomNm"))
            objRows.部屋タイプコード = ConvStr(jsonData(i).item("RoomTpCD"))
            ' Capacity is converted with CInt and then CStr. For example, a JSON value of 4 is
            ' stored as "4".
            objRows.定員 = CStr(CInt(jsonData(i).item("Teiin")))
            objRows.備考 = ConvStr(jsonData(i).item("Biko"))
            objRows.AcceptChanges()
        Next
        Return True
    End Function
    Friend Function SetComboValDt(ByRef v_dtbDatatable As DSetCommon.DTComboValDataTable, ByVal v_strData As String) As Boolean
        Dim objRows As DSetCommon.DTComboValRow

        Dim jsonData As Object

        jsonData = JsonConvert.DeserializeObject(v_strData)
        If jsonData Is Nothing Then
            Return True
        End If
        Dim i As Integer
        For i = 0 To jsonData.count - 1
            objRows = CType(v_dtbDatatable.Rows.Add(), DSetCommon.DTComboValRow)
            ' Reads RoomCD and RoomNm into Code and Name, so this method expects the same JSON
            ' element shape as SetKyoshitsuMasterDt.
            objRows.Code = ConvStr(jsonData(i).item("RoomCD"))
            objRows.Name = ConvStr(jsonData(i).item("RoomNm"))
            objRows.AcceptChanges()
        Next
        Return True
    End Function

    Friend Function SetValuesDt(ByRef v_dtbDatatable As DSetCommon.GetvaluesDataDataTable, ByVal v_strData As String) As Boolean
        Dim objRows As DSetCommon.GetvaluesDataRow

        Dim jsonData As Object

        jsonData = JsonConvert.DeserializeObject(v_strData)
        If jsonData Is Nothing Then
            Return True
        End If
        Dim i As Integer
        For i = 0 To jsonData.count - 1
            objRows = CType(v_dtbDatatable.Rows.Add(), DSetCommon.GetvaluesDataRow)
            ' Copies five generic fields by matching names. Each one is stored as text.
            objRows.Value1 = ConvStr(jsonData(i).item("Value1"))
            objRows.Value2 = ConvStr(jsonData(i).item("Value2"))
            objRows.Value3 = ConvStr(jsonData(i).item("Value3"))
            objRows.Value4 = ConvStr(jsonData(i).item("Value4"))
            objRows.Value5 = ConvStr(jsonData(i).item("Value5"))
            objRows.AcceptChanges()
        Next
        Return True
    End Function

    '----------------------------------------------------------------------------------------------------------
    ' 機能      :医療機関情報をデータセットへ設定する
    ' 返り値    :True : データあり,False : データなし
    ' 機能説明  :
    ' 引数      :データセットオブジェクト
    ' 　　　　　  :医療機関情報
    '----------------------------------------------------------------------------------------------------------
    Friend Function SetIryoukikanInfo(ByRef r_dtbDatatable As DSetCommon.MT_医療機関マスタDataTable, ByVal v_strJson As String) As Boolean
        ' Only the exact text "null" returns False, meaning no data. Unlike SetSyohouYakuzaiDt,
        ' the table is not cleared first, so earlier rows remain.
        If v_strJson = "null" Then
            Return False
        End If
        Dim i As Integer

        Dim objRows As DSetCommon.MT_医療機関マスタRow
        Dim jsonData As Object

        jsonData = JsonConvert.DeserializeObject(v_strJson)
        For i = 0 To jsonData.count - 1
            objRows = CType(r_dtbDatatable.Rows.Add(), DSetCommon.MT_医療機関マスタRow)
            ' The full IryouKCD is kept as-is. The three columns that follow are cut from that
            ' same string.
            objRows.処方箋発行医療機関コード = ConvStr(jsonData(i).item("IryouKCD"))
            ' The prefecture code is taken with LeftTrim using a length of 2, and the institution
            ' code with RightTrim using a length of 7.
            objRows.都道府県コード = LeftTrim(ConvStr(jsonData(i).item("IryouKCD")), 2)
            ' Mid takes the single character at position 3 as the insurance category. For a code
            ' "1312345678" this gives "1", and for a string shorter than 3 characters it gives an
            ' empty string.
            objRows.保険区分コード = Mid(ConvStr(jsonData(i).item("IryouKCD")), 3, 1)
            objRows.医療機関コード = RightTrim(ConvStr(jsonData(i).item("IryouKCD")), 7)
            objRows.医療機関名 = ConvStr(jsonData(i).item("IryouKNm"))
            objRows.カナ = ConvStr(jsonData(i).item("IryouKKana"))
            objRows.郵便番号 = ConvStr(jsonData(i).item("PostNo"))
            objRows.所在地 = ConvStr(jsonData(i).item("Syozai"))
            objRows.電話番号 = ConvStr(jsonData(i).item("TelNo"))
            objRows.FAX番号 = ConvStr(jsonData(i).item("FaxNo"))
            objRows.開設者名 = ConvStr(jsonData(i).item("KaisetsuNm"))
            objRows.管理者名 = ConvStr(jsonData(i).item("KanrichaNm"))
        Next

        Return True

    End Function
    Friend Function SetLoginMasterDt(ByRef v_dtbDatatable As DSetCommon.MT_ログイン情報マスタDataTable, ByVal v_strData As String) As Boolean
        Dim objRows As DSetCommon.MT_ログイン情報マスタRow
        Dim jsonData As Object

        ' ClsMdbPass decrypts each stored password. One instance is reused for every element and
        ' released after the loop.
        Dim clsPass As New ClsMdbPass
        Dim strPass As String
        jsonData = JsonConvert.DeserializeObject(v_strData)
        If jsonData Is Nothing Then
            Return True
        End If
        Dim i As Integer
        For i = 0 To jsonData.count - 1
            objRows = CType(v_dtbDatatable.Rows.Add(), DSetCommon.MT_ログイン情報マスタRow)
            objRows.ＵＩＤ = ConvStr(jsonData(i).item("UserID"))
            ' When Decrypt reports failure, the row still gets added, with an empty password. When
            ' it succeeds, the decrypted text is read from DecPassword, so this call must come
            ' before that property is read.
            If clsPass.Decrypt(ConvStr(jsonData(i).item("Password")), "OPEPASS") = False Then
                strPass = ""
            Else
                strPass = clsPass.DecPassword
            End If

            objRows.ＰＡＳＳ = strPass
            objRows.オペレータ氏名 = ConvStr(jsonData(i).item("OpName"))
            ' The authority level and usable flag go through CInt and then CStr, so they are
            ' stored as whole-number text. The root flag is passed through ConvStr unchanged.
            objRows.権限レベル = CStr(CInt(jsonData(i).item("KengenLv")))
            objRows.使用可能フラグ = CStr(CInt(jsonData(i).item("UseFlg")))
            objRows.ルート管理者フラグ = ConvStr(jsonData(i).item("RootFlg"))
            objRows.備考 = ConvStr(jsonData(i).item("Biko"))
            objRows.AcceptChanges()
        Next
        clsPass = Nothing
        Return True
    End Function

    Friend Function SetRiyousyaMasterDt(ByRef v_dtbDatatable As DSetCommon.RiyousyaDaichoInfoDataDataTable, ByVal v_strData As String) As Boolean
        Dim objRows As DSetCommon.RiyousyaDaichoInfoDataRow

        Dim jsonData As Object

        jsonData = JsonConvert.DeserializeObject(v_strData)
        If jsonData Is Nothing Then
            Return True
        End If
        Dim i As Integer
        For i = 0 To jsonData.count - 1
            objRows = CType(v_dtbDatatable.Rows.Add(), DSetCommon.RiyousyaDaichoInfoDataRow)
            ' The facility and user codes use CStr directly, while the remaining fields go through
            ' ConvStr.
            objRows.SistuCD = CStr(jsonData(i).item("SistuCD"))             ' 施設コード
            objRows.RiyouCD = CStr(jsonData(i).item("RiyouCD"))
            objRows.RiyouNm = ConvStr(jsonData(i).item("RiyouNm"))
            objRows.RiyouMyj = ConvStr(jsonData(i).item("RiyouMyj"))
            objRows.RiyouNme = ConvStr(jsonData(i).item("RiyouNme"))
            objRows.RiyouKana = ConvStr(jsonData(i).item("RiyouKana"))
            objRows.GenCD = ConvStr(jsonData(i).item("GenCD"))
            objRows.BirthDate = ConvStr(jsonData(i).item("BirthDate"))
            objRows.BloodType = ConvStr(jsonData(i).item("BloodType"))
            objRows.RoomCD = ConvStr(jsonData(i).item("RoomCD"))
            objRows.RoomNm = ConvStr(jsonData(i).item("RoomNm"))
            objRows.Pict = ConvStr(jsonData(i).item("Pict"))
            objRows.Biko = ConvStr(jsonData(i).item("Biko"))
            objRows.AcceptChanges()
        Next
        Return True
    End Function

    Friend Function SetSyunoInfoDt(ByRef vdstDatatable As DSetCommon.TT_処方箋収納日情報DataTable, ByVal v_strJson As String) As Object
        Dim objRows As DSetCommon.TT_処方箋収納日情報Row
        Dim jsonData As Object

        ' Jsonで返ってきた文字列を解析する
        jsonData = JsonConvert.DeserializeObject(v_strJson)
        If jsonData Is Nothing Then
            Return True
        End If

        ' データテーブルに取得データを追加する
        Dim i As Integer
        For i = 0 To jsonData.count - 1

            objRows = CType(vdstDatatable.Rows.Add(), DSetCommon.TT_処方箋収納日情報Row)

            ' Key is one-based. For example, the first element gets Key 1, whereas SetSyohouInfoDt
            ' starts at 0.
            objRows.Key = i + 1
            objRows.施設コード = ConvStr(jsonData(i).item("SistuCD"))                           ' 施設コード
            objRows.利用者コード = ConvStr(jsonData(i).item("RiyouCD"))                      ' 利用者コード
            objRows.処方コード = ConvStr(jsonData(i).item("SyohouCD"))     ' 処方コード
            objRows.収納日 = ConvStr(jsonData(i).item("SyunoDate"))                                ' 収納日
            ' The storage day count uses CStr directly instead of ConvStr.
            objRows.日数 = CStr(jsonData(i).item("SyunoNissu"))                          '日数
            ' The Japanese-era display string is derived from 収納日 after that column has been set,
            ' so this line must stay after the assignment above it.
            objRows.収納日表示 = ConvWarekiYear(objRows.収納日, False, False)                       '収納日(和暦表示)
        Next
        Return True
    End Function
End Module
