Option Strict Off
Option Explicit On
Option Infer On

Imports PharmaLibGlobal
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClsWebApi
''' <summary>
''' Login-user maintenance screen: loads users from the web API into m_dtbIchiran and binds them to
''' dgvMaster. Users are added or edited through DY9021 and deleted through the delete API, and the
''' grid is reloaded after each change while the last sort column and direction are kept.
''' </summary>
Public Class FY9020


#Region "Const Field"

    'API URL
    Private Const m_strCstApiUrlGetLoginUser As String = "AC9020/GetLoginUserInfo?Tdate={0}&SCode={1}"
    ''' <summary>
    ''' Like the list URL above, {0} takes today's date as yyyyMMdd and {1} takes c_strKikanCode,
    ''' matching the arrays the methods pass. MakeNewOpCDAsync reads Value2 from the first row of
    ''' the reply as the code for a new entry.
    ''' </summary>
    Private Const m_strCstApiUrlGetLoginUserMaxCD As String = "AC9020/GetLoginUserMaxCode?Tdate={0}&SCode={1}"
    ''' <summary>
    ''' {2} is the operator code being deleted (m_strDelOPCD) and {3} is the logged-in operator's
    ''' code from c_stuOperator, in the order DeleteSelRec passes them.
    ''' </summary>
    Private Const m_strCstApiUrlDelLoginUser As String = "AC9020/DeleteLoginUserInfo?Tdate={0}&SCode={1}&OPCode={2}&RegOPCode={3}"

#End Region

#Region "Field"

    'ログインユーザ情報
    Private m_stuLstLoginUser As List(Of StuLoginUserInfData)
    'DataGridView用データテーブル
    Private m_dtbIchiran As New DSetIchiran.FY9020DataTable
    ''' <summary>
    ''' Column to re-sort by after each reload. FY9020_Load sets it to the grid's column index 1,
    ''' and dgvMaster_Sorted replaces it whenever the grid is sorted.
    ''' </summary>
    Private m_objDgvColSort As DataGridViewColumn
    ''' <summary>
    ''' Direction paired with m_objDgvColSort. LoadAndDispAsync maps only Ascending and Descending;
    ''' any other value leaves its local at the enum default, which is Ascending.
    ''' </summary>
    Private m_objSortOrder As SortOrder
    '削除対象のオペレータコード
    Private m_strDelOPCD As String

#End Region

#Region "Event"

    ''' <summary>
    ''' Raised only after the first load in FY9020_Load succeeds and the grid has focus; if that
    ''' load throws, the form is closed instead and this never fires.
    ''' </summary>
    Public Event Loaded As EventHandler

#End Region

