<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DY9021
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
        Dim gcBalloonTipNotify1 As GrapeCity.Win.Editors.GcBalloonTipNotify = New GrapeCity.Win.Editors.GcBalloonTipNotify()
        Dim focusProcess1 As GrapeCity.Win.Editors.FocusProcess = New GrapeCity.Win.Editors.FocusProcess()
        Dim textLength1 As GrapeCity.Win.Editors.TextLength = New GrapeCity.Win.Editors.TextLength()
        Me.pnlInput = New System.Windows.Forms.Panel()
        Me.gccTbxName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccTbxBiko = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccLblBikoCnt = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccTbxId = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.lblBiko = New System.Windows.Forms.Label()
        Me.gccTbxPassword = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.tbxCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkUse = New System.Windows.Forms.CheckBox()
        Me.cmbAuthority = New System.Windows.Forms.ComboBox()
        Me.lblUse = New System.Windows.Forms.Label()
        Me.lblAuthority = New System.Windows.Forms.Label()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccValidateMin4Len = New GrapeCity.Win.Editors.GcCommonValidator()
        Me.pnlInput.SuspendLayout()
        CType(Me.gccTbxName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlInput
        '
        Me.pnlInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInput.Controls.Add(Me.gccTbxName)
        Me.pnlInput.Controls.Add(Me.gccTbxBiko)
        Me.pnlInput.Controls.Add(Me.gccLblBikoCnt)
        Me.pnlInput.Controls.Add(Me.gccTbxId)
        Me.pnlInput.Controls.Add(Me.lblBiko)
        Me.pnlInput.Controls.Add(Me.gccTbxPassword)
        Me.pnlInput.Controls.Add(Me.tbxCode)
        Me.pnlInput.Controls.Add(Me.Label1)
        Me.pnlInput.Controls.Add(Me.chkUse)
        Me.pnlInput.Controls.Add(Me.cmbAuthority)
        Me.pnlInput.Controls.Add(Me.lblUse)
        Me.pnlInput.Controls.Add(Me.lblAuthority)
        Me.pnlInput.Controls.Add(Me.lblPassword)
        Me.pnlInput.Controls.Add(Me.lblName)
        Me.pnlInput.Controls.Add(Me.lblCode)
        Me.pnlInput.Location = New System.Drawing.Point(12, 17)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(728, 345)
        Me.pnlInput.TabIndex = 1
        '
        'gccTbxName
        '
        Me.gccTbxName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxName.Location = New System.Drawing.Point(119, 98)
        Me.gccTbxName.MaxLength = 20
        Me.gccTbxName.Name = "gccTbxName"
        Me.gccTbxName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxName.Size = New System.Drawing.Size(330, 28)
        Me.gccTbxName.TabIndex = 30
        '
        'gccTbxBiko
        '
        Me.gccTbxBiko.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxBiko.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxBiko.Location = New System.Drawing.Point(119, 263)
        Me.gccTbxBiko.MaxLength = 100
        Me.gccTbxBiko.Multiline = True
        Me.gccTbxBiko.Name = "gccTbxBiko"
        Me.gccTbxBiko.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxBiko.ScrollBarMode = GrapeCity.Win.Editors.ScrollBarMode.Automatic
        Me.gccTbxBiko.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gccTbxBiko.Size = New System.Drawing.Size(590, 56)
        Me.gccTbxBiko.TabIndex = 1277
        '
        'gccLblBikoCnt
        '
        Me.gccLblBikoCnt.AutoSize = True
        Me.gccLblBikoCnt.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.gccLblBikoCnt.Location = New System.Drawing.Point(599, 322)
        Me.gccLblBikoCnt.Name = "gccLblBikoCnt"
        Me.gccLblBikoCnt.Size = New System.Drawing.Size(110, 19)
        Me.gccLblBikoCnt.TabIndex = 1276
        Me.gccLblBikoCnt.Text = "残り文字数：000"
        Me.gccLblBikoCnt.Visible = False
        '
        'gccTbxId
        '
        Me.gccTbxId.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxId.Format = "a9"
        Me.gccTbxId.Location = New System.Drawing.Point(119, 54)
        Me.gccTbxId.MaxLength = 8
        Me.gccTbxId.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gccTbxId.Name = "gccTbxId"
        Me.gccTbxId.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxId.Size = New System.Drawing.Size(137, 28)
        Me.gccTbxId.TabIndex = 20
        Me.gccValidateMin4Len.SetUseDefaultValidateActions(Me.gccTbxId, True)
        Me.gccValidateMin4Len.SetUseDefaultValidateItems(Me.gccTbxId, True)
        '
        'lblBiko
        '
        Me.lblBiko.AutoSize = True
        Me.lblBiko.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBiko.Location = New System.Drawing.Point(22, 263)
        Me.lblBiko.Name = "lblBiko"
        Me.lblBiko.Size = New System.Drawing.Size(47, 19)
        Me.lblBiko.TabIndex = 1275
        Me.lblBiko.Text = "備考"
        '
        'gccTbxPassword
        '
        Me.gccTbxPassword.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxPassword.Format = "Aa9"
        Me.gccTbxPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccTbxPassword.Location = New System.Drawing.Point(119, 141)
        Me.gccTbxPassword.MaxLength = 8
        Me.gccTbxPassword.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gccTbxPassword.Name = "gccTbxPassword"
        Me.gccTbxPassword.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccTbxPassword, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.gccTbxPassword}, New String() {"ShortcutClear"}))
        Me.gccTbxPassword.Size = New System.Drawing.Size(137, 28)
        Me.gccTbxPassword.TabIndex = 40
        Me.gccValidateMin4Len.SetUseDefaultValidateActions(Me.gccTbxPassword, True)
        Me.gccValidateMin4Len.SetUseDefaultValidateItems(Me.gccTbxPassword, True)
        '
        'tbxCode
        '
        Me.tbxCode.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxCode.Location = New System.Drawing.Point(119, 11)
        Me.tbxCode.MaxLength = 4
        Me.tbxCode.Name = "tbxCode"
        Me.tbxCode.ReadOnly = True
        Me.tbxCode.Size = New System.Drawing.Size(137, 28)
        Me.tbxCode.TabIndex = 10
        Me.tbxCode.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 19)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "コード"
        '
        'chkUse
        '
        Me.chkUse.AutoSize = True
        Me.chkUse.Checked = True
        Me.chkUse.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUse.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.chkUse.Location = New System.Drawing.Point(119, 233)
        Me.chkUse.Name = "chkUse"
        Me.chkUse.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkUse.Size = New System.Drawing.Size(15, 14)
        Me.chkUse.TabIndex = 60
        Me.chkUse.UseVisualStyleBackColor = True
        '
        'cmbAuthority
        '
        Me.cmbAuthority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAuthority.Font = New System.Drawing.Font("MS UI Gothic", 15.75!)
        Me.cmbAuthority.FormattingEnabled = True
        Me.cmbAuthority.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbAuthority.Location = New System.Drawing.Point(119, 182)
        Me.cmbAuthority.Name = "cmbAuthority"
        Me.cmbAuthority.Size = New System.Drawing.Size(46, 29)
        Me.cmbAuthority.TabIndex = 50
        '
        'lblUse
        '
        Me.lblUse.AutoSize = True
        Me.lblUse.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUse.Location = New System.Drawing.Point(22, 228)
        Me.lblUse.Name = "lblUse"
        Me.lblUse.Size = New System.Drawing.Size(85, 19)
        Me.lblUse.TabIndex = 4
        Me.lblUse.Text = "使用可否"
        '
        'lblAuthority
        '
        Me.lblAuthority.AutoSize = True
        Me.lblAuthority.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAuthority.Location = New System.Drawing.Point(22, 187)
        Me.lblAuthority.Name = "lblAuthority"
        Me.lblAuthority.Size = New System.Drawing.Size(47, 19)
        Me.lblAuthority.TabIndex = 4
        Me.lblAuthority.Text = "権限"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(22, 146)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(84, 19)
        Me.lblPassword.TabIndex = 4
        Me.lblPassword.Text = "パスワード"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.Location = New System.Drawing.Point(22, 103)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(47, 19)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "名称"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode.Location = New System.Drawing.Point(22, 59)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(26, 19)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = "ID"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Image = My.Resources.Resources.BtnIcon_Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(644, 368)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 40)
        Me.btnSave.TabIndex = 80
        Me.btnSave.Text = " 保  存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = My.Resources.Resources.BtnIcon_ToBack
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(12, 368)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 90
        Me.btnBack.Text = "閉じる"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'gccValidateMin4Len
        '
        focusProcess1.PreventFocusLeave = True
        Me.gccValidateMin4Len.DefaultValidateActions.AddRange(New GrapeCity.Win.Editors.ValidateAction() {gcBalloonTipNotify1, focusProcess1})
        textLength1.InvalidMessage = "4文字以上入力してください。"
        textLength1.MinimumLength = 4
        Me.gccValidateMin4Len.DefaultValidateItems.AddRange(New Object() {textLength1})
        '
        'DY9021
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(754, 418)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.pnlInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DY9021"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DY9021"
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        CType(Me.gccTbxName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxPassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents lblAuthority As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents chkUse As System.Windows.Forms.CheckBox
    Friend WithEvents cmbAuthority As System.Windows.Forms.ComboBox
    Friend WithEvents lblUse As System.Windows.Forms.Label
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents gccValidateMin4Len As GrapeCity.Win.Editors.GcCommonValidator
    Friend WithEvents tbxCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gccTbxPassword As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccTbxId As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccTbxBiko As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccLblBikoCnt As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents lblBiko As System.Windows.Forms.Label
    Friend WithEvents gccTbxName As GrapeCity.Win.Editors.GcTextBox
End Class
