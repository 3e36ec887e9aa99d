Imports System.Threading

''' <summary>
''' The error report (ClientModules.OutputException → DlgExceptionMsg → "send" → AC0010/PostExceptionData),
''' logged in and before login (provisional token), the network-only message and the exception log.
''' </summary>
<Collection("UI")>
Public Class ErrorReportTests

    ''' <summary>ハンドラのCatchと同じくOutputExceptionを呼び、開いたダイアログを返す(呼出しはダイアログが閉じるまで続く)</summary>
    Private Shared Function OpenDialog(frmTarget As Form, ex As Exception, ByRef r_task As Task) As Form
        '-- テストのUIスレッドはバックグラウンドなので、画面キャプチャを撮る(フォアグラウンドの)ハンドラと同じにする
        r_task = Task.Run(Sub() Ui.Run(Sub()
                                           ' The flag is put back in Finally, so a failing
                                           ' OutputException still returns the shared UI thread to
                                           ' background; a foreground thread would otherwise keep
                                           ' the test process alive.
                                           Thread.CurrentThread.IsBackground = False
                                           Try
                                               ClientModules.OutputException(frmTarget, ex)
                                           Finally
                                               Thread.CurrentThread.IsBackground = True
                                           End Try
                                       End Sub))
        ' OutputException blocks until the dialog closes, so the caller polls for the dialog from
        ' outside while the task is still running.
        Assert.True(Ui.WaitFor(Function() ShownDialog() IsNot Nothing))
        Return ShownDialog()
    End Function

    Private Shared Function ShownDialog() As Form
        ' Takes the last visible DlgExceptionMsg in OpenForms, so a hidden dialog is skipped;
        ' returns Nothing when none is shown, which the network-only test relies on.
        Return Ui.Run(Function() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) TypeOf f Is DlgExceptionMsg AndAlso f.Visible))
    End Function

    ''' <summary>画面の処理で起きたような例外(内側にData付き)</summary>
    Private Shared Function RaiseInScreen(strMark As String) As Exception
        ' The nested throw produces an outer exception whose InnerException carries a Data entry.
        ' Because the exception is really thrown here, its stack trace names RaiseInScreen, and
        ' the send test checks for that.
        Try
            Try
                Throw New InvalidOperationException("内側 " & strMark)
            Catch exInner As Exception
                exInner.Data.Add("KanjaCD", strMark)
                Throw New Exception("[X]一覧読込でエラーが発生しました。", exInner)
            End Try
        Catch ex As Exception
            Return ex
        End Try
    End Function

    Private Shared Function Received(strMark As String) As Newtonsoft.Json.Linq.JObject
        ' Finds the posted report in the server's Exceptions table by the mark inside
        ' strErrMessages. It returns Nothing if the send never arrived.
        Return Session.Table("Exceptions").OfType(Of Newtonsoft.Json.Linq.JObject).LastOrDefault(Function(j) CStr(j("strErrMessages")).Contains(strMark))
    End Function

    Private Shared Function LogText() As String
        ' A missing log file gives an empty string, so Assert.Contains fails instead of
        ' ReadAllText throwing.
        Dim strPath = ClientDefines.c_strTempDir & "PharmaAppY_Exception.log"
        Return If(IO.File.Exists(strPath), IO.File.ReadAllText(strPath), "")
    End Function

    <Fact>
    Public Sub LoggedIn_DialogShowsDetails_SendStoresReport()
        Dim frmMenu = Session.Login("admin", "admin123")
        '-- 画面が描かれてから(キャプチャは画面から取り込む)
        Thread.Sleep(1000)
        ' A fresh GUID per test makes the message unique, so Received and LogText match this run's
        ' entry even when earlier tests left records behind.
        Dim strMark = Guid.NewGuid().ToString("N")
        Dim tskOutput As Task = Nothing
        Dim dlg = OpenDialog(frmMenu, RaiseInScreen(strMark), tskOutput)

        '-- ダイアログの表示内容
        Assert.Equal("一覧読込でエラーが発生しました。", Ui.Run(Function() CType(Ui.Field(dlg, "lblError"), Label).Text))
        ' The detail list runs from the innermost exception to the outer one. The list keeps the
        ' leading [X] that the label above drops.
        Assert.Equal({"内側 " & strMark, "[X]一覧読込でエラーが発生しました。"},
                     Ui.Run(Function() CType(Ui.Field(dlg, "lbxErrDetail"), ListBox).Items.Cast(Of String).ToArray()))
        ' The Data entry added in RaiseInScreen appears as the first row of the additional-info
        ' grid, with its value in column 1.
        Assert.Equal(strMark, Ui.Run(Function() CStr(CType(Ui.Field(dlg, "dgvAddInfo"), DataGridView).Rows(0).Cells(1).Value)))
        Assert.Equal("admin", Ui.Run(Function() CType(Ui.Field(dlg, "gccLblUserID"), Control).Text))
        Assert.True(Ui.Run(Function() CType(Ui.Field(dlg, "btnExceptionSend"), Button).Visible))

        '-- 送信：確認(Yes) → 送信 → 完了メッセージ → ダイアログが閉じる
        Ui.Run(Sub() CType(Ui.Field(dlg, "gccTbxBiko"), Control).Text = "一覧を開いたとき")
        ' Clears earlier messages, so the list taken after sending holds only the confirmation and
        ' completion texts.
        Ui.TakeMessages()
        ' The private click handler is called through Ui.Invoke on the UI thread, not by clicking
        ' the button.
        Ui.Run(Sub() Ui.Invoke(dlg, "btnExceptionSend_Click", dlg, EventArgs.Empty))
        ' OutputException returns only once the dialog has closed, so a completed task marks the
        ' end of confirm, send and close.
        Assert.True(Ui.WaitFor(Function() tskOutput.IsCompleted))
        Dim lstMsg = Ui.TakeMessages()
        Assert.Contains(lstMsg, Function(m) m.Contains("エラー情報をサーバーへ送信しますか"))
        Assert.Contains(lstMsg, Function(m) m.Contains("エラー情報を送信しました"))

        Dim jobRec = Received(strMark)
        Assert.NotNull(jobRec)
        Assert.Equal(frmMenu.Name, CStr(jobRec("strFormName")))
        ' When logged in, the report carries the operator's institution code; the before-login
        ' test expects "-" here instead.
        Assert.Equal("1341000011", CStr(jobRec("strSistuCD")))
        Assert.Equal(ClientDefines.c_stuOperator.strOPCD, CStr(jobRec("strOPCD")))
        Assert.Equal("一覧を開いたとき", CStr(jobRec("strBiko")))
        Assert.Contains(strMark, CStr(jobRec("strAddInfo")))
        Assert.Contains("RaiseInScreen", CStr(jobRec("strStackTrace")))
        ' The form history includes the main menu FY0020, which login opened.
        Assert.Contains("FY0020", CStr(jobRec("strFormHistory")))
        Assert.False(String.IsNullOrEmpty(CStr(jobRec("strMacAddress"))))
        Assert.False(String.IsNullOrEmpty(CStr(jobRec("strLocalIpAddress"))))
        Assert.False(String.IsNullOrEmpty(CStr(jobRec("strDotNetFrameworkVer"))))
        Assert.Contains("LibClient", CStr(jobRec("strVersions")))
        '-- 画面キャプチャ(Base64の画像)
        Using stm As New IO.MemoryStream(Convert.FromBase64String(CStr(jobRec("strScreenshot"))))
            ' Decoding proves strScreenshot is Base64 image data. The distinct ARGB values over
            ' every pixel tell a real capture from a blank or single-colour bitmap.
            Dim bmp As New Bitmap(stm)
            Dim hsColors As New HashSet(Of Integer)
            For x = 0 To bmp.Width - 1
                For y = 0 To bmp.Height - 1
                    hsColors.Add(bmp.GetPixel(x, y).ToArgb())
                Next
            Next
            '-- 背景だけでなくボタンや文字も写っている
            Assert.True(hsColors.Count > 100, "colors: " & hsColors.Count)
        End Using

        '-- 例外ログにも残る
        Assert.Contains("内側 " & strMark, LogText())
    End Sub

    <Fact>
    Public Sub BeforeLogin_SendUsesProvisionalToken()
        ' Resetting the operator and the institution code recreates startup state, so the send has
        ' to go out with the provisional token.
        Dim frmLogin = Session.OpenLogin()
        '-- ログイン前の状態(起動直後と同じ)
        ClientDefines.c_stuOperator = New StuOperator
        ClientDefines.c_strKikanCode = ""
        Dim strMark = Guid.NewGuid().ToString("N")
        Dim tskOutput As Task = Nothing
        Dim dlg = OpenDialog(frmLogin, RaiseInScreen(strMark), tskOutput)

        Assert.True(Ui.Run(Function() CType(Ui.Field(dlg, "btnExceptionSend"), Button).Visible))
        Ui.TakeMessages()
        Ui.Run(Sub() Ui.Invoke(dlg, "btnExceptionSend_Click", dlg, EventArgs.Empty))
        Assert.True(Ui.WaitFor(Function() tskOutput.IsCompleted))
        Assert.Contains(Ui.TakeMessages(), Function(m) m.Contains("エラー情報を送信しました"))

        Dim jobRec = Received(strMark)
        Assert.NotNull(jobRec)
        Assert.Equal(frmLogin.Name, CStr(jobRec("strFormName")))
        ' With no institution code set, the report stores "-" as strSistuCD.
        Assert.Equal("-", CStr(jobRec("strSistuCD")))
    End Sub

    <Fact>
    Public Sub NetworkGone_OnlyNetworkMessage_NoDialog_Logged()
        Dim frmLogin = Session.OpenLogin()
        '-- 誰も待ち受けていないポートへの要求(応答なし)
        Dim exNet = Record.Exception(Sub() Call New ClsAuthorizationWebAPI(ClsCheckLogin.cWebAPIP, True).GetDataFromWebAPI(
                                         "http://127.0.0.1:1/AC0010/CheckLoginUser", "", "", ""))
        Dim strMark = Guid.NewGuid().ToString("N")
        ' The network failure is wrapped as the inner exception. OutputException still shows only
        ' the network message, as asserted below.
        Dim ex As New Exception("一覧読込 " & strMark, exNet)
        Ui.TakeMessages()
        ' Called directly on the UI thread: no dialog opens, so the call returns after the message
        ' box.
        Ui.Run(Sub() ClientModules.OutputException(frmLogin, ex))

        ' Exactly one message is shown, so no confirmation or other box appeared.
        Assert.Equal({"ネットワークに接続できません。" & vbCrLf & "ネットワークの接続状況を確認してください。"}, Ui.TakeMessages().ToArray())
        Assert.Null(ShownDialog())
        ' The exception is written to the log even when no dialog is shown.
        Assert.Contains("一覧読込 " & strMark, LogText())
    End Sub

End Class
