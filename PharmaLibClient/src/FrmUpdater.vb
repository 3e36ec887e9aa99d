' Update prompt form: it shows the installed version passed to the constructor and the new
' version, date and description read from ClsUpdater. The user can run the update, exit, or
' continue to the stored form. Closing this form calls ExitApplication unless the continue path
' set the ignore flag first. Every handler sends exceptions to OutputException and then calls
' ExitApplication.
Option Explicit On

Imports PharmaLibGlobal.UpdaterConst
Imports PharmaLibUtility
Public Class FrmUpdater
    ''' <summary>
    ''' Form shown instead of updating. It is held from construction until the continue button uses
    ''' it.
    ''' </summary>
    Private m_frm0010 As Form

    ''' <summary>
    ''' Only btnStartForDebug_Click sets this, so the Closed handler skips ExitApplication when
    ''' control passes to m_frm0010.
    ''' </summary>
    Private m_bIgnoreExitApp As Boolean = False

    Public Sub New(ByVal strInstalledVer As String, ByVal frm0010 As Form)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        m_frm0010 = frm0010
        lblOldVer.Text = strInstalledVer
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    Private Sub AddExceptionInfo(ex As System.Exception)
    End Sub
    Private Sub FrmUpdater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblMessage.Text = "新しいバージョンのファーマボードが存在します。" & vbCrLf _
                    & "アップデート後にご使用になれます。"
            lblNewVer.Text = ClsUpdater.UpdateVersion
            lblNewUpdateDate.Text = ClsUpdater.UpdateDate
            gccTbxNewDescription.Text = ClsUpdater.UpdateDescription

        Catch ex As System.Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ExitApplication()
        End Try
    End Sub

    Private Sub FrmUpdater_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            If Not m_bIgnoreExitApp Then
                ExitApplication()
            End If
        Catch ex As System.Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ExitApplication()
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ExitApplication()
        Catch ex As System.Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ExitApplication()
        End Try
    End Sub
    Private Sub btnStartForDebug_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStartForDebug.Click
        Try
            ' Must be set before Me.Close(), because closing raises the Closed handler, which
            ' reads this flag.
            m_bIgnoreExitApp = True
            m_frm0010.Show()
            Me.Close()
        Catch ex As System.Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ExitApplication()
        End Try
    End Sub

    Private Async Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            lblMessage.Text = "アップデート実行中・・・"
            ShowLoading(Me)
            ' The update runs on a thread-pool thread so the UI thread stays free while the
            ' loading indicator shows. A failure is rethrown at the Await, which skips HideLoading
            ' and goes to the Catch.
            Await Task.Run(Sub() ClsUpdater.ExecuteUpdate())
            HideLoading(Me)
            ExitApplication()
        Catch ex As System.Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ExitApplication()
        End Try
    End Sub

End Class
