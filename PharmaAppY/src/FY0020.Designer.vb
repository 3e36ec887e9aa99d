<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FY0020
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FY0020))
        Me.btnFukuyaku = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnMaster = New System.Windows.Forms.Button()
        Me.btnVital = New System.Windows.Forms.Button()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.lblSTitle = New System.Windows.Forms.Label()
        Me.lblShisetuName = New System.Windows.Forms.Label()
        Me.btnLogOut = New System.Windows.Forms.Button()
        Me.lblSubTitle = New System.Windows.Forms.Label()
        Me.btnAccount = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnFukuyaku
        '
        Me.btnFukuyaku.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(5, Byte), Integer))
        Me.btnFukuyaku.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFukuyaku.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFukuyaku.ForeColor = System.Drawing.Color.White
        Me.btnFukuyaku.Image = CType(resources.GetObject("btnFukuyaku.Image"), System.Drawing.Image)
        Me.btnFukuyaku.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFukuyaku.Location = New System.Drawing.Point(319, 107)
        Me.btnFukuyaku.Name = "btnFukuyaku"
        Me.btnFukuyaku.Size = New System.Drawing.Size(172, 49)
        Me.btnFukuyaku.TabIndex = 20
        Me.btnFukuyaku.Text = "ファーマナビ  "
        Me.btnFukuyaku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFukuyaku.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 14)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(585, 35)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "ファーマボード 薬局版"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMaster
        '
        Me.btnMaster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMaster.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMaster.Location = New System.Drawing.Point(92, 191)
        Me.btnMaster.Name = "btnMaster"
        Me.btnMaster.Size = New System.Drawing.Size(172, 49)
        Me.btnMaster.TabIndex = 30
        Me.btnMaster.Text = "マスタ設定"
        Me.btnMaster.UseVisualStyleBackColor = True
        '
        'btnVital
        '
        Me.btnVital.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnVital.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVital.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnVital.ForeColor = System.Drawing.Color.White
        Me.btnVital.Image = CType(resources.GetObject("btnVital.Image"), System.Drawing.Image)
        Me.btnVital.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVital.Location = New System.Drawing.Point(92, 107)
        Me.btnVital.Name = "btnVital"
        Me.btnVital.Size = New System.Drawing.Size(172, 49)
        Me.btnVital.TabIndex = 10
        Me.btnVital.Text = "バイタルナビ "
        Me.btnVital.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVital.UseVisualStyleBackColor = False
        '
        'btnQuit
        '
        Me.btnQuit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuit.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnQuit.Location = New System.Drawing.Point(319, 272)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(172, 49)
        Me.btnQuit.TabIndex = 60
        Me.btnQuit.Text = "システムの終了"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'lblSTitle
        '
        Me.lblSTitle.AutoSize = True
        Me.lblSTitle.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSTitle.Location = New System.Drawing.Point(23, 340)
        Me.lblSTitle.Name = "lblSTitle"
        Me.lblSTitle.Size = New System.Drawing.Size(60, 15)
        Me.lblSTitle.TabIndex = 5
        Me.lblSTitle.Text = "薬局名："
        '
        'lblShisetuName
        '
        Me.lblShisetuName.AutoSize = True
        Me.lblShisetuName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShisetuName.Location = New System.Drawing.Point(80, 340)
        Me.lblShisetuName.Name = "lblShisetuName"
        Me.lblShisetuName.Size = New System.Drawing.Size(52, 15)
        Me.lblShisetuName.TabIndex = 6
        Me.lblShisetuName.Text = "薬局名"
        '
        'btnLogOut
        '
        Me.btnLogOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLogOut.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLogOut.Location = New System.Drawing.Point(319, 191)
        Me.btnLogOut.Name = "btnLogOut"
        Me.btnLogOut.Size = New System.Drawing.Size(172, 49)
        Me.btnLogOut.TabIndex = 40
        Me.btnLogOut.Text = "ログアウト"
        Me.btnLogOut.UseVisualStyleBackColor = True
        '
        'lblSubTitle
        '
        Me.lblSubTitle.AutoSize = True
        Me.lblSubTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSubTitle.Location = New System.Drawing.Point(222, 62)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Size = New System.Drawing.Size(133, 24)
        Me.lblSubTitle.TabIndex = 143
        Me.lblSubTitle.Text = "メインメニュー"
        '
        'btnAccount
        '
        Me.btnAccount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAccount.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAccount.Location = New System.Drawing.Point(92, 272)
        Me.btnAccount.Name = "btnAccount"
        Me.btnAccount.Size = New System.Drawing.Size(172, 49)
        Me.btnAccount.TabIndex = 144
        Me.btnAccount.Text = "アカウント設定"
        Me.btnAccount.UseVisualStyleBackColor = True
        '
        'FY0020
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAccount)
        Me.Controls.Add(Me.lblSubTitle)
        Me.Controls.Add(Me.btnLogOut)
        Me.Controls.Add(Me.lblShisetuName)
        Me.Controls.Add(Me.lblSTitle)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.btnVital)
        Me.Controls.Add(Me.btnMaster)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnFukuyaku)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(505, 0)
        Me.Name = "FY0020"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "メインメニュー"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnFukuyaku As Button
    Friend WithEvents lblTitle As Label
    Friend WithEvents btnMaster As Button
    Friend WithEvents btnVital As Button
    Friend WithEvents btnQuit As Button
    Friend WithEvents lblSTitle As Label
    Friend WithEvents lblShisetuName As Label
    Friend WithEvents btnLogOut As Button
    Friend WithEvents lblSubTitle As Label
    Friend WithEvents btnAccount As Button
End Class
