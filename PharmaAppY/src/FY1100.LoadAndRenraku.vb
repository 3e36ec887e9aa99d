' Builds the list form's data flow: it fetches the medication-status list for the target date from
' a web API, turns it into the all-page table and shows the current page, and offers paging,
' printing and contact dialogs. The fields m_strTaisyoDate, m_stuLstFukuyakuIchiran and
' m_dtbAllPage are shared state. The date set by load or the calendar feeds LoadAndDispAsync. The
' grid rows feed ShowDlgRenraku, which can trigger the same reload. On load, the list manager and
' grid controls must exist before the data is loaded, and the facility combo is filled only after
' it. The nested comparer orders status symbols by their position in a fixed list.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Threading.Tasks
Imports PharmaLibClient
Imports PharmaLibClient.UscKanaFilter
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.ClientDefines
Imports PharmaLibGlobal

Partial Public Class FY1100
    Inherits System.Windows.Forms.Form

    '/**************************************************************************/
    '/*　機能：表示順の比較クラス                                              */
    '/*  ●は、薬局の配色だが、一覧表作成においては◎と同じ重要度。              */
    '/*  また、×と－も重要度は同じ。　　　　　　　　　　　　　　　　　　　    */
    '/**************************************************************************/
    Private Class ClsFukuyakuComparer
        Implements IComparer(Of String)

        '◎必要 / ○できればいる / ●することになっている（施設と薬局の取組）
        '▲曲がり / ×存在しない(削除） / - 未定
        Private m_lst As New List(Of String)({"◎", "○", "●", "▲", "×", "-"})

        '/**************************************************************************/
        '/*　機能： 2つの値を比較する関数　　　　　                               */
        '/*  引数  ： str1 比較する値１　　　　　　　　　　　　　　　　           */
        '/*        ： str2 比較する値２　　　　　　　　　　　　　　　　　　　   */
        '/**************************************************************************/
        Public Function Compare(str1 As String, str2 As String) As Integer Implements IComparer(Of String).Compare

            ' IndexOf returns -1 for any string not in the list, so unknown values sort before
            ' "◎". For example, "○" against "▲" gives indexes 1 and 3, so the result is negative
            ' and "○" comes first.
            Dim i1 As Integer = m_lst.IndexOf(str1)
            Dim i2 As Integer = m_lst.IndexOf(str2)

            ' The result's sign follows only the list positions, never the text of the symbols.
            Return Comparer.Default.Compare(i1, i2)
        End Function

    End Class

#Region "定数定義"

#End Region

#Region "変数群"

#End Region

#Region "マルチスレッド処理"

    '/**************************************************************************/
    '/*　機能：  一覧データの読込　                              　　　　　　　 */
    '/**[5/26追加]　分割して取得に修正*/                   
    '/**************************************************************************/
    Private Async Function LoadAndDispAsync() As Task

        Try
            ' The loading indicator is hidden on both the success path and the catch path, so a
            ' failed fetch does not leave it showing.
            ShowLoading(Me)     'ローディング表示

            ' Task.Runの引数に一覧用以外の処理を実行する関数名を記入（複数可）
            Await Task.Run(Sub()                               '一覧データの読込 [5/27]
                               ' Only the URL building and the HTTP fetch run on a thread-pool
                               ' thread. The result is stored in a field that is assigned before
                               ' the Await completes, so the table-building steps below run on the
                               ' UI thread after it is set.
                               Dim strUrl As String = CreateApiUrl(m_strCstApiUrlIchiran, New String() {m_strTaisyoDate, c_strKikanCode})
                               m_stuLstFukuyakuIchiran = ClsWebApiOfT(Of StuFukuyakuStatusKanjaIchiran).GetLstData(strUrl)
                           End Sub)

            ' The indicator is hidden as soon as the fetch ends, so the table building and page
            ' display below run without it.
            HideLoading(Me)

            '一覧データ作成
            MakeAllPageDtbFromStuLst()

            '現在のページの処理
            MakeAndDispNowPage()

        Catch ex As Exception
            HideLoading(Me)
            ' The failure is wrapped with a formatted resource message and rethrown; every caller
            ' shown catches it, reports it and closes the form.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "服薬一覧の取得＆表示"), ex)
        End Try

    End Function

#End Region


