<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DY1231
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DY1231))
        Me.dgvYakujo = New System.Windows.Forms.DataGridView()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.薬情書番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRowNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.選2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col処方日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col処方日数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        CType(Me.dgvYakujo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvYakujo
        '
        Me.dgvYakujo.AllowUserToAddRows = False
        Me.dgvYakujo.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvYakujo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvYakujo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvYakujo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvYakujo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNo, Me.薬情書番号, Me.colRowNo, Me.選2, Me.col処方日, Me.col処方日数})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvYakujo.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvYakujo.Location = New System.Drawing.Point(8, 42)
        Me.dgvYakujo.Name = "dgvYakujo"
        Me.dgvYakujo.ReadOnly = True
        Me.dgvYakujo.RowHeadersVisible = False
        Me.dgvYakujo.RowTemplate.Height = 21
        Me.dgvYakujo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvYakujo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvYakujo.Size = New System.Drawing.Size(418, 134)
        Me.dgvYakujo.TabIndex = 11
        '
        'colNo
        '
        Me.colNo.DataPropertyName = "No"
        Me.colNo.HeaderText = "No"
        Me.colNo.Name = "colNo"
        Me.colNo.ReadOnly = True
        Me.colNo.Width = 30
        '
        '薬情書番号
        '
        Me.薬情書番号.DataPropertyName = "SyohouCD"
        Me.薬情書番号.HeaderText = "薬情書番号"
        Me.薬情書番号.MaxInputLength = 20
        Me.薬情書番号.Name = "薬情書番号"
        Me.薬情書番号.ReadOnly = True
        Me.薬情書番号.Width = 115
        '
        'colRowNo
        '
        Me.colRowNo.DataPropertyName = "RowNo"
        Me.colRowNo.HeaderText = "RowNo"
        Me.colRowNo.Name = "colRowNo"
        Me.colRowNo.ReadOnly = True
        Me.colRowNo.Visible = False
        '
        '選2
        '
        Me.選2.HeaderText = "選"
        Me.選2.Name = "選2"
        Me.選2.ReadOnly = True
        Me.選2.Visible = False
        Me.選2.Width = 50
        '
        'col処方日
        '
        Me.col処方日.DataPropertyName = "DispSyunoDate"
        Me.col処方日.HeaderText = "収納日"
        Me.col処方日.Name = "col処方日"
        Me.col処方日.ReadOnly = True
        Me.col処方日.Width = 160
        '
        'col処方日数
        '
        Me.col処方日数.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col処方日数.DataPropertyName = "SyunoNissu"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col処方日数.DefaultCellStyle = DataGridViewCellStyle7
        Me.col処方日数.HeaderText = "収納日数"
        Me.col処方日数.Name = "col処方日数"
        Me.col処方日数.ReadOnly = True
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(5, 182)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 211
        Me.btnBack.Text = " 閉じる"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(130, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(161, 19)
        Me.lblTitle.TabIndex = 1207
        Me.lblTitle.Text = "定期薬収納日一覧"
        '
        'DY1231
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(435, 229)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.dgvYakujo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DY1231"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "定期薬収納日一覧"
        CType(Me.dgvYakujo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvYakujo As System.Windows.Forms.DataGridView
    Public WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 薬情書番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRowNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 選2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col処方日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col処方日数 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
