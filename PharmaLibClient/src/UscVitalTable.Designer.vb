Partial Class UscVitalTable
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DateAmPmDisplayField2 As GrapeCity.Win.Editors.Fields.DateAmPmDisplayField = New GrapeCity.Win.Editors.Fields.DateAmPmDisplayField()
        Dim DateLiteralDisplayField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateShortHourDisplayField2 As GrapeCity.Win.Editors.Fields.DateShortHourDisplayField = New GrapeCity.Win.Editors.Fields.DateShortHourDisplayField()
        Dim DateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMinuteDisplayField2 As GrapeCity.Win.Editors.Fields.DateMinuteDisplayField = New GrapeCity.Win.Editors.Fields.DateMinuteDisplayField()
        Dim DateLiteralDisplayField4 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateAmPmField2 As GrapeCity.Win.Editors.Fields.DateAmPmField = New GrapeCity.Win.Editors.Fields.DateAmPmField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateShortHourField2 As GrapeCity.Win.Editors.Fields.DateShortHourField = New GrapeCity.Win.Editors.Fields.DateShortHourField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMinuteField2 As GrapeCity.Win.Editors.Fields.DateMinuteField = New GrapeCity.Win.Editors.Fields.DateMinuteField()
        Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim Border1 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border2 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border3 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border4 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border5 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border6 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border7 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border8 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border9 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border10 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border11 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border12 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border13 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border14 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border15 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border16 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border17 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border18 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border19 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border20 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border21 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border22 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border23 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border24 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border25 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border26 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border27 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border28 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border29 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border30 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border31 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border32 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Me.gccShortcut = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccNumVal10 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton9 = New GrapeCity.Win.Editors.DropDownButton()
        Me.SideButton9 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumVal09 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton8 = New GrapeCity.Win.Editors.DropDownButton()
        Me.SideButton8 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumVal08 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton7 = New GrapeCity.Win.Editors.DropDownButton()
        Me.SideButton7 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumVal07 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton6 = New GrapeCity.Win.Editors.DropDownButton()
        Me.SideButton6 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumVal06 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton5 = New GrapeCity.Win.Editors.DropDownButton()
        Me.SideButton5 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumVal05 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton()
        Me.SideButton4 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumVal04 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.SideButton3 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumVal03 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.SideButton2 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumVal02 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.SideButton1 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumVal01 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccDropDownBtnCalc01 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnClear01 = New GrapeCity.Win.Editors.SideButton()
        Me.gccTimeStart = New GrapeCity.Win.Editors.GcTime(Me.components)
        Me.gccNumValidator = New GrapeCity.Win.Editors.GcNumberValidator()
        Me.gccTblVital = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn2 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn4 = New GrapeCity.Win.Containers.TableColumn()
        Me.tbrVitalRowHead = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow01 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow02 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow03 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow04 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow05 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow06 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow07 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow08 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow09 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow10 = New GrapeCity.Win.Containers.TableRow()
        Me.gccLblRowTitle01 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblColHead2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit01 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle02 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle03 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit02 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit03 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle04 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle05 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle06 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle07 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle08 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle09 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit04 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit05 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit06 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit07 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit08 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit09 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUnit10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblColHead1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccTbxMemo = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccTblContainerHead = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.gccTblContainerHeadCol1 = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTblContainerHeadCol2 = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTblContainerHeadCol3 = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTblContainerHeadCol4 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow1 = New GrapeCity.Win.Containers.TableRow()
        Me.GcLabel1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBtnTimeStart = New GrapeCity.Win.Buttons.GcButton()
        Me.gccTblContainerMemoHead = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn3 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn5 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow2 = New GrapeCity.Win.Containers.TableRow()
        Me.gccLblMemoCnt = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblMemo = New GrapeCity.Win.Buttons.GcLabel()
        Me.tbrContainerRowMemo = New GrapeCity.Win.Containers.TableRow()
        Me.tbrContainerRowMemoCaption = New GrapeCity.Win.Containers.TableRow()
        Me.tbrContainerRowVital = New GrapeCity.Win.Containers.TableRow()
        Me.tbrContainerRowCaption = New GrapeCity.Win.Containers.TableRow()
        Me.TableLayout1Col = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTblContainer = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.ttpHanrei = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.gccNumVal10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumVal09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumVal08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumVal07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumVal06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumVal05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumVal04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumVal03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumVal02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumVal01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTimeStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTblVital, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblVital.SuspendLayout()
        CType(Me.gccTbxMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTblContainerHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblContainerHead.SuspendLayout()
        CType(Me.gccTblContainerMemoHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblContainerMemoHead.SuspendLayout()
        CType(Me.gccTblContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccNumVal10
        '
        Me.gccNumVal10.AllowDeleteToNull = True
        Me.gccNumVal10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal10.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal10.Location = New System.Drawing.Point(208, 395)
        Me.gccNumVal10.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal10.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal10.Name = "gccNumVal10"
        Me.gccNumVal10.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal10, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal10.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton9, Me.SideButton9})
        Me.gccNumVal10.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal10.Spin.Wrap = False
        Me.gccNumVal10.TabIndex = 1
        Me.gccNumVal10.Value = Nothing
        Me.gccNumVal10.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton9
        '
        Me.DropDownButton9.Name = "DropDownButton9"
        '
        'SideButton9
        '
        Me.SideButton9.Name = "SideButton9"
        Me.SideButton9.Text = "x"
        '
        'gccNumVal09
        '
        Me.gccNumVal09.AllowDeleteToNull = True
        Me.gccNumVal09.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal09.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal09.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal09.Location = New System.Drawing.Point(208, 356)
        Me.gccNumVal09.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal09.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal09.Name = "gccNumVal09"
        Me.gccNumVal09.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal09, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal09.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton8, Me.SideButton8})
        Me.gccNumVal09.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal09.Spin.Wrap = False
        Me.gccNumVal09.TabIndex = 1
        Me.gccNumVal09.Value = Nothing
        Me.gccNumVal09.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton8
        '
        Me.DropDownButton8.Name = "DropDownButton8"
        '
        'SideButton8
        '
        Me.SideButton8.Name = "SideButton8"
        Me.SideButton8.Text = "x"
        '
        'gccNumVal08
        '
        Me.gccNumVal08.AllowDeleteToNull = True
        Me.gccNumVal08.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal08.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal08.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal08.Location = New System.Drawing.Point(208, 317)
        Me.gccNumVal08.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal08.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal08.Name = "gccNumVal08"
        Me.gccNumVal08.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal08, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal08.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton7, Me.SideButton7})
        Me.gccNumVal08.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal08.Spin.Wrap = False
        Me.gccNumVal08.TabIndex = 1
        Me.gccNumVal08.Value = Nothing
        Me.gccNumVal08.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton7
        '
        Me.DropDownButton7.Name = "DropDownButton7"
        '
        'SideButton7
        '
        Me.SideButton7.Name = "SideButton7"
        Me.SideButton7.Text = "x"
        '
        'gccNumVal07
        '
        Me.gccNumVal07.AllowDeleteToNull = True
        Me.gccNumVal07.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal07.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal07.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal07.Location = New System.Drawing.Point(208, 278)
        Me.gccNumVal07.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal07.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal07.Name = "gccNumVal07"
        Me.gccNumVal07.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal07, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal07.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton6, Me.SideButton6})
        Me.gccNumVal07.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal07.Spin.Wrap = False
        Me.gccNumVal07.TabIndex = 1
        Me.gccNumVal07.Value = Nothing
        Me.gccNumVal07.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton6
        '
        Me.DropDownButton6.Name = "DropDownButton6"
        '
        'SideButton6
        '
        Me.SideButton6.Name = "SideButton6"
        Me.SideButton6.Text = "x"
        '
        'gccNumVal06
        '
        Me.gccNumVal06.AllowDeleteToNull = True
        Me.gccNumVal06.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal06.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal06.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal06.Location = New System.Drawing.Point(208, 239)
        Me.gccNumVal06.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal06.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal06.Name = "gccNumVal06"
        Me.gccNumVal06.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal06, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal06.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton5, Me.SideButton5})
        Me.gccNumVal06.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal06.Spin.Wrap = False
        Me.gccNumVal06.TabIndex = 1
        Me.gccNumVal06.Value = Nothing
        Me.gccNumVal06.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton5
        '
        Me.DropDownButton5.Name = "DropDownButton5"
        '
        'SideButton5
        '
        Me.SideButton5.Name = "SideButton5"
        Me.SideButton5.Text = "x"
        '
        'gccNumVal05
        '
        Me.gccNumVal05.AllowDeleteToNull = True
        Me.gccNumVal05.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal05.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal05.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal05.Location = New System.Drawing.Point(208, 200)
        Me.gccNumVal05.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal05.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal05.Name = "gccNumVal05"
        Me.gccNumVal05.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal05, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal05.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4, Me.SideButton4})
        Me.gccNumVal05.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal05.Spin.Wrap = False
        Me.gccNumVal05.TabIndex = 1
        Me.gccNumVal05.Value = Nothing
        Me.gccNumVal05.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'SideButton4
        '
        Me.SideButton4.Name = "SideButton4"
        Me.SideButton4.Text = "x"
        '
        'gccNumVal04
        '
        Me.gccNumVal04.AllowDeleteToNull = True
        Me.gccNumVal04.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal04.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal04.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal04.Location = New System.Drawing.Point(208, 162)
        Me.gccNumVal04.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal04.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal04.Name = "gccNumVal04"
        Me.gccNumVal04.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal04, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal04.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3, Me.SideButton3})
        Me.gccNumVal04.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal04.Spin.Wrap = False
        Me.gccNumVal04.TabIndex = 1
        Me.gccNumVal04.Value = Nothing
        Me.gccNumVal04.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'SideButton3
        '
        Me.SideButton3.Name = "SideButton3"
        Me.SideButton3.Text = "x"
        '
        'gccNumVal03
        '
        Me.gccNumVal03.AllowDeleteToNull = True
        Me.gccNumVal03.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal03.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal03.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal03.Location = New System.Drawing.Point(208, 123)
        Me.gccNumVal03.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal03.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal03.Name = "gccNumVal03"
        Me.gccNumVal03.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal03, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal03.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2, Me.SideButton2})
        Me.gccNumVal03.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal03.Spin.Wrap = False
        Me.gccNumVal03.TabIndex = 1
        Me.gccNumVal03.Value = Nothing
        Me.gccNumVal03.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'SideButton2
        '
        Me.SideButton2.Name = "SideButton2"
        Me.SideButton2.Text = "x"
        '
        'gccNumVal02
        '
        Me.gccNumVal02.AllowDeleteToNull = True
        Me.gccNumVal02.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal02.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal02.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal02.Location = New System.Drawing.Point(208, 84)
        Me.gccNumVal02.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal02.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal02.Name = "gccNumVal02"
        Me.gccNumVal02.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal02, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal02.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1, Me.SideButton1})
        Me.gccNumVal02.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal02.Spin.Wrap = False
        Me.gccNumVal02.TabIndex = 1
        Me.gccNumVal02.Value = Nothing
        Me.gccNumVal02.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'SideButton1
        '
        Me.SideButton1.Name = "SideButton1"
        Me.SideButton1.Text = "x"
        '
        'gccNumVal01
        '
        Me.gccNumVal01.AllowDeleteToNull = True
        Me.gccNumVal01.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumVal01.Fields.IntegerPart.MinDigits = 1
        Me.gccNumVal01.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumVal01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumVal01.Location = New System.Drawing.Point(208, 45)
        Me.gccNumVal01.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumVal01.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumVal01.Name = "gccNumVal01"
        Me.gccNumVal01.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccShortcut.SetShortcuts(Me.gccNumVal01, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.Enter}, New Object() {Me.gccShortcut}, New String() {"NextControl"}))
        Me.gccNumVal01.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.gccDropDownBtnCalc01, Me.gccSideBtnClear01})
        Me.gccNumVal01.Size = New System.Drawing.Size(101, 28)
        Me.gccNumVal01.Spin.Wrap = False
        Me.gccNumVal01.TabIndex = 1
        Me.gccNumVal01.Value = Nothing
        Me.gccNumVal01.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'gccDropDownBtnCalc01
        '
        Me.gccDropDownBtnCalc01.Name = "gccDropDownBtnCalc01"
        '
        'gccSideBtnClear01
        '
        Me.gccSideBtnClear01.Name = "gccSideBtnClear01"
        Me.gccSideBtnClear01.Text = "x"
        '
        'gccTimeStart
        '
        Me.gccTimeStart.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        DateShortHourDisplayField2.Hour12Mode = CType(0, GrapeCity.Win.Editors.Hour12Mode)
        DateLiteralDisplayField3.Text = "時"
        DateMinuteDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField4.Text = "分"
        Me.gccTimeStart.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateAmPmDisplayField2, DateLiteralDisplayField2, DateShortHourDisplayField2, DateLiteralDisplayField3, DateMinuteDisplayField2, DateLiteralDisplayField4})
        Me.gccTimeStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTimeStart.Enabled = False
        DateShortHourField2.Hour12Mode = CType(0, GrapeCity.Win.Editors.Hour12Mode)
        DateLiteralField4.Text = "時"
        DateLiteralField5.Text = "分"
        Me.gccTimeStart.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateAmPmField2, DateLiteralField3, DateShortHourField2, DateLiteralField4, DateMinuteField2, DateLiteralField5})
        Me.gccTimeStart.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccTimeStart.Location = New System.Drawing.Point(261, 5)
        Me.gccTimeStart.Name = "gccTimeStart"
        Me.gccShortcut.SetShortcuts(Me.gccTimeStart, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F5, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter, System.Windows.Forms.Keys.Enter}, New Object() {Me.gccTimeStart, Me.gccTimeStart, Me.gccTimeStart, Me.gccShortcut}, New String() {"ShortcutClear", "SetNow", "ApplyRecommendedValue", "NextControl"}))
        Me.gccTimeStart.Size = New System.Drawing.Size(114, 30)
        Me.gccTimeStart.TabIndex = 30
        Me.gccTimeStart.TabStop = False
        Me.ttpHanrei.SetToolTip(Me.gccTimeStart, "午前、午後の入力方法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1…午前" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2…午後")
        Me.gccTimeStart.Value = Nothing
        '
        'gccTblVital
        '
        Border1.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border1.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border1.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border1.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border2.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border2.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border2.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border2.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border3.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border3.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border3.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border3.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border4.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border4.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border4.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border4.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border5.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border5.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border5.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border5.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border6.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border6.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border6.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border6.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border7.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border7.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border7.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border7.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border8.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border8.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border8.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border8.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border9.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border9.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border9.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border9.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border10.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border10.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border10.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border10.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border11.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border11.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border11.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border12.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border12.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border12.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border13.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border13.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border13.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border14.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border14.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border14.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border15.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border15.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border15.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border16.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border16.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border16.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border17.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border17.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border17.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border18.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border18.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border18.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border19.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border19.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border19.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border20.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border20.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border20.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border21.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border21.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border21.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border22.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border22.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border22.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border23.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border23.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border23.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border24.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border24.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border24.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border25.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border25.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border25.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border26.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border26.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border26.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border27.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border27.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border27.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border28.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border28.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border28.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border29.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border29.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border29.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border30.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border30.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border30.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border31.Bottom = New GrapeCity.Win.Containers.Line(CType(13, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border31.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border31.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border31.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border32.Bottom = New GrapeCity.Win.Containers.Line(CType(13, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border32.Left = New GrapeCity.Win.Containers.Line(CType(5, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border32.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border32.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Me.gccTblVital.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn1, Me.TableColumn2, Me.TableColumn4})
        Me.gccTblVital.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.tbrVitalRowHead, Me.tbrVitalRow01, Me.tbrVitalRow02, Me.tbrVitalRow03, Me.tbrVitalRow04, Me.tbrVitalRow05, Me.tbrVitalRow06, Me.tbrVitalRow07, Me.tbrVitalRow08, Me.tbrVitalRow09, Me.tbrVitalRow10})
        Me.gccTblVital.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 1), System.Drawing.Color.White, Border1, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 2), System.Drawing.SystemColors.Control, Border2, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 3), System.Drawing.Color.White, Border3, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 4), System.Drawing.SystemColors.Control, Border4, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 5), System.Drawing.Color.White, Border5, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 6), System.Drawing.SystemColors.Control, Border6, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 7), System.Drawing.Color.White, Border7, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 8), System.Drawing.SystemColors.Control, Border8, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 9), System.Drawing.Color.White, Border9, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 10), System.Drawing.SystemColors.Control, Border10, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 1), System.Drawing.Color.White, Border11, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 2), System.Drawing.SystemColors.Control, Border12, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 3), System.Drawing.Color.White, Border13, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 4), System.Drawing.SystemColors.Control, Border14, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 5), System.Drawing.Color.White, Border15, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 6), System.Drawing.SystemColors.Control, Border16, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 7), System.Drawing.Color.White, Border17, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 8), System.Drawing.SystemColors.Control, Border18, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 9), System.Drawing.Color.White, Border19, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 10), System.Drawing.SystemColors.Control, Border20, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 1), System.Drawing.Color.White, Border21, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 2), System.Drawing.SystemColors.Control, Border22, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 3), System.Drawing.Color.White, Border23, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 4), System.Drawing.SystemColors.Control, Border24, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 5), System.Drawing.Color.White, Border25, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 6), System.Drawing.SystemColors.Control, Border26, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 7), System.Drawing.Color.White, Border27, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 8), System.Drawing.SystemColors.Control, Border28, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 9), System.Drawing.Color.White, Border29, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 10), System.Drawing.SystemColors.Control, Border30, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), System.Drawing.Color.Empty, Border31, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), 2, 1, System.Drawing.Color.Empty, Border32, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle01, 0, 1)
        Me.gccTblVital.Controls.Add(Me.gccNumVal01, 1, 1)
        Me.gccTblVital.Controls.Add(Me.gccLblColHead2, 1, 0)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit01, 2, 1)
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle02, 0, 2)
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle03, 0, 3)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit02, 2, 2)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit03, 2, 3)
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle04, 0, 4)
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle05, 0, 5)
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle06, 0, 6)
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle07, 0, 7)
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle08, 0, 8)
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle09, 0, 9)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit04, 2, 4)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit05, 2, 5)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit06, 2, 6)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit07, 2, 7)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit08, 2, 8)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit09, 2, 9)
        Me.gccTblVital.Controls.Add(Me.gccLblUnit10, 2, 10)
        Me.gccTblVital.Controls.Add(Me.gccLblRowTitle10, 0, 10)
        Me.gccTblVital.Controls.Add(Me.gccNumVal02, 1, 2)
        Me.gccTblVital.Controls.Add(Me.gccNumVal03, 1, 3)
        Me.gccTblVital.Controls.Add(Me.gccNumVal04, 1, 4)
        Me.gccTblVital.Controls.Add(Me.gccNumVal05, 1, 5)
        Me.gccTblVital.Controls.Add(Me.gccNumVal06, 1, 6)
        Me.gccTblVital.Controls.Add(Me.gccNumVal07, 1, 7)
        Me.gccTblVital.Controls.Add(Me.gccNumVal08, 1, 8)
        Me.gccTblVital.Controls.Add(Me.gccNumVal09, 1, 9)
        Me.gccTblVital.Controls.Add(Me.gccNumVal10, 1, 10)
        Me.gccTblVital.Controls.Add(Me.gccLblColHead1, 0, 0)
        Me.gccTblVital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTblVital.Location = New System.Drawing.Point(0, 40)
        Me.gccTblVital.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblVital.Name = "gccTblVital"
        Me.gccTblVital.Padding = New System.Windows.Forms.Padding(1)
        Me.gccTblVital.Size = New System.Drawing.Size(380, 430)
        Me.gccTblVital.TabIndex = 1
        TableColumn1.Width = 52.14!
        TableColumn2.Width = 29.62!
        TableColumn4.Width = 18.25!
        Me.tbrVitalRowHead.BackColor = System.Drawing.Color.Silver
        Me.tbrVitalRowHead.Height = 9.09!
        Me.tbrVitalRow01.Height = 9.09!
        Me.tbrVitalRow02.Height = 9.09!
        Me.tbrVitalRow03.Height = 9.09!
        Me.tbrVitalRow04.Height = 9.09!
        Me.tbrVitalRow05.Height = 9.09!
        Me.tbrVitalRow06.Height = 9.09!
        Me.tbrVitalRow07.Height = 9.09!
        Me.tbrVitalRow08.Height = 9.09!
        Me.tbrVitalRow09.Height = 9.09!
        Me.tbrVitalRow10.Height = 9.09!
        '
        'gccLblRowTitle01
        '
        Me.gccLblRowTitle01.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle01.AutoSize = True
        Me.gccLblRowTitle01.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle01.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle01.Location = New System.Drawing.Point(11, 47)
        Me.gccLblRowTitle01.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle01.Name = "gccLblRowTitle01"
        Me.gccLblRowTitle01.Size = New System.Drawing.Size(48, 24)
        Me.gccLblRowTitle01.TabIndex = 1
        Me.gccLblRowTitle01.Text = "脈拍"
        Me.gccLblRowTitle01.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblColHead2
        '
        Me.gccLblColHead2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblColHead2.AutoSize = True
        Me.gccLblColHead2.BackColor = System.Drawing.Color.Transparent
        Me.gccLblColHead2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblColHead2.Location = New System.Drawing.Point(254, 7)
        Me.gccLblColHead2.Name = "gccLblColHead2"
        Me.gccLblColHead2.Size = New System.Drawing.Size(68, 24)
        Me.gccLblColHead2.TabIndex = 1
        Me.gccLblColHead2.Text = "測定値"
        Me.gccLblColHead2.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.gccLblColHead2.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit01
        '
        Me.gccLblUnit01.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit01.AutoSize = True
        Me.gccLblUnit01.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit01.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit01.Location = New System.Drawing.Point(315, 47)
        Me.gccLblUnit01.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit01.Name = "gccLblUnit01"
        Me.gccLblUnit01.Size = New System.Drawing.Size(58, 24)
        Me.gccLblUnit01.TabIndex = 1
        Me.gccLblUnit01.Text = "回/分"
        Me.gccLblUnit01.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblRowTitle02
        '
        Me.gccLblRowTitle02.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle02.AutoSize = True
        Me.gccLblRowTitle02.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle02.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle02.Location = New System.Drawing.Point(11, 86)
        Me.gccLblRowTitle02.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle02.Name = "gccLblRowTitle02"
        Me.gccLblRowTitle02.Size = New System.Drawing.Size(81, 24)
        Me.gccLblRowTitle02.TabIndex = 1
        Me.gccLblRowTitle02.Text = "血圧　高"
        Me.gccLblRowTitle02.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblRowTitle03
        '
        Me.gccLblRowTitle03.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle03.AutoSize = True
        Me.gccLblRowTitle03.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle03.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle03.Location = New System.Drawing.Point(11, 125)
        Me.gccLblRowTitle03.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle03.Name = "gccLblRowTitle03"
        Me.gccLblRowTitle03.Size = New System.Drawing.Size(81, 24)
        Me.gccLblRowTitle03.TabIndex = 1
        Me.gccLblRowTitle03.Text = "血圧　低"
        Me.gccLblRowTitle03.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit02
        '
        Me.gccLblUnit02.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit02.AutoSize = True
        Me.gccLblUnit02.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit02.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit02.Location = New System.Drawing.Point(315, 86)
        Me.gccLblUnit02.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit02.Name = "gccLblUnit02"
        Me.gccLblUnit02.Size = New System.Drawing.Size(59, 24)
        Me.gccLblUnit02.TabIndex = 1
        Me.gccLblUnit02.Text = "mmHg"
        Me.gccLblUnit02.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit03
        '
        Me.gccLblUnit03.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit03.AutoSize = True
        Me.gccLblUnit03.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit03.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit03.Location = New System.Drawing.Point(315, 125)
        Me.gccLblUnit03.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit03.Name = "gccLblUnit03"
        Me.gccLblUnit03.Size = New System.Drawing.Size(59, 24)
        Me.gccLblUnit03.TabIndex = 1
        Me.gccLblUnit03.Text = "mmHg"
        Me.gccLblUnit03.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblRowTitle04
        '
        Me.gccLblRowTitle04.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle04.AutoSize = True
        Me.gccLblRowTitle04.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle04.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle04.Location = New System.Drawing.Point(11, 164)
        Me.gccLblRowTitle04.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle04.Name = "gccLblRowTitle04"
        Me.gccLblRowTitle04.Size = New System.Drawing.Size(48, 24)
        Me.gccLblRowTitle04.TabIndex = 1
        Me.gccLblRowTitle04.Text = "体温"
        Me.gccLblRowTitle04.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblRowTitle05
        '
        Me.gccLblRowTitle05.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle05.AutoSize = True
        Me.gccLblRowTitle05.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle05.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle05.Location = New System.Drawing.Point(11, 202)
        Me.gccLblRowTitle05.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle05.Name = "gccLblRowTitle05"
        Me.gccLblRowTitle05.Size = New System.Drawing.Size(146, 24)
        Me.gccLblRowTitle05.TabIndex = 1
        Me.gccLblRowTitle05.Text = "血中酸素飽和度"
        Me.gccLblRowTitle05.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblRowTitle06
        '
        Me.gccLblRowTitle06.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle06.AutoSize = True
        Me.gccLblRowTitle06.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle06.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle06.Location = New System.Drawing.Point(11, 241)
        Me.gccLblRowTitle06.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle06.Name = "gccLblRowTitle06"
        Me.gccLblRowTitle06.Size = New System.Drawing.Size(97, 24)
        Me.gccLblRowTitle06.TabIndex = 1
        Me.gccLblRowTitle06.Text = "自由項目1"
        Me.gccLblRowTitle06.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblRowTitle07
        '
        Me.gccLblRowTitle07.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle07.AutoSize = True
        Me.gccLblRowTitle07.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle07.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle07.Location = New System.Drawing.Point(11, 280)
        Me.gccLblRowTitle07.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle07.Name = "gccLblRowTitle07"
        Me.gccLblRowTitle07.Size = New System.Drawing.Size(97, 24)
        Me.gccLblRowTitle07.TabIndex = 1
        Me.gccLblRowTitle07.Text = "自由項目2"
        Me.gccLblRowTitle07.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblRowTitle08
        '
        Me.gccLblRowTitle08.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle08.AutoSize = True
        Me.gccLblRowTitle08.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle08.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle08.Location = New System.Drawing.Point(11, 319)
        Me.gccLblRowTitle08.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle08.Name = "gccLblRowTitle08"
        Me.gccLblRowTitle08.Size = New System.Drawing.Size(97, 24)
        Me.gccLblRowTitle08.TabIndex = 1
        Me.gccLblRowTitle08.Text = "自由項目3"
        Me.gccLblRowTitle08.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblRowTitle09
        '
        Me.gccLblRowTitle09.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle09.AutoSize = True
        Me.gccLblRowTitle09.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle09.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle09.Location = New System.Drawing.Point(11, 358)
        Me.gccLblRowTitle09.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle09.Name = "gccLblRowTitle09"
        Me.gccLblRowTitle09.Size = New System.Drawing.Size(97, 24)
        Me.gccLblRowTitle09.TabIndex = 1
        Me.gccLblRowTitle09.Text = "自由項目4"
        Me.gccLblRowTitle09.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit04
        '
        Me.gccLblUnit04.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit04.AutoSize = True
        Me.gccLblUnit04.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit04.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit04.Location = New System.Drawing.Point(315, 164)
        Me.gccLblUnit04.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit04.Name = "gccLblUnit04"
        Me.gccLblUnit04.Size = New System.Drawing.Size(28, 24)
        Me.gccLblUnit04.TabIndex = 1
        Me.gccLblUnit04.Text = "℃"
        Me.gccLblUnit04.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit05
        '
        Me.gccLblUnit05.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit05.AutoSize = True
        Me.gccLblUnit05.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit05.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit05.Location = New System.Drawing.Point(315, 202)
        Me.gccLblUnit05.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit05.Name = "gccLblUnit05"
        Me.gccLblUnit05.Size = New System.Drawing.Size(28, 24)
        Me.gccLblUnit05.TabIndex = 1
        Me.gccLblUnit05.Text = "％"
        Me.gccLblUnit05.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit06
        '
        Me.gccLblUnit06.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit06.AutoSize = True
        Me.gccLblUnit06.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit06.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit06.Location = New System.Drawing.Point(315, 241)
        Me.gccLblUnit06.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit06.Name = "gccLblUnit06"
        Me.gccLblUnit06.Size = New System.Drawing.Size(53, 24)
        Me.gccLblUnit06.TabIndex = 1
        Me.gccLblUnit06.Text = "[unit]"
        Me.gccLblUnit06.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit07
        '
        Me.gccLblUnit07.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit07.AutoSize = True
        Me.gccLblUnit07.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit07.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit07.Location = New System.Drawing.Point(315, 280)
        Me.gccLblUnit07.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit07.Name = "gccLblUnit07"
        Me.gccLblUnit07.Size = New System.Drawing.Size(53, 24)
        Me.gccLblUnit07.TabIndex = 1
        Me.gccLblUnit07.Text = "[unit]"
        Me.gccLblUnit07.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit08
        '
        Me.gccLblUnit08.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit08.AutoSize = True
        Me.gccLblUnit08.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit08.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit08.Location = New System.Drawing.Point(315, 319)
        Me.gccLblUnit08.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit08.Name = "gccLblUnit08"
        Me.gccLblUnit08.Size = New System.Drawing.Size(53, 24)
        Me.gccLblUnit08.TabIndex = 1
        Me.gccLblUnit08.Text = "[unit]"
        Me.gccLblUnit08.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit09
        '
        Me.gccLblUnit09.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit09.AutoSize = True
        Me.gccLblUnit09.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit09.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit09.Location = New System.Drawing.Point(315, 358)
        Me.gccLblUnit09.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit09.Name = "gccLblUnit09"
        Me.gccLblUnit09.Size = New System.Drawing.Size(53, 24)
        Me.gccLblUnit09.TabIndex = 1
        Me.gccLblUnit09.Text = "[unit]"
        Me.gccLblUnit09.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblUnit10
        '
        Me.gccLblUnit10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblUnit10.AutoSize = True
        Me.gccLblUnit10.BackColor = System.Drawing.Color.Transparent
        Me.gccLblUnit10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUnit10.Location = New System.Drawing.Point(315, 397)
        Me.gccLblUnit10.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.gccLblUnit10.Name = "gccLblUnit10"
        Me.gccLblUnit10.Size = New System.Drawing.Size(53, 24)
        Me.gccLblUnit10.TabIndex = 1
        Me.gccLblUnit10.Text = "[unit]"
        Me.gccLblUnit10.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblRowTitle10
        '
        Me.gccLblRowTitle10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblRowTitle10.AutoSize = True
        Me.gccLblRowTitle10.BackColor = System.Drawing.Color.Transparent
        Me.gccLblRowTitle10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblRowTitle10.Location = New System.Drawing.Point(11, 397)
        Me.gccLblRowTitle10.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.gccLblRowTitle10.Name = "gccLblRowTitle10"
        Me.gccLblRowTitle10.Size = New System.Drawing.Size(97, 24)
        Me.gccLblRowTitle10.TabIndex = 1
        Me.gccLblRowTitle10.Text = "自由項目5"
        Me.gccLblRowTitle10.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblColHead1
        '
        Me.gccLblColHead1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblColHead1.AutoSize = True
        Me.gccLblColHead1.BackColor = System.Drawing.Color.Transparent
        Me.gccLblColHead1.CharSpacing = 10
        Me.gccLblColHead1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblColHead1.Location = New System.Drawing.Point(74, 9)
        Me.gccLblColHead1.Name = "gccLblColHead1"
        Me.gccLblColHead1.Size = New System.Drawing.Size(50, 21)
        Me.gccLblColHead1.TabIndex = 0
        Me.gccLblColHead1.Text = "項目"
        Me.gccLblColHead1.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.gccLblColHead1.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccTbxMemo
        '
        Me.gccTbxMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTbxMemo.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxMemo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxMemo.Location = New System.Drawing.Point(3, 494)
        Me.gccTbxMemo.MaxLength = 500
        Me.gccTbxMemo.Multiline = True
        Me.gccTbxMemo.Name = "gccTbxMemo"
        Me.gccTbxMemo.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxMemo.ScrollBarMode = CType(1, GrapeCity.Win.Editors.ScrollBarMode)
        Me.gccTbxMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gccTbxMemo.Size = New System.Drawing.Size(374, 73)
        Me.gccTbxMemo.TabIndex = 3
        '
        'gccTblContainerHead
        '
        Me.gccTblContainerHead.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.gccTblContainerHeadCol1, Me.gccTblContainerHeadCol2, Me.gccTblContainerHeadCol3, Me.gccTblContainerHeadCol4})
        Me.gccTblContainerHead.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow1})
        Me.gccTblContainerHead.Controls.Add(Me.GcLabel1, 2, 0)
        Me.gccTblContainerHead.Controls.Add(Me.gccLblCaption, 0, 0)
        Me.gccTblContainerHead.Controls.Add(Me.gccBtnTimeStart, 1, 0)
        Me.gccTblContainerHead.Controls.Add(Me.gccTimeStart, 3, 0)
        Me.gccTblContainerHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTblContainerHead.Location = New System.Drawing.Point(0, 0)
        Me.gccTblContainerHead.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblContainerHead.Name = "gccTblContainerHead"
        Me.gccTblContainerHead.Size = New System.Drawing.Size(380, 40)
        Me.gccTblContainerHead.TabIndex = 4
        gccTblContainerHeadCol1.Width = 24.2!
        gccTblContainerHeadCol2.Width = 23.94!
        gccTblContainerHeadCol3.Width = 19.95!
        gccTblContainerHeadCol4.Width = 31.91!
        TableRow1.Height = 100.0!
        '
        'GcLabel1
        '
        Me.GcLabel1.AutoSize = True
        Me.GcLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel1.Location = New System.Drawing.Point(186, 2)
        Me.GcLabel1.Name = "GcLabel1"
        Me.GcLabel1.Size = New System.Drawing.Size(69, 36)
        Me.GcLabel1.TabIndex = 4
        Me.GcLabel1.Text = "測定時刻"
        Me.GcLabel1.TextHAlign = CType(2, GrapeCity.Win.Common.TextHAlign)
        Me.GcLabel1.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'gccLblCaption
        '
        Me.gccLblCaption.AutoSize = True
        Me.gccLblCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccLblCaption.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblCaption.Location = New System.Drawing.Point(5, 2)
        Me.gccLblCaption.Name = "gccLblCaption"
        Me.gccLblCaption.Size = New System.Drawing.Size(85, 36)
        Me.gccLblCaption.TabIndex = 0
        Me.gccLblCaption.Text = "〇回"
        Me.gccLblCaption.TextVAlign = CType(3, GrapeCity.Win.Common.TextVAlign)
        '
        'gccBtnTimeStart
        '
        Me.gccBtnTimeStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccBtnTimeStart.Location = New System.Drawing.Point(96, 5)
        Me.gccBtnTimeStart.Name = "gccBtnTimeStart"
        Me.gccBtnTimeStart.Size = New System.Drawing.Size(84, 30)
        Me.gccBtnTimeStart.TabIndex = 0
        Me.gccBtnTimeStart.Text = "新規入力"
        Me.gccBtnTimeStart.UseVisualStyleBackColor = True
        '
        'gccTblContainerMemoHead
        '
        Me.gccTblContainerMemoHead.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn3, Me.TableColumn5})
        Me.gccTblContainerMemoHead.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow2})
        Me.gccTblContainerMemoHead.Controls.Add(Me.gccLblMemoCnt, 1, 0)
        Me.gccTblContainerMemoHead.Controls.Add(Me.gccLblMemo, 0, 0)
        Me.gccTblContainerMemoHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTblContainerMemoHead.Location = New System.Drawing.Point(0, 470)
        Me.gccTblContainerMemoHead.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblContainerMemoHead.Name = "gccTblContainerMemoHead"
        Me.gccTblContainerMemoHead.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTblContainerMemoHead.Size = New System.Drawing.Size(380, 21)
        Me.gccTblContainerMemoHead.TabIndex = 5
        TableRow2.Height = 100.0!
        '
        'gccLblMemoCnt
        '
        Me.gccLblMemoCnt.AutoSize = True
        Me.gccLblMemoCnt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gccLblMemoCnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblMemoCnt.Location = New System.Drawing.Point(190, 4)
        Me.gccLblMemoCnt.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblMemoCnt.Name = "gccLblMemoCnt"
        Me.gccLblMemoCnt.Size = New System.Drawing.Size(190, 17)
        Me.gccLblMemoCnt.TabIndex = 4
        Me.gccLblMemoCnt.Text = "残り文字数：000"
        Me.gccLblMemoCnt.TextHAlign = CType(2, GrapeCity.Win.Common.TextHAlign)
        Me.gccLblMemoCnt.TextVAlign = CType(3, GrapeCity.Win.Common.TextVAlign)
        Me.gccLblMemoCnt.Visible = False
        '
        'gccLblMemo
        '
        Me.gccLblMemo.AutoSize = True
        Me.gccLblMemo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gccLblMemo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblMemo.Location = New System.Drawing.Point(0, 2)
        Me.gccLblMemo.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblMemo.Name = "gccLblMemo"
        Me.gccLblMemo.Size = New System.Drawing.Size(190, 19)
        Me.gccLblMemo.TabIndex = 3
        Me.gccLblMemo.Text = "対応メモ"
        Me.gccLblMemo.TextVAlign = CType(3, GrapeCity.Win.Common.TextVAlign)
        '
        'tbrContainerRowMemo
        '
        Me.tbrContainerRowMemo.Height = 14.91!
        '
        'tbrContainerRowMemoCaption
        '
        Me.tbrContainerRowMemoCaption.Height = 3.96!
        '
        'tbrContainerRowVital
        '
        Me.tbrContainerRowVital.Height = 81.13!
        '
        'tbrContainerRowCaption
        '
        Me.tbrContainerRowCaption.Height = 40.0!
        Me.tbrContainerRowCaption.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'TableLayout1Col
        '
        Me.TableLayout1Col.Width = 100.0!
        '
        'gccTblContainer
        '
        Me.gccTblContainer.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableLayout1Col})
        Me.gccTblContainer.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.tbrContainerRowCaption, Me.tbrContainerRowVital, Me.tbrContainerRowMemoCaption, Me.tbrContainerRowMemo})
        Me.gccTblContainer.Controls.Add(Me.gccTblContainerMemoHead, 0, 2)
        Me.gccTblContainer.Controls.Add(Me.gccTblContainerHead, 0, 0)
        Me.gccTblContainer.Controls.Add(Me.gccTbxMemo, 0, 3)
        Me.gccTblContainer.Controls.Add(Me.gccTblVital, 0, 1)
        Me.gccTblContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTblContainer.Location = New System.Drawing.Point(0, 0)
        Me.gccTblContainer.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblContainer.Name = "gccTblContainer"
        Me.gccTblContainer.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTblContainer.Size = New System.Drawing.Size(380, 570)
        Me.gccTblContainer.TabIndex = 2
        '
        'UscVitalTable
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.gccTblContainer)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UscVitalTable"
        Me.Size = New System.Drawing.Size(380, 570)
        CType(Me.gccNumVal10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumVal09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumVal08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumVal07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumVal06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumVal05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumVal04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumVal03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumVal02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumVal01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTimeStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTblVital, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblVital.ResumeLayout(False)
        Me.gccTblVital.PerformLayout()
        CType(Me.gccTbxMemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTblContainerHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblContainerHead.ResumeLayout(False)
        Me.gccTblContainerHead.PerformLayout()
        CType(Me.gccTblContainerMemoHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblContainerMemoHead.ResumeLayout(False)
        Me.gccTblContainerMemoHead.PerformLayout()
        CType(Me.gccTblContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
