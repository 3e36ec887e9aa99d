' 処方・服薬関連のデータ（Web APIとJSONでやり取りする。メンバー名がJSONのプロパティ名）

''' <summary>
''' 服薬状況一覧の1件（ACY1000/GetFukuyakuStatusForIchiran の応答）
''' </summary>
Public Structure StuFukuyakuStatusKanjaIchiran
    ''' <summary>利用者コード</summary>
    Public RiyouCD As String
    ''' <summary>利用者氏名</summary>
    Public RiyouNm As String
    ''' <summary>利用者カナ</summary>
    Public RiyouKana As String
    ''' <summary>施設コード</summary>
    Public SistuCD As String
    ''' <summary>施設名</summary>
    Public SistuNm As String
    ''' <summary>処方コード</summary>
    Public SyohouCD As String
    ''' <summary>処方箋発行日(yyyyMMdd)</summary>
    Public SyohouHakkouDate As String
    ''' <summary>処方日(yyyyMMdd)</summary>
    Public SyohouDate As String
    ''' <summary>定期薬残日数（施設）</summary>
    Public TeikiZanNissuS As String
    ''' <summary>定期薬残日数（薬局）</summary>
    Public TeikiZanNissuY As String
    ''' <summary>定期薬残日数（計）</summary>
    Public TeikiZanNissuTotal As String
    ''' <summary>残日数</summary>
    Public ZanNissu As Integer
    ''' <summary>定期薬 時点0の状況</summary>
    Public FJiten0 As String
    ''' <summary>定期薬 時点1の状況</summary>
    Public FJiten1 As String
    ''' <summary>定期薬 時点2の状況</summary>
    Public FJiten2 As String
    ''' <summary>定期薬 時点3の状況</summary>
    Public FJiten3 As String
    ''' <summary>定期薬 時点4の状況</summary>
    Public FJiten4 As String
    ''' <summary>定期薬 時点9の状況</summary>
    Public FJiten9 As String
    ''' <summary>その他薬 種類1の状況</summary>
    Public YType1 As String
    ''' <summary>その他薬 種類2の状況</summary>
    Public YType2 As String
    ''' <summary>その他薬 種類3の状況</summary>
    Public YType3 As String
    ''' <summary>その他薬 種類4の状況</summary>
    Public YType4 As String
    ''' <summary>その他薬 種類5の状況</summary>
    Public YType5 As String
    ''' <summary>その他薬 種類6の状況</summary>
    Public YType6 As String
    ''' <summary>その他薬 種類9の状況</summary>
    Public YType9 As String
    ''' <summary>頓服薬の状況</summary>
    Public Tonpuku As String
    ''' <summary>施設から薬局への連絡事項</summary>
    Public GReJikouS As String
    ''' <summary>薬局から施設への連絡事項</summary>
    Public GReJikouY As String
End Structure

''' <summary>
''' 服薬一覧帳票の時点ごとの状況
''' </summary>
Public Structure StuFukuyakuIchiranChohyoJiten
    ''' <summary>時点コード</summary>
    Public JitenCD As String
    ''' <summary>状況コード</summary>
    Public StatusCD As String
End Structure

''' <summary>
''' 服薬の連絡事項の登録データ（AC1000/PostFukuyakuContact にリストで送る）
''' </summary>
Public Class ClsInFukuyakuContactData
    ''' <summary>処理通番</summary>
    Public iSecNo As Integer
    ''' <summary>施設コード</summary>
    Public strSistuCD As String
    ''' <summary>利用者コード</summary>
    Public strRiyouCD As String
    ''' <summary>処方コード</summary>
    Public strSyohouCD As String
    ''' <summary>年月日(yyyyMMdd)</summary>
    Public strNengappi As String
    ''' <summary>連絡種別コード</summary>
    Public strKSbtCD As String
    ''' <summary>入力機関コード</summary>
    Public strInpKCD As String
    ''' <summary>連絡事項</summary>
    Public strGReJikou As String
End Class

''' <summary>
''' 処方箋の外用薬（概要）情報（StuSyohosenInfData.GaiyoInf1～6）
''' </summary>
Public Structure StuSyohosenGaiyoYakuInfData
    ''' <summary>行番号</summary>
    Public nRowNo As Integer
    ''' <summary>薬種別コード</summary>
    Public strKuSbtCD As String
    ''' <summary>量</summary>
    Public dRyo As Decimal
    ''' <summary>時点コード</summary>
    Public strJitenCD As String
    ''' <summary>頻度</summary>
    Public strHindo As String
    ''' <summary>回数</summary>
    Public strKaisu As String
