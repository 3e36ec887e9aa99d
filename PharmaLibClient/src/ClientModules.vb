' Shared client-side helpers for login and logout through the Web API, confirmation and error
' dialogs, the loading overlay, API URL building and WinForms/GrapeCity control utilities. Login
' fills the module-level session values (c_strKikanCode, c_strAccessID, c_strAccessPass,
' c_stuOperator), and IsExistTranRecForMaster later puts c_strKikanCode into its URLs; Logout
' resets the operator and drops the access tokens. Message texts carry a three-character prefix
' whose second character CustomMsgBox and AskMsgBox read as a style code. Errors go
' OutputException → ExceptionMsgBox (fallback ExceptionMsgBoxSimple) → WriteExceptionLog.
' ShowLoading and HideLoading must always be called as a pair.
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions
Imports GrapeCity.ActiveReports
Imports GrapeCity.Win.Calendar
Imports GrapeCity.Win.Editors
Imports PharmaLibGlobal
Imports PharmaLibUtility
Public Module ClientModules

    'ログアウト
    Public Sub Logout()

        ' The operator is replaced with a fresh StuOperator, so bIslogined goes back to its
        ' default of False before tokens are dropped and the menu restarts.
        c_stuOperator = New StuOperator

        'アクセストークン破棄
        Call ClsGetByWebApi.DisposeAccessToken()
        ' Each Web API client class holds its own token, so all three must be disposed, or later
        ' GET/POST/DELETE calls could still run under the old login.
        Call ClsPostByWebApi.DisposeAccessToken()
        Call ClsDeleteByWebAPI.DisposeAccessToken()

        'メインメニューを再表示
        c_frmParent.Restart()

    End Sub

    ''' <summary>
    ''' ログイン。アカウント・ユーザーID・パスワードをサーバーで照合し、ログイン情報を設定する
    ''' </summary>
    ''' <returns>True...ログイン成功 / False...ログイン不可(理由を表示済み)</returns>
    Public Function Login(ByVal strUserID As String, ByVal strPassword As String, ByVal strAccount As String,
                          ByVal enmAppType As GlobalDefines.EnmAppType) As Boolean

        '-- ログイン前なので仮トークンで照合する
        Dim strUrl As String = CreateApiUrl("AC0010/CheckLoginUser?Tdate={0}&Account={1}&UID={2}&Password={3}",
                                            Format(Now, "yyyyMMdd"), Uri.EscapeDataString(strAccount), Uri.EscapeDataString(strUserID),
                                            Uri.EscapeDataString(EncryptModule.EncryptPassword(strPassword)))
        ' strError is filled by the call but not read here; only the response body is used below.
        Dim strGetData As String = ""
        Dim strError As String = ""
        ' No session token exists before login, so the check uses the provisional token. The
        ' password is encrypted before being URL-escaped into the query.
        Call New ClsAuthorizationWebAPI(ClsCheckLogin.cWebAPIP, True).GetDataFromWebAPI(strUrl, ClsWebApi.GetProvisionalToken(), strError, strGetData)

        ' The body must be a JSON object with a Result field; a non-JSON body makes Parse throw to
        ' the caller, and no session state has changed at that point.
        Dim objResult As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(strGetData)
        ' On failure only the server's Message is shown, and the globals keep their logged-out
        ' values.
        If Not CBool(objResult("Result")) Then
            CustomMsgBox(My.Resources.CM_W_LoginFailed, ConvertFunctions.ConvStr(objResult("Message")))
            Return False
        End If

        '-- アカウントのパスワード(WebAPI接続用)を復号
        Dim objMdbPass As New ClsMdbPass
        ' The returned AccessPass is encrypted; DecPassword then holds the plain account password
        ' used for later Web API connections.
        objMdbPass.Decrypt(ConvertFunctions.ConvStr(objResult("AccessPass")), "パスワード")

        c_strKikanCode = ConvertFunctions.ConvStr(objResult("KikanCode"))
        c_strAccessID = strAccount
        c_strAccessPass = objMdbPass.DecPassword
        ' The operator record is built last and marked logged in, so bIslogined becomes True only
        ' after every field above is set.
        c_stuOperator = New StuOperator With {
            .strAccountID = strAccount,
            .strOPID = ConvertFunctions.ConvStr(objResult("OPID")),
            .strOPCD = ConvertFunctions.ConvStr(objResult("OPCD")),
            .strOPName = ConvertFunctions.ConvStr(objResult("OPName")),
            .nAccessLevel = CInt(objResult("KengenLv")),
            .bIslogined = True
        }

        Return True

    End Function

    ''' <summary>
    ''' ログアウト確認
    ''' </summary>
    ''' <returns></returns>
    Public Function AskAndExecLogout() As Boolean

        ' The prompt is chosen by whether the main form reports unsaved edits, so the user is
        ' warned that edits will be lost.
        Dim strMsg As String

        'ログアウト確認メッセージ
        If c_frmParent.IsEditing() = True Then
            strMsg = My.Resources.CM_C_LogOutEditing
        Else
            strMsg = My.Resources.CM_C_LogOut
        End If

        ' Logout runs only on Yes. The return value tells the caller whether it happened.
        If AskMsgBox(strMsg) = True Then

            'ログアウト
            Call Logout()

            Return True

        Else
            Return False

        End If

    End Function

    ''' <summary>
    ''' 終了確認
    ''' </summary>
    ''' <returns></returns>
    Public Function AskQuit() As Boolean

        Dim strMsg As String
        If c_frmParent.IsEditing() Then
            strMsg = My.Resources.CM_C_QuitEditing
        Else
            strMsg = My.Resources.CM_C_Quit
        End If

        ' Nothing is shut down here; the caller acts on the True/False answer, for example by
        ' calling ExitApplication.
        Return AskMsgBox(strMsg)

    End Function

    ''' <summary>
    ''' システム終了処理
    ''' </summary>
    Public Sub ExitApplication()

        'メインフォームが有効なら破棄
        If IsExistForm(c_frmParent) Then
            ' The main form is disposed first, then settings are saved, then the startup form is
            ' closed, and only then is the message loop ended with Application.Exit.
            c_frmParent.Dispose()
        End If

        'My.Settingsを保存
        c_objAppMySettings.Save()

        '再起動フォームを閉じる（非表示中なら閉じない）
        c_frmStartup.Close()

        'アプリケーションを終了
        Application.Exit()

    End Sub

    ''' <summary>
    ''' ダイアログを閉じる際の後処理を行う
    ''' </summary>
    ''' <param name="e"></param>
    Public Sub UnsetDialog(e As FormClosedEventArgs)

    End Sub

    Public Sub AddCtorExceptionInfo(ex As Exception, frm As Form)
        ' Exception.Data rejects a duplicate key, so calling this twice for the same exception
        ' object throws ArgumentException.
        ex.Data.Add("例外発生Constructor", frm.Name)
    End Sub

    Public Sub AddCtorExceptionInfo(ex As Exception, objSecRpt As SectionReport)
        ' Same key as the Form overload, so an exception can take constructor info from only one
        ' of the two overloads.
        ex.Data.Add("例外発生Constructor", objSecRpt.Name)
    End Sub

    Public Function MakeExceptionMsg(Optional nStackIdx As Integer = 2) As String

        Return String.Format(My.Resources.CM_X_Exception, "メソッド")

    End Function

    Public Sub OutputException(frmTarget As Form, ex As Exception)

        ' The context word passed into the resource text marks the failure as coming from an event
        ' handler. MakeExceptionMsg passes a word for ordinary methods instead.
        Dim strMsg As String = String.Format(My.Resources.CM_X_Exception, "イベントハンドラ")

        '例外処理開始
        OutputException(frmTarget, ex, strMsg)

    End Sub

    Public Sub OutputException(frmTarget As Form, ex As Exception, strMsg As String, ParamArray strArrParams() As String)

        ' If the full dialog itself fails (capture, history or dialog construction), the fallback
        ' shows two plain message boxes: the original exception first, then the handling error.
        Try

            ExceptionMsgBox(frmTarget, ex, strMsg, strArrParams)

        Catch exExHandle As Exception

            ExceptionMsgBoxSimple(ex, strMsg, strArrParams)
            ExceptionMsgBoxSimple(exExHandle, exExHandle.Message)

        End Try

        ' The log is written whether or not any dialog succeeded, so every exception reaching here
        ' is recorded.
        WriteExceptionLog(ex)

    End Sub

    Public Sub ExceptionMsgBoxSimple(ex As Exception, strMsg As String, ParamArray strArrParams() As String)

        Dim strDispMsg As String

        ' The text is formatted only when parameters are given, so a message with literal braces
        ' and no parameters is shown verbatim.
        If strArrParams.Length > 0 Then
            strDispMsg = String.Format(strMsg, strArrParams)
        Else
            strDispMsg = strMsg
        End If

        ' The full ex.ToString() (type, message, stack trace) is appended after a blank line, so
        ' this path shows more raw detail than the dialog.
        MsgBox(strDispMsg & vbCrLf & vbCrLf & ex.ToString())

    End Sub

    ''' <summary>
    ''' The file name is joined directly to c_strTempDir, so that value must already end with a path
    ''' separator. Each entry is a timestamp line, the exception text, then a blank line.
    ''' </summary>
    Public Sub WriteExceptionLog(objException As Exception)

        '-- テンプディレクトリのログファイルに追記する
        System.IO.File.AppendAllText(c_strTempDir & "PharmaAppY_Exception.log",
                                     Now.ToString("yyyy/MM/dd HH:mm:ss") & vbCrLf & objException.ToString() & vbCrLf & vbCrLf)

    End Sub
    ''' <summary>
    ''' MsgBoxの代わりのメッセージ表示メソッドです
    ''' </summary>
    ''' <param name="strMsg">表示対象のメッセージ</param>
    ''' <param name="strArrParams">メッセージ内に設定するパラメータ</param>
    ''' <remarks></remarks>
    Public Sub CustomMsgBox(ByVal strMsg As String _
                      , ByVal ParamArray strArrParams() As String)

        ' Unlike ExceptionMsgBoxSimple, the text is always run through String.Format, so literal
        ' braces in a message must be written doubled.
        Dim strTargetMsg As String

        If strMsg = "" Then
            ' An empty message shows nothing instead of an empty box.
            Exit Sub
        End If

        '置換文字列を設定します。
        strTargetMsg = String.Format(strMsg, strArrParams)
        ' The two-character sequence backslash-n in resource texts becomes a real line break,
        ' since VB string literals have no escapes.
        strTargetMsg = strTargetMsg.Replace("\n", vbCrLf)

        '(1文字目)
        Dim enmIcon As MsgBoxStyle
        ' Messages carry a three-character prefix. For "(W)Saved", Mid(…, 2, 1) gives "W", which
        ' selects the exclamation icon, and Mid(…, 4) gives "Saved" as the shown body.
        Dim strIcon As String = Mid(strTargetMsg, 2, 1)
        Dim strLayoutMsg As String = Mid(strTargetMsg, 4)

        Select Case strIcon

            Case "X"

                'エラーアイコン
                enmIcon = MsgBoxStyle.Critical

            Case "E"

                'エラーアイコン
                enmIcon = MsgBoxStyle.Critical

            Case "W"

                '警告アイコン
                enmIcon = MsgBoxStyle.Exclamation

            Case "I"

                '情報アイコン
                enmIcon = MsgBoxStyle.Information

            ' Unknown codes fall back to the information icon, so a message without a valid prefix
            ' still shows, minus its first three characters.
            Case Else

                '情報アイコン
                enmIcon = MsgBoxStyle.Information

        End Select

        'メッセージ表示します。
        MsgBox(strLayoutMsg, MsgBoxStyle.OkOnly Or enmIcon, c_strSystemName)

    End Sub

    ''' <summary>
    ''' 確認ダイアログを表示し、その結果を返します
    ''' </summary>
    ''' <param name="strConfirmMsg">表示するメッセージ</param>
    ''' <returns></returns>
    Public Function AskMsgBox(ByVal strConfirmMsg As String _
                        , ByVal ParamArray strArrParams() As String) As Boolean

        Dim strTargetMsg As String
        Dim enmDefaultBtn As MessageBoxDefaultButton

        ' Same prefix layout as CustomMsgBox, but here the second character picks the default
        ' button, not an icon.
        strTargetMsg = String.Format(strConfirmMsg, strArrParams)
        strTargetMsg = strTargetMsg.Replace("\n", vbCrLf)
        Dim strIcon As String = Mid(strTargetMsg, 2, 1)
        Dim strLayoutMsg As String = Mid(strTargetMsg, 4)

        ' If the code is neither Y nor N, enmDefaultBtn keeps its zero default, which is Button1,
        ' so Yes is the default.
        Select Case strIcon

            Case "Y" 'YesがDefault

                enmDefaultBtn = MessageBoxDefaultButton.Button1

            Case "N" 'NoがDefault

                enmDefaultBtn = MessageBoxDefaultButton.Button2

        End Select

        'メッセージ表示します。
        If (MessageBox.Show(strLayoutMsg, c_strSystemName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, enmDefaultBtn) = DialogResult.Yes) Then

            Return True

        Else

            Return False

        End If

    End Function

    Public Sub ExceptionMsgBox(frmTarget As Form, ex As Exception, strMsg As String, ParamArray strArrParams() As String)

        'ネットワーク関連例外ならメッセージ表示のみにして終了
        If TypeOf (ex.GetBaseException()) Is ClsNetUnavailException Then
            CustomMsgBox(My.Resources.CM_X_NetUnavail)
            Exit Sub
        End If

        Dim strDispMsg As String

        If strArrParams.Length > 0 Then
            strDispMsg = String.Format(strMsg, strArrParams)
        Else
            strDispMsg = strMsg
        End If

        'イベントハンドラで発生した例外の場合のみ（現スレッドがバックグラウンドでない場合のみ）キャプチャ
        '※バックグラウンドの場合はfrmTargetへのInvokeが必要であり、キャプチャ時だけのために行うのは大変なので、
        '　　バックグラウンドの場合は従来のユーザ任せでキャプチャなしとする
        Dim strCapture As String = ""
        ' CaptureControl reads frmTarget from the calling thread, so a screenshot is taken only on
        ' a foreground thread; background callers send an empty capture string.
        If Not Threading.Thread.CurrentThread.IsBackground Then
            strCapture = ConvBase64FromImg(CaptureControl(frmTarget, c_dCstScreenshotScale))
        End If

        Dim strHistory As String = ""

        If IsExistForm(c_frmParent) Then

            ' History is copied before reversing so the main form's own list is not reordered. The
            ' reversed entries are joined with "|", for example A, B, C becomes "C|B|A".
            Dim strList As List(Of String) = New List(Of String)(c_frmParent.History)
            strList.Reverse()
            strHistory = String.Join("|", strList)

        End If

        ' Using disposes the dialog once its modal ShowDialog returns.
        Using dlg As New DlgExceptionMsg(ex, strDispMsg, frmTarget, strCapture, strHistory)

            dlg.ShowDialog()

        End Using

    End Sub

    ''' <summary>
    ''' 残り文字数表示ラベルの表示状態と表示文字列を更新する
    ''' </summary>
    ''' <param name="ctlTbx">入力チェックの対象となるTextBox</param>
    ''' <param name="lbl">対象のTextBoxに対応する残り文字数表示ラベル</param>
    Public Sub UpdateLblWordCnt(ctlTbx As Control, lbl As Label)

        ' Each branch computes MaxLength minus Len(Text). For MaxLength 20 and text "abc", it
        ' shows "残り文字数： 17", since {1,3} right-aligns the count in three characters.
        Dim strBase As String = "残り文字数："

        If TypeOf ctlTbx Is TextBox Then

            Dim tbx As TextBox = CType(ctlTbx, TextBox)

            Dim nWordCnt As Integer = tbx.MaxLength - Len(tbx.Text)

            ' A disabled, read-only or hidden box cannot be typed in, so its counter label is
            ' hidden and its text left as it was.
            If (Not tbx.Enabled) OrElse tbx.ReadOnly OrElse (Not tbx.Visible) Then
                lbl.Visible = False
            Else
                lbl.Text = String.Format("{0}{1,3}", strBase, nWordCnt)
                lbl.Visible = True
            End If

        ElseIf TypeOf ctlTbx Is GcTextBox Then

            Dim gctTbx As GcTextBox = CType(ctlTbx, GcTextBox)

            Dim nWordCnt As Integer = gctTbx.MaxLength - Len(gctTbx.Text)

            If (Not gctTbx.Enabled) OrElse gctTbx.ReadOnly OrElse (Not gctTbx.Visible) Then
                lbl.Visible = False
            Else
                lbl.Text = String.Format("{0}{1,3}", strBase, nWordCnt)
                lbl.Visible = True
            End If

        Else

            'TextBox/GcTextBox以外の場合はArgumentException
            Throw New ArgumentException()

        End If

    End Sub

    ''' <summary>
    ''' UpdateLblWordCntの入力文字のカウント分だけを行う関数
    ''' TextBoxCheckReset呼出時の残文字数を表示する
    ''' </summary>
    Private Function CalcTbxWordCnt(ctlTbx As Control) As Integer

        ' Same count as UpdateLblWordCnt but with no label or visibility handling; only the number
        ' is returned.
        Dim nWordCnt As Integer = 0

        If TypeOf ctlTbx Is TextBox Then

            Dim tbx As TextBox = CType(ctlTbx, TextBox)
            nWordCnt = tbx.MaxLength - Len(tbx.Text)

        ElseIf TypeOf ctlTbx Is GcTextBox Then

            Dim gctTbx As GcTextBox = CType(ctlTbx, GcTextBox)
            nWordCnt = gctTbx.MaxLength - Len(gctTbx.Text)

        Else

            'TextBox/GcTextBox以外の場合はArgumentException
            Throw New ArgumentException()

        End If


        Return nWordCnt

    End Function


    ''' <summary>
    '''  GcCalendarの範囲を初期化する。
    ''' </summary>
    ''' <param name="gccCalendar">対象となるGcCalendar</param>
    Public Sub InitGcCalendarRange(gccCalendar As GcCalendar)

        'GCCalendarで選択できる日付の範囲は1868年9月8日～2999年12月31日とする
        gccCalendar.MinDate = ConvertDate(Left(m_nCstMinDate, 8))
        ' Only the first eight characters of each constant are handed to ConvertDate; both
        ' controls get the same bounds from this pair.
        gccCalendar.MaxDate = ConvertDate(Left(m_nCstMaxDate, 8))

    End Sub

    ''' <summary>
    '''  GcDateの範囲を初期化する。
    ''' </summary>
    ''' <param name="gccDate">対象となるGcDate</param>
    Public Sub InitGcDateRange(gccDate As GcDate)

        'GcDateで選択できる日付の範囲は1868年9月8日～2999年12月31日とする
        gccDate.MinDate = ConvertDate(Left(m_nCstMinDate, 8))
        ' Same bounds as InitGcCalendarRange, so a GcDate and a GcCalendar set up through these
        ' accept the same dates.
        gccDate.MaxDate = ConvertDate(Left(m_nCstMaxDate, 8))

    End Sub

    Public Sub ChangeWaitCursor(frm As Form)
        frm.Cursor = Cursors.WaitCursor
    End Sub

    Public Sub ChangeDefaultCursor(frm As Form)
        frm.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' ローディング表示
    ''' </summary>
    ''' <param name="frmActive"></param>
    Public Sub ShowLoading(frmActive As Form)
        ' The active form and the main menu are disabled so the user cannot start another action
        ' while work runs; HideLoading must undo this on every path.
        frmActive.Enabled = False

        'メニューを無効にする
        If IsExistForm(c_frmParent) Then
            c_frmParent.mspMenuStrip.Enabled = False
        End If

        'ローディングダイアログを表示
        FrmLoading.StartLoading(frmActive)

        ' DoEvents lets the disabled state and the loading dialog paint before the caller starts
        ' blocking work on the UI thread.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' ローディング非表示
    ''' </summary>
    Public Sub HideLoading(frmActive As Form)
        ' Mirrors ShowLoading. The menu is re-enabled only if the main form still exists.
        frmActive.Enabled = True

        'メニューを有効にする
        If IsExistForm(c_frmParent) Then
            c_frmParent.mspMenuStrip.Enabled = True
        End If

        FrmLoading.EndLoading()

    End Sub

    ''' <summary>
    ''' Placeholders {0}, {1}… are swapped by plain text replacement, not String.Format, and values
    ''' are not escaped; Login escapes its values itself. Example: "Item/{0}/{1}" with "K","7" gives
    ''' base URL + "Item/K/7".
    ''' </summary>
    Public Function CreateApiUrl(strUrl As String, ParamArray strArrParams() As String) As String

        ' With no parameters UBound is -1 and the loop is skipped. Replacement runs in index
        ' order, so a value that itself contains "{1}" would be replaced by the next pass.
        For i As Integer = 0 To UBound(strArrParams)
            strUrl = Replace(strUrl, "{" & i.ToString() & "}", strArrParams(i))
        Next

        Return c_strApiBaseUrl & strUrl

    End Function

    ''' <summary>
    ''' KanaFilterによる選択状態に応じたフィルタ判定を行う
    ''' </summary>
    ''' <param name="strName">フィルタ判定対象の文字列</param>
    ''' <param name="enmSelectedKana">選択状態を表すKanaFilterの列挙型</param>
    ''' <returns>フィルタ判定</returns>
    Public Function FilterByKana(strName As String, enmSelectedKana As UscKanaFilter.EnmKana) As Boolean
        Dim strRegExpression As String = ""

        Select Case enmSelectedKana

            Case UscKanaFilter.EnmKana.A
                ' Each pattern checks only the first character, covering full-width and half-width
                ' katakana. Ranges follow Unicode order, so ア-オ also takes small ァ…ォ, and カ-コ
                ' takes the voiced ガ…ゴ interleaved with them.
                strRegExpression = "^[ア-オヴｱ-ｵ]+" 'RegEx(ア～オヴカナ)
            Case UscKanaFilter.EnmKana.Ka
                strRegExpression = "^[カ-コガ-ゴｶ-ｺ]+" 'RegEx(カ～コ、ガ～ゴカナ)
            Case UscKanaFilter.EnmKana.Sa
                strRegExpression = "^[サ-ソザ-ゾｻ-ｿ]+" 'RegEx(サ～ソ、ザ～ゾカナ)
            Case UscKanaFilter.EnmKana.Ta
                strRegExpression = "^[タ-トダ-ドﾀ-ﾄ]+" 'RegEx(タ～ト、ダ～ドカナ)
            Case UscKanaFilter.EnmKana.Na
                strRegExpression = "^[ナ-ノﾅ-ﾉ]+" 'RegEx(ナ～ノカナ)
            Case UscKanaFilter.EnmKana.Ha
                strRegExpression = "^[ハ-ホバ-ボパ-ポﾊ-ﾎ]+" 'RegEx(ハ～ホ、バ～ボ、パ～ポカナ)
            Case UscKanaFilter.EnmKana.Ma
                strRegExpression = "^[マ-モﾏ-ﾓ]+" 'RegEx(マ～モカナ)
            Case UscKanaFilter.EnmKana.Ya
                ' ヰ and ヱ lie inside the ワ-ン range too, so names starting with them match both the
                ' Ya and the Wa filters.
                strRegExpression = "^[ヤヰユヱヨﾔﾕﾖ]+" 'RegEx(ヤ・ヰ・ユ・ヱ・ヨカナ)
            Case UscKanaFilter.EnmKana.Ra
                strRegExpression = "^[ラ-ロﾗ-ﾛ]+" 'RegEx(ラ～ロカナ)
            Case UscKanaFilter.EnmKana.Wa
                strRegExpression = "^[ワ-ンﾜ-ﾝ]+" 'RegEx(ワ～ンカナ)
            Case UscKanaFilter.EnmKana.All 'RegEx(すべて)
                ' ".+" needs at least one character, so an empty name never passes the All filter.
                strRegExpression = ".+"

        End Select

        ' For an enum value not listed above the pattern stays empty, and an empty regex matches
        ' every string.
        Dim regEx As New Regex(strRegExpression)

        '正規表現に基づきフィルタ
        If regEx.IsMatch(strName) Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' データグリッドビュー上座標から格納レコード番号を取得する
    ''' </summary>
    ''' <returns>対象行のレコード番号 格納されていない場合は-1を返す</returns>
    Public Function GetDgvRowNumer(objDgv As DataGridView, nColNum As Integer, strValue As String) As Integer

        ' A linear scan returns the first row whose cell text equals strValue exactly. The
        ' comparison is case-sensitive and uses the cell value's ToString.
        For Each objDgvr As DataGridViewRow In objDgv.Rows

            If objDgvr.Cells(nColNum).Value.ToString() = strValue Then

                Return objDgvr.Index

            End If

        Next

        Return -1

    End Function

    ''' <summary>
    ''' データグリッドビュー上で該当行にフォーカスする
    ''' </summary>
    Public Sub SetDgvCurrentRow(objDgv As DataGridView, nColNum As Integer, strValue As String)
        Dim intRowIdx As Integer = GetDgvRowNumer(objDgv, nColNum, strValue)

        If intRowIdx >= 0 Then

            ' The current cell is put on column 0 of the found row, which also scrolls it into
            ' view; no match leaves the selection unchanged.
            objDgv.CurrentCell = objDgv.Item(0, intRowIdx)
            objDgv.Focus()

        End If

    End Sub

    Public Sub SetNumberValidateValAndInvalidMsg(gccNumValidator As GcNumberValidator _
                                           , gccNumber As GcNumber _
                                           , decMinVal As Decimal _
                                           , decMaxVal As Decimal)

        ' Keep makes the editor hold an out-of-range entry instead of clamping it, so the
        ' validator below can reject it.
        gccNumber.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.Keep

        '入力範囲エラーチェック設定
        Dim itemMinMax As GcNumberValidator.InvalidRange = New GcNumberValidator.InvalidRange()

        'エラーメッセージを設定
        itemMinMax.MinValue = decMinVal
        itemMinMax.MaxValue = decMaxVal
        itemMinMax.InvalidMessage = "指定された値の範囲内にありません。" & vbCrLf
        ' The message embeds the bounds, e.g. range 1 to 99 gives "入力範囲は1～99です。" after the first
        ' line.
        itemMinMax.InvalidMessage += "入力範囲は" & decMinVal & "～" & decMaxVal & "です。"

        ' Items and actions are appended, not replaced, so calling this twice on the same control
        ' registers the range check and each action twice.
        gccNumValidator.GetValidateItems(gccNumber).AddRange(New Object() {itemMinMax})

        '検証結果を表示します。
        gccNumValidator.GetValidateActions(gccNumber).AddRange( _
        New ValidateAction() {New TipNotify()}) '入力チェックエラー時のメッセージ設定用

        'フォーカス制御を行います。
        gccNumValidator.GetValidateActions(gccNumber).AddRange( _
            New ValidateAction() {New FocusProcess() With {.PreventFocusLeave = True}}) '入力チェックエラー時のフォーカス設定用

        'チェックエラー時に値を復元します。
        gccNumValidator.GetValidateActions(gccNumber).AddRange( _
            New ValidateAction() {New ValueProcess() With {.ValueProcessOption = ValueProcessOption.Reset}}) '入力チェックエラー時の文字クリア設定用

    End Sub

    ''' <summary>
    ''' 配下に入力値を持つコントロールがあるかを判定する
    ''' </summary>
    ''' <param name="ctlParent"></param>
    ''' <returns></returns>
    Public Function IsHaveValue(ctlParent As Control) As Boolean

        ' The walk is depth-first: a container is searched first, and the first value found
        ' anywhere returns True at once.
        For Each ctlChild As Control In ctlParent.Controls

            ' If a container's children hold no value, the ElseIf checks below still run on the
            ' container itself.
            If ctlChild.Controls.Count > 0 AndAlso IsHaveValue(ctlChild) = True Then
                Return True
            ElseIf TypeOf ctlChild Is TextBox Then
                If CType(ctlChild, TextBox).Text = "" Then
                    Continue For
                Else
                    Return True
                End If
            ElseIf TypeOf ctlChild Is ComboBox Then
                ' Only index 0 counts as empty, so an unselected combo (-1) or any later choice
                ' counts as having a value.
                If CType(ctlChild, ComboBox).SelectedIndex = 0 Then
                    Continue For
                Else
                    Return True
                End If
            ElseIf TypeOf ctlChild Is GcTextBox Then
                If CType(ctlChild, GcTextBox).Text = "" Then
                    Continue For
                Else
                    Return True
                End If
            ElseIf TypeOf ctlChild Is GcNumber Then
                If CType(ctlChild, GcNumber).Text = "" Then
                    Continue For
                Else
                    Return True
                End If
            ElseIf TypeOf ctlChild Is GcDate Then
                If CType(ctlChild, GcDate).Text = "" Then
                    Continue For
                Else
                    Return True
                End If
            ElseIf TypeOf ctlChild Is CheckBox Then
                ' An unchecked box falls through to the next control; control types not listed
                ' here are ignored.
                If CType(ctlChild, CheckBox).Checked Then
                    Return True
                End If
            End If

        Next

        Return False

    End Function

    ''' <summary>
    ''' The result is a Boolean boxed as Object. A local network check comes first, then each
    ''' address is tried in order and the first reachable one returns True.
    ''' </summary>
    Public Function IsInternetAvail() As Object

        If Not IsNetAvail() Then

            Return False

        ElseIf IsInternetConnected("http://www.client-portal.example") = True Then

            '環境によっては疎通確認が取れなくても内製だと取れるということが起きるため疎通確認を行う
            Return True

        ElseIf IsInternetConnected("https://vendor-site.example") = True Then

            '環境によっては疎通確認が取れなくても内製だと取れるということが起きるため疎通確認を行う
            Return True

        ElseIf IsInternetConnected("https://www.google.co.jp") = True Then

            'まだ一般的なサイトをプロキシサーバーに指定している時に使用するのでここでGoogleを使用している
            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' 末尾に\をつける
    ''' </summary>
    ''' <param name="strPath"></param>
    ''' <returns></returns>
    Public Function PathAddBackslash(strPath As String) As String

        Dim strReturn As String

        ' strPath must be non-empty, since Substring(-1) throws. "C:\Temp" becomes "C:\Temp\",
        ' while "C:\Temp\" is returned unchanged.
        Dim strLastChar As String = strPath.Substring(strPath.Length - 1)
        If strLastChar = "\" Then
            strReturn = ""
        Else
            strReturn = "\"
        End If

        Return strPath & strReturn

    End Function

    Public Function MakeQueryStrRand() As String

        Dim rnd As Random = New Random()
        ' Gives "?r=" plus a number from 1 to 999999, so repeated requests to the same URL carry
        ' different query strings.
        Return "?r=" & rnd.Next(1, 1000000)

    End Function

    ''' <summary>
    ''' 対象のマスタレコードが取引テーブルで使用されているかを確認する
    ''' </summary>
    ''' <param name="strTemplateUrl">チェック対象取引テーブルのAPIUrl</param>
    ''' <param name="strKeyCode">チェック対象レコードの識別コード</param>
    ''' <returns></returns>
    Async Function IsExistTranRecForMaster(strTemplateUrl As String _
                                         , strKeyCode As String) As Task(Of Boolean)

        ' Parameters are copied to locals that the Task.Run lambda captures.
        Dim strCheckBeforeApiUrl As String = strTemplateUrl
        Dim strKeyCode1 As String = strKeyCode

        Dim objFrmActive As Form = Nothing

        Try
            Dim blnIsExistTransRec As Boolean

            'ローディングを表示
            objFrmActive = c_frmParent.GetActiveForm()
            ' Loading is shown on the calling UI thread before the await, and the web call then
            ' runs on a pool thread, so the form stays responsive but disabled.
            ShowLoading(objFrmActive)

            'Awaitでタスク完了を待ち合わせる
            Await Task.Run(Sub()

                               '当日の日付を取得
                               Dim strToday As String = Date.Now.ToString("yyyyMMdd")

                               ' The template gets {0} = today as yyyyMMdd, {1} = the login's
                               ' c_strKikanCode and {2} = the key, so a template must use those
                               ' three slots in that order.
                               blnIsExistTransRec = ClsWebApi.GetBooleanData(CreateApiUrl(strCheckBeforeApiUrl, strToday, c_strKikanCode, strKeyCode1))

                           End Sub)

            ' This line runs after the await resumes, and HideLoading must pair with the
            ' ShowLoading above.
            HideLoading(objFrmActive)

            Return blnIsExistTransRec

        Catch ex As Exception

            '例外が発生した場合 ローディングを終了しておく
            If objFrmActive IsNot Nothing Then
                HideLoading(objFrmActive)
            End If

            ' The original exception becomes the inner exception, so ExceptionMsgBox's
            ' GetBaseException still sees a network failure.
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "トランザクションレコードチェック"), ex)

        End Try

    End Function
    ''' <summary>
    ''' 対象のマスタレコードが取引テーブルで使用されているかを確認する
    ''' </summary>
    ''' <param name="strTemplateUrl">チェック対象取引テーブルのAPIUrl</param>
    ''' <param name="strArrKeyCode">チェック対象レコードの識別コード</param>
    ''' <returns></returns>
    Async Function IsExistTranRecForTrans(strTemplateUrl As String _
                                         , ParamArray strArrKeyCode() As String) As Task(Of Boolean)

        Dim strCheckBeforeApiUrl As String = strTemplateUrl
        Dim strArrKeyCode1 As String() = strArrKeyCode

        Dim objFrmActive As Form = Nothing

        Try
            Dim blnIsExistTransRec As Boolean

            'ローディングを表示
            objFrmActive = c_frmParent.GetActiveForm()
            ShowLoading(objFrmActive)

            'Awaitでタスク完了を待ち合わせる
            Await Task.Run(Sub()

                               ' Unlike the master check, no date or c_strKikanCode is added; the
                               ' caller's keys fill {0}, {1}… in the order given.
                               blnIsExistTransRec = ClsWebApi.GetBooleanData(CreateApiUrl(strCheckBeforeApiUrl, strArrKeyCode1))

                           End Sub)

            HideLoading(objFrmActive)

            Return blnIsExistTransRec

        Catch ex As Exception

            '例外が発生した場合 ローディングを終了しておく
            If objFrmActive IsNot Nothing Then
                ' Same cleanup as IsExistTranRecForMaster, so the form and menu are re-enabled
                ' before the wrapped exception is thrown.
                HideLoading(objFrmActive)
            End If

            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "トランザクションレコードチェック"), ex)

        End Try

    End Function

End Module
