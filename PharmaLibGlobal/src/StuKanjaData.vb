' 利用者（患者）・バイタル関連のデータ（Web APIとJSONでやり取りする。メンバー名がJSONのプロパティ名）

''' <summary>
''' 利用者一覧の1件（AC0100/GetRiyousyaIchiran、ACY0100/GetKanjaIchiran の応答。グリッドにバインドするためプロパティ）
''' </summary>
Public Structure StuRiyousyaIchiranData
    ''' <summary>行番号</summary>
    Public Property No As Integer
    ''' <summary>施設コード</summary>
    Public Property SistuCD As String
    ''' <summary>施設名</summary>
    Public Property SistuNm As String
    ''' <summary>利用者コード</summary>
    Public Property RiyouCD As String
    ''' <summary>利用者氏名</summary>
    Public Property RiyouNm As String
    ''' <summary>利用者カナ</summary>
    Public Property RiyouKana As String
    ''' <summary>生年月日(yyyyMMdd)</summary>
    Public Property BirthDate As String
    ''' <summary>性別コード（"1"男 "2"女）</summary>
    Public Property GenCD As String
    ''' <summary>居室名</summary>
    Public Property RoomNm As String
    ''' <summary>顔写真（Base64）</summary>
    Public Property pict As String
End Structure

''' <summary>
''' バイタル測定値の1件（ACY2000/GetKanjaVitalData、AC2000/GetMonthlyVitalData の応答）
''' </summary>
Public Structure StuVitalInfoData
    ''' <summary>利用者コード</summary>
    Public RiyouCD As String
    ''' <summary>測定年月日(yyyyMMdd)</summary>
    Public Nengappi As String
    ''' <summary>測定時刻(HHmmss)</summary>
    Public Jikoku As String
    ''' <summary>脈拍</summary>
    Public Myaku As String
    ''' <summary>血圧（高）</summary>
    Public Hketsu As String
    ''' <summary>血圧（低）</summary>
    Public Lketsu As String
    ''' <summary>体温</summary>
    Public Taion As String
    ''' <summary>血中酸素飽和度</summary>
    Public Spo2 As String
    ''' <summary>測定項目1</summary>
    Public Komoku1 As String
    ''' <summary>測定項目2</summary>
    Public Komoku2 As String
    ''' <summary>測定項目3</summary>
    Public Komoku3 As String
    ''' <summary>測定項目4</summary>
    Public Komoku4 As String
    ''' <summary>測定項目5</summary>
    Public Komoku5 As String
    ''' <summary>対応メモ</summary>
    Public Comment As String
    ''' <summary>連絡情報</summary>
    Public NReJikou As String
End Structure

''' <summary>
''' バイタル測定項目の名称・単位・範囲（AC2000/GetVitalJiyuKomokuTitles の応答）
''' </summary>
Public Structure StuVitaiJiyuKmk
    ''' <summary>項目名</summary>
    Public Name As String
    ''' <summary>単位</summary>
    Public Unit As String
    ''' <summary>最小値</summary>
    Public MinVal As Decimal
    ''' <summary>最大値</summary>
    Public MaxVal As Decimal
End Structure
