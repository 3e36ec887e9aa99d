' Provides a Windows Forms table of ten numeric entry rows, each made of a title label, a GcNumber
' field and a unit label, plus a start-time field with its button, a memo box and a caption. The
' constructor gathers the designer-created controls into three parallel arrays indexed 0 to 9, so
' index n names the same row in each, and every per-row method works through those arrays. Setting
' TableState switches the whole table between modes by toggling the time controls and calling
' SetTableAllFieldsDisable, which runs SetDisableByRowIdx on each row and locks the memo.
' SetValidate sets each row's number format and range, and ChangeAllValVisibleIfRowTitleNotExist
' hides fields by reading the titles as they stand, so it should run after the titles are
' assigned. The accessor functions hand out the same control instances to outside code.
Imports System.ComponentModel
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.Containers
Imports GrapeCity.Win.Editors

Partial Public Class UscVitalTable
    Inherits System.Windows.Forms.UserControl

    Public WithEvents ttpHanrei As ToolTip

#Region "公開関数"
    '**********************************************************************************
    '* [機能]  1列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal01() As GrapeCity.Win.Editors.GcNumber
        ' Returns the same instance stored at m_ctlArrVal(0), so changes made through it also
        ' affect what the per-row methods do at index 0.
        Return Me.gccNumVal01
    End Function

    '**********************************************************************************
    '* [機能]  2列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal02() As GrapeCity.Win.Editors.GcNumber
        Return Me.gccNumVal02
    End Function

    '**********************************************************************************
    '* [機能]  3列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal03() As GrapeCity.Win.Editors.GcNumber
        Return Me.gccNumVal03
    End Function

    '**********************************************************************************
    '* [機能]  4列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal04() As GrapeCity.Win.Editors.GcNumber
        Return Me.gccNumVal04
    End Function

    '**********************************************************************************
    '* [機能]  5列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal05() As GrapeCity.Win.Editors.GcNumber
        Return Me.gccNumVal05
    End Function

    '**********************************************************************************
    '* [機能]  6列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal06() As GrapeCity.Win.Editors.GcNumber
        Return Me.gccNumVal06
    End Function

    '**********************************************************************************
    '* [機能]  7列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal07() As GrapeCity.Win.Editors.GcNumber
        Return Me.gccNumVal07
    End Function

    '**********************************************************************************
    '* [機能]  8列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal08() As GrapeCity.Win.Editors.GcNumber
        Return Me.gccNumVal08
    End Function

    '**********************************************************************************
    '* [機能]  9列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal09() As GrapeCity.Win.Editors.GcNumber
        Return Me.gccNumVal09
    End Function

    '**********************************************************************************
    '* [機能]  10列目の入力ROWのオブジェクトを返す(WV1002)
    '* [戻値]   入力ROWのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccNumVal10() As GrapeCity.Win.Editors.GcNumber
        ' This field is the last array slot, m_ctlArrVal(9), which is the highest index the
        ' per-row methods accept.
        Return Me.gccNumVal10
    End Function

    '**********************************************************************************
    '* [機能]  時間ROWのオブジェクトを返す(WV1002)
    '* [戻値]   時間のオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccTimeStart() As GrapeCity.Win.Editors.GcTime
        ' Enabled on this field is overwritten each time TableState is set, and only the Editing
        ' state turns it on.
        Return Me.gccTimeStart
    End Function

    '**********************************************************************************
    '* [機能]  メモROWのオブジェクトを返す(WV1002)
    '* [戻値]   メモのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccTbxMemo() As GrapeCity.Win.Editors.GcTextBox
        Return Me.gccTbxMemo
    End Function

    '**********************************************************************************
    '* [機能]  「時間」ボタンのオブジェクトを返す(WV1002)
    '* [戻値]  「時間」ボタンのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccBtnTimeStart() As GrapeCity.Win.Buttons.GcButton
        ' Visible and Enabled on this button are driven by TableState, so values set directly
        ' through this reference last only until the next state change.
        Return Me.gccBtnTimeStart
    End Function

    '**********************************************************************************
    '* [機能]  キャプションラベルのオブジェクトを返す(WV1002)
    '* [戻値]   キャプションのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccLblCaption() As GrapeCity.Win.Buttons.GcLabel
        Return Me.gccLblCaption
    End Function

    '**********************************************************************************
    '* [機能]  第2行ラベルのオブジェクトを返す(WV1002)
    '* [戻値]   第2行ラベルのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccLblRowTitle02() As GrapeCity.Win.Buttons.GcLabel
        ' The same label sits at m_ctlArrRowTitle(1), so its Text is what GetRowTitleByRowIdx(1)
        ' returns and what decides whether row 1's field is hidden.
        Return Me.gccLblRowTitle02
    End Function

    '**********************************************************************************
    '* [機能]  第3行ラベルのオブジェクトを返す(WV1002)
    '* [戻値]   第3行ラベルのオブジェクト
    '**********************************************************************************
    Public Function GetCtlGccLblRowTitle03() As GrapeCity.Win.Buttons.GcLabel
        Return Me.gccLblRowTitle03
    End Function
