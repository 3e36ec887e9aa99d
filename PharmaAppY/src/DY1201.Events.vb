' Event handlers of a partial form class that edit a dosing period and the controls that depend on
' it. The day-count slider GtbNissu and the numeric box gccNumNissu are kept in step. Each change
' recomputes the end date GdtFukuEd as the start date GdtFukuSt plus (days − 1) × the value from
' cbxHindo, and rejects counts whose end date falls before m_strTaisyoDate. A stop-days slider
' GtbSyunoNissu is capped at the total days minus the summed days and the non-administered days,
' and it feeds the remaining-days box. The m_bSyokika flag suppresses recalculation during
' initialisation, GotFocus and DropDown handlers save the previous value so a rejected change can
' be restored, and most handlers log, report and close the form on any exception.
Option Explicit On

Imports GrapeCity.Win.Editors
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports System.Data.SqlClient

Partial Public Class DY1201
    Inherits Form

#Region "イベントの定義と実装"
#Region "服用期間の設定"
    ''' <summary>
    ''' スライダーで、期間を設定するイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント発生時 引数</param>
    ''' <remarks>スライダーを操作すると、服用期間が設定される。</remarks>
    Private Sub GtbNissu_ThumbValueChanged(sender As Object, e As GrapeCity.Win.Bars.ThumbValueChangedEventArgs) Handles GtbNissu.ThumbValueChanged
        Try
            Dim nHindosu As Integer
            Dim nSyunoSumiDay As Integer
            Dim dateFukuEd As String
            Dim lngNonFukuyouDays As Long  '休薬日数
            ' The selected frequency multiplies the day count into a date offset. For example, 14
            ' days at frequency 2 puts the end date 26 days after the start.
            nHindosu = cbxHindo.SelectedValue
            nSyunoSumiDay = GetSyunosumiDays(False)
            ' Clears any earlier "cannot be smaller" hint, so a tooltip shown below belongs only
            ' to the current move.
            ttpMsg.SetToolTip(GtbNissu, "")

            'サブルーチン使用時以外は何もしない
            If PnlSub1.Enabled = False Or GcChkSub1.Checked = False Then
                Exit Sub
            End If

            '最終投与日を更新する
            dateFukuEd = CalcFunctions.CalcAddDate((StringFunctions.LeftTrim(GdtFukuSt.Number, 8)), (Me.GtbNissu.Value - 1) * nHindosu)

            'GdtFukuEdを更新するため、仮に要素を入れる
            If rdoRinji.Checked = True Then
                ' For a temporary prescription whose shown end date is already before the target
                ' date, nothing below runs. The box, the end date and the validity end keep their
                ' old values while the slider shows the new position.
                If (GdtFukuEd.Value) < GdtTaisyoDate.Value Then
                    Exit Sub
                Else
                    '日数を更新し、最終投与日より前なら期間を更新しない
                    If dateFukuEd < m_strTaisyoDate Then
                        ttpMsg.SetToolTip(GtbNissu, "これ以上小さくできません")
                        ' Puts the slider back to the count still held in the numeric box, which
                        ' is the last accepted value.
                        GtbNissu.Value = gccNumNissu.Text
                    End If
                End If
            Else
                '定期薬の場合
                '[未投与日数]の取得
                lngNonFukuyouDays = Me.GetNotFukuyouDays(True)
                '[用法日数]が[経過日]以下なら更新しない
                If (GtbNissu.Value - (m_nKeikaDays + 1)) < 0 Then
                    GtbNissu.Value = Me.m_nKeikaDays + 1
                    ttpMsg.SetToolTip(GtbNissu, "これ以上小さくできません")
                End If
                ' The stop-slider maximum is total days − (summed days + non-administered days),
                ' floored at 0. For example, 30, 10 and 2 give a maximum of 18.
                If (GtbNissu.Value - (nSyunoSumiDay + lngNonFukuyouDays)) > 0 Then
                    GtbSyunoNissu.Maximum = GtbNissu.Value - (nSyunoSumiDay + lngNonFukuyouDays)
                Else
                    GtbSyunoNissu.Maximum = 0
                End If
                ' Places one tick per tenth of the range. CInt rounds half to even, so a maximum
                ' of 5 or less gives a frequency of 0, and 18 gives 2.
                GtbSyunoNissu.TickFrequency = CInt(GtbSyunoNissu.Maximum / 10)
            End If

            ' Mirrors the possibly clamped slider value into the box. The end-date calculation
            ' below reads the day count from that box.
            gccNumNissu.Text = GtbNissu.Value

            ' Recomputes the end date only when one is already set. An unset end date stays 0.
            If GdtFukuEd.Number > 0 Then

                '日数を更新し、服用期間終了日を更新
                GdtFukuEd.Value = ConvertFunctions.ConvdateStringToDate(CalcFunctions.CalcAddDate((StringFunctions.LeftTrim(GdtFukuSt.Number, 8)), (gccNumNissu.Text - 1) * (nHindosu)))
            Else
                GdtFukuEd.Number = 0
            End If

            If gccNumNissu.Text = "0" Then
                ConvertFunctions.ConvdateStringToDate(CalcFunctions.CalcAddDate((StringFunctions.LeftTrim(GdtFukuSt.Number, 8)), gccNumNissu.Text))
            End If
            '有効期間の設定
            SetYukoEndDate()

        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
#End Region

#Region "服用日数のValue設定"
    ''' <summary>
    ''' Remembers the count on entry so LostFocus can restore it when the new entry is blank, zero,
    ''' or ends before the target date.
    ''' </summary>
    Private Sub gccNumNissu_GotFocus(sender As Object, e As EventArgs) Handles gccNumNissu.GotFocus
        m_nNumNissu = gccNumNissu.Value
    End Sub

    Private Sub gccNumNissu_KeyDown(sender As Object, e As KeyEventArgs) Handles gccNumNissu.KeyDown
        ' Pressing Enter applies the LostFocus logic without leaving the box. The same logic runs
        ' again when focus actually leaves.
        If e.KeyData = Keys.Enter Then gccNumNissu_LostFocus(sender, e)
    End Sub
    ''' <summary>
    '''マスク入力のデータ受け渡しと、バーの設定をする
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント発生時 引数</param>
    ''' <remarks></remarks>
    Private Sub gccNumNissu_LostFocus(sender As Object, e As EventArgs) Handles gccNumNissu.LostFocus
        Try
            Dim nHindosu As Integer
            nHindosu = cbxHindo.SelectedValue

            '値が空もしくは0なら処理を抜ける
            If gccNumNissu.Text = "" Or gccNumNissu.Text = "0" Then
                ' A blank or zero entry restores the remembered count rather than accepting an
                ' empty period.
                gccNumNissu.Text = m_nNumNissu
                Exit Sub
            End If

            '日数更新し、最終投与日より前なら日数を更新しない
            If CalcFunctions.CalcAddDate((StringFunctions.LeftTrim(GdtFukuSt.Number, 8)), (gccNumNissu.Text - 1) * (nHindosu)) < m_strTaisyoDate Then
                ' If the typed count would end before m_strTaisyoDate, both the slider and the box
                ' revert to the entry value. The end date below is then computed from the reverted
                ' count.
                GtbNissu.Value = m_nNumNissu
                gccNumNissu.Text = m_nNumNissu
            End If
            '日数を更新し、服用期間終了日を更新
            GdtFukuEd.Value = ConvertFunctions.ConvdateStringToDate(CalcFunctions.CalcAddDate((StringFunctions.LeftTrim(GdtFukuSt.Number, 8)), (gccNumNissu.Text - 1) * (nHindosu)))

            ' A typed value above the slider's range widens the range instead of being clamped.
            ' For example, typing 40 when the maximum is 30 sets the maximum to 40 with ticks
            ' every 4.
            If GtbNissu.Maximum < gccNumNissu.Text Then
                GtbNissu.Maximum = gccNumNissu.Text

                GtbNissu.TickFrequency = CInt(GtbNissu.Maximum / 10)
                GtbNissu.Value = gccNumNissu.Text
            Else
                GtbNissu.Value = gccNumNissu.Text
            End If

        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
