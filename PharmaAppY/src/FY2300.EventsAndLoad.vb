' Loads and shows a paged list of one user's monthly vital-sign records. The async load routines
' fetch item titles and records from a web API, fill the sort pull-down, and pass the records to
' the table-building routines, which write the current page's rows into labels named by column and
' row index. Sort, pager and period changes all go through MakeAndDispNowPage. The print and graph
' buttons build dialogs from the print table or the full table and open them through the parent
' form. Shared state lives in form fields: the target date, both title lists, the data tables, and
' m_strTaisyoDateOld, which holds the date of the last successful load. Every event handler
' catches exceptions, tags them with the user code and target date, logs them and asks the parent
' form to close this form.
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.ClientDefines
Imports PharmaLibUtility.ConvertModule
Imports PharmaLibUtility.StringFunctions
Imports PharmaLibClient
Imports PharmaLibGlobal

Partial Public Class FY2300
  Inherits System.Windows.Forms.Form

#Region "定数宣言"
  ''' <summary>
  ''' Monthly vital records request; CreateApiUrl receives the target date, facility code and user
  ''' code in that order for the three placeholders.
  ''' </summary>
  Private Const m_strCstApiUrlGetVital As String = "AC2000/GetMonthlyVitalData?Tdate={0}&SCode={1}&RCode={2}"
  ''' <summary>
  ''' The title requests for fixed and free items differ only in the bIsJiyu flag, and both send
  ''' c_strKikanCode as SCode, whereas the vital request sends the facility code.
  ''' </summary>
  Private Const m_strCstApiUrlGetNormalKmk As String = "AC2000/GetVitalJiyuKomokuTitles?Tdate={0}&SCode={1}&bIsJiyu=False"
  Private Const m_strCstApiUrlGetJiyuKmk As String = "AC2000/GetVitalJiyuKomokuTitles?Tdate={0}&SCode={1}&bIsJiyu=True"
#End Region

