' GrapeCity InputMan の入力コントロール（GrapeCity.Win.Editors）の代替。
' GcTextBox / GcNumber / GcDate / GcTime は System.Windows.Forms.TextBox、GcComboBox は ComboBox を基底にし、
' 呼び出し側が使うメンバー（Value / Number / 書式 / サイドボタン / ショートカット / 検証）だけを実装する。

Imports GrapeCity.Win.Common
Imports GrapeCity.Win.Editors.Fields

Namespace GrapeCity.Win.Editors

#Region "列挙体"
    Public Enum AllowSpace
        None = 0
        Narrow = 1
        Wide = 2
    End Enum

    Public Enum ButtonVisibility
        NotShown = 0
        ShowAlways = 1
        Automatic = 2
        CaptureMouse = 3
    End Enum

    Public Enum Hour12Mode
        Normal = 0
    End Enum

    Public Enum LengthUnit
        [Char] = 0
        [Byte] = 1
    End Enum

    ''' <summary>範囲外の入力の扱い。Keep 以外は範囲内に丸める</summary>
    Public Enum MaxMinBehavior
        FitToRange = 0
        Keep = 1
    End Enum

    Public Enum PasswordRevelationMode
        None = 0
        ShowEyeButton = 1
    End Enum

    Public Enum ScrollBarMode
        Automatic = 0
        Fixed = 1
    End Enum

    ''' <summary>入力できる符号。Positive は負の値を受け付けない</summary>
    Public Enum ValueSignControl
        Both = 0
        Positive = 1
    End Enum

    Public Enum WrapMode
        NoWrap = 0
        CharWrap = 1
    End Enum

    Public Enum ValueProcessOption
        Reset = 0
    End Enum
#End Region

