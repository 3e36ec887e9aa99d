' Loads one day's patient list and each patient's latest vital readings from web API endpoints,
' then shows them in a paged list. On load the form sets the target date to today, prepares the
' filters and list control, and awaits LoadAndInitAsync and then LoadAndDispAsync. F5, the
' calendar dialog, the previous/next/Enter date control and a closed child form each rerun
' LoadAndDispAsync; the date-changing paths first store the new date in m_strTaisyoDate as
' yyyyMMdd. LoadAndDispAsync fetches both lists in parallel into shared fields before the pages
' are rebuilt. A failure in any handler is logged and the form is closed through its parent.
Option Strict Off
Option Explicit On

Imports PharmaLibClient
Imports PharmaLibClient.ClientModules

Partial Public Class FY2100
    Inherits System.Windows.Forms.Form

#Region "構造体定義"
    ''' <summary>
    ''' Each constant's value is the same text as its name.
    ''' </summary>
    Friend Structure StuDcl
        Const No As String = "No"
        Const 施設コード As String = "施設コード"
        Const 利用者コード As String = "利用者コード"
        Const 施設名 As String = "施設名"
        Const 利用者氏名 As String = "利用者氏名"
        Const 利用者カナ As String = "利用者カナ"
        Const 最終測定時刻 As String = "最終測定時刻"
        Const コメント内容 As String = "コメント内容"
        Const 脈拍 As String = "脈拍"
        Const 血圧高 As String = "血圧高"
        Const 血圧低 As String = "血圧低"
        Const 体温 As String = "体温"
        Const 血中酸素飽和度 As String = "血中酸素飽和度"
        Const 連絡情報 As String = "連絡情報"
        Const 測定項目1 As String = "測定項目1"
        Const 測定項目2 As String = "測定項目2"
        Const 測定項目3 As String = "測定項目3"
        Const 測定項目4 As String = "測定項目4"
        Const 測定項目5 As String = "測定項目5"
    End Structure
#End Region

#Region "データ処理"

    ''' <summary>
    ''' バイタル一覧の取得＆表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Async Function LoadAndDispAsync() As Task

        Try

            ' HideLoading is called both after the fetch and in the Catch, so the loading display
            ' is removed whether or not the fetch fails.
            ShowLoading(Me)

            ' LoadKanjaIchiran and LoadVitalInfo run at the same time on thread-pool threads, so neither
            ' may touch form controls.
            Dim tskKanja As Task = Task.Run(AddressOf LoadKanjaIchiran)
            Dim tskVital As Task = Task.Run(AddressOf LoadVitalInfo)

            ' If either fetch throws, this Await rethrows it and control goes to the Catch.
            ' Otherwise it resumes on the form's thread, so the page-building calls below may use
            ' controls.
            Await Task.WhenAll(tskKanja, tskVital)

            HideLoading(Me)

            ' Runs only after both lists are filled, since the pages are rebuilt after both
            ' fetches finish.
            MakeAllPageDtbFromStuLst()
            MakeAndDispNowPage()

        Catch ex As Exception
            HideLoading(Me)
            ' The original exception is kept as the inner exception; the message names the failed
            ' operation for the calling handler's report.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "バイタル一覧の取得＆表示"), ex)
        End Try

    End Function

    ''' <summary>
    ''' 患者一覧の取得
    ''' </summary>
    Private Sub LoadKanjaIchiran()
        ' Runs on a worker thread. It reads m_strTaisyoDate, so callers must set the date before
        ' starting LoadAndDispAsync.
        m_stuLstRiyousyaIchiran = ClsWebApiOfT(Of PharmaLibGlobal.StuRiyousyaIchiranData).GetLstData(CreateApiUrl(m_strCstApiUrlGetKanja, m_strTaisyoDate, c_strKikanCode))
    End Sub

    ''' <summary>
    ''' 対象日のバイタル情報(患者ごとの最新)の取得
    ''' </summary>
    Private Sub LoadVitalInfo()
        ' Writes a different field from LoadKanjaIchiran, so the two parallel tasks never assign
        ' the same member.
        m_stuLstVitalInfo = ClsWebApiOfT(Of PharmaLibGlobal.StuVitalInfoData).GetLstData(CreateApiUrl(m_strCstApiUrlGetVital, m_strTaisyoDate, c_strKikanCode))
    End Sub

#End Region

#Region "イベント処理"


    ''' <summary>
    ''' Form Load イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub FY2100_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ChangeWaitCursor(Me)

            m_objIchiranMgr = New ClsIchiranManager(gccTblIchiran, 2)

            ' The eight-digit year-month-day string is the date sent to both API requests.
            m_strTaisyoDate = Format(Now, "yyyyMMdd")
            'LoadedEventを使ってForm_Loadedイベントを作るとデザイナソースの意味が解らなくなるからこういう作りにした
            uscDateChanger1.CurrentDate = Now
            cbxSort.SelectedIndex = 0

            InitCmbShisetsuFilter()

            uscKanaFilter1.SelectKanaButton( _
                PharmaLibClient.UscKanaFilter.EnmKana.アカサタナ)

            ' The list stays hidden until the data is loaded and shown, and becomes visible again
            ' at the end of the Try.
            gccTblIchiran.Visible = False


            '一覧コントロールの初期設定
            MakeIchiranCtrl()

            ' The steps are awaited one after another, so InitCmbSort and the first display run
            ' only after LoadAndInitAsync completes.
            Await LoadAndInitAsync()

            'ソート名リストコンボボックスの初期データの取得
            InitCmbSort()

            'データの取得＆表示
            Await LoadAndDispAsync()

            '施設フィルタへの追加
            AddCmbShisetsuFilter()

            gccTblIchiran.Visible = True

            ' Loaded is raised only when every step succeeded. On failure the Catch closes the
            ' form instead.
            RaiseEvent Loaded(Me, EventArgs.Empty)

        Catch ex As Exception
            AddExceptionInfo(ex)

            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)

        Finally
            ChangeDefaultCursor(Me)
        End Try

    End Sub


    ''' <summary>
    ''' キーダウンイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub FY2100_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Other keys do nothing. Unlike the date handlers, this path does not switch to the
            ' wait cursor.
            If e.KeyCode = Keys.F5 Then     '再表示
                'データの取得
                Await LoadAndDispAsync()
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)

            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' カレンダーボタンクリックイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub btnCalender_Click(sender As System.Object, e As System.EventArgs) Handles btnCalender.Click
        Try

            Using dlg As DlgCalendar = New DlgCalendar
            'カレンダーの選択が表示日付と異なるだけで再表示する必要はないので、装飾がちらつかないかたちでカレンダー表示
            dlg.MonthCalendar1.SetDate(uscDateChanger1.CurrentDate)
            ' Cancelling leaves the date and data unchanged. Exit Sub inside Using still disposes
            ' the dialog.
            If DialogResult.OK <> dlg.ShowDialog() Then Exit Sub

            Try
                ChangeWaitCursor(Me)

                '選択日付取得
                uscDateChanger1.CurrentDate = dlg.MonthCalendar1.SelectionEnd
                'データの取得＆表示
                m_strTaisyoDate =
                    uscDateChanger1.CurrentDate.ToString("yyyyMMdd")

                Await LoadAndDispAsync()

            Finally
                ChangeDefaultCursor(Me)
            End Try
            End Using

        Catch ex As Exception
            AddExceptionInfo(ex)

            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

    ''' <summary>
    ''' 前日、翌日ボタンクリック イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub uscDateChanger1_ButtonClick(
            sender As System.Object, e As System.EventArgs
        ) Handles _
            uscDateChanger1.PrevButtonClick,
            uscDateChanger1.NextButtonClick,
            uscDateChanger1.EnterKeyPress

        ' Handles the previous, next and Enter events alike, because the control has already
        ' updated CurrentDate when they fire.
        Try
            ChangeWaitCursor(Me)
            'データの取得
            m_strTaisyoDate =
                uscDateChanger1.CurrentDate.ToString("yyyyMMdd")

            Await LoadAndDispAsync()

        Catch ex As Exception
            AddExceptionInfo(ex)

            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)

        Finally
            ChangeDefaultCursor(Me)
        End Try
    End Sub


    ''' <summary>
    ''' 子フォーム Closedイベントハンドラー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub ChildForm_Closed(sender As System.Object, e As System.EventArgs)
        Try

            ' The form is shown again before the reload, so it is visible while the data is
            ' refreshed.
            Me.Show()
            'データの取得
            Await LoadAndDispAsync()

        Catch ex As Exception
            AddExceptionInfo(ex)

            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

#End Region

End Class
