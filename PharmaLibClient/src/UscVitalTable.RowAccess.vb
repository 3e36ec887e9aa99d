' Lets callers read, write and clear each row's title, unit and value by a row index into three
' parallel control arrays, and clear whole columns at once. Values are written through
' ConvForGcNumber but read back from the editor's Text. The start button stamps the current time,
' switches the table to Editing, wires the memo character counter and focuses the first value.
' Side buttons clear their own number editor, and failed validation selects the entry.
Imports PharmaLibUtility

Partial Public Class UscVitalTable
    Inherits System.Windows.Forms.UserControl

#Region "Declaration"
    Public Enum EnmTableState
        Editing = 0
        EditSwichable = 1
        NotEditable = 2
    End Enum
#End Region

#Region "Method"
    ''' <summary>
    ''' The same nIdx picks the row in the title, unit and value arrays, and an out-of-range index
    ''' throws.
    ''' </summary>
    Public Sub SetRowTitleByRowIdx(nIdx As Integer, strRowTitle As String)
        m_ctlArrRowTitle(nIdx).Text = strRowTitle
    End Sub

    Public Function GetUnitByRowIdx(nIdx As Integer) As String
        GetUnitByRowIdx = m_ctlArrUnit(nIdx).Text
    End Function

    Public Sub SetUnitByRowIdx(nIdx As Integer, strUnit As String)
        m_ctlArrUnit(nIdx).Text = strUnit
    End Sub

    Public Function GetValByRowIdx(nIdx As Integer) As String
        GetValByRowIdx = m_ctlArrVal(nIdx).Text
    End Function

    Public Sub SetValByRowIdx(nIdx As Integer, strVal As String)
        ' This setter writes Value through ConvForGcNumber, while GetValByRowIdx reads Text, so a
        ' round trip passes through the editor's display text.
        m_ctlArrVal(nIdx).Value = ConvForGcNumber(strVal)
    End Sub

    Public Sub ClearValByRowIdx(nIdx As Integer)
        m_ctlArrVal(nIdx).Value = Nothing
    End Sub

    Public Sub ClearAllRowTitle()
        For Each c In m_ctlArrRowTitle
            c.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Beyond the row values, this also resets the start time and the memo with its counter.
    ''' </summary>
    Public Sub ClearAllVal()
        gccTimeStart.Value = Nothing
        For Each c In m_ctlArrVal
            c.Value = Nothing
        Next
        gccTbxMemo.Text = ""
        gccLblMemoCnt.Text = ""
    End Sub

    Public Sub ClearAllUnit()
        For Each c In m_ctlArrUnit
            c.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Only SideButtons(0) is toggled, so each value editor needs at least one side button.
    ''' </summary>
    Public Sub SetValCtlSideBtnVisible(bVisible As Boolean)
        Dim btnState As GrapeCity.Win.Editors.ButtonVisibility
        btnState = If(bVisible, GrapeCity.Win.Editors.ButtonVisibility.ShowAlways, GrapeCity.Win.Editors.ButtonVisibility.NotShown)

        For Each c In m_ctlArrVal
            c.SideButtons(0).Visible = btnState
        Next
    End Sub
#End Region

#Region "Event"
    Private Sub gccSideBtnClear_Click(sender As Object, e As EventArgs) Handles gccSideBtnClear01.Click, SideButton1.Click, SideButton2.Click, SideButton3.Click, SideButton4.Click, SideButton5.Click, SideButton6.Click, SideButton7.Click, SideButton8.Click, SideButton9.Click
        ' Clearing the GcNumber that owns the clicked button lets one handler serve every row.
        CType(CType(sender, GrapeCity.Win.Editors.SideButton).Parent, GrapeCity.Win.Editors.GcNumber).Value = Nothing
    End Sub

    Private Sub gccBtnTimeStart_Click(sender As Object, e As EventArgs) Handles gccBtnTimeStart.Click
        Dim dtNow As DateTime
        Dim tsNow As TimeSpan

        ' InputBtnBeforeClick is raised before the state changes, and InputBtnClick is raised only
        ' after focus moves.
        RaiseEvent InputBtnBeforeClick(Me, New EventArgs)

        TableState = EnmTableState.Editing
        dtNow = Now
        ' Only hour, minute and second are kept, so 14:05:09.700 becomes 14:05:09.
        tsNow = New TimeSpan(dtNow.Hour, dtNow.Minute, dtNow.Second)
        gccTimeStart.Value = tsNow
        gccLblMemoCnt.Show()

        ' Removing before adding stops repeated clicks from stacking subscriptions, and the direct
        ' call refreshes the count for any existing memo text.
        RemoveHandler gccTbxMemo.TextChanged, AddressOf gccTbxMemo_TextChanged
        AddHandler gccTbxMemo.TextChanged, AddressOf gccTbxMemo_TextChanged
        gccTbxMemo_TextChanged(gccTbxMemo, New EventArgs)

        gccNumVal01.Focus()

        RaiseEvent InputBtnClick(Me, New EventArgs)
    End Sub

    Public Sub gccNumVal_Validating(ByVal sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gccNumVal01.Validating, gccNumVal02.Validating, gccNumVal03.Validating, gccNumVal04.Validating, gccNumVal05.Validating, gccNumVal06.Validating, gccNumVal07.Validating, gccNumVal08.Validating, gccNumVal09.Validating, gccNumVal10.Validating
        Dim gccNum = CType(sender, GrapeCity.Win.Editors.GcNumber)
        Dim items = Me.gccNumValidator.GetValidateItems(gccNum)
        For Each item In items
            ' Cancel is never set, so an invalid entry is only selected and focus can still leave.
            If item.IsValid = False Then
                gccNum.SelectAll()
            End If
        Next

    End Sub

    Private Sub gccTbxMemo_TextChanged(sender As Object, e As EventArgs)
        UpdateLblWordCnt(gccTbxMemo, gccLblMemoCnt)
    End Sub
#End Region

End Class