End Structure

''' <summary>
''' 処方箋の1件（ACY1000/GetKanjaSyohosenInfo の応答）
''' </summary>
Public Structure StuSyohosenInfData
    ''' <summary>行番号（リスト内の1始まりの位置）</summary>
    Public No As Integer
    ''' <summary>施設コード</summary>
    Public SistuCD As String
    ''' <summary>利用者コード</summary>
    Public RiyouCD As String
    ''' <summary>処方コード</summary>
    Public SyohouCD As String
    ''' <summary>処方日</summary>
    Public SyohouDate As String
    ''' <summary>処方箋発行日</summary>
    Public SHdate As String
    ''' <summary>服用開始日</summary>
    Public SSdate As String
    ''' <summary>服用終了日</summary>
    Public SEdate As String
    ''' <summary>外用薬使用開始日</summary>
    Public GSdate As String
    ''' <summary>外用薬使用終了日</summary>
    Public GEdate As String
    ''' <summary>頓服薬有効開始日</summary>
    Public TSdate As String
    ''' <summary>頓服薬有効終了日</summary>
    Public TEdate As String
    ''' <summary>処方有効終了日</summary>
    Public SYEdate As String
    ''' <summary>日数</summary>
    Public Nisuu As String
    ''' <summary>回数</summary>
    Public Kaisu As String
    ''' <summary>服薬頻度</summary>
    Public FukuHindo As String
    ''' <summary>定期薬フラグ</summary>
    Public TeikiyakuFlg As Boolean
    ''' <summary>処方元機関コード</summary>
    Public IryouKCD As String
    ''' <summary>特記事項</summary>
    Public TokkiJiko As String
    ''' <summary>薬剤師</summary>
    Public Yakuzaishi As String
    ''' <summary>状態フラグ（4:削除）</summary>
    Public nFlg As Integer
    ''' <summary>外用薬情報1</summary>
    Public GaiyoInf1 As StuSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報2</summary>
    Public GaiyoInf2 As StuSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報3</summary>
    Public GaiyoInf3 As StuSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報4</summary>
    Public GaiyoInf4 As StuSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報5</summary>
    Public GaiyoInf5 As StuSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報6</summary>
    Public GaiyoInf6 As StuSyohosenGaiyoYakuInfData
End Structure

''' <summary>
''' 処方箋の外用薬（概要）情報の登録データ（ClsSyohosenInfData.clsGaiyoInf1～6）
''' </summary>
Public Class ClsSyohosenGaiyoYakuInfData
    ''' <summary>処理通番</summary>
    Public nSecNo As Integer
    ''' <summary>行番号</summary>
    Public nRowNo As Integer
    ''' <summary>薬種別コード</summary>
    Public strKuSbtCD As String
    ''' <summary>量</summary>
    Public dRyo As Decimal
    ''' <summary>時点コード</summary>
    Public strJitenCD As String
    ''' <summary>頻度</summary>
    Public strHindo As String
    ''' <summary>頻度種別</summary>
    Public strHindoSbt As String
    ''' <summary>回数</summary>
    Public strKaisu As String
    ''' <summary>登録オペレータコード</summary>
    Public strRegisterOPCD As String
End Class

''' <summary>
''' 処方箋の登録データ（AC1000/PostSyohosenInfo に配列で送る）
''' </summary>
Public Class ClsSyohosenInfData
    ''' <summary>処理通番</summary>
    Public nSecNo As Integer
    ''' <summary>施設コード</summary>
    Public strSistuCD As String
    ''' <summary>利用者コード</summary>
    Public strRiyouCD As String
    ''' <summary>処方コード</summary>
    Public strSyohouCD As String
    ''' <summary>処方日</summary>
    Public strSyohouDate As String
    ''' <summary>処方箋発行日</summary>
    Public strSHdate As String
    ''' <summary>服用開始日</summary>
    Public strSSdate As String
    ''' <summary>服用終了日</summary>
    Public strSEdate As String
    ''' <summary>外用薬使用開始日</summary>
    Public strGSdate As String
    ''' <summary>外用薬使用終了日</summary>
    Public strGEdate As String
    ''' <summary>頓服薬有効開始日</summary>
    Public strTSdate As String
    ''' <summary>頓服薬有効終了日</summary>
    Public strTEdate As String
    ''' <summary>処方期間終了フラグ</summary>
    Public strNkikanSCD As String
    ''' <summary>処方元機関コード</summary>
    Public strIryouKCD As String
    ''' <summary>処方有効終了日</summary>
    Public strSYEdate As String
    ''' <summary>日数</summary>
    Public strNisuu As String
    ''' <summary>回数</summary>
    Public strKaisu As String
    ''' <summary>服薬頻度</summary>
    Public strFukuHindo As String
    ''' <summary>特記事項</summary>
    Public strTokkiJiko As String
    ''' <summary>薬剤師</summary>
    Public strYakuzaishi As String
    ''' <summary>定期薬フラグ</summary>
    Public bTeikiyakuFlg As Boolean
    ''' <summary>登録オペレータコード</summary>
    Public strRegisterOPCD As String
    ''' <summary>外用薬情報1</summary>
    Public clsGaiyoInf1 As ClsSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報2</summary>
    Public clsGaiyoInf2 As ClsSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報3</summary>
    Public clsGaiyoInf3 As ClsSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報4</summary>
    Public clsGaiyoInf4 As ClsSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報5</summary>
    Public clsGaiyoInf5 As ClsSyohosenGaiyoYakuInfData
    ''' <summary>外用薬情報6</summary>
    Public clsGaiyoInf6 As ClsSyohosenGaiyoYakuInfData
