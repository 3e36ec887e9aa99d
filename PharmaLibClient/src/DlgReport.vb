Public Class DlgReport
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="objSectionReport"></param>
    ''' <remarks></remarks>
    Sub New(ByVal objSectionReport As GrapeCity.ActiveReports.SectionReport)
        InitializeComponent()
        ' Must follow InitializeComponent, which creates Viewer1; the report is shown as passed,
        ' so the caller prepares it beforehand.
        Viewer1.LoadDocument(objSectionReport)
    End Sub

    ''' <summary>
    ''' レポートビュー フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DlgReportView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' レポートビュー フォームクローズ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DlgReport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosed fires whichever way the form is closed, after closing can no longer be
        ' cancelled.
        UnsetDialog(e)
    End Sub

End Class
