' Defines the column-name constants for the list table and a start/end date pair, and handles the
' form's load, F5 and date-selection events. On load the list manager is built, two columns and
' the grid are hidden, and the stored target date is applied. LoadAndInitAsync then runs before
' LoadAndDispAsync, after which Loaded is raised. Both date handlers write the chosen date back to
' m_strTaisyoDate as yyyyMMdd, force the week period when needed, and reload through
' LoadAndDispAsync only when IsMonthChanged reports a change; otherwise they only redraw the
' current page. Every handler reports an exception and closes the form.
Option Explicit On

Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientModules
Imports PharmaLibUtility.DateFunctions
Imports PharmaLibUtility.StringFunctions
Imports PharmaLibUtility.ConvertModule
Imports PharmaLibUtility.DBFunctions
Imports PharmaLibUtility.DataGridModule
Imports PharmaLibUtility.LogFunctions

Partial Public Class FY2300
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 一覧テーブルフィールド定義
    ''' </summary>
    ''' <remarks></remarks>
    Friend Structure StuDcl
        ''' <summary>
        ''' Each constant's value equals its own name, so a column is addressed by the same text it
        ''' is declared with.
        ''' </summary>
        Const No As String = "No"
        Const 測定年月日 As String = "測定年月日"
        Const 測定時刻 As String = "測定時刻"
        Const 脈拍 As String = "脈拍"
        Const 血圧高 As String = "血圧高"
        Const 血圧低 As String = "血圧低"
        Const 体温 As String = "体温"
        Const 血中酸素飽和度 As String = "血中酸素飽和度"
        Const 測定項目1 As String = "測定項目1"
        Const 測定項目2 As String = "測定項目2"
        Const 測定項目3 As String = "測定項目3"
        Const 測定項目4 As String = "測定項目4"
        Const 測定項目5 As String = "測定項目5"
        Const コメント内容 As String = "コメント内容"
        Const 測定日時 As String = "測定日時"
        Const グラフ表示日時 As String = "グラフ表示日時"
    End Structure

    ''' <summary>
    ''' 期間指定情報
    ''' </summary>
    ''' <remarks></remarks>
    Private Structure StuPeriod
        Dim dteStart As Date
        Dim dteEnd As Date
    End Structure

#Region "イベント処理部"

    ''' <summary>
    ''' Form_Load
    ''' </summary>
    ''' <remarks></remarks>
    Private Async Sub FY2300_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PharmaLibClient.ClientModules.ChangeWaitCursor(Me)

            m_objIchiranMgr = New ClsIchiranManager(gccTblIchiran, 2)
            ' Columns 2 and 3 get zero width, so they stay in the grid but cannot be seen.
            gccTblIchiran.Columns(2).Width = 0
            gccTblIchiran.Columns(3).Width = 0

            ' The date changer is seeded from m_strTaisyoDate here, and the date handlers later
            ' write it back from the changer in yyyyMMdd form.
            uscDateChanger1.CurrentDate = ConvertDate(m_strTaisyoDate)
            cbxSort.SelectedIndex = 0
            ' The grid stays hidden while it is built and both loads run, and it is shown again
            ' only if they finish; on an exception it stays hidden and the form is closed.
            gccTblIchiran.Visible = False

            MakeIchiranCtrl()

            ' Initialisation is awaited to completion before the display load starts, so the two
            ' never overlap.
            Await LoadAndInitAsync()
            Await LoadAndDispAsync()

            gccTblIchiran.Visible = True

            ' Loaded is raised only after a successful load, never on the exception path.
            RaiseEvent Loaded(Me, System.EventArgs.Empty)

        Catch ex As Exception
            Me.AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        Finally
            PharmaLibClient.ClientModules.ChangeDefaultCursor(Me)
        End Try
    End Sub

    ''' <summary>
    ''' Form_KeyDown
    ''' </summary>
    ''' <remarks></remarks>
    Private Async Sub FY2300_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    ' F5 reloads with the current date and settings without the IsMonthChanged
                    ' check the date handlers make.
                    Await LoadAndDispAsync()
            End Select
        Catch ex As Exception
            Me.AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' btnCalender_Click
    ''' </summary>
    ''' <remarks></remarks>
    Private Async Sub btnCalender_Click(sender As Object, e As System.EventArgs) Handles btnCalender.Click
        Try

            ' Using disposes the dialog on every exit, including cancel and both early Exit Sub
            ' paths.
            Using cld = New DlgCalendar()
            cld.MonthCalendar1.SetDate(uscDateChanger1.CurrentDate)

            ' On cancel the date and the list stay as they were.
            If DialogResult.OK <> cld.ShowDialog() Then
                Exit Sub
            End If

            Try
                ChangeWaitCursor(Me)

                ' SelectionEnd is taken as the picked day; for a single-day selection it is the
                ' clicked date.
                uscDateChanger1.CurrentDate = cld.MonthCalendar1.SelectionEnd
                m_strTaisyoDate = uscDateChanger1.CurrentDate.ToString("yyyyMMdd")

                '基準日付が18680908を超えない場合
                If (LeftTrim(m_strTaisyoDate, 6) <= LeftTrim(CStr(m_nCstMinDate), 6)) Then
                    ' The week period is only ever switched on here; a later date never switches
                    ' it back.
                    Me.gccRdoPeriodWeek.Checked = True
                End If

                ' Within the same month, only MakeAndDispNowPage runs and the awaited reload is
                ' skipped.
                If Not Me.IsMonthChanged() Then
                    Me.MakeAndDispNowPage()
                    Exit Sub
                End If

                Await LoadAndDispAsync()
            Finally
                ' Because of this Finally, the cursor is restored even on the same-month Exit Sub.
                ChangeDefaultCursor(Me)
            End Try
            End Using
        Catch ex As Exception
            Me.AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        End Try
    End Sub

    ''' <summary>
    ''' uscDateChanger1_ButtonClick
    ''' </summary>
    ''' <remarks></remarks>
    Private Async Sub uscDateChanger1_ButtonClick(sender As Object, e As System.EventArgs) Handles _
        uscDateChanger1.PrevButtonClick,
        uscDateChanger1.NextButtonClick,
        uscDateChanger1.EnterKeyPress

        Try
            ChangeWaitCursor(Me)

            ' Prev, Next and Enter all share this path, and the date is read back from the changer
            ' rather than from the event arguments.
            m_strTaisyoDate = uscDateChanger1.CurrentDate.ToString("yyyyMMdd")

            '基準日付が18680908を超えない場合
            If (LeftTrim(m_strTaisyoDate, 6) <= LeftTrim(CStr(m_nCstMinDate), 6)) Then
                Me.gccRdoPeriodWeek.Checked = True
            End If

            If Not Me.IsMonthChanged() Then
                Me.MakeAndDispNowPage()
                Exit Sub
            End If

            Await LoadAndDispAsync()
        Catch ex As Exception
            Me.AddExceptionInfo(ex)
            OutputException(Me, ex)
            c_frmParent.CloseFormForException(Me)
        Finally
            ChangeDefaultCursor(Me)
        End Try

    End Sub

#End Region

End Class
