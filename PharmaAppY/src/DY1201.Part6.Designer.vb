Imports GrapeCity.Win.Editors
Partial Class DY1201
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DY1201))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvYakujo.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvYakujo.Location = New System.Drawing.Point(678, 31)
        Me.dgvYakujo.MultiSelect = False
        Me.dgvYakujo.Name = "dgvYakujo"
        Me.dgvYakujo.ReadOnly = True
        Me.dgvYakujo.RowHeadersVisible = False
        Me.dgvYakujo.RowTemplate.Height = 21
        Me.dgvYakujo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvYakujo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvYakujo.Size = New System.Drawing.Size(383, 132)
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
        'colYakujouNo
        '
        Me.colYakujouNo.DataPropertyName = "処方コード"
        Me.colYakujouNo.HeaderText = "薬情書番号"
        Me.colYakujouNo.MaxInputLength = 20
        Me.colYakujouNo.Name = "colYakujouNo"
        Me.colYakujouNo.ReadOnly = True
        Me.colYakujouNo.Width = 115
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
        Me.col処方日.DataPropertyName = "処方日"
        Me.col処方日.HeaderText = "処方日"
        Me.col処方日.Name = "col処方日"
        Me.col処方日.ReadOnly = True
        Me.col処方日.Width = 140
        '
        'col処方日数
        '
        Me.col処方日数.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col処方日数.DataPropertyName = "日数"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col処方日数.DefaultCellStyle = DataGridViewCellStyle2
        Me.col処方日数.HeaderText = "処方日数"
        Me.col処方日数.Name = "col処方日数"
        Me.col処方日数.ReadOnly = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(671, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 15)
        Me.Label14.TabIndex = 1367
        Me.Label14.Text = "有効薬情一覧"
        '
        'btnYakujoAdd
        '
        Me.btnYakujoAdd.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakujoAdd.Image = CType(resources.GetObject("btnYakujoAdd.Image"), System.Drawing.Image)
        Me.btnYakujoAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYakujoAdd.Location = New System.Drawing.Point(725, 621)
        Me.btnYakujoAdd.Name = "btnYakujoAdd"
        Me.btnYakujoAdd.Size = New System.Drawing.Size(95, 40)
        Me.btnYakujoAdd.TabIndex = 211
        Me.btnYakujoAdd.Text = " 新  規"
        Me.btnYakujoAdd.UseVisualStyleBackColor = True
        '
        'btnYakujoDelete
        '
        Me.btnYakujoDelete.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakujoDelete.Image = CType(resources.GetObject("btnYakujoDelete.Image"), System.Drawing.Image)
        Me.btnYakujoDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYakujoDelete.Location = New System.Drawing.Point(842, 621)
        Me.btnYakujoDelete.Name = "btnYakujoDelete"
        Me.btnYakujoDelete.Size = New System.Drawing.Size(96, 40)
        Me.btnYakujoDelete.TabIndex = 212
        Me.btnYakujoDelete.Text = " 削  除"
        Me.btnYakujoDelete.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(14, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 1371
        Me.Label15.Text = "患者情報"
        '
        'UscKanjaInfo1
        '
        Me.UscKanjaInfo1.BackColor = System.Drawing.Color.Bisque
        Me.UscKanjaInfo1.Location = New System.Drawing.Point(16, 37)
        Me.UscKanjaInfo1.Name = "UscKanjaInfo1"
        Me.UscKanjaInfo1.Size = New System.Drawing.Size(377, 89)
        Me.UscKanjaInfo1.TabIndex = 1372
        '
        'btnKanjaSel
        '
        Me.btnKanjaSel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKanjaSel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnKanjaSel.Location = New System.Drawing.Point(951, -1)
        Me.btnKanjaSel.Name = "btnKanjaSel"
        Me.btnKanjaSel.Size = New System.Drawing.Size(111, 31)
        Me.btnKanjaSel.TabIndex = 10
        Me.btnKanjaSel.Text = "患者選択"
        Me.btnKanjaSel.UseVisualStyleBackColor = True
        Me.btnKanjaSel.Visible = False
        '
        'GcChkCopy
        '
        Me.GcChkCopy.AutoSize = True
        Me.GcChkCopy.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcChkCopy.Location = New System.Drawing.Point(498, 631)
        Me.GcChkCopy.Name = "GcChkCopy"
        Me.GcChkCopy.Size = New System.Drawing.Size(221, 19)
        Me.GcChkCopy.TabIndex = 210
        Me.GcChkCopy.Text = "新規時にこの薬情をコピーする"
        Me.GcChkCopy.UseVisualStyleBackColor = False
        '
        'lblTaisyoDate
        '
        Me.lblTaisyoDate.AutoSize = True
        Me.lblTaisyoDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblTaisyoDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaisyoDate.Location = New System.Drawing.Point(162, 18)
        Me.lblTaisyoDate.Name = "lblTaisyoDate"
        Me.lblTaisyoDate.Size = New System.Drawing.Size(52, 15)
        Me.lblTaisyoDate.TabIndex = 1379
        Me.lblTaisyoDate.Text = "対象日"
        '
        'lblWrnSub1
        '
        Me.lblWrnSub1.AutoSize = True
        Me.lblWrnSub1.BackColor = System.Drawing.Color.Silver
        Me.lblWrnSub1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWrnSub1.ForeColor = System.Drawing.Color.Red
        Me.lblWrnSub1.Location = New System.Drawing.Point(210, 360)
        Me.lblWrnSub1.Name = "lblWrnSub1"
        Me.lblWrnSub1.Size = New System.Drawing.Size(284, 24)
        Me.lblWrnSub1.TabIndex = 1381
        Me.lblWrnSub1.Text = "服薬終了日を過ぎています。"
        Me.lblWrnSub1.Visible = False
        '
        'chkTeiki01
        '
        Me.chkTeiki01.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki01.AutoSize = True
        Me.chkTeiki01.Location = New System.Drawing.Point(110, 44)
        Me.chkTeiki01.Name = "chkTeiki01"
        Me.chkTeiki01.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki01.TabIndex = 121
        Me.chkTeiki01.UseVisualStyleBackColor = True
        '
        'chkTeiki11
        '
        Me.chkTeiki11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki11.AutoSize = True
        Me.chkTeiki11.Location = New System.Drawing.Point(184, 79)
        Me.chkTeiki11.Name = "chkTeiki11"
        Me.chkTeiki11.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki11.TabIndex = 131
        Me.chkTeiki11.UseVisualStyleBackColor = True
        '
        'chkTeiki12
        '
        Me.chkTeiki12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki12.AutoSize = True
        Me.chkTeiki12.Location = New System.Drawing.Point(258, 79)
        Me.chkTeiki12.Name = "chkTeiki12"
        Me.chkTeiki12.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki12.TabIndex = 171
        Me.chkTeiki12.UseVisualStyleBackColor = True
        '
        'chkTeiki13
        '
        Me.chkTeiki13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki13.AutoSize = True
        Me.chkTeiki13.Location = New System.Drawing.Point(332, 79)
        Me.chkTeiki13.Name = "chkTeiki13"
        Me.chkTeiki13.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki13.TabIndex = 172
        Me.chkTeiki13.UseVisualStyleBackColor = True
        '
        'chkTeiki14
        '
        Me.chkTeiki14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki14.AutoSize = True
        Me.chkTeiki14.Location = New System.Drawing.Point(406, 79)
        Me.chkTeiki14.Name = "chkTeiki14"
        Me.chkTeiki14.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki14.TabIndex = 173
        Me.chkTeiki14.UseVisualStyleBackColor = True
        '
        'chkTeiki15
        '
        Me.chkTeiki15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki15.AutoSize = True
        Me.chkTeiki15.Location = New System.Drawing.Point(480, 79)
        Me.chkTeiki15.Name = "chkTeiki15"
        Me.chkTeiki15.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki15.TabIndex = 174
        Me.chkTeiki15.UseVisualStyleBackColor = True
        '
        'chkTeiki16
        '
        Me.chkTeiki16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki16.AutoSize = True
        Me.chkTeiki16.Location = New System.Drawing.Point(554, 79)
        Me.chkTeiki16.Name = "chkTeiki16"
        Me.chkTeiki16.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki16.TabIndex = 175
        Me.chkTeiki16.UseVisualStyleBackColor = True
        '
        'chkTeiki21
        '
        Me.chkTeiki21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki21.AutoSize = True
        Me.chkTeiki21.Location = New System.Drawing.Point(184, 113)
        Me.chkTeiki21.Name = "chkTeiki21"
        Me.chkTeiki21.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki21.TabIndex = 141
        Me.chkTeiki21.UseVisualStyleBackColor = True
        '
        'chkTeiki22
        '
        Me.chkTeiki22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki22.AutoSize = True
        Me.chkTeiki22.Location = New System.Drawing.Point(258, 113)
        Me.chkTeiki22.Name = "chkTeiki22"
        Me.chkTeiki22.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki22.TabIndex = 142
        Me.chkTeiki22.UseVisualStyleBackColor = True
        '
        'chkTeiki23
        '
        Me.chkTeiki23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki23.AutoSize = True
        Me.chkTeiki23.Location = New System.Drawing.Point(332, 113)
        Me.chkTeiki23.Name = "chkTeiki23"
        Me.chkTeiki23.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki23.TabIndex = 143
        Me.chkTeiki23.UseVisualStyleBackColor = True
        '
        'chkTeiki24
        '
        Me.chkTeiki24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki24.AutoSize = True
        Me.chkTeiki24.Location = New System.Drawing.Point(406, 113)
        Me.chkTeiki24.Name = "chkTeiki24"
        Me.chkTeiki24.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki24.TabIndex = 144
        Me.chkTeiki24.UseVisualStyleBackColor = True
        '
        'chkTeiki25
        '
        Me.chkTeiki25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki25.AutoSize = True
        Me.chkTeiki25.Location = New System.Drawing.Point(480, 113)
        Me.chkTeiki25.Name = "chkTeiki25"
        Me.chkTeiki25.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki25.TabIndex = 145
        Me.chkTeiki25.UseVisualStyleBackColor = True
        '
        'chkTeiki26
        '
        Me.chkTeiki26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki26.AutoSize = True
        Me.chkTeiki26.Location = New System.Drawing.Point(554, 113)
        Me.chkTeiki26.Name = "chkTeiki26"
        Me.chkTeiki26.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki26.TabIndex = 146
        Me.chkTeiki26.UseVisualStyleBackColor = True
        '
        'chkTeiki31
        '
        Me.chkTeiki31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki31.AutoSize = True
        Me.chkTeiki31.Location = New System.Drawing.Point(184, 148)
        Me.chkTeiki31.Name = "chkTeiki31"
        Me.chkTeiki31.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki31.TabIndex = 151
        Me.chkTeiki31.UseVisualStyleBackColor = True
        '
        'chkTeiki32
        '
        Me.chkTeiki32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki32.AutoSize = True
        Me.chkTeiki32.Location = New System.Drawing.Point(258, 148)
        Me.chkTeiki32.Name = "chkTeiki32"
        Me.chkTeiki32.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki32.TabIndex = 152
        Me.chkTeiki32.UseVisualStyleBackColor = True
        '
        'chkTeiki33
        '
        Me.chkTeiki33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki33.AutoSize = True
        Me.chkTeiki33.Location = New System.Drawing.Point(332, 148)
        Me.chkTeiki33.Name = "chkTeiki33"
        Me.chkTeiki33.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki33.TabIndex = 153
        Me.chkTeiki33.UseVisualStyleBackColor = True
        '
        'chkTeiki34
        '
        Me.chkTeiki34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki34.AutoSize = True
        Me.chkTeiki34.Location = New System.Drawing.Point(406, 148)
        Me.chkTeiki34.Name = "chkTeiki34"
        Me.chkTeiki34.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki34.TabIndex = 154
        Me.chkTeiki34.UseVisualStyleBackColor = True
        '
        'chkTeiki35
        '
        Me.chkTeiki35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki35.AutoSize = True
        Me.chkTeiki35.Location = New System.Drawing.Point(480, 148)
        Me.chkTeiki35.Name = "chkTeiki35"
        Me.chkTeiki35.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki35.TabIndex = 155
        Me.chkTeiki35.UseVisualStyleBackColor = True
        '
        'chkTeiki36
        '
        Me.chkTeiki36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki36.AutoSize = True
        Me.chkTeiki36.Location = New System.Drawing.Point(554, 148)
        Me.chkTeiki36.Name = "chkTeiki36"
        Me.chkTeiki36.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki36.TabIndex = 156
        Me.chkTeiki36.UseVisualStyleBackColor = True
        '
        'chkTeiki41
        '
        Me.chkTeiki41.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki41.AutoSize = True
        Me.chkTeiki41.Location = New System.Drawing.Point(110, 182)
        Me.chkTeiki41.Name = "chkTeiki41"
        Me.chkTeiki41.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki41.TabIndex = 161
        Me.chkTeiki41.UseVisualStyleBackColor = True
        '
        'chkTeiki99
        '
        Me.chkTeiki99.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki99.AutoSize = True
        Me.chkTeiki99.Location = New System.Drawing.Point(110, 217)
        Me.chkTeiki99.Name = "chkTeiki99"
        Me.chkTeiki99.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki99.TabIndex = 171
        Me.chkTeiki99.UseVisualStyleBackColor = True
        '
        'DY1201
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1084, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblWrnSub1)
        Me.Controls.Add(Me.GdtTaisyoDate)
        Me.Controls.Add(Me.lblTaisyoDate)
        Me.Controls.Add(Me.GcChkCopy)
        Me.Controls.Add(Me.btnKanjaSel)
        Me.Controls.Add(Me.UscKanjaInfo1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnYakujoAdd)
        Me.Controls.Add(Me.btnYakujoDelete)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.dgvYakujo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblYakujousyoNo)
        Me.Controls.Add(Me.GcChkSub3)
        Me.Controls.Add(Me.PnlSub3)
        Me.Controls.Add(Me.GcChkSub2)
        Me.Controls.Add(Me.PnlSub2)
        Me.Controls.Add(Me.PnlSub1)
        Me.Controls.Add(Me.GcChkSub1)
        Me.Controls.Add(Me.GdtSyohouYukoEd)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GdtSyohou)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblTitleYakujousyo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbxTokkijiko)
        Me.Controls.Add(Me.tbxYakuzaishi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GdtSyohouHakko)
        Me.Controls.Add(Me.lblSyohou)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DY1201"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "処方薬時点情報入力"
        CType(Me.gccNumGVal01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGVal02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGVal03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGVal04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGVal05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGVal06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKaisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumZanNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaSNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSZanNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoZanNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSiyouEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtFukuSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSyohouHakko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtbNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTblGaiyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblGaiyo.ResumeLayout(False)
        Me.gccTblGaiyo.PerformLayout()
        CType(Me.GdtFukuEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSiyouSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSyohou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtYukoSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtYukoEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTblJiten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblJiten.ResumeLayout(False)
        Me.gccTblJiten.PerformLayout()
        CType(Me.GdtSyohouYukoEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSyunouS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtTaisyoDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSub1.ResumeLayout(False)
        Me.PnlSub1.PerformLayout()
        Me.pnlSyunoInfo.ResumeLayout(False)
        Me.pnlSyunoInfo.PerformLayout()
        Me.gbxFukuyo.ResumeLayout(False)
        Me.gbxFukuyo.PerformLayout()
        Me.pnlSyuno.ResumeLayout(False)
        Me.pnlSyuno.PerformLayout()
        CType(Me.GtbSyunoNissu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSub2.ResumeLayout(False)
        Me.PnlSub2.PerformLayout()
        Me.PnlSub3.ResumeLayout(False)
        Me.PnlSub3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvYakujo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