'-------------------( 変数宣言等 )-------------------

  '一覧表示用のテーブル
  '全データテーブル
  '表示用データテーブル（全データを分割)
  '印刷用のテーブル

  '一覧管理クラス

  'コントロール

  ''' <summary>
  ''' 画面表示
  ''' </summary>
  Private Sub SetCtlFromNowPageDtb()
    ' Writes the rows of m_dtbNowPage into row-indexed controls of gccTblIchiran, so the table
    ' must hold a full control set for every index below the page's row count; a missing name
    ' yields Nothing and the Text assignment then throws. The row numbers continue across pages:
    ' with NowPage 2 and RecordsPerPage 10, the first row shows 21.
    Dim lblCtl As GrapeCity.Win.Buttons.GcLabel = Nothing
    '番号欄の開始番号をセット
    Dim intStartNum As Integer = (uscPager1.NowPage * uscPager1.RecordsPerPage) + 1


    '表示内容の最大数は行が徐々に追加され、その度に行の再配置が行われる。
    '多くの項目に対して行の追加を繰り返した時に処理が重くなり表示されるまで時間がかかる為、
    '一覧をクリアしする処理は操作の説明に変更する 20170418
    '一覧をクリア
    m_objIchiranMgr.ClearLabelsText(0, -1)

    'ボタンを非表示
    m_objIchiranMgr.HideButtons(0, -1)

    '現在ページのデータを表示
    For Index As Integer = 0 To m_dtbNowPage.Rows.Count - 1
      Dim drwItem As DSetIchiran.FY2300Row = CType(m_dtbNowPage.Rows(Index), DSetIchiran.FY2300Row)

      ' Controls are found by base name plus row index, so row 0 uses lblNumber0, btnEdit0,
      ' lblDate0 and so on.
      lblCtl = CType(Me.gccTblIchiran.Controls("lblNumber" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      '行番号を表示(開始番号から連番)
      lblCtl.Text = CStr(intStartNum + Index)

      '行末ボタンを表示
      Dim btnEdit As System.Windows.Forms.Control = CType(Me.gccTblIchiran.Controls("btnEdit" & CStr(Index)), GrapeCity.Win.Buttons.GcButton)
      ' Only rows that have data get their buttons back, because HideButtons hid them all before
      ' the loop.
      btnEdit.Visible = True    'ボタンを表示
      btnEdit.Enabled = True    'ボタンを有効化

      Dim btnDelete As System.Windows.Forms.Control = CType(Me.gccTblIchiran.Controls("btnDelete" & CStr(Index)), GrapeCity.Win.Buttons.GcButton)
      btnDelete.Visible = True    'ボタンを表示
      btnDelete.Enabled = True    'ボタンを有効化

      '値をセット
      '測定年月日
      lblCtl = CType(Me.gccTblIchiran.Controls("lblDate" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.測定年月日
      '測定時刻
      lblCtl = CType(Me.gccTblIchiran.Controls("lblTime" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.測定時刻
      '脈拍
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalN1" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.脈拍
      '血圧 最高
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalN2" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.血圧高
      '血圧 最低
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalN3" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.血圧低
      '体温
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalN4" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.体温
      '血中酸素飽和度
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalN5" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.血中酸素飽和度

      '測定項目1-5
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalJ1" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.測定項目1
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalJ2" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.測定項目2
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalJ3" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.測定項目3
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalJ4" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.測定項目4
      lblCtl = CType(Me.gccTblIchiran.Controls("lblVitalJ5" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.測定項目5
      '三行メモ
      lblCtl = CType(Me.gccTblIchiran.Controls("lblMemo" & CStr(Index)), GrapeCity.Win.Buttons.GcLabel)
      lblCtl.Text = drwItem.コメント内容
      ' The tooltip repeats the full memo text so it can still be read when the label cuts it off.
      Me.ttpLongPopDelay.SetToolTip(lblCtl, lblCtl.Text)
    Next

    '一覧リドロー追加
    Me.gccTblIchiran.ResumeLayout()
  End Sub

  ''' <summary>
  ''' Returns True when the year-month part of the target date (its first six characters) differs
  ''' from the one stored by the last successful LoadAndDispAsync; a change in the day digits alone
  ''' returns False.
  ''' </summary>
  Private Function IsMonthChanged() As Boolean
    Return (Mid(m_strTaisyoDate, 1, 6) <> Mid(m_strTaisyoDateOld, 1, 6))
  End Function

  ''' <summary>
  ''' Stores the user code and target date in the exception's Data dictionary so OutputException can
  ''' log them with the error. Data.Add throws on a key that is already present, so each handler
  ''' calls this once per exception, just before logging.
  ''' </summary>
  Private Sub AddExceptionInfo(ex As Exception)
    ex.Data.Add("利用者コード", m_strRiyousyaCD)
    ex.Data.Add("対象年月日", m_strTaisyoDate)
  End Sub

#Region "フォームイベント"
  ''' <summary>
  ''' form Load後１回だけ発生
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  Private Sub FY2300_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    ' Puts the initial focus on the calendar button once the form is displayed.
    Try
      '20190326
      btnCalender.Focus()

    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    End Try
  End Sub

  ''' <summary>
  ''' 余白クリックでフォーカス解除
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  Private Sub FY2300_Click(sender As Object, e As EventArgs) Handles Me.Click, gccTblIchiran.Click
    Try

      ' A click on the form background or the list table moves focus to the calendar button and
      ' takes it off whichever input had it.
      btnCalender.Focus()

    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    End Try
  End Sub
#End Region

#Region "ボタンイベント"
  ''' <summary>
  ''' 戻る
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks>戻るボタン押下時イベント</remarks>
  Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
    Try
      ' Navigating back is left entirely to the parent form.
      c_frmParent.BackToPrevious()
    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    End Try
  End Sub

  ''' <summary>
  ''' ＳＯＲＴプルダウン選択
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  Private Sub cbxSort_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxSort.SelectionChangeCommitted
    ' A new sort choice redraws the current page without resetting the page number, unlike a
    ' change of period.
    Try
      'カーソル変更
      ChangeWaitCursor(Me)

      '現在のページを再表示
      MakeAndDispNowPage()

    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    Finally
      'カーソル戻し
      ChangeDefaultCursor(Me)
    End Try


  End Sub


#End Region

#Region "ページャーイベント"


  ''' <summary>
  ''' All four pager buttons run the same redraw. The handler does not set the page itself, so
  ''' MakeAndDispNowPage works from whatever page value the pager holds when the event fires.
  ''' </summary>
  Private Sub uscPager1_FirstButtonClick(sender As Object, e As System.EventArgs) Handles uscPager1.FirstButtonClick
    Try
      'カーソル変更
      ChangeWaitCursor(Me)

      MakeAndDispNowPage()
    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    Finally
      'カーソル戻し
      ChangeDefaultCursor(Me)
    End Try
  End Sub

  Private Sub uscPager1_LastButtonClick(sender As Object, e As System.EventArgs) Handles uscPager1.LastButtonClick
    Try
      'カーソル変更
      ChangeWaitCursor(Me)
      MakeAndDispNowPage()

    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    Finally
      'カーソル戻し
      ChangeDefaultCursor(Me)
    End Try
  End Sub

  Private Sub uscPager1_NextButtonClick(sender As Object, e As System.EventArgs) Handles uscPager1.NextButtonClick
    Try
      'カーソル変更
      ChangeWaitCursor(Me)

      MakeAndDispNowPage()

    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    Finally
      'カーソル戻し
      ChangeDefaultCursor(Me)
    End Try
  End Sub

  Private Sub uscPager1_PrevButtonClick(sender As Object, e As System.EventArgs) Handles uscPager1.PrevButtonClick
    Try
      'カーソル変更
      ChangeWaitCursor(Me)

      MakeAndDispNowPage()

    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    Finally
      'カーソル戻し
      ChangeDefaultCursor(Me)
    End Try
  End Sub
#End Region

#Region "印刷"
  ''' <summary>
  ''' 印刷ボタンを押した時
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
    ' m_dtbPrint must be rebuilt before the report is created, because RY2300 receives that table
    ' together with the period label text, the free-item titles and the patient header info.
    Try
      '印刷用のテーブルを作成(一覧をコピー)
      '20170420
      '印刷時は空白行を非表示にしている為、印刷用テーブル作成時に空白行を除く様に変更
      MakePrintPageDtbFromAllPageDtb()
      '印刷フォーマット作成
      '20170428
      'ヘッダーへ患者情報を表示する為、利用者コード、氏名、CNV識別情報を渡す様に変更
      Dim stuInfo As StuDispKanjaInfo = uscKanjaInfo.GetKanjaInfo
      Dim rptPrint As RY2300 = New RY2300(m_dtbPrint, gccLblPeriodo.Text, m_stuLstVitalJiyuKmk, stuInfo)

      Dim dlgRep As DlgReport = New DlgReport(rptPrint)
      c_frmParent.SetDialog(Me, dlgRep)

    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    End Try
  End Sub

#End Region

#Region "グラフ表示"
  Private Sub gccBtnGraph_Click(sender As Object, e As EventArgs) Handles gccBtnGraph.Click
    Try
      '20170420
      '印刷用のテーブルではなく、全表示データから作成するように変更
      '20170428
      'ヘッダーへ患者情報を表示する為、利用者コード、氏名、CNV識別情報を渡す様に変更
      Dim stuInfo As StuDispKanjaInfo = uscKanjaInfo.GetKanjaInfo
      ' Unlike printing, the graph dialog receives the full table m_dtbAllPage, both title lists
      ' and the target date.
      Dim dlgGraph As DY2301 = New DY2301(stuInfo, m_strTaisyoDate, m_dtbAllPage, m_stuLstVitalNormalKmk, m_stuLstVitalJiyuKmk)
      c_frmParent.SetDialog(Me, dlgGraph)
    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    End Try
  End Sub
#End Region

#Region "対象期間変更ラジオボタン"
  ''' <summary>
  ''' 対象期間ラジオボタン変更時イベント
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  Private Sub gccRdoPeriod_Click(sender As Object, e As EventArgs) Handles gccRgpPeriod.ItemClick
    Try
      'カーソル変更
      ChangeWaitCursor(Me)
      ' A change of period always returns to the first page before redrawing.
      uscPager1.NowPage = 0
      '対象年月が186809以前ならば週間を選択
      If LeftTrim(m_strTaisyoDate, 6) <= LeftTrim(CStr(m_nCstMinDate), 6) Then
        ' The comparison is between strings, so it only orders correctly while both sides are six
        ' digits. At or below the minimum year-month, the week option is forced on before the
        ' redraw.
        gccRdoPeriodWeek.Checked = True
      End If

      '現在のページを再表示
      MakeAndDispNowPage()
    Catch ex As Exception
      AddExceptionInfo(ex)
      PharmaLibClient.ClientModules.OutputException(Me, ex)
      c_frmParent.CloseFormForException(Me)
    Finally
      'カーソル戻し
      ChangeDefaultCursor(Me)
    End Try
  End Sub
#End Region

#Region "初期表示処理"

  ''' <summary>
  ''' 初期表示情報の取得・設定を行う
  ''' </summary>
  ''' <returns></returns>
  Private Async Function LoadAndInitAsync() As Task
    ' Loads the patient header first, then fetches the fixed and free item titles in parallel on
    ' worker threads. The fields those tasks set are read only after WhenAll, so
    ' SetCtlFromLstJiyuKmk and the pull-down see both lists. Any failure is rethrown wrapped in a
    ' resource message, leaving the handling to the caller.
    Try
      'ローディング表示
      ShowLoading(Me)

      '利用者基本情報
      Await uscKanjaInfo.LoadRiyousyaInfoAsync(m_strTaisyoDate, c_strKikanCode, m_strShisetsuCD, m_strRiyousyaCD)

      Dim tskNormalKmk As Task = Task.Run(
      Sub()
        'URL作成
        Dim strApiUrl = CreateApiUrl(m_strCstApiUrlGetNormalKmk, m_strTaisyoDate, c_strKikanCode)
        m_stuLstVitalNormalKmk = ClsWebApiOfT(Of StuVitaiJiyuKmk).GetLstData(strApiUrl)
      End Sub)

      Dim tskJiyuKmk As Task = Task.Run(
      Sub()
        'URL作成
        Dim strApiUrl = CreateApiUrl(m_strCstApiUrlGetJiyuKmk, m_strTaisyoDate, c_strKikanCode)
        m_stuLstVitalJiyuKmk = ClsWebApiOfT(Of StuVitaiJiyuKmk).GetLstData(strApiUrl)
      End Sub)

      Await Task.WhenAll(tskNormalKmk, tskJiyuKmk)

      'ローディング非表示
      HideLoading(Me)

      '20170331 並列処理したため、タスクの処理完了後にプルダウンを設定する様に変更
      '一覧SORT項目のプルダウン生成
      SetCtlFromLstJiyuKmk()

      ' Each entry's Key is the text shown in the pull-down and its Value is the data column to
      ' sort on; for example, "血圧 最高" is displayed while "血圧高" is the column.
      Dim lstSort As New ArrayList
      lstSort.Add(New DictionaryEntry("測定日時", "測定日時"))
      lstSort.Add(New DictionaryEntry("脈拍", "脈拍"))
      lstSort.Add(New DictionaryEntry("血圧 最高", "血圧高"))
      lstSort.Add(New DictionaryEntry("血圧 最低", "血圧低"))
      lstSort.Add(New DictionaryEntry("体温", "体温"))
      lstSort.Add(New DictionaryEntry("血中酸素飽和度", "血中酸素飽和度"))
      ' The free-item entries index the title list directly, so it must hold at least five titles.
      ' Fewer raises an out-of-range error, which lands in the catch below.
      lstSort.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk.Item(0).Name, "測定項目1"))
      lstSort.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk.Item(1).Name, "測定項目2"))
      lstSort.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk.Item(2).Name, "測定項目3"))
      lstSort.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk.Item(3).Name, "測定項目4"))
      lstSort.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk.Item(4).Name, "測定項目5"))
      lstSort.Add(New DictionaryEntry("対応メモ", "コメント内容"))

      ' DisplayMember and ValueMember name the Key and Value properties of DictionaryEntry.
      cbxSort.DataSource = lstSort
      cbxSort.DisplayMember = "Key"
      cbxSort.ValueMember = "Value"

    Catch ex As Exception
      HideLoading(Me)
      Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "バイタル一覧自由項目の取得・設定"), ex)
    End Try
  End Function

  ''' <summary>
  ''' バイタルデータを取得し、表示を行う
  ''' </summary>
  ''' <returns></returns>
  Private Async Function LoadAndDispAsync() As Task
    Try
      'ローディング表示
      ShowLoading(Me)

      ' The vital request runs on a worker thread and stores its list in m_stuLstVitalInfo.
      ' MakeAllPageDtbFromStuLst then turns that list into the full table before the current page
      ' is cut out and shown. The old date is updated only after those steps succeed, so after a
      ' failure IsMonthChanged still compares against the previous successful load.
      Await Task.Run(
      Sub()
        'URL作成
        Dim strApiUrl = CreateApiUrl(m_strCstApiUrlGetVital, m_strTaisyoDate, m_strShisetsuCD, m_strRiyousyaCD)
        m_stuLstVitalInfo = ClsWebApiOfT(Of StuVitalInfoData).GetLstData(strApiUrl)
      End Sub)

      'ローディング非表示
      HideLoading(Me)

      'データセットに格納
      MakeAllPageDtbFromStuLst()

      '現在のページの表示データのみ格納
      MakeAndDispNowPage()

      '更新確認のために利用
      m_strTaisyoDateOld = m_strTaisyoDate

    Catch ex As Exception
      ' The loading display is hidden here as well, because the HideLoading call in the Try block
      ' is skipped when an earlier step throws.
      HideLoading(Me)
      Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "バイタル一覧の取得＆表示"), ex)
    End Try

  End Function

#End Region

End Class