#End Region

#Region "服用日数(止める日)のkValue設定"
    ''' <summary>
    '''マスク入力のデータ受け渡しと、バーの設定をする
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント発生時 引数</param>
    ''' <remarks></remarks>

    Private Sub gccNumSyunoNissu_LostFocus(sender As Object, e As EventArgs) Handles gccNumSyunoNissu.LostFocus
        Try
            '値が空なら0をセット
            If gccNumSyunoNissu.Text = "" Then gccNumSyunoNissu.Text = "0"
            ' The box drives the stop slider only while stopping is checked. Otherwise the typed
            ' value is left as entered and the slider is not changed.
            If GccChkSyuno.Checked = True Then
                '抽出した日数より大きい場合は終端にセット。
                If GtbSyunoNissu.Maximum < gccNumSyunoNissu.Value Then
                    ' A value above the slider's maximum is cut to that maximum in both the box
                    ' and the slider.
                    gccNumSyunoNissu.Value = Me.GtbSyunoNissu.Maximum
                    GtbSyunoNissu.Value = GtbSyunoNissu.Maximum
                Else
                    GtbSyunoNissu.Value = gccNumSyunoNissu.Value
                End If
            End If
        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
        End Try

    End Sub
#End Region

#Region "保存ボタンを押下時のイベント"
    Private Async Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The order is validation, confirmation, change detection, post, then the state updates.
        ' Change detection runs before the post, so the flag describes the edits being saved. If
        ' PostDataAsync throws, the catch closes the form and none of the later flags are set.
        Try
            '入力チェックを行う
            If Not CheckPostData() Then Exit Sub

            '登録を行うかを問い合わせるメッセージ制御
            If Not ClientModules.AskMsgBox(My.Resources.Resources.CM_C_Save) Then
                ' Declining the save prompt only reports the cancellation; the entered values stay
                ' on the form.
                ClientModules.CustomMsgBox(My.Resources.Resources.CM_I_Canceled)
                Exit Sub
            End If

            '処方情報に更新があるか 1209の更新フラグに引き渡し
            m_bSyohoInfoChange = ClientFunctions.CheckInputUpdate(Me, m_dctControl)

            '処方情報をサーバーにPostする。
            Await PostDataAsync()

            '新規モードだったら時間系コントロールを使用不能に
            If m_isAddMode Then SetAddTimeCtrlEnable(True)

            '再ロード制御
            m_ReloadFlg = True

            '登録の押下制御
            btnYakujoAdd.Enabled = True
            ' Line entry is enabled only after a successful post. In add mode,
            ' SetAddTimeCtrlEnable has already been called above, because it depends on
            ' m_isAddMode still being true.
            dgvYakujo.Enabled = True
            m_isAddMode = False

            ' Both m_ReloadFlg and m_bUpdateFlg are set only on the success path.
            m_bUpdateFlg = True


        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub

#End Region

#Region "戻るボタンを押下時のイベント"
    ''' <summary>
    ''' 戻るボタンを押下時のイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント発生時 引数</param>
    ''' <remarks></remarks>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            '入力内容が変更されており、破棄していいか問い合わせるメッセージにNO制御
            If ClientFunctions.CheckInputUpdate(Me, m_dctControl) Then
                If Not ClientModules.AskMsgBox(My.Resources.Resources.CM_C_BeDisposed) Then
                    Exit Sub
                End If
            End If

            Me.Close()

        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub

