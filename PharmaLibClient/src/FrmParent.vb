''' <summary>
''' Hosts child screens inside a panel of this window and tracks them on a stack whose top is the
''' active screen, along with a name history of every screen shown. SetForm pushes a form and embeds
''' it in the panel, SetDialog pushes a modal dialog and pops it once it returns, and the BackTo,
''' CloseForm and CloseFormForException routines pop forms and re-show whichever form is then on
''' top. Menu handlers ask for confirmation before going back to the first screen, logging out or
''' quitting. Failing event handlers tag the exception with this form's name, report it and raise
''' ApplicationExit.
''' </summary>
Public Class FrmParent

    Public Event FormSet As EventHandler
    Public Event DialogSet As EventHandler
    Public Event ApplicationExit As EventHandler

    ''' <summary>
    ''' Start form given to the constructor and shown again by Restart.
    ''' </summary>
    Private m_frmStart As Form
    Public Property IsEditing As Boolean = False

    ''' <summary>
    ''' Names are only ever appended, so this keeps every screen and dialog shown, including ones
    ''' already closed, in the order they were opened.
    ''' </summary>
    Public ReadOnly Property History As New List(Of String)
    Protected m_stkFormStack As New Stack(Of Form)  'フォーム保持用スタック表現

    Public Sub New(frmStart As Form)

        ' この呼び出しは、Windows フォーム デザイナからの取り出しです。
        InitializeComponent()

        ' InitializeComponent() の呼び出しの後で初期化を追加します。
        m_frmStart = frmStart

    End Sub

