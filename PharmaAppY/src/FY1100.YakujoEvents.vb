' Event handlers for the list screen. The date changer, the add and edit buttons and the closing
' of a child form each end by awaiting LoadAndDispAsync to refresh the list. Add and edit open
' DY1201 as a dialog and reload only when it reports isUpdate. Every handler sends any exception
' to AddExceptionInfo and OutputException, then closes this form through the parent.
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports GrapeCity.ActiveReports
Imports Newtonsoft.Json

Partial Public Class FY1100
    Inherits System.Windows.Forms.Form

#Region "コントロールイベント"

#Region " << 日付切替ボタン押下時 >> "

    Private Async Sub uscDateChanger1_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles uscDateChanger1.PrevButtonClick, uscDateChanger1.NextButtonClick, uscDateChanger1.EnterKeyPress

        Try
            ChangeWaitCursor(Me)

            '対象年月を再設定する
            m_strTaisyoDate = uscDateChanger1.CurrentDate.ToString("yyyyMMdd")

            Await LoadAndDispAsync()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        Finally
            ' Runs even when the reload throws, so the wait cursor never stays on.
            ChangeDefaultCursor(Me)
        End Try

    End Sub

#End Region

#Region "▼薬助成モノの追加"

    Private Async Sub btnYakujoAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnYakujoAdd.Click

        Try

            ' Only the target date is passed here, unlike the edit path, which also identifies an
            ' existing row.
            Dim form As New DY1201(m_strTaisyoDate)
            c_frmParent.SetDialog(Me, form)

            If form.isUpdate = True Then
                Await LoadAndDispAsync()
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

#End Region

#Region "▼薬助成モノの変更"
    Private Async Sub btnYakujoEdit_Click(sender As Object, e As EventArgs)

        Try
            Dim objCell As GrapeCity.Win.Containers.CellPosition = Nothing
            ' The clicked button's grid cell gives its row, and the same row's labels are found by
            ' name plus row number, so row 3 reads "lblRiyousyaCd3".
            objCell = m_objIchiranMgr.GetCellPosition(CType(sender, Control))
            Dim row As Integer = 0
            row = objCell.Row
            Dim riyousyaCd As String = gccTblIchiran.Controls.Item("lblRiyousyaCd" & row).Text
            Dim shisetsuCd As String = gccTblIchiran.Controls.Item("lblShisetsuCd" & row).Text
            Dim yakujousyoNo As String = gccTblIchiran.Controls.Item("lblYakujousyoNo" & row).Text
            Dim riyousyaName As String = gccTblIchiran.Controls.Item("lblRiyousyaName" & row).Text

            ' The facility code comes before the user code here, the reverse of the order they
            ' were read above.
            Dim form As New DY1201(shisetsuCd, riyousyaCd, m_strTaisyoDate, yakujousyoNo)
            c_frmParent.SetDialog(Me, form)

            If form.isUpdate = True Then
                Await LoadAndDispAsync()
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub
#End Region

#End Region

#Region "共通イベント"

    ''' <summary>
    ''' 子画面の戻り値処理
    ''' </summary>
    ''' <param name="sender">呼び出し元画面</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks>子画面の戻り値を受け、処理を行います</remarks>
    Private Async Sub ChildForm_Closed(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' The form is shown again before the reload, so the refreshed list appears once the
            ' child form has closed.
            Me.Show()
            Await LoadAndDispAsync()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

#End Region

End Class