#End Region

#Region "用法内容の制御"

    Private Sub cbxTypeGXX_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxTypeG01.SelectedIndexChanged, cbxTypeG02.SelectedIndexChanged, cbxTypeG03.SelectedIndexChanged, cbxTypeG04.SelectedIndexChanged, cbxTypeG05.SelectedIndexChanged, cbxTypeG06.SelectedIndexChanged
        Try
            ' The last two characters of the combo's name give the row suffix, for example
            ' cbxTypeG03 gives "03". The suffix selects the matching gccNumGVal, cbxJitenG,
            ' cbxHindoG and gccNumGKaisu controls inside gccTblGaiyo.
            Dim strRowNo As String = StringFunctions.RightTrim(sender.name, 2)
            Dim bCheck As Boolean
            Dim strTemp As String
            ' Index 0 means no type is chosen and disables the row's four controls. Any other
            ' index enables them.
            If sender.SelectedIndex = 0 Then
                bCheck = False
            Else
                bCheck = True
            End If

            strTemp = "gccNumGVal" & strRowNo
            CType(gccTblGaiyo.Controls(strTemp), GcNumber).Enabled = bCheck
            strTemp = "cbxJitenG" & strRowNo
            CType(gccTblGaiyo.Controls(strTemp), ComboBox).Enabled = bCheck
            strTemp = "cbxHindoG" & strRowNo
            CType(gccTblGaiyo.Controls(strTemp), ComboBox).Enabled = bCheck
            strTemp = "gccNumGKaisu" & strRowNo
            CType(gccTblGaiyo.Controls(strTemp), GcNumber).Enabled = bCheck
        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub
    Private Sub cbxTypeGXX_DropDown(sender As Object, e As EventArgs) Handles cbxTypeG01.DropDown, cbxTypeG02.DropDown, cbxTypeG03.DropDown, cbxTypeG04.DropDown, cbxTypeG05.DropDown, cbxTypeG06.DropDown
        Try
            Dim nRowNo As String = StringFunctions.RightTrim(sender.name, 2)
            ' Saves the index before the list opens so a declined clear can put it back. A single
            ' field serves all six combos, which works because only one list is open at a time.
            m_nBefTypeGIndex = sender.SelectedIndex
        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub
    Private Sub cbxTypeGXX_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxTypeG01.SelectionChangeCommitted, cbxTypeG02.SelectionChangeCommitted, cbxTypeG03.SelectionChangeCommitted, cbxTypeG04.SelectionChangeCommitted, cbxTypeG05.SelectionChangeCommitted, cbxTypeG06.SelectionChangeCommitted
        Try
            Dim nRowNo As String = StringFunctions.RightTrim(sender.name, 2)
            '選択のクリアの場合は、クリア許可のメッセージを出力する
            If sender.SelectedIndex = 0 Then
                ' Choosing index 0 means clearing the row. Declining restores the saved index, and
                ' this programmatic change raises SelectedIndexChanged again, which re-enables the
                ' row's controls.
                If Not ClientModules.AskMsgBox(My.Resources.Resources.CM_C_BeCleared, "外用薬の" & nRowNo & "行目") Then
                    sender.SelectedIndex = m_nBefTypeGIndex
                    Exit Sub
                End If
                ClearDataForGaiyo(nRowNo)
            End If
        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub
