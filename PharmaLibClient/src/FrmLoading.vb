' Shows one shared loading window centered over a form and disables that form until EndLoading.
' Both methods share the two shared fields, so starts do not stack and one EndLoading undoes them.
Imports PharmaLibUtility

Public Class FrmLoading

    '========================================================================================
    '= 変数宣言
    '========================================================================================
    Private Shared m_frmOwner As Form
    Private Shared m_frmLoading As Form

    '''-------------------------------------------
    '''<summary>ローディング中であるか否か判定</summary>
    '''-------------------------------------------
    Public Shared Function IsLoading() As Boolean

        If m_frmLoading Is Nothing Then
            Return False
        Else
            Return True
        End If

    End Function

    '''-------------------------------------------
    '''<summary>ローディング開始処理</summary>
    '''-------------------------------------------
    Public Shared Sub StartLoading(ByVal frmOwner As Form)

        ' A call while already loading does nothing, so a second owner is neither disabled nor
        ' remembered.
        If Not IsLoading() Then
            frmOwner.Enabled = False

            m_frmOwner = frmOwner
            m_frmLoading = New FrmLoading

            ' When the owner is the parent's active form, the loader centers on the parent; parent
            ' Left 100, Width 800 and loader Width 200 give Left 400.
            If PharmaLibUtility.ControlModule.IsExistForm(ClientDefines.c_frmParent) AndAlso ClientDefines.c_frmParent.GetActiveForm Is frmOwner Then
                m_frmLoading.Left = ClientDefines.c_frmParent.Left + ClientDefines.c_frmParent.Width / 2 - m_frmLoading.Width / 2
                m_frmLoading.Top = ClientDefines.c_frmParent.Top + ClientDefines.c_frmParent.Height / 2 - m_frmLoading.Height / 2
            Else
                m_frmLoading.Left = frmOwner.Left + frmOwner.Width / 2 - m_frmLoading.Width / 2
                m_frmLoading.Top = frmOwner.Top + frmOwner.Height / 2 - m_frmLoading.Height / 2
            End If

            m_frmLoading.Show()
            m_frmLoading.TopMost = True
        End If

    End Sub

    '''-------------------------------------------
    '''<summary>ローディング終了処理</summary>
    '''-------------------------------------------
    Public Shared Sub EndLoading()

        If IsLoading() Then
            m_frmLoading.Close()
            m_frmLoading = Nothing
        End If

        ' The owner field is never cleared, so each later EndLoading re-enables the last owner
        ' even when nothing is loading.
        If m_frmOwner IsNot Nothing Then
            m_frmOwner.Enabled = True
        End If

    End Sub

    Private Sub timTimeOut_Tick(sender As Object, e As EventArgs) Handles timTimeOut.Tick

    End Sub

    Private Sub FrmLoading_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The timeout timer runs only while this form is open, and FormClosed stops it.
        timTimeOut.Start()
    End Sub

    Private Sub FrmLoading_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        timTimeOut.Stop()
    End Sub
End Class
