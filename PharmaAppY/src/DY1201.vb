' Declares the designer half of the DY1201 form: the number, track bar, date, tooltip, grid column
' and check box controls it exposes as WithEvents fields, plus row limits, API route templates and
' private state fields. The route templates hold numbered format placeholders, so their arguments
' must be supplied in placeholder order, and some routes carry a fixed query value in the constant
' itself. None of the private fields is initialized here, so reference fields start as Nothing,
' Booleans as False and numbers as zero until assigned.
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Containers
Imports Newtonsoft.Json
Imports GrapeCity.Win.Bars
Imports GrapeCity.Win.Buttons

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DY1201
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these editors automatically, and
    ''' assigning a new instance to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents gccNumKeikaNissu As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents gccNumZanNissu As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GtbSyunoNissu As GrapeCity.Win.Bars.GcTrackBar
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblSyuno As System.Windows.Forms.Label
    Friend WithEvents gccNumSyunoNissu As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton44 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GdtTaisyoDate As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton48 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents lblTaisyoDate As System.Windows.Forms.Label
    Friend WithEvents lblWrnSub1 As System.Windows.Forms.Label
    Friend WithEvents ttpMsg As System.Windows.Forms.ToolTip
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colYakujouNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRowNo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column, so its cells hold a check state rather than text like the neighbouring
    ''' columns.
    ''' </summary>
    Friend WithEvents 選2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col処方日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col処方日数 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The declaration order does not follow the numeric suffixes, so enumeration of these check
    ''' boxes cannot rely on field order.
    ''' </summary>
    Friend WithEvents chkTeiki11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki01 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki26 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki25 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki23 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki21 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki36 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki35 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki34 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki33 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki31 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki99 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeiki41 As System.Windows.Forms.CheckBox

    '定数定義
    Const m_bytCstMaxRows As Byte = 9 '最大行数
    ''' <summary>
    ''' An Integer row limit of 6 for the prescription-content area, kept apart from the 9-row Byte
    ''' limit above.
    ''' </summary>
    Const m_ncstGaiyoMaxRow As Integer = 6 '処方内容用　最大行数
    Const m_cstMaxGaiyoKikan As Integer = 100 '処方内容最大期間
    Const m_bytCstYmaxCnt As Byte = 5 '薬品マスタヘッダー最大列数
    ''' <summary>
    ''' Declared as Byte despite the m_n prefix; 30 fits the Byte range of 0 to 255, but a value
    ''' above 255 would not compile.
    ''' </summary>
    Const m_nCstDefMaxDays As Byte = 30 '初期値入力可能上限（通常）
    '   API 関連
    Const m_strCstApiUrlGetSyohosen As String = "/ACY1000/GetKanjaSyohosenInfo?Tdate={0}&SCode={1}&RCode={2}&ICode={3}&ShCode={4}" '処方箋情報を取得するためのURL
    ''' <summary>
    ''' Three placeholders, so formatting needs the date, SCode and RCode values in that order; with
    ''' String.Format, a missing argument raises a FormatException.
    ''' </summary>
    Const m_strCstApiUrlGetSyohoCodeMax As String = "/AC1000/GetSyohouCodeMaxNo?Tdate={0}&SCode={1}&RCode={2}" ' 処方一覧情報の一番最大の処方コードを取得
    Private Const m_strCstApiUrlGetFukuyaku As String = "/AC1000/GetFukuyakuInfo?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}" '処方で同患者の同一薬品のデータを取得する
    Const m_strCstApiUrlGetSyohoIryoukikan As String = "/AC1000/GetSyohoIryoukikanIchiranInfData?Tdate={0}&SCode={1}" '所属機関表示対象今日が含まれる格納場所　名称マスタより取得
    Private Const m_strCstApiUrlGetSyuno As String = "AC1000/GetSyunoInfo?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}" '処方箋コード内に、含まれる薬品情報を取得する
    ''' <summary>
    ''' The query string fixes bNewMode to True, so every request built from this constant sends
    ''' that value without a formatting step.
    ''' </summary>
    Private Const m_strCstApiUrlPostSyohosen As String = "/AC1000/PostSyohosenInfo?bNewMode=True"  '処方箋情報の保存先URL
    Private Const m_strCstApiUrlPostSyohoYakuzai As String = "/AC1000/PostSyohoYakuzaiInfData" '処方箋情報の保存先URL 薬剤情報
    Private Const m_strCstApiUrlPostFuku1Info As String = "/AC1000/PostFukuyaku1InfData?bBefDelete=False" '削除フラグは０で実行
    ''' <summary>
    ''' Six placeholders: after the four key values, {4} and {5} take the SDate and EDate values.
    ''' </summary>
    Const m_strCstApiUrlCheckTrans As String = "/AC1000/CheckTranFromSyohouCode?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}&SDate={4}&EDate={5}" '処方があるかチェック
    Const m_strCstApiUrlDeleteTrans As String = "/AC1000/DeleteSyohosenInfo?Tdate={0}&SCode={1}&RCode={2}&ShCode={3}" '処方がある場合、処方と服用情報を削除
    Private Const m_strCstApiUrlPostSyunoInfo As String = "AC1000/PostSyunoInfData" 'QSモデルの薬局に処方箋情報を保存出来る様にする
