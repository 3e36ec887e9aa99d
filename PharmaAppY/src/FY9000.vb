''' <summary>
''' Navigation form. The back button returns to the previous form. The login-info button opens
''' FY9020 only for admin-level operators; other levels get a no-permission message and nothing else
''' changes. Both buttons report exceptions and then close the form.
''' </summary>
Public Class FY9000
    ''' <summary>
    ''' Empty, so exceptions reach OutputException with no extra information attached.
    ''' </summary>
    Private Sub AddExceptionInfo(ByVal ex As System.Exception)
    End Sub

    Private Sub FY9000_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        Try
            c_frmParent.BackToPrevious()

        Catch ex As Exception
            Me.AddExceptionInfo(ex)
            PharmaLibClient.ClientModules.OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    Private Sub btnLoginInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnLoginInfo.Click
        Try
            If c_stuOperator.nAccessLevel <> PharmaLibClient.ClientDefines.enuAccessLevel.admin Then
                PharmaLibClient.ClientModules.CustomMsgBox(My.Resources.CM_W_NoPermission)
                Exit Sub
            End If

            '一旦アクティブフォームを解除
            c_frmParent.UnsetActiveForm()

            Dim frmSetting As New PharmaLibClient.FrmParent.ClsFormSetting(True)
            c_frmParent.SetForm(New FY9020, frmSetting)
        Catch ex As Exception
            Me.AddExceptionInfo(ex)
            PharmaLibClient.ClientModules.OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub
End Class
