' The code loads and edits the prescriptions of one facility user on this form. On load it resets
' the controls and reads the target date, then it either opens the user-selection dialog in add
' mode or loads the chosen user's details and the prescription grid. It also sets input limits and
' enables Save only when the grid has rows. Deleting checks access level and existing transaction
' records, asks for confirmation, deletes, then reselects a remaining prescription. The grid click
' and user-selection handlers both set m_strYakujousyoNo before calling LoadAndDispDgvAsync, which
' reloads the grid for that number.
Imports GrapeCity.Win.Editors
Imports PharmaLibClient
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.ClientDefines
Imports PharmaLibGlobal.GlobalDefines
Imports PharmaLibUtility
Imports PharmaLibUtility.ConvertFunctions
Imports PharmaLibUtility.StringFunctions

Partial Public Class DY1201
    Inherits Form

    '***項目名定義
    Private Enum EnmSQLNum
        Name = 1
        syuno
        Syohousen
        Iryokikan
        Yakuzai
        Fukuyaku1
    End Enum

#Region "フォーム Loadイベント"
    Private Async Sub DY1201_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The initialising flag stays True for the whole load; it is reset only just before
            ' Loaded is raised, so an exception leaves it True while the form closes.
            m_bSyokika = True

#Region "コントロールの初期設定"
            Call SetControlPropetys()       '用法-サブ、服用時点-サブ項目配列
            SetControlEnable(False)
            lblYakujousyoNo.Text = ""       '処方箋No

            GcChkSub1.Enabled = False       '朝-サブチェックボックス
#End Region

            ' The dictionary is created on first use and cleared every time, so each load starts
            ' with no registered controls.
            If (m_dctControl Is Nothing) Then
                m_dctControl = New Dictionary(Of String, Object)
            End If
            m_dctControl.Clear()

            GdtTaisyoDate.Value = ConvdateStringToDate(m_strTaisyoDate) '対象日
            m_dtbDispSyohou = New DSetIchiran.FY0210_SDataTable         '表示用DataTable

            ' The three sub checkboxes are enabled again here, after GcChkSub1 was disabled during
            ' the control setup.
            GcChkSub1.Enabled = True    '朝 - サブ項目Checkboxのenabled
            GcChkSub2.Enabled = True    '昼　　    〃
            GcChkSub3.Enabled = True    '夕方　   〃

            '利用者選択画面から遷移？
            If m_isAddMode = True Then
                ' btnKanjaSel_Click is an Async Sub, so this call is not awaited: the load goes on
                ' once that handler reaches its first Await or finishes.
                Call SetAddTimeCtrlEnable(False)
                btnKanjaSel_Click(sender, e)

            Else
                ' The loading indicator covers only the user-info fetch; the grid load below runs
                ' after it is hidden.
                Call ShowLoading(Me)

                Await UscKanjaInfo1.LoadRiyousyaInfoAsync(
                    m_strTaisyoDate,
                    PharmaLibClient.ClientDefines.c_strKikanCode,
                    m_strShisetsuCD,
                    m_strRiyousyaCD)

                Call HideLoading(Me)

                '中段グリッドデータセット
                Await LoadAndDispDgvAsync()
            End If

            ' In add mode the prescription grid stays disabled while the pharmacist box and the
            ' first sub checkbox are usable.
            If m_isAddMode = True Then
                GcChkSub1.Enabled = True
                dgvYakujo.Enabled = False
                tbxYakuzaishi.Enabled = True
            End If

#Region "数値入力欄文字数制限"
            '数値入力欄文字数制限を実装　'2文字以内
            ' 数値入力文字数制限
            Dim ctrl As Control
            ' Only controls whose exact type is GcNumber and that sit directly in the table are
            ' limited; nested or derived controls are skipped.
            For Each ctrl In gccTblJiten.Controls
                If ctrl.GetType.Equals(GetType(GcNumber)) Then
                    SetCtrlValidate(ctrl, 1, 99)
                End If
            Next

            For Each ctrl In gccTblGaiyo.Controls
                If ctrl.GetType.Equals(GetType(GcNumber)) Then
                    SetCtrlValidate(ctrl, 1, 99)
                End If
            Next

            '数値入力文字数制限
            SetCtrlValidate(gccNumNissu, 1, 99)         ' 日数制限付加
            SetCtrlValidate(gccNumKaisu, 1, 99)         ' 回数制限付加

            ' Unlike the other numeric fields, this one accepts 0 as its lowest value.
            SetCtrlValidate(gccNumSyunoNissu, 0, 99)      '執行登録不能日数制限付加

