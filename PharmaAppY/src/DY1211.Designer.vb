<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DY1211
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DY1211))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnCommit = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.pnlIchiran = New System.Windows.Forms.Panel()
        Me.dgvKanja = New System.Windows.Forms.DataGridView()
        Me.gccTbxShisetsuName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.gccTbxKanjaName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.colDgvKanjaSistuCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDgvKanjaRiyouCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDgvKanjaSistuNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDgvKanjaRiyouNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlIchiran.SuspendLayout()
        CType(Me.dgvKanja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxShisetsuName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxKanjaName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(309, 2)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(94, 21)
        Me.lblTitle.TabIndex = 1208
        Me.lblTitle.Text = "患者選択"
        '
        'btnCommit
        '
        Me.btnCommit.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCommit.Image = CType(resources.GetObject("btnCommit.Image"), System.Drawing.Image)
        Me.btnCommit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCommit.Location = New System.Drawing.Point(635, 235)
        Me.btnCommit.Name = "btnCommit"
        Me.btnCommit.Size = New System.Drawing.Size(96, 40)
        Me.btnCommit.TabIndex = 1211
        Me.btnCommit.Text = " 決  定"
        Me.btnCommit.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(3, 235)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 1210
        Me.btnBack.Text = "閉じる"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'pnlIchiran
        '
        Me.pnlIchiran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlIchiran.Controls.Add(Me.dgvKanja)
        Me.pnlIchiran.Controls.Add(Me.gccTbxShisetsuName)
        Me.pnlIchiran.Controls.Add(Me.Label2)
        Me.pnlIchiran.Controls.Add(Me.btnSearch)
        Me.pnlIchiran.Controls.Add(Me.gccTbxKanjaName)
        Me.pnlIchiran.Controls.Add(Me.Label3)
        Me.pnlIchiran.Location = New System.Drawing.Point(3, 26)
        Me.pnlIchiran.Name = "pnlIchiran"
        Me.pnlIchiran.Size = New System.Drawing.Size(728, 203)
        Me.pnlIchiran.TabIndex = 1212
        '
        'dgvKanja
        '
        Me.dgvKanja.AllowUserToAddRows = False
        Me.dgvKanja.AllowUserToDeleteRows = False
        Me.dgvKanja.AllowUserToResizeRows = False
        Me.dgvKanja.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvKanja.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvKanja.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKanja.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDgvKanjaSistuCD, Me.colDgvKanjaRiyouCD, Me.colDgvKanjaSistuNm, Me.colDgvKanjaRiyouNm})
        Me.dgvKanja.Location = New System.Drawing.Point(340, 7)
        Me.dgvKanja.MultiSelect = False
        Me.dgvKanja.Name = "dgvKanja"
        Me.dgvKanja.ReadOnly = True
        Me.dgvKanja.RowHeadersVisible = False
        Me.dgvKanja.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvKanja.RowTemplate.Height = 21
        Me.dgvKanja.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvKanja.Size = New System.Drawing.Size(383, 174)
        Me.dgvKanja.TabIndex = 1213
        '
        'gccTbxShisetsuName
        '
        Me.gccTbxShisetsuName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxShisetsuName.HighlightText = True
        Me.gccTbxShisetsuName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxShisetsuName.Location = New System.Drawing.Point(9, 29)
        Me.gccTbxShisetsuName.MaxLength = 30
        Me.gccTbxShisetsuName.Name = "gccTbxShisetsuName"
        Me.gccTbxShisetsuName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxShisetsuName.Size = New System.Drawing.Size(201, 28)
        Me.gccTbxShisetsuName.TabIndex = 1292
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 19)
        Me.Label2.TabIndex = 1293
        Me.Label2.Text = "施設名"
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(229, 80)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(96, 40)
        Me.btnSearch.TabIndex = 30
        Me.btnSearch.Text = "検索 ⇒"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'gccTbxKanjaName
        '
        Me.gccTbxKanjaName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxKanjaName.HighlightText = True
        Me.gccTbxKanjaName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxKanjaName.Location = New System.Drawing.Point(9, 92)
        Me.gccTbxKanjaName.MaxLength = 30
        Me.gccTbxKanjaName.Name = "gccTbxKanjaName"
        Me.gccTbxKanjaName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxKanjaName.Size = New System.Drawing.Size(201, 28)
        Me.gccTbxKanjaName.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 19)
        Me.Label3.TabIndex = 1288
        Me.Label3.Text = "患者名"
        '
        'colDgvKanjaSistuCD
        '
        Me.colDgvKanjaSistuCD.HeaderText = "施設コード"
        Me.colDgvKanjaSistuCD.Name = "colDgvKanjaSistuCD"
        Me.colDgvKanjaSistuCD.ReadOnly = True
        Me.colDgvKanjaSistuCD.Visible = False
        Me.colDgvKanjaSistuCD.Width = 76
        '
        'colDgvKanjaRiyouCD
        '
        Me.colDgvKanjaRiyouCD.HeaderText = "利用者コード"
        Me.colDgvKanjaRiyouCD.Name = "colDgvKanjaRiyouCD"
        Me.colDgvKanjaRiyouCD.ReadOnly = True
        Me.colDgvKanjaRiyouCD.Visible = False
        Me.colDgvKanjaRiyouCD.Width = 91
        '
        'colDgvKanjaSistuNm
        '
        Me.colDgvKanjaSistuNm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.colDgvKanjaSistuNm.DefaultCellStyle = DataGridViewCellStyle2
        Me.colDgvKanjaSistuNm.HeaderText = "施設名"
        Me.colDgvKanjaSistuNm.Name = "colDgvKanjaSistuNm"
        Me.colDgvKanjaSistuNm.ReadOnly = True
        Me.colDgvKanjaSistuNm.Width = 250
        '
        'colDgvKanjaRiyouNm
        '
        Me.colDgvKanjaRiyouNm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.colDgvKanjaRiyouNm.DefaultCellStyle = DataGridViewCellStyle3
        Me.colDgvKanjaRiyouNm.HeaderText = "患者名"
        Me.colDgvKanjaRiyouNm.Name = "colDgvKanjaRiyouNm"
        Me.colDgvKanjaRiyouNm.ReadOnly = True
        '
        'DY1211
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(744, 281)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlIchiran)
        Me.Controls.Add(Me.btnCommit)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DY1211"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "患者選択"
        Me.pnlIchiran.ResumeLayout(False)
        Me.pnlIchiran.PerformLayout()
        CType(Me.dgvKanja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxShisetsuName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxKanjaName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Public WithEvents btnCommit As System.Windows.Forms.Button
    Public WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents pnlIchiran As System.Windows.Forms.Panel
    Friend WithEvents gccTbxShisetsuName As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents gccTbxKanjaName As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgvKanja As System.Windows.Forms.DataGridView
    Friend WithEvents colDgvKanjaSistuCD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDgvKanjaRiyouCD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDgvKanjaSistuNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDgvKanjaRiyouNm As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
