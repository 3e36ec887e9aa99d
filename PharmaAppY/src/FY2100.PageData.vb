' Builds the data behind a paged list of residents (利用者) with their latest vital readings, plus
' the combos that filter and sort it. MakeAllPageDtbFromStuLst fills m_dtbAllPage from
' m_stuLstRiyousyaIchiran, attaching the matching m_stuLstVitalInfo record by RiyouCD.
' FilterAndSortDtb then filters that table by facility and kana and sorts it by the choice in
' cbxSort. MakeNowPageDtbFromAllPageDtb cuts one pager page into m_dtbNowPage, while
' MakePrintPageDtbFromAllPageDtb copies every filtered row into m_dtbPrint. InitCmbShisetsuFilter
' must run before AddCmbShisetsuFilter, and InitCmbSort needs at least five entries in
' m_stuLstVitalJiyuKmk.
Imports PharmaLibGlobal
Imports PharmaLibClient
Imports PharmaLibUtility

Partial Public Class FY2100
    Inherits System.Windows.Forms.Form

    Public Event Loaded As EventHandler

    ''' <summary>
    ''' 施設コンボボックスを初期化する。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitCmbShisetsuFilter()
        Dim lst = New List(Of KeyValuePair(Of String, String))()
        ' The empty key stands for all facilities; FilterAndSortDtb skips the facility filter when
        ' the selected key is "".
        lst.Add(New KeyValuePair(Of String, String)("", "全施設"))
        cbxShisetsuFilter.DataSource = lst
        cbxShisetsuFilter.DisplayMember = "Value"
        cbxShisetsuFilter.ValueMember = "Key"
        cbxShisetsuFilter.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' 施設コンボボックスを追加する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddCmbShisetsuFilter()
        ' The cast only works after InitCmbShisetsuFilter has bound a List(Of KeyValuePair) here.
        ' Each call appends to that existing list.
        Dim lst = DirectCast(cbxShisetsuFilter.DataSource, List(Of KeyValuePair(Of String, String)))
        ' Distinct compares the whole pair, so one facility code that comes with two different
        ' names yields two entries.
        Dim adds = From x As StuRiyousyaIchiranData In m_stuLstRiyousyaIchiran _
                   Select New KeyValuePair(Of String, String)(x.SistuCD, x.SistuNm) _
                   Distinct
        lst.AddRange(adds)
        ' Clearing DataSource first makes the combo rebind to the same list object, so the
        ' appended items are shown.
        cbxShisetsuFilter.DataSource = Nothing
        cbxShisetsuFilter.DisplayMember = "Value"
        cbxShisetsuFilter.ValueMember = "Key"
        cbxShisetsuFilter.DataSource = lst
    End Sub

    ''' <summary>
    ''' ソートコンボボックスを初期化する。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitCmbSort()
        ' Key is the text shown and Value is the column FilterAndSortDtb sorts on; for example
        ' "患者名" sorts by "利用者カナ".
        Dim lst = New ArrayList()
        lst.Add(New DictionaryEntry("施設名", "施設名"))
        lst.Add(New DictionaryEntry("患者名", "利用者カナ"))
        lst.Add(New DictionaryEntry("最終測定時刻", "最終測定時刻"))
        lst.Add(New DictionaryEntry("脈拍", "脈拍"))
        lst.Add(New DictionaryEntry("血圧 最高", "血圧高"))
        lst.Add(New DictionaryEntry("血圧 最低", "血圧低"))
        lst.Add(New DictionaryEntry("体温", "体温"))
        lst.Add(New DictionaryEntry("血中酸素飽和度", "血中酸素飽和度"))
        ' Indexes 0 to 4 require at least five entries in m_stuLstVitalJiyuKmk; their names label
        ' the free measurement columns.
        lst.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk(0).Name, "測定項目1"))
        lst.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk(1).Name, "測定項目2"))
        lst.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk(2).Name, "測定項目3"))
        lst.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk(3).Name, "測定項目4"))
        lst.Add(New DictionaryEntry(m_stuLstVitalJiyuKmk(4).Name, "測定項目5"))

        cbxSort.DataSource = lst
        cbxSort.DisplayMember = "Key"
        cbxSort.ValueMember = "Value"
        ' Index 1 makes sorting by patient kana the default.
        cbxSort.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' 表示ページを作成して、クライアントに表示する。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeAndDispNowPage()
        ' ResumeLayout sits in Finally so layout resumes even if building the page throws.
        Try
            '行挿入を高速化するため、挿入中はレイアウトを停止して再描画させない。
            gccTblIchiran.SuspendLayout()

            MakeNowPageDtbFromAllPageDtb()
            SetCtlFromNowPageDtb()

        Finally
            gccTblIchiran.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' 全ページ用データテーブルのフィルタ、ソートを行い、IEnumerable(Of DSetIchiran.FY2100Row)を戻す。
    ''' </summary>
    ''' <returns>フィルタ、ソート後のIEnumerable(Of DSetIchiran.FY2100Row)</returns>
    ''' <remarks></remarks>
    Private Function FilterAndSortDtb() As IEnumerable(Of DSetIchiran.FY2100Row)
        'クエリを作成してはいるが、このtblはオンメモリなので実行タイミングが後になるだけで、必ずすぐに実行される

        Dim ienQuery As IEnumerable(Of DSetIchiran.FY2100Row)
        ' The query is deferred, so every enumeration reruns the filter and the sort over
        ' m_dtbAllPage.
        ienQuery = m_dtbAllPage.AsEnumerable() '全ページ用を基に

        ' SelectedItem is typed Object, so Key is resolved late-bound at run time.
        Dim shisetsuCD As String = Me.cbxShisetsuFilter.SelectedItem.Key
        If shisetsuCD <> "" Then '未選択状態
            ienQuery = From drwItem As DSetIchiran.FY2100Row In ienQuery _
                      Where drwItem.施設コード = shisetsuCD
        End If

        Dim enmKana = uscKanaFilter1.GetSelectedKana()
        ' The kana filter is applied on every call; FilterByKana decides for each row using the
        ' kana chosen in uscKanaFilter1.
        ienQuery = From drwItem As DSetIchiran.FY2100Row In ienQuery _
                    Where FilterByKana(drwItem("利用者カナ"), enmKana)


        ' sortTarget is the Value column name from the entries built in InitCmbSort.
        Dim sortTarget = Me.cbxSort.SelectedItem.Value
        Select Case sortTarget
            Case "施設名"
                ienQuery = From drwItem As DSetIchiran.FY2100Row In ienQuery _
                    Order By drwItem("施設名"), drwItem("利用者カナ")
            Case "利用者カナ"
                ienQuery = From drwItem As DSetIchiran.FY2100Row In ienQuery _
                       Order By drwItem("利用者カナ"), drwItem("施設名")
            ' Vital columns hold strings and are ordered through ClsNumberEmptyComparer. Ties
            ' break by facility name, then kana.
            Case "脈拍", "血圧高", "血圧低", "体温", "血中酸素飽和度", "測定項目1", "測定項目2", "測定項目3", "測定項目4", "測定項目5"
                Dim comp As System.Collections.Generic.IComparer(Of String) = New PharmaLibClient.ClsNumberEmptyComparer()
                ienQuery = ienQuery.OrderBy(Function(drwItem) CStr(drwItem(sortTarget)), comp) _
                     .ThenBy(Function(drwItem) drwItem("施設名")) _
                     .ThenBy(Function(drwItem) drwItem("利用者カナ"))
            Case "最終測定時刻"
                Dim comp As System.Collections.Generic.IComparer(Of String) = New PharmaLibClient.ClsStringEmptyComparer()
                ienQuery = ienQuery.OrderBy(Function(drwItem) CStr(drwItem(sortTarget)), comp) _
                     .ThenBy(Function(drwItem) drwItem("施設名")) _
                     .ThenBy(Function(drwItem) drwItem("利用者カナ"))
            ' Only a Value not listed in InitCmbSort reaches here; the exception carries that
            ' value in Data under "ソート項目".
            Case Else
                Dim exSort = New Exception(String.Format(My.Resources.CM_X_Exception, "ソート項目が不正なため"))
                exSort.Data.Add("ソート項目", sortTarget)
                Throw exSort
        End Select

        Return ienQuery
    End Function
    ''' <summary>
    ''' 全ページ用データテーブルのフィルタ、ソートを行い、表示データを作成し、ページャに件数をセットする。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeNowPageDtbFromAllPageDtb()
        Dim ienQuery As IEnumerable(Of DSetIchiran.FY2100Row)
        ienQuery = FilterAndSortDtb()

        ' Count enumerates the whole filtered, sorted query; Skip and Take below enumerate it
        ' again.
        uscPager1.RecordCount = ienQuery.Count
        uscPager1.UpdateLabel()

        ' For example, an offset of 40 with 20 records per page keeps rows 41 to 60 of the sorted
        ' result.
        Dim intSkip = uscPager1.GetOffsetRow()
        Dim intTake = uscPager1.RecordsPerPage

        ienQuery = Enumerable.Skip(ienQuery, intSkip)
        ienQuery = Enumerable.Take(ienQuery, intTake)

        ' The page is copied into its own table, so m_dtbAllPage keeps every row for later
        ' filtering.
        m_dtbNowPage = CopyToDtb(ienQuery)
    End Sub

    ''' <summary>
    ''' 全ページ用データテーブルのフィルタ、ソートを行い、印刷用データを作成する。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakePrintPageDtbFromAllPageDtb()
        Dim ienQuery As IEnumerable(Of DSetIchiran.FY2100Row)
        ienQuery = FilterAndSortDtb()

        ' Printing takes every filtered, sorted row, with no paging.
        m_dtbPrint = CopyToDtb(ienQuery)
    End Sub

    ''' <summary>
    ''' IEnumerable(Of DSetIchiran.FY2100Row)からDSetIchiran.FY2100DataTableへのコピーを行う。
    ''' </summary>
    ''' <param name="ienQuery">コピー元(対象行はIEnumerable(Of DSetIchiran.FY2100Row)として取得）</param>
    ''' <returns>DSetIchiran.FY2100DataTable(コピー先)</returns>
    ''' <remarks></remarks>
    Private Function CopyToDtb(ByVal ienQuery As IEnumerable(Of DSetIchiran.FY2100Row)) As DSetIchiran.FY2100DataTable
        Dim dtbCopy = New DSetIchiran.FY2100DataTable
        For Each drwItem As DSetIchiran.FY2100Row In ienQuery.AsEnumerable()
            ' ImportRow copies values and row state, so rows accepted in MakeAllPageDtbFromStuLst
            ' arrive as Unchanged.
            dtbCopy.ImportRow(drwItem)
        Next
        Return dtbCopy
    End Function

    ''' <summary>
    ''' データベースから取得した一覧用データ構造体(Stu???Data)から全ページ用データテーブルへデータをセットする。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeAllPageDtbFromStuLst()
        'NowPage,Printにコピーしてからフィルタ、ソートするので、ここでは最低限必要なことをしておく。

        '全ページ用データテーブルのインスタンス作成
        m_dtbAllPage = New DSetIchiran.FY2100DataTable()
        Try
            For Each stuRtData In m_stuLstRiyousyaIchiran
                ' Rows.Add with no arguments appends a row with default values, which is then cast
                ' to the typed row to fill its columns.
                Dim drwAdd = DirectCast(m_dtbAllPage.Rows.Add(), DSetIchiran.FY2100Row)
                drwAdd.No = stuRtData.No
                drwAdd.施設コード = ConvertStr(stuRtData.SistuCD)
                drwAdd.利用者コード = ConvertStr(stuRtData.RiyouCD)
                drwAdd.利用者氏名 = ConvertStr(stuRtData.RiyouNm)
                drwAdd.利用者カナ = ConvertStr(stuRtData.RiyouKana)
                drwAdd.施設名 = ConvertStr(stuRtData.SistuNm)

                ' Only the first vital record whose RiyouCD matches the resident is used.
                Dim stuVtInfoData = m_stuLstVitalInfo.AsEnumerable().FirstOrDefault(Function(s) s.RiyouCD = stuRtData.RiyouCD)

                ' An empty time stays "" and is not passed through ConvTimeStyle.
                If ConvertStr(stuVtInfoData.Jikoku) = "" Then
                    drwAdd.最終測定時刻 = ""
                Else
                    drwAdd.最終測定時刻 = ConvertFunctions.ConvTimeStyle(ConvertStr(stuVtInfoData.Jikoku))
                End If
                drwAdd.脈拍 = ConvertStr(stuVtInfoData.Myaku)
                drwAdd.血圧高 = ConvertStr(stuVtInfoData.Hketsu)
                drwAdd.血圧低 = ConvertStr(stuVtInfoData.Lketsu)
                drwAdd.体温 = ConvertStr(stuVtInfoData.Taion)
                drwAdd.血中酸素飽和度 = ConvertStr(stuVtInfoData.Spo2)
                drwAdd.測定項目1 = ConvertStr(stuVtInfoData.Komoku1)
                drwAdd.測定項目2 = ConvertStr(stuVtInfoData.Komoku2)
                drwAdd.測定項目3 = ConvertStr(stuVtInfoData.Komoku3)
                drwAdd.測定項目4 = ConvertStr(stuVtInfoData.Komoku4)
                drwAdd.測定項目5 = ConvertStr(stuVtInfoData.Komoku5)
                drwAdd.連絡情報 = ConvertStr(stuVtInfoData.NReJikou)

                ' Accepting here marks each filled row Unchanged rather than Added.
                drwAdd.AcceptChanges()
            Next
        Catch ex As Exception
            ' Any failure is rethrown with a message naming the all-page table, keeping the
            ' original as the inner exception.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "全ページ用データテーブル作成"), ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the header labels for the free measurement items, pairing the first list entry with
    ''' controls suffixed 1, the next with 2, and so on.
    ''' </summary>
    Private Sub SetCtlFromLstJiyuKmk()
        Dim ctlLbl As GrapeCity.Win.Buttons.GcLabel
        Dim i As Integer = 1
        For Each jiyuKmk In m_stuLstVitalJiyuKmk
            ' Controls are found by name inside gccTblIchiran, so each index needs matching
            ' gccLblHead_JKmkName and gccLblHead_JKmkUnit labels.
            CType(gccTblIchiran.Controls("gccLblHead_JKmkName" & i), GrapeCity.Win.Buttons.GcLabel).Text = jiyuKmk.Name
            ctlLbl = gccTblIchiran.Controls("gccLblHead_JKmkUnit" & i)
            ' For example, a Unit of "kg" is shown as "(kg)", and an empty Unit clears the label.
            If jiyuKmk.Unit <> "" Then
                '単位がある場合後ろに括弧付きで続ける
                ctlLbl.Text = "(" & jiyuKmk.Unit & ")"
            Else
                ctlLbl.Text = ""
            End If

            i += 1
        Next
    End Sub

End Class