#End Region

            If dgvYakujo.Rows.Count = 0 Then
                btnSave.Enabled = False
            Else
                btnSave.Enabled = True
            End If

            m_bSyokika = False
            RaiseEvent Loaded(Me, EventArgs.Empty)

        Catch ex As Exception
            ' Any failure during load is logged and shown, then the form closes.
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try

    End Sub

#End Region

#Region "処方箋削除ボタンクリック"
    ''' <summary>
    ''' 処方箋削除ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub btnYakujoDelete_Click(sender As Object, e As EventArgs) Handles btnYakujoDelete.Click
        Try
            Dim drwAry() As DataRow

            ' Users below admin level cannot delete a prescription once the transaction check
            ' finds a record for this facility, user and prescription number. They get a warning
            ' and leave before any confirmation.
            If c_stuOperator.nAccessLevel < enuAccessLevel.admin Then
                If Await PharmaLibClient.ClientModules.IsExistTranRecForTrans(m_strCstApiUrlCheckTrans, New String() {"", m_strShisetsuCD, m_strRiyousyaCD, m_strYakujousyoNo, "", ""}) Then
                    ' トランザクションテーブルに、
                    ' ・旧：システム情報テーブルのシステム日付（更新前のため、現在の業務年月と同等）
                    ' ・現在の施設コード
                    ' ・現在の利用者コード
                    ' ・現在の処方箋NO．
                    ' を指定したデータが取得できた場合
                    ' H2613　ログインユーザーアクセスレベル追加
                    Call PharmaLibClient.ClientModules.CustomMsgBox(My.Resources.Resources.CM_W_CanNotDelete, "すでに記録がされているため、", "")
                    Exit Sub
                End If
            End If
            ' Cancelling here exits before any state is reset or data is deleted.
            If PharmaLibClient.ClientModules.AskMsgBox(My.Resources.Resources.CM_C_Delete) = False Then
                Exit Sub
            End If

            ' 経過日数の初期化
            m_nKeikaDays = 0
            ' 処方データの初期化
            If m_stuLstSyunoInfoData IsNot Nothing Then
                m_stuLstSyunoInfoData.Clear()
            End If
            'H2613 処方箋削除DBアクセス 
            If c_stuOperator.nAccessLevel < enuAccessLevel.admin Then
                ' The access level chooses the delete path: below admin uses DeleteDataAsync,
                ' admin uses DeleteWithTranDataAsync.
                Await DeleteDataAsync()
            Else
                Await DeleteWithTranDataAsync()
            End If

            ' The filter is built by joining the code into the expression, and only the first
            ' matching row is removed from the display table.
            drwAry = m_dtbDispSyohou.Select("処方コード ='" & m_strYakujousyoNo & "'")  '選択レコード削除

            If drwAry.Length > 0 Then
                m_dtbDispSyohou.Rows.Remove(drwAry(0))
            End If

            ' The number is cleared so that the filter below matches every row whose code is not
            ' empty.
            m_strYakujousyoNo = ""
            'データグリッドビュー設定
            If m_dtbDispSyohou.Rows.Count = 0 Then

                ' With no prescriptions left, editing, saving and the execution controls are all
                ' switched off.
                GdtFukuSt.Enabled = False
                btnSave.Enabled = False
                GcChkCopy.Visible = False
                GcChkSub1.Checked = False
                GcChkSub1.Enabled = False
                tbxYakuzaishi.Enabled = False

                'データ出力後にデフォルトコントロール制限追加
                SetControlEnable(False)
                dgvYakujo.Enabled = False
                gbxFukuyo.Enabled = False
                gccNumNissu.Enabled = False                     ' 服用開始
                GtbNissu.Enabled = False
                GccChkSyuno.Enabled = False
                btnSyunoRireki.Visible = False

                Call SetSyunoControlEnable(False)
                Call SetSyunoControlVisible(False)
            Else
                'グリットビューデータ選択
                dgvYakujo.Rows(0).Selected = True

                ' The filter does not depend on the loop row. If any row matches, the first pass
                ' takes the first remaining code and exits, whatever RowNo holds.
                For Each drvItem As DataGridViewRow In dgvYakujo.Rows

                    drwAry = m_dtbDispSyohou.Select("処方コード <>'" & m_strYakujousyoNo & "'")

                    If drwAry.Length > 0 Then
                        m_strYakujousyoNo = drwAry(0)("処方コード")

                        If drwAry(0)("RowNo") = "" Then Exit For
                        dgvYakujo.Rows(0).Selected = True
                        Exit For
                    End If

                Next

                ' The click handler is also an Async Sub and is not awaited; the grid is then
                ' loaded again with the chosen number.
                dgvYakujo_Click(sender, e)
                dgvYakujo.Rows(0).Selected = True

                Await LoadAndDispDgvAsync()  'データグリッドビューにデータセット

                dgvYakujo.Enabled = True
            End If

            ' In both branches the add button is re-enabled and the update flag is set.
            btnYakujoAdd.Enabled = True
            m_bUpdateFlg = True

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try

    End Sub
