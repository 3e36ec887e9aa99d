' Builds and drives the vital-sign list grid for form FY2100: MakeIchiranCtrl creates one row of
' named labels plus a 参照 button for each pager slot, and SetCtlFromNowPageDtb copies the rows of
' m_dtbNowPage into those controls by name. Sort, filter and pager events all lead to
' MakeAndDispNowPage, print builds a report from m_dtbPrint, and the row button opens FY2300 for
' that row. LoadAndInitAsync fetches m_stuLstVitalJiyuKmk from the web API, which the print report
' also uses. The grid must be built before any page is shown, because every lookup depends on the
' control name plus the row index.
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports PharmaAppY.DSetIchiran
Partial Public Class FY2100
    Inherits System.Windows.Forms.Form

#Region "メンバ定数宣言"
#End Region

#Region "メンバ変数宣言"

#End Region

#Region "バイタル一覧作成関連"
    ''' <summary>
    ''' Creates RecordsPerPage rows of 18 controls each, columns 0 to 17, through m_objIchiranMgr.
    ''' Each name is a base name plus the row index, for example "lblVitalN3" &amp; 4 gives
    ''' "lblVitalN34". SetCtlFromNowPageDtb and btnHistory_Click find the controls by exactly these
    ''' names.
    ''' </summary>
    Private Sub MakeIchiranCtrl()
        Dim strCtrlName As String = ""
        Dim intColNo As Integer = 0

        Try
            ' Control additions on the parent's resize helper are wrapped in Begin/End calls, and
            ' argument exceptions from Begin are swallowed, so the rows are still created if that
            ' call fails.
            ClientDefines.c_frmParent.gccResize.BeginAddControls()
        Catch ex As ArgumentNullException

        Catch ex As ArgumentException

        End Try
        ' A page can show at most RecordsPerPage rows, since no controls exist for a higher row
        ' index.
        For intLoopcnt As Integer = 0 To uscPager1.RecordsPerPage - 1
            'リンク画面遷移ボタンまで
            strCtrlName = "lblRiyoushaCd" & intLoopcnt
            ' The column counter restarts at 0 for each row. The order of the Add calls below
            ' fixes the column positions, so inserting a call shifts every later column by one.
            intColNo = 0
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alCenter,
                                       "", 10)
            strCtrlName = "lblShisetsuCd" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alCenter,
                                       "", 10)
            strCtrlName = "lblNumber" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alLeft,
                                       "", 10)
            strCtrlName = "lblShisetsuName" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alLeft,
                                       "", 10)
            strCtrlName = "lblRiyousyaName" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alLeft,
                                       "", 10)
            strCtrlName = "lblJikoku" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alCenter,
                                       "", 10)
            strCtrlName = "btnHistory" & intLoopcnt
            intColNo += 1
            ' Every row's button shares btnHistory_Click. The handler finds its row from the
            ' button's cell position, not from the name.
            AddHandler m_objIchiranMgr.AddGcButton(strCtrlName, intColNo, intLoopcnt, "参照").Click, AddressOf btnHistory_Click
            strCtrlName = "lblVitalN1" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            strCtrlName = "lblVitalN2" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            strCtrlName = "lblVitalN3" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            strCtrlName = "lblVitalN4" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            strCtrlName = "lblVitalN5" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            strCtrlName = "lblVitalJ1" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            strCtrlName = "lblVitalJ2" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            strCtrlName = "lblVitalJ3" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            strCtrlName = "lblVitalJ4" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            strCtrlName = "lblVitalJ5" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alRight,
                                       "", 10)
            ' lblRenrakuJiko is the last column (17) and the only one aligned top-left.
            strCtrlName = "lblRenrakuJiko" & intLoopcnt
            intColNo += 1
            m_objIchiranMgr.AddGcLabel(strCtrlName, intColNo, intLoopcnt, ClsIchiranManager.EnmAlignType.alTopLeft,
                                       "", 10)
        Next
        Try
            ' Only ArgumentNullException is ignored here; any other exception from EndAddControls
            ' leaves this method.
            ClientDefines.c_frmParent.gccResize.EndAddControls()
        Catch ex As ArgumentNullException

        End Try
    End Sub
#End Region

