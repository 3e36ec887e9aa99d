' Loads, saves and deletes this form's list data without freezing the window: each Async method
' shows the loading indicator, runs the data work through Task.Run, then returns to the UI thread
' to update controls. PostDataAsync copies control values into the data table first, commits, sets
' m_ReloadFlg and then reloads through LoadAndDispDgvAsync. Failures in these methods hide the
' indicator and are rethrown wrapped, so callers must catch them.
Option Strict On
Option Explicit On

Imports PharmaAppY.PrintOut.DY502Print
Imports GrapeCity.Win.Editors
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility.CommonUtility

Imports System.Windows.Forms

Partial Public Class DY1201
    Inherits System.Windows.Forms.Form

    Private Sub btnSyunoRireki_Click(sender As Object, e As EventArgs) Handles btnSyunoRireki.Click
        Try

            ' Passes this form's m_strRiyousyaCD, m_strTaisyoDate and m_stuLstSyunoInfoData to a
            ' new DY1231, which c_frmParent.SetDialog then shows.
            Dim frmSyunoInfo As New DY1231(m_strRiyousyaCD, m_strTaisyoDate, m_stuLstSyunoInfoData)
            c_frmParent.SetDialog(Me, frmSyunoInfo)
        Catch ex As Exception
            ' Unlike the Async methods, this handler reports the error itself and then closes the
            ' form.
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    Private Sub chkTeiki26_CheckedChanged(sender As Object, e As EventArgs) Handles chkTeiki26.CheckedChanged

    End Sub

    ''' <summary>一覧表示（データグリッドビュー）</summary>
    Private Overloads Async Function LoadAndDispDgvAsync() As Task

        Try

            ShowLoading(Me)

            ' Only the loading runs off the UI thread; the grid and combobox steps below run after
            ' the await resumes on the UI thread.
            Await Task.Run(AddressOf LoadIchiranRecAfterMakeDataTable)

            'データグリッドビュークリア（背景色が残るため）
            ClearDataForGcNumber(0)

            'データグリッドビュー生成
            MakeIchiranDataFromDataTable(False)

            '抽出条件設定
            MakeComboboxData()

            '一覧データ設定
            SetIchiranControlDataFromDataTable(0)

            ' The row count decides the edit state: with zero rows, GcChkSub1 is unchecked as well
            ' as disabled, and btnSyunoRireki is hidden.
            If Me.m_dtbDispSyohou.Rows.Count > 0 Then
                '薬情書が存在しているときコントロールの制御
                SetControlEnable(True)
                Me.dgvYakujo.Enabled = True
                Me.tbxYakuzaishi.Enabled = True
            Else

                GcChkSub1.Checked = False
                GcChkSub1.Enabled = False
                Me.tbxYakuzaishi.Enabled = False

                '存在していないときコントロールの制御
                SetControlEnable(False)
                Me.dgvYakujo.Enabled = False
                gbxFukuyo.Enabled = False
                gccNumNissu.Enabled = False
                GtbNissu.Enabled = False
                GccChkSyuno.Enabled = False
                btnSyunoRireki.Visible = False
            End If

            'データグリッドビュー動作設定
            SelectDatagridViewRow()

            HideLoading(Me)
        Catch ex As Exception
            ' HideLoading is repeated here so the indicator is removed whichever step fails.
            HideLoading(Me)
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

    ''' <summary>登録ボタン処理</summary>
    Public Async Function PostDataAsync() As Task

        Try

            ' Control values are copied to the table on the UI thread, before the background
            ' commit, because WinForms controls should only be read from the UI thread.
            ShowLoading(Me)

            'コントローラデータをデータテーブルへ転記
            ControlDataToDataTable()

            'データを更新する
            Await Task.Run(AddressOf CommitByWebApi)

            HideLoading(Me)

            CustomMsgBox(My.Resources.CM_I_Saved)

            'リロード要求
            m_ReloadFlg = True

            '一覧再検索（登録後再表示）
            Await LoadAndDispDgvAsync()

        Catch ex As Exception
            HideLoading(Me)
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try

    End Function

    ''' <summary>削除処理</summary>
    Public Async Function DeleteDataAsync() As Task

        Try

            ShowLoading(Me)
            ' No reload follows the delete here, unlike PostDataAsync, so refreshing the list is
            ' left to the caller.
            Await Task.Run(AddressOf DeleteSelRec)
            HideLoading(Me)

            CustomMsgBox(My.Resources.CM_I_Deleted)

        Catch ex As Exception

            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "薬情書データ削除"), ex)

        End Try

    End Function

    ''' <summary>削除処理</summary>
    Public Async Function DeleteWithTranDataAsync() As Task

        Try

            ShowLoading(Me)
            ' Same steps and messages as DeleteDataAsync.
            Await Task.Run(AddressOf DeleteSelRec)
            HideLoading(Me)

            CustomMsgBox(My.Resources.CM_I_Deleted)

        Catch ex As Exception

            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "薬情書データ削除"), ex)

        End Try

    End Function

End Class
