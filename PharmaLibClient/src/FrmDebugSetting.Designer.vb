<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDebugSetting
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
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccCmbServerUrl = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lblServerSetting = New System.Windows.Forms.Label()
        Me.lblServerUrl = New System.Windows.Forms.Label()
        Me.gccBtnOk = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnClose = New GrapeCity.Win.Buttons.GcButton()
        Me.dgvVarInfo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gccChkShisetuOnlyMode = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.lblVariableInfo = New System.Windows.Forms.Label()
        Me.gccChkServerUrlEdit = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gccChkSrvResErr = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.gccBtnThrowExcep = New GrapeCity.Win.Buttons.GcButton()
        CType(Me.gccCmbServerUrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvVarInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccCmbServerUrl
        '
        Me.gccCmbServerUrl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.gccCmbServerUrl.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccCmbServerUrl.ListHeaderPane.Height = 23
        Me.gccCmbServerUrl.Location = New System.Drawing.Point(128, 54)
        Me.gccCmbServerUrl.Name = "gccCmbServerUrl"
        Me.GcShortcut1.SetShortcuts(Me.gccCmbServerUrl, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccCmbServerUrl, Me.gccCmbServerUrl}, New String() {"ShortcutClear", "ApplyRecommendedValue"}))
        Me.gccCmbServerUrl.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.gccCmbServerUrl.Size = New System.Drawing.Size(758, 30)
        Me.gccCmbServerUrl.TabIndex = 9
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'lblServerSetting
        '
        Me.lblServerSetting.AutoSize = True
        Me.lblServerSetting.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblServerSetting.Location = New System.Drawing.Point(14, 37)
        Me.lblServerSetting.Name = "lblServerSetting"
        Me.lblServerSetting.Size = New System.Drawing.Size(93, 16)
        Me.lblServerSetting.TabIndex = 2
        Me.lblServerSetting.Text = "サーバー設定"
        '
        'lblServerUrl
        '
        Me.lblServerUrl.AutoSize = True
        Me.lblServerUrl.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblServerUrl.Location = New System.Drawing.Point(43, 62)
        Me.lblServerUrl.Name = "lblServerUrl"
        Me.lblServerUrl.Size = New System.Drawing.Size(79, 15)
        Me.lblServerUrl.TabIndex = 2
        Me.lblServerUrl.Text = "接続先URL"
        '
        'gccBtnOk
        '
        Me.gccBtnOk.Location = New System.Drawing.Point(837, 190)
        Me.gccBtnOk.Name = "gccBtnOk"
        Me.gccBtnOk.Size = New System.Drawing.Size(75, 23)
        Me.gccBtnOk.TabIndex = 5
        Me.gccBtnOk.Text = "OK"
        Me.gccBtnOk.UseVisualStyleBackColor = True
        '
        'gccBtnClose
        '
        Me.gccBtnClose.Location = New System.Drawing.Point(756, 190)
        Me.gccBtnClose.Name = "gccBtnClose"
        Me.gccBtnClose.Size = New System.Drawing.Size(75, 23)
        Me.gccBtnClose.TabIndex = 3
        Me.gccBtnClose.Text = "キャンセル"
        Me.gccBtnClose.UseVisualStyleBackColor = True
        '
        'dgvVarInfo
        '
        Me.dgvVarInfo.AllowUserToAddRows = False
        Me.dgvVarInfo.AllowUserToDeleteRows = False
        Me.dgvVarInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVarInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Value})
        Me.dgvVarInfo.Location = New System.Drawing.Point(15, 251)
        Me.dgvVarInfo.Name = "dgvVarInfo"
        Me.dgvVarInfo.ReadOnly = True
        Me.dgvVarInfo.RowHeadersVisible = False
        Me.dgvVarInfo.RowTemplate.Height = 21
        Me.dgvVarInfo.Size = New System.Drawing.Size(903, 131)
        Me.dgvVarInfo.TabIndex = 7
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "キー"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'Value
        '
        Me.Value.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Value.HeaderText = "値"
        Me.Value.Name = "Value"
        Me.Value.ReadOnly = True
        Me.Value.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'gccChkShisetuOnlyMode
        '
        Me.gccChkShisetuOnlyMode.AutoSize = True
        Me.gccChkShisetuOnlyMode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccChkShisetuOnlyMode.Location = New System.Drawing.Point(474, 18)
        Me.gccChkShisetuOnlyMode.Name = "gccChkShisetuOnlyMode"
        Me.gccChkShisetuOnlyMode.Size = New System.Drawing.Size(140, 18)
        Me.gccChkShisetuOnlyMode.TabIndex = 8
        Me.gccChkShisetuOnlyMode.Text = "ShisetuOnlyMode"
        Me.gccChkShisetuOnlyMode.UseVisualStyleBackColor = True
        '
        'lblVariableInfo
        '
        Me.lblVariableInfo.AutoSize = True
        Me.lblVariableInfo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVariableInfo.Location = New System.Drawing.Point(12, 232)
        Me.lblVariableInfo.Name = "lblVariableInfo"
        Me.lblVariableInfo.Size = New System.Drawing.Size(72, 16)
        Me.lblVariableInfo.TabIndex = 2
        Me.lblVariableInfo.Text = "変数情報"
        '
        'gccChkServerUrlEdit
        '
        Me.gccChkServerUrlEdit.AutoSize = True
        Me.gccChkServerUrlEdit.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccChkServerUrlEdit.Location = New System.Drawing.Point(800, 30)
        Me.gccChkServerUrlEdit.Name = "gccChkServerUrlEdit"
        Me.gccChkServerUrlEdit.Size = New System.Drawing.Size(86, 18)
        Me.gccChkServerUrlEdit.TabIndex = 8
        Me.gccChkServerUrlEdit.Text = "URL編集"
        Me.gccChkServerUrlEdit.UseVisualStyleBackColor = True
        '
        'gccChkSrvResErr
        '
        Me.gccChkSrvResErr.AutoSize = True
        Me.gccChkSrvResErr.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccChkSrvResErr.Location = New System.Drawing.Point(19, 18)
        Me.gccChkSrvResErr.Name = "gccChkSrvResErr"
        Me.gccChkSrvResErr.Size = New System.Drawing.Size(407, 33)
        Me.gccChkSrvResErr.TabIndex = 8
        Me.gccChkSrvResErr.Text = "サーバのレスポンスが正常値でも失敗とみなし、例外を発生させる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※例外発生後、表示" & _
    "中のFormが正しくを閉じられるかのテスト用"
        Me.gccChkSrvResErr.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Thistle
        Me.GroupBox2.Controls.Add(Me.lblServerSetting)
        Me.GroupBox2.Controls.Add(Me.gccCmbServerUrl)
        Me.GroupBox2.Controls.Add(Me.lblServerUrl)
        Me.GroupBox2.Controls.Add(Me.gccChkServerUrlEdit)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(908, 120)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "終了後も設定が保持されるもの"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GroupBox3.Controls.Add(Me.gccChkShisetuOnlyMode)
        Me.GroupBox3.Controls.Add(Me.gccChkSrvResErr)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 150)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(724, 63)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "終了後、設定がリセットされるもの"
        '
        'gccBtnThrowExcep
        '
        Me.gccBtnThrowExcep.Location = New System.Drawing.Point(756, 138)
        Me.gccBtnThrowExcep.Name = "gccBtnThrowExcep"
        Me.gccBtnThrowExcep.Size = New System.Drawing.Size(155, 41)
        Me.gccBtnThrowExcep.TabIndex = 5
        Me.gccBtnThrowExcep.Text = "例外をスローさせる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※例外ダイアログのテスト用"
        Me.gccBtnThrowExcep.UseVisualStyleBackColor = True
        '
        'FrmDebugSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(938, 396)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.dgvVarInfo)
        Me.Controls.Add(Me.gccBtnClose)
        Me.Controls.Add(Me.gccBtnThrowExcep)
        Me.Controls.Add(Me.gccBtnOk)
        Me.Controls.Add(Me.lblVariableInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmDebugSetting"
        Me.Text = "設定(デバッグ用)"
        CType(Me.gccCmbServerUrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvVarInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents lblServerSetting As System.Windows.Forms.Label
    Friend WithEvents lblServerUrl As System.Windows.Forms.Label
    Friend WithEvents gccBtnOk As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnClose As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents dgvVarInfo As System.Windows.Forms.DataGridView
    Friend WithEvents gccChkShisetuOnlyMode As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gccCmbServerUrl As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblVariableInfo As System.Windows.Forms.Label
    Friend WithEvents gccChkServerUrlEdit As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents gccChkSrvResErr As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents gccBtnThrowExcep As GrapeCity.Win.Buttons.GcButton
End Class