End Class

''' <summary>
''' 収納情報の1件（AC1000/GetSyunoInfo の応答。DY1231のグリッドにバインドするためプロパティ）
''' </summary>
Public Structure StuSyunoInfoData
    ''' <summary>行番号（リスト内の1始まりの位置）</summary>
    Public Property No As Integer
    ''' <summary>施設コード</summary>
    Public Property SistuCD As String
    ''' <summary>利用者コード</summary>
    Public Property RiyouCD As String
    ''' <summary>処方コード</summary>
    Public Property SyohouCD As String
    ''' <summary>収納日(yyyyMMdd)</summary>
    Public Property SyunoDate As String
    ''' <summary>収納日数</summary>
    Public Property SyunoNissu As Single

    ''' <summary>表示用の行番号（Noと同じ）</summary>
    <Newtonsoft.Json.JsonIgnore>
    Public ReadOnly Property RowNo As Integer
        Get
            ' RowNo stores nothing and reads No on each call, so changing No also changes RowNo.
            ' It is a property rather than a field so that a grid column can bind to it, since
            ' data binding sees only properties. JsonIgnore keeps it out of Newtonsoft.Json
            ' serialization, so the JSON carries only No. Because this is a Structure, a copy
            ' taken from a list has its own No, and setting it does not change the list element.
            Return No
        End Get
    End Property

    ''' <summary>表示用の収納日（yyyy/MM/dd）</summary>
    <Newtonsoft.Json.JsonIgnore>
    Public ReadOnly Property DispSyunoDate As String
        Get
            ' Receives the parsed date; if parsing fails it stays Date.MinValue and is not used.
            Dim dteSyuno As Date
            ' The parse is exact and uses the invariant culture, so only eight digits in year,
            ' month, day order pass; for example, "20240305" becomes 5 March 2024. With
            ' DateTimeStyles.None no surrounding spaces are allowed, so " 20240305" fails. An
            ' impossible date such as "20240230" also fails, and so does Nothing, for which
            ' TryParseExact returns False instead of throwing.
            If Date.TryParseExact(SyunoDate, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dteSyuno) Then
                ' "20240305" becomes "2024/03/05". In a custom format the "/" is the date
                ' separator of the current culture, and no culture is passed here, so the
                ' separator follows the machine's settings.
                Return dteSyuno.ToString("yyyy/MM/dd")
            End If
            ' A value that failed the parse is shown exactly as received, such as "2024/03/05" or
            ' "20240230". Only Nothing is replaced, by an empty string, so this getter never
            ' returns Nothing.
            Return If(SyunoDate, "")
        End Get
    End Property
End Structure

''' <summary>
''' 収納情報の登録データ（AC1000/PostSyunoInfData に配列で送る）
''' </summary>
Public Class ClsInSyunoInfoData
    ''' <summary>処理通番</summary>
    Public iSecNo As Integer
    ''' <summary>施設コード</summary>
    Public strSistuCD As String
    ''' <summary>利用者コード</summary>
    Public strRiyouCD As String
    ''' <summary>処方コード</summary>
    Public strSyohouCD As String
    ''' <summary>収納日(yyyyMMdd)</summary>
    Public strSyunoDate As String
    ''' <summary>収納日数</summary>
    Public strSyunoNissu As String
