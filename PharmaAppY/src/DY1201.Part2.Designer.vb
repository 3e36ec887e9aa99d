Partial Class DY1201
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim DateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField7 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField8 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField3 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField9 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField3 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField10 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField3 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField11 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField3 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField12 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim Thumb1 As GrapeCity.Win.Bars.Thumb = New GrapeCity.Win.Bars.Thumb()
        CType(Me.gccNumGKaisu04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DropDownButton36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DropDownButton36.SuspendLayout()
        CType(Me.gccSideBtnKClear04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu05.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu05.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu05.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu05.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu05.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu05.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DropDownButton37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DropDownButton37.SuspendLayout()
        CType(Me.gccSideBtnKClear05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu06.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu06.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu06.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu06.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu06.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu06.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DropDownButton38, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DropDownButton38.SuspendLayout()
        CType(Me.gccSideBtnKClear06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKaisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKaisu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKaisu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKaisu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKaisu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKaisu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKaisu.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DropDownButton41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DropDownButton41.SuspendLayout()
        CType(Me.gccSideBtnTKClear01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumNissu.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaNissu.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumZanNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumZanNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumZanNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumZanNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumZanNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumZanNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumZanNissu.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoNissu.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DropDownButton44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaSNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaSNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaSNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaSNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaSNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaSNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaSNissu.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSZanNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSZanNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSZanNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSZanNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSZanNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSZanNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSZanNissu.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoZanNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoZanNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoZanNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoZanNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoZanNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoZanNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoZanNissu.Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSiyouEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DropDownButton21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtFukuSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DropDownButton22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSyohouHakko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DropDownButton23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtbNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableRow9.SuspendLayout()
        Me.TableRow8.SuspendLayout()
        Me.TableRow7.SuspendLayout()
        Me.TableRow6.SuspendLayout()
        Me.TableRow5.SuspendLayout()
        Me.TableRow3.SuspendLayout()
        Me.TableColumn12.SuspendLayout()
        Me.TableColumn9.SuspendLayout()
        Me.gccTblGaiyo.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccNumGKaisu04
        '
        Me.gccNumGKaisu04.TabIndex = 255
        Me.gccNumGKaisu04.Value = Nothing
        Me.gccNumGKaisu04.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton36
        '
        Me.DropDownButton36.Name = "DropDownButton36"
        '
        'gccSideBtnKClear04
        '
        Me.gccSideBtnKClear04.Name = "gccSideBtnKClear04"
        Me.gccSideBtnKClear04.Text = "x"
        '
        'gccNumGKaisu05
        '
        Me.gccNumGKaisu05.AllowDeleteToNull = True
        Me.gccNumGKaisu05.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGKaisu05.Enabled = False
        Me.gccNumGKaisu05.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu05.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu05.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu05.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGKaisu05.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu05.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu05.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGKaisu05.Location = New System.Drawing.Point(320, 177)
        Me.gccNumGKaisu05.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGKaisu05.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumGKaisu05.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGKaisu05.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGKaisu05.Name = "gccNumGKaisu05"
        Me.gccNumGKaisu05.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGKaisu05, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumGKaisu05, Me.gccNumGKaisu05, Me.gccNumGKaisu05, Me.gccNumGKaisu05}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGKaisu05.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton37, Me.gccSideBtnKClear05})
        Me.gccNumGKaisu05.Size = New System.Drawing.Size(63, 27)
        Me.gccNumGKaisu05.Spin.Wrap = False
        Me.gccNumGKaisu05.TabIndex = 265
        Me.gccNumGKaisu05.Value = Nothing
        Me.gccNumGKaisu05.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton37
        '
        Me.DropDownButton37.Name = "DropDownButton37"
        '
        'gccSideBtnKClear05
        '
        Me.gccSideBtnKClear05.Name = "gccSideBtnKClear05"
        Me.gccSideBtnKClear05.Text = "x"
        '
        'gccNumGKaisu06
        '
        Me.gccNumGKaisu06.AllowDeleteToNull = True
        Me.gccNumGKaisu06.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGKaisu06.Enabled = False
        Me.gccNumGKaisu06.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu06.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu06.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu06.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGKaisu06.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu06.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu06.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGKaisu06.Location = New System.Drawing.Point(320, 212)
        Me.gccNumGKaisu06.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGKaisu06.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumGKaisu06.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGKaisu06.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGKaisu06.Name = "gccNumGKaisu06"
        Me.gccNumGKaisu06.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGKaisu06, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumGKaisu06, Me.gccNumGKaisu06, Me.gccNumGKaisu06, Me.gccNumGKaisu06}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGKaisu06.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton38, Me.gccSideBtnKClear06})
        Me.gccNumGKaisu06.Size = New System.Drawing.Size(63, 27)
        Me.gccNumGKaisu06.Spin.Wrap = False
        Me.gccNumGKaisu06.TabIndex = 275
        Me.gccNumGKaisu06.Value = Nothing
        Me.gccNumGKaisu06.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton38
        '
        Me.DropDownButton38.Name = "DropDownButton38"
        '
        'gccSideBtnKClear06
        '
        Me.gccSideBtnKClear06.Name = "gccSideBtnKClear06"
        Me.gccSideBtnKClear06.Text = "x"
        '
        'gccNumKaisu
        '
        Me.gccNumKaisu.AllowDeleteToNull = True
        Me.gccNumKaisu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumKaisu.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumKaisu.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumKaisu.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumKaisu.Fields.IntegerPart.MinDigits = 1
        Me.gccNumKaisu.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumKaisu.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumKaisu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumKaisu.Location = New System.Drawing.Point(333, 31)
        Me.gccNumKaisu.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumKaisu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumKaisu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumKaisu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumKaisu.Name = "gccNumKaisu"
        Me.gccNumKaisu.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumKaisu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumKaisu, Me.gccNumKaisu, Me.gccNumKaisu, Me.gccNumKaisu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumKaisu.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton41, Me.gccSideBtnTKClear01})
        Me.gccNumKaisu.Size = New System.Drawing.Size(63, 27)
        Me.gccNumKaisu.Spin.Wrap = False
        Me.gccNumKaisu.TabIndex = 320
        Me.gccNumKaisu.Value = Nothing
        Me.gccNumKaisu.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton41
        '
        Me.DropDownButton41.Name = "DropDownButton41"
        '
        'gccSideBtnTKClear01
        '
        Me.gccSideBtnTKClear01.Name = "gccSideBtnTKClear01"
        Me.gccSideBtnTKClear01.Text = "x"
        '
        'gccNumNissu
        '
        Me.gccNumNissu.AllowDeleteToNull = True
        Me.gccNumNissu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumNissu.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Fields.IntegerPart.MinDigits = 1
        Me.gccNumNissu.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Location = New System.Drawing.Point(20, 72)
        Me.gccNumNissu.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumNissu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumNissu.Name = "gccNumNissu"
        Me.gccNumNissu.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumNissu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumNissu, Me.gccNumNissu, Me.gccNumNissu, Me.gccNumNissu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumNissu.Size = New System.Drawing.Size(63, 30)
        Me.gccNumNissu.Spin.Wrap = False
        Me.gccNumNissu.TabIndex = 113
        Me.gccNumNissu.Value = Nothing
        Me.gccNumNissu.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccNumKeikaNissu
        '
        Me.gccNumKeikaNissu.AllowDeleteToNull = True
        Me.gccNumKeikaNissu.Enabled = False
        Me.gccNumKeikaNissu.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaNissu.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaNissu.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaNissu.Fields.IntegerPart.MinDigits = 1
        Me.gccNumKeikaNissu.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaNissu.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaNissu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumKeikaNissu.Location = New System.Drawing.Point(584, 30)
        Me.gccNumKeikaNissu.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumKeikaNissu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumKeikaNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumKeikaNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumKeikaNissu.Name = "gccNumKeikaNissu"
        Me.gccNumKeikaNissu.ReadOnly = True
        Me.gccNumKeikaNissu.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumKeikaNissu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumKeikaNissu, Me.gccNumKeikaNissu, Me.gccNumKeikaNissu, Me.gccNumKeikaNissu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumKeikaNissu.Size = New System.Drawing.Size(30, 26)
        Me.gccNumKeikaNissu.Spin.Wrap = False
        Me.gccNumKeikaNissu.TabIndex = 1368
        Me.gccNumKeikaNissu.Value = Nothing
        Me.gccNumKeikaNissu.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccNumZanNissu
        '
        Me.gccNumZanNissu.AllowDeleteToNull = True
        Me.gccNumZanNissu.Enabled = False
        Me.gccNumZanNissu.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumZanNissu.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumZanNissu.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumZanNissu.Fields.IntegerPart.MinDigits = 1
        Me.gccNumZanNissu.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumZanNissu.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumZanNissu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumZanNissu.Location = New System.Drawing.Point(584, 2)
        Me.gccNumZanNissu.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumZanNissu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumZanNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumZanNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumZanNissu.Name = "gccNumZanNissu"
        Me.gccNumZanNissu.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumZanNissu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumZanNissu, Me.gccNumZanNissu, Me.gccNumZanNissu, Me.gccNumZanNissu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumZanNissu.Size = New System.Drawing.Size(30, 26)
        Me.gccNumZanNissu.Spin.Wrap = False
        Me.gccNumZanNissu.TabIndex = 1366
        Me.gccNumZanNissu.Value = Nothing
        Me.gccNumZanNissu.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccNumSyunoNissu
        '
        Me.gccNumSyunoNissu.AllowDeleteToNull = True
        Me.gccNumSyunoNissu.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSyunoNissu.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSyunoNissu.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSyunoNissu.Fields.IntegerPart.MinDigits = 1
        Me.gccNumSyunoNissu.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSyunoNissu.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSyunoNissu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSyunoNissu.Location = New System.Drawing.Point(16, 24)
        Me.gccNumSyunoNissu.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumSyunoNissu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumSyunoNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumSyunoNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumSyunoNissu.Name = "gccNumSyunoNissu"
        Me.gccNumSyunoNissu.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumSyunoNissu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumSyunoNissu, Me.gccNumSyunoNissu, Me.gccNumSyunoNissu, Me.gccNumSyunoNissu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumSyunoNissu.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton44})
        Me.gccNumSyunoNissu.Size = New System.Drawing.Size(63, 30)
        Me.gccNumSyunoNissu.Spin.Wrap = False
        Me.gccNumSyunoNissu.TabIndex = 126
        Me.gccNumSyunoNissu.Value = Nothing
        Me.gccNumSyunoNissu.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton44
        '
        Me.DropDownButton44.Name = "DropDownButton44"
        '
        'gccNumKeikaSNissu
        '
        Me.gccNumKeikaSNissu.AllowDeleteToNull = True
        Me.gccNumKeikaSNissu.Enabled = False
        Me.gccNumKeikaSNissu.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaSNissu.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaSNissu.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaSNissu.Fields.IntegerPart.MinDigits = 1
        Me.gccNumKeikaSNissu.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaSNissu.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumKeikaSNissu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumKeikaSNissu.Location = New System.Drawing.Point(308, 11)
        Me.gccNumKeikaSNissu.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumKeikaSNissu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumKeikaSNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumKeikaSNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumKeikaSNissu.Name = "gccNumKeikaSNissu"
        Me.gccNumKeikaSNissu.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumKeikaSNissu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumKeikaSNissu, Me.gccNumKeikaSNissu, Me.gccNumKeikaSNissu, Me.gccNumKeikaSNissu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumKeikaSNissu.Size = New System.Drawing.Size(30, 26)
        Me.gccNumKeikaSNissu.Spin.Wrap = False
        Me.gccNumKeikaSNissu.TabIndex = 1374
        Me.gccNumKeikaSNissu.Value = Nothing
        Me.gccNumKeikaSNissu.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccNumSZanNissu
        '
        Me.gccNumSZanNissu.AllowDeleteToNull = True
        Me.gccNumSZanNissu.Enabled = False
        Me.gccNumSZanNissu.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSZanNissu.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSZanNissu.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSZanNissu.Fields.IntegerPart.MinDigits = 1
        Me.gccNumSZanNissu.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSZanNissu.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSZanNissu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSZanNissu.Location = New System.Drawing.Point(525, 11)
        Me.gccNumSZanNissu.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumSZanNissu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumSZanNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumSZanNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumSZanNissu.Name = "gccNumSZanNissu"
        Me.gccNumSZanNissu.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumSZanNissu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumSZanNissu, Me.gccNumSZanNissu, Me.gccNumSZanNissu, Me.gccNumSZanNissu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumSZanNissu.Size = New System.Drawing.Size(32, 26)
        Me.gccNumSZanNissu.Spin.Wrap = False
        Me.gccNumSZanNissu.TabIndex = 1372
        Me.gccNumSZanNissu.Value = Nothing
        Me.gccNumSZanNissu.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'gccNumSyunoZanNissu
        '
        Me.gccNumSyunoZanNissu.AllowDeleteToNull = True
        Me.gccNumSyunoZanNissu.Enabled = False
        Me.gccNumSyunoZanNissu.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumSyunoZanNissu.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumSyunoZanNissu.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumSyunoZanNissu.Fields.IntegerPart.MinDigits = 1
        Me.gccNumSyunoZanNissu.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumSyunoZanNissu.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.gccNumSyunoZanNissu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumSyunoZanNissu.Location = New System.Drawing.Point(406, 11)
        Me.gccNumSyunoZanNissu.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumSyunoZanNissu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.FitToRange
        Me.gccNumSyunoZanNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumSyunoZanNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumSyunoZanNissu.Name = "gccNumSyunoZanNissu"
        Me.gccNumSyunoZanNissu.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumSyunoZanNissu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control}, New Object() {Me.gccNumSyunoZanNissu, Me.gccNumSyunoZanNissu, Me.gccNumSyunoZanNissu, Me.gccNumSyunoZanNissu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumSyunoZanNissu.Size = New System.Drawing.Size(30, 26)
        Me.gccNumSyunoZanNissu.Spin.Wrap = False
        Me.gccNumSyunoZanNissu.TabIndex = 1370
        Me.gccNumSyunoZanNissu.Value = Nothing
        Me.gccNumSyunoZanNissu.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'lblYukoEnd
        '
        Me.lblYukoEnd.AutoSize = True
        Me.lblYukoEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.lblYukoEnd.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYukoEnd.Location = New System.Drawing.Point(15, 36)
        Me.lblYukoEnd.Name = "lblYukoEnd"
        Me.lblYukoEnd.Size = New System.Drawing.Size(93, 17)
        Me.lblYukoEnd.TabIndex = 1308
        Me.lblYukoEnd.Text = "使用終了日"
        '
        'GdtSiyouEd
        '
        Me.GdtSiyouEd.AutoSize = True
        DateLiteralField6.Text = "年"
        DateLiteralField7.Text = "月"
        DateLiteralField8.Text = "日"
        Me.GdtSiyouEd.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField2, DateLiteralField5, DateEraYearField1, DateLiteralField6, DateMonthField1, DateLiteralField7, DateDayField1, DateLiteralField8})
        Me.GdtSiyouEd.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSiyouEd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtSiyouEd.Location = New System.Drawing.Point(118, 32)
        Me.GdtSiyouEd.Name = "GdtSiyouEd"
        Me.GdtSiyouEd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton21})
        Me.GdtSiyouEd.Size = New System.Drawing.Size(188, 23)
        Me.GdtSiyouEd.TabIndex = 212
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtSiyouEd, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtSiyouEd, True)
        Me.GdtSiyouEd.Value = Nothing
        '
        'DropDownButton21
        '
        Me.DropDownButton21.Name = "DropDownButton21"
        '
        'GdtFukuSt
        '
        Me.GdtFukuSt.AutoSize = True
        DateLiteralField4.Text = "年"
        DateLiteralField1.Text = "月"
        DateLiteralField2.Text = "日"
        Me.GdtFukuSt.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateLiteralField3, DateEraYearField2, DateLiteralField4, DateMonthField2, DateLiteralField1, DateDayField2, DateLiteralField2})
        Me.GdtFukuSt.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtFukuSt.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtFukuSt.Location = New System.Drawing.Point(106, 3)
        Me.GdtFukuSt.Name = "GdtFukuSt"
        Me.GdtFukuSt.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton22})
        Me.GdtFukuSt.Size = New System.Drawing.Size(188, 23)
        Me.GdtFukuSt.TabIndex = 110
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtFukuSt, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtFukuSt, True)
        Me.GdtFukuSt.Value = Nothing
        '
        'DropDownButton22
        '
        Me.DropDownButton22.Name = "DropDownButton22"
        '
        'GdtSyohouHakko
        '
        Me.GdtSyohouHakko.AutoSize = True
        DateLiteralField10.Text = "年"
        DateLiteralField11.Text = "月"
        DateLiteralField12.Text = "日"
        Me.GdtSyohouHakko.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField3, DateLiteralField9, DateEraYearField3, DateLiteralField10, DateMonthField3, DateLiteralField11, DateDayField3, DateLiteralField12})
        Me.GdtSyohouHakko.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSyohouHakko.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtSyohouHakko.Location = New System.Drawing.Point(466, 42)
        Me.GdtSyohouHakko.Name = "GdtSyohouHakko"
        Me.GdtSyohouHakko.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton23})
        Me.GdtSyohouHakko.Size = New System.Drawing.Size(204, 23)
        Me.GdtSyohouHakko.TabIndex = 21
        Me.GdtSyohouHakko.Value = Nothing
        '
        'DropDownButton23
        '
        Me.DropDownButton23.Name = "DropDownButton23"
        '
        'lblSyohou
        '
        Me.lblSyohou.AutoSize = True
        Me.lblSyohou.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyohou.Location = New System.Drawing.Point(395, 38)
        Me.lblSyohou.Name = "lblSyohou"
        Me.lblSyohou.Size = New System.Drawing.Size(62, 30)
        Me.lblSyohou.TabIndex = 1301
        Me.lblSyohou.Text = "処 方 箋" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "発 行 日"
        '
        'lblFukuSt
        '
        Me.lblFukuSt.AutoSize = True
        Me.lblFukuSt.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblFukuSt.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFukuSt.Location = New System.Drawing.Point(6, 7)
        Me.lblFukuSt.Name = "lblFukuSt"
        Me.lblFukuSt.Size = New System.Drawing.Size(93, 17)
        Me.lblFukuSt.TabIndex = 1300
        Me.lblFukuSt.Text = "服薬開始日"
        '
        'GtbNissu
        '
        Me.GtbNissu.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GtbNissu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtbNissu.Location = New System.Drawing.Point(106, 59)
        Me.GtbNissu.Minimum = 1
        Me.GtbNissu.Name = "GtbNissu"
        Me.GtbNissu.Size = New System.Drawing.Size(396, 48)
        Me.GtbNissu.TabIndex = 114
        Thumb1.Name = "thumb1"
        Thumb1.Value = 1
        Me.GtbNissu.Thumbs.AddRange(New GrapeCity.Win.Bars.Thumb() {Thumb1})
        Me.GtbNissu.TickTextStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 17)
        Me.Label1.TabIndex = 1309
        Me.Label1.Text = "処方日数"
        '
        'tbxYakuzaishi
        '
        Me.tbxYakuzaishi.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxYakuzaishi.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.tbxYakuzaishi.Location = New System.Drawing.Point(916, 169)
        Me.tbxYakuzaishi.MaxLength = 15
        Me.tbxYakuzaishi.Name = "tbxYakuzaishi"
        Me.tbxYakuzaishi.Size = New System.Drawing.Size(146, 22)
        Me.tbxYakuzaishi.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(849, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 15)
        Me.Label2.TabIndex = 1313
        Me.Label2.Text = "薬 剤 師"
        '
        'tbxTokkijiko
        '
        Me.tbxTokkijiko.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxTokkijiko.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.tbxTokkijiko.Location = New System.Drawing.Point(109, 128)
        Me.tbxTokkijiko.MaxLength = 400
        Me.tbxTokkijiko.Multiline = True
        Me.tbxTokkijiko.Name = "tbxTokkijiko"
        Me.tbxTokkijiko.ReadOnly = True
        Me.tbxTokkijiko.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxTokkijiko.Size = New System.Drawing.Size(534, 53)
        Me.tbxTokkijiko.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(28, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 1318
        Me.Label3.Text = "特記事項"
        '
        'GcLabel20
        '
        Me.GcLabel20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel20.AutoSize = True
        Me.GcLabel20.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel20.CharSpacing = 7
        Me.GcLabel20.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel20.Location = New System.Drawing.Point(4, 8)
        Me.GcLabel20.Name = "GcLabel20"
        Me.GcLabel20.Size = New System.Drawing.Size(56, 19)
        Me.GcLabel20.TabIndex = 2
        Me.GcLabel20.Text = "種 類"
        Me.GcLabel20.TextHAlign = GrapeCity.Win.Common.TextHAlign.Distribute
        Me.GcLabel20.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'cbxJitenG02
        '
        Me.cbxJitenG02.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxJitenG02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxJitenG02.Enabled = False
        Me.cbxJitenG02.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxJitenG02.FormattingEnabled = True
        Me.cbxJitenG02.Items.AddRange(New Object() {"就寝前"})
        Me.cbxJitenG02.Location = New System.Drawing.Point(141, 74)
        Me.cbxJitenG02.Name = "cbxJitenG02"
        Me.cbxJitenG02.Size = New System.Drawing.Size(82, 24)
        Me.cbxJitenG02.TabIndex = 233
        '
        'cbxJitenG03
        '
        Me.cbxJitenG03.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxJitenG03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxJitenG03.Enabled = False
        Me.cbxJitenG03.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxJitenG03.FormattingEnabled = True
        Me.cbxJitenG03.Items.AddRange(New Object() {"就寝前"})
        Me.cbxJitenG03.Location = New System.Drawing.Point(141, 109)
        Me.cbxJitenG03.Name = "cbxJitenG03"
        Me.cbxJitenG03.Size = New System.Drawing.Size(82, 24)
        Me.cbxJitenG03.TabIndex = 243
        '
        'cbxJitenG04
        '
        Me.cbxJitenG04.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxJitenG04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxJitenG04.Enabled = False
        Me.cbxJitenG04.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxJitenG04.FormattingEnabled = True
        Me.cbxJitenG04.Items.AddRange(New Object() {"就寝前"})
        Me.cbxJitenG04.Location = New System.Drawing.Point(141, 144)
        Me.cbxJitenG04.Name = "cbxJitenG04"
        Me.cbxJitenG04.Size = New System.Drawing.Size(82, 24)
        Me.cbxJitenG04.TabIndex = 253
        '
        'cbxJitenG05
        '
        Me.cbxJitenG05.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxJitenG05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxJitenG05.Enabled = False
        Me.cbxJitenG05.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxJitenG05.FormattingEnabled = True
        Me.cbxJitenG05.Items.AddRange(New Object() {"就寝前"})
        Me.cbxJitenG05.Location = New System.Drawing.Point(141, 179)
        Me.cbxJitenG05.Name = "cbxJitenG05"
        Me.cbxJitenG05.Size = New System.Drawing.Size(82, 24)
        Me.cbxJitenG05.TabIndex = 263
        '
        'cbxJitenG06
        '
        Me.cbxJitenG06.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxJitenG06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxJitenG06.Enabled = False
        Me.cbxJitenG06.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxJitenG06.FormattingEnabled = True
        Me.cbxJitenG06.Items.AddRange(New Object() {"就寝前"})
        Me.cbxJitenG06.Location = New System.Drawing.Point(141, 214)
        Me.cbxJitenG06.Name = "cbxJitenG06"
        Me.cbxJitenG06.Size = New System.Drawing.Size(82, 24)
        Me.cbxJitenG06.TabIndex = 273
        '
        'TableRow9
        '
        Me.TableRow9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TableRow9.Height = 14.37!
        '
        'TableRow8
        '
        Me.TableRow8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TableRow8.Height = 14.37!
        '
        'TableRow7
        '
        Me.TableRow7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableRow7.Height = 14.37!
        '
        'TableRow6
        '
        Me.TableRow6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableRow6.Height = 14.37!
        '
        'TableRow5
        '
        Me.TableRow5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableRow5.Height = 14.37!
        '
        'TableRow3
        '
        Me.TableRow3.BackColor = System.Drawing.Color.LightGray
        Me.TableRow3.Height = 6.9!
        '
        'TableRow2
        '
        Me.TableRow2.Height = 6.9!
        '
        'TableColumn11
        '
        Me.TableColumn11.Width = 21.3!
        '
        'TableColumn12
        '
        Me.TableColumn12.BackColor = System.Drawing.Color.White
        Me.TableColumn12.Width = 23.12!
        '
        'TableColumn9
        '
        Me.TableColumn9.BackColor = System.Drawing.Color.White
        Me.TableColumn9.Width = 16.36!
        '
        'gccTblGaiyo
        '
        Me.gccTblGaiyo.BackColor = System.Drawing.SystemColors.Control
        '
        'DY1201
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1215, 624)
        Me.Name = "DY1201"
        CType(Me.gccNumGKaisu04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DropDownButton36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DropDownButton36.ResumeLayout(False)
        CType(Me.gccSideBtnKClear04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu05.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu05.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu05.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu05.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu05.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu05.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DropDownButton37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DropDownButton37.ResumeLayout(False)
        CType(Me.gccSideBtnKClear05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu06.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu06.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu06.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu06.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu06.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu06.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumGKaisu06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DropDownButton38, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DropDownButton38.ResumeLayout(False)
        CType(Me.gccSideBtnKClear06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKaisu.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKaisu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKaisu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKaisu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKaisu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKaisu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKaisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DropDownButton41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DropDownButton41.ResumeLayout(False)
        CType(Me.gccSideBtnTKClear01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumNissu.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaNissu.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumZanNissu.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumZanNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumZanNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumZanNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumZanNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumZanNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumZanNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoNissu.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DropDownButton44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaSNissu.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaSNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaSNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaSNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaSNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaSNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumKeikaSNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSZanNissu.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSZanNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSZanNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSZanNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSZanNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSZanNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSZanNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoZanNissu.Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoZanNissu.Fields.SignSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoZanNissu.Fields.SignPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoZanNissu.Fields.IntegerPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoZanNissu.Fields.DecimalSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoZanNissu.Fields.DecimalPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumSyunoZanNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSiyouEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DropDownButton21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtFukuSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DropDownButton22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSyohouHakko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DropDownButton23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtbNissu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableRow9.ResumeLayout(False)
        Me.TableRow8.ResumeLayout(False)
        Me.TableRow7.ResumeLayout(False)
        Me.TableRow6.ResumeLayout(False)
        Me.TableRow5.ResumeLayout(False)
        Me.TableRow3.ResumeLayout(False)
        Me.TableColumn12.ResumeLayout(False)
        Me.TableColumn9.ResumeLayout(False)
        Me.gccTblGaiyo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