#End Region

#Region "Event"
    '**********************************************************************************
    '* [イベント]  「新規入力」ボタン押下前
    '* [引数]      sender  : オブジェクト
    '*             e       : イベント引数
    '**********************************************************************************
    <Category("UscPager")> _
    <Description("「新規入力」ボタンがクリックされる直前に発生します。")> _
    Public Event InputBtnBeforeClick As EventHandler

    '**********************************************************************************
    '* [イベント]  「新規入力」ボタン押下
    '* [引数]      sender  : オブジェクト
    '*             e       : イベント引数
    '**********************************************************************************
    <Category("UscPager")> _
    <Description("「新規入力」ボタンがクリックされた時に発生します。")> _
    Public Event InputBtnClick As EventHandler
#End Region

#Region "Property"
    '**********************************************************************************
    '* [プロパティ]  VitalTableのキャプション
    '* [備考]
    '**********************************************************************************
    <Category("VitalTable専用"), Description("VitalTableのキャプション"), Browsable(True)> _
    Public Property TableCaption() As String
        Get
            ' The caption is kept only in the label's Text, with no separate copy, so reading and
            ' writing go straight to the control.
            Return gccLblCaption.Text
        End Get
        Set(ByVal value As String)
            gccLblCaption.Text = value
        End Set
    End Property

    '**********************************************************************************
    '* [プロパティ]  VitalTableの背景色
    '* [備考]
    '**********************************************************************************
    <Category("VitalTable専用"), Description("VitalTableのヘッダの背景色"), Browsable(True)> _
    Public Property TableHeaderBackColor() As Color
        Get
            ' The header is taken to be the first row (index 0) of gccTblVital, and both the
            ' getter and the setter touch only that row.
            Return gccTblVital.Rows(0).BackColor
        End Get
        Set(ByVal value As Color)
            gccTblVital.Rows(0).BackColor = value
        End Set
    End Property

    '**********************************************************************************
    '* [プロパティ]  項目名のオブジェクト配列
    '* [備考]
    '**********************************************************************************
    <Category("VitalTable専用"), Description("項目名ラベルの配列"), Browsable(True)> _
    Public ReadOnly Property CtlArrRowTitle() As GcLabel()
        Get
            ' Returns the internal array itself rather than a copy, so replacing an element
            ' changes which label the per-row methods use.
            Return m_ctlArrRowTitle
        End Get
    End Property

    '**********************************************************************************
    '* [プロパティ]  単位のオブジェクト配列
    '* [備考]
    '**********************************************************************************
    <Category("VitalTable専用"), Description("単位ラベルの配列"), Browsable(True)> _
    Public ReadOnly Property CtlArrUnit() As GcLabel()
        Get
            Return m_ctlArrUnit
        End Get
    End Property

    '**********************************************************************************
    '* [プロパティ]  入力フィールドのオブジェクト配列
    '* [備考]
    '**********************************************************************************
    <Category("VitalTable専用"), Description("入力フィールドの配列"), Browsable(True)> _
    Public ReadOnly Property CtlArrVal() As GcNumber()
        Get
            ' Returns the live array, so the same array is seen by SetDisableByRowIdx, SetValidate
            ' and ChangeAllValVisibleIfRowTitleNotExist.
            Return m_ctlArrVal
        End Get
    End Property

    '**********************************************************************************
    '* [プロパティ]  Tableの状態   編集可能   タイプを有効/無効操作可能   編集不可
    '* [備考]
    '**********************************************************************************
    Public Property TableState() As EnmTableState
        Get
            Return m_enmTableState
        End Get
        Set(ByVal value As EnmTableState)
            ' The value is stored first, and a value that matches none of the cases below is only
            ' stored, with no control changed.
            m_enmTableState = value
            Select Case value
                ' Editing opens the time field and all rows, and it shows the time button but
                ' disables it.
                Case EnmTableState.Editing
                    gccTimeStart.Enabled = True
                    gccBtnTimeStart.Visible = True
                    gccBtnTimeStart.Enabled = False
                    SetTableAllFieldsDisable(False)
                ' EditSwichable locks the time field and all rows but leaves the time button shown
                ' and clickable.
                Case EnmTableState.EditSwichable
                    gccTimeStart.Enabled = False
                    gccBtnTimeStart.Visible = True
                    gccBtnTimeStart.Enabled = True
                    SetTableAllFieldsDisable(True)
                ' NotEditable hides the time button and leaves its Enabled as it was, which has no
                ' visible effect while it is hidden.
                Case EnmTableState.NotEditable
                    gccTimeStart.Enabled = False
                    gccBtnTimeStart.Visible = False
                    SetTableAllFieldsDisable(True)
            End Select
        End Set
    End Property
