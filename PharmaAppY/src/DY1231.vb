' Dialog form that shows a caller-supplied list of StuSyunoInfoData records in the dgvYakujo grid.
' The constructor stores a user code, a target date and the list. The Load handler binds the list
' to the grid. The close button, and any failure during Load, close the form. FormClosed then
' passes its event arguments to ClientModules.UnsetDialog.
Imports System.Windows.Forms
Imports PharmaLibClient
Imports PharmaLibGlobal
Public Class DY1231
    ''' <summary>TT処方箋収納日情報</summary>
    Private m_dtbTT_処方箋収納日情報 As List(Of StuSyunoInfoData)

    Private m_strTaisyoDate As String

    Private m_strRiyousyaCD As String

#Region "フォームイベント"
    ''' <summary>
    ''' コード指定コンストラクタ
    ''' </summary>
    ''' <param name="strRiyousyaCD">利用者コード</param>
    ''' <param name="strTaisyoDate">対象日付</param>
    ''' <param name="dtbTT_処方箋収納日情報">TT処方箋収納日情報</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal strRiyousyaCD As String, _
                   ByVal strTaisyoDate As String, _
                   ByVal dtbTT_処方箋収納日情報 As List(Of StuSyunoInfoData))

        ' Any constructor failure is recorded with AddCtorExceptionInfo and rethrown, so the
        ' caller never receives a half-built dialog.
        Try

            ' この呼び出しは、フォーム デザイナで必要です。
            InitializeComponent()

            m_strRiyousyaCD = strRiyousyaCD
            m_strTaisyoDate = strTaisyoDate
            m_dtbTT_処方箋収納日情報 = dtbTT_処方箋収納日情報

        Catch ex As Exception
            AddCtorExceptionInfo(ex, Me)
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' 例外発生時に例外情報をメッセージコントロールに追加します。
    ''' </summary>
    ''' <param name="ex">例外情報</param>
    ''' <remarks></remarks>
    Private Sub AddExceptionInfo(ByVal ex As Exception)
    End Sub

    ''' <summary>
    ''' Loadイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DY1231_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            '-------------------------------------------------------------------------------
            ' 初期表示
            Me.dgvYakujo.AutoGenerateColumns = False
            Me.dgvYakujo.DataSource = Me.m_dtbTT_処方箋収納日情報

        Catch ex As Exception
            ' A binding failure is reported and the dialog closes instead of staying open with an
            ' empty grid.
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' FormClosedイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DY1231_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClientModules.UnsetDialog(e)
    End Sub
#End Region

#Region "ボタンイベント"
    ''' <summary>
    ''' 閉じるボタンイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Close runs inside Try so a failure in closing takes the same report-and-close path as
        ' Load.
        Try
            Me.Close()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
#End Region

End Class