#End Region

#Region "サブルーチン選択制御"
    Private Sub GcChkSubX_Click(sender As Object, e As EventArgs) Handles GcChkSub1.Click, GcChkSub2.Click, GcChkSub3.Click
        Try
            'クリック元のサブスクリプトを取得
            Dim nRowNo As Integer
            Dim strMsg As String
            ' The last character of the checkbox name is the panel number 1–3, for example
            ' GcChkSub2 gives PnlSub2.
            nRowNo = StringFunctions.RightTrim(sender.name, 1)
            strMsg = sender.Text & "の内容"

            ' Checking sub 1 enables the period controls. Unchecking it does not disable them
            ' here.
            If sender.Equals(GcChkSub1) Then
                If GcChkSub1.Checked = True Then
                    '定期薬の場合は停止日・休薬日などを表示する
                    SetSyunoControlVisible(True)
                    gccNumNissu.Enabled = True
                    GtbNissu.Enabled = True
                    GdtFukuSt.Enabled = True
                    GccChkSyuno.Enabled = True
                End If
            End If

            'サブの初期化中はコントロールのクリアを行わない
            If m_bSyokika Then
                ' While initialising, the handler stops before any clearing prompt. The flag is
                ' dropped only once all three panels are disabled, and the current click then
                ' continues normally.
                If PnlSub1.Enabled = False And PnlSub2.Enabled = False And PnlSub3.Enabled = False Then
                    m_bSyokika = False
                End If
                If m_bSyokika Then Exit Sub
            End If

            'チェックボックスが外された場合にメッセージを出す
            If Not sender.Checked Then
                ' Declining re-checks the box and leaves the panel's data untouched. Accepting
                ' clears that row through ClearDataForGcNumber.
                If Not ClientModules.AskMsgBox(My.Resources.Resources.CM_C_BeCleared, strMsg) Then
                    sender.Checked = True
                    Exit Sub
                End If
                ClearDataForGcNumber(nRowNo)
            End If

            '対象のPanelを選択可能にする
            DirectCast(Me.Controls("PnlSub" & CStr(nRowNo)), Panel).Enabled = sender.checked

            '選択可能なCheckBoxがあるかを判定して登録ボタンを制御
            If GcChkSub1.Checked Or
                GcChkSub2.Checked Or
                GcChkSub3.Checked Then
                ' Saving is allowed only while at least one of the three checkboxes is checked.
                btnSave.Enabled = True
            Else
                btnSave.Enabled = False
            End If

            ' Calls the date handler directly so the validity end date is refreshed after the
            ' panel change.
            GdtFukuEd_ValueChanged(sender, e)

        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' 服用終了日の変更イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント発生時 引数</param>
    ''' <remarks>服用期間終了日に変更があった場合、割付のあるコントロールへ自動設定する</remarks>
    Private Sub GdtFukuEd_ValueChanged(sender As Object, e As EventArgs) Handles GdtFukuEd.ValueChanged, GdtSiyouEd.ValueChanged, GdtYukoEd.ValueChanged
        Try
            ' One handler serves three date controls, so a change to any of them re-derives the
            ' validity end, except during initialisation.
            If m_bSyokika Then
                Exit Sub
            End If
            '有効期間の設定
            SetYukoEndDate()
        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub
#End Region

#Region "頻度制御"
    Private Sub cbxHindo_GotFocus(sender As Object, e As EventArgs) Handles cbxHindo.GotFocus
        ' Remembers the frequency on entry so a rejected selection can be reverted.
        Me.m_nHindo = Me.cbxHindo.SelectedValue
    End Sub
    Private Sub cbxHindo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxHindo.SelectionChangeCommitted
        Try
            ' Applies the new frequency to the current day count. For example, 10 days at
            ' frequency 3 gives an offset of 27 days.
            Dim nHindo As Integer = Me.cbxHindo.SelectedValue
            Dim strFukuEdDate As String '指定日入力用:変換後

            strFukuEdDate = CalcFunctions.CalcAddDate((StringFunctions.LeftTrim(GdtFukuSt.Number, 8)), (gccNumNissu.Text - 1) * (nHindo))

            If strFukuEdDate < m_strTaisyoDate Then
                ' Reverting through SelectedValue does not raise SelectionChangeCommitted, so no
                ' second check runs.
                cbxHindo.SelectedValue = CStr(m_nHindo)
            Else
                '日数を更新し、服用期間終了日を更新
                If GdtFukuSt.Number > 0 Then
                    GdtFukuEd.Value = ConvertFunctions.ConvdateStringToDate(CalcFunctions.CalcAddDate((StringFunctions.LeftTrim(GdtFukuSt.Number, 8)), (gccNumNissu.Text - 1) * (nHindo)))
                Else
                    ' Without a start date there is nothing to add the offset to, so the end date
                    ' is cleared.
                    GdtFukuEd.Number = 0
                End If
            End If

        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub
#End Region

#Region "服用開始日の自動設定"
    Private Sub GdtFukuSt_ValueChanged(sender As Object, e As EventArgs) Handles GdtFukuSt.ValueChanged
        '服用期間開始日に変更があった場合、服用期間終了日へ自動設定する
        Try
            If m_bSyokika Then
                Exit Sub
            End If
            Dim nHindo As Integer = Me.cbxHindo.SelectedValue
            ' The start date is raised to the prescription date GdtSyohou if it is earlier.
            ' m_nKeikaDays is then DateDiff in days from the new end date to the target date, for
            ' example 10 when the end date is 10 days before the target. This value sets the
            ' minimum the day slider allows.
            If GdtFukuSt.Number > 0 Then
                If GdtFukuSt.Value < GdtSyohou.Value Then
                    GdtFukuSt.Value = GdtSyohou.Value
                End If
                '日数を更新し、服用期間終了日を更新
                GdtFukuEd.Value = ConvertFunctions.ConvdateStringToDate(CalcFunctions.CalcAddDate((StringFunctions.LeftTrim(GdtFukuSt.Number, 8)), (gccNumNissu.Text - 1) * (nHindo)))

                '服用期間の経過日数を取得
                Me.m_nKeikaDays = DateDiff(DateInterval.Day, GdtFukuEd.Value.Value, ConvertFunctions.ConvdateStringToDate(m_strTaisyoDate))
            Else
                ' Clearing the start date also clears the end date, and m_nKeikaDays keeps its
                ' previous value.
                GdtFukuEd.Number = 0
            End If
        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub
#End Region

#Region "定期・臨時薬選択時"
    Private Sub rdoTeiki_CheckedChanged(sender As Object, e As EventArgs) Handles rdoTeiki.CheckedChanged
        Try
            If m_bSyokika Then Exit Sub

            '定期薬を選択された場合
            If rdoTeiki.Checked = True Then
                If Me.cbxHindo.Items.Count > 0 Then
                    ' Choosing the regular type resets the frequency to the first item, and the
                    ' end date is computed as start + (days − 1) with no multiplier. For example,
                    ' 14 days ends 13 days after the start.
                    Me.cbxHindo.SelectedIndex = 0
                End If
                '服用期間終了日が入っていれば
                If GdtFukuEd.Number > 0 Then
                    '日数を更新し、服用期間終了日を更新
                    GdtFukuEd.Value = ConvertFunctions.ConvdateStringToDate(CalcFunctions.CalcAddDate((StringFunctions.LeftTrim(GdtFukuSt.Number, 8)), gccNumNissu.Text - 1))
                Else
                    GdtFukuEd.Number = 0
                End If

                '有効期間の設定
                SetYukoEndDate()

                ' The stop checkbox is enabled only here. Its visibility is set on both checking
                ' and unchecking, because CheckedChanged fires in both directions.
                GccChkSyuno.Enabled = True

            End If
            '定期削除等コントロールの表示制御
            SetSyunoControlVisible(rdoTeiki.Checked)

        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub
#End Region

#Region "定期停止制御"
    Private Sub GccChkSyuno_CheckedChanged(sender As Object, e As EventArgs) Handles GccChkSyuno.CheckedChanged
        Try
            Dim nSyunoSumiDay As Integer    '集計済み定期服用日
            Dim lngNonFukuyouDays As Long   '未投与日数
            SetSyunoControlEnable(GccChkSyuno.Checked)
            ' Enabled state follows the stop checkbox, and visibility follows whether the regular
            ' type is selected.
            SetSyunoControlVisible(rdoTeiki.Checked)
            '期間中日数、定期投与始了日数の取得
            nSyunoSumiDay = GetSyunosumiDays(True)
            '未投与日数の取得-----[Ver.1.1]-----
            lngNonFukuyouDays = GetNotFukuyouDays(True)
            If GccChkSyuno.Checked Then
                ' When m_bSyunoReadFlg is set, the values came from loaded data, so only the tick
                ' frequency is recomputed. When it is not set, the range is set only while the
                ' total days exceed m_nKeikaDays, and the existing values are kept otherwise.
                If m_bSyunoReadFlg = False Then
                    If (GtbNissu.Value - m_nKeikaDays) > 0 Then
                        '定期停止日数のMin・Max・Value設定
                        GtbSyunoNissu.Minimum = 0
                        If (GtbNissu.Value - (nSyunoSumiDay + lngNonFukuyouDays)) > 0 Then
                            GtbSyunoNissu.Maximum = GtbNissu.Value - (nSyunoSumiDay + lngNonFukuyouDays)
                        Else
                            GtbSyunoNissu.Maximum = 0
                        End If
                        GtbSyunoNissu.TickFrequency = CInt(GtbSyunoNissu.Maximum / 10)
                        GtbSyunoNissu.Value = 0
                        gccNumSyunoNissu.Value = 0
                        '残日数にバーの数値を格納
                        If (GtbNissu.Value - nSyunoSumiDay) > 0 Then
                            ' Remaining days are total − summed, floored at 0. For example, 30 −
                            ' 10 gives 20.
                            Me.gccNumZanNissu.Value = GtbNissu.Value - nSyunoSumiDay
                        Else
                            Me.gccNumZanNissu.Value = 0
                        End If
                        ' The elapsed box shows the summed days, for example 10.
                        Me.gccNumKeikaNissu.Value = nSyunoSumiDay
                    End If
                Else
                    '[Ver.1.1]定期停止日数のMin・Max・Value設定（読込時）
                    GtbSyunoNissu.TickFrequency = CInt(GtbSyunoNissu.Maximum / 10)
                End If
            End If
        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub
#End Region

#Region "定期停止のValue連携"
    Private Sub GtbSyunoNissu_ThumbValueChanged(sender As Object, e As GrapeCity.Win.Bars.ThumbValueChangedEventArgs) Handles GtbSyunoNissu.ThumbValueChanged
        Try
            Dim nSyunoSumiDay As Integer  '集計済み定期服用日
            nSyunoSumiDay = GetSyunosumiDays(False)                  '期間中日数、定期投与始了日数の取得
            gccNumSyunoNissu.Value = GtbSyunoNissu.Value
            '残日数にバーの数値を格納()
            If GtbNissu.Value - gccNumSyunoNissu.Value - nSyunoSumiDay >= 0 Then
                ' Remaining days are total − stop days − summed. For example, 30 − 5 − 10 gives
                ' 15. When the result would be negative, the remaining box keeps its previous
                ' value instead of showing 0.
                Me.gccNumZanNissu.Value = GtbNissu.Value - gccNumSyunoNissu.Value - nSyunoSumiDay
            End If

        Catch ex As Exception
            'エラーが発生した場合にエラーログを出力し、エラーメッセージを出力し、画面を閉じる
            AddExceptionInfo(ex)
            ClientModules.OutputException(Me, ex)
            Me.Close()
            Exit Sub
        End Try
    End Sub
#End Region

#End Region

End Class
