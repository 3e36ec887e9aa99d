' Adds vertical border lines to ActiveReports section reports. For each given control it creates a
' zero-width Line along the control's left edge that spans the control's height, and the two
' overloads add these lines to the report's Detail section. Line names combine a prefix, a Shared
' counter and the control's index within the call.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class ClsReportManager

    ''' <summary>
    ''' The counter is incremented once per line and never reset, so names stay distinct across
    ''' calls. If a first call makes 3 lines, the next call's first line is "shpDetailLine_4_L_0".
    ''' </summary>
    Private Shared m_nGenerateCnt As Integer = 0

    Public Shared Sub GenerateReportDetailBorders(ByVal srp As SectionReport,
                                                  ByVal ctlLst As List(Of ARControl),
                                                  ByVal clr As Color,
                                                  ByVal objLineStyle As LineStyle)

        ' The section is looked up by name, so the report must contain a section named Detail.
        Dim detail As Detail = srp.Sections("Detail")
        Dim lnLst() As Line

        lnLst = GenerateReportBorders("shpDetailLine", ctlLst, clr, objLineStyle)
        detail.Controls.AddRange(lnLst)

    End Sub

    Public Shared Sub GenerateReportDetailBorders(ByVal srp As SectionReport,
                                                  ByVal clr As Color,
                                                  ByVal objLineStyle As LineStyle)

        Dim detail As Detail = srp.Sections("Detail")
        Dim ctlLst As New List(Of ARControl)
        Dim lnLst() As Line

        ' The existing controls are copied first, so the lines added below are not given borders
        ' themselves.
        For Each ctl In detail.Controls
            ctlLst.Add(ctl)
        Next

        lnLst = GenerateReportBorders("shpDetailLine", ctlLst, clr, objLineStyle)
        detail.Controls.AddRange(lnLst)

    End Sub

    ''' <summary>
    ''' レポートのボーダー線を作成するサブルーチン
    ''' </summary>
    ''' <param name="strNamePrefix"></param>
    ''' <param name="ctlLst"></param>
    ''' <param name="clr"></param>
    ''' <param name="objLineStyle"></param>
    ''' <remarks></remarks>
    Public Shared Function GenerateReportBorders(ByVal strNamePrefix As String,
                                                 ByVal ctlLst As List(Of ARControl),
                                                 ByVal clr As Color,
                                                 ByVal objLineStyle As LineStyle) As Line()

        Dim lnLst As New List(Of Line)

        For i As Integer = 0 To ctlLst.Count - 1
            Dim ctl As ARControl = ctlLst(i)
            m_nGenerateCnt += 1

            Dim strNm = strNamePrefix & "_" & m_nGenerateCnt & "_L_" & i

            Dim ln As New Line
            '' lineを定義
            ln.Name = strNm
            ' AnchorBottom lets the line stretch with the section when the section grows at run
            ' time.
            ln.AnchorBottom = True
            ln.LineWeight = 1

            ln.LineColor = clr
            ln.LineStyle = objLineStyle

            ln.Left = ctl.Left
            ln.Top = ctl.Top
            ln.Width = 0
            ln.Height = ctl.Height

            ' X1 equals X2, so each line is vertical at the control's left edge. Only left edges
            ' are drawn; no line is made for a control's right edge.
            ln.X1 = ctl.Left
            ln.X2 = ctl.Left
            ln.Y1 = ctl.Top
            ln.Y2 = ctl.Top + ctl.Height

            lnLst.Add(ln)
        Next

        Return lnLst.ToArray

    End Function

End Class
