' Keeps a per-page view and a print view of a list of measurement records for one target date. The
' rows in m_stuLstVitalInfo are first loaded into m_dtbAllPage by MakeAllPageDtbFromStuLst.
' FilterAndSortDtb then narrows them to the period chosen by the day, week or month options and
' orders them by the item selected in cbxSort. MakeNowPageDtbFromAllPageDtb cuts that result to
' the pager's current page. MakePrintPageDtbFromAllPageDtb keeps every filtered row. Both pass
' through CopyToDtb, which reformats the date and time for display, while MakeIchiranCtrl builds
' the fixed grid of per-row controls.
#Region " IMPORTs "
Imports System.Runtime.InteropServices
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility
#End Region

Partial Public Class FY2300
    Inherits System.Windows.Forms.Form

#Region " CONTROLS "

#End Region

#Region " EVENT "

#End Region

#Region " INNER MEMBER "

    ''' <summary>
    ''' Holds every loaded row in raw form, with 測定日時 set as the sort key; Friend, so other code in
    ''' the assembly can read or replace it.
    ''' </summary>
    Friend m_dtbAllPage As New DSetIchiran.FY2300DataTable
    ''' <summary>
    ''' Display-format copy of only the rows on the current page; rebuilt on each call to
    ''' MakeNowPageDtbFromAllPageDtb.
    ''' </summary>
    Private m_dtbNowPage As New DSetIchiran.FY2300DataTable
    ''' <summary>
    ''' Display-format copy of all filtered, sorted rows, unpaged.
    ''' </summary>
    Private m_dtbPrint As New DSetIchiran.FY2300DataTable

#End Region

#Region " CONSTRUCTOR "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="strShisetsuCD">施設CD</param>
    ''' <param name="strRiyousyaCD">利用者CD</param>
    ''' <param name="strTaisyoDate">対象年月日</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal strShisetsuCD As String, ByVal strRiyousyaCD As String, ByVal strTaisyoDate As String)
        ' Any constructor failure is annotated through AddCtorExceptionInfo and rethrown with its
        ' original stack.
        Try
            InitializeComponent()

            ' The radio items are looked up by key in gccRgpPeriod, so these keys must match the
            ' item names set in the designer.
            Me.gccRdoPeriodDay = Me.gccRgpPeriod.Items("gccRdoPeriodDay")
            Me.gccRdoPeriodWeek = Me.gccRgpPeriod.Items("gccRdoPeriodWeek")
            Me.gccRdoPeriodMonth = Me.gccRgpPeriod.Items("gccRdoPeriodMonth")

            ' These three values are only stored here; the period methods later read
            ' m_strTaisyoDate as the reference date.
            m_strRiyousyaCD = strRiyousyaCD
            m_strTaisyoDate = strTaisyoDate
            m_strShisetsuCD = strShisetsuCD

        Catch ex As Exception
            ClientModules.AddCtorExceptionInfo(ex, Me)
            Throw
        End Try
    End Sub

#End Region

#Region " METHODS "

    ''' <summary>
    ''' 今ページとその表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeAndDispNowPage()
        ' Layout is suspended while the label, data and controls are rewritten, and the Finally
        ' block resumes it even if a step throws.
        Try
            Me.gccTblIchiran.SuspendLayout()

            ' The label is set first, then the page table is rebuilt, and only then is the display
            ' filled from m_dtbNowPage.
            Call SetLblPeriod()
            Call MakeNowPageDtbFromAllPageDtb()
            Call SetCtlFromNowPageDtb()

        Finally
            Me.gccTblIchiran.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' 全ページデータからフィルタ、ソートしたデータを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FilterAndSortDtb() As IEnumerable(Of DSetIchiran.FY2300Row)
        ' The query is lazy, so the filter and the sort run again each time a caller enumerates
        ' the result.
        Dim ienQuery As IEnumerable(Of DSetIchiran.FY2300Row) = m_dtbAllPage.AsEnumerable

        '対象期間指定
        ienQuery = DY2301.FilterByPeriod(ienQuery, DY2301.GetStuPeriod(gccRdoPeriodDay.Checked, gccRdoPeriodWeek.Checked, gccRdoPeriodMonth.Checked, m_strTaisyoDate))

        'ソート項目指定
        Dim strSortItem As Object = Me.cbxSort.SelectedItem.Value
        ' strSortItem is the value of the selected combo item; any value not listed below throws.
        Select Case strSortItem
            Case "測定日時"
                ienQuery = ienQuery.OrderBy(Function(drwItem) drwItem.測定日時)

            ' Numeric columns are stored as strings and compared through ClsNumberEmptyComparer;
            ' ties fall back to 測定日時 order.
            Case "脈拍", "血圧高", "血圧低", "体温", "血中酸素飽和度", "測定項目1", "測定項目2", "測定項目3", "測定項目4", "測定項目5"
                '空文字を後にして、値でソート
                Dim icm As IComparer(Of String) = New PharmaLibClient.ClsNumberEmptyComparer
                ' Indexing the row by the column name lets a single branch handle all ten numeric
                ' columns.
                ienQuery = ienQuery.OrderBy(Function(drwItem) CStr(drwItem(strSortItem)), icm) _
                                   .ThenBy(Function(drwItem) drwItem("測定日時"))

            ' Comment text uses ClsStringEmptyComparer instead of numeric ordering, again with
            ' 測定日時 breaking ties.
            Case "コメント内容"
                '空文字を後にして、値でソート
                Dim icm As IComparer(Of String) = New PharmaLibClient.ClsStringEmptyComparer
                ienQuery = ienQuery.OrderBy(Function(drwItem) drwItem.コメント内容, icm) _
                                   .ThenBy(Function(drwItem) drwItem("測定日時"))

            Case Else
                ' The bad sort value is attached under Exception.Data so it travels with the
                ' exception.
                Dim exSort As New Exception(String.Format(My.Resources.CM_X_Exception, "ソート項目が不正なため"))
                exSort.Data.Add("ソート項目", strSortItem)
                Throw exSort
        End Select

        Return ienQuery
    End Function

    ''' <summary>
    ''' 全ページデータからフィルタ、ソートの上、表示すべきページのデータを抽出してdtbに入れる
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeNowPageDtbFromAllPageDtb()
        'フィルタ、ソート後のデータ取得
        Dim ienQuery As IEnumerable(Of DSetIchiran.FY2300Row) = Me.FilterAndSortDtb

        'ページコントロールのレコード数を更新
        Me.uscPager1.RecordCount = ienQuery.Count
        ' RecordCount is assigned before UpdateLabel and GetOffsetRow are called. For example,
        ' with 25 filtered rows, 10 per page and an offset of 20, Skip(20).Take(10) gives the last
        ' 5 rows.
        Me.uscPager1.UpdateLabel()
        Dim intOffsetRow As Integer = Me.uscPager1.GetOffsetRow()
        Dim intTakeRows As Integer = Me.uscPager1.RecordsPerPage

        '表示ページ分絞り込み
        ienQuery = ienQuery.Skip(intOffsetRow)
        ' Take stops at the end of the sequence, so a short last page gives fewer rows, not an
        ' error.
        ienQuery = ienQuery.Take(intTakeRows)

        '現在ページ用dtbに格納
        Me.m_dtbNowPage = Me.CopyToDtb(ienQuery)

    End Sub

    ''' <summary>
    ''' 印刷範囲ページのデータを全ページデータから抽出してdtbに入れる
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakePrintPageDtbFromAllPageDtb()
        'フィルタ、ソート後のデータ取得
        Dim ienQuery As IEnumerable(Of DSetIchiran.FY2300Row) = Me.FilterAndSortDtb

        '印刷用dtbに格納
        Me.m_dtbPrint = Me.CopyToDtb(ienQuery)

    End Sub

    ''' <summary>
    ''' 選択中の対象期間を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetStuPeriod() As StuPeriod
        ' If no option is checked, no case runs and stuRet is returned as it was initialised from
        ' Nothing.
        Dim stuRet As StuPeriod = Nothing

        ' Select Case True picks the first checked option in the order day, week, month.
        Select Case True
            Case Me.gccRdoPeriodDay.Checked
                '日
                stuRet.dteStart = ConvertDateTime(m_strTaisyoDate, "000000")
                stuRet.dteEnd = ConvertDateTime(m_strTaisyoDate, "235959")

            Case Me.gccRdoPeriodWeek.Checked
                '週
                stuRet.dteStart = ConvertDateTime(m_strTaisyoDate, "000000").AddDays(-6)
                stuRet.dteEnd = ConvertDateTime(m_strTaisyoDate, "235959")

            Case Me.gccRdoPeriodMonth.Checked
                '月
                Dim dteTmp As DateTime = ConvertDateTime(m_strTaisyoDate, "000000")
                ' Only the day is forced to 1; the year, month and time come from the target date,
                ' so the start is the first of the month at 00:00:00.
                stuRet.dteStart = New DateTime(dteTmp.Year, dteTmp.Month, 1, dteTmp.Hour, dteTmp.Minute, dteTmp.Second)
                dteTmp = ConvertDateTime(m_strTaisyoDate, "235959")
                ' Going from the 1st at 23:59:59 forward one month and back one day gives the
                ' month's last day. For a 30-day month, that is the 30th at 23:59:59.
                stuRet.dteEnd = New DateTime(dteTmp.Year, dteTmp.Month, 1, dteTmp.Hour, dteTmp.Minute, dteTmp.Second).AddMonths(1).AddDays(-1)
        End Select

        Return stuRet
    End Function

    ''' <summary>
    ''' 全ページデータのデータ型をディープコピーして返す
    ''' </summary>
    ''' <param name="ienQuery"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CopyToDtb(ByVal ienQuery As IEnumerable(Of DSetIchiran.FY2300Row)) As DSetIchiran.FY2300DataTable

        ' The copy is a new table, so page or print data can be rebuilt without touching
        ' m_dtbAllPage. 測定日時 is not copied into it.
        Dim dtb As New DSetIchiran.FY2300DataTable

        For Each erwData As DSetIchiran.FY2300Row In ienQuery.AsEnumerable
            Dim drwNew As DSetIchiran.FY2300Row = dtb.Rows.Add

            drwNew.No = erwData.No
            ' The raw date string is converted with GetWarekiFromStr and the time with
            ' ConvTimeStyle, so the copy holds display text, not the stored form.
            drwNew.測定年月日 = GetWarekiFromStr(erwData.測定年月日)
            drwNew.測定時刻 = ConvertFunctions.ConvTimeStyle(ConvertStr(erwData.測定時刻, ""))       '時刻表示形式は変換して格納
            drwNew.コメント内容 = erwData.コメント内容
            drwNew.脈拍 = erwData.脈拍
            drwNew.血圧高 = erwData.血圧高
            drwNew.血圧低 = erwData.血圧低
            drwNew.体温 = erwData.体温
            drwNew.血中酸素飽和度 = erwData.血中酸素飽和度
            drwNew.測定項目1 = erwData.測定項目1
            drwNew.測定項目2 = erwData.測定項目2
            drwNew.測定項目3 = erwData.測定項目3
            drwNew.測定項目4 = erwData.測定項目4
            drwNew.測定項目5 = erwData.測定項目5

            ' AcceptChanges marks each copied row as unchanged, so the new table carries no
            ' pending additions.
            drwNew.AcceptChanges()
        Next

        Return dtb
    End Function

    ''' <summary>
    ''' 対象期間のラベル設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLblPeriod()

        '対象期間
        Dim stuPrd As StuPeriod = GetStuPeriod()
        ' The label uses this form's GetStuPeriod, while FilterAndSortDtb takes its range from
        ' DY2301.GetStuPeriod with the same inputs.
        Dim strStart As String = GetWarekiFromDate(stuPrd.dteStart)
        Dim strEnd As String = GetWarekiFromDate(stuPrd.dteEnd)

        Me.gccLblPeriodo.Visible = True
        ' When both ends format to the same text, one value is shown; otherwise the label reads
        ' "start ～ end".
        If strStart = strEnd Then
            Me.gccLblPeriodo.Text = strStart
        Else
            Me.gccLblPeriodo.Text = strStart & " ～ " & strEnd
        End If
    End Sub

    ''' <summary>
    ''' 全ページデータをstuLstから作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeAllPageDtbFromStuLst()
        ' The table is replaced before the loop, so an exception part way through leaves
        ' m_dtbAllPage holding only the rows added so far.
        Me.m_dtbAllPage = New DSetIchiran.FY2300DataTable

        Dim drwData As DSetIchiran.FY2300Row

        Try
            For Each stuTmp As StuVitalInfoData In Me.m_stuLstVitalInfo

                ' Rows.Add() with no arguments appends an empty typed row that the following lines
                ' fill in.
                drwData = Me.m_dtbAllPage.Rows.Add()
                If ConvertStr(stuTmp.Nengappi, "") = "" Then
                    drwData.測定年月日 = ""
                Else
                    drwData.測定年月日 = ConvertStr(stuTmp.Nengappi, "")
                End If

                drwData.測定年月日 = ConvertStr(stuTmp.Nengappi, "")
                drwData.測定時刻 = ConvertStr(stuTmp.Jikoku, "")
                ' The date and time are joined with a space into one string, and that string is
                ' the key for the 測定日時 sort.
                drwData.測定日時 = ConvertStr(stuTmp.Nengappi, "") & " " & ConvertStr(stuTmp.Jikoku, "")
                drwData.脈拍 = ConvertStr(stuTmp.Myaku, "")
                drwData.血圧高 = ConvertStr(stuTmp.Hketsu, "")
                drwData.血圧低 = ConvertStr(stuTmp.Lketsu, "")
                drwData.体温 = ConvertStr(stuTmp.Taion, "")
                drwData.血中酸素飽和度 = ConvertStr(stuTmp.Spo2, "")
                drwData.測定項目1 = ConvertStr(stuTmp.Komoku1, "")
                drwData.測定項目2 = ConvertStr(stuTmp.Komoku2, "")
                drwData.測定項目3 = ConvertStr(stuTmp.Komoku3, "")
                drwData.測定項目4 = ConvertStr(stuTmp.Komoku4, "")
                drwData.測定項目5 = ConvertStr(stuTmp.Komoku5, "")
                drwData.コメント内容 = ConvertStr(stuTmp.Comment, "")
                drwData.AcceptChanges()

            Next

        Catch ex As Exception
            ' The original exception is kept as the inner exception of the wrapper.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "全ページ用データテーブル作成"), ex)
        End Try

    End Sub

    ''' <summary>
    ''' 時系列項目をstuLstから作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetCtlFromLstJiyuKmk()
        Dim lblUnit As GrapeCity.Win.Buttons.GcLabel
        Dim intIndex As Integer = 1
        ' Names and units go to labels numbered from 1 in list order, so the list must not hold
        ' more entries than there are gccLblJiyuKmkName/Unit labels. A missing name yields
        ' Nothing, and setting Text then fails.
        For Each stuTmp As StuVitaiJiyuKmk In Me.m_stuLstVitalJiyuKmk

            CType(Me.gccTblIchiran.Controls("gccLblJiyuKmkName" & intIndex), GrapeCity.Win.Buttons.GcLabel).Text = stuTmp.Name
            lblUnit = CType(Me.gccTblIchiran.Controls("gccLblJiyuKmkUnit" & intIndex), GrapeCity.Win.Buttons.GcLabel)
            ' A unit such as "kg" shows as "(kg)"; an empty unit leaves the label blank instead of
            ' "()".
            If stuTmp.Unit <> "" Then
                lblUnit.Text = "(" & stuTmp.Unit & ")"
            Else
                lblUnit.Text = ""
            End If
            intIndex += 1
        Next
    End Sub

    ''' <summary>
    ''' データ１行分のコントロール作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeIchiranCtrl()
        Dim strTmpName As String = ""
        Try
            ' Argument exceptions from BeginAddControls are swallowed, so the controls are still
            ' built when the parent's resize helper rejects the call.
            ClientDefines.c_frmParent.gccResize.BeginAddControls()
        Catch ex As System.ArgumentNullException
        Catch ex As ArgumentException
        End Try


        ' One row of controls is created for each slot in a page, named with the row index as
        ' suffix (row 0 gives "lblNumber0", "btnEdit0" and so on). Columns run from 1 for the
        ' number to 16 for the memo.
        For intRow As Integer = 0 To Me.uscPager1.RecordsPerPage - 1

            'No
            strTmpName = "lblNumber" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, _
                                             1, intRow, _
                                             ClsIchiranManager.EnmAlignType.Right, _
                                             "", _
                                             10)

            '編集
            strTmpName = "btnEdit" & intRow
            ' Edit and delete buttons take columns 2 and 3 of every row, whether or not a record
            ' fills it.
            m_objIchiranMgr.AddGcButton(strTmpName, _
                                              2, intRow, _
                                              "編集")

            '削除
            strTmpName = "btnDelete" & intRow
            m_objIchiranMgr.AddGcButton(strTmpName, _
                                              3, intRow, _
                                              "削除")

            '測定日
            strTmpName = "lblDate" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, _
                                              4, intRow, _
                                              ClsIchiranManager.EnmAlignType.LeftFixed, _
                                              "", _
                                              10)

            '測定時刻
            strTmpName = "lblTime" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, _
                                              5, intRow, _
                                              ClsIchiranManager.EnmAlignType.LeftFixed, _
                                              "", _
                                              10)

            'バイタル1
            strTmpName = "lblVitalN1" & intRow
            ' Columns 6 to 10 hold the lblVitalN labels and columns 11 to 15 the lblVitalJ labels,
            ' numbered 1 to 5 to match the label names.
            m_objIchiranMgr.AddGcLabel(strTmpName, 6, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)

            'バイタル2
            strTmpName = "lblVitalN2" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 7, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)

            'バイタル3
            strTmpName = "lblVitalN3" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 8, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)

            'バイタル4
            strTmpName = "lblVitalN4" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 9, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)

            'バイタル5
            strTmpName = "lblVitalN5" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 10, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)


            '時系列項目1
            strTmpName = "lblVitalJ1" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 11, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)

            '時系列項目2
            strTmpName = "lblVitalJ2" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 12, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)

            '時系列項目3
            strTmpName = "lblVitalJ3" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 13, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)

            '時系列項目4
            strTmpName = "lblVitalJ4" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 14, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)

            '時系列項目5
            strTmpName = "lblVitalJ5" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 15, intRow, ClsIchiranManager.EnmAlignType.Center, "", 10)

            'メモ
            strTmpName = "lblMemo" & intRow
            m_objIchiranMgr.AddGcLabel(strTmpName, 16, intRow, ClsIchiranManager.EnmAlignType.Left, "", 10)
        Next

        Try
            ' Only ArgumentNullException is caught here, unlike the two types caught around
            ' BeginAddControls.
            ClientDefines.c_frmParent.gccResize.EndAddControls()
        Catch ex As System.ArgumentNullException
        End Try

    End Sub

#End Region
End Class