#Region "ユーザーメソッド"

    '/**************************************************************************/
    '/*　機能：  一覧LinkLabel押下時処理　　　　　　　    　　　　　　　　　　 */
    '/*  引数  ： enmRenraku　　　　:連絡の種別（施設・薬局)                    */
    '/*　　　　： sender           ：呼び元                                      */
    '/*	戻り値：なし                                                            */
    '/*  改訂履歴：2015/05/21 ワークフロー管理対応                               */
    '/*　　　　：2015/05/21 DY1100の中に連絡情報を表示する [5/22]               */
    '/**************************************************************************/
    Public Async Function ShowDlgRenraku(ByVal enmRenraku As EnmRenrakuType, ByVal sender As Object) As Task
        ' The sender must be a Control, or CType throws. Its cell's row number selects the
        ' row-suffixed labels; for row 3, for example, the user code is read from
        ' "lblRiyousyaCd3".
        Dim ctlSender As Windows.Forms.Control = CType(sender, Windows.Forms.Control)
        Dim objcell As GrapeCity.Win.Containers.CellPosition = m_objIchiranMgr.GetCellPosition(ctlSender) 'リンクラベルのあるセルを取得
        Dim intRow As Integer = objcell.Row 'リンクラベルが押されたセルの行番号を取得
        Dim strUserCode As String = gccTblIchiran.Controls("lblRiyousyaCd" & intRow).Text 'カレントの行の利用者CDを取得
        Dim strShisetsuCode As String = gccTblIchiran.Controls("lblShisetsuCd" & intRow).Text 'カレントの行の施設CDを取得
        Dim strYakujousyoNo As String = gccTblIchiran.Controls("lblYakujousyoNo" & intRow).Text 'カレントの行の処方CDを取得
        ' Facility, user and prescription codes together pick the matching row in m_dtbAllPage;
        ' Select's result is cast to the typed row array.
        Dim strWhere As String = "施設コード = '" & strShisetsuCode & "'" & " AND " & "利用者コード ='" & strUserCode & "'" & " AND " & "処方コード ='" & strYakujousyoNo & "'"
        Dim rowSelect() As DSetIchiran.FY1100Row = CType(m_dtbAllPage.Select(strWhere), DSetIchiran.FY1100Row())

        ' If no row matches, the method returns without showing any dialog.
        If rowSelect.Length > 0 Then
            '保存する連絡情報(薬局・施設)を選択する[5/22]
            Dim strRenraku As String = ""
            ' For any other contact type, strRenraku stays an empty string.
            If enmRenraku = RENRAKUTYPE_SHISETSU Then
                strRenraku = rowSelect(0).施設連絡情報
            ElseIf enmRenraku = RENRAKUTYPE_YAKKYOKU Then
                strRenraku = rowSelect(0).薬局連絡情報
            End If

            ' The dialog receives the three keys, the target date, the current contact text, and
            ' the facility and user names from the first matching row.
            Dim dlgRenraku As New DY1101(enmRenraku, strShisetsuCode, strUserCode, strYakujousyoNo, m_strTaisyoDate, strRenraku, rowSelect(0).施設名, rowSelect(0).利用者氏名)

            c_frmParent.SetDialog(Me, dlgRenraku)

            ' m_bIsSaved is read right after SetDialog returns. Only a saved pharmacy-type contact
            ' reloads the list; facility-type saves leave the shown data unchanged.
            If enmRenraku = RENRAKUTYPE_YAKKYOKU AndAlso dlgRenraku.m_bIsSaved Then
                Await LoadAndDispAsync() '一覧読込処理も分割に（重いためLoad時も分割すべき）
            End If

        End If
    End Function

