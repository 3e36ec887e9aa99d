''' <summary>
''' Library controls that no screen hosts yet: the vital entry table and the resident header, each on a plain form.
''' </summary>
<Collection("UI")>
Public Class LibraryPartsTests

    ''' <summary>
    ''' Hosts the control on a shown, activated 900x800 form, so focus changes and validation behave
    ''' as on a screen. The caller must close the returned form.
    ''' </summary>
    Private Shared Function ShowOnForm(ctl As Control) As Form
        Dim frm As New Form With {.Width = 900, .Height = 800}
        frm.Controls.Add(ctl)
        frm.Show()
        frm.Activate()
        Return frm
    End Function

    <Fact>
    Public Sub VitalTable_NewEntry_SetsEditingAndTime_AndRefusesValueOutOfRange()
        Dim uvt As UscVitalTable = Nothing
        ' The control is built and shown on the UI thread, and uvt is captured so later Ui.Run
        ' calls can reach it.
        Dim frm = Ui.Run(Function()
                             uvt = New UscVitalTable
                             Dim f = ShowOnForm(uvt)
                             ' Gives row 0 the range 30 to 200 that is tested below.
                             uvt.SetValidate(0, 0, 30D, 200D)
                             uvt.TableState = UscVitalTable.EnmTableState.EditSwichable
                             Return f
                         End Function)
        Try
            ' In the EditSwichable state the value boxes stay disabled until a new entry is
            ' started.
            Assert.False(Ui.Run(Function() uvt.CtlArrVal(0).Enabled))

            '-- 新規入力：入力中になり、開始時刻(秒まで)が入り、メモの残り文字数が出る
            Dim dtBefore = Now.AddSeconds(-1)
            Ui.Run(Sub() uvt.GetCtlGccBtnTimeStart().PerformClick())
            Assert.Equal(UscVitalTable.EnmTableState.Editing, Ui.Run(Function() uvt.TableState))
            Assert.True(Ui.Run(Function() uvt.CtlArrVal(0).Enabled))
            Dim tsStart As TimeSpan = Ui.Run(Function() uvt.GetCtlGccTimeStart().Value.Value)
            ' The start time is kept to the second, so the lower bound is one second before the
            ' click with fractions dropped. For example, a click at 10:15:07.4 accepts times from
            ' 10:15:06.
            Assert.InRange(tsStart, New TimeSpan(dtBefore.Hour, dtBefore.Minute, dtBefore.Second), Now.TimeOfDay)
            Assert.Equal(0, tsStart.Milliseconds)
            Ui.Run(Sub() uvt.GetCtlGccTbxMemo().Text = "朝食前")
            ' Three characters typed leave 497, which means the memo holds 500.
            Assert.Equal("残り文字数：497", Ui.Run(Function() uvt.gccLblMemoCnt.Text))

            '-- 範囲(30～200)外の値は検証で戻され、範囲内の値は残る
            Ui.Run(Sub()
                       ' Moving ActiveControl away from the value box raises its validation;
                       ' setting Text alone would not.
                       frm.ActiveControl = uvt.CtlArrVal(0)
                       uvt.CtlArrVal(0).Text = "250"
                       frm.ActiveControl = uvt.CtlArrVal(1)
                   End Sub)
            ' 250 is above 200, so validation reverts the box and the row value reads as empty.
            Assert.Equal("", Ui.Run(Function() uvt.GetValByRowIdx(0)))
            Ui.Run(Sub()
                       frm.ActiveControl = uvt.CtlArrVal(0)
                       uvt.CtlArrVal(0).Text = "72"
                       frm.ActiveControl = uvt.CtlArrVal(1)
                   End Sub)
            ' 72 lies within 30 to 200, so it is kept.
            Assert.Equal("72", Ui.Run(Function() uvt.GetValByRowIdx(0)))
        Finally
            ' Closing in Finally keeps the form from staying open on the shared UI thread when an
            ' assertion fails.
            Ui.Run(Sub() frm.Close())
        End Try
    End Sub

    <Fact>
    Public Sub RiyousyaInfo_LoadsSeedResident()
        ' Logs in first, so the control's load has a session to query.
        Session.Login()
        Dim usc As UscRiyousyaInfo = Nothing
        ' Resident 000003's record comes straight from the server store, so its BirthDate can be
        ' blanked and restored later.
        Dim jobNoBirth = CType(Session.Server.Store("Patients"), Newtonsoft.Json.Linq.JArray).Cast(Of Newtonsoft.Json.Linq.JObject).Single(Function(p) CStr(p("RiyouCD")) = "000003")
        Dim strBirthDate = CStr(jobNoBirth("BirthDate"))
        Dim frm = Ui.Run(Function()
                             usc = New UscRiyousyaInfo
                             Dim f = ShowOnForm(usc)
                             ' The load is started but not awaited; the test then polls until the
                             ' layout container becomes visible.
                             usc.LoadRiyousyaInfoAsync(Today.ToString("yyyyMMdd"), "000001")
                             Return f
                         End Function)
        Try
            Assert.True(Ui.WaitFor(Function() usc.GcTableLayoutContainer1.Visible))
            Assert.Equal("000001", Ui.Run(Function() usc.GetRiyousyaInfo().strRiyouCD))
            Assert.Equal("ﾔﾏﾀﾞ ﾊﾅｺ" & vbCrLf & "山田 花子", Ui.Run(Function() usc.lblNyukyosyaNm.Text))
            Assert.Equal("101号室", Ui.Run(Function() usc.lblKyositsu.Text))
            Assert.Equal("女", Ui.Run(Function() usc.lblGender.Text))
            Assert.StartsWith("昭和15年", Ui.Run(Function() usc.lblBirthDate.Text))

            '-- 生年月日のない利用者を続けて読むと、前の人の生年月日は消える
            SyncLock Session.Server.SyncRoot
                ' The edit is made under SyncRoot because the server thread reads the same
                ' JObject.
                jobNoBirth("BirthDate") = ""
            End SyncLock
            Ui.Run(Sub() usc.LoadRiyousyaInfoAsync(Today.ToString("yyyyMMdd"), "000003"))
            Assert.True(Ui.WaitFor(Function() usc.lblNyukyosyaNm.Text.EndsWith("田中 ヨシ")))
            ' An empty birth date has to clear the label, not keep the previous resident's value.
            Assert.Equal("", Ui.Run(Function() usc.lblBirthDate.Text))
        Finally
            SyncLock Session.Server.SyncRoot
                ' Restores the seed value, so other tests in the UI collection see the original
                ' data.
                jobNoBirth("BirthDate") = strBirthDate
            End SyncLock
            Ui.Run(Sub() frm.Close())
        End Try
    End Sub

End Class
