Imports PharmaLibClient

Public NotInheritable Class FY0000

    ''' <summary>
    ''' Minimum splash display time. It is read on every timer tick, so changing it while the splash
    ''' is up still takes effect.
    ''' </summary>
    Private m_nWaitMilliseconds As Integer = 1500
    ''' <summary>
    ''' Started in the Shown handler before the connectivity check and the settings load, so their
    ''' duration counts toward the wait. It is released once the wait ends.
    ''' </summary>
    Private m_objStopWatch As Stopwatch

    Private Sub ClearLogArea()
        lblLogArea.Text = ""
    End Sub

    Private Sub AddLogArea(ByVal strLog As String)
        With lblLogArea
            .Text += strLog + vbNewLine
        End With
    End Sub

    Private Sub AddExceptionInfo(ByVal ex As Exception)
    End Sub

    Private Sub FY0000_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            '-- プロダクト名の設定
            If My.Application.Info.Title <> "" Then
                ApplicationTitle.Text = My.Application.Info.Title
            Else
                ' Falls back to the assembly name without its extension when the title attribute
                ' is empty.
                ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If

            '-- ClientDefinesに自身のインスタンスを設定
            ClientDefines.c_frmStartup = Me

            '-- ClientDefinesに自身の設定クラスを設定
            ClientDefines.c_objAppMySettings = My.MySettings.Default


            '-- バージョンは最新状態を検索するまでは空表示とする
            Version.Text = ""

            '-- 著作権表示は固定
            Copyright.Text = My.Application.Info.Copyright

            '-- ログ欄のクリア
            ClearLogArea()

        Catch ex As Exception
            AddExceptionInfo(ex)
            ' Reports the failure with this form as owner, then terminates, because the splash
            ' cannot continue in a partial state.
            Call ClientModules.OutputException(Me, ex)
            Call ClientModules.ExitApplication()

        End Try

    End Sub

    Private Sub lblLogArea_Click(sender As Object, e As EventArgs) Handles lblLogArea.Click
        Try

            ' Clicking the log lengthens the splash to 5000 ms. This only matters before the Tick
            ' handler's threshold has been passed.
            m_nWaitMilliseconds = 5000

        Catch ex As Exception
            AddExceptionInfo(ex)
            Call ClientModules.OutputException(Me, ex)
            Call ClientModules.ExitApplication()

        End Try
    End Sub

    Private Async Sub FY0000_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try

            Dim strCurerntVersion As String = ""
            Dim strMsg As String = ""

            AddLogArea("設定情報の読み込み開始")

            '-- バージョンの表示
            strCurerntVersion = ClientDefines.c_clsVersions.VersionPharmaProduct
            Version.Text = "バージョン " + strCurerntVersion

            '-- Local Settingの下記値を使用するので変数に設定しておく
            Dim strPrimaryUpdateUrl As String = My.Settings.strCstSettingPrimaryUrl
            Dim strSecondaryUpdateUrl As String = My.Settings.strCstSettingSecondaryUrl
            Dim bUpdaterEnable As Boolean = My.Settings.bUpdaterEnable

            '-- 時間計測開始
            Me.m_objStopWatch = New Stopwatch
            Me.m_objStopWatch.Start()

            '-- インターネットが使われていることをチェックする
            If Not ClientModules.IsInternetAvail() Then
                Call ClientModules.CustomMsgBox(My.Resources.CM_X_NetUnavail)
                Call ClientModules.ExitApplication()
                Exit Sub
            End If


            ' The settings load runs on the thread pool so the splash stays responsive. The lambda
            ' only uses the local copies read above.
            Await Task.Run(
                Sub()
                    '-- ローカル設定の呼び出し
                    Call ClientDefines.c_clsSetting.LoadSetting(strPrimaryUpdateUrl, strSecondaryUpdateUrl)
                End Sub)
            ' These lines must come after the Await because they read values that LoadSetting
            ' filled in.
            ClientDefines.c_strApiBaseUrl = ClientDefines.c_clsSetting.ApiBaseUrl
            ClientDefines.c_clsVersions.VersionPharmaWebApi = ClientDefines.c_clsSetting.WebApiVersion


            AddLogArea("Settingファイル読み込み完了")

            strMsg = String.Format("UpdateEnable: Client({0}), Server({1})", My.Settings.bUpdaterEnable, ClientDefines.c_clsSetting.UpdaterEnable)
            AddLogArea(strMsg)

            '-- クライアントとサーバの両方がアップデート可能でない場合はアップデート準備をしない
            Dim bUpdateExecution As Boolean = False
            ' Both flags must be true. Otherwise bUpdateExecution stays False and the updater is
            ' skipped.
            If bUpdaterEnable And ClientDefines.c_clsSetting.UpdaterEnable Then

                '-- 更新バージョンの調査
                Dim strUpdateVersion As String = ClsUpdater.UpdateVersion
                strMsg = String.Format("最新のバージョン=(Ver{0})", strUpdateVersion)
                AddLogArea(strMsg)

                '-- アップデートすべきかバージョンから決定する
                bUpdateExecution = ClsUpdater.CompareVersion(strCurerntVersion, strUpdateVersion)
                strMsg = "アップデート=" & IIf(bUpdateExecution, "実行", "不要")
                AddLogArea(strMsg)

            End If

            '-- タイマーの設定(定期的な処理の実行)
            Dim objTimer As New Timer()
            objTimer.Interval = 100
            objTimer.Start()

            '-- タイマーが経過した後の処理の記述
            '-- 待機時間に達した際にタイマを停止しスプラッシュ表示を終了する
            Dim eh As New EventHandler(
                    Sub()

                        ' Example: if the settings load took 400 ms, ticks keep arriving every 100
                        ' ms until the elapsed time passes 1500 ms, so the hand-off happens about
                        ' 1.5–1.6 s after the stopwatch started.
                        If Me.m_objStopWatch.ElapsedMilliseconds > Me.m_nWaitMilliseconds Then
                            objTimer.Stop()
                            Me.m_objStopWatch.Stop()
                            Me.m_objStopWatch = Nothing

                            Dim frmMainForm As New FY0010

                            '-- アップデートが必要である場合アップデータをキックする
                            Me.Hide()
                            If bUpdateExecution Then
                                ' The FY0010 instance is passed to the updater form instead of
                                ' being shown here.
                                Dim objForm As New FrmUpdater(strCurerntVersion, frmMainForm) With {
                                    .Icon = My.Resources.SystemIcon
                                }
                                objForm.Show()
                            Else
                                frmMainForm.Show()
                            End If

                        End If
                    End Sub)

                AddHandler objTimer.Tick, eh

        Catch ex As Exception
            AddExceptionInfo(ex)
            Call ClientModules.OutputException(Me, ex)
            Call ClientModules.ExitApplication()

        End Try
    End Sub


End Class
