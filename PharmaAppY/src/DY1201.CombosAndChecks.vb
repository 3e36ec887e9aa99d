' Builds the combo box lists for the DY1201 form, checks its three medicine sections before data
' is posted, and handles adding a medicine bag entry and moving between rows of dgvYakujo. The
' index-0 checks in CheckPostData and CheckGaiyoEmpty depend on the "-選-" placeholder row that
' MakeComboboxData puts first in each topical row's lists. The add handler resets the stored-days
' state, fills or clears the panels, then calls SetYukoEndDate and SelectDatagridViewRow.
' dgvYakujo_CellMouseDown and dgvYakujo_RowValidating share m_bSelDgvCancel, so refusing to
' discard edits keeps the current row. Handlers report failures through AddExceptionInfo and close
' the form.
Option Explicit On
Imports PharmaLibClient
Imports PharmaLibUtility
Imports System.Linq
Imports PharmaLibGlobal.DsetEtc
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Buttons
Imports GrapeCity.Win.PlusPak.Components
Imports PharmaLibGlobal
''-' <summary>
''-' 要記入情報登録画面
''-' </summary>
''-' <remarks>一覧入力画面</remarks>

Partial Public Class DY1201
    Inherits System.Windows.Forms.Form

    ''-' <summary>
    ''-' コンボボックスデータ作成処理
    ''-' </summary>
    ''-' <remarks></remarks>
    Private Sub MakeComboboxData()
        ' Any failure while filling the lists is rethrown as a new exception with the message from
        ' ClientModules.MakeExceptionMsg(2), keeping the original as the inner exception.
        Try
            Dim stuCodeAndVals As New StuCodeAndVals
            m_stulstCodeAndVals = New List(Of StuCodeAndVals)

            ' cbxHindo gets the plain frequency list with no placeholder row, unlike the per-row
            ' frequency lists built below.
            m_dtbHindo = New ETC2DataTable

            Dim i As Byte
            ' m_strArrYHindo is a two-column array, so Length counts both columns: for 5 code/name
            ' pairs Length is 10 and the loop runs from 0 to 4.
            For i = 0 To CByte((m_strArrYHindo.Length / 2) - 1)
                Dim row As ETC2Row = m_dtbHindo.Rows.Add
                row.Code = m_strArrYHindo(i, 0)
                row.Name = m_strArrYHindo(i, 1)
                ' AcceptChanges marks each added row as unchanged, so this setup leaves no pending
                ' changes in the table.
                row.AcceptChanges()
            Next

            ' Controls(name) searches only the direct children of PnlSub1; a name that is not
            ' found yields Nothing, and the DataSource assignment then fails into the Catch below.
            Dim oCbxAct As ComboBox = DirectCast(PnlSub1.Controls("cbxHindo"), ComboBox)

            oCbxAct.DataSource = m_dtbHindo
            oCbxAct.DisplayMember = "name"
            oCbxAct.ValueMember = "Code"


            ' Each of the m_ncstGaiyoMaxRow topical rows gets its own DataTable for each combo.
            ' Combo boxes bound to one shared table would share a CurrencyManager through the
            ' form's BindingContext, so a choice in one row would change every row.
            For i = 1 To m_ncstGaiyoMaxRow
                '登録データ
                m_dtbArrYType(i) = New ETC2DataTable
                Dim newRow As ETC2Row = m_dtbArrYType(i).Rows.Add
                newRow.Code = ""
                ' The placeholder row with an empty Code sits at index 0; CheckPostData and
                ' CheckGaiyoEmpty read SelectedIndex 0 as nothing chosen.
                newRow.Name = "-選-"
                ' One entry is appended to m_stulstCodeAndVals for each topical row, each taken
                ' from the same stuCodeAndVals declared above.
                m_stulstCodeAndVals.Add(stuCodeAndVals)
                ' Unlike the two lists below, this loop starts at row 1 of m_strArrTonpukuSbt, so
                ' its first code/name pair is not offered. With 4 pairs (Length 8), rows 1 to 3
                ' are added after the placeholder.
                For j As Byte = 1 To CByte((ClsConvFukuCode.m_strArrTonpukuSbt.Length / 2) - 1)
                    Dim newRow2 As ETC2Row = m_dtbArrYType(i).Rows.Add
                    newRow2.Code = ClsConvFukuCode.m_strArrTonpukuSbt(j, 0)
                    newRow2.Name = ClsConvFukuCode.m_strArrTonpukuSbt(j, 1)
                    newRow2.AcceptChanges()
                Next

                '外用薬の種類==========================================
                Dim oCbx As ComboBox = DirectCast(gccTblGaiyo.Controls("cbxTypeG0" + CStr(i)), ComboBox)

                ' Control names are built as a prefix, then "0", then the row number, so row 3
                ' finds cbxTypeG03. This pattern gives two-digit suffixes only for rows 1 to 9.
                oCbx.DataSource = m_dtbArrYType(i)
                oCbx.DisplayMember = "name"
                oCbx.ValueMember = "Code"
                '======================================================

                m_dtbArrGJiten(i) = New ETC2DataTable
                Dim newRow41 As ETC2Row = m_dtbArrGJiten(i).Rows.Add
                newRow41.Code = ""
                newRow41.Name = "-選-"

                ' The timing list takes every row of m_strArrGaiyoJiten, starting at 0.
                For j As Byte = 0 To CByte((ClsConvFukuCode.m_strArrGaiyoJiten.Length / 2) - 1)
                    Dim newRow42 As ETC2Row = m_dtbArrGJiten(i).Rows.Add
                    newRow42.Code = ClsConvFukuCode.m_strArrGaiyoJiten(j, 0)
                    newRow42.Name = ClsConvFukuCode.m_strArrGaiyoJiten(j, 1)
                    newRow42.AcceptChanges()
                Next

                Dim oCbxJitenG As ComboBox = DirectCast(gccTblGaiyo.Controls("cbxJitenG0" + CStr(i)), ComboBox)
                oCbxJitenG.DataSource = m_dtbArrGJiten(i)
                oCbxJitenG.DisplayMember = "name"
                oCbxJitenG.ValueMember = "Code"

                '外用薬頻度==========================================
                m_dtbArrGHindo(i) = New ETC2DataTable
                Dim newRow51 As ETC2Row = m_dtbArrGHindo(i).Rows.Add
                newRow51.Code = ""
                newRow51.Name = "-選-"
                ' Each per-row frequency list repeats the m_strArrYHindo pairs used for cbxHindo,
                ' but behind a placeholder, so index n here matches index n-1 in cbxHindo.
                For j As Byte = 0 To CByte((m_strArrYHindo.Length / 2) - 1)
                    Dim newRow52 As ETC2Row = m_dtbArrGHindo(i).Rows.Add
                    newRow52.Code = m_strArrYHindo(j, 0)
                    newRow52.Name = m_strArrYHindo(j, 1)
                    newRow52.AcceptChanges()
                Next

                Dim oCbxHindoG As ComboBox = DirectCast(gccTblGaiyo.Controls("cbxHindoG0" + CStr(i)), ComboBox)
                oCbxHindoG.DataSource = m_dtbArrGHindo(i)
                oCbxHindoG.DisplayMember = "name"
                oCbxHindoG.ValueMember = "Code"
                '======================================================
            Next

        Catch ex As Exception
            '例外が発生した時の処理
            Throw New Exception(ClientModules.MakeExceptionMsg(2), ex)
        End Try
    End Sub

    ''-' <summary>
    ''-' 入力値チェック処理
    ''-' </summary>
    ''-' <remarks></remarks>
    Private Function CheckPostData() As Boolean

        ' Checks run in a fixed order and stop at the first failure, which shows one message,
        ' focuses the offending control and returns False. GdtSyohou is read through Value.Value,
        ' so it must already hold a date.
        If Not GdtSyohouHakko.Value.HasValue Then
            '未入力チェック
            ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"処方箋発行日"})
            GdtSyohouHakko.Focus()
            Return False
        ElseIf GdtSyohouHakko.Value.Value > GdtSyohou.Value.Value Then
            '以前チェック
            ClientModules.CustomMsgBox(My.Resources.CM_W_AisBorEarlier,
                                       New String() {"処方箋発行日", "処方日"})
            GdtSyohouHakko.Focus()
            GdtSyohouHakko.SelectAll()
            Return False
        ElseIf GcChkSub1.Checked = False AndAlso
           GcChkSub2.Checked = False AndAlso
           GcChkSub3.Checked = False Then
            '選択チェック
            ClientModules.CustomMsgBox(My.Resources.CM_W_ItemNotSelected, New String() {"薬"})
            ' At least one of the three section checkboxes must be on; focus goes to gccTblJiten.
            gccTblJiten.Focus()
            Return False
        Else
            ' The sections are checked in the order 1, 2, 3. A later section is examined only when
            ' every earlier checked section has passed.
            If GcChkSub1.Checked = True Then
                If GdtFukuSt.Value.HasValue = False Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"内服薬 服薬開始日"})
                    GdtFukuSt.Focus()
                    Return False
                ElseIf GdtFukuEd.Value.HasValue = False Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"内服薬 服薬終了日"})
                    GdtFukuEd.Focus()
                    Return False
                ElseIf GdtFukuSt.Value.Value < GdtSyohou.Value.Value Then
                    ' A start equal to the prescription date passes, because only a strictly
                    ' earlier start is rejected; the same holds for an end date against its start.
                    ClientModules.CustomMsgBox(My.Resources.CM_W_AisBorLater,
                                               New String() {"内服薬 服薬開始日", "処方日"})
                    GdtFukuSt.Focus()
                    GdtFukuSt.SelectAll()
                    Return False
                ElseIf GdtFukuEd.Value.Value < GdtFukuSt.Value.Value Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_AisBorLater,
                                               New String() {"内服薬 服薬終了日", "服薬開始日"})
                    GdtFukuEd.Focus()
                    GdtFukuEd.SelectAll()
                    Return False
                ElseIf gccNumNissu.Value Is Nothing Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"処方日数"})
                    gccNumNissu.Focus()
                    Return False

                ElseIf ClientModules.IsHaveValue(gccTblJiten) = False Then
                    '未入力チェック
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"内服薬"})
                    ' ClientModules.IsHaveValue decides whether the gccTblJiten grid holds any
                    ' entry.
                    gccTblJiten.Focus()
                    Return False
                ElseIf GccChkSyuno.Checked And rdoTeiki.Checked = True Then
                    '定期
                    If gccNumSyunoNissu.Value Is Nothing OrElse gccNumSyunoNissu.Value < 1 Then
                        '以上チェック
                        ClientModules.CustomMsgBox(My.Resources.CM_W_AisEqualToOrMoreThanB,
                                               New String() {"収納日数", "0"})
                        ' Storage days are checked only for the regular type with GccChkSyuno on.
                        ' An empty value or one below 1 fails, and the message shows "0" as the
                        ' bound. Both sides of the And in that condition are always evaluated.
                        gccNumSyunoNissu.Focus()
                        Return False
                    End If
                End If
            End If

            If GcChkSub2.Checked = True Then
                If GdtSiyouSt.Value.HasValue = False Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"外用薬 使用開始日"})
                    GdtSiyouSt.Focus()
                    Return False
                ElseIf GdtSiyouEd.Value.HasValue = False Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"外用薬 使用終了日"})
                    GdtSiyouEd.Focus()
                    Return False
                ElseIf GdtSiyouSt.Value.Value < GdtSyohou.Value.Value Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_AisBorLater,
                                           New String() {"外用薬 使用開始日", "処方日"})
                    GdtSiyouSt.Focus()
                    GdtSiyouSt.SelectAll()
                    Return False
                ElseIf GdtSiyouEd.Value.Value < GdtSiyouSt.Value.Value Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_AisBorLater,
                                           New String() {"外用薬 使用終了日", "使用開始日"})
                    GdtSiyouEd.Focus()
                    GdtSiyouEd.SelectAll()
                    Return False
                ElseIf DateDiff(DateInterval.Day, GdtSiyouSt.Value.Value, GdtSiyouEd.Value.Value) > m_cstMaxGaiyoKikan Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_AisEqualToOrLessThanB,
                                               New String() {"外用薬 使用開始日と使用終了日の期間", m_cstMaxGaiyoKikan & "日"})
                    ' DateDiff counts day boundaries, so a start and end 30 days apart give 30.
                    ' The period fails only when that count exceeds m_cstMaxGaiyoKikan, so a count
                    ' equal to it passes.
                    GdtSiyouEd.Focus()
                    GdtSiyouEd.SelectAll()
                    Return False
                ElseIf cbxTypeG01.SelectedIndex = 0 AndAlso
                       cbxTypeG02.SelectedIndex = 0 AndAlso
                       cbxTypeG03.SelectedIndex = 0 AndAlso
                       cbxTypeG04.SelectedIndex = 0 AndAlso
                       cbxTypeG05.SelectedIndex = 0 AndAlso
                       cbxTypeG06.SelectedIndex = 0 Then
                    ' All six type combos still on the placeholder means no topical row was
                    ' entered.
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"外用薬"})
                    cbxTypeG01.Focus()
                    Return False


                ElseIf CheckGaiyoEmpty(cbxTypeG01, gccNumGVal01, cbxJitenG01, cbxHindoG01, gccNumGKaisu01) = False Then
                    ' CheckGaiyoEmpty has already shown its message and set focus, so only False
                    ' is returned here. Rows are checked from 1 to 6, and the first incomplete row
                    ' stops the check.
                    Return False
                ElseIf CheckGaiyoEmpty(cbxTypeG02, gccNumGVal02, cbxJitenG02, cbxHindoG02, gccNumGKaisu02) = False Then
                    Return False
                ElseIf CheckGaiyoEmpty(cbxTypeG03, gccNumGVal03, cbxJitenG03, cbxHindoG03, gccNumGKaisu03) = False Then
                    Return False
                ElseIf CheckGaiyoEmpty(cbxTypeG04, gccNumGVal04, cbxJitenG04, cbxHindoG04, gccNumGKaisu04) = False Then
                    Return False
                ElseIf CheckGaiyoEmpty(cbxTypeG05, gccNumGVal05, cbxJitenG05, cbxHindoG05, gccNumGKaisu05) = False Then
                    Return False
                ElseIf CheckGaiyoEmpty(cbxTypeG06, gccNumGVal06, cbxJitenG06, cbxHindoG06, gccNumGKaisu06) = False Then
                    Return False
                End If
            End If

            If GcChkSub3.Checked = True Then
                If Not GdtYukoSt.Value.HasValue Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"頓服薬 有効開始日"})
                    GdtYukoSt.Focus()
                    Return False
                ElseIf Not GdtYukoEd.Value.HasValue Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"頓服薬 有効終了日"})
                    GdtYukoEd.Focus()
                    Return False
                ElseIf GdtYukoSt.Value.Value < GdtSyohou.Value.Value Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_AisBorLater,
                                           New String() {"頓服薬 有効開始日", "処方日"})
                    GdtYukoSt.Focus()
                    GdtYukoSt.SelectAll()
                    Return False
                ElseIf GdtYukoEd.Value.Value < GdtYukoSt.Value.Value Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_AisBorLater,
                                           New String() {"頓服薬 有効終了日", "有効開始日"})
                    GdtYukoEd.Focus()
                    GdtYukoEd.SelectAll()
                    Return False
                ElseIf gccNumKaisu.Value Is Nothing Then
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"処方回数"})
                    gccNumKaisu.Focus()
                    Return False
                ElseIf gccNumKaisu.Value <= 0 Then
                    ' A count of zero or less is reported as invalid input rather than as empty.
                    ClientModules.CustomMsgBox(My.Resources.CM_W_InputInvalid, New String() {"処方回数"})
                    gccNumKaisu.Focus()
                    gccNumKaisu.SelectAll()
                    Return False
                End If
            End If
            ' Reached only when every checked section has passed.
            Return True
        End If

    End Function

    ''-' <summary>
    ''-' 外用薬入力チェック
    ''-' </summary>
    ''-' <returns>True:  エラーなし/False: エラーあり</returns>
    ''-' <remarks></remarks>
    Private Function CheckGaiyoEmpty(ByVal cbxTypeG As ComboBox,
                                     ByVal gccNumGVal As GcNumber,
                                     ByVal cbxJitenG As ComboBox,
                                     ByVal cbxHindoG As ComboBox,
                                     ByVal gccNumGKaisu As GcNumber) As Boolean
        ' A row whose type combo is still on the placeholder is skipped, whatever its other fields
        ' hold. Otherwise the fields are tested in the order amount, timing, frequency, count, and
        ' only the first empty one is reported. Numbers count as empty when their Text is empty;
        ' lists count as empty at index 0.
        Dim oCtrl As Control = Nothing
        Dim strItemName As String = Nothing
        If cbxTypeG.SelectedIndex <> 0 Then
            If gccNumGVal.Text = "" Then
                oCtrl = gccNumGVal
                strItemName = "量"
            ElseIf cbxJitenG.SelectedIndex = 0 Then
                oCtrl = cbxJitenG
                strItemName = "時"
            ElseIf cbxHindoG.SelectedIndex = 0 Then
                oCtrl = cbxHindoG
                strItemName = "頻度"
            ElseIf gccNumGKaisu.Text = "" Then
                oCtrl = gccNumGKaisu
                strItemName = "回数"
            End If

            If oCtrl IsNot Nothing Then
                ' The message label is the topical prefix followed by the item name of that first
                ' empty field.
                ClientModules.CustomMsgBox(My.Resources.CM_W_InputEmpty, New String() {"外用薬の " & strItemName})

                oCtrl.Focus()
                Return False

            End If
        End If
        Return True
    End Function

    ''-' <summary>
    ''-' GcDate 入力チェック
    ''-' </summary>
    ''-' <returns>True:  エラーなし/False: エラーあり</returns>
    ''-' <remarks></remarks>
    Private Function CheckGcDateInvalid(gccDate As GcDate, strItemName As String) As Boolean
        '未入力チェック
        If gccDate.Value Is Nothing Then
            ' An empty date is reported with the invalid-input message, not the empty-input one;
            ' the function returns True whenever a value is present.
            ClientModules.CustomMsgBox(My.Resources.CM_W_InputInvalid, New String() {strItemName})
            gccDate.Focus()
            Return False
        End If

        Return True
    End Function

    ''-' <summary>
    ''-' データ削除処理
    ''-' </summary>
    ''-' <remarks></remarks>
    Private Sub DeleteSelRec()
        ' The URL is built from m_strCstApiUrlDeleteTrans and the keys m_strTaisyoDate,
        ' m_strShisetsuCD, m_strRiyousyaCD and m_strYakujousyoNo, in that order, and then sent
        ' through ClsWebApi.DeleteData. The current values of these fields decide which record is
        ' removed.
        ClsWebApi.DeleteData(ClientModules.CreateApiUrl(m_strCstApiUrlDeleteTrans, m_strTaisyoDate, m_strShisetsuCD, m_strRiyousyaCD, m_strYakujousyoNo))
    End Sub


    ''-' <summary>
    ''-' 例外が発生した時の処理
    ''-' </summary>
    ''-' <param name="ex">発生した例外</param>
    ''-' <remarks></remarks>
    Private Sub AddExceptionInfo(ex As Exception)
        ' Exception.Data.Add throws ArgumentException for a key that is already present, so this
        ' must run only once per exception object; each handler below calls it once before
        ' OutputException.
        ex.Data.Add("利用者コード", m_strRiyousyaCD)
        ex.Data.Add("対象年月日", m_strTaisyoDate)
    End Sub

    ''-' <summary>
    ''-' 選択されたデータグリッドビューの行に青色でマークする処理
    ''-' </summary>
    ''-' <remarks></remarks>
    Private Sub SelectDatagridViewRow()
        ' Every row whose colYakujouNo equals m_strYakujousyoNo is selected, not just the first
        ' match; the cell value is an Object compared with a String.
        If dgvYakujo.Rows.Count > 0 Then
            For i = 0 To dgvYakujo.Rows.Count - 1
                If dgvYakujo.Rows(i).Cells("colYakujouNo").Value = m_strYakujousyoNo Then
                    dgvYakujo.Rows(i).Selected = True
                End If
            Next
            ' Setting the first displayed row to the last index scrolls the grid to the bottom,
            ' regardless of which row matched.
            dgvYakujo.FirstDisplayedScrollingRowIndex = dgvYakujo.Rows.Count - 1
        End If
        ' The label is updated even when the grid has no rows.
        lblYakujousyoNo.Text = m_strYakujousyoNo
    End Sub

    ''-' <summary>
    ''-' 有効期間入力補助
    ''-' </summary>
    ''-' <remarks></remarks>
    Private Sub SetYukoEndDate()
        '処方日有効終了日をセット
        Dim dateSyohouYukoEd As Long

        ' The Number values of the date controls are compared as plain numbers, and the latest end
        ' among the checked sections wins. For example, with sections 1 and 2 on and
        ' GdtFukuEd.Number below GdtSiyouEd.Number, the topical end is taken.
        If GcChkSub1.CheckState = CheckState.Checked And GcChkSub2.CheckState = CheckState.Checked Then
            If GdtFukuEd.Number < GdtSiyouEd.Number Then
                dateSyohouYukoEd = GdtSiyouEd.Number
            Else
                dateSyohouYukoEd = GdtFukuEd.Number
            End If

        ElseIf GcChkSub1.CheckState = CheckState.Checked Then
            dateSyohouYukoEd = GdtFukuEd.Number

        ElseIf GcChkSub2.CheckState = CheckState.Checked Then
            dateSyohouYukoEd = GdtSiyouEd.Number

        End If
        ' The as-needed end replaces the result only when it is larger, so it can only extend the
        ' result.
        If GcChkSub3.CheckState = CheckState.Checked Then
            If dateSyohouYukoEd < GdtYukoEd.Number Then
                dateSyohouYukoEd = GdtYukoEd.Number
            End If
        End If
        ' With no section checked, dateSyohouYukoEd keeps its default of 0, and 0 is written to
        ' GdtSyohouYukoEd.
        GdtSyohouYukoEd.Number = dateSyohouYukoEd
    End Sub

    ''-' <summary>
    ''-' 経過日数の設定
    ''-' </summary>
    ''-' <param name="bAllFlg">全部の経過日数を返す場合True、対象年月より前の場合False</param>
    ''-' <remarks></remarks>
    Private Function GetSyunosumiDays(ByVal bAllFlg As Boolean) As Integer
        ' Nothing means no stored-days data is held, which gives 0 days.
        If m_stuLstSyunoInfoData Is Nothing Then
            Return 0
        End If

        Dim lstSyunoInfoData As IEnumerable(Of StuSyunoInfoData) = m_stuLstSyunoInfoData.AsEnumerable
        ' Both branches keep only records of the current m_strYakujousyoNo. True excludes only
        ' records dated m_strTaisyoDate; False keeps records whose SyunoDate sorts before it.
        ' SyunoDate is compared as a string, so the order is by characters.
        If bAllFlg = True Then
            '全部のレコードより、収納日のデータを集計する
            lstSyunoInfoData = lstSyunoInfoData.Where(Function(stuSyunoInfodata) stuSyunoInfodata.SyohouCD = m_strYakujousyoNo And
                                                 stuSyunoInfodata.SyunoDate <> m_strTaisyoDate)
        Else
            '対象年月より前のレコードより、収納日のデータを集計する
            lstSyunoInfoData = lstSyunoInfoData.Where(Function(stuSyunoInfodata) stuSyunoInfodata.SyohouCD = m_strYakujousyoNo And
                                                 stuSyunoInfodata.SyunoDate < m_strTaisyoDate)
        End If

        Dim nNissu As Integer
        ' The Where query is deferred, so Count and each ElementAtOrDefault call rerun the filter
        ' over m_stuLstSyunoInfoData. The result is the sum of SyunoNissu over the kept records:
        ' records of 3 and 4 days give 7, and no records give 0.
        If lstSyunoInfoData.Count > 0 Then
            For u As Integer = 0 To lstSyunoInfoData.Count - 1
                nNissu += lstSyunoInfoData.ElementAtOrDefault(u).SyunoNissu
            Next
        End If

        Return nNissu
    End Function
    ''-' <summary>
    ''-' フォームが閉じられた時の処理
    ''-' </summary>
    ''-' <param name="sender"></param>
    ''-' <param name="e"></param>
    ''-' <remarks></remarks>
    Private Sub DY1201_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ClientModules.UnsetDialog(e)
    End Sub


    ''-' <summary>
    ''-' 「薬袋追加」ボタンクリック時の処理
    ''-' </summary>
    ''-' <param name="sender"></param>
    ''-' <param name="e"></param>
    ''-' <remarks></remarks>
    Private Sub btnYakujoAdd_Click(sender As Object, e As EventArgs) Handles btnYakujoAdd.Click
        Try
            ' m_bSyokika stays True while the form is being reset and is cleared at the end; if an
            ' exception occurs, it stays True and the form closes.
            m_bSyokika = True
            '収納日数の経過日数を初期化
            m_nKeikaDays = 0
            '１件の薬袋データクリア
            If m_stuLstSyunoInfoData IsNot Nothing Then
                ' The stored-days records are dropped before ExecAddYakujoBtn runs, so
                ' GetSyunosumiDays sums nothing while the list is empty.
                m_stuLstSyunoInfoData.Clear()
            End If
            ExecAddYakujoBtn()

            If GcChkCopy.Checked = False Then
                '前日コピーチェックボックスがオフの場合
                ClearDataForGcNumber(0)
                ' Without the copy option, the numeric fields are cleared and all three section
                ' panels are disabled.
                PnlSub1.Enabled = False
                PnlSub2.Enabled = False
                PnlSub3.Enabled = False
            Else
                ' With the copy option, the end date is recomputed as start plus (days - 1) times
                ' the selected frequency code. For example, 14 days at code 1 gives start plus 13
                ' days, and at code 2 gives start plus 26. CInt fails on an empty day count, which
                ' lands in the Catch.
                Dim nHindoCd As Integer = CInt(cbxHindo.SelectedValue)
                gccNumNissu.Text = CStr(GtbNissu.Value)
                ' The end is recomputed only when one is already set; otherwise it stays 0.
                If GdtFukuEd.Number > 0 Then
                    GdtFukuEd.Value =
                        ConvdateStringToDate(CalcAddDate(LeftTrim(CStr(GdtFukuSt.Number), 8),
                                                         (CInt(gccNumNissu.Text) - 1) * nHindoCd))
                Else
                    GdtFukuEd.Number = 0
                End If
                '有効日最終日計算
                SetYukoEndDate()
                ' SetYukoEndDate runs after GdtFukuEd is updated, so the overall end uses the new
                ' value. Each panel is then enabled to match its checkbox.
                PnlSub1.Enabled = GcChkSub1.Checked
                PnlSub2.Enabled = GcChkSub2.Checked
                PnlSub3.Enabled = GcChkSub3.Checked

            End If

            'データグリッドビュー内の追加行を青色にマークする
            SelectDatagridViewRow()
            '前日コピーチェックボックスをクリア
            GcChkCopy.Checked = False
            m_bSyokika = False
        Catch ex As Exception
            '例外が発生した時の処理
            AddExceptionInfo(ex)
            ' The user code and target date are attached before the exception is output, and the
            ' form then closes.
            ClientModules.OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    ''-' <summary>
    ''-' データグリッドビューの行がマウスで選択された時の処理
    ''-' </summary>
    ''-' <param name="sender"></param>
    ''-' <param name="e"></param>
    ''-' <remarks></remarks>
    Private Sub dgvYakujo_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvYakujo.CellMouseDown
        Try
            ' When ClientFunctions.CheckInputUpdate reports edits against m_dctControl, the user
            ' is asked whether to discard them.
            If ClientFunctions.CheckInputUpdate(Me, m_dctControl) Then
                If Not ClientModules.AskMsgBox(My.Resources.CM_C_BeDisposed) Then
                    ' Refusing sets m_bSelDgvCancel, so dgvYakujo_RowValidating cancels leaving
                    ' the current row.
                    m_bSelDgvCancel = True
                    Exit Sub
                Else
                    m_bSelDgvCancel = False
                    ' Accepting clears the flag and calls dgvYakujo_Click directly with these
                    ' mouse arguments; only this branch calls it from here.
                    Call dgvYakujo_Click(sender, e)
                End If
            Else
                ' With no edits, the flag is cleared so the row change goes ahead.
                m_bSelDgvCancel = False

            End If


        Catch ex As Exception
            '例外が発生した時の処理
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub

    ''-' <summary>
    ''-' データグリッドビューがマウスで選択された後の処理
    ''-' </summary>
    ''-' <param name="sender"></param>
    ''-' <param name="e"></param>
    ''-' <remarks></remarks>
    Private Sub dgvYakujo_RowValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvYakujo.RowValidating
        Try
            ' The flag is used only once: it is reset before cancelling, so only the next
            ' validation after a refusal is blocked.
            If m_bSelDgvCancel = True Then
                m_bSelDgvCancel = False
                e.Cancel = True
            End If


        Catch ex As Exception
            '例外が発生した時の処理
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
End Class
