' Shows a date in a GrapeCity date editor with previous-day and next-day buttons, and re-raises
' those clicks and the Enter key as the control's own events. Each handler first fills an empty
' editor with the current time. The buttons then move the date one day only while it stays within
' the m_nCstMinDate/m_nCstMaxDate range. Each event is raised after the value changes, so
' subscribers read the new CurrentDate.
Imports GrapeCity.Win.Editors

''' <summary>
''' UscDateChanger
''' </summary>
''' <remarks>現在登録されている日（前の日）～現在登録されている日（次の日）に制限されている高さ26のUserControl
''' 
''' </remarks>
Public Class UscDateChanger
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' ←（前の日）ボタンがクリックされた時に発生します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("UscDateChanger")>
    <System.ComponentModel.Description("←（前の日）ボタンがクリックされた時に発生します。")>
    Public Event PrevButtonClick As EventHandler

    ''' <summary>
    ''' →（次の日）ボタンがクリックされた時に発生します。
    ''' </summary>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("UscDateChanger")>
    <System.ComponentModel.Description("→（次の日）ボタンがクリックされた時に発生します。")>
    Public Event NextButtonClick As EventHandler

    ''' <summary>
    ''' EnterKey押下時に発生します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("UscDateChanger")>
    <System.ComponentModel.Description("EnterKey押下時に発生します。")>
    Public Event EnterKeyPress As EventHandler

    ''' <summary>
    ''' 現在登録されている日（年月）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("UscDateChanger")>
    <System.ComponentModel.Description("年月日")>
    <ComponentModel.Browsable(True)>
    Public Property CurrentDate() As Date
        Get
            ' An empty editor yields Now, so callers always get a Date, but nothing is written
            ' back to the editor here.
            If Me.gccDteDisp.Value Is Nothing Then
                Return Now
            Else
                Return Me.gccDteDisp.Value
            End If
        End Get
        Set(value As Date)
            Me.gccDteDisp.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exe起動時の日付情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NowDate() As DateTime

    ''' <summary>
    ''' ←（前の日）ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnPrevDate_Click(sender As Object, e As EventArgs) Handles btnPrevDate.Click
        ' Writing Now into the editor makes the stepped value and the displayed value start from
        ' the same date.
        If Me.gccDteDisp.Value Is Nothing Then
            Me.gccDteDisp.Value = Now
        End If
        ' Both sides are eight-digit strings, so the string comparison follows date order. For
        ' example, current 20240102 against bound 20240101 steps to 20240101; the next press fails
        ' the strict test, leaves the date unchanged and raises no event.
        If Format(Me.CurrentDate, "yyyyMMdd") > Mid(CStr(m_nCstMinDate), 1, 8) Then
            Me.gccDteDisp.Value = Me.CurrentDate.AddDays(-1)
            RaiseEvent PrevButtonClick(Me, e)
        End If
    End Sub
    ''' <summary>
    ''' →（次の日）ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNextDate_Click(sender As Object, e As EventArgs) Handles btnNextDate.Click
        If Me.gccDteDisp.Value Is Nothing Then
            Me.gccDteDisp.Value = Now
        End If
        If Format(Me.CurrentDate, "yyyyMMdd") < Mid(CStr(m_nCstMaxDate), 1, 8) Then
            ' AddDays keeps the time-of-day part, so a value filled from Now still carries the
            ' current time.
            Me.gccDteDisp.Value = Me.CurrentDate.AddDays(1)
            RaiseEvent NextButtonClick(Me, e)
        End If
    End Sub
    ''' <summary>
    ''' GcDateキー押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gccDteDisp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gccDteDisp.KeyPress
        ' Only the Enter character triggers the event; other keys pass through to the editor
        ' untouched.
        If e.KeyChar = ChrW(Keys.Return) Then
            If gccDteDisp.Value Is Nothing Then
                Me.gccDteDisp.Value = Now
            End If
            ' Unlike the buttons, Enter raises its event without any range check on the date.
            RaiseEvent EnterKeyPress(Me, e)
        End If
    End Sub
End Class