#End Region

#Region "処方箋ｸﾘｯｸｲﾍﾞﾝﾄ"
    ''' <summary>
    ''' 処方箋クリックイベント時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub dgvYakujo_Click(sender As Object, e As EventArgs) Handles dgvYakujo.Click
        Try
            ' An empty grid returns before the checkboxes are enabled or any code is read.
            If dgvYakujo.RowCount = 0 Then
                Exit Sub
            End If

            'チェックボックスのイネーブルをつける
            GcChkSub1.Enabled = True
            GcChkSub2.Enabled = True
            GcChkSub3.Enabled = True

            ' The order matters: the selected code is fetched first, then the data is loaded, and
            ' the label shows that code last.
            Call GetSelectSyohoCD()      '(1)処方箋コード取得

            Await LoadAndDispDgvAsync()       '(2)データ設定
            Me.lblYakujousyoNo.Text = m_strYakujousyoNo
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try

    End Sub
#End Region
#Region "患者選択ボタンクリック時処理"
    ''' <summary>
    ''' 患者選択ボタンクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub btnKanjaSel_Click(sender As Object, e As EventArgs) Handles btnKanjaSel.Click
        Dim strYakujoCode As String
        Dim strSyohoCD As String
        Dim dlg As DY1211

        Try
            dlg = New DY1211

            ' After the dialog, the facility and user codes are read back from it. The later check
            ' treats an empty value in either one as a cancelled selection.
            Call PharmaLibClient.ClientDefines.c_frmParent.SetDialog(Me, dlg)

            '利用者、施設選択、出力されたか
            m_strShisetsuCD = dlg.GetShisetsuCD     '施設コード取得
            m_strRiyousyaCD = dlg.GetRiyousyaCD     '利用者コード取得


            ' Both codes must be non-empty, otherwise the form closes.
            If m_strShisetsuCD <> "" And m_strRiyousyaCD <> "" Then
                Await UscKanjaInfo1.LoadRiyousyaInfoAsync(
                    m_strTaisyoDate,
                    PharmaLibClient.ClientDefines.c_strKikanCode,
                    m_strShisetsuCD,
                    m_strRiyousyaCD)

                'WebAPI処方コード取得
                'strSyohoCDは最大値
                strSyohoCD = GetSyohoCodeMaxFromWebAPI()
                'H2762　処方コードの年月が旧になっている
                If strSyohoCD <> "" Then
                    ' The new number is the target date string plus the trailing sequence of the
                    ' maximum code plus one, padded to three digits. For example, a trailing "007"
                    ' becomes "008", and 999 would give "1000".
                    strYakujoCode = m_strTaisyoDate & CInt(RightTrim(ConvStr(strSyohoCD, ""), 3) + 1).ToString.PadLeft(3, "0"c)
                Else
                    ' 取得データなし
                    ' 先頭の日付にYYYYMMも連結する
                    strYakujoCode = m_strTaisyoDate & "001"
                End If

                m_strYakujousyoNo = strYakujoCode   '処方箋No

                Await LoadAndDispDgvAsync()           'データセット
                ' Once the grid is loaded for the new number, the add-button processing runs and a
                ' grid row is selected.
                ExecAddYakujoBtn()          'ボタン押下処理
                SelectDatagridViewRow()     '選択行
            Else
                Me.Close()
            End If
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try

    End Sub
#End Region


End Class
