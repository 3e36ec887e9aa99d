<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpdater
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
        Me.lblNewVer = New System.Windows.Forms.Label()
        Me.lblNewUpdateDate = New System.Windows.Forms.Label()
        Me.lblNewUpateDateCaption = New System.Windows.Forms.Label()
        Me.lblNewDescription = New System.Windows.Forms.Label()
        Me.lblNewVerCaption = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.btnStartForDebug = New System.Windows.Forms.Button()
        Me.lblOldVerCaption = New System.Windows.Forms.Label()
        Me.lblOldVer = New System.Windows.Forms.Label()
        Me.gccTbxNewDescription = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        CType(Me.gccTbxNewDescription,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'lblNewVer
        '
        Me.lblNewVer.AutoSize = true
        Me.lblNewVer.Location = New System.Drawing.Point(79, 80)
        Me.lblNewVer.Name = "lblNewVer"
        Me.lblNewVer.Size = New System.Drawing.Size(49, 12)
        Me.lblNewVer.TabIndex = 8
        Me.lblNewVer.Text = "Ver x.x.x"
        '
        'lblNewUpdateDate
        '
        Me.lblNewUpdateDate.AutoSize = true
        Me.lblNewUpdateDate.Location = New System.Drawing.Point(78, 60)
        Me.lblNewUpdateDate.Name = "lblNewUpdateDate"
        Me.lblNewUpdateDate.Size = New System.Drawing.Size(65, 12)
        Me.lblNewUpdateDate.TabIndex = 9
        Me.lblNewUpdateDate.Text = "2018/xx/xx"
        '
        'lblNewUpateDateCaption
        '
        Me.lblNewUpateDateCaption.AutoSize = true
        Me.lblNewUpateDateCaption.Location = New System.Drawing.Point(19, 60)
        Me.lblNewUpateDateCaption.Name = "lblNewUpateDateCaption"
        Me.lblNewUpateDateCaption.Size = New System.Drawing.Size(47, 12)
        Me.lblNewUpateDateCaption.TabIndex = 10
        Me.lblNewUpateDateCaption.Text = "更新日："
        '
        'lblNewDescription
        '
        Me.lblNewDescription.AutoSize = true
        Me.lblNewDescription.Location = New System.Drawing.Point(18, 100)
        Me.lblNewDescription.Name = "lblNewDescription"
        Me.lblNewDescription.Size = New System.Drawing.Size(59, 12)
        Me.lblNewDescription.TabIndex = 11
        Me.lblNewDescription.Text = "更新内容："
        '
        'lblNewVerCaption
        '
        Me.lblNewVerCaption.AutoSize = true
        Me.lblNewVerCaption.Location = New System.Drawing.Point(19, 80)
        Me.lblNewVerCaption.Name = "lblNewVerCaption"
        Me.lblNewVerCaption.Size = New System.Drawing.Size(56, 12)
        Me.lblNewVerCaption.TabIndex = 12
        Me.lblNewVerCaption.Text = "バージョン："
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(490, 327)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "起動しない"
        Me.btnExit.UseVisualStyleBackColor = true
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(408, 327)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 6
        Me.btnUpdate.Text = "アップデート"
        Me.btnUpdate.UseVisualStyleBackColor = true
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.lblMessage.Location = New System.Drawing.Point(1, 3)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(585, 57)
        Me.lblMessage.TabIndex = 13
        Me.lblMessage.Text = "新しいバージョンのファーマボードが存在します。"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"アップデート後にご使用になれます。"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnStartForDebug
        '
        Me.btnStartForDebug.Location = New System.Drawing.Point(379, 69)
        Me.btnStartForDebug.Name = "btnStartForDebug"
        Me.btnStartForDebug.Size = New System.Drawing.Size(187, 23)
        Me.btnStartForDebug.TabIndex = 14
        Me.btnStartForDebug.Text = "アップデートせずに起動（Debug用）"
        Me.btnStartForDebug.UseVisualStyleBackColor = true
        Me.btnStartForDebug.Visible = false
        '
        'lblOldVerCaption
        '
        Me.lblOldVerCaption.AutoSize = true
        Me.lblOldVerCaption.Location = New System.Drawing.Point(447, 100)
        Me.lblOldVerCaption.Name = "lblOldVerCaption"
        Me.lblOldVerCaption.Size = New System.Drawing.Size(68, 12)
        Me.lblOldVerCaption.TabIndex = 12
        Me.lblOldVerCaption.Text = "現バージョン："
        '
        'lblOldVer
        '
        Me.lblOldVer.AutoSize = true
        Me.lblOldVer.Location = New System.Drawing.Point(516, 100)
        Me.lblOldVer.Name = "lblOldVer"
        Me.lblOldVer.Size = New System.Drawing.Size(49, 12)
        Me.lblOldVer.TabIndex = 8
        Me.lblOldVer.Text = "Ver x.x.x"
        '
        'gccTbxNewDescription
        '
        Me.gccTbxNewDescription.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.gccTbxNewDescription.HighlightText = true
        Me.gccTbxNewDescription.Location = New System.Drawing.Point(15, 115)
        Me.gccTbxNewDescription.Multiline = true
        Me.gccTbxNewDescription.Name = "gccTbxNewDescription"
        Me.gccTbxNewDescription.ReadOnly = true
        Me.gccTbxNewDescription.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccTbxNewDescription, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.gccTbxNewDescription}, New String() {"ShortcutClear"}))
        Me.gccTbxNewDescription.Size = New System.Drawing.Size(550, 200)
        Me.gccTbxNewDescription.TabIndex = 16
        '
        'FrmUpdater
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.ControlBox = false
        Me.Controls.Add(Me.gccTbxNewDescription)
        Me.Controls.Add(Me.btnStartForDebug)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lblOldVer)
        Me.Controls.Add(Me.lblNewVer)
        Me.Controls.Add(Me.lblNewUpdateDate)
        Me.Controls.Add(Me.lblNewUpateDateCaption)
        Me.Controls.Add(Me.lblOldVerCaption)
        Me.Controls.Add(Me.lblNewDescription)
        Me.Controls.Add(Me.lblNewVerCaption)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnUpdate)
        Me.Name = "FrmUpdater"
        Me.Text = "ファーマボードのアップデート"
        CType(Me.gccTbxNewDescription,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents lblNewVer As System.Windows.Forms.Label
    Friend WithEvents lblNewUpdateDate As System.Windows.Forms.Label
    Friend WithEvents lblNewUpateDateCaption As System.Windows.Forms.Label
    Friend WithEvents lblNewDescription As System.Windows.Forms.Label
    Friend WithEvents lblNewVerCaption As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnStartForDebug As System.Windows.Forms.Button
    Friend WithEvents lblOldVerCaption As System.Windows.Forms.Label
    Friend WithEvents lblOldVer As System.Windows.Forms.Label
    Friend WithEvents gccTbxNewDescription As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
End Class
