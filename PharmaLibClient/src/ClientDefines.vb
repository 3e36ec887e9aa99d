Imports Newtonsoft.Json
Imports PharmaLibGlobal
''' <summary>
''' クライアントのdefine定義
''' </summary>
Public Module ClientDefines

#Region "定数"

    ''' <summary>
    ''' キオスク(公式サイト)URL
    ''' </summary>
    Public Const c_strCstUrlLorberex As String = "http://www.kiosk-site.example"

    ''' <summary>
    ''' サイトURL
    ''' </summary>
    Public Const c_strCstUrlRalriBex As String = "https://company-site.example"

    ''' <summary>
    ''' GoogleのURL
    ''' </summary>
    Public Const c_strCstUrlGoogle As String = "https://www.google.co.jp"

    ''' <summary>
    ''' ゼロ
    ''' </summary>
    Public Const cZero As Integer = 0

    ''' <summary>
    ''' イチ
    ''' </summary>
    Public Const cOne As Integer = 1

    ''' <summary>
    ''' 空白の医療機関コード（10桁）
    ''' </summary>
    Public Const c_strCtNullIryoukikanCD As String = "0000000000"

	''' <summary>
	''' 空白の処方箋コード（11桁）
	''' </summary>
	Public Const c_strCtNullSyohouCD As String = "00000000000"
    ''' <summary>
    ''' 処方箋集計用のコード　介護記録(全行為)
    ''' </summary>
    Public Const c_strCstSumSyohosenCD As String = "99999999999"
    ''' <summary>
    ''' スタートアップフォーム
    ''' </summary>
    Public c_frmStartup As System.Windows.Forms.Form

    ''' <summary>
    ''' MySettings(ApplicationSettingsBase)
    ''' </summary>
    Public c_objAppMySettings As System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' 選択してくださいのコントロール表示文字列
    ''' </summary>
    Public Const c_strCstSentakuS As String = "－選択してください－"

    ''' <summary>
    ''' 選択してくださいのコントロール表示文字列
    ''' </summary>
    Public Const c_strCstSentakuN As String = "－選択－"

    ''' <summary>
    ''' 選択してくださいのコントロール表示文字列
    ''' </summary>
    Public Const c_strCstSentakuN2 As String = "-選-"

    ''' <summary>
    ''' 最小日時
    ''' </summary>
    Public Const m_nCstMinDate As Long = 18680908000000L

    ''' <summary>
    ''' 最大日時
    ''' </summary>
    Public Const m_nCstMaxDate As Long = 29991231000000L

    ''' <summary>
    ''' カナ桁数
    ''' </summary>
    Public Const c_nCstKanaLen As Integer = 12

    ''' <summary>
    ''' 名前桁数
    ''' </summary>
    Public Const c_nCstNameLen As Integer = 8

    ''' <summary>
    ''' 区分＝施設
    ''' </summary>
    Public Const c_strCstSbtShisetsu As String = "1"

    ''' <summary>
    ''' 区分＝薬局
    ''' </summary>
    Public Const c_strCstSbtYakkyoku As String = "3"

    ''' <summary>
    ''' 通常科目コード桁数
    ''' </summary>
    Public Const c_nCstNormalKmkMaxLen As Integer = 5

    ''' <summary>
    ''' 処方箋記録の有効記録期間
    ''' </summary>
    Public Const c_nCstWornLastDate As Integer = 3

    ''' <summary>
    ''' 処方工程限界
    ''' </summary>
    Public Const c_nCstSyohoLimit As Integer = 4
#End Region

#Region "構造体"

    ''' <summary>
    ''' 表示色を定義します。
    ''' </summary>
    Public Structure StuColors
        ''' <summary>
        ''' 表示色　全般
        ''' </summary>
        Public Shared Main As System.Drawing.Color = System.Drawing.Color.FromArgb(209, 226, 222)

        ''' <summary>
        ''' 表示色　施設
        ''' </summary>
        Public Shared Shisetsu As System.Drawing.Color = System.Drawing.Color.FromArgb(218, 238, 243)

        ''' <summary>
        ''' 表示色　薬局
        ''' </summary>
        Public Shared Yakkyoku As System.Drawing.Color = System.Drawing.Color.FromArgb(252, 213, 180)
    End Structure

    ''' <summary>
    ''' 施設連絡事項　棟・表示利用者情報用情報
    ''' </summary>
    Public Structure StuDispRiyousyaInfo
        ''' <summary>
        ''' 部屋名
        ''' </summary>
        Public Property strRoomNm As String
        ''' <summary>
        ''' 利用者CD
        ''' </summary>
        Public Property strRiyouCD As String
        ''' <summary>
        ''' 利用者漢字名
        ''' </summary>
        Public Property strRiyouNm As String
        ''' <summary>
        ''' 利用者カナ名
        ''' </summary>
        Public Property strRiyouKana As String
        ''' <summary>
        ''' 性別
        ''' </summary>
        Public Property strGender As String
        ''' <summary>
        ''' 生年月日
        ''' </summary>
        Public Property strBirthDate As String
        ''' <summary>
        ''' 年齢
        ''' </summary>
        Public Property nAge As Integer
        ''' <summary>
        ''' 写真
        ''' </summary>
        Public Property imgFace As System.Drawing.Image
    End Structure
    ''' <summary>
    ''' 施設連絡事項　施設・表示患者情報
    ''' </summary>
    Public Structure StuDispKanjaInfo
        ''' <summary>
        ''' 施設名
        ''' </summary>
        Public Property strSistuNm As String
        ''' <summary>
        ''' 利用者CD
        ''' </summary>
        Public Property strRiyouCD As String
        ''' <summary>
        ''' 利用者漢字名
        ''' </summary>
        Public Property strRiyouNm As String
        ''' <summary>
        ''' 利用者カナ名
        ''' </summary>
        Public Property strRiyouKana As String
        ''' <summary>
        ''' 性別
        ''' </summary>
        Public Property strGender As String
        ''' <summary>
        ''' 生年月日
        ''' </summary>
        Public Property strBirthDate As String
        ''' <summary>
        ''' 年齢
        ''' </summary>
        Public Property nAge As Integer
        ''' <summary>
        ''' 写真
        ''' </summary>
        Public Property imgFace As System.Drawing.Image
    End Structure

#End Region

#Region "列挙型"

    ''' <summary>
    ''' トレーシングレポート。福回数記入
    ''' </summary>
    Public Enum EnmFukuJiten
        ''' <summary>
        ''' 起床時
        ''' </summary>
        Kisyo = 0
        ''' <summary>
        ''' 朝
        ''' </summary>
        Asa = 1
        ''' <summary>
        ''' 昼
        ''' </summary>
        Hiru = 2
        ''' <summary>
        ''' 夕
        ''' </summary>
        Yuu = 3
        ''' <summary>
        ''' 就寝時
        ''' </summary>
        Syusin = 4
        ''' <summary>Syusinと同じ</summary>
        Syushin = Syusin
        ''' <summary>
        ''' 毎回
        ''' </summary>
        Maikai = 5
        ''' <summary>
        ''' その他
        ''' </summary>
        etc = 9
        ''' <summary>etcと同じ</summary>
        Sonota = etc

    End Enum
    ''' <summary>
    ''' 連絡トラブル報告管理　連絡区分
    ''' </summary>
    Public Enum EnmRenrakuType
        ''' <summary>
        ''' Values are explicit, so declaration order does not matter. InShisetsu is 2 even though
        ''' it is listed first, and reordering these lines keeps every value.
        ''' </summary>
        InShisetsu = 2              '　施設内

        ''' <summary>
        ''' 0 is the default of an unset EnmRenrakuType, so an unassigned value reads as
        ''' ShisetsuToYakkyoku.
        ''' </summary>
        ShisetsuToYakkyoku = 0      '　施設→薬局

        YakkyokuToShisetsu = 1      '　薬局→施設

        Shisetsu = ShisetsuToYakkyoku   '　施設→薬局と同じ

    End Enum
    ''' <summary>連絡区分　施設→薬局</summary>
    Public Const RENRAKUTYPE_SHISETSU As EnmRenrakuType = EnmRenrakuType.ShisetsuToYakkyoku
    ''' <summary>連絡区分　薬局→施設</summary>
    Public Const RENRAKUTYPE_YAKKYOKU As EnmRenrakuType = EnmRenrakuType.YakkyokuToShisetsu
    ''' <summary>
    ''' アクセス権限レベル
    ''' </summary>
    Public Enum enuAccessLevel
        ''' <summary>管理者(権限レベルの最上位)</summary>
        admin = 5
    End Enum
    ''' <summary>
    ''' 画面モードの列挙
    ''' </summary>
    Public Enum EnmGamenMode
        ''' <summary>新規</summary>
        Shinki = 1
        ''' <summary>変更</summary>
        Hensyu = 2
        ''' <summary>Shinkiと同じ</summary>
        NewMode = Shinki
        ''' <summary>Hensyuと同じ</summary>
        HenkouMode = Hensyu
        ''' <summary>Shinkiと同じ</summary>
        emAdd = Shinki
        ''' <summary>Hensyuと同じ</summary>
        emEdit = Hensyu
    End Enum
    ''' <summary>
    ''' DB処理区分
    ''' </summary>
    Public Enum EnmDBflg
        ''' <summary>
        ''' None is 0, the default of an unset EnmDBflg, so a never-assigned value means no DB
        ''' action rather than Read.
        ''' </summary>
        None = 0
        ''' <summary>参照</summary>
        Read = 1
        ''' <summary>変更</summary>
        Modify = 2
        ''' <summary>新規</summary>
        Add = 3
        ''' <summary>削除</summary>
        delete = 4
        ''' <summary>追加変更</summary>
        AddModify = 5
        ''' <summary>処理(Modifyと同じ)</summary>
        SyoriFlg = Modify
        ''' <summary>追加(Addと同じ)</summary>
        AddFlg = Add
        ''' <summary>修正なし(Readと同じ)</summary>
        NoSyuseiFlg = Read
        ''' <summary>消し(deleteと同じ)</summary>
        KesiFlg = delete
    End Enum
    ''' <summary>
    ''' コントロールプロパティ種別
    ''' </summary>
    Public Enum EnmControlPropetyType
        ''' <summary>
        ''' CheckState and SelectedIndex both equal 1, so a comparison or Select Case on the value
        ''' cannot tell them apart. Def is 0, the default of an unset variable.
        ''' </summary>
        Def = 0
        ''' <summary>チェックボックス判定用</summary>
        CheckState = 1
        ''' <summary>コンボボックス判定用</summary>
        SelectedIndex = 1
        ''' <summary>テキストボックス判定用</summary>
        Text = 2
        ''' <summary>Defと同じ</summary>
        Auto = Def
        ''' <summary>Defと同じ</summary>
        NUMBER = Def
        ''' <summary>Defと同じ</summary>
        enmValue = Def
        ''' <summary>SelectedIndexと同じ</summary>
        COMBO_BOX = SelectedIndex
        ''' <summary>Textと同じ(コンボボックスは項目の文字列で選択)</summary>
        SelectedItem = Text
    End Enum