#End Region

#Region "メンバー変数"
    ''' <summary>
    ''' This is an upper bound, not a count: with 9, each array below has 10 elements (0 to 9) and
    ''' the loops "0 To m_nCstRowNum" cover all ten. Field initializers run in declaration order, so
    ''' this must stay above the arrays. The constructor fills exactly indices 0 to 9, so a smaller
    ''' value makes it fail with IndexOutOfRangeException, and a larger one leaves Nothing slots
    ''' that the loops would hit.
    ''' </summary>
    Private m_nCstRowNum As Integer = 9 '行数
    Private m_ctlArrRowTitle(m_nCstRowNum) As GcLabel '項目名のオブジェクト入れる配列
    Private m_ctlArrVal(m_nCstRowNum) As GcNumber '入力フィールドのオブジェクト入れる配列
    Private m_ctlArrUnit(m_nCstRowNum) As GcLabel '単位のオブジェクト入れる配列
    ''' <summary>
    ''' Records the last value passed to SetTableAllFieldsDisable; direct calls to
    ''' SetDisableByRowIdx for one row do not update it.
    ''' </summary>
    Private m_bAllFieldsDisable As Boolean = False 'フィールドのDisableステート
#End Region

#Region "コンストラクタ"
    '**********************************************************************************
    '* [機能]  コンストラクタ
    '* [備考]
    '**********************************************************************************
    Public Sub New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '行Titleラベル配列にコントロールを設定する
        m_ctlArrRowTitle(0) = gccLblRowTitle01
        ' These assignments must come after InitializeComponent, which creates the controls;
        ' before that call the fields are Nothing. Index n holds the control numbered n+1, so
        ' index 1 is gccLblRowTitle02.
        m_ctlArrRowTitle(1) = gccLblRowTitle02
        m_ctlArrRowTitle(2) = gccLblRowTitle03
        m_ctlArrRowTitle(3) = gccLblRowTitle04
        m_ctlArrRowTitle(4) = gccLblRowTitle05
        m_ctlArrRowTitle(5) = gccLblRowTitle06
        m_ctlArrRowTitle(6) = gccLblRowTitle07
        m_ctlArrRowTitle(7) = gccLblRowTitle08
        m_ctlArrRowTitle(8) = gccLblRowTitle09
        m_ctlArrRowTitle(9) = gccLblRowTitle10

        '入力フィールド配列にコントロールを設定する
        m_ctlArrVal(0) = gccNumVal01
        ' The value fields follow the same index mapping as the titles, so m_ctlArrVal(n) belongs
        ' to the row titled by m_ctlArrRowTitle(n).
        m_ctlArrVal(1) = gccNumVal02
        m_ctlArrVal(2) = gccNumVal03
        m_ctlArrVal(3) = gccNumVal04
        m_ctlArrVal(4) = gccNumVal05
        m_ctlArrVal(5) = gccNumVal06
        m_ctlArrVal(6) = gccNumVal07
        m_ctlArrVal(7) = gccNumVal08
        m_ctlArrVal(8) = gccNumVal09
        m_ctlArrVal(9) = gccNumVal10

        '単位ラベル配列にコントロールを設定する
        m_ctlArrUnit(0) = gccLblUnit01
        ' The unit labels follow the same mapping, which keeps all three arrays parallel.
        m_ctlArrUnit(1) = gccLblUnit02
        m_ctlArrUnit(2) = gccLblUnit03
        m_ctlArrUnit(3) = gccLblUnit04
        m_ctlArrUnit(4) = gccLblUnit05
        m_ctlArrUnit(5) = gccLblUnit06
        m_ctlArrUnit(6) = gccLblUnit07
        m_ctlArrUnit(7) = gccLblUnit08
        m_ctlArrUnit(8) = gccLblUnit09
        m_ctlArrUnit(9) = gccLblUnit10
    End Sub
#End Region

#Region "プライベートメソッド"
    '**********************************************************************************
    '* [機能]  Table全体の状態を一括にセットする関数
    '* [備考]
    '**********************************************************************************
    Private Sub SetTableAllFieldsDisable(ByVal bDisable As Object)
        ' The parameter is typed Object and is converted implicitly to Boolean here and in the
        ' calls below; within this file it receives only True or False from the TableState setter.
        m_bAllFieldsDisable = bDisable

        '行ごと状態設定
        For nIdx As Integer = 0 To m_nCstRowNum
            ' Each row is set, including rows hidden by ChangeAllValVisibleIfRowTitleNotExist, so
            ' a hidden row still carries the current lock state.
            SetDisableByRowIdx(nIdx, bDisable)
        Next
        ' The memo is made read-only instead of disabled, and its TabStop is cleared while locked
        ' so keyboard focus passes over it.
        gccTbxMemo.ReadOnly = bDisable
        gccTbxMemo.TabStop = Not bDisable
    End Sub
#End Region

#Region "パブリックメソッド"
    '**********************************************************************************
    '* [機能]  指定されたRowIdxのROWを編集するかどうか
    '* [備考]
    '**********************************************************************************
    Public Sub SetDisableByRowIdx(ByVal nIdx As Integer, ByVal bDisable As Boolean)
        ' nIdx must be 0 to 9, because any other value throws IndexOutOfRangeException on the
        ' array access.
        Dim gccNumVal As GcNumber = m_ctlArrVal(nIdx)

        'Lockにすることで削除などのマウス操作もできなくする。
        gccNumVal.Enabled = Not bDisable

        '前後ボタン
        If bDisable Then
            ' The first two side buttons are hidden while locked and set to CaptureMouse when
            ' unlocked, so the field needs at least two entries in SideButtons.
            gccNumVal.SideButtons(0).Visible = ButtonVisibility.NotShown
            gccNumVal.SideButtons(1).Visible = ButtonVisibility.NotShown
        Else
            gccNumVal.SideButtons(0).Visible = ButtonVisibility.CaptureMouse
            gccNumVal.SideButtons(1).Visible = ButtonVisibility.CaptureMouse
        End If
    End Sub

    '**********************************************************************************
    '* [機能]  RowTitleがなかった場合のRowVALを隠す
    '* [備考]
    '**********************************************************************************
    Public Sub ChangeAllValVisibleIfRowTitleNotExist()
        ' The loop checks the current title text, so it has to run again if titles change later.
        For nIdx As Integer = 0 To m_nCstRowNum
            'ROWタイトルがなかった場合はROW入力テキストボックスを見えなくする
            If m_ctlArrRowTitle(nIdx).Text = "" Then
                ' Only the value field is hidden, and the title and unit labels keep their
                ' visibility. VB's "=" treats Nothing as equal to "", so a title with no text at
                ' all also hides the field.
                m_ctlArrVal(nIdx).Visible = False
            Else
                m_ctlArrVal(nIdx).Visible = True
            End If
        Next
    End Sub

    '**********************************************************************************
    '* [機能]  Validate設定用
    '* [備考]  パラメータとしては0から始まるIdxであり0~9列の複数VITALIDXを設定できる
    '**********************************************************************************
    Public Sub SetValidate(ByVal nIdx As Integer, ByVal nSyosuten As Integer, ByVal decMinVal As Decimal, ByVal decMaxVal As Decimal)
        ' The format is built from the maximum and the number of decimal places, while the minimum
        ' plays no part in it and is used only by the validator below.
        Dim strMaxNumFormat As String = PharmaLibUtility.ConvertModule.GetMaxNumStrFormat(decMaxVal, nSyosuten)

        ' Fields and DisplayFields get the same pattern, so the value looks the same while editing
        ' and while only displayed.
        m_ctlArrVal(nIdx).Fields.SetFields(strMaxNumFormat + ",,,-,")
        m_ctlArrVal(nIdx).DisplayFields.AddRange(strMaxNumFormat + ",,,-,")

        ' The range check is passed to the shared gccNumValidator with both bounds for this one
        ' field, and nIdx follows the same 0 to 9 rule as the other per-row methods.
        ClientModules.SetNumberValidateValAndInvalidMsg(gccNumValidator, m_ctlArrVal(nIdx), decMinVal, decMaxVal)
    End Sub

    '**********************************************************************************
    '* [機能]  ROWタイトルの取得
    '* [戻値]  ROWタイトル
    '* [備考]  パラメータとしては0から始まるIdxであり0~9列の複数VITALIDXを設定できる
    '**********************************************************************************
    Public Function GetRowTitleByRowIdx(ByVal nIdx As Integer) As String
        ' Returns the label's current text, and a blank result means that row's field is hidden
        ' once ChangeAllValVisibleIfRowTitleNotExist has run.
        Return m_ctlArrRowTitle(nIdx).Text
    End Function
#End Region
End Class