#Region "イベント"

    ''' <summary>
    ''' Being Private, only code inside this class can raise or subscribe to this event.
    ''' </summary>
    Private Event Loaded As EventHandler

#End Region

#Region "変数定義"
    Private m_strTaisyoDate As String '対象日
    Private m_strRiyousyaCD As String '患者コード
    ''' <summary>
    ''' No bounds are given for these two-dimensional arrays, so they stay Nothing until ReDim or
    ''' assignment, and indexing them earlier raises a NullReferenceException.
    ''' </summary>
    Private m_strArrFukuyakuJ(,) As String '同患者の同一薬品情報地点
    Private m_strArrFukuyakuH(,) As String  '同患者の同一薬品情報頻度
    Private m_bUpdateFlg As Boolean '更新フラグ更新登録時OK
    Private m_bSyokika As Boolean '初期化フラグ 初期化中はTrueになる
    Private m_nKeikaDays As Integer '処方日と対象日、当日の初期化中の情報を記録
    Private m_nSyunoKeikaDays As Integer '処方日と対象日、当日の初期化中の情報を記録　ほうこく
    Private m_bSyunoReadFlg As Boolean
    ''' <summary>
    ''' These lists start as Nothing; a new List must be assigned before Add or enumeration.
    ''' </summary>
    Private m_stuLstSyohosenInfData As List(Of PharmaLibGlobal.StuSyohosenInfData) '処方箋基本情報
    Private m_stuLstSyunoInfoData As List(Of PharmaLibGlobal.StuSyunoInfoData) '薬品基本情報　ほうこく
    Private m_stuLstFukuyakuInfoData As List(Of PharmaLibGlobal.StuFukuyakuInfoData) '同薬品の情報（過去に遡って読み込み）
    Private m_dtbDispSyohou As DSetIchiran.FY0210_SDataTable '個人画面用処方
    Private m_dtbYakkyoku As PharmaLibGlobal.DsetEtc.ETC2DataTable '薬局名称マスタ
    Private m_stulstCodeAndVals As List(Of PharmaLibGlobal.StuCodeAndVals) '軟膏
    Private m_dtbHindo As PharmaLibGlobal.DsetEtc.ETC2DataTable '頻度マスタ
    Private m_bytBakSelectedTabIndex As Byte '処方内容、服用タブ判定用
    ''' <summary>
    ''' Like the arrays above, these unbounded arrays are Nothing until sized, so Length cannot be
    ''' read before then.
    ''' </summary>
    Private m_clsArrSyohoInf() As PharmaLibGlobal.ClsSyohosenInfData '処方箋全体情報
    Private m_clsArrFukuyakuInf() As PharmaLibGlobal.ClsInFukuyakuInfoData '服用情報全体情報 ※１ｙ内に求める最大で２０種類の服用継続日数を入れる
    Private m_clsArrSyunoInf() As PharmaLibGlobal.ClsInSyunoInfoData '収納情報 ※１ｙ内に求める最大で２０種類の収納情報を入れる
    Private m_bIsChanged As Boolean '入力フォームが変更されているか
    Private m_bSelDgvCancel As Boolean 'DGV刷る類乗のキャンセルフラグ
    ''' <summary>
    ''' Keyed by String with Object values, so anything read back must be cast to its control type;
    ''' the dictionary is Nothing until created.
    ''' </summary>
    Private m_dctControl As Dictionary(Of String, Object) '削除対象のコントロール
    Private m_ReloadFlg As Boolean
    Private m_nSelDgvNo As Integer
    Private m_nBefTypeGIndex As Integer '外用種類コンボ(cbxTypeGxx)の変更前のSelectedIndex
    Private m_strYakujousyoNo As String
    Private m_strShisetsuCD As String
    ''' <summary>
    ''' Defaults to False, so the form is not in add mode unless this is set.
    ''' </summary>
    Private m_isAddMode As Boolean '追加モード
    Private m_bSyohoInfoChange As Boolean
    Private m_nNumNissu As Integer
    Private m_nHindo As Integer
#End Region


End Class
