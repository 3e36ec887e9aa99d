' Shows a version dialog: on load it resizes the form to one third of the screen width (a
' 1920-pixel screen gives 640) and fills its labels from the system name and c_clsVersions, and
' the OK button closes it with an OK result.
Imports PharmaLibUtility
Public Class DlgVersion
    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DlgVersion_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'フォーム幅をスクリーンの1/3に ※堅く固定する場合は MaximumSize = MinimumSize = 434, 292 とする。
        ResizeFormByWidthKeepRatio(Me, CInt(Math.Floor(Screen.GetBounds(Me).Width / 3)))

        'ラベル内容の設定
        Me.lblTitle.Text = c_strSystemName
        ' Each label takes one value from c_clsVersions; lblCaptionVer takes the file name, not a
        ' version.
        Me.lblProductVer.Text = c_clsVersions.VersionPharmaProduct
        Me.lblCaptionVer.Text = c_clsVersions.FileNamePharmaApp
        Me.lblVer.Text = c_clsVersions.VersionPharmaApp
        Me.lblLibClientVer.Text = c_clsVersions.VersionPharmaLibClient
        Me.lblLibGlobalVer.Text = c_clsVersions.VersionPharmaLibGlobal
        Me.lblLibUtilVer.Text = c_clsVersions.VersionPharmaLibUtility
        Me.lblApiVer.Text = c_clsVersions.VersionPharmaWebApi

    End Sub

    ''' <summary>
    ''' ＯＫボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' A caller that opened the dialog with ShowDialog receives OK as its result.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

End Class
