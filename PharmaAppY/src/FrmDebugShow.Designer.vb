<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDebugShow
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
        Dim DateYearField4 As GrapeCity.Win.Editors.Fields.DateYearField = New GrapeCity.Win.Editors.Fields.DateYearField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField4 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField4 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccDteTaisyoDate = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccBtnFY1100 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFY2200 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFY2300 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFY9020 = New GrapeCity.Win.Buttons.GcButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gccBtnCaptureAll = New GrapeCity.Win.Buttons.GcButton()
        Me.gccLblTaisyoDateCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblShisetsuCdCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblYakujousyoNoCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRiyousyaCdCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBtnFY0020 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccCmbShisetsuCd = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccCmbYakujosyoNo = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccCmbRiyousyaCd = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccBtnRY2300 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnRY2100 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnRY1100 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFY2100 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnDY1201 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnDY2301 = New GrapeCity.Win.Buttons.GcButton()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.gccDteTaisyoDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gccCmbShisetsuCd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbYakujosyoNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbRiyousyaCd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateLiteralField4
        '
        DateLiteralField4.Text = "/"
        '
        'DateLiteralField5
        '
        DateLiteralField5.Text = "/"
        '
        'gccDteTaisyoDate
        '
        Me.gccDteTaisyoDate.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateYearField4, DateLiteralField4, DateMonthField4, DateLiteralField5, DateDayField4})
        Me.gccDteTaisyoDate.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccDteTaisyoDate.Location = New System.Drawing.Point(516, 17)
        Me.gccDteTaisyoDate.Name = "gccDteTaisyoDate"
        Me.GcShortcut1.SetShortcuts(Me.gccDteTaisyoDate, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F5, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter}, New Object() {Me.gccDteTaisyoDate, Me.gccDteTaisyoDate, Me.gccDteTaisyoDate}, New String() {"ShortcutClear", "SetNow", "ApplyRecommendedValue"}))
        Me.gccDteTaisyoDate.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.gccDteTaisyoDate.Size = New System.Drawing.Size(108, 29)
        Me.gccDteTaisyoDate.TabIndex = 1002
        Me.gccDteTaisyoDate.Value = New Date(2018, 4, 26, 0, 0, 0, 0)
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'gccBtnFY1100
        '
        Me.gccBtnFY1100.Location = New System.Drawing.Point(19, 65)
        Me.gccBtnFY1100.Name = "gccBtnFY1100"
        Me.gccBtnFY1100.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFY1100.TabIndex = 110
        Me.gccBtnFY1100.Text = "FY1100(&1)"
        Me.gccBtnFY1100.UseVisualStyleBackColor = True
        '
        'gccBtnFY2200
        '
        Me.gccBtnFY2200.Location = New System.Drawing.Point(111, 109)
        Me.gccBtnFY2200.Name = "gccBtnFY2200"
        Me.gccBtnFY2200.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFY2200.TabIndex = 220
        Me.gccBtnFY2200.Text = "FY2200(&6)"
        Me.gccBtnFY2200.UseVisualStyleBackColor = True
        '
        'gccBtnFY2300
        '
        Me.gccBtnFY2300.Location = New System.Drawing.Point(207, 109)
        Me.gccBtnFY2300.Name = "gccBtnFY2300"
        Me.gccBtnFY2300.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFY2300.TabIndex = 230
        Me.gccBtnFY2300.Text = "FY2300(&7)"
        Me.gccBtnFY2300.UseVisualStyleBackColor = True
        '
        'gccBtnFY9020
        '
        Me.gccBtnFY9020.Location = New System.Drawing.Point(19, 150)
        Me.gccBtnFY9020.Name = "gccBtnFY9020"
        Me.gccBtnFY9020.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFY9020.TabIndex = 920
        Me.gccBtnFY9020.Text = "FY9020(&0)"
        Me.gccBtnFY9020.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.PaleGreen
        Me.GroupBox1.Controls.Add(Me.gccBtnCaptureAll)
        Me.GroupBox1.Controls.Add(Me.gccLblTaisyoDateCaption)
        Me.GroupBox1.Controls.Add(Me.gccLblShisetsuCdCaption)
        Me.GroupBox1.Controls.Add(Me.gccLblYakujousyoNoCaption)
        Me.GroupBox1.Controls.Add(Me.gccLblRiyousyaCdCaption)
        Me.GroupBox1.Controls.Add(Me.gccDteTaisyoDate)
        Me.GroupBox1.Controls.Add(Me.gccBtnFY0020)
        Me.GroupBox1.Controls.Add(Me.gccCmbShisetsuCd)
        Me.GroupBox1.Controls.Add(Me.gccCmbYakujosyoNo)
        Me.GroupBox1.Controls.Add(Me.gccCmbRiyousyaCd)
        Me.GroupBox1.Controls.Add(Me.gccBtnRY2300)
        Me.GroupBox1.Controls.Add(Me.gccBtnRY2100)
        Me.GroupBox1.Controls.Add(Me.gccBtnRY1100)
        Me.GroupBox1.Controls.Add(Me.gccBtnFY2100)
        Me.GroupBox1.Controls.Add(Me.gccBtnFY1100)
        Me.GroupBox1.Controls.Add(Me.gccBtnDY1201)
        Me.GroupBox1.Controls.Add(Me.gccBtnDY2301)
        Me.GroupBox1.Controls.Add(Me.gccBtnFY2300)
        Me.GroupBox1.Controls.Add(Me.gccBtnFY9020)
        Me.GroupBox1.Controls.Add(Me.gccBtnFY2200)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(648, 232)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Formを直接開く"
        '
        'gccBtnCaptureAll
        '
        Me.gccBtnCaptureAll.Location = New System.Drawing.Point(516, 188)
        Me.gccBtnCaptureAll.Name = "gccBtnCaptureAll"
        Me.gccBtnCaptureAll.Size = New System.Drawing.Size(108, 23)
        Me.gccBtnCaptureAll.TabIndex = 10043
        Me.gccBtnCaptureAll.Text = "全画面キャプチャ"
        Me.gccBtnCaptureAll.UseVisualStyleBackColor = True
        '
        'gccLblTaisyoDateCaption
        '
        Me.gccLblTaisyoDateCaption.AutoSize = True
        Me.gccLblTaisyoDateCaption.Location = New System.Drawing.Point(443, 23)
        Me.gccLblTaisyoDateCaption.Name = "gccLblTaisyoDateCaption"
        Me.gccLblTaisyoDateCaption.Size = New System.Drawing.Size(68, 16)
        Me.gccLblTaisyoDateCaption.TabIndex = 1003
        Me.gccLblTaisyoDateCaption.Text = "対象年月日"
        '
        'gccLblShisetsuCdCaption
        '
        Me.gccLblShisetsuCdCaption.AutoSize = True
        Me.gccLblShisetsuCdCaption.Location = New System.Drawing.Point(451, 53)
        Me.gccLblShisetsuCdCaption.Name = "gccLblShisetsuCdCaption"
        Me.gccLblShisetsuCdCaption.Size = New System.Drawing.Size(59, 16)
        Me.gccLblShisetsuCdCaption.TabIndex = 1003
        Me.gccLblShisetsuCdCaption.Text = "施設コード"
        '
        'gccLblYakujousyoNoCaption
        '
        Me.gccLblYakujousyoNoCaption.AutoSize = True
        Me.gccLblYakujousyoNoCaption.Location = New System.Drawing.Point(439, 118)
        Me.gccLblYakujousyoNoCaption.Name = "gccLblYakujousyoNoCaption"
        Me.gccLblYakujousyoNoCaption.Size = New System.Drawing.Size(58, 16)
        Me.gccLblYakujousyoNoCaption.TabIndex = 1003
        Me.gccLblYakujousyoNoCaption.Text = "薬情書No"
        '
        'gccLblRiyousyaCdCaption
        '
        Me.gccLblRiyousyaCdCaption.AutoSize = True
        Me.gccLblRiyousyaCdCaption.Location = New System.Drawing.Point(439, 86)
        Me.gccLblRiyousyaCdCaption.Name = "gccLblRiyousyaCdCaption"
        Me.gccLblRiyousyaCdCaption.Size = New System.Drawing.Size(71, 16)
        Me.gccLblRiyousyaCdCaption.TabIndex = 1003
        Me.gccLblRiyousyaCdCaption.Text = "利用者コード"
        '
        'gccBtnFY0020
        '
        Me.gccBtnFY0020.Location = New System.Drawing.Point(19, 23)
        Me.gccBtnFY0020.Name = "gccBtnFY0020"
        Me.gccBtnFY0020.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFY0020.TabIndex = 100
        Me.gccBtnFY0020.Text = "FY0020"
        Me.gccBtnFY0020.UseVisualStyleBackColor = True
        '
        'gccCmbShisetsuCd
        '
        Me.gccCmbShisetsuCd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccCmbShisetsuCd.ListHeaderPane.Height = 23
        Me.gccCmbShisetsuCd.Location = New System.Drawing.Point(516, 48)
        Me.gccCmbShisetsuCd.Name = "gccCmbShisetsuCd"
        Me.gccCmbShisetsuCd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.gccCmbShisetsuCd.Size = New System.Drawing.Size(108, 30)
        Me.gccCmbShisetsuCd.TabIndex = 9
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'gccCmbYakujosyoNo
        '
        Me.gccCmbYakujosyoNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccCmbYakujosyoNo.ListHeaderPane.Height = 23
        Me.gccCmbYakujosyoNo.Location = New System.Drawing.Point(516, 112)
        Me.gccCmbYakujosyoNo.Name = "gccCmbYakujosyoNo"
        Me.gccCmbYakujosyoNo.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4})
        Me.gccCmbYakujosyoNo.Size = New System.Drawing.Size(108, 30)
        Me.gccCmbYakujosyoNo.TabIndex = 9
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'gccCmbRiyousyaCd
        '
        Me.gccCmbRiyousyaCd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccCmbRiyousyaCd.ListHeaderPane.Height = 23
        Me.gccCmbRiyousyaCd.Location = New System.Drawing.Point(516, 80)
        Me.gccCmbRiyousyaCd.Name = "gccCmbRiyousyaCd"
        Me.gccCmbRiyousyaCd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.gccCmbRiyousyaCd.Size = New System.Drawing.Size(108, 30)
        Me.gccCmbRiyousyaCd.TabIndex = 9
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'gccBtnRY2300
        '
        Me.gccBtnRY2300.Location = New System.Drawing.Point(207, 188)
        Me.gccBtnRY2300.Name = "gccBtnRY2300"
        Me.gccBtnRY2300.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnRY2300.TabIndex = 110
        Me.gccBtnRY2300.Text = "RY2300(&E)"
        Me.gccBtnRY2300.UseVisualStyleBackColor = True
        '
        'gccBtnRY2100
        '
        Me.gccBtnRY2100.Location = New System.Drawing.Point(111, 188)
        Me.gccBtnRY2100.Name = "gccBtnRY2100"
        Me.gccBtnRY2100.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnRY2100.TabIndex = 110
        Me.gccBtnRY2100.Text = "RY2100(&W)"
        Me.gccBtnRY2100.UseVisualStyleBackColor = True
        '
        'gccBtnRY1100
        '
        Me.gccBtnRY1100.Location = New System.Drawing.Point(19, 188)
        Me.gccBtnRY1100.Name = "gccBtnRY1100"
        Me.gccBtnRY1100.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnRY1100.TabIndex = 110
        Me.gccBtnRY1100.Text = "RY1100(&Q)"
        Me.gccBtnRY1100.UseVisualStyleBackColor = True
        '
        'gccBtnFY2100
        '
        Me.gccBtnFY2100.Location = New System.Drawing.Point(19, 109)
        Me.gccBtnFY2100.Name = "gccBtnFY2100"
        Me.gccBtnFY2100.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFY2100.TabIndex = 110
        Me.gccBtnFY2100.Text = "FY2100(&5)"
        Me.gccBtnFY2100.UseVisualStyleBackColor = True
        '
        'gccBtnDY1201
        '
        Me.gccBtnDY1201.Location = New System.Drawing.Point(111, 65)
        Me.gccBtnDY1201.Name = "gccBtnDY1201"
        Me.gccBtnDY1201.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnDY1201.TabIndex = 130
        Me.gccBtnDY1201.Text = "DY1201(&2)"
        Me.gccBtnDY1201.UseVisualStyleBackColor = True
        '
        'gccBtnDY2301
        '
        Me.gccBtnDY2301.Location = New System.Drawing.Point(295, 109)
        Me.gccBtnDY2301.Name = "gccBtnDY2301"
        Me.gccBtnDY2301.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnDY2301.TabIndex = 230
        Me.gccBtnDY2301.Text = "DY2301(&8)"
        Me.gccBtnDY2301.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(34, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(249, 15)
        Me.Label3.TabIndex = 10042
        Me.Label3.Text = "※現状、連続して開くとエラーが出ます"
        '
        'FrmDebugShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(693, 271)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmDebugShow"
        Me.Text = "Form直接表示(デバッグ用)"
        CType(Me.gccDteTaisyoDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gccCmbShisetsuCd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbYakujosyoNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbRiyousyaCd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents gccBtnFY1100 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFY2200 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFY2300 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFY9020 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gccBtnDY1201 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFY0020 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gccBtnDY2301 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccDteTaisyoDate As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccCmbRiyousyaCd As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccLblRiyousyaCdCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblTaisyoDateCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblShisetsuCdCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccCmbShisetsuCd As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccLblYakujousyoNoCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccCmbYakujosyoNo As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton4 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccBtnRY2300 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnRY2100 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnRY1100 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFY2100 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnCaptureAll As GrapeCity.Win.Buttons.GcButton
End Class