#Region "入力コントロールの共通部分"
    ''' <summary>
    ''' TextBox を基底にした入力コントロールの共通部分：読み取り専用時の色、文字配置、サイドボタン。
    ''' サイドボタンは名前を持たない小さな Button を右端に置いて表す（名前で探されるコントロールは増やさない）。
    ''' </summary>
    Public MustInherit Class GcEditorBase
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Private m_clrReadOnlyBack As Color = Color.Empty
        Private m_clrReadOnlyFore As Color = Color.Empty
        Private m_clrSavedBack As Color
        Private m_clrSavedFore As Color
        Private m_bReadOnlyColored As Boolean
        Private m_enmAlign As System.Drawing.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Private ReadOnly m_colSideButtons As SideButtonCollection
        Private ReadOnly m_lstSideCtl As New List(Of Button)

        Protected Sub New()
            MyBase.New()
            m_colSideButtons = New SideButtonCollection(Me)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property ReadOnlyBackColor As Color
            Get
                Return m_clrReadOnlyBack
            End Get
            Set(value As Color)
                m_clrReadOnlyBack = value
                ApplyReadOnlyColors()
            End Set
        End Property

        Public Property ReadOnlyForeColor As Color
            Get
                Return m_clrReadOnlyFore
            End Get
            Set(value As Color)
                m_clrReadOnlyFore = value
                ApplyReadOnlyColors()
            End Set
        End Property

        Protected Overrides Sub OnReadOnlyChanged(e As EventArgs)
            ApplyReadOnlyColors()
            MyBase.OnReadOnlyChanged(e)
        End Sub

        Private Sub ApplyReadOnlyColors()
            Dim bUse As Boolean = Me.ReadOnly AndAlso Not (m_clrReadOnlyBack.IsEmpty AndAlso m_clrReadOnlyFore.IsEmpty)
            If bUse Then
                If Not m_bReadOnlyColored Then
                    m_clrSavedBack = MyBase.BackColor
                    m_clrSavedFore = MyBase.ForeColor
                    m_bReadOnlyColored = True
                End If
                If Not m_clrReadOnlyBack.IsEmpty Then MyBase.BackColor = m_clrReadOnlyBack
                If Not m_clrReadOnlyFore.IsEmpty Then MyBase.ForeColor = m_clrReadOnlyFore
            ElseIf m_bReadOnlyColored Then
                MyBase.BackColor = m_clrSavedBack
                MyBase.ForeColor = m_clrSavedFore
                m_bReadOnlyColored = False
            End If
        End Sub

        ''' <summary>文字の配置。横方向だけを TextAlign に反映する</summary>
        Public Property ContentAlignment As System.Drawing.ContentAlignment
            Get
                Return m_enmAlign
            End Get
            Set(value As System.Drawing.ContentAlignment)
                m_enmAlign = value
                Select Case value
                    Case System.Drawing.ContentAlignment.TopCenter, System.Drawing.ContentAlignment.MiddleCenter, System.Drawing.ContentAlignment.BottomCenter
                        Me.TextAlign = HorizontalAlignment.Center
                    Case System.Drawing.ContentAlignment.TopRight, System.Drawing.ContentAlignment.MiddleRight, System.Drawing.ContentAlignment.BottomRight
                        Me.TextAlign = HorizontalAlignment.Right
                    Case Else
                        Me.TextAlign = HorizontalAlignment.Left
                End Select
            End Set
        End Property

        Public ReadOnly Property SideButtons As SideButtonCollection
            Get
                Return m_colSideButtons
            End Get
        End Property

        ''' <summary>ドロップダウンボタンを表示して意味があるか（GcDate だけがカレンダーを開く）</summary>
        Protected Overridable ReadOnly Property HasDropDown As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>ドロップダウンボタンが押されたとき</summary>
        Protected Overridable Sub OnDropDown()
        End Sub

        ''' <summary>サイドボタンの並び・表示状態・文字が変わったら作り直す</summary>
        Friend Sub RefreshSideButtons()
            For Each btn As Button In m_lstSideCtl
                Me.Controls.Remove(btn)
                btn.Dispose()
            Next
            m_lstSideCtl.Clear()
            For Each sb As SideButtonBase In m_colSideButtons
                If sb.Visible = ButtonVisibility.NotShown Then Continue For
                Dim strText As String
                If TypeOf sb Is SideButton Then
                    strText = CType(sb, SideButton).Text
                ElseIf HasDropDown Then
                    strText = "▼"
                Else
                    Continue For
                End If
                Dim btn As New Button With {.Text = strText, .Width = 18, .Dock = DockStyle.Right, .TabStop = False,
                                            .FlatStyle = FlatStyle.Flat, .Cursor = Cursors.Default,
                                            .Margin = New Padding(0), .Padding = New Padding(0),
                                            .Font = New Font(SystemFonts.DefaultFont.FontFamily, 7.0F),
                                            .BackColor = SystemColors.Control}
                btn.FlatAppearance.BorderSize = 0
                AddHandler btn.Click, Sub(sender As Object, e As EventArgs) OnSideButtonClick(sb)
                m_lstSideCtl.Add(btn)
                Me.Controls.Add(btn)
            Next
        End Sub

        Private Sub OnSideButtonClick(sb As SideButtonBase)
            If TypeOf sb Is SideButton Then
                CType(sb, SideButton).RaiseClick()
            Else
                OnDropDown()
            End If
        End Sub
    End Class
#End Region

#Region "GcTextBox"
    ''' <summary>文字入力。Format は文字種（9=数字、A/a=英字、@=記号、その他の ASCII 文字はその文字）の制限</summary>
    Public Class GcTextBox
        Inherits GcEditorBase

        Private m_strFormat As String = ""
        Private m_enmWrapMode As Global.GrapeCity.Win.Editors.WrapMode = Global.GrapeCity.Win.Editors.WrapMode.CharWrap

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
        End Sub

        Public Property AllowSpace As Global.GrapeCity.Win.Editors.AllowSpace
        Public Property HighlightText As Boolean
        Public Property MaxLengthUnit As LengthUnit
        Public Property PasswordRevelationMode As Global.GrapeCity.Win.Editors.PasswordRevelationMode
        Public Property ScrollBarMode As Global.GrapeCity.Win.Editors.ScrollBarMode
        Public Property ShowOverflowTip As Boolean

        Public Property Format As String
            Get
                Return m_strFormat
            End Get
            Set(value As String)
                m_strFormat = If(value, "")
            End Set
        End Property

        ''' <summary>複数行のときの折り返し（NoWrap = 折り返さない）</summary>
        Public Property WrapMode As Global.GrapeCity.Win.Editors.WrapMode
            Get
                Return m_enmWrapMode
            End Get
            Set(value As Global.GrapeCity.Win.Editors.WrapMode)
                m_enmWrapMode = value
                Me.WordWrap = (value <> Global.GrapeCity.Win.Editors.WrapMode.NoWrap)
            End Set
        End Property

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            If HighlightText Then
                If IsHandleCreated Then
                    BeginInvoke(New MethodInvoker(AddressOf SelectAll))
                Else
                    SelectAll()
                End If
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Not e.Handled AndAlso Not IsAllowedChar(e.KeyChar) Then e.Handled = True
        End Sub

        ''' <summary>Format が ASCII の文字種記号だけでできているときだけ制限する（全角の書式は制限しない）</summary>
        Private Function IsAllowedChar(ch As Char) As Boolean
            If Char.IsControl(ch) OrElse m_strFormat = "" Then Return True
            For Each f As Char In m_strFormat
                If AscW(f) > 127 Then Return True
            Next
            If ch = " "c Then Return AllowSpace = Global.GrapeCity.Win.Editors.AllowSpace.Narrow
            If ch = "　"c Then Return AllowSpace = Global.GrapeCity.Win.Editors.AllowSpace.Wide
            If AscW(ch) > 127 Then Return False
            For Each f As Char In m_strFormat
                Select Case f
                    Case "9"c
                        If Char.IsDigit(ch) Then Return True
                    Case "A"c, "a"c
                        If Char.IsLetter(ch) Then Return True
                    Case "@"c
                        If Char.IsPunctuation(ch) OrElse Char.IsSymbol(ch) Then Return True
                    Case Else
                        If ch = f Then Return True
                End Select
            Next
            Return False
        End Function
    End Class
#End Region