End Class

''' <summary>
''' 服薬記録の1件（AC1000/GetFukuyakuInfo の応答）
''' </summary>
Public Structure StuFukuyakuInfoData
    ''' <summary>行番号（リスト内の1始まりの位置）</summary>
    Public No As Integer
    ''' <summary>施設コード</summary>
    Public SistuCD As String
    ''' <summary>利用者コード</summary>
    Public RiyouCD As String
    ''' <summary>処方コード</summary>
    Public SyohouCD As String
    ''' <summary>年月日(yyyyMMdd)</summary>
    Public Nengappi As String
    ''' <summary>時点コード</summary>
    Public JitenCD As String
    ''' <summary>識別コード</summary>
    Public sikiCD As Integer
    ''' <summary>区分</summary>
    Public Kbn As String
    ''' <summary>錠数（量）</summary>
    Public Josu As Single
    ''' <summary>済フラグ</summary>
    Public Sflg As String
    ''' <summary>中止フラグ</summary>
    Public Cflg As String
    ''' <summary>薬種別コード</summary>
    Public KsyubtCD As String
    ''' <summary>状態フラグ（0:読込 1:変更なし 3:追加 4:削除 5:変更）</summary>
    Public nFlg As Integer
End Structure

''' <summary>
''' 服薬記録の登録データ（AC1000/PostFukuyaku1InfData に配列で送る）
''' </summary>
Public Class ClsInFukuyakuInfoData
    ''' <summary>処理通番</summary>
    Public iSecNo As Integer
    ''' <summary>施設コード</summary>
    Public strSistuCD As String
    ''' <summary>利用者コード</summary>
    Public strRiyouCD As String
    ''' <summary>処方コード</summary>
    Public strSyohouCD As String
    ''' <summary>年月日(yyyyMMdd)</summary>
    Public strNengappi As String
    ''' <summary>時点コード</summary>
    Public strJitenCD As String
    ''' <summary>済フラグ</summary>
    Public strSflg As String
    ''' <summary>中止フラグ</summary>
    Public strCflg As String
    ''' <summary>区分</summary>
    Public strYKubun As String
    ''' <summary>錠数（量）</summary>
    Public strJosu As String
    ''' <summary>識別コード</summary>
    Public strShikiCD As String
    ''' <summary>薬種別コード</summary>
    Public strKSbtCD As String
    ''' <summary>状態フラグ</summary>
    Public nFlg As Integer
    ''' <summary>登録オペレータコード</summary>
    Public strRegisterOPCD As String
End Class

''' <summary>
''' 汎用の値の組（AC1000/GetSyohouCodeMaxNo 等の応答）
''' </summary>
Public Structure StuGetValuesData
    ''' <summary>
    ''' The slots are positional and unnamed. A slot that the response leaves out keeps the String
    ''' default of Nothing, so code that reads them should allow for Nothing, for example by passing
    ''' the slot through ConvStr.
    ''' </summary>
    Public Value1 As String
    ''' <summary>
    ''' What each slot holds depends on the endpoint that filled it, so the same slot can carry
    ''' different data from different APIs.
    ''' </summary>
    Public Value2 As String
    Public Value3 As String
    Public Value4 As String
    Public Value5 As String
End Structure

''' <summary>
''' コードと値の組
''' </summary>
Public Structure StuCodeAndVals
    ''' <summary>コード</summary>
    Public Code As String
    ''' <summary>値</summary>
    Public Vals As String()