#Region "現在表示ページコントロール設定処理"
    ''' <summary>
    ''' Fills the prebuilt grid from m_dtbNowPage. The row count must not exceed
    ''' uscPager1.RecordsPerPage, because the name lookup for a higher index finds no control.
    ''' </summary>
    Private Sub SetCtlFromNowPageDtb()
        ' Gives the 1-based list number of the first row on the page, with NowPage counted from 0.
        ' For example, NowPage 2 with 20 per page gives 41, so the third row shows 43.
        Dim intRowNumber As Integer = uscPager1.NowPage * uscPager1.RecordsPerPage + 1
        Dim btnHistory As GrapeCity.Win.Buttons.GcButton

        'ラベルのテキストを空にする
        m_objIchiranMgr.ClearLabelsText(0, -1)
        m_objIchiranMgr.HideButtons(0, -1)
        For intLoopCnt As Integer = 0 To m_dtbNowPage.Rows.Count - 1
            With DirectCast(m_dtbNowPage.Rows(intLoopCnt), FY2100Row)
                'リンク画面遷移に必要な内容は随時設定
                DirectCast(gccTblIchiran.Controls("lblRiyoushaCd" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .利用者コード
                DirectCast(gccTblIchiran.Controls("lblShisetsuCd" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .施設コード
                DirectCast(gccTblIchiran.Controls("lblNumber" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = CStr(intRowNumber + intLoopCnt)
                DirectCast(gccTblIchiran.Controls("lblShisetsuName" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .施設名
                ' The kana is converted to narrow (half-width) characters and placed on its own
                ' line above the full name.
                DirectCast(gccTblIchiran.Controls("lblRiyousyaName" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = StrConv(.利用者カナ, VbStrConv.Narrow) & vbCrLf & .利用者氏名
                DirectCast(gccTblIchiran.Controls("lblJikoku" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .最終測定時刻
                btnHistory = DirectCast(gccTblIchiran.Controls("btnHistory" & intLoopCnt), GrapeCity.Win.Buttons.GcButton)
                ' The button is shown and enabled again only for rows that have data, undoing
                ' HideButtons.
                btnHistory.Visible = True
                btnHistory.Enabled = True
                DirectCast(gccTblIchiran.Controls("lblVitalN1" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .脈拍
                DirectCast(gccTblIchiran.Controls("lblVitalN2" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .血圧高
                DirectCast(gccTblIchiran.Controls("lblVitalN3" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .血圧低
                DirectCast(gccTblIchiran.Controls("lblVitalN4" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .体温
                DirectCast(gccTblIchiran.Controls("lblVitalN5" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .血中酸素飽和度
                DirectCast(gccTblIchiran.Controls("lblVitalJ1" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .測定項目1
                DirectCast(gccTblIchiran.Controls("lblVitalJ2" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .測定項目2
                DirectCast(gccTblIchiran.Controls("lblVitalJ3" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .測定項目3
                DirectCast(gccTblIchiran.Controls("lblVitalJ4" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .測定項目4
                DirectCast(gccTblIchiran.Controls("lblVitalJ5" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .測定項目5
                DirectCast(gccTblIchiran.Controls("lblRenrakuJiko" & intLoopCnt), GrapeCity.Win.Buttons.GcLabel).Text = .連絡情報
            End With
        Next
    End Sub
#End Region
#Region "追加される例外情報を追記する"
    ''' <summary>
    ''' Attaches the target date (m_strTaisyoDate) under key 対象年月日 before the exception is output.
    ''' Data.Add throws if that key is already present.
    ''' </summary>
    Private Sub AddExceptionInfo(ByVal ex As Exception)
        ex.Data.Add("対象年月日", m_strTaisyoDate)
    End Sub

#End Region

#Region "イベント処理"

    ''' <summary>
    ''' After the form is shown, focus moves to the calendar button. Each handler below reports
    ''' errors through AddExceptionInfo and OutputException, then closes this form.
    ''' </summary>
    Private Sub FY2100_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            btnCalender.Focus()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves clicks on both the form and the grid background.
    ''' </summary>
    Private Sub FY2100_Click(sender As Object, e As EventArgs) Handles Me.Click, gccTblIchiran.Click
        Try
            btnCalender.Focus()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            ClientDefines.c_frmParent.BackToPrevious()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)
        End Try
    End Sub
    ''' <summary>
    ''' A sort change keeps the current page number and only rebuilds the page.
    ''' </summary>
    Private Sub cbxSort_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxSort.SelectionChangeCommitted

        Try
            ' The wait cursor is restored in Finally, so it resets even when the rebuild fails.
            ChangeWaitCursor(Me)
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)

        Finally
            ChangeDefaultCursor(Me)
        End Try
    End Sub
    Private Sub cbxShisetsuFilter_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxShisetsuFilter.SelectionChangeCommitted
        Try
            ChangeWaitCursor(Me)
            ' A new facility filter can shrink the list, so the page is reset to the first one (0)
            ' before rebuilding.
            uscPager1.NowPage = 0
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex) 'WF_Exception
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)

        Finally
            ChangeDefaultCursor(Me) 'WF_Cursor
        End Try
    End Sub
    Private Sub uscKanaFilter1_KanaButtonClick(sender As Object, e As EventArgs) Handles uscKanaFilter1.KanaButtonClick
        Try
            ChangeWaitCursor(Me) 'WF_Cursor
            ' As with the facility filter, a kana filter change restarts at page 0.
            uscPager1.NowPage = 0
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex) 'WF_Exception
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)

        Finally
            ChangeDefaultCursor(Me) 'WF_Cursor
        End Try
    End Sub
    ''' <summary>
    ''' The pager handlers do not change NowPage themselves. MakeAndDispNowPage runs with whatever
    ''' page uscPager1 currently holds.
    ''' </summary>
    Private Sub uscPager1_FirstButtonClick(sender As Object, e As EventArgs) Handles uscPager1.FirstButtonClick
        Try
            ChangeWaitCursor(Me)
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)
        Finally
            ChangeDefaultCursor(Me)
        End Try
    End Sub
    Private Sub uscPager1_LastButtonClick(sender As Object, e As EventArgs) Handles uscPager1.LastButtonClick
        Try
            ChangeWaitCursor(Me)
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)
        Finally
            ChangeDefaultCursor(Me)
        End Try
    End Sub
    Private Sub uscPager1_NextButtonClick(sender As Object, e As EventArgs) Handles uscPager1.NextButtonClick
        Try
            ChangeWaitCursor(Me)
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)
        Finally
            ChangeDefaultCursor(Me)
        End Try
    End Sub
    Private Sub uscPager1_PrevButtonClick(sender As Object, e As EventArgs) Handles uscPager1.PrevButtonClick
        Try
            ChangeWaitCursor(Me)
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)
        Finally
            ChangeDefaultCursor(Me)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the whole list, not just the visible page. m_dtbPrint is rebuilt from all pages
    ''' first, then passed with the date and the free-item list from LoadAndInitAsync to RY2100,
    ''' which is shown in a DlgReport through the parent form.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            MakePrintPageDtbFromAllPageDtb()
            Dim rptPrint As New RY2100(m_dtbPrint, m_strTaisyoDate, m_stuLstVitalJiyuKmk)
            Dim dlgToView As New DlgReport(rptPrint)
            ClientDefines.c_frmParent.SetDialog(Me, dlgToView)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Wired up in MakeIchiranCtrl rather than by Handles, for every row button.
    ''' </summary>
    Private Sub btnHistory_Click(sender As Object, e As EventArgs)
        Try
            ' The row index from the cell position equals the suffix used in the control names, so
            ' the labels on the same row can be found.
            Dim intRowNo As Integer = m_objIchiranMgr.GetCellPosition(DirectCast(sender, Control)).Row
            ' The codes come from label text set by SetCtlFromNowPageDtb, so they belong to the
            ' page currently displayed.
            Dim strRiyoushaCd As String = gccTblIchiran.Controls("lblRiyoushaCd" & intRowNo).Text
            Dim strShisetsuCd As String = gccTblIchiran.Controls("lblShisetsuCd" & intRowNo).Text
            Dim strShisetsuName As String = gccTblIchiran.Controls("lblShisetsuName" & intRowNo).Text
            Dim strRiyousyaName As String = gccTblIchiran.Controls("lblRiyousyaName" & intRowNo).Text
            Dim nextForm As New FY2300(strShisetsuCd, strRiyoushaCd, m_strTaisyoDate)
            ' The current form is unset as active before the parent is given FY2300 with a new
            ' ClsFormSetting(True).
            ClientDefines.c_frmParent.UnsetActiveForm()
            Dim setting As New FrmParent.ClsFormSetting(True)
            ClientDefines.c_frmParent.SetForm(nextForm, setting)
            Exit Sub
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ClientDefines.c_frmParent.CloseFormForException(Me)
            Exit Sub
        End Try
    End Sub
#End Region

#Region "WebApi処理"
    ''' <summary>
    ''' Fetches the vital free-item list for the target date and the client's institution code, then
    ''' applies it to the controls.
    ''' </summary>
    Private Async Function LoadAndInitAsync() As Task
        Try
            ShowLoading(Me)
            ' The web request runs on a thread-pool thread and only assigns m_stuLstVitalJiyuKmk.
            ' When awaited from the UI thread, the code after Await resumes there, so it can touch
            ' controls safely.
            Await Task.Run(Sub()
                               Dim strUrl As String = ""
                               strUrl = CreateApiUrl(
                                   m_strCstApiUrlGetJiyuKmk,
                                   m_strTaisyoDate,
                                   ClientDefines.c_strKikanCode)
                               m_stuLstVitalJiyuKmk = ClsWebApiOfT(Of StuVitaiJiyuKmk).GetLstData(strUrl)
                           End Sub)

            ' The loading display is hidden before the controls are set, and again in Catch, so it
            ' never stays on screen after a failure.
            HideLoading(Me)
            SetCtlFromLstJiyuKmk()
        Catch ex As Exception
            HideLoading(Me)
            ' The failure is wrapped with the resource message and the original exception as inner
            ' exception, then rethrown for the caller to handle.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "バイタル一覧自由項目の取得・設定"), ex)
        End Try
    End Function
#End Region


End Class
