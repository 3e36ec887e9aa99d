Partial Class DY1201
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DateEraField7 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField20 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField7 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField21 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField7 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField22 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField7 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField23 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField8 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField24 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField8 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField25 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField8 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField26 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField8 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField27 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField9 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField28 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField9 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField29 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField9 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField30 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField9 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField31 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField10 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField32 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField10 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField33 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField10 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField34 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField10 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField35 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim Border228 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border229 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border230 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border231 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border232 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border233 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border234 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border235 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        DateLiteralField21.Text = "年"
        DateLiteralField22.Text = "月"
        DateLiteralField23.Text = "日"
        Me.GdtSiyouSt.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField7, DateLiteralField20, DateEraYearField7, DateLiteralField21, DateMonthField7, DateLiteralField22, DateDayField7, DateLiteralField23})
        Me.GdtSiyouSt.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSiyouSt.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtSiyouSt.Location = New System.Drawing.Point(118, 7)
        Me.GdtSiyouSt.Name = "GdtSiyouSt"
        Me.GdtSiyouSt.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton28})
        Me.GdtSiyouSt.Size = New System.Drawing.Size(188, 23)
        Me.GdtSiyouSt.TabIndex = 211
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtSiyouSt, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtSiyouSt, True)
        Me.GdtSiyouSt.Value = Nothing
        '
        'DropDownButton28
        '
        Me.DropDownButton28.Name = "DropDownButton28"
        '
        'lblTitleYakujousyo
        '
        Me.lblTitleYakujousyo.AutoSize = True
        Me.lblTitleYakujousyo.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.lblTitleYakujousyo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitleYakujousyo.Location = New System.Drawing.Point(16, 3)
        Me.lblTitleYakujousyo.Name = "lblTitleYakujousyo"
        Me.lblTitleYakujousyo.Size = New System.Drawing.Size(82, 15)
        Me.lblTitleYakujousyo.TabIndex = 1359
        Me.lblTitleYakujousyo.Text = "薬情書番号"
        '
        'GdtSyohou
        '
        Me.GdtSyohou.AutoSize = True
        DateLiteralField25.Text = "年"
        DateLiteralField26.Text = "月"
        DateLiteralField27.Text = "日"
        Me.GdtSyohou.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField8, DateLiteralField24, DateEraYearField8, DateLiteralField25, DateMonthField8, DateLiteralField26, DateDayField8, DateLiteralField27})
        Me.GdtSyohou.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSyohou.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtSyohou.Location = New System.Drawing.Point(466, 69)
        Me.GdtSyohou.Name = "GdtSyohou"
        Me.GdtSyohou.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton29})
        Me.GdtSyohou.Size = New System.Drawing.Size(204, 23)
        Me.GdtSyohou.TabIndex = 22
        Me.GdtSyohou.Value = Nothing
        '
        'DropDownButton29
        '
        Me.DropDownButton29.Name = "DropDownButton29"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(395, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 15)
        Me.Label9.TabIndex = 1302
        Me.Label9.Text = "処 方 日"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(285, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 17)
        Me.Label10.TabIndex = 1331
        Me.Label10.Text = "回数"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 17)
        Me.Label4.TabIndex = 1332
        Me.Label4.Text = "有効開始日"
        '
        'GdtYukoSt
        '
        Me.GdtYukoSt.AutoSize = True
        DateLiteralField29.Text = "年"
        DateLiteralField30.Text = "月"
        DateLiteralField31.Text = "日"
        Me.GdtYukoSt.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField9, DateLiteralField28, DateEraYearField9, DateLiteralField29, DateMonthField9, DateLiteralField30, DateDayField9, DateLiteralField31})
        Me.GdtYukoSt.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtYukoSt.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtYukoSt.Location = New System.Drawing.Point(102, 5)
        Me.GdtYukoSt.Name = "GdtYukoSt"
        Me.GdtYukoSt.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton39})
        Me.GdtYukoSt.Size = New System.Drawing.Size(174, 23)
        Me.GdtYukoSt.TabIndex = 301
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtYukoSt, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtYukoSt, True)
        Me.GdtYukoSt.Value = Nothing
        '
        'DropDownButton39
        '
        Me.DropDownButton39.Name = "DropDownButton39"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 17)
        Me.Label5.TabIndex = 1333
        Me.Label5.Text = "有効終了日"
        '
        'GdtYukoEd
        '
        Me.GdtYukoEd.AutoSize = True
        DateLiteralField33.Text = "年"
        DateLiteralField34.Text = "月"
        DateLiteralField35.Text = "日"
        Me.GdtYukoEd.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField10, DateLiteralField32, DateEraYearField10, DateLiteralField33, DateMonthField10, DateLiteralField34, DateDayField10, DateLiteralField35})
        Me.GdtYukoEd.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtYukoEd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtYukoEd.Location = New System.Drawing.Point(102, 33)
        Me.GdtYukoEd.Name = "GdtYukoEd"
        Me.GdtYukoEd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton40})
        Me.GdtYukoEd.Size = New System.Drawing.Size(174, 23)
        Me.GdtYukoEd.TabIndex = 302
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtYukoEd, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtYukoEd, True)
        Me.GdtYukoEd.Value = Nothing
        '
        'DropDownButton40
        '
        Me.DropDownButton40.Name = "DropDownButton40"
        '
        'gccTblJiten
        '
        Me.gccTblJiten.BackColor = System.Drawing.SystemColors.Control
        Border228.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border228.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border228.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border228.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border229.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border229.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border229.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border229.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border230.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border230.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border230.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border230.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border231.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border231.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border231.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border231.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border232.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border232.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border232.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border232.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border233.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border233.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border233.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border233.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border234.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border234.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border234.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border234.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border235.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border235.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border235.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border235.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Me.gccTblJiten.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn1, Me.TableColumn2, Me.TableColumn5, Me.TableColumn8, Me.TableColumn7, Me.TableColumn6, Me.TableColumn3, Me.TableColumn4})
        Me.gccTblJiten.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow1, Me.tbrVitalRowHead, Me.tbrVitalRow01, Me.tbrVitalRow02, Me.tbrVitalRow03, Me.tbrVitalRow04, Me.tbrVitalRow05, Me.tbrVitalRow06})
        Me.gccTblJiten.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), 1, 2, System.Drawing.SystemColors.Info, Border228, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), 1, 2, System.Drawing.SystemColors.Info, Border229, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 0), 1, 2, System.Drawing.SystemColors.Info, Border230, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 0), 1, 2, System.Drawing.SystemColors.Info, Border231, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 0), 1, 2, System.Drawing.SystemColors.Info, Border232, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(5, 0), 1, 2, System.Drawing.SystemColors.Info, Border233, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(6, 0), 1, 2, System.Drawing.SystemColors.Info, Border234, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(7, 0), 1, 2, System.Drawing.SystemColors.Info, Border235, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
    End Sub

End Class