#End Region

    '/**************************************************************************/
    '/*　機能： 次ページボタン押下時処理　　　　　　　    　　　　　　　　　　 */
    '/*  引数  ： sender           ：呼び元　　　　　　　　　　　　　　　　　   */
    '/*        ： e　イベント　　　　　　　　　　　　　　　　　　　　　　　   */
    '/**************************************************************************/
    Private Sub uscPager1_NextButtonClick(sender As System.Object, e As System.EventArgs) Handles UscPager1.NextButtonClick
        '次ページボタン押下時処理
        Try
            ' The next and previous handlers do the same work here: they redraw through
            ' MakeAndDispNowPage, and neither changes a page value in this code.
            ChangeWaitCursor(Me)

            MakeAndDispNowPage()

        Catch ex As Exception
            ' Every handler in this file reports errors the same way: it adds exception info,
            ' outputs it, then closes the form.
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        Finally
            ' Finally restores the cursor even after the form has been closed for an exception.
            ChangeDefaultCursor(Me)
        End Try

    End Sub

    '/**************************************************************************/
    '/*　機能： 前ページボタン押下時処理　　　　　　　    　　　　　　　　　　 */
    '/*  引数  ： sender           ：呼び元　　　　　　　　　　　　　　　　　   */
    '/*        ： e　イベント　　　　　　　　　　　　　　　　　　　　　　　   */
    '/**************************************************************************/
    Private Sub uscPager1_PrevButtonClick(sender As System.Object, e As System.EventArgs) Handles UscPager1.PrevButtonClick
        '前ページボタン押下時処理
        Try
            ChangeWaitCursor(Me)

            MakeAndDispNowPage()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        Finally
            ChangeDefaultCursor(Me)
        End Try

    End Sub

    '/**************************************************************************/
    '/*　機能：印刷ボタンクリック　　　　　　　    　　　　　　　　　　　       */
    '/*  引数  ： なし　　　　　　                                              */
    '/*	戻り値：なし                                                            */
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' The print table is rebuilt from the all-page table on each click, then passed with
            ' the target date to the report shown in a dialog.
            MakePrintPageDtbFromAllPageDtb()
            Dim rptFY1100 As New RY1100(m_dtbPrint, m_strTaisyoDate)
            Dim dlg As New DlgReport(rptFY1100)
            c_frmParent.SetDialog(Me, dlg)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this handler only runs where it is attached elsewhere. As an
    ''' Async Sub, it must catch its own exceptions, which it does.
    ''' </summary>
    Private Async Sub btnRenrakuStoY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '施設→薬局連絡情報の記入及び取得処理
        Try
            Await ShowDlgRenraku(RENRAKUTYPE_SHISETSU, sender)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as the facility handler, but with the pharmacy contact type, so a saved entry
    ''' reloads the list.
    ''' </summary>
    Private Async Sub btnRenrakuYtoS_Click(sender As System.Object, e As System.EventArgs)
        '薬局→施設連絡情報の記入及び取得処理
        Try
            Await ShowDlgRenraku(RENRAKUTYPE_YAKKYOKU, sender)
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

    '/**************************************************************************/
    '/*　機能：Form_load時処理　　　　　　　                                   */
    '/*  引数  なし                                                            　*/
    '/*	戻り値：なし                                                            */
    '/*  20201005 表示部分が使いにくいので使いやすいように変更他 	            */
    Private Async Sub FY1100_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Order matters: the list manager, combos and grid controls are set up before the awaited
        ' load, and the facility combo is filled only after the data arrives.
        Try
            ChangeWaitCursor(Me)                '砂時計開始

            '一覧管理クラスのインスタンス生成と初期化
            m_objIchiranMgr = New ClsIchiranManager(gccTblIchiran, 2)

            '一覧Filter用年月の初期値を今日に設定
            m_strTaisyoDate = Format(Now, "yyyyMMdd")     '現在の対象日付(初期設定年月日は今日）
            ' The date changer and m_strTaisyoDate each read Now separately, both standing for
            ' today.
            uscDateChanger1.CurrentDate = Now

            'コンボボックスの初期化
            InitCmbSort()                       '表示順コンボボックスの初期化 
            ' The facility filter is initialized here and filled by AddCmbShisetsuFilter only once
            ' the list data has loaded.
            InitCmbShisetsuFilter()             '施設フィルターを初期化に

            'かなのＵｓｃ処理(全科目)
            uscKanaFilter1.SelectKanaButton(EnmKana.All)    '全ボタンを押し状態に

            ' The grid stays hidden while controls are built and data loads. If an exception
            ' occurs, it is never shown again before the form closes.
            gccTblIchiran.Visible = False       'いったん表示をOFF

            '一覧のコントロールを作成
            MakeIchiranCtrl()

            '一覧データの読込と表示 [5/27]
            Await LoadAndDispAsync()

            '施設コンボに一覧の対象データから生成する
            AddCmbShisetsuFilter()

            gccTblIchiran.Visible = True

            ' Loaded is raised only after a successful load and display.
            RaiseEvent Loaded(Me, EventArgs.Empty)

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        Finally
            ChangeDefaultCursor(Me)
        End Try
    End Sub

    '/**************************************************************************/
    '/*　機能：カレンダーボタン押下時処理                                       */
    '/*  引数  sender　　：呼び元                                               */
    '/*        e   　　：ｲﾍﾞﾝﾄ   　　　　                                       */
    '/*	戻り値：なし                                                            */
    '/**************************************************************************/
    Private Async Sub btnCalender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalender.Click

        Try
            ' Using disposes the calendar dialog on every path, including the early Exit Sub when
            ' OK is not pressed.
            Using dlgCal As New DlgCalendar
            'カレンダーに現在の日付をセットする
            dlgCal.MonthCalendar1.SetDate(uscDateChanger1.CurrentDate)

            '   OKボタン押下時処理　以下を行う
            If DialogResult.OK <> dlgCal.ShowDialog() Then Exit Sub

            ' The inner Finally resets the cursor, but exceptions still reach the outer Catch for
            ' reporting.
            Try
                ChangeWaitCursor(Me)                '砂時計開始

                uscDateChanger1.CurrentDate = dlgCal.MonthCalendar1.SelectionEnd
                ' The date changer and m_strTaisyoDate are kept in step, the field holding the
                ' selection as an eight-digit yyyyMMdd string, which LoadAndDispAsync puts into
                ' the API URL.
                m_strTaisyoDate = uscDateChanger1.CurrentDate.ToString("yyyyMMdd")
                '一覧データの読込処理[5/26]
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

End Class