End Structure

''' <summary>
''' 処方薬剤の登録データ（AC1000/PostSyohoYakuzaiInfData に配列で送る）
''' </summary>
Public Class ClsSyohoYakuzaiInfData
    ''' <summary>処理通番</summary>
    Public nSecNo As Integer
    ''' <summary>施設コード</summary>
    Public strSistuCD As String
    ''' <summary>利用者コード</summary>
    Public strRiyouCD As String
    ''' <summary>処方コード</summary>
    Public strSyohoCD As String
    ''' <summary>行コード</summary>
    Public strRowCD As String
    ''' <summary>区分コード</summary>
    Public strKbnCD As String
    ''' <summary>薬種別コード</summary>
    Public strKuSbtCD As String
    ''' <summary>コード種別1</summary>
    Public strYCdSbt1 As String
    ''' <summary>コード1</summary>
    Public strYCd1 As String
    ''' <summary>コード種別2</summary>
    Public strYCdSbt2 As String
    ''' <summary>コード2</summary>
    Public strYCd2 As String
    ''' <summary>薬品名称</summary>
    Public strYakuNm As String
    ''' <summary>識別</summary>
    Public strYakuSb As String
    ''' <summary>色</summary>
    Public strYakuCl As String
    ''' <summary>写真引用種別</summary>
    Public strPictIn As String
    ''' <summary>写真</summary>
    Public strPict As String
    ''' <summary>起床</summary>
    Public dJKisyo As Single
    ''' <summary>朝食</summary>
    Public dJAsa As Single
    ''' <summary>昼食</summary>
    Public dJHiru As Single
    ''' <summary>夕食</summary>
    Public dJYuu As Single
    ''' <summary>就寝</summary>
    Public dJSyushin As Single
    ''' <summary>その他</summary>
    Public dJEtc As Single
    ''' <summary>回数</summary>
    Public nKaisu As Integer
    ''' <summary>日数</summary>
    Public nNissu As Integer
    ''' <summary>1日服用量</summary>
    Public dFukuyoryo As Single
    ''' <summary>処方量</summary>
    Public dSyohoryo As Single
    ''' <summary>時点区分</summary>
    Public strJKbn As String
    ''' <summary>時点区分付加情報</summary>
    Public strJkbnFuka As String
    ''' <summary>頻度種別</summary>
    Public strHindoSbt As String
    ''' <summary>頻度</summary>
    Public strHindo As String
    ''' <summary>休薬頻度種別</summary>
    Public strKHindoSbt As String
    ''' <summary>休薬頻度</summary>
    Public strKHindo As String
    ''' <summary>休薬日数</summary>
    Public nKNissu As Integer
    ''' <summary>概説</summary>
    Public strGaiyo As String
    ''' <summary>作用</summary>
    Public strSayo As String
    ''' <summary>特徴</summary>
    Public strTokucho As String
    ''' <summary>注意</summary>
    Public strChuui As String
    ''' <summary>効能</summary>
    Public strKouno As String
    ''' <summary>用法</summary>
    Public strYoho As String
    ''' <summary>副作用</summary>
    Public strFukusayo As String
    ''' <summary>状態フラグ（1:読込 4:削除）</summary>
    Public nFlg As Integer
End Class