#End Region

    ''' <summary>
    ''' APIのURL
    ''' </summary>
    ''' <remarks></remarks>
    Public c_strApiBaseUrl As String = ""

    ''' <summary>
    ''' 施設のみモード
    ''' </summary>
    Public c_bCstShisetuOnlyMode As Boolean = True

    ''' <summary>
    ''' 設定情報。
    ''' Serializableなので、JSON化も可能
    ''' </summary>
    Public c_clsSetting As New ClsSetting

    ''' <summary>
    ''' スクリーンショットの時にimageを縮小して画面転送する率
    ''' </summary>
    Public Const c_dCstScreenshotScale As Decimal = 0.4D

    ''' <summary>
    ''' テンプディレクトリ
    ''' </summary>
    Public c_strTempDir As String = PathAddBackslash(System.IO.Path.GetTempPath())
    ''' <summary>
    ''' クライアントが現動作しているディレクトリ。
    ''' </summary>
    Public c_strInstalledDir As String = PathAddBackslash(System.Windows.Forms.Application.StartupPath)

    ''' <summary>
    ''' プログラム名
    ''' </summary>
    ''' <remarks></remarks>
    Public c_strSystemName As String = "ファーマボード"

    ''' <summary>
    ''' 起動した薬局のコード
    ''' </summary>
    Public c_strKikanCode As String = ""

    ''' <summary>
    ''' 起動した薬局の名前
    ''' </summary>
    Public c_strKikanName As String = ""

	''' <summary>
	''' 現在のユーザー
	''' </summary>
	Public c_stuOperator As StuOperator

	''' <summary>
	''' desc="WebAPIに接続時に必要。"
	''' </summary>
	''' 
	Public c_strAccessID As String

	''' <summary>
	''' desc="WebAPIに接続時に必要。"
	''' </summary>
	''' 
	Public c_strAccessPass As String

	''' <summary>
	''' 親フォーム
	''' </summary>
	Public c_frmParent As FrmParent

	''' <summary>
	''' アプリケーションのバージョン番号
	''' </summary>
	Public c_clsVersions As ClsVersions

End Module