#Region "GcNumber"
    ''' <summary>
    ''' 数値入力。Value は Decimal?（Nothing = 空）。Text は Value を桁区切りなしの数字で表し
    ''' （0 は "0"、Nothing は ""）、Text に数値を代入すると Value になる。
    ''' </summary>
    Public Class GcNumber
        Inherits GcEditorBase

        Private m_decValue As Decimal?
        Private m_bInternal As Boolean
        Private m_decValueAtEnter As Decimal?
        ''' <summary>小数桁数（-1 = SetFields 未指定、必要なだけ表示）</summary>
        Private m_nDecimals As Integer = -1
        Private ReadOnly m_objFields As NumberFields
        Private ReadOnly m_objDisplayFields As NumberDisplayFields
        Private ReadOnly m_objSpin As New Spin

        Public Sub New()
            MyBase.New()
            m_objFields = New NumberFields(Me)
            m_objDisplayFields = New NumberDisplayFields(Me)
            Me.TextAlign = HorizontalAlignment.Right
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
        End Sub

        Public Property MinValue As Decimal = Decimal.MinValue
        Public Property MaxValue As Decimal = Decimal.MaxValue
        Public Property MaxMinBehavior As Global.GrapeCity.Win.Editors.MaxMinBehavior
        Public Property AllowDeleteToNull As Boolean = True
        Public Property ValueSign As ValueSignControl

        Public ReadOnly Property Fields As NumberFields
            Get
                Return m_objFields
            End Get
        End Property

        Public ReadOnly Property DisplayFields As NumberDisplayFields
            Get
                Return m_objDisplayFields
            End Get
        End Property

        Public ReadOnly Property Spin As Spin
            Get
                Return m_objSpin
            End Get
        End Property

        Public Property Value As Decimal?
            Get
                Return m_decValue
            End Get
            Set(value As Decimal?)
                m_decValue = value
                ShowValue()
            End Set
        End Property

        ''' <summary>代入は数値として読んで Value にする（読めない文字列は Nothing）</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If m_bInternal Then
                    MyBase.Text = value
                Else
                    Me.Value = ParseNumber(value)
                End If
            End Set
        End Property

        Friend Sub SetDecimals(nDecimals As Integer)
            m_nDecimals = nDecimals
            ShowValue()
        End Sub

        Friend Function FormatNumber(decVal As Decimal) As String
            Dim nMin As Integer = If(m_objFields Is Nothing, 1, Math.Max(1, m_objFields.IntegerPart.MinDigits))
            Dim strFmt As String = New String("0"c, nMin)
            If m_nDecimals > 0 Then
                strFmt &= "." & New String("0"c, m_nDecimals)
            ElseIf m_nDecimals < 0 Then
                strFmt &= ".############"
            End If
            Return decVal.ToString(strFmt, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function ParseNumber(strText As String) As Decimal?
            Dim decVal As Decimal
            If strText IsNot Nothing AndAlso Decimal.TryParse(strText.Trim(), Globalization.NumberStyles.Number,
                                                            Globalization.CultureInfo.InvariantCulture, decVal) Then
                Return decVal
            End If
            Return Nothing
        End Function

        Private Sub ShowValue()
            m_bInternal = True
            Try
                MyBase.Text = If(m_decValue.HasValue, FormatNumber(m_decValue.Value), "")
            Finally
                m_bInternal = False
            End Try
        End Sub

        ''' <summary>入力中も Value を文字に合わせる（読めない途中の文字は Nothing）</summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not m_bInternal Then m_decValue = ParseNumber(MyBase.Text)
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            m_decValueAtEnter = m_decValue
            MyBase.OnEnter(e)
        End Sub

        ''' <summary>入力の確定：範囲外は MaxMinBehavior に従い丸め、表示を整える</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            CommitInput()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then CommitInput()
            MyBase.OnKeyDown(e)
        End Sub

        Private Sub CommitInput()
            Dim decVal As Decimal? = ParseNumber(MyBase.Text)
            If decVal.HasValue AndAlso MaxMinBehavior <> Global.GrapeCity.Win.Editors.MaxMinBehavior.Keep Then
                If decVal.Value > MaxValue Then decVal = MaxValue
                If decVal.Value < MinValue Then decVal = MinValue
            End If
            If decVal.HasValue AndAlso ValueSign = ValueSignControl.Positive AndAlso decVal.Value < 0 Then decVal = -decVal.Value
            If Not decVal.HasValue AndAlso Not AllowDeleteToNull AndAlso MyBase.Text.Trim() = "" Then decVal = m_decValueAtEnter
            Me.Value = decVal
        End Sub

        Friend Sub ResetToEnterValue()
            Me.Value = m_decValueAtEnter
        End Sub

        ''' <summary>数字・小数点・（符号を許すとき）マイナスだけを受け付ける</summary>
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Exit Sub
            Dim ch As Char = e.KeyChar
            If ch >= "０"c AndAlso ch <= "９"c Then ch = ChrW(AscW(ch) - AscW("０"c) + AscW("0"c))
            Dim bOk As Boolean = Char.IsDigit(ch) AndAlso AscW(ch) < 128
            If ch = "."c AndAlso m_nDecimals <> 0 Then bOk = True
            If ch = "-"c AndAlso ValueSign <> ValueSignControl.Positive Then bOk = True
            If Not bOk Then
                e.Handled = True
            ElseIf ch <> e.KeyChar Then
                e.Handled = True
                Me.SelectedText = ch
            End If
        End Sub
    End Class

    ''' <summary>GcNumber.Fields の一部分（フォントを持つだけ）</summary>
    Public Class NumberField
        Implements System.ComponentModel.ISupportInitialize
        Public Property Font As Font
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NumberIntegerPartField
        Inherits NumberField
        ''' <summary>整数部の最小桁数（足りない桁は 0 で埋める）</summary>
        Public Property MinDigits As Integer = 1
    End Class

    ''' <summary>GcNumber.Fields</summary>
    Public Class NumberFields
        Private ReadOnly m_ctlOwner As GcNumber
        Friend Sub New(ctlOwner As GcNumber)
            m_ctlOwner = ctlOwner
        End Sub
        Public ReadOnly Property IntegerPart As New NumberIntegerPartField
        Public ReadOnly Property DecimalPart As New NumberField
        Public ReadOnly Property DecimalSeparator As New NumberField
        Public ReadOnly Property SignPrefix As New NumberField
        Public ReadOnly Property SignSuffix As New NumberField

        ''' <summary>
        ''' 書式 "整数部.小数部,…" を設定する。小数部の桁数（"." の後ろの文字数）だけを使う。
        ''' </summary>
        Public Sub SetFields(strPattern As String)
            m_ctlOwner.SetDecimals(CountDecimals(strPattern))
        End Sub

        Friend Shared Function CountDecimals(strPattern As String) As Integer
            Dim strFirst As String = If(strPattern, "").Split(","c)(0)
            Dim nDot As Integer = strFirst.IndexOf("."c)
            Return If(nDot < 0, 0, strFirst.Length - nDot - 1)
        End Function
    End Class

    ''' <summary>GcNumber.DisplayFields（表示書式。入力書式と同じ扱い）</summary>
    Public Class NumberDisplayFields
        Private ReadOnly m_ctlOwner As GcNumber
        Friend Sub New(ctlOwner As GcNumber)
            m_ctlOwner = ctlOwner
        End Sub
        Public Sub AddRange(strPattern As String)
            m_ctlOwner.SetDecimals(NumberFields.CountDecimals(strPattern))
        End Sub
    End Class

    ''' <summary>GcNumber.Spin（値を持つだけ）</summary>
    Public Class Spin
        Implements System.ComponentModel.ISupportInitialize
        Public Property Wrap As Boolean
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
#End Region

#Region "GcDate / GcTime"
    ''' <summary>
    ''' 日付入力。Value は Date?（Nothing = 空、Text も ""）。Number は yyyyMMddHHmmss の Long（0 = 空）。
    ''' フォーカス中は Fields、それ以外は DisplayFields（無ければ Fields）の並びで表示する。
    ''' 入力は離れたとき・Enter で確定し、値が変わるたびに（コードからの代入でも）ValueChanged を起こす。
    ''' </summary>
    Public Class GcDate
        Inherits GcEditorBase

        Private m_dteValue As Date?
        Private m_strShown As String = ""
        Private m_bInvalidText As Boolean
        Private ReadOnly m_colFields As GcItemCollection(Of DateField)
        Private ReadOnly m_colDisplayFields As GcItemCollection(Of DateDisplayField)

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
            m_colFields = New GcItemCollection(Of DateField)(Nothing, AddressOf ShowValue)
            m_colDisplayFields = New GcItemCollection(Of DateDisplayField)(Nothing, AddressOf ShowValue)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
        End Sub

        Public Property MinDate As Date = New Date(1868, 9, 8)
        Public Property MaxDate As Date = New Date(9998, 12, 31)

        Public ReadOnly Property Fields As GcItemCollection(Of DateField)
            Get
                Return m_colFields
            End Get
        End Property

        Public ReadOnly Property DisplayFields As GcItemCollection(Of DateDisplayField)
            Get
                Return m_colDisplayFields
            End Get
        End Property

        Public Property Value As Date?
            Get
                Return m_dteValue
            End Get
            Set(value As Date?)
                Dim bChanged As Boolean = Not Nullable.Equals(m_dteValue, value)
                m_dteValue = value
                m_bInvalidText = False
                ShowValue()
                If bChanged Then OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        Public Property Number As Long
            Get
                If Not m_dteValue.HasValue Then Return 0
                Return CLng(m_dteValue.Value.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture))
            End Get
            Set(value As Long)
                If value = 0 Then
                    Me.Value = Nothing
                    Exit Property
                End If
                Dim strNum As String = value.ToString()
                If strNum.Length = 8 Then strNum &= "000000"
                Dim dte As Date
                If Not Date.TryParseExact(strNum, "yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture,
                                          Globalization.DateTimeStyles.None, dte) Then
                    Throw New ArgumentOutOfRangeException("Number", value, "yyyyMMddHHmmss 形式の日時ではありません。")
                End If
                Me.Value = dte
            End Set
        End Property

        ''' <summary>入力された文字が日付として読めない状態か（GcDateValidator.InvalidValue が見る）</summary>
        Friend ReadOnly Property HasInvalidText As Boolean
            Get
                Return m_bInvalidText
            End Get
        End Property

        Protected Overridable Sub OnValueChanged(e As EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Private Sub ShowValue()
            If m_colFields Is Nothing Then Exit Sub
            If m_dteValue.HasValue Then
                Dim bEdit As Boolean = Me.Focused AndAlso Not Me.ReadOnly
                Dim lst As IList = If(bEdit OrElse m_colDisplayFields.Count = 0, CType(m_colFields, IList), m_colDisplayFields)
                m_strShown = FormatFields(lst, m_dteValue.Value, False)
            Else
                m_strShown = ""
            End If
            MyBase.Text = m_strShown
        End Sub

        ''' <summary>表示と違う文字が入力されていれば読み取って Value にする</summary>
        Private Sub CommitText()
            If m_colFields Is Nothing OrElse MyBase.Text = m_strShown Then Exit Sub
            Dim strText As String = MyBase.Text.Trim()
            If strText = "" Then
                Me.Value = Nothing
                Exit Sub
            End If
            Dim dte As Date
            If TryParseDate(strText, If(m_dteValue, Today), dte) Then
                If dte < MinDate Then dte = MinDate
                If dte > MaxDate Then dte = MaxDate
                Me.Value = dte
            Else
                m_bInvalidText = True
            End If
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            ShowValue()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            CommitText()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnValidating(e As System.ComponentModel.CancelEventArgs)
            CommitText()
            MyBase.OnValidating(e)
        End Sub

        ''' <summary>読めない入力のまま検証を通ったら元の値の表示に戻す</summary>
        Protected Overrides Sub OnValidated(e As EventArgs)
            If m_bInvalidText Then
                m_bInvalidText = False
                ShowValue()
            End If
            MyBase.OnValidated(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            CommitText()
            If Not m_bInvalidText Then ShowValue()
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then CommitText()
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If e.KeyChar = ChrW(Keys.Return) Then
                CommitText()
                MyBase.OnKeyPress(e)
                e.Handled = True
            Else
                MyBase.OnKeyPress(e)
            End If
        End Sub

        Protected Overrides ReadOnly Property HasDropDown As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>ドロップダウンボタン：カレンダーを開き、選んだ日を Value にする</summary>
        Protected Overrides Sub OnDropDown()
            If Me.ReadOnly OrElse Not Me.Enabled Then Exit Sub
            ' Mono の MonthCalendar は既定のフォントだと日付の数字を描かないので、フォントを決めて大きさを合わせる
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1, .Font = New Font("MS UI Gothic", 9.0F)}
            cal.Size = cal.SingleMonthSize
            Try
                cal.MinDate = MinDate
                cal.MaxDate = MaxDate
            Catch ex As ArgumentException
            End Try
            If m_dteValue.HasValue Then cal.SetDate(m_dteValue.Value.Date)
            Dim host As New ToolStripControlHost(cal) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = cal.Size}
            Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
            dd.Items.Add(host)
            AddHandler cal.DateSelected, Sub(sender As Object, ev As DateRangeEventArgs)
                                             dd.Close()
                                             Me.Value = ev.Start.Date
                                         End Sub
            dd.Show(Me, New Point(0, Me.Height))
        End Sub
    End Class

    ''' <summary>時刻入力。Value は TimeSpan?（Nothing = 空）。表示は Fields / DisplayFields の並び</summary>
    Public Class GcTime
        Inherits GcEditorBase

        Private m_tsValue As TimeSpan?
        Private m_strShown As String = ""
        Private ReadOnly m_colFields As GcItemCollection(Of DateField)
        Private ReadOnly m_colDisplayFields As GcItemCollection(Of DateDisplayField)

        Public Sub New()
            MyBase.New()
            m_colFields = New GcItemCollection(Of DateField)(Nothing, AddressOf ShowValue)
            m_colDisplayFields = New GcItemCollection(Of DateDisplayField)(Nothing, AddressOf ShowValue)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
        End Sub

        Public ReadOnly Property Fields As GcItemCollection(Of DateField)
            Get
                Return m_colFields
            End Get
        End Property

        Public ReadOnly Property DisplayFields As GcItemCollection(Of DateDisplayField)
            Get
                Return m_colDisplayFields
            End Get
        End Property

        Public Property Value As TimeSpan?
            Get
                Return m_tsValue
            End Get
            Set(value As TimeSpan?)
                m_tsValue = value
                ShowValue()
            End Set
        End Property

        Private Sub ShowValue()
            If m_colFields Is Nothing Then Exit Sub
            If m_tsValue.HasValue Then
                Dim bEdit As Boolean = Me.Focused AndAlso Not Me.ReadOnly
                Dim lst As IList = If(bEdit OrElse m_colDisplayFields.Count = 0, CType(m_colFields, IList), m_colDisplayFields)
                m_strShown = FormatFields(lst, Date.Today.Add(m_tsValue.Value), True)
            Else
                m_strShown = ""
            End If
            MyBase.Text = m_strShown
        End Sub

        Private Sub CommitText()
            If m_colFields Is Nothing OrElse MyBase.Text = m_strShown Then Exit Sub
            Dim ts As TimeSpan
            If MyBase.Text.Trim() = "" Then
                Me.Value = Nothing
            ElseIf TryParseTime(MyBase.Text, ts) Then
                Me.Value = ts
            Else
                ShowValue()
            End If
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            ShowValue()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            CommitText()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            CommitText()
            ShowValue()
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then CommitText()
            MyBase.OnKeyDown(e)
        End Sub
    End Class
