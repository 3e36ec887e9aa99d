' A menu screen: on load it asks a login-check API for a name for today's date and the current
' operator, stores that name in the shared ClientDefines field and shows it beside the system
' name. Its buttons log out, quit after confirmation, or hand the parent form a new screen to show
' in place of this one. Each handler catches its own exceptions and sends them through the same
' three steps: AddExceptionInfo, OutputException, then closing this form through the parent.
Option Explicit On

Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibClient.FrmParent

Public Class FY0020

    '=====================================================================
    'AddExceptionInfo
    '例外対応処理
    '
    'Parameters: ex - 例外オブジェクト
    '=====================================================================
    Private Sub AddExceptionInfo(ex As Exception)
    End Sub

    Private Sub FY0020_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Dim clsCheckLogin As New ClsCheckLogin(ClientDefines.c_strApiBaseUrl)
            ' Starts empty and is passed to GetChozaiyakkyokuName, and whatever it holds
            ' afterwards is what gets stored and shown.
            Dim KikanName As String = ""
            Dim APIKey As New StuApiKeyInfo With {
                    .ID = ClientDefines.c_strAccessID,
                    .PASSWORD = ClientDefines.c_strAccessPass}

            ' The date goes as eight digits, year then month then day, taken from the local clock
            ' at load time.
            clsCheckLogin.GetChozaiyakkyokuName(Format(Now, "yyyyMMdd"), ClientDefines.c_stuOperator.strAccountID, APIKey, KikanName)

            ' Kept in the shared ClientDefines field as well as on the label, so the name outlives
            ' this form.
            ClientDefines.c_strKikanName = KikanName

            lblShisetuName.Text = KikanName
            lblTitle.Text = ClientDefines.c_strSystemName

            btnVital.Focus()

        Catch ex As Exception

            ' This order logs first and only then closes the form, so a failed load never leaves a
            ' half-filled menu open.
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)

        End Try
    End Sub

    Private Sub btnLogOut_Click(sender As Object, e As EventArgs) Handles btnLogOut.Click
        'ログアウト
        ClientModules.AskAndExecLogout()
    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        Try

            ' Only a True answer from AskQuit exits; otherwise the menu simply stays open.
            If ClientModules.AskQuit Then

                'システム終了
                ClientModules.ExitApplication()

            End If

        Catch ex As Exception

            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)

        End Try
    End Sub

    Private Sub btnVital_Click(sender As Object, e As EventArgs) Handles btnVital.Click

        Try

            ' The current active form is released before SetForm installs the new screen.
            ClientDefines.c_frmParent.UnsetActiveForm()
            ' The FY2100 and FY1100 screens get a ClsFormSetting built with True, while FY9000 and
            ' FY0030 get one built with False.
            Dim setting As New ClsFormSetting(True)
            ClientDefines.c_frmParent.SetForm(New FY2100(), setting)

        Catch ex As Exception

            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    Private Sub btnFukuyaku_Click(sender As Object, e As EventArgs) Handles btnFukuyaku.Click

        Try

            ClientDefines.c_frmParent.UnsetActiveForm()
            Dim setting As New ClsFormSetting(True)
            ClientDefines.c_frmParent.SetForm(New FY1100(), setting)

        Catch ex As Exception

            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    Private Sub btnMaster_Click(sender As Object, e As EventArgs) Handles btnMaster.Click

        Try

            ClientDefines.c_frmParent.UnsetActiveForm()


            Dim setting As New ClsFormSetting(False)
            ClientDefines.c_frmParent.SetForm(New FY9000(), setting)

        Catch ex As Exception

            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    Private Sub btnAccount_Click(sender As Object, e As EventArgs) Handles btnAccount.Click

        Try

            ClientDefines.c_frmParent.UnsetActiveForm()


            Dim setting As New ClsFormSetting(False)
            ClientDefines.c_frmParent.SetForm(New FY0030(), setting)

        Catch ex As Exception

            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)

        End Try


    End Sub
End Class
