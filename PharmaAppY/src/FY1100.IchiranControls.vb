' Builds a paged list grid from per-row labels and buttons, fills it from the current page's
' table, and turns sort, filter and pager events into a rebuild of that page. MakeIchiranCtrl
' creates one set of controls per page row, named as a prefix plus the row index.
' SetCtlFromNowPageDtb later finds those controls by the same names and writes m_dtbNowPage values
' into them, so names in the two methods must match exactly. Event handlers wrap
' MakeAndDispNowPage in a wait cursor and a shared exception path that adds m_strTaisyoDate to the
' exception, passes it to OutputException and asks the parent to close the form.
Imports GrapeCity.Win.Buttons
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientModules

Partial Public Class FY1100
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 一覧コントロール設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeIchiranCtrl()

        ' Both locals are reused for every control in every row; intColumn is reset to 0 at the
        ' start of each row.
        Dim strName As String = ""
        Dim intColumn As Integer = 0

        '一覧をリサイズ対象とする場合（別にしてよかったな）
        Try
            ' Any ArgumentNullException or ArgumentException from the parent's resize registration
            ' is swallowed, so the grid is still built when registration fails; the matching
            ' EndAddControls below catches only ArgumentNullException.
            c_frmParent.gccResize.BeginAddControls()
        Catch ex As System.ArgumentNullException
        Catch ex As System.ArgumentException
        End Try

        '一覧の行数分、コントロールを設定
        For rowNum As Integer = 0 To UscPager1.RecordsPerPage - 1

            ' Names are prefix plus row index, e.g. row 3 gives "lblRiyousyaCd3";
            ' SetCtlFromNowPageDtb looks the control up with this exact string.
            strName = "lblRiyousyaCd" & rowNum
            ' intColumn sets the grid column, so the order of these blocks is the column order on
            ' screen.
            intColumn = 0
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblShisetsuCd" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblNumber" & rowNum
            intColumn += 1
            ' Only this label and the two name labels pass LeftCenter; the others use AddGcLabel's
            ' default alignment.
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum, ClsIchiranManager.EnmAlignType.LeftCenter)

            strName = "btnYakujoEdit" & rowNum
            intColumn += 1
            ' AddGcButton returns the new button, so its Click is wired in the same statement;
            ' every row's edit button is given the same handler.
            AddHandler m_objIchiranMgr.AddGcButton(strName, intColumn, rowNum, "編集").Click, AddressOf btnYakujoEdit_Click

            strName = "lblShisetsuName" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum, ClsIchiranManager.EnmAlignType.LeftCenter)

            strName = "lblRiyousyaName" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum, ClsIchiranManager.EnmAlignType.LeftCenter)

            strName = "lblYakujousyoNo" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblSyohouDate" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblZanNissuS" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblZanNissuY" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblZanNissuTotal" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "btnRenrakuStoY" & rowNum
            intColumn += 1
            ' The caption set here stays as created, because SetCtlFromNowPageDtb changes this
            ' button's Enabled and Font but not its Text.
            AddHandler m_objIchiranMgr.AddGcButton(strName, intColumn, rowNum, "参照").Click, AddressOf btnRenrakuStoY_Click

            strName = "btnRenrakuYtoS" & rowNum
            intColumn += 1
            ' This "入力" caption is only the initial text; SetCtlFromNowPageDtb rewrites it per row
            ' to "編集" or "入力".
            AddHandler m_objIchiranMgr.AddGcButton(strName, intColumn, rowNum, "入力").Click, AddressOf btnRenrakuYtoS_Click

            ' Six 定期薬 labels (columns 13 to 18) and six その他薬 labels (19 to 24) follow, and
            ' lblTonpuku ends the row at column 25, 26 columns in all.
            strName = "lblTeikiyaku1" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblTeikiyaku2" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblTeikiyaku3" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblTeikiyaku4" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblTeikiyaku5" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblTeikiyaku6" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblEtcYaku1" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblEtcYaku2" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblEtcYaku3" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblEtcYaku4" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblEtcYaku5" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblEtcYaku6" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

            strName = "lblTonpuku" & rowNum
            intColumn += 1
            m_objIchiranMgr.AddGcLabel(strName, intColumn, rowNum)

        Next

        Try
            ' Pairs with BeginAddControls above; it runs after every row is added so all the new
            ' controls are registered together.
            c_frmParent.gccResize.EndAddControls()
        Catch ex As System.ArgumentNullException
        End Try

    End Sub

    ''' <summary>
    ''' NowPageのDataTableから画面に表示する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetCtlFromNowPageDtb()

        Dim lblCtl As GcLabel = Nothing
        Dim btnCtl As GcButton = Nothing
        Dim rowDtb As DSetIchiran.FY1100Row
        Dim intStartNo As Integer

        ' NowPage is zero-based, so with NowPage 2 and RecordsPerPage 10 the start is 21, and grid
        ' row i shows 21 + i.
        intStartNo = UscPager1.NowPage * UscPager1.RecordsPerPage + 1

        'ラベル等の内容と見た目をクリア
        m_objIchiranMgr.ClearLabelsText()
        ' The loop below only touches rows 0 to Rows.Count - 1, so on a short last page the
        ' remaining rows keep whatever these two calls leave them with.
        m_objIchiranMgr.HideButtons()

        'NowPageのデータ数でループ
        For i As Integer = 0 To m_dtbNowPage.Rows.Count - 1

            ' Grid row i always shows table row i; the table must not have more rows than
            ' RecordsPerPage, since no control exists for a larger index and the lookup would
            ' return Nothing.
            rowDtb = m_dtbNowPage.Rows(i)

            lblCtl = gccTblIchiran.Controls("lblRiyousyaCd" & i)
            lblCtl.Text = rowDtb.利用者コード

            lblCtl = gccTblIchiran.Controls("lblShisetsuCd" & i)
            lblCtl.Text = rowDtb.施設コード

            lblCtl = gccTblIchiran.Controls("lblNumber" & i)
            lblCtl.Text = CStr(intStartNo + i)

            btnCtl = gccTblIchiran.Controls("btnYakujoEdit" & i)
            btnCtl.Visible = True
            btnCtl.Enabled = True

            lblCtl = gccTblIchiran.Controls("lblShisetsuName" & i)
            lblCtl.Text = rowDtb.施設名

            lblCtl = gccTblIchiran.Controls("lblRiyousyaName" & i)
            ' Kana is converted to narrow width and placed on the first line, with the full name
            ' on the second line after vbCrLf.
            lblCtl.Text = StrConv(rowDtb.利用者カナ, VbStrConv.Narrow) & vbCrLf & rowDtb.利用者氏名

            lblCtl = gccTblIchiran.Controls("lblYakujousyoNo" & i)
            lblCtl.Text = rowDtb.処方コード

            lblCtl = gccTblIchiran.Controls("lblSyohouDate" & i)
            lblCtl.Text = rowDtb.処方日

            lblCtl = gccTblIchiran.Controls("lblZanNissuS" & i)
            lblCtl.Text = rowDtb.残薬日数_施設
            ' AndAlso keeps CInt from running on non-numeric text. "3" or "0" turns red, "4" stays
            ' black, and "-" is red. Black is set explicitly because the same label is reused
            ' across pages and could still be red from a previous row.
            If (IsNumeric(rowDtb.残薬日数_施設) AndAlso CInt(rowDtb.残薬日数_施設) <= 3) OrElse rowDtb.残薬日数_施設 = "-" Then
                lblCtl.ForeColor = Color.Red
            Else
                lblCtl.ForeColor = Color.Black
            End If

            lblCtl = gccTblIchiran.Controls("lblZanNissuY" & i)
            lblCtl.Text = rowDtb.残薬日数_薬局

            lblCtl = gccTblIchiran.Controls("lblZanNissuTotal" & i)
            lblCtl.Text = rowDtb.残薬日数_計

            btnCtl = gccTblIchiran.Controls("btnRenrakuStoY" & i)
            btnCtl.Visible = True
            ' This button is shown on every filled row but can only be clicked, and is bold, when
            ' the 施設から薬局への連絡の有無 flag is true.
            btnCtl.Enabled = rowDtb.施設から薬局への連絡の有無
            If rowDtb.施設から薬局への連絡の有無 Then
                btnCtl.Font = New Font(btnCtl.Font.FontFamily, btnCtl.Font.Size, FontStyle.Bold)
            Else
                ' A new Font without a style drops any bold left on this reused control from an
                ' earlier page.
                btnCtl.Font = New Font(btnCtl.Font.FontFamily, btnCtl.Font.Size)
            End If

            btnCtl = gccTblIchiran.Controls("btnRenrakuYtoS" & i)
            btnCtl.Visible = True
            btnCtl.Enabled = True
            ' Unlike the button above, this one is always enabled; the flag only switches its
            ' caption between "編集" and "入力" and its weight between bold and regular.
            If rowDtb.薬局から施設への連絡の有無 Then
                btnCtl.Text = "編集"
                btnCtl.Font = New Font(btnCtl.Font.FontFamily, btnCtl.Font.Size, FontStyle.Bold)
            Else
                btnCtl.Text = "入力"
                btnCtl.Font = New Font(btnCtl.Font.FontFamily, btnCtl.Font.Size)
            End If

            lblCtl = gccTblIchiran.Controls("lblTeikiyaku1" & i)
            lblCtl.Text = rowDtb.定期薬_0
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblTeikiyaku2" & i)
            lblCtl.Text = rowDtb.定期薬_1
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblTeikiyaku3" & i)
            lblCtl.Text = rowDtb.定期薬_2
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblTeikiyaku4" & i)
            lblCtl.Text = rowDtb.定期薬_3
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblTeikiyaku5" & i)
            lblCtl.Text = rowDtb.定期薬_4
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblTeikiyaku6" & i)
            ' The sixth label takes 定期薬_9, not 定期薬_5: columns map to suffixes 0, 1, 2, 3, 4 and 9.
            lblCtl.Text = rowDtb.定期薬_9
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            ' A second pass colors all six labels after their text is set; names join the prefix,
            ' column digit and row index, e.g. column 3 of row 7 is "lblTeikiyaku37", matching the
            ' names built in MakeIchiranCtrl.
            For bytCount As Byte = 1 To 6

                lblCtl = gccTblIchiran.Controls("lblTeikiyaku" & bytCount & i)

                If lblCtl.Text = "×" Then
                    lblCtl.ForeColor = Color.Red
                Else
                    lblCtl.ForeColor = Color.Black
                End If

            Next

            ' その他薬 labels map to suffixes 2, 3, 4, 5, 6 and 9, a different set from the 定期薬 labels
            ' above.
            lblCtl = gccTblIchiran.Controls("lblEtcYaku1" & i)
            lblCtl.Text = rowDtb.その他薬_2
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblEtcYaku2" & i)
            lblCtl.Text = rowDtb.その他薬_3
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblEtcYaku3" & i)
            lblCtl.Text = rowDtb.その他薬_4
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblEtcYaku4" & i)
            lblCtl.Text = rowDtb.その他薬_5
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblEtcYaku5" & i)
            lblCtl.Text = rowDtb.その他薬_6
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            lblCtl = gccTblIchiran.Controls("lblEtcYaku6" & i)
            lblCtl.Text = rowDtb.その他薬_9
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

            ' Same coloring rule as the 定期薬 pass: "×" is red and anything else is reset to black.
            For bytCount As Byte = 1 To 6

                lblCtl = gccTblIchiran.Controls("lblEtcYaku" & bytCount & i)

                If lblCtl.Text = "×" Then
                    lblCtl.ForeColor = Color.Red
                Else
                    lblCtl.ForeColor = Color.Black
                End If

            Next

            lblCtl = gccTblIchiran.Controls("lblTonpuku" & i)
            ' The 頓服薬 label gets a tooltip but no color pass, so its ForeColor is whatever
            ' ClearLabelsText leaves.
            lblCtl.Text = rowDtb.頓服薬
            ttpHanrei.SetToolTip(lblCtl, GetHanreiString(lblCtl.Text))

        Next

    End Sub


    ''' <summary>
    ''' Only the first character of the code matters: "0" gives "-", "1" gives "○", "2" gives "◎",
    ''' and any other first character or an empty string gives "". For example, "21" returns "◎".
    ''' </summary>
    Private Function ConvFukuyakuStatusToKigou(ByVal v_strStatusCode As String) As String

        Dim strResultKigou As String = ""

        Select Case Mid(v_strStatusCode, 1, 1)
            Case "0"
                strResultKigou = "-"
            Case "1"
                strResultKigou = "○"
            Case "2"
                strResultKigou = "◎"
        End Select
        Return strResultKigou

    End Function

    ''' <summary>
    ''' 服薬の凡例を返す
    ''' </summary>
    ''' <param name="v_strLabelText">服薬状況ラベルのTEXT</param>
    ''' <returns>ツールチップに表示する文字列</returns>
    ''' <remarks></remarks>
    Private Function GetHanreiString(ByVal v_strLabelText As String) As String

        ' Only "○" and "◎" produce tooltip text; "－", "×" and any other value, including an empty
        ' label, return "", which leaves the label with no visible tooltip.
        Select Case v_strLabelText
            Case "－"
                Return ""
            Case "○"
                Return "服薬指示"
            Case "◎"
                Return "服薬指示(複数)"
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Exception情報追加
    ''' </summary>
    ''' <param name="ex">Exception</param>
    ''' <remarks></remarks>
    Private Sub AddExceptionInfo(ByVal ex As Exception)

        ' Exception.Data.Add throws if the key already exists, so this must run at most once per
        ' exception object.
        ex.Data.Add("対象年月日", m_strTaisyoDate)

    End Sub

    ''' <summary>
    ''' A click on the form background moves focus to btnCalender; a failure here takes the same
    ''' exception path as every other handler in this file.
    ''' </summary>
    Private Sub FY1100_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

        Try
            btnCalender.Focus()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            ' Each handler ends this way: after the exception is recorded, the parent is asked to
            ' close this form instead of letting the screen continue.
            c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click

        Try
            ' Navigation back is left entirely to the parent form; this handler adds only the
            ' shared exception path.
            c_frmParent.BackToPrevious()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try

    End Sub

    ''' <summary>
    ''' A sort change keeps the current page number, unlike the filter handlers, which reset to page
    ''' 0 before rebuilding.
    ''' </summary>
    Private Sub cbxSort_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSort.SelectionChangeCommitted

        Try
            ChangeWaitCursor(Me)
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        Finally
            ' Finally restores the default cursor even when the rebuild fails and the form is
            ' being closed.
            ChangeDefaultCursor(Me)
        End Try

    End Sub

    Private Sub cbxShisetsuFilter_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxShisetsuFilter.SelectionChangeCommitted

        Try
            ChangeWaitCursor(Me)
            ' The page is reset before the rebuild because a narrower filter can leave fewer pages
            ' than the current page number.
            UscPager1.NowPage = 0
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        Finally
            ChangeDefaultCursor(Me)
        End Try

    End Sub

    Private Sub uscKanaFilter1_KanaButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles uscKanaFilter1.KanaButtonClick

        Try
            ChangeWaitCursor(Me)
            ' Same as the facility filter: the kana filter changes the row set, so paging restarts
            ' at page 0 before the rebuild.
            UscPager1.NowPage = 0
            MakeAndDispNowPage()
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        Finally
            ChangeDefaultCursor(Me)
        End Try

    End Sub

    ''' <summary>
    ''' NowPage is not changed here; the rebuild uses whatever page the pager holds when it raises
    ''' this event.
    ''' </summary>
    Private Sub uscPager1_FirstButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UscPager1.FirstButtonClick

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

    ''' <summary>
    ''' Like the first-page handler, this only rebuilds; moving to the last page is left to the
    ''' pager's own NowPage value.
    ''' </summary>
    Private Sub uscPager1_LastButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UscPager1.LastButtonClick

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

End Class
