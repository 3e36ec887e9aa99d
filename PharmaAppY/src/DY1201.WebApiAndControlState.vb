' Partial form class that loads a prescription list from a Web API, adds new prescription entries,
' posts changed data back, and drives the enabled and visible states of the input controls.
' LoadIchiranRecAfterMakeDataTable fills m_stuLstSyohosenInfData and fixes m_strYakujousyoNo,
' which ExecAddYakujoBtn later replaces with a newly numbered code built from
' GetSyohoCodeMaxFromWebAPI. CommitByWebApi sends the prescription, 服薬 and 収納 arrays in that
' order. The control helpers share form state: the grid selection, m_stuLstSyunoInfoData,
' m_nKeikaDays and the m_dctControl dictionary, which ClearDataForGcNumber empties only on a full
' clear.
Imports System.Data.SqlTypes
Imports PharmaLibClient.ClientDefines
Imports PharmaLibGlobal
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient
Imports PharmaLibUtility.StringFunctions
Imports PharmaLibUtility.ConvertFunctions
Imports PharmaLibClient.PharmadataSet
Imports PharmaLibUtility.ConvertModule
Imports System.ComponentModel

Partial Public Class DY1201
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Web APIへ処方箋・服薬・収納データを送信する。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CommitByWebApi()
        ' The 服薬 array is posted only inside this branch, so 服薬 data goes out only when the
        ' prescription change flag is set, and always after the prescription array.
        If (m_bSyohoInfoChange = True) Then         ' 処方データ更新状態なら
            Call ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostSyohosen), m_clsArrSyohoInf)      ' 処方箋データ更新
            ' 定期・副用分確定なら
            If m_clsArrFukuyakuInf IsNot Nothing AndAlso m_clsArrFukuyakuInf.Length <> 0 Then
                Call ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostFuku1Info), m_clsArrFukuyakuInf)      ' 服薬データ更新
            End If
        End If
        ' Only Nothing is checked here, so a zero-length 収納 array is still posted, unlike the 服薬
        ' array above, which also needs a non-zero length.
        If (m_clsArrSyunoInf IsNot Nothing) Then    ' 収納データ更新状態なら
            Call ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostSyunoInfo), m_clsArrSyunoInf)    ' 収納データ更新
        End If
    End Sub

    ''' <summary>nowrowの処方に入力ありかを判定する。</summary>
    ''' <param name="nowrow">[in]判定対象のDy1201行 </param>
    ''' <returns>現在行の処方に入力ありならtrue</returns>
    ''' <remarks>1処方日、2処方開始日が未入力ならfalse
    '''          3それ以外ならtrue</remarks>
    Private Function CheckDataInputed(ByVal nowrow As DSetIchiran.DY0201Row) As Boolean
        ' A blank 処方日 or 処方開始日 makes the row count as not entered, whatever else the row holds.
        If nowrow.処方日 = "" OrElse nowrow.処方開始日 = "" Then Return False
        ' Builds column names from column 0 of m_strArrFukuyakuJ for its first nine rows; both the
        ' match and the end of the loop return True, so once both dates are filled the result is
        ' True.
        For i As Byte = 0 To 8   ' 使用区分①～⑨までカウント
            If nowrow.Item("定期薬_" & m_strArrFukuyakuJ(i, 0)) <> "" Then Return True
        Next
        Return True
    End Function

    ''' <summary>
    ''' 取得したデータからm_dctJitenに値を代入する。
    ''' </summary>
    ''' <param name="strSyohouCD"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MakeFukuyakuJitenDict(ByVal strSyohouCD As String) As Boolean
        Dim strCtrlName As String
        ' Cleared first so keys from the previously shown prescription cannot survive into this
        ' one.
        m_dctJiten.Clear()
        ' Cases 0, 4 and 9 each give one key, cases 1 to 3 give nine keys each, and 5 to 8 give
        ' none, so the dictionary holds at most 30 entries.
        For i As Integer = 0 To 9         ' 服薬１~副用④までカウント
            Select Case i
                Case 0, 4, 9                  ' 定期と頓用以外に入る処理
                    If (i = 9) Then
                        ' i = 9 gives key "99", while i = 0 and i = 4 give "01" and "41".
                        strCtrlName = CStr(i) & "9"
                    Else
                        strCtrlName = CStr(i) & "1"
                    End If
                    ' Matches on prescription code, Kbn "1" and the control key; if several
                    ' records match, only the first one's Josu is used.
                    Dim linqResultData = From stuFukuyaku In Me.m_stuLstFukuyakuInfoData
                                         Where stuFukuyaku.SyohouCD = strSyohouCD AndAlso stuFukuyaku.Kbn = "1" AndAlso stuFukuyaku.JitenCD = strCtrlName
                    If linqResultData.Count > 0 Then
                        ' Josu goes through ConvStr with default "0" before CSng, so a missing
                        ' value is stored as 0 rather than skipped.
                        Call SaveValueToDictionary(strCtrlName, CSng(ConvStr(linqResultData(0).Josu, "0")), m_dctJiten)
                    End If
                Case 1, 2, 3
                    For j As Integer = 1 To 9
                        ' For i = 2 this produces keys "21" through "29".
                        strCtrlName = CStr(i) & CStr(j)
                        Dim linqResultData = From stuFukuyaku In Me.m_stuLstFukuyakuInfoData
                                             Where stuFukuyaku.SyohouCD = strSyohouCD AndAlso stuFukuyaku.Kbn = "1" AndAlso stuFukuyaku.JitenCD = strCtrlName
                        If linqResultData.Count > 0 Then
                            Call SaveValueToDictionary(strCtrlName, CSng(ConvStr(linqResultData(0).Josu, "0")), m_dctJiten)
                        End If
                    Next
            End Select
        Next
        ' Always returns True; no match simply leaves that key out of m_dctJiten.
        Return True
    End Function

    ''' <summary>
    ''' Web APIから処方箋データを取得し、服薬一覧データ取得処理を呼び出す。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function LoadIchiranRecAfterMakeDataTable() As Boolean
        Dim strApiUrl As String
        Try
            ' Sets the token credentials before the GET calls below.
            Call (New ClsGetByWebApi).SetauthInfo(c_strAccessID, c_strAccessPass) 'Tokenヘッダー情報をセット

            ' Parameter order is target date, facility, user, institution code and prescription
            ' code, and the prescription code may still be empty here.
            strApiUrl = CreateApiUrl(m_strCstApiUrlGetSyohosen, New String() {m_strTaisyoDate, m_strShisetsuCD, m_strRiyousyaCD, c_strKikanCode, m_strYakujousyoNo})
            m_stuLstSyohosenInfData = ClsWebApiOfT(Of StuSyohosenInfData).GetLstData(strApiUrl)

            ' With no prescription code passed in, the first record the server returns supplies
            ' it, so the chosen entry depends on the server's ordering.
            If m_strYakujousyoNo = "" AndAlso m_stuLstSyohosenInfData.Count > 0 Then    '処方箋コードが空の場合、前の画面より処方医コードを持ってこれないため
                m_strYakujousyoNo = m_stuLstSyohosenInfData(0).SyohouCD
            End If

            ' Runs only after the prescription list and m_strYakujousyoNo are settled.
            Call GetFukuyaku1RecordDataFromDatabase()       ' 処方に紐づく服薬一覧データを取得
            Return True
        Catch ex As Exception           ' データ取得でエラーが発生した場合
            ' Every failure is rethrown with MakeExceptionMsg(2) and the original as inner
            ' exception, so this function never returns False.
            Throw New Exception(MakeExceptionMsg(2), ex)
        End Try
    End Function

    ''' <summary>処方を一行追加する。</summary>
    ''' <remarks>画面データをクリアする。</remarks>
    Private Sub ExecAddYakujoBtn()
        Dim strSyohouCD As String = ""

        Dim stuSyohosenData As StuSyohosenInfData           '処方箋
        stuSyohosenData = New StuSyohosenInfData            '       〃

        Dim strSyohouCdMax As String = ""

        GcChkSub1.Enabled = True
        GcChkSub2.Enabled = True
        GcChkSub3.Enabled = True
        btnSave.Enabled = True
        ' The list is locked while the new entry is being entered, and the input groups are opened
        ' instead.
        dgvYakujo.Enabled = False
        gbxFukuyo.Enabled = True
        GdtFukuSt.Enabled = True
        cbxHindo.Enabled = True
        lblWrnSub1.Visible = False

        tbxYakuzaishi.Enabled = True
        pnlSyunoInfo.Visible = False

        tbxYakuzaishi.Text = c_stuOperator.strOPName

        ' Copy mode duplicates the entry whose code equals the current m_strYakujousyoNo; the copy
        ' keeps its days and frequency, which the non-copy branches below would otherwise reset.
        If GcChkCopy.Checked = True Then            ' コピーチェックがtrueなら
            Dim linqResultData = From stuSyohosenRow In Me.m_stuLstSyohosenInfData
                                 Where stuSyohosenRow.SyohouCD = m_strYakujousyoNo
            If linqResultData.Count > 0 Then
                m_stuLstSyohosenInfData.Add(linqResultData(0))      ' 処方コードが一致するデータを処方箋データリストの最後に追加
            Else
                ' With no entry to copy, the copy check is turned off so the rest of the method
                ' follows the blank-entry path.
                GcChkCopy.Checked = False
                m_stuLstSyohosenInfData.Add(stuSyohosenData)        ' 空のデータを処方箋データリストの最後に追加
            End If
        Else
            m_stuLstSyohosenInfData.Add(stuSyohosenData)            ' 空のデータを処方箋データリストの最後に追加
        End If
        ' The appended entry is read back, filled in, and written to the same last slot once its
        ' fields are set.
        stuSyohosenData = m_stuLstSyohosenInfData(m_stuLstSyohosenInfData.Count - 1)            ' 処方箋データリストの最後の行を取得
        ' No is the 1-based position, e.g. the fourth entry gets 4.
        stuSyohosenData.No = m_stuLstSyohosenInfData.Count

        ' The new entry starts with no 服薬 records.
        m_stuLstFukuyakuInfoData.Clear()

        ' Every date control starts at the target date.
        Me.GdtSyohouHakko.Value = ConvdateStringToDate(m_strTaisyoDate)     ' 発行日
        Me.GdtSyohou.Value = ConvdateStringToDate(m_strTaisyoDate)          ' 開始日
        Me.GdtFukuSt.Value = ConvdateStringToDate(m_strTaisyoDate)          ' 服用開始日
        Me.GdtFukuEd.Value = ConvdateStringToDate(m_strTaisyoDate)          ' 服用終了日
        Me.GdtSiyouSt.Value = ConvdateStringToDate(m_strTaisyoDate)         ' 指示服用開始日
        Me.GdtSiyouEd.Value = ConvdateStringToDate(m_strTaisyoDate)         ' 指示服用終了日

        GdtYukoSt.Value = ConvdateStringToDate(m_strTaisyoDate)             ' 有効開始日
        GdtYukoEd.Value = ConvdateStringToDate(m_strTaisyoDate)             ' 有効終了日

        If Not (GcChkCopy.Checked = True) Then              ' コピーチェックがtrueでないなら
            gccNumNissu.Text = "1"        ' 日数枠に1を設定
            GtbNissu.Value = GtbNissu.Minimum               ' トラックバーに最小値を設定
        End If

        ' The new code depends on the server's current maximum for this date, facility and user,
        ' so those three fields must already be set.
        strSyohouCdMax = GetSyohoCodeMaxFromWebAPI()    ' 処方コード採番

        If strSyohouCdMax <> "" Then                  ' 取得したデータが空でないなら
            ' Takes the last three characters of the maximum and adds 1, e.g. a maximum ending in
            ' "007" yields the target date followed by "008"; one ending in "999" yields "1000",
            ' which PadLeft leaves at four digits.
            strSyohouCD = m_strTaisyoDate & CInt(RightTrim(ConvStr(strSyohouCdMax, ""), 3) + 1).ToString.PadLeft(3, CChar("0"))
        Else                                            ' 取得したデータが空なら
            ' With no existing code for the day, numbering starts at 001.
            strSyohouCD = m_strTaisyoDate & "001"
        End If

        m_strYakujousyoNo = strSyohouCD

        stuSyohosenData.SyohouCD = m_strYakujousyoNo                              ' 処方コード
        stuSyohosenData.SistuCD = m_strShisetsuCD                           ' 施設コード
        stuSyohosenData.RiyouCD = m_strRiyousyaCD                           ' 利用者コード 
        ' Only the first eight characters of the date control's Number are kept.
        stuSyohosenData.SyohouDate = LeftTrim(CStr(GdtSyohouHakko.Number), 8)   ' 処方日(年月日)
        stuSyohosenData.SHdate = LeftTrim(CStr(GdtSyohouHakko.Number), 8)       ' 処方日
        stuSyohosenData.SSdate = LeftTrim(CStr(GdtFukuSt.Number), 8)
        Dim dateSyohoday As Date = ConvdateStringToDate(stuSyohosenData.SHdate)
        ' End date = issue date + days − 1, computed from SHdate, e.g. 1 day gives the issue date
        ' itself and 7 days gives six days later.
        stuSyohosenData.SEdate = RemvdateStringSep(CStr(DateAdd(DateInterval.Day, CDbl(gccNumNissu.Text) - 1, dateSyohoday)))
        stuSyohosenData.SYEdate = LeftTrim(CStr(GdtSyohouYukoEd.Number), 8)

        ' A copied entry keeps its copied Nisuu and FukuHindo; only a blank entry gets 1 day and
        ' frequency 1.
        If Not (GcChkCopy.Checked = True) Then                              ' 複写チェックがtrueでないなら
            stuSyohosenData.Nisuu = gccNumNissu.Text                        ' 日数に値を設定
            stuSyohosenData.FukuHindo = CStr(1)                             ' 服用頻度に値を設定
        End If

        cbxHindo.SelectedValue = stuSyohosenData.FukuHindo

        ' Stores the filled entry back into the list's last position.
        m_stuLstSyohosenInfData(m_stuLstSyohosenInfData.Count - 1) = stuSyohosenData

        ' No is the table's row count after the add, so it matches the new row's 1-based position.
        Dim rowAdd As DSetIchiran.FY0210_SRow = m_dtbDispSyohou.Rows.Add()
        rowAdd.No = CStr(m_dtbDispSyohou.Rows.Count)
        rowAdd.処方日 = GdtSyohouHakko.Text
        rowAdd.処方コード = m_strYakujousyoNo
        GdtSyohouYukoEd.Value = GdtSyohou.Value     ' 処方有効期限に初期値を挿入
        btnYakujoAdd.Enabled = False
        dgvYakujo.Rows(dgvYakujo.Rows.Count - 1).Selected = True
        dgvYakujo.CurrentCell = dgvYakujo(0, dgvYakujo.Rows.Count - 1)

        ' Called after the last grid row is selected because SetControlEnable reads
        ' dgvYakujo.SelectedRows to decide whether gccTblJiten is enabled.
        SetControlEnable(True)

        ' Only a blank entry clears the three sub-group checks; a copied entry keeps them.
        If Not (GcChkCopy.Checked = True) Then              ' コピーチェックがtrueでないなら
            GcChkSub1.Checked = False       ' 以下、データクリア
            GcChkSub2.Checked = False
            GcChkSub3.Checked = False
        End If
    End Sub

    ''' <summary>現施設・利用者の処方コードの最大値を取得する。</summary>
    ''' <returns>取得データのValue1値。取得データがない場合、空文字を返す。</returns>
    ''' <remarks>WebApiアクセス処理を呼び出して、処方コード最大値を取得する。
    '''          前提：処方日　　　m_strTaisyoDateから受け取る。
    '''          　　　処方施設CD　m_strShisetsuCDから受け取る。
    '''          　　　処方利用者CD m_strRiyousyaCDから受け取る。</remarks>
    Friend Function GetSyohoCodeMaxFromWebAPI() As String
        Dim strApiUrl As String = ""             ' webapi URL

        Dim lstGetValuesSyohoCodeMaxData As List(Of StuGetValuesData)
        Dim strSyohoCodeMax As String = ""

        'WebApiでデータを返す
        Try
            '「処方コード最大値取得」APIをコールする
            strApiUrl = CreateApiUrl(m_strCstApiUrlGetSyohoCodeMax, m_strTaisyoDate, m_strShisetsuCD, m_strRiyousyaCD)    'WebApi処理用URL文字列生成
            lstGetValuesSyohoCodeMaxData = ClsWebApiOfT(Of StuGetValuesData).GetLstData(strApiUrl)              'WebApi呼出処理

            '処方コード最大値
            If lstGetValuesSyohoCodeMaxData.Count > 0 Then
                ' Only Value1 of the first returned item is used; an empty result leaves the empty
                ' string, which the caller treats as "start at 001".
                strSyohoCodeMax = lstGetValuesSyohoCodeMaxData(0).Value1
            End If

            'WebApi呼出で例外が発生した場合
        Catch exc As Exception

            'エラーログ出力＆スロー
            exc.Data.Add("URL", strApiUrl)    ' URL等をエラーログ出力
            Throw New Exception(String.Format(Global.PharmaAppY.My.Resources.Resources.CM_X_Exception, "サーバーから服薬一覧データ取得"), exc)
        End Try

        Return strSyohoCodeMax

    End Function

    ''' <summary>
    ''' コントロールパラメータ調整
    ''' </summary>
    Private Sub SetControlPropetys()
        dgvYakujo.MultiSelect = False                                             ' 複数選択なし
        gccNumNissu.Text = "1"                                                  ' 日数の最小値指定
        GtbNissu.Minimum = 1
        GtbNissu.Maximum = 30                                                   ' 日数の最大値指定
        GtbNissu.Minimum = 1
        ' With the range 1 to 30 this gives a tick every 3 days.
        GtbNissu.TickFrequency = CInt(GtbNissu.Maximum / 10)
    End Sub

    ''' <summary>
    ''' コントロールの活性/非活性を設定する
    ''' </summary>
    ''' <param name="v_bEnable"></param>
    ''' <remarks></remarks>
    Private Sub SetControlEnable(ByVal v_bEnable As Boolean)
        ' The day controls are changed only when enabling; disabling leaves their current state.
        If (v_bEnable = True) Then
            ' Once 収納 records exist, the number of days is locked even when enabling.
            If (m_stuLstSyunoInfoData IsNot Nothing) AndAlso m_stuLstSyunoInfoData.Count > 0 Then
                gccNumNissu.Enabled = False     ' 収納データがあるならロック、なければコントロールリストの設定にする
                GtbNissu.Enabled = False        ' 収納データがあるならロック、なければコントロールリストの設定にする
            Else
                gccNumNissu.Enabled = v_bEnable
                GtbNissu.Enabled = v_bEnable
                gccNumNissu.Enabled = v_bEnable
            End If
        End If
        GdtSyohouHakko.Enabled = v_bEnable         ' 処方日＿処方日
        ' gccTblJiten is enabled only while a grid row is selected, whatever v_bEnable says.
        If dgvYakujo.SelectedRows.Count = 0 Then
            gccTblJiten.Enabled = False
        Else
            gccTblJiten.Enabled = v_bEnable
        End If
        btnYakujoDelete.Enabled = v_bEnable        ' 処方一覧＿削除ボタン
        btnSave.Enabled = v_bEnable

        GcChkSub2.Enabled = v_bEnable      ' サブグループの概要チェック
        GcChkSub3.Enabled = v_bEnable      ' サブグループの有効期間チェック
    End Sub

    ''' <summary>
    ''' 収納コントロールの表示/非表示を設定する
    ''' </summary>
    ''' <param name="v_bVisible">[in]表示フラグ</param>
    ''' <remarks></remarks>
    Private Sub SetSyunoControlVisible(ByVal v_bVisible As Boolean)
        ' Nothing changes unless sub-group 1 is checked.
        If (GcChkSub1.Checked = True) Then
            btnSyunoRireki.Visible = v_bVisible    ' 収納ラベル＿履歴ボタン
            pnlSyuno.Visible = v_bVisible          ' 収納テーブル＿収納日数入力ラベル
            GccChkSyuno.Visible = v_bVisible         ' 収納ラベル＿収納チェックボックス
            If (v_bVisible = True) Then
                ' The 収納 days panel follows the 収納 checkbox, and the info panel below shows the
                ' opposite state.
                pnlSyuno.Visible = GccChkSyuno.Checked
                ' An empty list hides the info panel and history button; a list that is Nothing
                ' goes to the other branch and is treated as having data.
                If (Me.m_stuLstSyunoInfoData IsNot Nothing) AndAlso (Me.m_stuLstSyunoInfoData.Count = 0) Then
                    Me.pnlSyunoInfo.Visible = False 'データが存在しない
                    btnSyunoRireki.Visible = False
                Else
                    Me.pnlSyunoInfo.Visible = Not (GccChkSyuno.Checked)
                    btnSyunoRireki.Visible = v_bVisible
                End If
            Else
                Me.pnlSyunoInfo.Visible = False
                ' Hiding the 収納 controls resets frequency to its first item.
                Me.cbxHindo.SelectedIndex = 0
            End If

            ' Frequency controls are shown exactly when the 収納 controls are hidden.
            lblHindo.Visible = Not (v_bVisible)            ' 服薬テーブル＿服用頻度ラベル
            cbxHindo.Visible = Not (v_bVisible)            ' 服薬テーブル＿服用頻度コンボボックス
            If (v_bVisible = True) Then
                ' Hidden when days is empty or less than the elapsed days, e.g. 5 days with
                ' m_nKeikaDays 7 gives −2.
                If gccNumNissu.Value Is Nothing OrElse (CInt(gccNumNissu.Value) - m_nKeikaDays < 0) Then
                    pnlSyuno.Visible = False
                    GccChkSyuno.Visible = False
                End If

                ' The dates are compared as fixed-width yyyyMMdd strings, which sort
                ' chronologically, so a future target date hides the 収納 controls.
                If m_strTaisyoDate > Format(Now, "yyyyMMdd") Then
                    pnlSyuno.Visible = False
                    GccChkSyuno.Visible = False
                End If

                ' And, not AndAlso, so both check functions run every time.
                If (CheckFutureSyunoDate() And Not (CheckTodayIsSyunoDate())) Then     ' 収納期間＋バッファ日数＜現在の対象日、かつ、本日が収納日でない場合
                    pnlSyuno.Visible = False
                    GccChkSyuno.Visible = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' 収納日数コントロールの活性/非活性を設定する
    ''' </summary>
    ''' <param name="v_bEnable">[in]活性フラグ</param>
    ''' <remarks></remarks>
    Private Sub SetSyunoControlEnable(ByVal v_bEnable As Boolean)
        gccNumSyunoNissu.Enabled = v_bEnable   ' 収納日数＿日数枠
        GtbSyunoNissu.Enabled = v_bEnable      ' 収納日数＿日数トラックバー
    End Sub

    ''' <summary>
    ''' 追加時のコントロールの活性/非活性を設定する
    ''' </summary>
    ''' <param name="b_Enable">Enable Switch</param>
    ''' <remarks></remarks>
    Private Sub SetAddTimeCtrlEnable(ByVal b_Enable As Boolean)
        tbxTokkijiko.Enabled = b_Enable
        btnYakujoAdd.Enabled = b_Enable
        btnYakujoDelete.Enabled = b_Enable
        tbxYakuzaishi.Enabled = b_Enable
        dgvYakujo.Enabled = b_Enable
        GcChkCopy.Visible = b_Enable
        ' The grid is read-only exactly when the add-time controls are disabled.
        dgvYakujo.ReadOnly = (Not b_Enable)
    End Sub

    ''' <summary>入力チェック用の文字列を設定する。</summary>
    ''' <param name="r_ccNumVal">[in]設定するコントロール</param>
    ''' <remarks></remarks>
    Private Sub SetCtrlValidate(ByRef r_ccNumVal As GrapeCity.Win.Editors.GcNumber _
                                , Optional ByVal nMinValue As Integer = 1 _
                                , Optional ByVal nMaxValue As Integer = 99)
        ' The display format is always built for 99, independent of nMaxValue.
        Dim strFormat As String = GetMaxNumStrFormat(99, 0)
        Dim gccNumMain As GrapeCity.Win.Editors.GcNumber = r_ccNumVal

        gccNumMain.Fields.SetFields(strFormat & ",,,-,")

        ' The accepted range comes from nMinValue and nMaxValue, 1 to 99 by default.
        Call SetNumberValidateValAndInvalidMsg(gccNumValidator, gccNumMain, nMinValue, nMaxValue)

    End Sub

    ''' <summary>選択中の処方行から処方コードを取得する。</summary>
    Private Sub GetSelectSyohoCD()
        Dim rowList As System.Data.DataRow()
        For Each dgvRow As DataGridViewRow In dgvYakujo.SelectedRows
            ' Rows are matched through the RowNo column against the grid's colRowNo cell; with
            ' MultiSelect off at most one row is selected, and no match leaves m_strYakujousyoNo
            ' unchanged.
            rowList = m_dtbDispSyohou.Select("RowNo='" & dgvRow.Cells("colRowNo").Value & "'")
            If rowList.Length > 0 Then m_strYakujousyoNo = CStr(rowList(0)("処方コード"))
        Next
    End Sub

    ''' <summary>同じ行の数量・単位データを初期化する。</summary>
    ''' <param name="v_nCtrlNo">グリッドの行番号・末尾コントロール番号として使用</param>
    ''' <remarks>1列目～2列目のTextBox等数量・単位データを保持するため
    '''          初期化する。</remarks>
    Private Sub ClearDataForGaiyo(ByVal v_nCtrlNo As Byte)
        For Each r_objCtrl As Control In gccTblGaiyo.Controls            'ループ・サブグループリスト画面コントロール
            ' The row number is the last character of each control name, e.g. a name ending in "3"
            ' matches v_nCtrlNo 3, so every control in gccTblGaiyo needs a name ending in a digit
            ' or CInt throws.
            If CInt(RightTrim(r_objCtrl.Name, 1)) = v_nCtrlNo Then             '引数の行のコントロールなら
                ' GetType.Equals matches the exact type only, so controls of derived types are not
                ' cleared.
                If r_objCtrl.GetType.Equals(GetType(GrapeCity.Win.Editors.GcNumber)) Then
                    CType(r_objCtrl, GrapeCity.Win.Editors.GcNumber).Value = Nothing
                End If
                If r_objCtrl.GetType.Equals(GetType(ComboBox)) Then
                    Dim cbxControl As ComboBox = CType(r_objCtrl, ComboBox)
                    If cbxControl.Items.Count > 0 Then cbxControl.SelectedIndex = 0
                End If
            End If
        Next
    End Sub

    ''' <summary>選択中のチェックに合わせてデータを初期化する。</summary>
    ''' <param name="nCtrlCheckNo">nCtrlCheckNoを指定した場合その項目をクリアする
    '''                            指定なしの場合全てをクリアする
    '''                            0...全て 1...サブグループ1 2...サブグループ2
    '''                            3...サブグループ3</param>
    ''' <remarks>
    ''' 各種コントロールのデータを初期化する。
    '''  使用コントロールリスト以外のコントロールは、
    '''  メインフォームクラスのイベントハンドラにより逐次、未入力状態にする。
    ''' </remarks>
    Private Sub ClearDataForGcNumber(Optional ByVal nCtrlCheckNo As Byte = 0)
        ' Only a full clear (0) empties m_dctControl; partial clears keep the other groups' stored
        ' values.
        If nCtrlCheckNo = 0 Then m_dctControl.Clear()

        If nCtrlCheckNo = 0 Or nCtrlCheckNo = 1 Then
            GcChkSub1.Checked = False                           ' サブグループ１＿チェックを付けない

            For Each r_objCtrl As Control In gccTblJiten.Controls        ' サブグループ１のコントロールループ
                If r_objCtrl.GetType.Equals(GetType(CheckBox)) Then
                    ' Each checkbox in gccTblJiten is set to False through m_dctControl.
                    Call SetLoadDataToControl(False, CType(r_objCtrl, CheckBox), m_dctControl, EnmControlPropetyType.NUMBER)  '指定したコントロールに読込データを設定する
                End If
            Next

            ' Reapplies the 1 to 30 day range and sets days back to 1.
            SetControlPropetys()
            gbxFukuyo.Enabled = True
            rdoTeiki.Checked = True
            cbxHindo.SelectedIndex = 0

            '開始日
            GdtFukuSt.Number = GdtTaisyoDate.Number

            '終了日
            GdtFukuEd.Number = GdtFukuSt.Number

            '収納データ初期化
            GccChkSyuno.Checked = False
            ' The 収納 trackbar is collapsed to a 0–0 range until 収納 data is loaded again.
            GtbSyunoNissu.Minimum = 0
            GtbSyunoNissu.Maximum = 0
            GtbSyunoNissu.TickFrequency = 1
            GtbSyunoNissu.Value = 0
            '収納ラベル＿履歴ボタン
            btnSyunoRireki.Visible = False
            pnlSyuno.Visible = False
            pnlSyunoInfo.Visible = False

            ' Resetting the elapsed days affects the days-minus-elapsed check in
            ' SetSyunoControlVisible.
            m_nKeikaDays = 0
        End If
        If nCtrlCheckNo = 0 Or nCtrlCheckNo = 2 Then
            GcChkSub2.Checked = False               ' サブグループ2＿チェックを付けない
            For Each r_objCtrl As Control In gccTblGaiyo.Controls
                If r_objCtrl.GetType.Equals(GetType(GrapeCity.Win.Editors.GcNumber)) Then
                    ' Number fields are emptied and combo boxes with items go to index 0, both
                    ' recorded through m_dctControl.
                    Call SetLoadDataToControl(Nothing, CType(r_objCtrl, GrapeCity.Win.Editors.GcNumber), m_dctControl, EnmControlPropetyType.NUMBER)  '指定したコントロールに読込データを設定する
                End If

                If r_objCtrl.GetType.Equals(GetType(ComboBox)) Then
                    Dim r_cbx As ComboBox = CType(r_objCtrl, ComboBox)
                    If r_cbx.Items.Count > 0 Then
                        Call SetLoadDataToControl(0, CType(r_objCtrl, ComboBox), m_dctControl, EnmControlPropetyType.COMBO_BOX)
                        r_cbx.SelectedIndex = 0
                    End If
                End If
            Next

            '開始日
            Me.GdtSiyouSt.Number = 0

            '終了日
            Me.GdtSiyouEd.Number = 0
        End If

        If nCtrlCheckNo = 0 Or nCtrlCheckNo = 3 Then
            GcChkSub3.Checked = False               ' サブグループ3＿チェックを付けない
            For Each r_objCtrl As Control In PnlSub3.Controls
                If r_objCtrl.GetType.Equals(GetType(GrapeCity.Win.Editors.GcNumber)) Then
                    Call SetLoadDataToControl(Nothing, CType(r_objCtrl, GrapeCity.Win.Editors.GcNumber), m_dctControl, EnmControlPropetyType.NUMBER)  '指定したコントロールに読込データを設定する
                End If

                ' The validity-period dates are cleared as well, once for each control in PnlSub3.
                Call SetLoadDataToControl(Nothing, Me.GdtYukoSt, m_dctControl, EnmControlPropetyType.NUMBER)  '指定したコントロールに読込データを設定する
                Call SetLoadDataToControl(Nothing, Me.GdtYukoEd, m_dctControl, EnmControlPropetyType.NUMBER)  '指定したコントロールに読込データを設定する
            Next
        End If

        If nCtrlCheckNo = 0 Then
            ' The notes text is cleared only on a full clear.
            tbxTokkijiko.Text = ""
        End If
    End Sub

End Class