#End Region

#Region "GcComboBox"
    ''' <summary>コンボボックス（ComboBox そのまま。ドロップダウンは ComboBox 自身のもの）</summary>
    Public Class GcComboBox
        Inherits ComboBox
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly m_colSideButtons As SideButtonCollection

        Public Sub New()
            MyBase.New()
            m_colSideButtons = New SideButtonCollection(Me)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
        End Sub

        Public ReadOnly Property ListHeaderPane As New ListHeaderPane

        ''' <summary>
        ''' Buttons added here get their Parent set but are never drawn, because only GcEditorBase
        ''' rebuilds side buttons; the library's GcComboBox shows them beside the box.
        ''' </summary>
        Public ReadOnly Property SideButtons As SideButtonCollection
            Get
                Return m_colSideButtons
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>GcComboBox.ListHeaderPane（値を持つだけ）</summary>
    Public Class ListHeaderPane
        Public Property Height As Integer
    End Class
#End Region

#Region "サイドボタン"
    ''' <summary>サイドボタンの基底。Parent は持ち主の入力コントロール</summary>
    Public MustInherit Class SideButtonBase
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private m_enmVisible As ButtonVisibility = ButtonVisibility.ShowAlways
        Friend m_ctlOwner As Control

        Public Property Name As String = ""

        Public Property Visible As ButtonVisibility
            Get
                Return m_enmVisible
            End Get
            Set(value As ButtonVisibility)
                m_enmVisible = value
                NotifyOwner()
            End Set
        End Property

        Public ReadOnly Property Parent As Control
            Get
                Return m_ctlOwner
            End Get
        End Property

        Friend Sub NotifyOwner()
            If TypeOf m_ctlOwner Is GcEditorBase Then CType(m_ctlOwner, GcEditorBase).RefreshSideButtons()
        End Sub

        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(bPerformLayout As Boolean)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>文字を出すボタン。押されると Click（sender = このボタン）</summary>
    Public Class SideButton
        Inherits SideButtonBase

        Private m_strText As String = ""

        Public Event Click As EventHandler

        Public Property Text As String
            Get
                Return m_strText
            End Get
            Set(value As String)
                m_strText = If(value, "")
                NotifyOwner()
            End Set
        End Property

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>ドロップダウンボタン（GcDate ではカレンダーを開く）</summary>
    Public Class DropDownButton
        Inherits SideButtonBase
    End Class

    ''' <summary>入力コントロールの SideButtons。追加されたボタンの Parent を持ち主にする</summary>
    Public Class SideButtonCollection
        Inherits GcItemCollection(Of SideButtonBase)

        Friend Sub New(ctlOwner As Control)
            MyBase.New(Sub(sb As SideButtonBase) sb.m_ctlOwner = ctlOwner,
                       Sub()
                           If TypeOf ctlOwner Is GcEditorBase Then CType(ctlOwner, GcEditorBase).RefreshSideButtons()
                       End Sub)
        End Sub
    End Class
#End Region

#Region "ショートカット / IME"
    ''' <summary>
    ''' キー操作の割り当て。SetShortcuts で渡したキーが押されると、対応する動作
    ''' （NextControl / ShortcutClear / SetNow / SetZero / SwitchSign / ApplyRecommendedValue）を行う。
    ''' </summary>
    Public Class GcShortcut
        Inherits System.ComponentModel.Component

        Private ReadOnly m_dicShortcuts As New Dictionary(Of Control, ShortcutCollection)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetShortcuts(ctlTarget As Control, colShortcuts As ShortcutCollection)
            If ctlTarget Is Nothing Then Exit Sub
            If Not m_dicShortcuts.ContainsKey(ctlTarget) Then AddHandler ctlTarget.KeyDown, AddressOf Target_KeyDown
            m_dicShortcuts(ctlTarget) = colShortcuts
        End Sub

        Private Sub Target_KeyDown(sender As Object, e As KeyEventArgs)
            Dim colShortcuts As ShortcutCollection = Nothing
            If Not m_dicShortcuts.TryGetValue(CType(sender, Control), colShortcuts) OrElse colShortcuts Is Nothing Then Exit Sub
            For i As Integer = 0 To colShortcuts.m_arrKeys.Length - 1
                If colShortcuts.m_arrKeys(i) = e.KeyData Then
                    Dim objTarget As Object = If(i < colShortcuts.m_arrTargets.Length, colShortcuts.m_arrTargets(i), Nothing)
                    Dim strAction As String = If(i < colShortcuts.m_arrActions.Length, colShortcuts.m_arrActions(i), "")
                    If DoAction(CType(sender, Control), objTarget, strAction) Then
                        e.Handled = True
                        e.SuppressKeyPress = True
                    End If
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>動作を行う。キーを消費したら True</summary>
        Private Function DoAction(ctlSource As Control, objTarget As Object, strAction As String) As Boolean
            Dim ctl As Control = If(TypeOf objTarget Is Control, CType(objTarget, Control), ctlSource)
            Dim bReadOnly As Boolean = TypeOf ctl Is TextBoxBase AndAlso CType(ctl, TextBoxBase).ReadOnly
            Select Case strAction
                Case "NextControl"
                    Dim ctlTop As Control = If(ctlSource.FindForm(), ctlSource.TopLevelControl)
                    If ctlTop Is Nothing Then Return False
                    ctlTop.SelectNextControl(ctlSource, True, True, True, True)
                    Return True
                Case "ShortcutClear"
                    If bReadOnly Then Return True
                    If TypeOf ctl Is GcDate Then
                        CType(ctl, GcDate).Value = Nothing
                    ElseIf TypeOf ctl Is GcTime Then
                        CType(ctl, GcTime).Value = Nothing
                    ElseIf TypeOf ctl Is GcNumber Then
                        CType(ctl, GcNumber).Value = Nothing
                    ElseIf TypeOf ctl Is ComboBox Then
                        CType(ctl, ComboBox).SelectedIndex = -1
                    ElseIf TypeOf ctl Is TextBoxBase Then
                        ctl.Text = ""
                    End If
                    Return True
                Case "SetNow"
                    If bReadOnly Then Return True
                    If TypeOf ctl Is GcDate Then
                        CType(ctl, GcDate).Value = Now
                    ElseIf TypeOf ctl Is GcTime Then
                        CType(ctl, GcTime).Value = New TimeSpan(Now.Hour, Now.Minute, 0)
                    End If
                    Return True
                Case "SetZero"
                    If Not bReadOnly AndAlso TypeOf ctl Is GcNumber Then CType(ctl, GcNumber).Value = 0
                    Return True
                Case "SwitchSign"
                    If Not bReadOnly AndAlso TypeOf ctl Is GcNumber Then
                        Dim gcn As GcNumber = CType(ctl, GcNumber)
                        If gcn.Value.HasValue AndAlso gcn.ValueSign <> ValueSignControl.Positive Then gcn.Value = -gcn.Value.Value
                    End If
                    Return True
                Case Else
                    ' ApplyRecommendedValue：推奨値を持たないので何もしない
                    Return False
            End Select
        End Function
    End Class

    ''' <summary>ショートカットの並び（キー・対象・動作名を同じ添字で対応させる）</summary>
    Public Class ShortcutCollection
        Friend ReadOnly m_arrKeys() As Keys
        Friend ReadOnly m_arrTargets() As Object
        Friend ReadOnly m_arrActions() As String

        Public Sub New(arrKeys() As Keys, arrTargets() As Object, arrActions() As String)
            m_arrKeys = If(arrKeys, New Keys() {})
            m_arrTargets = If(arrTargets, New Object() {})
            m_arrActions = If(arrActions, New String() {})
        End Sub
    End Class

    ''' <summary>IME 制御コンポーネント（IME は各コントロールの ImeMode に任せる）</summary>
    Public Class GcIme
        Inherits System.ComponentModel.Component
    End Class
#End Region

#Region "検証"
    ''' <summary>検証結果の通知・処理の基底</summary>
    Public MustInherit Class ValidateAction
    End Class

    ''' <summary>検証エラーをバルーンで知らせる</summary>
    Public Class GcBalloonTipNotify
        Inherits ValidateAction
    End Class

    ''' <summary>検証エラーをチップで知らせる</summary>
    Public Class TipNotify
        Inherits ValidateAction
    End Class

    ''' <summary>検証エラーのときフォーカスを離さない</summary>
    Public Class FocusProcess
        Inherits ValidateAction
        Public Property PreventFocusLeave As Boolean
    End Class

    ''' <summary>検証エラーのとき値を入力前に戻す</summary>
    Public Class ValueProcess
        Inherits ValidateAction
        Public Property ValueProcessOption As Global.GrapeCity.Win.Editors.ValueProcessOption
    End Class

    ''' <summary>検証項目の基底。IsValid は対象コントロールの今の値で判定する</summary>
    Public MustInherit Class ValidateItem
        Friend m_ctlTarget As Control

        Public Property InvalidMessage As String = ""

        Public ReadOnly Property IsValid As Boolean
            Get
                Return m_ctlTarget Is Nothing OrElse Check(m_ctlTarget)
            End Get
        End Property

        Friend MustOverride Function Check(ctl As Control) As Boolean
    End Class

    ''' <summary>文字数の下限（空は検証しない）</summary>
    Public Class TextLength
        Inherits ValidateItem
        Public Property MinimumLength As Integer

        Friend Overrides Function Check(ctl As Control) As Boolean
            Return ctl.Text.Length = 0 OrElse ctl.Text.Length >= MinimumLength
        End Function
    End Class

    ''' <summary>
    ''' 検証コンポーネントの共通部分。コントロールごとの項目・処理と既定の項目・処理を持ち、
    ''' 対象の Validating で項目を判定して、無効なら処理（通知・値の復元・フォーカス保持）を行う。
    ''' </summary>
    Public MustInherit Class GcValidatorBase
        Inherits System.ComponentModel.Component

        Private ReadOnly m_dicItems As New Dictionary(Of Control, GcItemCollection(Of Object))
        Private ReadOnly m_dicActions As New Dictionary(Of Control, GcItemCollection(Of ValidateAction))
        Private ReadOnly m_lstUseDefaultItems As New List(Of Control)
        Private ReadOnly m_lstUseDefaultActions As New List(Of Control)
        Private ReadOnly m_lstHooked As New List(Of Control)
        Private m_ttpNotify As ToolTip

        Public ReadOnly Property DefaultValidateActions As New GcItemCollection(Of ValidateAction)
        Public ReadOnly Property DefaultValidateItems As New GcItemCollection(Of Object)

        Public Sub SetUseDefaultValidateActions(ctl As Control, bUse As Boolean)
            SetUse(m_lstUseDefaultActions, ctl, bUse)
        End Sub

        Public Sub SetUseDefaultValidateItems(ctl As Control, bUse As Boolean)
            SetUse(m_lstUseDefaultItems, ctl, bUse)
        End Sub

        Private Sub SetUse(lst As List(Of Control), ctl As Control, bUse As Boolean)
            lst.Remove(ctl)
            If bUse Then lst.Add(ctl)
            Hook(ctl)
        End Sub

        Public Function GetValidateItems(ctl As Control) As GcItemCollection(Of Object)
            If Not m_dicItems.ContainsKey(ctl) Then
                m_dicItems(ctl) = New GcItemCollection(Of Object)(
                    Sub(item As Object)
                        If TypeOf item Is ValidateItem Then CType(item, ValidateItem).m_ctlTarget = ctl
                    End Sub)
                Hook(ctl)
            End If
            Return m_dicItems(ctl)
        End Function

        Public Function GetValidateActions(ctl As Control) As GcItemCollection(Of ValidateAction)
            If Not m_dicActions.ContainsKey(ctl) Then
                m_dicActions(ctl) = New GcItemCollection(Of ValidateAction)
                Hook(ctl)
            End If
            Return m_dicActions(ctl)
        End Function

        Private Sub Hook(ctl As Control)
            If ctl Is Nothing OrElse m_lstHooked.Contains(ctl) Then Exit Sub
            m_lstHooked.Add(ctl)
            AddHandler ctl.Validating, AddressOf Target_Validating
        End Sub

        Private Sub Target_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
            Dim ctl As Control = CType(sender, Control)
            Dim lstItems As New List(Of Object)
            If m_dicItems.ContainsKey(ctl) Then lstItems.AddRange(m_dicItems(ctl))
            If m_lstUseDefaultItems.Contains(ctl) Then lstItems.AddRange(DefaultValidateItems)
            Dim lstMsg As New List(Of String)
            For Each item As Object In lstItems
                If TypeOf item Is ValidateItem AndAlso Not CType(item, ValidateItem).Check(ctl) Then
                    lstMsg.Add(CType(item, ValidateItem).InvalidMessage)
                End If
            Next
            If m_ttpNotify IsNot Nothing Then m_ttpNotify.Hide(ctl)
            If lstMsg.Count = 0 Then Exit Sub

            Dim lstActions As New List(Of ValidateAction)
            If m_dicActions.ContainsKey(ctl) Then lstActions.AddRange(m_dicActions(ctl))
            If m_lstUseDefaultActions.Contains(ctl) Then lstActions.AddRange(DefaultValidateActions)
            Dim bReset As Boolean = False
            Dim bKeepFocus As Boolean = False
            For Each act As ValidateAction In lstActions
                If TypeOf act Is TipNotify OrElse TypeOf act Is GcBalloonTipNotify Then
                    If m_ttpNotify Is Nothing Then m_ttpNotify = New ToolTip With {.IsBalloon = True}
                    m_ttpNotify.Show(String.Join(vbCrLf, lstMsg.ToArray()), ctl, 0, ctl.Height, 3000)
                ElseIf TypeOf act Is ValueProcess Then
                    bReset = True
                ElseIf TypeOf act Is FocusProcess AndAlso CType(act, FocusProcess).PreventFocusLeave Then
                    bKeepFocus = True
                End If
            Next
            If bReset AndAlso TypeOf ctl Is GcNumber Then
                ' 値を戻せば有効になるので、フォーカスは止めない
                CType(ctl, GcNumber).ResetToEnterValue()
            ElseIf bKeepFocus Then
                e.Cancel = True
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso m_ttpNotify IsNot Nothing Then m_ttpNotify.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>数値の検証</summary>
    Public Class GcNumberValidator
        Inherits GcValidatorBase

        ''' <summary>範囲（MinValue 以上 MaxValue 以下。空は検証しない）</summary>
        Public Class InvalidRange
            Inherits ValidateItem
            Public Property MinValue As Decimal
            Public Property MaxValue As Decimal

            Friend Overrides Function Check(ctl As Control) As Boolean
                If Not TypeOf ctl Is GcNumber Then Return True
                Dim decVal As Decimal? = CType(ctl, GcNumber).Value
                Return Not decVal.HasValue OrElse (decVal.Value >= MinValue AndAlso decVal.Value <= MaxValue)
            End Function
        End Class
    End Class

    ''' <summary>日付の検証</summary>
    Public Class GcDateValidator
        Inherits GcValidatorBase

        ''' <summary>日付として読めない入力</summary>
        Public Class InvalidValue
            Inherits ValidateItem

            Public Sub New()
                InvalidMessage = "日付が正しくありません。"
            End Sub

            Friend Overrides Function Check(ctl As Control) As Boolean
                Return Not (TypeOf ctl Is GcDate AndAlso CType(ctl, GcDate).HasInvalidText)
            End Function
        End Class
    End Class

    ''' <summary>文字入力の検証（TextLength など）</summary>
    Public Class GcCommonValidator
        Inherits GcValidatorBase
    End Class
#End Region

End Namespace
