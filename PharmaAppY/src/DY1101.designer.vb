<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DY1101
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DY1101))
        Me.lblShisetsuName = New System.Windows.Forms.Label()
        Me.lblShisetsuNameCaption = New System.Windows.Forms.Label()
        Me.lblTaisyoDate = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblTaisyoDateCaption = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.gccLblRenrakuJikoCnt = New GrapeCity.Win.Buttons.GcLabel()
        Me.lblYakujousyoNoCaption = New System.Windows.Forms.Label()
        Me.lblYakujousyoNo = New System.Windows.Forms.Label()
        Me.lblKanjaNameCaption = New System.Windows.Forms.Label()
        Me.lblKanjaName = New System.Windows.Forms.Label()
        Me.gccTbxRenrakuJiko = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        CType(Me.gccTbxRenrakuJiko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblShisetsuName
        '
        Me.lblShisetsuName.AutoSize = True
        Me.lblShisetsuName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShisetsuName.Location = New System.Drawing.Point(102, 58)
        Me.lblShisetsuName.Name = "lblShisetsuName"
        Me.lblShisetsuName.Size = New System.Drawing.Size(50, 16)
        Me.lblShisetsuName.TabIndex = 1205
        Me.lblShisetsuName.Text = "施設A"
        '
        'lblShisetsuNameCaption
        '
        Me.lblShisetsuNameCaption.AutoSize = True
        Me.lblShisetsuNameCaption.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShisetsuNameCaption.Location = New System.Drawing.Point(24, 58)
        Me.lblShisetsuNameCaption.Name = "lblShisetsuNameCaption"
        Me.lblShisetsuNameCaption.Size = New System.Drawing.Size(56, 16)
        Me.lblShisetsuNameCaption.TabIndex = 1204
        Me.lblShisetsuNameCaption.Text = "施設名"
        '
        'lblTaisyoDate
        '
        Me.lblTaisyoDate.AutoSize = True
        Me.lblTaisyoDate.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaisyoDate.Location = New System.Drawing.Point(102, 38)
        Me.lblTaisyoDate.Name = "lblTaisyoDate"
        Me.lblTaisyoDate.Size = New System.Drawing.Size(130, 16)
        Me.lblTaisyoDate.TabIndex = 1206
        Me.lblTaisyoDate.Text = "平成xx年xx月xx日"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(3, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(613, 21)
        Me.lblTitle.TabIndex = 1207
        Me.lblTitle.Text = "薬局=>施設 連絡事項"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(15, 285)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 30
        Me.btnBack.Text = "閉じる"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'lblTaisyoDateCaption
        '
        Me.lblTaisyoDateCaption.AutoSize = True
        Me.lblTaisyoDateCaption.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaisyoDateCaption.Location = New System.Drawing.Point(24, 38)
        Me.lblTaisyoDateCaption.Name = "lblTaisyoDateCaption"
        Me.lblTaisyoDateCaption.Size = New System.Drawing.Size(56, 16)
        Me.lblTaisyoDateCaption.TabIndex = 1204
        Me.lblTaisyoDateCaption.Text = "対象日"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(499, 285)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 40)
        Me.btnSave.TabIndex = 20
        Me.btnSave.Text = " 保  存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'gccLblRenrakuJikoCnt
        '
        Me.gccLblRenrakuJikoCnt.AutoSize = True
        Me.gccLblRenrakuJikoCnt.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRenrakuJikoCnt.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.gccLblRenrakuJikoCnt.Location = New System.Drawing.Point(485, 76)
        Me.gccLblRenrakuJikoCnt.Name = "gccLblRenrakuJikoCnt"
        Me.gccLblRenrakuJikoCnt.Size = New System.Drawing.Size(110, 19)
        Me.gccLblRenrakuJikoCnt.TabIndex = 1277
        Me.gccLblRenrakuJikoCnt.Text = "残り文字数：000"
        Me.gccLblRenrakuJikoCnt.Visible = False
        '
        'lblYakujousyoNoCaption
        '
        Me.lblYakujousyoNoCaption.AutoSize = True
        Me.lblYakujousyoNoCaption.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakujousyoNoCaption.Location = New System.Drawing.Point(402, 38)
        Me.lblYakujousyoNoCaption.Name = "lblYakujousyoNoCaption"
        Me.lblYakujousyoNoCaption.Size = New System.Drawing.Size(88, 16)
        Me.lblYakujousyoNoCaption.TabIndex = 1204
        Me.lblYakujousyoNoCaption.Text = "薬情書番号"
        '
        'lblYakujousyoNo
        '
        Me.lblYakujousyoNo.AutoSize = True
        Me.lblYakujousyoNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakujousyoNo.Location = New System.Drawing.Point(496, 38)
        Me.lblYakujousyoNo.Name = "lblYakujousyoNo"
        Me.lblYakujousyoNo.Size = New System.Drawing.Size(96, 16)
        Me.lblYakujousyoNo.TabIndex = 1205
        Me.lblYakujousyoNo.Text = "20180101000"
        '
        'lblKanjaNameCaption
        '
        Me.lblKanjaNameCaption.AutoSize = True
        Me.lblKanjaNameCaption.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanjaNameCaption.Location = New System.Drawing.Point(24, 79)
        Me.lblKanjaNameCaption.Name = "lblKanjaNameCaption"
        Me.lblKanjaNameCaption.Size = New System.Drawing.Size(56, 16)
        Me.lblKanjaNameCaption.TabIndex = 1204
        Me.lblKanjaNameCaption.Text = "患者名"
        '
        'lblKanjaName
        '
        Me.lblKanjaName.AutoSize = True
        Me.lblKanjaName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanjaName.Location = New System.Drawing.Point(102, 79)
        Me.lblKanjaName.Name = "lblKanjaName"
        Me.lblKanjaName.Size = New System.Drawing.Size(83, 16)
        Me.lblKanjaName.TabIndex = 1205
        Me.lblKanjaName.Text = "名字　名前"
        '
        'gccTbxRenrakuJiko
        '
        Me.gccTbxRenrakuJiko.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxRenrakuJiko.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxRenrakuJiko.Location = New System.Drawing.Point(15, 99)
        Me.gccTbxRenrakuJiko.MaxLength = 500
        Me.gccTbxRenrakuJiko.Multiline = True
        Me.gccTbxRenrakuJiko.Name = "gccTbxRenrakuJiko"
        Me.gccTbxRenrakuJiko.ReadOnly = True
        Me.gccTbxRenrakuJiko.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxRenrakuJiko.ScrollBarMode = GrapeCity.Win.Editors.ScrollBarMode.Fixed
        Me.gccTbxRenrakuJiko.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gccTbxRenrakuJiko.ShowOverflowTip = True
        Me.gccTbxRenrakuJiko.Size = New System.Drawing.Size(583, 180)
        Me.gccTbxRenrakuJiko.TabIndex = 10
        '
        'DY1101
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(614, 332)
        Me.ControlBox = False
        Me.Controls.Add(Me.gccTbxRenrakuJiko)
        Me.Controls.Add(Me.gccLblRenrakuJikoCnt)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblTaisyoDate)
        Me.Controls.Add(Me.lblYakujousyoNo)
        Me.Controls.Add(Me.lblKanjaName)
        Me.Controls.Add(Me.lblShisetsuName)
        Me.Controls.Add(Me.lblYakujousyoNoCaption)
        Me.Controls.Add(Me.lblKanjaNameCaption)
        Me.Controls.Add(Me.lblTaisyoDateCaption)
        Me.Controls.Add(Me.lblShisetsuNameCaption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DY1101"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "連絡事項入力"
        CType(Me.gccTbxRenrakuJiko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblShisetsuNameCaption As Label
    Public WithEvents btnBack As Button
    Friend WithEvents lblTaisyoDateCaption As Label
    Public WithEvents lblShisetsuName As Label
    Public WithEvents lblTaisyoDate As Label
    Public WithEvents lblTitle As Label
    Public WithEvents btnSave As Button
    Friend WithEvents gccLblRenrakuJikoCnt As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents lblYakujousyoNoCaption As Label
    Public WithEvents lblYakujousyoNo As Label
    Friend WithEvents lblKanjaNameCaption As Label
    Public WithEvents lblKanjaName As Label
    Friend WithEvents gccTbxRenrakuJiko As GrapeCity.Win.Editors.GcTextBox
End Class
