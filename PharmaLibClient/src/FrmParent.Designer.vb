<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmParent
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmParent))
        Me.lblVerup = New System.Windows.Forms.Label()
        Me.pnlFormContainer = New System.Windows.Forms.Panel()
        Me.gccResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.tsiMenuItemFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemPrintSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemPageSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsiMenuItemBackToTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemLogOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemUseHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemMasterHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsiMenuItemVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mspMenuStrip = New System.Windows.Forms.MenuStrip()
        CType(Me.gccResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mspMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVerup
        '
        Me.lblVerup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVerup.AutoSize = True
        Me.lblVerup.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVerup.ForeColor = System.Drawing.Color.Red
        Me.lblVerup.Location = New System.Drawing.Point(865, 8)
        Me.lblVerup.Name = "lblVerup"
        Me.lblVerup.Size = New System.Drawing.Size(389, 15)
        Me.lblVerup.TabIndex = 3
        Me.lblVerup.Text = "ヘルスケア・クラウド連携システムのバージョンアップを行ってください。"
        Me.lblVerup.Visible = False
        '
        'pnlFormContainer
        '
        Me.pnlFormContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFormContainer.Location = New System.Drawing.Point(0, 26)
        Me.pnlFormContainer.Name = "pnlFormContainer"
        Me.pnlFormContainer.Size = New System.Drawing.Size(1350, 704)
        Me.pnlFormContainer.TabIndex = 4
        '
        'gccResize
        '
        Me.gccResize.KeepAspectRatio = True
        Me.gccResize.MinimumFactor = 0.3R
        Me.gccResize.Target = Me
        '
        'tsiMenuItemFile
        '
        Me.tsiMenuItemFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiMenuItemPrint, Me.tsiMenuItemPreview, Me.tsiMenuItemPrintSetting, Me.tsiMenuItemPageSetting, Me.ToolStripSeparator1, Me.tsiMenuItemBackToTop, Me.tsiMenuItemLogOut, Me.tsiMenuItemQuit})
        Me.tsiMenuItemFile.Name = "tsiMenuItemFile"
        Me.tsiMenuItemFile.Size = New System.Drawing.Size(85, 22)
        Me.tsiMenuItemFile.Text = "ファイル(&F)"
        '
        'tsiMenuItemPrint
        '
        Me.tsiMenuItemPrint.Name = "tsiMenuItemPrint"
        Me.tsiMenuItemPrint.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemPrint.Text = "印刷(&P)"
        Me.tsiMenuItemPrint.Visible = False
        '
        'tsiMenuItemPreview
        '
        Me.tsiMenuItemPreview.Name = "tsiMenuItemPreview"
        Me.tsiMenuItemPreview.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemPreview.Text = "印刷プレビュー(&R)"
        Me.tsiMenuItemPreview.Visible = False
        '
        'tsiMenuItemPrintSetting
        '
        Me.tsiMenuItemPrintSetting.Name = "tsiMenuItemPrintSetting"
        Me.tsiMenuItemPrintSetting.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemPrintSetting.Text = "印刷設定(&C)"
        Me.tsiMenuItemPrintSetting.Visible = False
        '
        'tsiMenuItemPageSetting
        '
        Me.tsiMenuItemPageSetting.Name = "tsiMenuItemPageSetting"
        Me.tsiMenuItemPageSetting.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemPageSetting.Text = "ページ設定 (&U)"
        Me.tsiMenuItemPageSetting.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'tsiMenuItemBackToTop
        '
        Me.tsiMenuItemBackToTop.Name = "tsiMenuItemBackToTop"
        Me.tsiMenuItemBackToTop.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemBackToTop.Text = "メニュー画面へ(&M)"
        '
        'tsiMenuItemLogOut
        '
        Me.tsiMenuItemLogOut.Name = "tsiMenuItemLogOut"
        Me.tsiMenuItemLogOut.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemLogOut.Text = "ログアウト(&L)"
        '
        'tsiMenuItemQuit
        '
        Me.tsiMenuItemQuit.Name = "tsiMenuItemQuit"
        Me.tsiMenuItemQuit.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemQuit.Text = "終了(&E)"
        '
        'tsiMenuItemHelp
        '
        Me.tsiMenuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiMenuItemUseHelp, Me.tsiMenuItemMasterHelp, Me.ToolStripSeparator2, Me.tsiMenuItemVersion})
        Me.tsiMenuItemHelp.Name = "tsiMenuItemHelp"
        Me.tsiMenuItemHelp.Size = New System.Drawing.Size(75, 22)
        Me.tsiMenuItemHelp.Text = "ヘルプ(&H)"
        '
        'tsiMenuItemUseHelp
        '
        Me.tsiMenuItemUseHelp.Name = "tsiMenuItemUseHelp"
        Me.tsiMenuItemUseHelp.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemUseHelp.Text = "使い方(&U)"
        Me.tsiMenuItemUseHelp.Visible = False
        '
        'tsiMenuItemMasterHelp
        '
        Me.tsiMenuItemMasterHelp.Name = "tsiMenuItemMasterHelp"
        Me.tsiMenuItemMasterHelp.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemMasterHelp.Text = "マスタ設定方法(&M)"
        Me.tsiMenuItemMasterHelp.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'tsiMenuItemVersion
        '
        Me.tsiMenuItemVersion.Name = "tsiMenuItemVersion"
        Me.tsiMenuItemVersion.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemVersion.Text = "バージョン情報(&V)"
        '
        'mspMenuStrip
        '
        Me.mspMenuStrip.BackColor = System.Drawing.Color.Transparent
        Me.mspMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiMenuItemFile, Me.tsiMenuItemHelp})
        Me.mspMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.mspMenuStrip.Name = "mspMenuStrip"
        Me.mspMenuStrip.Size = New System.Drawing.Size(1350, 26)
        Me.mspMenuStrip.TabIndex = 2
        Me.mspMenuStrip.Text = "MenuStrip1"
        '
        'FrmParent
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1350, 730)
        Me.Controls.Add(Me.pnlFormContainer)
        Me.Controls.Add(Me.lblVerup)
        Me.Controls.Add(Me.mspMenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mspMenuStrip
        Me.MinimumSize = New System.Drawing.Size(900, 600)
        Me.Name = "FrmParent"
        Me.ShowIcon = False
        CType(Me.gccResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mspMenuStrip.ResumeLayout(False)
        Me.mspMenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVerup As Label
    Friend WithEvents pnlFormContainer As Panel
    Public WithEvents mspMenuStrip As MenuStrip
    Friend WithEvents tsiMenuItemFile As ToolStripMenuItem
    Friend WithEvents tsiMenuItemPrintSetting As ToolStripMenuItem
    Friend WithEvents tsiMenuItemPageSetting As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsiMenuItemLogOut As ToolStripMenuItem
    Friend WithEvents tsiMenuItemQuit As ToolStripMenuItem
    Friend WithEvents tsiMenuItemHelp As ToolStripMenuItem
    Friend WithEvents tsiMenuItemUseHelp As ToolStripMenuItem
    Friend WithEvents tsiMenuItemMasterHelp As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tsiMenuItemVersion As ToolStripMenuItem
    Friend WithEvents tsiMenuItemPrint As ToolStripMenuItem
    Friend WithEvents tsiMenuItemPreview As ToolStripMenuItem
    Friend WithEvents tsiMenuItemBackToTop As ToolStripMenuItem
    Public WithEvents gccResize As GrapeCity.Win.Components.GcResize
End Class
