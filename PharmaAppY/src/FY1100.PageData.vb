' Builds the tables behind this form's list and its printout from the list
' m_stuLstFukuyakuIchiran. MakeAllPageDtbFromStuLst turns each list item into one row of
' m_dtbAllPage. FilterAndSortDtb narrows those rows by the facility and kana selections and orders
' them by the key chosen in cbxSort. MakeNowPageDtbFromAllPageDtb cuts the current page out of
' that result into m_dtbNowPage, using UscPager1. MakePrintPageDtbFromAllPageDtb copies the whole
' result into m_dtbPrint. m_dtbAllPage must be filled first, because both page builders read only
' that table.
Option Explicit On
Imports PharmaLibGlobal

Partial Public Class FY1100
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' フィルタ・ソートを実施し、IEnumerable&lt;FY1100Row&gt;を返す
    ''' </summary>
    Private Function FilterAndSortDtb() As IEnumerable(Of DSetIchiran.FY1100Row)
        ' The query is lazy, so nothing is filtered or sorted until a caller enumerates the
        ' returned sequence.
        Dim ienQuery = m_dtbAllPage.AsEnumerable
        ' The key is read once into a local string, so a later combo change does not alter a query
        ' already built. An empty key means no facility restriction.
        Dim strShisetsuFilter As String = CStr(cbxShisetsuFilter.SelectedItem.Key)
        If (strShisetsuFilter <> "") Then   '絞込対象の施設が設定されている場合
            ienQuery = From drwItem In ienQuery
                       Where drwItem.施設コード = strShisetsuFilter
        End If

        ' The kana selection is captured here and passed to FilterByKana for each row when the
        ' query runs.
        Dim kanafilter = uscKanaFilter1.GetSelectedKana()
        ' The kana filter is applied on every call, even when no facility is chosen.
        ienQuery = From drwItem In ienQuery
                   Where FilterByKana(drwItem.利用者カナ, kanafilter)

        ' The sort value also serves as a column name: the generic cases read drwItem(strSort), so
        ' each Case string there must match a column of the FY1100 table.
        Dim strSort As Object = cbxSort.SelectedItem.Value

        Select Case strSort
            ' Each branch orders by its main key and then breaks ties with the remaining keys
            ' among facility name, kana and 薬情書番号.
            Case "施設名"   '施設名→利用者カナ昇順→処方コード昇順
                ienQuery = From drwItem In ienQuery
                           Order By drwItem.施設名,
                           drwItem.利用者カナ,
                           drwItem.薬情書番号

            Case "利用者カナ"   '利用者カナ(ふりがな)→施設名昇順→処方コード昇順
                ienQuery = From drwItem In ienQuery
                           Order By drwItem.利用者カナ,
                           drwItem.施設名,
                           drwItem.薬情書番号

            Case "薬情書番号"   '処方コード昇順
                ienQuery = From drwItem In ienQuery
                           Order By drwItem.薬情書番号,
                           drwItem.施設名,
                           drwItem.利用者カナ     'ソート指示未定義項目には完全に一致するケースも発生するため

            Case "残薬日数_施設", "残薬日数_薬局", "残薬日数_計"
                ' The remaining-days columns hold text from ConvertStr, so a custom string
                ' comparer decides their order.
                Dim comp As IComparer(Of String) = New PharmaLibClient.ClsNumberSymbolComparer '#, >, <等の記号を除外してソートせよ
                ienQuery = ienQuery.OrderBy(Function(drwItem) CStr(drwItem(strSort)), comp).
                           ThenBy(Function(drwItem) drwItem.施設名).
                           ThenBy(Function(drwItem) drwItem.利用者カナ).
                           ThenBy(Function(drwItem) drwItem.薬情書番号)

            Case "連絡情報"     '内容があるデータを上にする
                Dim comp As IComparer(Of String) = New PharmaLibClient.ClsStringEmptyComparer  '空文字を末尾にソート
                ienQuery = ienQuery.OrderBy(Function(drwItem) CStr(drwItem(strSort)), comp).
                           ThenBy(Function(drwItem) drwItem.施設名).
                           ThenBy(Function(drwItem) drwItem.利用者カナ).
                           ThenBy(Function(drwItem) drwItem.薬情書番号)

            ' These names match the columns built as "定期薬_" & intNo and "その他薬_" & intNo in
            ' MakeAllPageDtbFromStuLst, plus 頓服薬. They hold the symbols returned by
            ' ConvFukuyakuStatusToKigou.
            Case "定期薬_0", "定期薬_1", "定期薬_2", "定期薬_3", "定期薬_4", "定期薬_9",
                "その他薬_2", "その他薬_3", "その他薬_4", "その他薬_5", "その他薬_6", "その他薬_9",
                "頓服薬"
                '服薬状況(コード)順にソート
                Dim comp As IComparer(Of String) = New ClsFukuyakuComparer
                ienQuery = ienQuery.OrderBy(Function(drwItem) CStr(drwItem(strSort)), comp).
                           ThenBy(Function(drwItem) drwItem.施設名).
                           ThenBy(Function(drwItem) drwItem.利用者カナ).
                           ThenBy(Function(drwItem) drwItem.薬情書番号)

            ' These columns are Boolean, so Descending puts True, the rows with contact text,
            ' first. Only this key is descending, and the tie-break keys stay ascending.
            Case "施設から薬局への連絡の有無", "薬局から施設への連絡の有無"
                '内容があるデータを上にする
                ienQuery = From drwItem In ienQuery
                           Order By drwItem(strSort) Descending,
                           drwItem.施設名,
                           drwItem.利用者カナ,
                           drwItem.薬情書番号

            ' The column holds the value ConvWarekiYear stored in MakeAllPageDtbFromStuLst, so
            ' rows follow that stored value.
            Case "処方日"
                '処方日昇順にソート
                ienQuery = From drwItem In ienQuery
                           Order By drwItem(strSort),
                           drwItem.施設名,
                           drwItem.利用者カナ,
                           drwItem.薬情書番号

            Case Else
                ' Any sort value not listed above stops the query build, and the offending value
                ' travels in the exception's Data under "ソート項目".
                Dim exSort As New Exception(String.Format(My.Resources.CM_X_Exception, "ソート項目が不正なため"))
                exSort.Data.Add("ソート項目", strSort)
                Throw exSort
        End Select

        ' The sequence is still deferred, so each enumeration re-runs the filtering and the
        ' ordering.
        Return ienQuery
    End Function

    ''' <summary>
    ''' 全ページ用データテーブルから絞り込み・ソート・現在ページの抽出を行い、
    ''' 現在ページ用データテーブルを更新する
    ''' </summary>
    Private Sub MakeNowPageDtbFromAllPageDtb()
        'データ取得
        Dim ienQuery = FilterAndSortDtb()
        '全ページ数カウント
        UscPager1.RecordCount = ienQuery.Count
        ' The pager receives the full filtered count before the page slice is taken, so its label
        ' reflects every matching row and not just this page.
        UscPager1.UpdateLabel()
        '現在ページの表示位置まで飛ばす
        Dim intMoveRecords As Integer = UscPager1.GetOffsetRow
        '現在ページの表示件数分を返す
        Dim intTakeRecords As Integer = UscPager1.RecordsPerPage
        'ページ内の位置までスキップしてからデータを抽出する
        ienQuery = ienQuery.Skip(intMoveRecords)
        ' The last page can hold fewer than RecordsPerPage rows.
        ienQuery = ienQuery.Take(intTakeRecords)
        ' Example: with 45 matching rows, GetOffsetRow returning 40 and RecordsPerPage 20, Skip
        ' leaves 5 rows and Take returns those 5. m_dtbNowPage is then replaced by a new table.
        m_dtbNowPage = CopyToDtb(ienQuery)
    End Sub

    ''' <summary>
    ''' 全ページ用データテーブルから絞り込み・ソートを行い、印刷用データテーブルを更新する
    ''' </summary>
    Private Sub MakePrintPageDtbFromAllPageDtb()
        Dim ienQuery = FilterAndSortDtb()
        ' The print table gets every filtered and sorted row, with no paging.
        m_dtbPrint = CopyToDtb(ienQuery)
    End Sub


    ''' <summary>
    ''' IEnumerable(Of DSetIchiran.FY1100Row)をDSetIchiran.FY1100DataTableにコピーする
    ''' </summary>
    ''' <param name="ienQuery">コピー元のIEnumerable(Of DSetIchiran.FY1100Row)</param>
    Private Function CopyToDtb(ienQuery As IEnumerable(Of DSetIchiran.FY1100Row)) As DSetIchiran.FY1100DataTable
        ' The function's own name is the return variable, so each row is imported into this fresh
        ' table and the table is returned when the loop ends.
        CopyToDtb = New DSetIchiran.FY1100DataTable
        For Each drw As DSetIchiran.FY1100Row In ienQuery.AsEnumerable
            ' ImportRow copies values and row state into the new table, and the source rows stay
            ' in m_dtbAllPage.
            CopyToDtb.ImportRow(drw)
        Next
    End Function

    ''' <summary>
    ''' m_stuLstFukuyakuIchiranからm_dtbAllPageを更新する
    ''' </summary>
    ''' <remarks>
    ''' 処理対象(m_dtbAllPage, m_stuLstFukuyakuIchiran)
    ''' </remarks>
    Private Sub MakeAllPageDtbFromStuLst()

        ' Clearing comes before the empty check, so a Nothing or empty list leaves m_dtbAllPage
        ' empty rather than stale.
        m_dtbAllPage.Rows.Clear()
        If m_stuLstFukuyakuIchiran Is Nothing OrElse m_stuLstFukuyakuIchiran.Count = 0 Then Exit Sub

        Try
            Dim drwShowRecord As DSetIchiran.FY1100Row
            Dim strDate As String
            For i As Integer = 0 To m_stuLstFukuyakuIchiran.Count - 1
                ' Rows.Add with no values appends a row with column defaults, and the fields are
                ' then set on that row.
                drwShowRecord = CType(m_dtbAllPage.Rows.Add(), DSetIchiran.FY1100Row)
                With m_stuLstFukuyakuIchiran(i)
                    ' No records the 1-based position in the source list, e.g. index 0 gives "1".
                    ' It is fixed here and does not change with the later sort.
                    drwShowRecord.No = CStr(i + 1)
                    drwShowRecord.利用者コード = .RiyouCD
                    drwShowRecord.利用者氏名 = .RiyouNm
                    drwShowRecord.利用者カナ = .RiyouKana
                    drwShowRecord.施設コード = .SistuCD
                    drwShowRecord.処方コード = .SyohouCD
                    drwShowRecord.施設名 = .SistuNm
                    strDate = .SyohouHakkouDate
                    ' The same issue date fills the screen and report columns. The two calls
                    ' differ only in the second argument.
                    drwShowRecord.処方箋発行日 = PharmaLibUtility.ConvertFunctions.ConvWarekiYear(strDate, True, False)
                    drwShowRecord.処方箋発行日帳票 = PharmaLibUtility.ConvertFunctions.ConvWarekiYear(strDate, False, False)
                    ' 薬情書番号 holds the same SyohouCD as 処方コード, and every sort uses it as a
                    ' tie-break key.
                    drwShowRecord.薬情書番号 = .SyohouCD
                    strDate = .SyohouDate
                    drwShowRecord.処方日 = PharmaLibUtility.ConvertFunctions.ConvWarekiYear(strDate, True, False)
                    drwShowRecord.残薬日数_施設 = PharmaLibUtility.ConvertModule.ConvertStr(.TeikiZanNissuS)
                    drwShowRecord.残薬日数_薬局 = PharmaLibUtility.ConvertModule.ConvertStr(.TeikiZanNissuY)
                    drwShowRecord.残薬日数_計 = PharmaLibUtility.ConvertModule.ConvertStr(.TeikiZanNissuTotal)
                    drwShowRecord.日数 = CStr(.ZanNissu)


                    ' These temporaries are shared by the regular, other and as-needed drug
                    ' sections below, and each section overwrites the status before using it.
                    Dim strTmpZanyakuStatus As String = ""
                    Dim strZanyakuCD As String = ""
                    Dim arrFukuhouChohyo As StuFukuyakuIchiranChohyoJiten() = Nothing   '該当服用分類のItemが複数ある場合の格納先

                    '新定期薬処理
                    For Each intNo As Integer In {0, 1, 2, 3, 4, 9}
                        ' Each number selects its FJiten field, and the result goes into the
                        ' column "定期薬_" & intNo. For example, 9 reads FJiten9 into "定期薬_9".
                        Select Case intNo
                            Case 0
                                strTmpZanyakuStatus = .FJiten0
                            Case 1
                                strTmpZanyakuStatus = .FJiten1
                            Case 2
                                strTmpZanyakuStatus = .FJiten2
                            Case 3
                                strTmpZanyakuStatus = .FJiten3
                            Case 4
                                strTmpZanyakuStatus = .FJiten4
                            Case 9
                                strTmpZanyakuStatus = .FJiten9
                        End Select

                        '一覧
                        drwShowRecord("定期薬_" & intNo) = ConvFukuyakuStatusToKigou(strTmpZanyakuStatus)

                        '朝昼夕帳票 複数Itemが存在する可能性がある場合
                        If (intNo = 1 Or intNo = 2 Or intNo = 3) AndAlso arrFukuhouChohyo IsNot Nothing Then
                            For Each chohyoFukuyakuItem As StuFukuyakuIchiranChohyoJiten In arrFukuhouChohyo
                                '既に複数選択されてる場合は改行
                                If drwShowRecord("定期薬帳票_" & intNo) <> "" Then
                                    drwShowRecord("定期薬帳票_" & intNo) &= vbCrLf
                                End If

                                strZanyakuCD = PharmaLibUtility.StringFunctions.RightTrim(chohyoFukuyakuItem.JitenCD, 1) '下1桁を削除
                                drwShowRecord("定期薬帳票_" & intNo) &= PharmaLibClient.ClientFunctions.GetFukuhouName(strZanyakuCD) & ConvFukuyakuStatusToKigou(chohyoFukuyakuItem.StatusCD)
                            Next
                        End If
                    Next


                    'その他薬処理(新定期薬に無い少ないほうをその他薬)
                    For Each intNo As Integer In {1, 2, 3, 4, 5, 6, 9}
                        ' Works like the regular-drug loop, reading YType1 to YType9 into "その他薬_"
                        ' & intNo. Of these columns, the sort in FilterAndSortDtb accepts only
                        ' numbers 2 to 6 and 9.
                        Select Case intNo
                            Case 1
                                strTmpZanyakuStatus = .YType1
                            Case 2
                                strTmpZanyakuStatus = .YType2
                            Case 3
                                strTmpZanyakuStatus = .YType3
                            Case 4
                                strTmpZanyakuStatus = .YType4
                            Case 5
                                strTmpZanyakuStatus = .YType5
                            Case 6
                                strTmpZanyakuStatus = .YType6
                            Case 9
                                strTmpZanyakuStatus = .YType9
                        End Select

                        '一覧
                        drwShowRecord("その他薬_" & intNo) = ConvFukuyakuStatusToKigou(strTmpZanyakuStatus)
                    Next


                    ' The as-needed status uses the same symbol conversion as the other drug
                    ' columns, so it sorts with ClsFukuyakuComparer.
                    strTmpZanyakuStatus = .Tonpuku
                    drwShowRecord.頓服薬 = ConvFukuyakuStatusToKigou(strTmpZanyakuStatus)

                    '施設から薬局への連絡の有無
                    If PharmaLibUtility.ConvertModule.ConvertStr(.GReJikouS) <> "" Then
                        '施設から薬局への連絡情報があればTRUE
                        drwShowRecord.施設から薬局への連絡の有無 = True
                    Else
                        '連絡情報が無ければFALSE
                        drwShowRecord.施設から薬局への連絡の有無 = False
                    End If

                    '連絡情報
                    drwShowRecord.施設連絡情報 = PharmaLibUtility.ConvertModule.ConvertStr(.GReJikouS)

                    '薬局から施設への連絡の有無
                    If PharmaLibUtility.ConvertModule.ConvertStr(.GReJikouY) <> "" Then
                        '薬局から施設への連絡情報があればTRUE
                        drwShowRecord.薬局から施設への連絡の有無 = True
                    Else
                        '連絡情報が無ければFALSE
                        drwShowRecord.薬局から施設への連絡の有無 = False
                    End If

                    '連絡情報
                    drwShowRecord.薬局連絡情報 = PharmaLibUtility.ConvertModule.ConvertStr(.GReJikouY)

                    ' The row is marked Unchanged, and CopyToDtb's ImportRow carries that state
                    ' into the page and print tables.
                    drwShowRecord.AcceptChanges()  'GRID表示用
                End With
            Next
        Catch ex As Exception
            ' Any failure while filling rows is wrapped with the step name. Rows added before the
            ' failure remain in m_dtbAllPage, because the table was cleared earlier and is not
            ' rolled back.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "全ページ用データテーブル作成"), ex)
        End Try
    End Sub


End Class