#Region "子フォーム操作系関数定義"

    Public Function GetFormStack() As String
        ' ToArray lists the stack top first, so the array is reversed to run from the first screen
        ' to the active one: A under B under C gives "A|B|C", and an empty stack gives an empty
        ' string.
        Dim arrFrm = m_stkFormStack.ToArray()
        Array.Reverse(arrFrm)
        Dim strFormStack As String = ""
        For Each frm In arrFrm
            strFormStack &= frm.Name & "|"
        Next
        strFormStack = strFormStack.TrimEnd("|"c)
        Return strFormStack
    End Function

    Public Sub SetForm(frmTarget As Form, clsFrmSetting As ClsFormSetting)

        ' TopLevel must be False before a form can be added to the panel's Controls as a child.
        frmTarget.AutoScaleMode = AutoScaleMode.None
        frmTarget.TopLevel = False
        m_stkFormStack.Push(frmTarget)
        History.Add(frmTarget.Name)
        pnlFormContainer.Controls.Add(frmTarget)

        If clsFrmSetting.DockFill Then
            frmTarget.Dock = DockStyle.Fill
            frmTarget.FormBorderStyle = FormBorderStyle.None
        Else
            frmTarget.FormBorderStyle = FormBorderStyle.FixedDialog
            ' Centres the form in the panel, for example a panel 800 wide and a form 600 wide
            ' gives Left = 100.
            frmTarget.Left = CInt((pnlFormContainer.Width - frmTarget.Width) / 2)
            frmTarget.Top = CInt((pnlFormContainer.Height - frmTarget.Height) / 2)
            frmTarget.MinimizeBox = False
            frmTarget.MaximizeBox = False
            ' The darker panel backdrop shows around the centred form.
            pnlFormContainer.BackColor = Color.DarkGray
        End If
        frmTarget.BringToFront()
        frmTarget.Show()

        RaiseEvent FormSet(Me, New EventArgs)

    End Sub

    Public Sub UnsetActiveForm()
        Dim frmActive As Form = GetActiveForm()
        If frmActive IsNot Nothing Then
            frmActive.Hide()
        End If
    End Sub

    Public Sub SetDialog(frmOwner As Form, dlgTarget As Form)

        ' The dialog is pushed but not added to the panel, so it opens as its own window owned by
        ' frmOwner.
        dlgTarget.Owner = frmOwner
        Call AddHistory(dlgTarget)
        m_stkFormStack.Push(dlgTarget)
        RaiseEvent DialogSet(Me, New EventArgs)
        ' ShowDialog blocks until the dialog closes, so the pop that follows removes this dialog
        ' only if nothing else was pushed meanwhile.
        dlgTarget.ShowDialog()
        UnsetActiveDialog()

    End Sub

    Public Sub UnsetActiveDialog()
        Dim frmActive As Form = GetActiveForm()
        If frmActive IsNot Nothing Then
            ' Pops whatever is on top without checking that it is the dialog.
            m_stkFormStack.Pop()
        End If
    End Sub

    Protected Sub AddHistory(dlg As Form)
        History.Add(dlg.Name)
    End Sub

    Public Sub BackToTop()

        ' Runs only with two or more forms and pops until the bottom form alone remains, so three
        ' stacked forms lose the top two, which are disposed while the first is re-shown.
        If m_stkFormStack.Count > 1 Then
            Dim frm As Form = Nothing
            While m_stkFormStack.Count >= 2
                frm = m_stkFormStack.Pop
                pnlFormContainer.Controls.Remove(frm)
                frm.Dispose()
                frm = m_stkFormStack.Peek
            End While
            frm.Visible = True
        End If


    End Sub

    Public Sub BackToPrevious()

        ' The bottom form is never popped, so going back from the first screen does nothing.
        If m_stkFormStack.Count > 1 Then
            Dim frm = m_stkFormStack.Pop
            pnlFormContainer.Controls.Remove(frm)
            frm.Close()
            frm = m_stkFormStack.Peek
            frm.Visible = True
        End If

    End Sub

    Public Sub CloseForm(frmTarget As Form)

        Dim bIsContained As Boolean = False
        ' The filter keeps every form except frmTarget and records whether frmTarget was there;
        ' frmTarget is closed even when it was not on the stack.
        Dim frms = m_stkFormStack.Where(Function(frm As Form) As Boolean
                                            If frm Is frmTarget Then
                                                bIsContained = True
                                                Return False
                                            Else
                                                Return True
                                            End If
                                        End Function).ToArray
        ' The filtered array is top first, and the Stack constructor pushes in order, so reversing
        ' it keeps the original top on top.
        m_stkFormStack = New Stack(Of Form)(frms.Reverse)
        If bIsContained Then
            ' ターゲットフォームがスタックに存在していた場合、コンテナから除去する
            pnlFormContainer.Controls.Remove(frmTarget)
        End If
        frmTarget.Close()

    End Sub

    Public Sub CloseFormForException(frmTarget As Form)

        ' A lone form on the stack is never closed here.
        If m_stkFormStack.Count > 1 Then
            Dim arrForms = m_stkFormStack.ToArray
            Dim nCnt As Integer = 0
            Dim bIsContained As Boolean = False
            ' nCnt counts the forms from the top down to and including frmTarget: with A under B
            ' under C and target B, the array is C, B, A and nCnt is 2, so C and B are closed and
            ' A is shown.
            For i = 0 To UBound(arrForms)
                nCnt += 1
                If arrForms(i) Is frmTarget Then
                    bIsContained = True
                    Exit For
                End If
            Next
            If bIsContained Then
                Dim frm As Form = Nothing
                For i = 1 To nCnt
                    frm = m_stkFormStack.Pop
                    pnlFormContainer.Controls.Remove(frm)
                    frm.Close()
                Next
                If m_stkFormStack.Count > 0 Then
                    frm = m_stkFormStack.Peek
                    frm.Visible = True
                End If
            End If
        End If

    End Sub

    Public Sub Clear()
        m_stkFormStack.Clear()
        pnlFormContainer.Controls.Clear()
    End Sub

    ''' <summary>
    ''' Empties the stack and panel, hides the form referenced by c_frmParent and shows its start
    ''' form again.
    ''' </summary>
    Public Sub Restart()
        Me.Clear()
        c_frmParent.Hide()
        c_frmParent.m_frmStart.Show()
    End Sub

    Public Sub RaiseAppExitEvent()

        RaiseEvent ApplicationExit(Me, New EventArgs)

    End Sub

    Public Function GetActiveForm() As Form

        Dim frm As Form
        If m_stkFormStack.Count > 0 Then
            frm = m_stkFormStack.Peek()
        Else
            frm = Nothing
        End If
        Return frm

    End Function

#End Region