#Region "Method"

    '●●●各処理メソッド●●●

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     すべての結果をデータテーブルに格納 </summary>
    ''' -------------------------------------------------------------------------------------
    Friend Sub SetReadDataToDataTable()

        Dim drwIchiran As DSetIchiran.FY9020Row
        Try
            ' Appends one row per item without clearing first, so callers must empty m_dtbIchiran
            ' beforehand, as LoadAndDispAsync does. A Nothing list makes the loop throw, which is
            ' wrapped below.
            For Each stuLoginUser In m_stuLstLoginUser
                drwIchiran = m_dtbIchiran.Rows.Add()
                With drwIchiran
                    .No = CStr(stuLoginUser.No)
                    .ＵＩＤ = stuLoginUser.UserID
                    .ＯＰＣＤ = stuLoginUser.OPCD
                    ' The table holds the decrypted password. The grid masks it in
                    ' dgvMaster_CellFormatting, but ShowEditDlgAsync reads this value from the
                    ' cell and hands it to DY9021.
                    .ＰＡＳＳ = EncryptModule.DecryptPassword(stuLoginUser.Password)
                    .オペレータ氏名 = stuLoginUser.OpName
                    ' No and KengenLv go through CStr, so the table holds them as text; for
                    ' example, level 3 is stored as "3".
                    .権限レベル = CStr(stuLoginUser.KengenLv)
                    .使用可能フラグ = stuLoginUser.UseFlg
                    .ルート管理者フラグ = stuLoginUser.RootFlg
                    .備考 = stuLoginUser.Biko
                    ' Marks each added row unchanged, so after a load the table holds no pending
                    ' additions.
                    .AcceptChanges()
                End With
            Next

        Catch ex As Exception
            ' Wraps any failure with the step name and keeps the original as InnerException.
            ' Callers add their own wrap around this one.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "データテーブル作成"), ex)
        End Try

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     選択されたレコードを削除する</summary>
    ''' -------------------------------------------------------------------------------------
    Private Sub DeleteSelRec()

        ' Runs on a worker thread through DeleteDataAsync and takes no arguments. It reads
        ' m_strDelOPCD, which that method sets on the UI thread before starting the task.
        Dim strUrl As String
        Dim strTdate As String

        '抽出対象の日付
        strTdate = DateTime.Now.ToString("yyyyMMdd")

        'apiのURL
        strUrl = CreateApiUrl(m_strCstApiUrlDelLoginUser, {strTdate, c_strKikanCode, m_strDelOPCD, c_stuOperator.strOPCD})

        '削除(更新)実施
        DeleteData(strUrl)

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     例外が発生した時の処理を行います。</summary>
    ''' -------------------------------------------------------------------------------------
    Private Sub AddExceptionInfo(ByVal ex As Exception)

        '必要あれば、発生例外に保存情報を追加。

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     ログイン情報を取得し、DataGridViewへ表示を行います</summary>
    ''' -------------------------------------------------------------------------------------
    Private Async Function LoadAndDispAsync() As Task

        ' Empties the table and unbinds the grid before refetching, so stale rows are dropped and
        ' the grid is not bound while the table is refilled inside Task.Run.
        Try
            m_dtbIchiran.Clear()
            dgvMaster.DataSource = Nothing

            ' ShowLoading is paired with HideLoading on both exits: after the fetch on success,
            ' and in the Catch on failure.
            ShowLoading(Me)
            Dim strUrl As String
            Dim strTdate As String

            '抽出対象の日付
            strTdate = DateTime.Now.ToString("yyyyMMdd")

            'apiのURL
            strUrl = CreateApiUrl(m_strCstApiUrlGetLoginUser, {strTdate, c_strKikanCode})

            'ログインユーザ情報を取得する
            Await Task.Run(Sub()
                               '読込処理を行う 
                               m_stuLstLoginUser = PharmaLibClient.ClsWebApiOfT(Of StuLoginUserInfData).GetLstData(strUrl)

                               'データセットに読み込んだデータを設定
                               SetReadDataToDataTable()

                           End Sub)

            HideLoading(Me)

            'DataGridViewにデータセットのデータを表示
            dgvMaster.AutoGenerateColumns = False
            ' Binding happens only after the task completes, so the grid receives the fully
            ' populated table at once.
            dgvMaster.DataSource = m_dtbIchiran

            ' Reapplies the saved sort so a reload after add, edit or delete keeps the user's
            ' ordering. For example, if a column was sorted descending, dgvMaster_Sorted stored it
            ' and this re-sorts that column Descending.
            Dim srtDirect As ComponentModel.ListSortDirection
            If m_objSortOrder = SortOrder.Ascending Then
                srtDirect = ComponentModel.ListSortDirection.Ascending
            ElseIf m_objSortOrder = SortOrder.Descending Then
                srtDirect = ComponentModel.ListSortDirection.Descending
            End If
            dgvMaster.Sort(m_objDgvColSort, srtDirect)

        Catch ex As Exception
            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "ログイン情報の取得＆表示"), ex)

        End Try

    End Function

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     新規用のダイアログを表示する</summary> 
    ''' -------------------------------------------------------------------------------------
    Private Async Function ShowAddDlgAsync() As Task

        ' Fetches the next operator code before opening DY9021 in new mode. Only if the dialog
        ' saved does it reload and move the current row to that code.
        Dim strNewOPCD As String
        Try
            '新規コードを生成
            strNewOPCD = Await MakeNewOpCDAsync()

            'ダイアログ作成
            Dim dlg As New DY9021(strNewOPCD)

            'ダイアログ表示
            c_frmParent.SetDialog(Me, dlg)

            ' IsSaved is checked right after SetDialog returns; when it is false the grid is
            ' neither reloaded nor repositioned.
            If dlg.IsSaved Then
                '登録（更新）されていたら再検索！
                Await LoadAndDispAsync()

                '新規のコードにカレントをセットする
                SetDgvCurrentRow(dgvMaster, 1, strNewOPCD)
            End If

        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "新規用ダイアログ表示"), ex)

        End Try



    End Function

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     編集用のダイアログを表示する</summary> 
    ''' -------------------------------------------------------------------------------------
    Private Async Function ShowEditDlgAsync() As Task

        ' Seeds the dialog from the current grid row's cells rather than refetching, so DY9021
        ' starts from the values of the last load.
        Dim strOPCD As String
        Try

            '選択行がなければなにもしない
            If dgvMaster.CurrentRow Is Nothing Then
                CustomMsgBox(My.Resources.Resources.CM_W_TargetRecordNotSelected)
                ' With no current row, the user is warned and nothing else happens.
                Return
            End If

            'DataGridViewの該当行から詳細情報を取得する
            strOPCD = CStr(dgvMaster.CurrentRow.Cells("colOpCD").Value)
            Dim strUID As String = CStr(dgvMaster.CurrentRow.Cells("colId").Value)
            Dim strOpName As String = CStr(dgvMaster.CurrentRow.Cells("colName").Value)
            ' Uses the cell's Value rather than its formatted text, so the dialog receives the
            ' decrypted password, not the eight asterisks shown in the grid.
            Dim strPass As String = CStr(dgvMaster.CurrentRow.Cells("colPassword").Value)
            Dim strKengen As String = CStr(dgvMaster.CurrentRow.Cells("colAuthority").Value)
            Dim blUseFlg As Boolean = CBool(dgvMaster.CurrentRow.Cells("colUse").Value)
            Dim strBiko As String = CStr(dgvMaster.CurrentRow.Cells("colRemarks").Value)
            Dim blRootFlg As Boolean = CBool(dgvMaster.CurrentRow.Cells("colRootFlg").Value)

            'ダイアログインスタンス作成
            Dim dlg As New DY9021(strOPCD, strUID, strOpName, strPass, strKengen, blUseFlg, strBiko, blRootFlg)

            'ダイアログ表示
            c_frmParent.SetDialog(Me, dlg)

            If dlg.IsSaved() Then
                '登録（更新）されていたら再検索！
                Await LoadAndDispAsync()

                ' After reloading, makes the row with the edited operator code current again,
                ' using the same arguments pattern as the new-entry path.
                SetDgvCurrentRow(dgvMaster, 1, strOPCD)
            End If

        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "編集用ダイアログ表示"), ex)

        End Try

    End Function

    ''' <summary>
    ''' 新規用のオペレーターコード受け取る関数
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Async Function MakeNewOpCDAsync() As Task(Of String)
        ' Runs the max-code request on a worker thread and parses the reply into a values table.
        ' Both a False result from SetValuesDt and a table with zero rows yield "", which
        ' ShowAddDlgAsync passes to DY9021 unchanged.
        Dim strNewOPCD As String
        Try
            Dim strUrl As String

            ShowLoading(Me)

            Dim strResult As String = ""

            '読込処理を行う 
            Await Task.Run(Sub()
                               Dim strTdate As String = DateTime.Now.ToString("yyyyMMdd")
                               'apiのURL
                               strUrl = CreateApiUrl(m_strCstApiUrlGetLoginUserMaxCD, {strTdate, c_strKikanCode})
                               strResult = GetStrData(strUrl)
                           End Sub)

            HideLoading(Me)

            Dim dtbResultSet As New DSetCommon.GetvaluesDataDataTable
            If SetDatatableDataCommon.SetValuesDt(dtbResultSet, strResult) Then
                If dtbResultSet.Rows.Count > 0 Then
                    ' Only Value2 of the first row is used; any other rows are ignored.
                    strNewOPCD = CStr(dtbResultSet.Rows(0)("Value2"))
                Else
                    strNewOPCD = ""
                End If
            Else
                strNewOPCD = ""
            End If

        Catch ex As Exception
            ' Hides the loading display on failure too, since the success path hides it only after
            ' the task completes.
            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "オペレータコード最大値の取得"), ex)
        End Try

        Return strNewOPCD

    End Function

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     データ削除</summary>
    ''' -------------------------------------------------------------------------------------
    Public Async Function DeleteDataAsync() As Task
        ' Takes the operator code from the current row on the UI thread before Task.Run, because
        ' DeleteSelRec reads it from m_strDelOPCD rather than from a parameter.
        Try

            m_strDelOPCD = CStr(dgvMaster.CurrentRow.Cells("colOpCD").Value)

            ShowLoading(Me)

            '削除処理を行う 
            Await Task.Run(AddressOf DeleteSelRec)
            HideLoading(Me)
            ' Reloads only after the delete task finishes and the message is shown, so the grid is
            ' refetched from the API rather than edited locally.
            CustomMsgBox(My.Resources.Resources.CM_I_Deleted)
            Await LoadAndDispAsync()

        Catch ex As Exception
            HideLoading(Me)
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "ログイン情報データ削除"), ex)
        End Try

    End Function

#End Region

#Region "Form Event"

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''    Load時処理</summary> 
    ''' -------------------------------------------------------------------------------------
    Private Async Sub FY9020_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The saved sort starts at column index 1, ascending, so the first load is sorted by that
        ' column. Any failure during load closes the form through CloseFormForException.
        Try

            'ソート情報の初期化
            m_objDgvColSort = dgvMaster.Columns(1)
            m_objSortOrder = SortOrder.Ascending

            '取得処理の実行
            Await LoadAndDispAsync()

            ' Focus is set after binding so keyboard navigation starts in the grid.
            dgvMaster.Focus()

            RaiseEvent Loaded(Me, EventArgs.Empty)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex, My.Resources.Resources.CM_X_Exception, {"FormのLoad"})
            c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''    戻る</summary> 
    ''' -------------------------------------------------------------------------------------
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click

        Try
            ' Navigation failures are logged, and the form is then closed like the other handlers
            ' do.
            c_frmParent.BackToPrevious()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex, My.Resources.Resources.CM_X_Exception, {"戻るボタン"})
            c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     ソートされた時の処理を行います。</summary>
    ''' -------------------------------------------------------------------------------------
    Private Sub dgvMaster_Sorted(sender As Object, e As EventArgs) Handles dgvMaster.Sorted

        ' Records the column and direction after every sort, including the one LoadAndDispAsync
        ' applies, which simply stores the same values again.
        Try
            'ソート情報の記録
            m_objDgvColSort = dgvMaster.SortedColumn
            m_objSortOrder = dgvMaster.SortOrder

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     DataGridViewのセル内容がバインドされた時の処理を行います。</summary>
    ''' -------------------------------------------------------------------------------------
    Private Sub dgvMaster_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvMaster.CellFormatting

        Try
            ' Column 0 shows a 1-based running number taken from the row index rather than bound
            ' data, so the numbers follow the current display order; for example, the third row
            ' shows 3.
            If e.ColumnIndex = 0 Then
                e.Value = e.RowIndex + 1
            End If

            'パスワードは伏字で表示する
            If e.ColumnIndex = colPassword.Index AndAlso Not String.IsNullOrEmpty(CStr(If(TypeOf e.Value Is DBNull, Nothing, e.Value))) Then
                e.Value = New String("*"c, 8)
                e.FormattingApplied = True
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex, My.Resources.Resources.CM_X_Exception, {"DataGridViewの連番"})
            c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     DataGridViewのバインドでエラーが発生した時の処理を行います。</summary>
    ''' -------------------------------------------------------------------------------------
    Private Sub dgvMaster_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvMaster.DataError

        ' Only logs the binding error, adding the row and column indexes to Data. Unlike the other
        ' handlers it does not close the form.
        If e.Exception Is Nothing = False Then
            Dim ex As New Exception(e.Exception.Message, e.Exception)
            AddExceptionInfo(ex)

            ex.Data.Add("行", e.RowIndex.ToString())
            ex.Data.Add("列", e.ColumnIndex.ToString())

            OutputException(Me, ex, My.Resources.Resources.CM_X_Exception, {"DataGridViewのバインド"})
        End If

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     新規ボタン押下</summary>
    ''' -------------------------------------------------------------------------------------
    Private Async Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Try
            ' Clears the current cell first so no row stays selected while the new-entry dialog is
            ' open.
            dgvMaster.CurrentCell = Nothing

            Await ShowAddDlgAsync()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex, My.Resources.Resources.CM_X_Exception, {"新規ボタン"})
            c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     編集ボタン押下</summary>
    ''' -------------------------------------------------------------------------------------
    Private Async Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Try
            ' The same edit flow also runs from a double-click in the grid.
            Await ShowEditDlgAsync()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex, My.Resources.Resources.CM_X_Exception, {"編集ボタン"})
            c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     削除ボタン押下</summary>
    ''' -------------------------------------------------------------------------------------
    Private Async Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click

        Dim strOPCD As String
        Try
            '選択行がなければなにもしない
            If dgvMaster.CurrentRow Is Nothing Then
                CustomMsgBox(My.Resources.Resources.CM_W_TargetRecordNotSelected)
                Return
            End If
            strOPCD = CStr(dgvMaster.CurrentRow.Cells("colOpCD").Value)
            ' Root-administrator rows are refused before the confirmation prompt, so the user is
            ' never asked to confirm a delete that cannot happen.
            Dim blRootFlg As Boolean = CBool(dgvMaster.CurrentRow.Cells("colRootFlg").Value)
            If blRootFlg = True Then
                CustomMsgBox(My.Resources.Resources.CM_W_CanNotDelete, "ルート管理者のため、", "")
                Return
            End If
            ' Declining the confirmation returns without calling the API.
            If AskMsgBox(My.Resources.Resources.CM_C_Delete) = False Then
                Return
            End If

            ' DeleteDataAsync reads CurrentRow again, so this relies on the checks above having
            ' confirmed a current row exists.
            Await DeleteDataAsync()
            ' Clears the selection after the reload so no row is left current.
            dgvMaster.CurrentCell = Nothing

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex, My.Resources.Resources.CM_X_Exception, {"削除ボタン"})
            c_frmParent.CloseFormForException(Me)

        End Try

    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     編集（DataGridViewのダブルクリック）  </summary>
    ''' -------------------------------------------------------------------------------------
    Private Async Sub dgvMaster_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvMaster.CellDoubleClick
        Try

            ' RowIndex -1 is the column header row, so double-clicking a header is ignored. Any
            ' data row opens the edit flow, which works on CurrentRow.
            If e.RowIndex = -1 Then
                Return
            End If

            '編集ボタン押下時と同じ処理を行う
            Await ShowEditDlgAsync()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex, My.Resources.Resources.CM_X_Exception, {"DataGridViewのDoubleClick"})
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

#End Region

End Class
