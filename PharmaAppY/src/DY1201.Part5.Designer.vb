Partial Class DY1201
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim GcBalloonTipNotify1 As GrapeCity.Win.Editors.GcBalloonTipNotify = New GrapeCity.Win.Editors.GcBalloonTipNotify()
        Dim FocusProcess1 As GrapeCity.Win.Editors.FocusProcess = New GrapeCity.Win.Editors.FocusProcess()
        Dim InvalidValue1 As GrapeCity.Win.Editors.GcDateValidator.InvalidValue = New GrapeCity.Win.Editors.GcDateValidator.InvalidValue()
        Dim DateEraField5 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField5 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField7 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField5 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField8 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField5 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField9 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField6 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField10 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField6 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField11 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField6 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField12 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField6 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField13 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim Thumb1 As GrapeCity.Win.Bars.Thumb = New GrapeCity.Win.Bars.Thumb()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gccTblJiten.Controls.Add(Me.chkTeiki99, 1, 7)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki41, 1, 6)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki36, 7, 5)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki35, 6, 5)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki34, 5, 5)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki33, 4, 5)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki32, 3, 5)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki31, 2, 5)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki26, 7, 4)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki25, 6, 4)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki24, 5, 4)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki23, 4, 4)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki22, 3, 4)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki21, 2, 4)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki16, 7, 3)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki15, 6, 3)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki14, 5, 3)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki13, 4, 3)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki12, 3, 3)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki11, 2, 3)
        Me.gccTblJiten.Controls.Add(Me.chkTeiki01, 1, 2)
        Me.gccTblJiten.Controls.Add(Me.GcLabel5, 7, 0)
        Me.gccTblJiten.Controls.Add(Me.GcLabel4, 6, 0)
        Me.gccTblJiten.Controls.Add(Me.GcLabel3, 5, 0)
        Me.gccTblJiten.Controls.Add(Me.GcLabel2, 4, 0)
        Me.gccTblJiten.Controls.Add(Me.GcLabel6, 3, 0)
        Me.gccTblJiten.Controls.Add(Me.GcLabel1, 2, 0)
        Me.gccTblJiten.Controls.Add(Me.gccLblColHead2, 1, 0)
        Me.gccTblJiten.Controls.Add(Me.gccLblRowTitle01, 0, 2)
        Me.gccTblJiten.Controls.Add(Me.gccLblRowTitle02, 0, 3)
        Me.gccTblJiten.Controls.Add(Me.gccLblRowTitle03, 0, 4)
        Me.gccTblJiten.Controls.Add(Me.gccLblRowTitle04, 0, 5)
        Me.gccTblJiten.Controls.Add(Me.gccLblRowTitle05, 0, 6)
        Me.gccTblJiten.Controls.Add(Me.gccLblRowTitle06, 0, 7)
        Me.gccTblJiten.Controls.Add(Me.gccLblColHead1, 0, 0)
        Me.gccTblJiten.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTblJiten.Location = New System.Drawing.Point(14, 171)
        Me.gccTblJiten.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblJiten.Name = "gccTblJiten"
        Me.gccTblJiten.Padding = New System.Windows.Forms.Padding(1)
        Me.gccTblJiten.Size = New System.Drawing.Size(600, 243)
        Me.gccTblJiten.TabIndex = 1352
        Me.TableColumn1.BackColor = System.Drawing.Color.White
        Me.TableColumn1.Width = 13.33!
        Me.TableColumn2.BackColor = System.Drawing.Color.White
        Me.TableColumn2.Width = 12.38!
        Me.TableColumn5.BackColor = System.Drawing.Color.White
        Me.TableColumn5.Width = 12.38!
        Me.TableColumn8.BackColor = System.Drawing.Color.White
        Me.TableColumn8.Width = 12.38!
        Me.TableColumn7.BackColor = System.Drawing.Color.White
        Me.TableColumn7.Width = 12.38!
        Me.TableColumn6.BackColor = System.Drawing.Color.White
        Me.TableColumn6.Width = 12.38!
        Me.TableColumn3.BackColor = System.Drawing.Color.White
        Me.TableColumn3.Width = 12.38!
        Me.TableColumn4.BackColor = System.Drawing.Color.White
        Me.TableColumn4.Width = 12.38!
        Me.TableRow1.Height = 6.9!
        Me.tbrVitalRowHead.BackColor = System.Drawing.Color.LightGray
        Me.tbrVitalRowHead.Height = 6.9!
        Me.tbrVitalRow01.BackColor = System.Drawing.Color.Gainsboro
        Me.tbrVitalRow01.Height = 14.37!
        Me.tbrVitalRow02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbrVitalRow02.Height = 14.37!
        Me.tbrVitalRow03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbrVitalRow03.Height = 14.37!
        Me.tbrVitalRow04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbrVitalRow04.Height = 14.37!
        Me.tbrVitalRow05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbrVitalRow05.Height = 14.37!
        Me.tbrVitalRow06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbrVitalRow06.Height = 14.37!
        '
        'GcLabel5
        '
        Me.GcLabel5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel5.AutoSize = True
        Me.GcLabel5.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel5.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel5.Location = New System.Drawing.Point(535, 6)
        Me.GcLabel5.Name = "GcLabel5"
        Me.GcLabel5.Size = New System.Drawing.Size(53, 22)
        Me.GcLabel5.TabIndex = 34
        Me.GcLabel5.Text = "その他"
        Me.GcLabel5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel4
        '
        Me.GcLabel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel4.AutoSize = True
        Me.GcLabel4.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel4.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel4.Location = New System.Drawing.Point(457, 6)
        Me.GcLabel4.Name = "GcLabel4"
        Me.GcLabel4.Size = New System.Drawing.Size(61, 22)
        Me.GcLabel4.TabIndex = 33
        Me.GcLabel4.Text = "食直後"
        Me.GcLabel4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel3
        '
        Me.GcLabel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel3.AutoSize = True
        Me.GcLabel3.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel3.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel3.Location = New System.Drawing.Point(383, 6)
        Me.GcLabel3.Name = "GcLabel3"
        Me.GcLabel3.Size = New System.Drawing.Size(61, 22)
        Me.GcLabel3.TabIndex = 32
        Me.GcLabel3.Text = "食直前"
        Me.GcLabel3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel2
        '
        Me.GcLabel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel2.AutoSize = True
        Me.GcLabel2.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel2.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel2.Location = New System.Drawing.Point(318, 6)
        Me.GcLabel2.Name = "GcLabel2"
        Me.GcLabel2.Size = New System.Drawing.Size(43, 22)
        Me.GcLabel2.TabIndex = 31
        Me.GcLabel2.Text = "食間"
        Me.GcLabel2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel6
        '
        Me.GcLabel6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel6.AutoSize = True
        Me.GcLabel6.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel6.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel6.Location = New System.Drawing.Point(244, 6)
        Me.GcLabel6.Name = "GcLabel6"
        Me.GcLabel6.Size = New System.Drawing.Size(43, 22)
        Me.GcLabel6.TabIndex = 30
        Me.GcLabel6.Text = "食後"
        Me.GcLabel6.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel6.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel1
        '
        Me.GcLabel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel1.AutoSize = True
        Me.GcLabel1.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel1.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel1.Location = New System.Drawing.Point(170, 6)
        Me.GcLabel1.Name = "GcLabel1"
        Me.GcLabel1.Size = New System.Drawing.Size(43, 22)
        Me.GcLabel1.TabIndex = 29
        Me.GcLabel1.Text = "食前"
        Me.GcLabel1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblColHead2
        '
        Me.gccLblColHead2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblColHead2.AutoSize = True
        Me.gccLblColHead2.BackColor = System.Drawing.Color.Transparent
        Me.gccLblColHead2.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblColHead2.Location = New System.Drawing.Point(104, 6)
        Me.gccLblColHead2.Name = "gccLblColHead2"
        Me.gccLblColHead2.Size = New System.Drawing.Size(26, 22)
        Me.gccLblColHead2.TabIndex = 28
        Me.gccLblColHead2.Text = "時"
        Me.gccLblColHead2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblColHead2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblRowTitle01
        '
        Me.gccLblRowTitle01.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle01.AutoSize = True
        Me.gccLblRowTitle01.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle01.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle01.Location = New System.Drawing.Point(11, 39)
        Me.gccLblRowTitle01.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle01.Name = "gccLblRowTitle01"
        Me.gccLblRowTitle01.Size = New System.Drawing.Size(48, 24)
        Me.gccLblRowTitle01.TabIndex = 1
        Me.gccLblRowTitle01.Text = "起床"
        Me.gccLblRowTitle01.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblRowTitle02
        '
        Me.gccLblRowTitle02.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle02.AutoSize = True
        Me.gccLblRowTitle02.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle02.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle02.Location = New System.Drawing.Point(11, 74)
        Me.gccLblRowTitle02.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle02.Name = "gccLblRowTitle02"
        Me.gccLblRowTitle02.Size = New System.Drawing.Size(28, 24)
        Me.gccLblRowTitle02.TabIndex = 1
        Me.gccLblRowTitle02.Text = "朝"
        Me.gccLblRowTitle02.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblRowTitle03
        '
        Me.gccLblRowTitle03.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle03.AutoSize = True
        Me.gccLblRowTitle03.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle03.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle03.Location = New System.Drawing.Point(11, 108)
        Me.gccLblRowTitle03.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle03.Name = "gccLblRowTitle03"
        Me.gccLblRowTitle03.Size = New System.Drawing.Size(28, 24)
        Me.gccLblRowTitle03.TabIndex = 1
        Me.gccLblRowTitle03.Text = "昼"
        Me.gccLblRowTitle03.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblRowTitle04
        '
        Me.gccLblRowTitle04.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle04.AutoSize = True
        Me.gccLblRowTitle04.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle04.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle04.Location = New System.Drawing.Point(11, 143)
        Me.gccLblRowTitle04.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle04.Name = "gccLblRowTitle04"
        Me.gccLblRowTitle04.Size = New System.Drawing.Size(28, 24)
        Me.gccLblRowTitle04.TabIndex = 1
        Me.gccLblRowTitle04.Text = "夕"
        Me.gccLblRowTitle04.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblRowTitle05
        '
        Me.gccLblRowTitle05.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle05.AutoSize = True
        Me.gccLblRowTitle05.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle05.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle05.Location = New System.Drawing.Point(11, 177)
        Me.gccLblRowTitle05.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle05.Name = "gccLblRowTitle05"
        Me.gccLblRowTitle05.Size = New System.Drawing.Size(48, 24)
        Me.gccLblRowTitle05.TabIndex = 1
        Me.gccLblRowTitle05.Text = "就寝"
        Me.gccLblRowTitle05.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblRowTitle06
        '
        Me.gccLblRowTitle06.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle06.AutoSize = True
        Me.gccLblRowTitle06.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle06.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle06.Location = New System.Drawing.Point(11, 212)
        Me.gccLblRowTitle06.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle06.Name = "gccLblRowTitle06"
        Me.gccLblRowTitle06.Size = New System.Drawing.Size(59, 24)
        Me.gccLblRowTitle06.TabIndex = 1
        Me.gccLblRowTitle06.Text = "その他"
        Me.gccLblRowTitle06.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblColHead1
        '
        Me.gccLblColHead1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblColHead1.AutoSize = True
        Me.gccLblColHead1.BackColor = System.Drawing.Color.Transparent
        Me.gccLblColHead1.CharSpacing = 10
        Me.gccLblColHead1.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblColHead1.Location = New System.Drawing.Point(9, 7)
        Me.gccLblColHead1.Name = "gccLblColHead1"
        Me.gccLblColHead1.Size = New System.Drawing.Size(62, 19)
        Me.gccLblColHead1.TabIndex = 2
        Me.gccLblColHead1.Text = "時 点"
        Me.gccLblColHead1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblColHead1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(395, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 30)
        Me.Label12.TabIndex = 1353
        Me.Label12.Text = "処方有効" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "終了日"
        '
        'GdtSyohouYukoEd
        '
        Me.GdtSyohouYukoEd.AutoSize = True
        DateLiteralField2.Text = "年"
        DateLiteralField3.Text = "月"
        DateLiteralField4.Text = "日"
        Me.GdtSyohouYukoEd.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateLiteralField1, DateEraYearField1, DateLiteralField2, DateMonthField1, DateLiteralField3, DateDayField1, DateLiteralField4})
        Me.GdtSyohouYukoEd.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSyohouYukoEd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtSyohouYukoEd.Location = New System.Drawing.Point(465, 96)
        Me.GdtSyohouYukoEd.Name = "GdtSyohouYukoEd"
        Me.GdtSyohouYukoEd.ReadOnly = True
        Me.GdtSyohouYukoEd.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GdtSyohouYukoEd.ReadOnlyForeColor = System.Drawing.Color.Black
        Me.GdtSyohouYukoEd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton42})
        Me.GdtSyohouYukoEd.Size = New System.Drawing.Size(204, 23)
        Me.GdtSyohouYukoEd.TabIndex = 23
        Me.GdtSyohouYukoEd.TabStop = False
        Me.GdtSyohouYukoEd.Value = Nothing
        '
        'DropDownButton42
        '
        Me.DropDownButton42.Name = "DropDownButton42"
        Me.DropDownButton42.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'gccDateInvalidValidator
        '
        FocusProcess1.PreventFocusLeave = True
        Me.gccDateInvalidValidator.DefaultValidateActions.AddRange(New GrapeCity.Win.Editors.ValidateAction() {GcBalloonTipNotify1, FocusProcess1})
        Me.gccDateInvalidValidator.DefaultValidateItems.AddRange(New Object() {InvalidValue1})
        '
        'GdtSyunouS
        '
        Me.GdtSyunouS.AutoSize = True
        Me.GdtSyunouS.Enabled = False
        DateEraField5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateEraYearField5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField7.Text = "年"
        DateMonthField5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField8.Text = "月"
        DateDayField5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField9.Text = "日"
        Me.GdtSyunouS.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField5, DateLiteralField6, DateEraYearField5, DateLiteralField7, DateMonthField5, DateLiteralField8, DateDayField5, DateLiteralField9})
        Me.GdtSyunouS.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSyunouS.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtSyunouS.Location = New System.Drawing.Point(65, 11)
        Me.GdtSyunouS.Name = "GdtSyunouS"
        Me.GdtSyunouS.ReadOnly = True
        Me.GdtSyunouS.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton47})
        Me.GdtSyunouS.Size = New System.Drawing.Size(174, 22)
        Me.GdtSyunouS.TabIndex = 1375
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtSyunouS, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtSyunouS, True)
        Me.GdtSyunouS.Value = Nothing
        '
        'DropDownButton47
        '
        Me.DropDownButton47.Name = "DropDownButton47"
        '
        'GdtTaisyoDate
        '
        Me.GdtTaisyoDate.AutoSize = True
        Me.GdtTaisyoDate.Enabled = False
        DateEraField6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateEraYearField6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField11.Text = "年"
        DateMonthField6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField12.Text = "月"
        DateDayField6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField13.Text = "日"
        Me.GdtTaisyoDate.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField6, DateLiteralField10, DateEraYearField6, DateLiteralField11, DateMonthField6, DateLiteralField12, DateDayField6, DateLiteralField13})
        Me.GdtTaisyoDate.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtTaisyoDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtTaisyoDate.Location = New System.Drawing.Point(219, 14)
        Me.GdtTaisyoDate.Name = "GdtTaisyoDate"
        Me.GdtTaisyoDate.ReadOnly = True
        Me.GdtTaisyoDate.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton48})
        Me.GdtTaisyoDate.Size = New System.Drawing.Size(174, 22)
        Me.GdtTaisyoDate.TabIndex = 1380
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtTaisyoDate, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtTaisyoDate, True)
        Me.GdtTaisyoDate.Value = Nothing
        '
        'DropDownButton48
        '
        Me.DropDownButton48.Name = "DropDownButton48"
        '
        'GcChkSub1
        '
        Me.GcChkSub1.AutoSize = True
        Me.GcChkSub1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GcChkSub1.Enabled = False
        Me.GcChkSub1.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcChkSub1.Location = New System.Drawing.Point(12, 177)
        Me.GcChkSub1.Name = "GcChkSub1"
        Me.GcChkSub1.Size = New System.Drawing.Size(91, 23)
        Me.GcChkSub1.TabIndex = m_cstMaxGaiyoKikan
        Me.GcChkSub1.Text = "内服薬"
        Me.GcChkSub1.UseVisualStyleBackColor = False
        '
        'PnlSub1
        '
        Me.PnlSub1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.PnlSub1.Controls.Add(Me.pnlSyunoInfo)
        Me.PnlSub1.Controls.Add(Me.gbxFukuyo)
        Me.PnlSub1.Controls.Add(Me.lblHindo)
        Me.PnlSub1.Controls.Add(Me.cbxHindo)
        Me.PnlSub1.Controls.Add(Me.Label1)
        Me.PnlSub1.Controls.Add(Me.btnSyunoRireki)
        Me.PnlSub1.Controls.Add(Me.lblFukuSt)
        Me.PnlSub1.Controls.Add(Me.GccChkSyuno)
        Me.PnlSub1.Controls.Add(Me.GdtFukuSt)
        Me.PnlSub1.Controls.Add(Me.GtbNissu)
        Me.PnlSub1.Controls.Add(Me.gccTblJiten)
        Me.PnlSub1.Controls.Add(Me.Label6)
        Me.PnlSub1.Controls.Add(Me.gccNumNissu)
        Me.PnlSub1.Controls.Add(Me.GdtFukuEd)
        Me.PnlSub1.Controls.Add(Me.pnlSyuno)
        Me.PnlSub1.Enabled = False
        Me.PnlSub1.Location = New System.Drawing.Point(12, 200)
        Me.PnlSub1.Name = "PnlSub1"
        Me.PnlSub1.Size = New System.Drawing.Size(631, 419)
        Me.PnlSub1.TabIndex = 1356
        '
        'pnlSyunoInfo
        '
        Me.pnlSyunoInfo.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.pnlSyunoInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSyunoInfo.Controls.Add(Me.lblSyunouS)
        Me.pnlSyunoInfo.Controls.Add(Me.GdtSyunouS)
        Me.pnlSyunoInfo.Controls.Add(Me.gccNumKeikaSNissu)
        Me.pnlSyunoInfo.Controls.Add(Me.lblKeikaSNissu)
        Me.pnlSyunoInfo.Controls.Add(Me.gccNumSZanNissu)
        Me.pnlSyunoInfo.Controls.Add(Me.Label16)
        Me.pnlSyunoInfo.Controls.Add(Me.gccNumSyunoZanNissu)
        Me.pnlSyunoInfo.Controls.Add(Me.Label17)
        Me.pnlSyunoInfo.Location = New System.Drawing.Point(22, 117)
        Me.pnlSyunoInfo.Name = "pnlSyunoInfo"
        Me.pnlSyunoInfo.Size = New System.Drawing.Size(576, 44)
        Me.pnlSyunoInfo.TabIndex = 1380
        '
        'lblSyunouS
        '
        Me.lblSyunouS.AutoSize = True
        Me.lblSyunouS.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblSyunouS.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyunouS.Location = New System.Drawing.Point(9, 5)
        Me.lblSyunouS.Name = "lblSyunouS"
        Me.lblSyunouS.Size = New System.Drawing.Size(52, 30)
        Me.lblSyunouS.TabIndex = 1376
        Me.lblSyunouS.Text = "直近" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "収納日"
        '
        'lblKeikaSNissu
        '
        Me.lblKeikaSNissu.AutoSize = True
        Me.lblKeikaSNissu.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblKeikaSNissu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKeikaSNissu.Location = New System.Drawing.Point(247, 11)
        Me.lblKeikaSNissu.Name = "lblKeikaSNissu"
        Me.lblKeikaSNissu.Size = New System.Drawing.Size(59, 26)
        Me.lblKeikaSNissu.TabIndex = 1373
        Me.lblKeikaSNissu.Text = "処方" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "経過日数"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(465, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 26)
        Me.Label16.TabIndex = 1371
        Me.Label16.Text = "薬局側" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残薬日数"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(359, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 26)
        Me.Label17.TabIndex = 1369
        Me.Label17.Text = "収納残" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "日数"
        '
        'gbxFukuyo
        '
        Me.gbxFukuyo.Controls.Add(Me.rdoRinji)
        Me.gbxFukuyo.Controls.Add(Me.rdoTeiki)
        Me.gbxFukuyo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxFukuyo.Location = New System.Drawing.Point(323, 3)
        Me.gbxFukuyo.Name = "gbxFukuyo"
        Me.gbxFukuyo.Size = New System.Drawing.Size(156, 36)
        Me.gbxFukuyo.TabIndex = 115
        Me.gbxFukuyo.TabStop = False
        Me.gbxFukuyo.Text = "服用種別"
        '
        'rdoRinji
        '
        Me.rdoRinji.AutoSize = True
        Me.rdoRinji.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoRinji.Location = New System.Drawing.Point(73, 14)
        Me.rdoRinji.Name = "rdoRinji"
        Me.rdoRinji.Size = New System.Drawing.Size(70, 19)
        Me.rdoRinji.TabIndex = 117
        Me.rdoRinji.Text = "臨時薬"
        Me.rdoRinji.UseVisualStyleBackColor = True
        '
        'rdoTeiki
        '
        Me.rdoTeiki.AutoSize = True
        Me.rdoTeiki.Checked = True
        Me.rdoTeiki.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoTeiki.Location = New System.Drawing.Point(7, 14)
        Me.rdoTeiki.Name = "rdoTeiki"
        Me.rdoTeiki.Size = New System.Drawing.Size(70, 19)
        Me.rdoTeiki.TabIndex = 116
        Me.rdoTeiki.TabStop = True
        Me.rdoTeiki.Text = "定期薬"
        Me.rdoTeiki.UseVisualStyleBackColor = True
        '
        'lblHindo
        '
        Me.lblHindo.AutoSize = True
        Me.lblHindo.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblHindo.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHindo.Location = New System.Drawing.Point(482, 18)
        Me.lblHindo.Name = "lblHindo"
        Me.lblHindo.Size = New System.Drawing.Size(62, 17)
        Me.lblHindo.TabIndex = 1354
        Me.lblHindo.Text = "頻    度"
        '
        'cbxHindo
        '
        Me.cbxHindo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxHindo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHindo.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxHindo.FormattingEnabled = True
        Me.cbxHindo.Items.AddRange(New Object() {"毎日", "２日ごと", "３日ごと", "４日ごと", "５日ごと", "６日ごと", "７日ごと", "８日ごと", "９日ごと", "10日ごと"})
        Me.cbxHindo.Location = New System.Drawing.Point(549, 15)
        Me.cbxHindo.Name = "cbxHindo"
        Me.cbxHindo.Size = New System.Drawing.Size(75, 25)
        Me.cbxHindo.TabIndex = 130
        '
        'btnSyunoRireki
        '
        Me.btnSyunoRireki.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSyunoRireki.Location = New System.Drawing.Point(506, 67)
        Me.btnSyunoRireki.Name = "btnSyunoRireki"
        Me.btnSyunoRireki.Size = New System.Drawing.Size(118, 32)
        Me.btnSyunoRireki.TabIndex = 120
        Me.btnSyunoRireki.Text = "収納日一覧"
        Me.btnSyunoRireki.UseVisualStyleBackColor = True
        '
        'GccChkSyuno
        '
        Me.GccChkSyuno.AutoSize = True
        Me.GccChkSyuno.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GccChkSyuno.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GccChkSyuno.Location = New System.Drawing.Point(327, 42)
        Me.GccChkSyuno.Name = "GccChkSyuno"
        Me.GccChkSyuno.Size = New System.Drawing.Size(119, 18)
        Me.GccChkSyuno.TabIndex = 119
        Me.GccChkSyuno.Text = "収納情報入力"
        Me.GccChkSyuno.UseVisualStyleBackColor = False
        '
        'pnlSyuno
        '
        Me.pnlSyuno.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.pnlSyuno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSyuno.Controls.Add(Me.gccNumKeikaNissu)
        Me.pnlSyuno.Controls.Add(Me.gccNumZanNissu)
        Me.pnlSyuno.Controls.Add(Me.Label19)
        Me.pnlSyuno.Controls.Add(Me.GtbSyunoNissu)
        Me.pnlSyuno.Controls.Add(Me.Label20)
        Me.pnlSyuno.Controls.Add(Me.lblSyuno)
        Me.pnlSyuno.Controls.Add(Me.gccNumSyunoNissu)
        Me.pnlSyuno.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlSyuno.Location = New System.Drawing.Point(3, 108)
        Me.pnlSyuno.Name = "pnlSyuno"
        Me.pnlSyuno.Size = New System.Drawing.Size(623, 60)
        Me.pnlSyuno.TabIndex = 125
        Me.pnlSyuno.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(526, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 26)
        Me.Label19.TabIndex = 1365
        Me.Label19.Text = "薬局側" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残薬日数"
        '
        'GtbSyunoNissu
        '
        Me.GtbSyunoNissu.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GtbSyunoNissu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtbSyunoNissu.Location = New System.Drawing.Point(101, 7)
        Me.GtbSyunoNissu.Minimum = 1
        Me.GtbSyunoNissu.Name = "GtbSyunoNissu"
        Me.GtbSyunoNissu.Size = New System.Drawing.Size(396, 48)
        Me.GtbSyunoNissu.TabIndex = 127
        Thumb1.Name = "thumb1"
        Thumb1.Value = 1
        Me.GtbSyunoNissu.Thumbs.AddRange(New GrapeCity.Win.Bars.Thumb() {Thumb1})
        Me.GtbSyunoNissu.TickTextStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(526, 31)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(46, 26)
        Me.Label20.TabIndex = 1367
        Me.Label20.Text = "収納済" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "日数"
        '
        'lblSyuno
        '
        Me.lblSyuno.AutoSize = True
        Me.lblSyuno.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblSyuno.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyuno.Location = New System.Drawing.Point(8, 5)
        Me.lblSyuno.Name = "lblSyuno"
        Me.lblSyuno.Size = New System.Drawing.Size(76, 17)
        Me.lblSyuno.TabIndex = 1363
        Me.lblSyuno.Text = "収納日数"
        '
        'PnlSub2
        '
        Me.PnlSub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.PnlSub2.Controls.Add(Me.Label7)
        Me.PnlSub2.Controls.Add(Me.GdtSiyouEd)
        Me.PnlSub2.Controls.Add(Me.lblYukoEnd)
        Me.PnlSub2.Controls.Add(Me.gccTblGaiyo)
        Me.PnlSub2.Controls.Add(Me.GdtSiyouSt)
        Me.PnlSub2.Enabled = False
        Me.PnlSub2.Location = New System.Drawing.Point(653, 200)
        Me.PnlSub2.Name = "PnlSub2"
        Me.PnlSub2.Size = New System.Drawing.Size(409, 312)
        Me.PnlSub2.TabIndex = 1357
        '
        'GcChkSub2
        '
        Me.GcChkSub2.AutoSize = True
        Me.GcChkSub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.GcChkSub2.Enabled = False
        Me.GcChkSub2.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcChkSub2.Location = New System.Drawing.Point(653, 177)
        Me.GcChkSub2.Name = "GcChkSub2"
        Me.GcChkSub2.Size = New System.Drawing.Size(91, 23)
        Me.GcChkSub2.TabIndex = 200
        Me.GcChkSub2.Text = "外用薬"
        Me.GcChkSub2.UseVisualStyleBackColor = False
        '
        'PnlSub3
        '
        Me.PnlSub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PnlSub3.Controls.Add(Me.Label4)
        Me.PnlSub3.Controls.Add(Me.GdtYukoEd)
        Me.PnlSub3.Controls.Add(Me.Label5)
        Me.PnlSub3.Controls.Add(Me.GdtYukoSt)
        Me.PnlSub3.Controls.Add(Me.Label10)
        Me.PnlSub3.Controls.Add(Me.gccNumKaisu)
        Me.PnlSub3.Enabled = False
        Me.PnlSub3.Location = New System.Drawing.Point(653, 554)
        Me.PnlSub3.Name = "PnlSub3"
        Me.PnlSub3.Size = New System.Drawing.Size(409, 64)
        Me.PnlSub3.TabIndex = 1359
        '
        'GcChkSub3
        '
        Me.GcChkSub3.AutoSize = True
        Me.GcChkSub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GcChkSub3.Enabled = False
        Me.GcChkSub3.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcChkSub3.Location = New System.Drawing.Point(653, 531)
        Me.GcChkSub3.Name = "GcChkSub3"
        Me.GcChkSub3.Size = New System.Drawing.Size(91, 23)
        Me.GcChkSub3.TabIndex = 300
        Me.GcChkSub3.Text = "頓服薬"
        Me.GcChkSub3.UseVisualStyleBackColor = False
        '
        'lblYakujousyoNo
        '
        Me.lblYakujousyoNo.AutoSize = True
        Me.lblYakujousyoNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblYakujousyoNo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakujousyoNo.Location = New System.Drawing.Point(101, 3)
        Me.lblYakujousyoNo.Name = "lblYakujousyoNo"
        Me.lblYakujousyoNo.Size = New System.Drawing.Size(95, 15)
        Me.lblYakujousyoNo.TabIndex = 1360
        Me.lblYakujousyoNo.Text = "20180521001"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lblNyukyosyaNm)
        Me.Panel1.Controls.Add(Me.lblNyukyosyaNmT)
        Me.Panel1.Location = New System.Drawing.Point(1068, 205)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(526, 64)
        Me.Panel1.TabIndex = 1365
        Me.Panel1.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(190, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(131, 16)
        Me.Label13.TabIndex = 1369
        Me.Label13.Text = "みどり苑ホーム"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(121, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 1368
        Me.Label11.Text = "氏名"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(120, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 1367
        Me.Label8.Text = "施設名"
        '
        'lblNyukyosyaNm
        '
        Me.lblNyukyosyaNm.AutoSize = True
        Me.lblNyukyosyaNm.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNm.Location = New System.Drawing.Point(190, 41)
        Me.lblNyukyosyaNm.Name = "lblNyukyosyaNm"
        Me.lblNyukyosyaNm.Size = New System.Drawing.Size(93, 16)
        Me.lblNyukyosyaNm.TabIndex = 1366
        Me.lblNyukyosyaNm.Text = "山田 花子"
        '
        'lblNyukyosyaNmT
        '
        Me.lblNyukyosyaNmT.AutoSize = True
        Me.lblNyukyosyaNmT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNmT.Location = New System.Drawing.Point(5, 8)
        Me.lblNyukyosyaNmT.Name = "lblNyukyosyaNmT"
        Me.lblNyukyosyaNmT.Size = New System.Drawing.Size(72, 16)
        Me.lblNyukyosyaNmT.TabIndex = 1365
        Me.lblNyukyosyaNmT.Text = "患者情報"
        '
        'dgvYakujo
        '
        Me.dgvYakujo.AllowUserToAddRows = False
        Me.dgvYakujo.AllowUserToDeleteRows = False
        Me.dgvYakujo.AllowUserToResizeColumns = False
        Me.dgvYakujo.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvYakujo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvYakujo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvYakujo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvYakujo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNo, Me.colYakujouNo, Me.colRowNo, Me.選2, Me.col処方日, Me.col処方日数})
    End Sub

End Class