#Region "親フォームイベント"

    Private Sub AddExceptionInfo(ByVal ex As Exception)
        ' Tags the exception with this form's name before it is reported.
        ex.Data.Add("例外発生元", Me.Name)
    End Sub

    Private Sub FrmParent_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Me.Location = New Point(0, 0)
            Me.AutoScroll = True
            Me.ShowIcon = True
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            RaiseAppExitEvent()
        End Try
    End Sub

    Private Sub FrmParent_FormClosing(sender As Object,
                                      e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Closing is always cancelled, so only the logout flow or ApplicationExit can end the
            ' application; while loading, the request is simply ignored.
            e.Cancel = True
            If FrmLoading.IsLoading Then
                Exit Sub
            End If
            ClientModules.AskAndExecLogout()
        Catch ex As Exception
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            RaiseAppExitEvent()
        End Try

    End Sub

    Private Sub tsiMenuItemBackToTop_Click(sender As Object, e As EventArgs) Handles tsiMenuItemBackToTop.Click

        Try
            Dim strMsg As String
            ' IsEditing only chooses the confirmation text; BackToTop runs only if the user
            ' agrees.
            If IsEditing Then
                strMsg = My.Resources.CM_C_BackToTopEditing
            Else
                strMsg = My.Resources.CM_C_BackToTop
            End If
            If ClientModules.AskMsgBox(strMsg) Then
                BackToTop()
            End If
        Catch ex As Exception
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            RaiseAppExitEvent()
        End Try

    End Sub

    Private Sub tsiMenuItemLogOut_Click(sender As Object, e As EventArgs) Handles tsiMenuItemLogOut.Click

        ClientModules.AskAndExecLogout()

    End Sub

    Private Sub tsiMenuItemQuit_Click(sender As Object, e As EventArgs) Handles tsiMenuItemQuit.Click

        If ClientModules.AskQuit() Then
            RaiseAppExitEvent()
        End If

    End Sub

    Private Sub tsiMenuItemUseHelp_Click(sender As Object, e As EventArgs) Handles tsiMenuItemUseHelp.Click

    End Sub

    Private Sub tsiMenuItemMasterHelp_Click(sender As Object, e As EventArgs) Handles tsiMenuItemMasterHelp.Click

    End Sub

    Private Sub tsiMenuItemVersion_Click(sender As Object, e As EventArgs) Handles tsiMenuItemVersion.Click

        Try
            ' Using disposes the dialog after it closes; an error here is reported without raising
            ' ApplicationExit.
            Using dlgVer As New DlgVersion
                dlgVer.ShowDialog(Me)
            End Using
        Catch ex As Exception
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
        End Try

    End Sub

    Private Sub tsiMenuItemPrintSetting_Click(sender As Object, e As EventArgs) Handles tsiMenuItemPrintSetting.Click

    End Sub

    Private Sub tsiMenuItemPageSetting_Click(sender As Object, e As EventArgs) Handles tsiMenuItemPageSetting.Click

    End Sub

    ' 追加コードポイント-----------------------------

    ''' <summary>
    ''' メニューバーに表示フォームショートカットメニューを追加する
    ''' </summary>
    ''' <param name="frm">ショートカットにするフォーム</param>
    ''' <param name="strMenu">メニュー表示テキスト</param>
    Public Sub AddShowFormMenu(frm As Form, strMenu As String)

        Dim tsi As New ToolStripMenuItem
        tsi.Text = strMenu
        AddHandler tsi.Click,
            Sub()
                frm.Show()
                ' Setting TopMost on and straight off brings the form to the front without leaving
                ' it pinned above other windows.
                frm.TopMost = True
                frm.TopMost = False
            End Sub
        c_frmParent.mspMenuStrip.Items.Add(tsi)

    End Sub

#End Region

    Private Sub FrmParent_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    ''' <summary>
    ''' DockFill True fills the panel borderless; False shows a centred fixed dialog without
    ''' minimize or maximize boxes.
    ''' </summary>
    Public Class ClsFormSetting
        Public Property DockFill As Boolean

        Public Sub New(bDockFill As Boolean)
            DockFill = bDockFill
        End Sub
    End Class

End Class
