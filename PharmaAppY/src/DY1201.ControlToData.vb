' Copies what the user entered on the DY1201 form into the form's in-memory lists, then flattens
' those lists into the arrays m_clsArrSyohoInf, m_clsArrSyunoInf and m_clsArrFukuyakuInf.
' ControlDataToDataTable runs in a fixed order: first the prescription record and its six Gaiyo
' rows, then the storage record, then the per-day side-effect records for regular and as-needed
' medicine. Records are found by their No field, which the code treats as a one-based list
' position, and new records are appended with No = Count + 1 to keep that rule. Per-day records
' get an nFlg for added, changed or matched, and those still at 0 are flagged for deletion.
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.PlusPak
Imports PharmaLibGlobal
Imports PharmaLibClient
Imports PharmaLibUtility

Partial Public Class DY1201
    Inherits Form

#Region "DataTable更新"
    ''' <summary>
    ''' DataTableへ更新
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ControlDataToDataTable() As Boolean

        ' wstrNengappi holds the yyyyMMdd day string of the current loop in both the side-effect
        ' section and the as-needed section. wdicJiten is replaced by a fresh dictionary before it
        ' is filled.
        Dim wstrNengappi As String
        Dim wdicJiten As New Dictionary(Of String, Single)

        '検索結果数セット
        ReDim m_clsArrSyohoInf(0)

        '署方選択情報データをデータテーブルにセット
        Dim w_LstSyoho = From stuSyohosen As StuSyohosenInfData In m_stuLstSyohosenInfData
                         Where stuSyohosen.SyohouCD = m_strYakujousyoNo
        ' Only the first record whose SyohouCD equals m_strYakujousyoNo is used. When none
        ' matches, m_clsArrSyohoInf(0) stays Nothing, and the storage and side-effect sections
        ' that read its fields depend on this branch having run.
        If w_LstSyoho.Count > 0 Then
            Dim wstuSyohosenInfo As StuSyohosenInfData = w_LstSyoho(0)
            With wstuSyohosenInfo

                ' No is treated as the one-based position of the record in
                ' m_stuLstSyohosenInfData, so a record with No = 3 is written back to index 2.
                Dim wintIdx As Integer = w_LstSyoho(0).No - 1

                .SyohouDate = LeftTrim(GdtSyohou.Number, 8)
                .SHdate = LeftTrim(GdtSyohouHakko.Number, 8)

                '変更処方データをデータテーブルにセット
                '副作用確認
                If GcChkSub1.Checked Then
                    '処方開始日
                    .SSdate = LeftTrim(GdtFukuSt.Number, 8)
                    '終了日
                    Dim wdatSta As Date = ConvdateStringToDate(.SSdate)
                    ' The end date is the day of the last dose: start plus (days − 1) × frequency.
                    ' With 7 days and a frequency value of 2, the end is 12 days after the start,
                    ' which is the same last day the dose loop further down produces for i = 6.
                    .SEdate = RemvdateStringSep(DateAdd(DateInterval.Day, ((gccNumNissu.Text - 1) * CInt(cbxHindo.SelectedValue)), wdatSta))
                    '日数
                    .Nisuu = gccNumNissu.Text
                    '服薬頻度
                    .FukuHindo = cbxHindo.SelectedValue
                    '定期薬処方フラグ
                    .TeikiyakuFlg = rdoTeiki.Checked
                Else
                    '処方開始日
                    .SSdate = LeftTrim(GdtSyohou.Number, 8)
                    '終了日=開始日
                    .SEdate = LeftTrim(GdtSyohou.Number, 8)
                    '日数
                    .Nisuu = 0
                    '服薬頻度1日１回
                    .FukuHindo = "1"
                    '定期薬処方フラグ
                    .TeikiyakuFlg = False
                End If

                '頓服使用開始日時 
                If Me.GcChkSub2.Checked Then
                    ' A picker whose Number is 0 counts as empty and stores an empty string
                    ' instead of a date. When the as-needed checkbox is off, both dates are
                    ' cleared.
                    .GSdate = IIf(GdtSiyouSt.Number = 0, "", LeftTrim(GdtSiyouSt.Number, 8))
                    '頓服使用終了日時
                    .GEdate = IIf(GdtSiyouEd.Number = 0, "", LeftTrim(GdtSiyouEd.Number, 8))
                Else
                    .GSdate = ""
                    .GEdate = ""
                End If

                '当日指示チェック
                If Me.GcChkSub3.Checked Then
                    '当日指示日時
                    .TSdate = IIf(GdtYukoSt.Number = 0, "", LeftTrim(GdtYukoSt.Number, 8))
                    .TEdate = IIf(GdtYukoEd.Number = 0, "", LeftTrim(GdtYukoEd.Number, 8))
                    .Kaisu = Me.gccNumKaisu.Text
                Else
                    ' With the same-day checkbox off, the dates and Kaisu are all stored as empty
                    ' strings, so the record no longer keeps earlier same-day values.
                    .TSdate = ""
                    .TEdate = ""
                    .Kaisu = ""
                End If

                ' These fields are copied regardless of the checkboxes. The changed copy is then
                ' written back by index so that the list holds the new values.
                .SYEdate = LeftTrim(GdtSyohouYukoEd.Number, 8)
                .SyohouCD = m_strYakujousyoNo
                .IryouKCD = c_strKikanCode
                .TokkiJiko = Me.tbxTokkijiko.Text
                .Yakuzaishi = Me.tbxYakuzaishi.Text

                '更新
                m_stuLstSyohosenInfData(wintIdx) = wstuSyohosenInfo

                ' m_clsArrSyohoInf was resized to one element above, so this single object is the
                ' whole prescription array. Its fields mirror the record just updated.
                m_clsArrSyohoInf(0) = New ClsSyohosenInfData

                '処方選択情報データをm_clsArrSyohoInfに展開
                '削除データは省略
                m_clsArrSyohoInf(0).nSecNo = 1
                '施設CD
                m_clsArrSyohoInf(0).strSistuCD = m_strShisetsuCD
                '利用者CD
                m_clsArrSyohoInf(0).strRiyouCD = m_strRiyousyaCD
                '処方箋番号
                m_clsArrSyohoInf(0).strSyohouCD = m_strYakujousyoNo
                '処方日付
                m_clsArrSyohoInf(0).strSyohouDate = .SyohouDate
                '発行年月日
                m_clsArrSyohoInf(0).strSHdate = .SHdate
                '処方開始日
                m_clsArrSyohoInf(0).strSSdate = .SSdate
                '処方終了日
                m_clsArrSyohoInf(0).strSEdate = .SEdate
                '頓屋使用開始日
                m_clsArrSyohoInf(0).strGSdate = .GSdate
                '頓屋使用終了日
                m_clsArrSyohoInf(0).strGEdate = .GEdate
                '当日指示日付開始日
                m_clsArrSyohoInf(0).strTSdate = .TSdate
                '当日指示日付終了日
                m_clsArrSyohoInf(0).strTEdate = .TEdate
                '処方期間終了フラグ
                m_clsArrSyohoInf(0).strNkikanSCD = "1"

                '処方元機関CD
                m_clsArrSyohoInf(0).strIryouKCD = .IryouKCD
                '処方有効終了年月
                m_clsArrSyohoInf(0).strSYEdate = .SYEdate
                '日数
                m_clsArrSyohoInf(0).strNisuu = .Nisuu
                '回数
                m_clsArrSyohoInf(0).strKaisu = .Kaisu
                '服薬頻度
                m_clsArrSyohoInf(0).strFukuHindo = .FukuHindo
                '特記事項
                m_clsArrSyohoInf(0).strTokkiJiko = .TokkiJiko
                '薬剤師
                m_clsArrSyohoInf(0).strYakuzaishi = .Yakuzaishi
                '定期薬処方フラグ
                m_clsArrSyohoInf(0).bTeikiyakuFlg = .TeikiyakuFlg

                '概要削除データは省略
                m_clsArrSyohoInf(0).clsGaiyoInf1 = New ClsSyohosenGaiyoYakuInfData
                m_clsArrSyohoInf(0).clsGaiyoInf2 = New ClsSyohosenGaiyoYakuInfData
                m_clsArrSyohoInf(0).clsGaiyoInf3 = New ClsSyohosenGaiyoYakuInfData
                m_clsArrSyohoInf(0).clsGaiyoInf4 = New ClsSyohosenGaiyoYakuInfData
                m_clsArrSyohoInf(0).clsGaiyoInf5 = New ClsSyohosenGaiyoYakuInfData
                m_clsArrSyohoInf(0).clsGaiyoInf6 = New ClsSyohosenGaiyoYakuInfData

                ' Row number b selects one of the six Gaiyo objects and the controls whose names
                ' end in b padded to two digits. For example, b = 3 reads cbxTypeG03,
                ' gccNumGVal03, cbxJitenG03, cbxHindoG03 and gccNumGKaisu03.
                For b As Byte = 1 To m_ncstGaiyoMaxRow
                    Dim wclsGaiyoYaku As ClsSyohosenGaiyoYakuInfData = Nothing
                    Select Case b
                        Case 1
                            wclsGaiyoYaku = m_clsArrSyohoInf(0).clsGaiyoInf1
                        Case 2
                            wclsGaiyoYaku = m_clsArrSyohoInf(0).clsGaiyoInf2
                        Case 3
                            wclsGaiyoYaku = m_clsArrSyohoInf(0).clsGaiyoInf3
                        Case 4
                            wclsGaiyoYaku = m_clsArrSyohoInf(0).clsGaiyoInf4
                        Case 5
                            wclsGaiyoYaku = m_clsArrSyohoInf(0).clsGaiyoInf5
                        Case 6
                            wclsGaiyoYaku = m_clsArrSyohoInf(0).clsGaiyoInf6
                    End Select
                    With CType(gccTblGaiyo.Controls("cbxTypeG" & b.ToString.PadLeft(2, "0"c)), ComboBox)
                        wclsGaiyoYaku.nSecNo = b
                        wclsGaiyoYaku.nRowNo = b
                        ' Index 0 of the type combo is treated as no choice, so such a row keeps
                        ' only nSecNo and nRowNo.
                        If .SelectedIndex > 0 Then
                            '区分
                            wclsGaiyoYaku.strKuSbtCD = .SelectedValue
                            '数値
                            With CType(gccTblGaiyo.Controls("gccNumGVal" & b.ToString.PadLeft(2, "0"c)), GcNumber)
                                ' The amount is only copied when ConvStr returns non-empty text;
                                ' otherwise dRyo is left unset.
                                If ConvStr(.Text, "0") <> "" Then
                                    wclsGaiyoYaku.dRyo = .Text
                                End If
                            End With
                            '時点
                            '時点コンボまたはテキストボックスを取得後コード値セット
                            With CType(gccTblGaiyo.Controls("cbxJitenG" & b.ToString.PadLeft(2, "0"c)), ComboBox)
                                wclsGaiyoYaku.strJitenCD = .SelectedValue
                            End With
                            '頻度
                            With CType(gccTblGaiyo.Controls("cbxHindoG" & b.ToString.PadLeft(2, "0"c)), ComboBox)
                                wclsGaiyoYaku.strHindo = .SelectedValue
                            End With
                            ' strHindoSbt is fixed to "2" for every filled row, whatever frequency
                            ' was chosen.
                            wclsGaiyoYaku.strHindoSbt = "2"
                            '回数
                            With CType(gccTblGaiyo.Controls("gccNumGKaisu" & b.ToString.PadLeft(2, "0"c)), GcNumber)
                                ' A blank count field leaves strKaisu unset on the row.
                                If .Text <> "" Then
                                    wclsGaiyoYaku.strKaisu = .Text
                                End If
                            End With
                            wclsGaiyoYaku.strRegisterOPCD = c_stuOperator.strOPCD
                        End If
                    End With
                Next
                ' The prescription entry is stamped with the same operator code as each filled row
                ' above and every side-effect row at the end.
                m_clsArrSyohoInf(0).strRegisterOPCD = c_stuOperator.strOPCD

            End With
        End If

        '内服収納のチェックがあり、定期薬の場合
        Dim wstuSyunoInfo As New StuSyunoInfoData
        ' Storage data is only touched when side-effect checking is on, the regular option is
        ' chosen and the storage checkbox is ticked. Otherwise the list is left as it was, but it
        ' is still flattened below.
        If GcChkSub1.Checked And rdoTeiki.Checked And GccChkSyuno.Checked Then

            ' The list may be Nothing, so it is created here before the query and the Add below
            ' use it.
            If m_stuLstSyunoInfoData Is Nothing Then
                m_stuLstSyunoInfoData = New List(Of StuSyunoInfoData)
            End If

            Dim w_LstSyuno = From stuSyuno As StuSyunoInfoData In m_stuLstSyunoInfoData
                             Where stuSyuno.SyohouCD = m_strYakujousyoNo And stuSyuno.SyunoDate = m_strTaisyoDate

            ' An existing record for this prescription on m_strTaisyoDate is overwritten in place
            ' at index No − 1. Its facility and user codes come from the prescription entry built
            ' above.
            If w_LstSyuno.Count > 0 Then
                With w_LstSyuno(0)

                    Dim wintIdx As Integer = w_LstSyuno(0).No - 1
                    wstuSyunoInfo = m_stuLstSyunoInfoData(wintIdx)

                    wstuSyunoInfo.SistuCD = m_clsArrSyohoInf(0).strSistuCD
                    wstuSyunoInfo.RiyouCD = m_clsArrSyohoInf(0).strRiyouCD
                    wstuSyunoInfo.SyohouCD = m_strYakujousyoNo
                    '収納日
                    wstuSyunoInfo.SyunoDate = m_strTaisyoDate
                    '処方日数→収納日数
                    With CType(pnlSyuno.Controls("gccNumSyunoNissu"), GcNumber)
                        wstuSyunoInfo.SyunoNissu = CSng(ConvStr(.Text, "0"))
                    End With

                    '更新
                    m_stuLstSyunoInfoData(wintIdx) = wstuSyunoInfo

                End With
            Else
                With CType(pnlSyuno.Controls("gccNumSyunoNissu"), GcNumber)
                    ' A new storage record is only added when the days field holds text. No =
                    ' Count + 1 keeps No equal to the one-based position, so the first record in
                    ' an empty list gets No = 1.
                    If ConvStr(.Text, "0") <> "" Then
                        '処方日数→収納日数
                        wstuSyunoInfo.No = m_stuLstSyunoInfoData.Count + 1
                        wstuSyunoInfo.SistuCD = m_strShisetsuCD
                        wstuSyunoInfo.RiyouCD = m_strRiyousyaCD
                        wstuSyunoInfo.SyohouCD = m_strYakujousyoNo
                        '収納日
                        wstuSyunoInfo.SyunoDate = m_strTaisyoDate
                        '処方日数→収納日数
                        wstuSyunoInfo.SyunoNissu = CSng(ConvStr(.Text, "0"))
                        m_stuLstSyunoInfoData.Add(wstuSyunoInfo)
                    End If
                End With
            End If

        End If

        '服薬情報データをデータテーブルにセット
        Dim wintLoop As Integer = 0
        ' The whole storage list, not just the edited record, is copied into m_clsArrSyunoInf,
        ' with iSecNo counting from 1. The array grows one slot per record through ReDim Preserve.
        ' When the list is Nothing, the array is not touched.
        If m_stuLstSyunoInfoData Is Nothing = False Then
            For Each wstuSyunoInfo In m_stuLstSyunoInfoData
                ReDim Preserve m_clsArrSyunoInf(wintLoop)
                m_clsArrSyunoInf(wintLoop) = New ClsInSyunoInfoData
                m_clsArrSyunoInf(wintLoop).iSecNo = wintLoop + 1
                '施設CD
                m_clsArrSyunoInf(wintLoop).strSistuCD = wstuSyunoInfo.SistuCD
                '利用者CD
                m_clsArrSyunoInf(wintLoop).strRiyouCD = wstuSyunoInfo.RiyouCD
                '処方箋番号
                m_clsArrSyunoInf(wintLoop).strSyohouCD = wstuSyunoInfo.SyohouCD
                '服薬日付
                m_clsArrSyunoInf(wintLoop).strSyunoDate = wstuSyunoInfo.SyunoDate
                '服薬日数（処方日数と同一）
                m_clsArrSyunoInf(wintLoop).strSyunoNissu = wstuSyunoInfo.SyunoNissu
                wintLoop += 1
            Next
        End If

        '副作用情報データをデータテーブルにセット
        '内服服薬情報データをデータテーブルにセット
        Dim wstuFukuyakuInfoData As New StuFukuyakuInfoData
        '内服

        If GcChkSub1.Checked Then   '副作用確認ＯＮ
            ' wintKoteiCount is the number of dose days, read as 0 when the field is blank; in
            ' that case the day loop below produces nothing.
            Dim wintKoteiCount As Integer = CInt(ConvStr(gccNumNissu.Text, "0"))        '副作用シンボル間の日数
            Dim wdatYMD As Date = ConvdateStringToDate(m_clsArrSyohoInf(0).strSSdate)
            '副作用時点をDictionaryにセット
            wdicJiten = New Dictionary(Of String, Single)
            For Each wctl As Control In gccTblJiten.Controls
                ' Only controls whose type is exactly CheckBox count. Each checked one adds its
                ' code, taken from the control name by RightTrim with 2, to wdicJiten with the
                ' value "1".
                If wctl.GetType.Equals(GetType(CheckBox)) Then
                    Dim w_strJitenCD = RightTrim(wctl.Name, 2)
                    Dim wchkJiten = CType(wctl, CheckBox)
                    If wchkJiten IsNot Nothing Then
                        If wchkJiten.Checked() = True Then
                            SaveValueToDictionary(w_strJitenCD, "1", wdicJiten)
                        End If
                    End If
                End If
            Next
            Dim wintHindo As Integer = cbxHindo.SelectedValue
            ' Each dose day is i × frequency days after the start, so 3 days with frequency 2 give
            ' offsets 0, 2 and 4. For every such day, every checked time point is matched against
            ' existing records of Kbn "1".
            For i As Integer = 0 To wintKoteiCount - 1
                Dim wdatSyu = DateAdd(DateInterval.Day, i * wintHindo, wdatYMD)
                wstrNengappi = RemvdateStringSep(Format(wdatSyu, "yyyyMMdd"))

                For fi As Integer = 0 To wdicJiten.Count - 1
                    Dim w_strJitenCD = wdicJiten.Keys(fi)
                    '副作用区分インデックス取得
                    Dim w_LstFukuyaku = From stuFukuyaku As StuFukuyakuInfoData In m_stuLstFukuyakuInfoData
                                        Where stuFukuyaku.SyohouCD = m_strYakujousyoNo And
                                        stuFukuyaku.Nengappi = wstrNengappi And
                                        stuFukuyaku.JitenCD = w_strJitenCD And
                                        stuFukuyaku.Kbn = "1"

                    ' A matched record is rewritten at index No − 1. If its Josu differs from the
                    ' dictionary value, it is updated and flagged 5; otherwise it is flagged 1.
                    ' Either way it no longer has nFlg 0, which keeps it out of the deletion sweep
                    ' below.
                    If w_LstFukuyaku.Count > 0 Then
                        With w_LstFukuyaku(0)
                            Dim wintIdx As Integer = w_LstFukuyaku(0).No - 1
                            wstuFukuyakuInfoData = m_stuLstFukuyakuInfoData(wintIdx)
                            If w_LstFukuyaku(0).Josu <> wdicJiten(w_strJitenCD) Then
                                ' sikiCD is the time point's one-based position in the dictionary,
                                ' so the second checked code gets 2.
                                wstuFukuyakuInfoData.sikiCD = fi + 1
                                wstuFukuyakuInfoData.Kbn = "1"
                                wstuFukuyakuInfoData.Josu = wdicJiten(w_strJitenCD)
                                wstuFukuyakuInfoData.nFlg = 5
                            Else
                                wstuFukuyakuInfoData.nFlg = 1
                            End If
                            '更新
                            m_stuLstFukuyakuInfoData(wintIdx) = wstuFukuyakuInfoData
                        End With
                    Else
                        ' With no matching record, a new one is appended with nFlg 3 and No =
                        ' Count + 1, so later lookups by No − 1 still land on it.
                        wstuFukuyakuInfoData.SistuCD = m_strShisetsuCD
                        wstuFukuyakuInfoData.RiyouCD = m_strRiyousyaCD
                        wstuFukuyakuInfoData.SyohouCD = m_strYakujousyoNo
                        wstuFukuyakuInfoData.Nengappi = wstrNengappi
                        wstuFukuyakuInfoData.sikiCD = fi + 1
                        wstuFukuyakuInfoData.Kbn = "1"
                        wstuFukuyakuInfoData.Josu = wdicJiten(w_strJitenCD)
                        wstuFukuyakuInfoData.JitenCD = w_strJitenCD
                        wstuFukuyakuInfoData.Sflg = "0"
                        wstuFukuyakuInfoData.Cflg = "0"
                        wstuFukuyakuInfoData.KsyubtCD = "0"
                        wstuFukuyakuInfoData.nFlg = 3
                        wstuFukuyakuInfoData.No = m_stuLstFukuyakuInfoData.Count + 1
                        m_stuLstFukuyakuInfoData.Add(wstuFukuyakuInfoData)
                    End If
                Next
            Next

        End If

        Dim wintHindoG As Integer
        Dim wstrJitenG As String

        Dim wintYMD As Integer
        If Me.GcChkSub2.Checked Then

            For b As Byte = 1 To m_ncstGaiyoMaxRow
                Dim wcboKubunG = CType(gccTblGaiyo.Controls("cbxTypeG" & b.ToString.PadLeft(2, "0"c)), ComboBox)
                ' wintYMD is the number of days from the usage start to the usage end, or 0 when
                ' either picker has no value. It is the same for every row.
                wintYMD = If((Me.GdtSiyouSt.Value.HasValue And Me.GdtSiyouEd.Value.HasValue), DateDiff(DateInterval.Day, Me.GdtSiyouSt.Value.Value, Me.GdtSiyouEd.Value.Value), 0)
                Dim wcboHindoG = CType(gccTblGaiyo.Controls("cbxHindoG" & b.ToString.PadLeft(2, "0"c)), ComboBox)
                Dim wcboJitenG = CType(gccTblGaiyo.Controls("cbxJitenG" & b.ToString.PadLeft(2, "0"c)), ComboBox)

                ' A row produces records only when its type, frequency and time point combos are
                ' all past index 0.
                If wcboKubunG.SelectedIndex > 0 And wcboHindoG.SelectedIndex > 0 And wcboJitenG.SelectedIndex > 0 Then
                    With CType(gccTblGaiyo.Controls("gccNumGVal" & b.ToString.PadLeft(2, "0"c)), GcNumber)
                        ' An empty amount becomes 0. Otherwise the value is converted to Integer,
                        ' so a fractional amount is rounded before it is compared with Josu.
                        Dim wnum服用量 As Integer = If(.Value.ToString() <> "", .Value, 0)
                        wintHindoG = CInt(wcboHindoG.SelectedValue)

                        '日数分ループ
                        For f As Integer = 0 To wintYMD
                            ' The loop includes both ends of the range, and a day produces a
                            ' record only when its offset is a multiple of the frequency. With 6
                            ' days between start and end and frequency 3, offsets 0, 3 and 6 are
                            ' used.
                            If f Mod wintHindoG = 0 Then            '頻度チェック（０の場合頻度発生日）
                                wstrNengappi = RemvdateStringSep(Format(DateAdd(DateInterval.Day, f, Me.GdtSiyouSt.Value.Value), "yyyyMMdd"))  '年月日算出
                                wstrJitenG = wcboJitenG.SelectedValue
                                Dim w_LstFukuyaku = From stuFukuyaku As StuFukuyakuInfoData In m_stuLstFukuyakuInfoData
                                                    Where stuFukuyaku.SyohouCD = m_strYakujousyoNo And
                                                    stuFukuyaku.Nengappi = wstrNengappi And
                                                    stuFukuyaku.JitenCD = wstrJitenG And
                                                    stuFukuyaku.Kbn = "5"
                                If w_LstFukuyaku.Count > 0 Then
                                    With w_LstFukuyaku(0)
                                        Dim wintIdx As Integer = w_LstFukuyaku(0).No - 1
                                        wstuFukuyakuInfoData = m_stuLstFukuyakuInfoData(wintIdx)
                                        ' An existing Kbn "5" record is updated and flagged 5 when
                                        ' its amount or type code differs from the row; otherwise
                                        ' it is flagged 1. sikiCD becomes the row number b.
                                        If w_LstFukuyaku(0).Josu <> wnum服用量 Or
                                            w_LstFukuyaku(0).KsyubtCD <> wcboKubunG.SelectedValue Or
                                            w_LstFukuyaku(0).JitenCD <> wstrJitenG Then
                                            wstuFukuyakuInfoData.sikiCD = b
                                            wstuFukuyakuInfoData.Kbn = "5"
                                            wstuFukuyakuInfoData.Josu = wnum服用量
                                            wstuFukuyakuInfoData.KsyubtCD = wcboKubunG.SelectedValue
                                            wstuFukuyakuInfoData.JitenCD = wstrJitenG
                                            wstuFukuyakuInfoData.nFlg = 5
                                        Else
                                            wstuFukuyakuInfoData.nFlg = 1
                                        End If
                                        '更新
                                        m_stuLstFukuyakuInfoData(wintIdx) = wstuFukuyakuInfoData
                                    End With
                                Else
                                    ' New as-needed records take their type code from the row's
                                    ' type combo, while the Kbn "1" records above always use "0".
                                    wstuFukuyakuInfoData.SistuCD = m_strShisetsuCD
                                    wstuFukuyakuInfoData.RiyouCD = m_strRiyousyaCD
                                    wstuFukuyakuInfoData.SyohouCD = m_strYakujousyoNo
                                    wstuFukuyakuInfoData.Nengappi = wstrNengappi
                                    wstuFukuyakuInfoData.sikiCD = b
                                    wstuFukuyakuInfoData.Kbn = "5"
                                    wstuFukuyakuInfoData.Josu = wnum服用量
                                    wstuFukuyakuInfoData.JitenCD = wstrJitenG
                                    wstuFukuyakuInfoData.Sflg = "0"
                                    wstuFukuyakuInfoData.Cflg = "0"
                                    wstuFukuyakuInfoData.KsyubtCD = wcboKubunG.SelectedValue
                                    wstuFukuyakuInfoData.nFlg = 3
                                    wstuFukuyakuInfoData.No = m_stuLstFukuyakuInfoData.Count + 1
                                    m_stuLstFukuyakuInfoData.Add(wstuFukuyakuInfoData)
                                End If
                            End If
                        Next
                    End With
                End If

            Next

            ' Kbn "9" records of this prescription that are still at nFlg 0 are gathered here and
            ' flagged KesiFlg.
            Dim w_LstDeleteFukuyaku = From stuFukuyaku As StuFukuyakuInfoData In m_stuLstFukuyakuInfoData
                                      Where stuFukuyaku.SyohouCD = m_strYakujousyoNo And
                                      stuFukuyaku.nFlg = 0 And
                                      stuFukuyaku.Kbn = "9"

            ' The query is evaluated lazily over m_stuLstFukuyakuInfoData. For that reason,
            ' matches are first copied into an array and written back by No − 1 only after
            ' enumeration ends, rather than assigned into the list while the query is still
            ' reading it.
            Dim wstuFukuyakuInfo() As StuFukuyakuInfoData = Nothing
            Dim i As Integer
            For Each wstuFukuyakuInfoData In w_LstDeleteFukuyaku
                ReDim Preserve wstuFukuyakuInfo(i)
                wstuFukuyakuInfo(i) = wstuFukuyakuInfoData
                wstuFukuyakuInfo(i).nFlg = EnmDBflg.KesiFlg
                i += 1
            Next
            If wstuFukuyakuInfo Is Nothing = False Then
                For j = 0 To wstuFukuyakuInfo.Count - 1
                    Dim wintIdx As Integer = wstuFukuyakuInfo(j).No - 1
                    m_stuLstFukuyakuInfoData(wintIdx) = wstuFukuyakuInfo(j)
                Next
            End If
        End If

        ' 内服・外用の未記録の記録で今回の入力に当たらなかったもの（外した時点・期間外の日）は削除する
        For j As Integer = 0 To m_stuLstFukuyakuInfoData.Count - 1
            ' Records reached by the loops above no longer have nFlg 0. What remains for this
            ' prescription in Kbn "1" or "5" is flagged KesiFlg, unless its Sflg is "1". When
            ' side-effect checking is off, every unmatched Kbn "1" record of this prescription
            ' falls into this sweep.
            Dim wstuOld As StuFukuyakuInfoData = m_stuLstFukuyakuInfoData(j)
            If wstuOld.SyohouCD = m_strYakujousyoNo AndAlso wstuOld.nFlg = 0 AndAlso wstuOld.Sflg <> "1" AndAlso (wstuOld.Kbn = "1" OrElse wstuOld.Kbn = "5") Then
                wstuOld.nFlg = EnmDBflg.KesiFlg
                m_stuLstFukuyakuInfoData(j) = wstuOld
            End If
        Next

        '副作用情報データをデータテーブルにセット
        Dim intLoopCount As Integer = 0

        ' Every record in the list, for any prescription and any nFlg, is copied into
        ' m_clsArrFukuyakuInf with iSecNo counting from 1, and each row keeps its own nFlg.
        For Each wstuFukuyaku As StuFukuyakuInfoData In m_stuLstFukuyakuInfoData
            ReDim Preserve m_clsArrFukuyakuInf(intLoopCount)
            m_clsArrFukuyakuInf(intLoopCount) = New ClsInFukuyakuInfoData
            m_clsArrFukuyakuInf(intLoopCount).iSecNo = intLoopCount + 1
            '施設CD
            m_clsArrFukuyakuInf(intLoopCount).strSistuCD = wstuFukuyaku.SistuCD
            '利用者CD
            m_clsArrFukuyakuInf(intLoopCount).strRiyouCD = wstuFukuyaku.RiyouCD
            '処方箋
            m_clsArrFukuyakuInf(intLoopCount).strSyohouCD = wstuFukuyaku.SyohouCD
            '年月日
            m_clsArrFukuyakuInf(intLoopCount).strNengappi = wstuFukuyaku.Nengappi '処方期間内の全年月日
            '時点CD
            m_clsArrFukuyakuInf(intLoopCount).strJitenCD = wstuFukuyaku.JitenCD '薬剤時点ごとに
            'Ｓ開始区分
            m_clsArrFukuyakuInf(intLoopCount).strSflg = wstuFukuyaku.Sflg
            '中止フラグ
            m_clsArrFukuyakuInf(intLoopCount).strCflg = wstuFukuyaku.Cflg
            '区分
            m_clsArrFukuyakuInf(intLoopCount).strYKubun = wstuFukuyaku.Kbn
            '数値
            m_clsArrFukuyakuInf(intLoopCount).strJosu = wstuFukuyaku.Josu
            '識別CD
            m_clsArrFukuyakuInf(intLoopCount).strShikiCD = wstuFukuyaku.sikiCD
            '副作用種別
            m_clsArrFukuyakuInf(intLoopCount).strKSbtCD = wstuFukuyaku.KsyubtCD
            m_clsArrFukuyakuInf(intLoopCount).nFlg = wstuFukuyaku.nFlg

            m_clsArrFukuyakuInf(intLoopCount).strRegisterOPCD = c_stuOperator.strOPCD
            intLoopCount += 1
        Next

        ' Every path that reaches the end returns True, and no path returns False, so failures
        ' surface only as exceptions.
        Return True

    End Function
#End Region


End Class
