Partial Class FY2100
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.uscDateChanger1 = New PharmaLibClient.UscDateChanger()
        Me.btnCalender = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GcTableLayoutContainer1 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn2 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow8 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow9 = New GrapeCity.Win.Containers.TableRow()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxShisetsuFilter = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.uscKanaFilter1 = New PharmaLibClient.UscKanaFilter()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GcTableLayoutContainer2 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.gccTblSortCol1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow15 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow16 = New GrapeCity.Win.Containers.TableRow()
        Me.lblSort = New System.Windows.Forms.Label()
        Me.cbxSort = New System.Windows.Forms.ComboBox()
        Me.gccTblIchiran = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.col利用者CD = New GrapeCity.Win.Containers.TableColumn()
        Me.col施設CD = New GrapeCity.Win.Containers.TableColumn()
        Me.colNo = New GrapeCity.Win.Containers.TableColumn()
        Me.col施設名 = New GrapeCity.Win.Containers.TableColumn()
        Me.col患者名 = New GrapeCity.Win.Containers.TableColumn()
        Me.col最終測定時刻 = New GrapeCity.Win.Containers.TableColumn()
        Me.col履歴 = New GrapeCity.Win.Containers.TableColumn()
        Me.col脈拍 = New GrapeCity.Win.Containers.TableColumn()
        Me.col血圧高 = New GrapeCity.Win.Containers.TableColumn()
        Me.col血圧低 = New GrapeCity.Win.Containers.TableColumn()
        Me.col体温 = New GrapeCity.Win.Containers.TableColumn()
        Me.col血中酸素飽和度 = New GrapeCity.Win.Containers.TableColumn()
        Me.col項目1 = New GrapeCity.Win.Containers.TableColumn()
        Me.col項目2 = New GrapeCity.Win.Containers.TableColumn()
        Me.col項目3 = New GrapeCity.Win.Containers.TableColumn()
        Me.col項目4 = New GrapeCity.Win.Containers.TableColumn()
        Me.col項目5 = New GrapeCity.Win.Containers.TableColumn()
        Me.col備考 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRowHeader1 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRowHeader2 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow1 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow2 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow3 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow4 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow5 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow6 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow7 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow10 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow11 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow12 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow13 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow14 = New GrapeCity.Win.Containers.TableRow()
        Me.GcLabel16 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_No = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_Shisetsu = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_KanjaName = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_LastTime = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_History = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NKmkName1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NKmkUnit1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NKmkName2_3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NKmkUnit2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NKmkUnit3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NKmkName4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NKmkUnit4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NKmkName5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NKmkUnit5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkName1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkUnit1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkName2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkUnit2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkName3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkUnit3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkName4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkUnit4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkName5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_JKmkUnit5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_Biko = New GrapeCity.Win.Buttons.GcLabel()
        Me.uscPager1 = New PharmaLibClient.UscPager()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTableLayoutContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTblIchiran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GcTableLayoutContainer1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GcTableLayoutContainer2.SuspendLayout()
        Me.gccTblIchiran.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(560, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(177, 24)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "バ イ タ ル 一 覧"
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth.Location = New System.Drawing.Point(12, 13)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(56, 16)
        Me.lblMonth.TabIndex = 2
        Me.lblMonth.Text = "対象日"
        '
        'uscDateChanger1
        '
        Me.uscDateChanger1.Location = New System.Drawing.Point(76, 8)
        Me.uscDateChanger1.Margin = New System.Windows.Forms.Padding(0)
        Me.uscDateChanger1.Name = "uscDateChanger1"
        Me.uscDateChanger1.Size = New System.Drawing.Size(225, 26)
        Me.uscDateChanger1.TabIndex = 3
        '
        'btnCalender
        '
        Me.btnCalender.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCalender.Location = New System.Drawing.Point(310, 5)
        Me.btnCalender.Name = "btnCalender"
        Me.btnCalender.Size = New System.Drawing.Size(110, 32)
        Me.btnCalender.TabIndex = 4
        Me.btnCalender.Text = "カレンダー"
        Me.btnCalender.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(980, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(250, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "※F5キーで最新の情報を再表示します。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GcTableLayoutContainer1)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1090, 100)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "絞り込み"
        '
        'GcTableLayoutContainer1
        '
        Me.GcTableLayoutContainer1.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn1, Me.TableColumn2})
        Me.GcTableLayoutContainer1.Controls.Add(Me.Label1, 0, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.Label2, 1, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.cbxShisetsuFilter, 0, 1)
        Me.GcTableLayoutContainer1.Controls.Add(Me.uscKanaFilter1, 1, 1)
        Me.GcTableLayoutContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcTableLayoutContainer1.Location = New System.Drawing.Point(3, 22)
        Me.GcTableLayoutContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTableLayoutContainer1.Name = "GcTableLayoutContainer1"
        Me.GcTableLayoutContainer1.Padding = New System.Windows.Forms.Padding(0)
        Me.GcTableLayoutContainer1.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow8, Me.TableRow9})
        Me.GcTableLayoutContainer1.Size = New System.Drawing.Size(1084, 75)
        Me.GcTableLayoutContainer1.TabIndex = 7
        '
        'TableColumn1
        '
        Me.TableColumn1.Width = 19.5!
        '
        'TableColumn2
        '
        Me.TableColumn2.Width = 80.5!
        '
        'TableRow8
        '
        Me.TableRow8.Height = 31.0!
        '
        'TableRow9
        '
        Me.TableRow9.Height = 69.0!
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "施設"
        '
        'cbxShisetsuFilter
        '
        Me.cbxShisetsuFilter.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbxShisetsuFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxShisetsuFilter.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxShisetsuFilter.FormattingEnabled = True
        Me.cbxShisetsuFilter.Location = New System.Drawing.Point(3, 37)
        Me.cbxShisetsuFilter.Name = "cbxShisetsuFilter"
        Me.cbxShisetsuFilter.Size = New System.Drawing.Size(200, 24)
        Me.cbxShisetsuFilter.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(214, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "かな"
        '
        'uscKanaFilter1
        '
        Me.uscKanaFilter1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.uscKanaFilter1.Location = New System.Drawing.Point(211, 24)
        Me.uscKanaFilter1.Margin = New System.Windows.Forms.Padding(0)
        Me.uscKanaFilter1.Name = "uscKanaFilter1"
        Me.uscKanaFilter1.Size = New System.Drawing.Size(864, 50)
        Me.uscKanaFilter1.TabIndex = 11
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GcTableLayoutContainer2)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(1110, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(218, 100)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "並び替え"
        '
        'GcTableLayoutContainer2
        '
        Me.GcTableLayoutContainer2.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.gccTblSortCol1})
        Me.GcTableLayoutContainer2.Controls.Add(Me.lblSort, 0, 0)
        Me.GcTableLayoutContainer2.Controls.Add(Me.cbxSort, 0, 1)
        Me.GcTableLayoutContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcTableLayoutContainer2.Location = New System.Drawing.Point(3, 22)
        Me.GcTableLayoutContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTableLayoutContainer2.Name = "GcTableLayoutContainer2"
        Me.GcTableLayoutContainer2.Padding = New System.Windows.Forms.Padding(0)
        Me.GcTableLayoutContainer2.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow15, Me.TableRow16})
        Me.GcTableLayoutContainer2.Size = New System.Drawing.Size(212, 75)
        Me.GcTableLayoutContainer2.TabIndex = 13
        '
        'gccTblSortCol1
        '
        Me.gccTblSortCol1.Width = 100.0!
        '
        'TableRow15
        '
        Me.TableRow15.Height = 31.0!
        '
        'TableRow16
        '
        Me.TableRow16.Height = 69.0!
        '
        'lblSort
        '
        Me.lblSort.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSort.AutoSize = True
        Me.lblSort.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSort.Location = New System.Drawing.Point(3, 5)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(46, 13)
        Me.lblSort.TabIndex = 14
        Me.lblSort.Text = "表示順"
        '
        'cbxSort
        '
        Me.cbxSort.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbxSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSort.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxSort.FormattingEnabled = True
        Me.cbxSort.Items.AddRange(New Object() {"施設名", "患者名", "最終測定時刻", "脈拍", "血圧 最高", "血圧 最低", "体温", "血中酸素飽和度"})
        Me.cbxSort.Location = New System.Drawing.Point(3, 37)
        Me.cbxSort.Name = "cbxSort"
        Me.cbxSort.Size = New System.Drawing.Size(200, 24)
        Me.cbxSort.TabIndex = 15
        '
        'gccTblIchiran
        '
        Me.gccTblIchiran.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gccTblIchiran.BackColor = System.Drawing.Color.White
        Border1.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border1.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border1.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border1.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border2.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border2.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border2.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border2.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border3.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border3.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border3.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border3.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border4.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border4.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border4.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border4.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border5.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border5.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border5.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border5.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border6.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border6.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border6.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border6.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border8.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border9.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border9.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border9.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border9.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border10.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border10.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border10.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border10.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border11.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border11.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border11.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border11.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border12.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border12.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border12.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border12.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border13.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border13.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border13.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border13.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border15.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border17.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border19.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border20.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border20.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border20.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border20.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border21.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border21.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border21.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border21.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border22.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border22.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border22.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border22.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border23.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border23.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border23.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border23.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border24.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border24.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border24.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border24.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border25.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border25.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border25.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border25.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border26.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border26.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border26.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border26.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Me.gccTblIchiran.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.col利用者CD, Me.col施設CD, Me.colNo, Me.col施設名, Me.col患者名, Me.col最終測定時刻, Me.col履歴, Me.col脈拍, Me.col血圧高, Me.col血圧低, Me.col体温, Me.col血中酸素飽和度, Me.col項目1, Me.col項目2, Me.col項目3, Me.col項目4, Me.col項目5, Me.col備考})
        Me.gccTblIchiran.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRowHeader1, Me.TableRowHeader2, Me.TableRow1, Me.TableRow2, Me.TableRow3, Me.TableRow4, Me.TableRow5, Me.TableRow6, Me.TableRow7, Me.TableRow10, Me.TableRow11, Me.TableRow12, Me.TableRow13, Me.TableRow14})
        Me.gccTblIchiran.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), 2, 2, System.Drawing.Color.Empty, Border1, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 0), 1, 2, System.Drawing.Color.Empty, Border2, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 0), 1, 2, System.Drawing.Color.Empty, Border3, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 0), 1, 2, System.Drawing.Color.Empty, Border4, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(5, 0), 1, 2, System.Drawing.Color.Empty, Border5, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(6, 0), 1, 2, System.Drawing.Color.Empty, Border6, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(7, 0), System.Drawing.Color.Empty, Border7, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(7, 1), System.Drawing.Color.Empty, Border8, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(8, 0), 2, 1, System.Drawing.Color.Empty, Border9, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(8, 1), System.Drawing.Color.Empty, Border10, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(9, 1), System.Drawing.Color.Empty, Border11, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(10, 0), System.Drawing.Color.Empty, Border12, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(10, 1), System.Drawing.Color.Empty, Border13, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(11, 0), System.Drawing.Color.Empty, Border14, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(11, 1), System.Drawing.Color.Empty, Border15, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(12, 0), System.Drawing.Color.Empty, Border16, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(12, 1), System.Drawing.Color.Empty, Border17, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(13, 0), System.Drawing.Color.Empty, Border18, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(13, 1), System.Drawing.Color.Empty, Border19, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(14, 0), System.Drawing.Color.Empty, Border20, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(14, 1), System.Drawing.Color.Empty, Border21, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(15, 0), System.Drawing.Color.Empty, Border22, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(15, 1), System.Drawing.Color.Empty, Border23, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(16, 0), System.Drawing.Color.Empty, Border24, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(16, 1), System.Drawing.Color.Empty, Border25, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(17, 0), 1, 2, System.Drawing.Color.Empty, Border26, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.gccTblIchiran.Controls.Add(Me.GcLabel16, 0, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_No, 2, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_Shisetsu, 3, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_KanjaName, 4, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_LastTime, 5, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_History, 6, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NKmkName1, 7, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NKmkUnit1, 7, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NKmkName2_3, 8, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NKmkUnit2, 8, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NKmkUnit3, 9, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NKmkName4, 10, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NKmkUnit4, 10, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NKmkName5, 11, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NKmkUnit5, 11, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkName1, 12, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkUnit1, 12, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkName2, 13, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkUnit2, 13, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkName3, 14, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkUnit3, 14, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkName4, 15, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkUnit4, 15, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkName5, 16, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_JKmkUnit5, 16, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_Biko, 17, 0)
        Me.gccTblIchiran.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTblIchiran.Location = New System.Drawing.Point(12, 142)
        Me.gccTblIchiran.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblIchiran.Name = "gccTblIchiran"
        Me.gccTblIchiran.Padding = New System.Windows.Forms.Padding(1)
        Me.gccTblIchiran.Size = New System.Drawing.Size(1316, 514)
        Me.gccTblIchiran.TabIndex = 16
        '
        'col利用者CD
        '
        Me.col利用者CD.Width = 0.0!
        '
        'col施設CD
        '
        Me.col施設CD.Width = 0.0!
        '
        'colNo
        '
        Me.colNo.Width = 3.0!
        '
        'col施設名
        '
        Me.col施設名.Width = 11.0!
        '
        'col患者名
        '
        Me.col患者名.Width = 13.0!
        '
        'col最終測定時刻
        '
        Me.col最終測定時刻.Width = 7.0!
        '
        'col履歴
        '
        Me.col履歴.Width = 5.0!
        '
        'col脈拍
        '
        Me.col脈拍.Width = 5.0!
        '
        'col血圧高
        '
        Me.col血圧高.Width = 5.0!
        '
        'col血圧低
        '
        Me.col血圧低.Width = 5.0!
        '
        'col体温
        '
        Me.col体温.Width = 5.0!
        '
        'col血中酸素飽和度
        '
        Me.col血中酸素飽和度.Width = 6.0!
        '
        'col項目1
        '
        Me.col項目1.Width = 5.0!
        '
        'col項目2
        '
        Me.col項目2.Width = 5.0!
        '
        'col項目3
        '
        Me.col項目3.Width = 5.0!
        '
        'col項目4
        '
        Me.col項目4.Width = 5.0!
        '
        'col項目5
        '
        Me.col項目5.Width = 5.0!
        '
        'col備考
        '
        Me.col備考.Width = 10.0!
        '
        'TableRowHeader1
        '
        Me.TableRowHeader1.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TableRowHeader1.Height = 4.5!
        '
        'TableRowHeader2
        '
        Me.TableRowHeader2.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TableRowHeader2.Height = 4.5!
        '
        'TableRow1
        '
        Me.TableRow1.BackColor = System.Drawing.Color.White
        Me.TableRow1.Height = 7.58!
        '
        'TableRow2
        '
        Me.TableRow2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableRow2.Height = 7.58!
        '
        'TableRow3
        '
        Me.TableRow3.BackColor = System.Drawing.Color.White
        Me.TableRow3.Height = 7.58!
        '
        'TableRow4
        '
        Me.TableRow4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableRow4.Height = 7.58!
        '
        'TableRow5
        '
        Me.TableRow5.BackColor = System.Drawing.Color.White
        Me.TableRow5.Height = 7.58!
        '
        'TableRow6
        '
        Me.TableRow6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableRow6.Height = 7.58!
        '
        'TableRow7
        '
        Me.TableRow7.BackColor = System.Drawing.Color.White
        Me.TableRow7.Height = 7.58!
        '
        'TableRow10
        '
        Me.TableRow10.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableRow10.Height = 7.58!
        '
        'TableRow11
        '
        Me.TableRow11.BackColor = System.Drawing.Color.White
        Me.TableRow11.Height = 7.58!
        '
        'TableRow12
        '
        Me.TableRow12.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableRow12.Height = 7.58!
        '
        'TableRow13
        '
        Me.TableRow13.BackColor = System.Drawing.Color.White
        Me.TableRow13.Height = 7.58!
        '
        'TableRow14
        '
        Me.TableRow14.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableRow14.Height = 7.58!
        '
        'GcLabel16
        '
        Me.GcLabel16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel16.AutoSize = True
        Me.GcLabel16.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel16.Location = New System.Drawing.Point(1, 17)
        Me.GcLabel16.Margin = New System.Windows.Forms.Padding(0)
        Me.GcLabel16.Name = "GcLabel16"
        Me.GcLabel16.Size = New System.Drawing.Size(0, 13)
        Me.GcLabel16.TabIndex = 17
        Me.GcLabel16.Text = ""
        Me.GcLabel16.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel16.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_No
        '
        Me.gccLblHead_No.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_No.AutoSize = True
        Me.gccLblHead_No.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_No.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_No.Location = New System.Drawing.Point(7, 17)
        Me.gccLblHead_No.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_No.Name = "gccLblHead_No"
        Me.gccLblHead_No.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_No.TabIndex = 18
        Me.gccLblHead_No.Text = "No"
        Me.gccLblHead_No.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_No.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_Shisetsu
        '
        Me.gccLblHead_Shisetsu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_Shisetsu.AutoSize = True
        Me.gccLblHead_Shisetsu.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_Shisetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_Shisetsu.Location = New System.Drawing.Point(92, 17)
        Me.gccLblHead_Shisetsu.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_Shisetsu.Name = "gccLblHead_Shisetsu"
        Me.gccLblHead_Shisetsu.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_Shisetsu.TabIndex = 19
        Me.gccLblHead_Shisetsu.Text = "施設名"
        Me.gccLblHead_Shisetsu.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_Shisetsu.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_KanjaName
        '
        Me.gccLblHead_KanjaName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_KanjaName.AutoSize = True
        Me.gccLblHead_KanjaName.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_KanjaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_KanjaName.Location = New System.Drawing.Point(250, 17)
        Me.gccLblHead_KanjaName.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_KanjaName.Name = "gccLblHead_KanjaName"
        Me.gccLblHead_KanjaName.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_KanjaName.TabIndex = 20
        Me.gccLblHead_KanjaName.Text = "患者名"
        Me.gccLblHead_KanjaName.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_KanjaName.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_LastTime
        '
        Me.gccLblHead_LastTime.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_LastTime.AutoSize = True
        Me.gccLblHead_LastTime.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_LastTime.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_LastTime.Location = New System.Drawing.Point(375, 11)
        Me.gccLblHead_LastTime.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_LastTime.Name = "gccLblHead_LastTime"
        Me.gccLblHead_LastTime.Size = New System.Drawing.Size(53, 26)
        Me.gccLblHead_LastTime.TabIndex = 21
        Me.gccLblHead_LastTime.Text = "最終" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "測定時刻"
        Me.gccLblHead_LastTime.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_LastTime.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_History
        '
        Me.gccLblHead_History.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_History.AutoSize = True
        Me.gccLblHead_History.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_History.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_History.Location = New System.Drawing.Point(467, 17)
        Me.gccLblHead_History.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_History.Name = "gccLblHead_History"
        Me.gccLblHead_History.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_History.TabIndex = 22
        Me.gccLblHead_History.Text = "履歴"
        Me.gccLblHead_History.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_History.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NKmkName1
        '
        Me.gccLblHead_NKmkName1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NKmkName1.AutoSize = True
        Me.gccLblHead_NKmkName1.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NKmkName1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NKmkName1.Location = New System.Drawing.Point(532, 6)
        Me.gccLblHead_NKmkName1.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NKmkName1.Name = "gccLblHead_NKmkName1"
        Me.gccLblHead_NKmkName1.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_NKmkName1.TabIndex = 23
        Me.gccLblHead_NKmkName1.Text = "脈拍"
        Me.gccLblHead_NKmkName1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NKmkName1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NKmkUnit1
        '
        Me.gccLblHead_NKmkUnit1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NKmkUnit1.AutoSize = True
        Me.gccLblHead_NKmkUnit1.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NKmkUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NKmkUnit1.Location = New System.Drawing.Point(513, 29)
        Me.gccLblHead_NKmkUnit1.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NKmkUnit1.Name = "gccLblHead_NKmkUnit1"
        Me.gccLblHead_NKmkUnit1.Size = New System.Drawing.Size(66, 13)
        Me.gccLblHead_NKmkUnit1.TabIndex = 24
        Me.gccLblHead_NKmkUnit1.Text = "(回/分)"
        Me.gccLblHead_NKmkUnit1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NKmkUnit1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NKmkName2_3
        '
        Me.gccLblHead_NKmkName2_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NKmkName2_3.AutoSize = True
        Me.gccLblHead_NKmkName2_3.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NKmkName2_3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NKmkName2_3.Location = New System.Drawing.Point(631, 6)
        Me.gccLblHead_NKmkName2_3.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NKmkName2_3.Name = "gccLblHead_NKmkName2_3"
        Me.gccLblHead_NKmkName2_3.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_NKmkName2_3.TabIndex = 25
        Me.gccLblHead_NKmkName2_3.Text = "血圧"
        Me.gccLblHead_NKmkName2_3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NKmkName2_3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NKmkUnit2
        '
        Me.gccLblHead_NKmkUnit2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NKmkUnit2.AutoSize = True
        Me.gccLblHead_NKmkUnit2.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NKmkUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NKmkUnit2.Location = New System.Drawing.Point(598, 29)
        Me.gccLblHead_NKmkUnit2.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NKmkUnit2.Name = "gccLblHead_NKmkUnit2"
        Me.gccLblHead_NKmkUnit2.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_NKmkUnit2.TabIndex = 26
        Me.gccLblHead_NKmkUnit2.Text = "最高"
        Me.gccLblHead_NKmkUnit2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NKmkUnit2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NKmkUnit3
        '
        Me.gccLblHead_NKmkUnit3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NKmkUnit3.AutoSize = True
        Me.gccLblHead_NKmkUnit3.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NKmkUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NKmkUnit3.Location = New System.Drawing.Point(664, 29)
        Me.gccLblHead_NKmkUnit3.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NKmkUnit3.Name = "gccLblHead_NKmkUnit3"
        Me.gccLblHead_NKmkUnit3.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_NKmkUnit3.TabIndex = 27
        Me.gccLblHead_NKmkUnit3.Text = "最低"
        Me.gccLblHead_NKmkUnit3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NKmkUnit3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NKmkName4
        '
        Me.gccLblHead_NKmkName4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NKmkName4.AutoSize = True
        Me.gccLblHead_NKmkName4.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NKmkName4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NKmkName4.Location = New System.Drawing.Point(729, 6)
        Me.gccLblHead_NKmkName4.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NKmkName4.Name = "gccLblHead_NKmkName4"
        Me.gccLblHead_NKmkName4.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_NKmkName4.TabIndex = 28
        Me.gccLblHead_NKmkName4.Text = "体温"
        Me.gccLblHead_NKmkName4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NKmkName4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NKmkUnit4
        '
        Me.gccLblHead_NKmkUnit4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NKmkUnit4.AutoSize = True
        Me.gccLblHead_NKmkUnit4.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NKmkUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NKmkUnit4.Location = New System.Drawing.Point(723, 29)
        Me.gccLblHead_NKmkUnit4.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NKmkUnit4.Name = "gccLblHead_NKmkUnit4"
        Me.gccLblHead_NKmkUnit4.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_NKmkUnit4.TabIndex = 29
        Me.gccLblHead_NKmkUnit4.Text = "(℃)"
        Me.gccLblHead_NKmkUnit4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NKmkUnit4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NKmkName5
        '
        Me.gccLblHead_NKmkName5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NKmkName5.AutoSize = True
        Me.gccLblHead_NKmkName5.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NKmkName5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NKmkName5.Location = New System.Drawing.Point(789, 6)
        Me.gccLblHead_NKmkName5.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NKmkName5.Name = "gccLblHead_NKmkName5"
        Me.gccLblHead_NKmkName5.Size = New System.Drawing.Size(53, 13)
        Me.gccLblHead_NKmkName5.TabIndex = 30
        Me.gccLblHead_NKmkName5.Text = "SpO2"
        Me.gccLblHead_NKmkName5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NKmkName5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NKmkUnit5
        '
        Me.gccLblHead_NKmkUnit5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NKmkUnit5.AutoSize = True
        Me.gccLblHead_NKmkUnit5.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NKmkUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NKmkUnit5.Location = New System.Drawing.Point(795, 29)
        Me.gccLblHead_NKmkUnit5.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NKmkUnit5.Name = "gccLblHead_NKmkUnit5"
        Me.gccLblHead_NKmkUnit5.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_NKmkUnit5.TabIndex = 31
        Me.gccLblHead_NKmkUnit5.Text = "(%)"
        Me.gccLblHead_NKmkUnit5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NKmkUnit5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkName1
        '
        Me.gccLblHead_JKmkName1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkName1.AutoSize = True
        Me.gccLblHead_JKmkName1.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkName1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkName1.Location = New System.Drawing.Point(867, 6)
        Me.gccLblHead_JKmkName1.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkName1.Name = "gccLblHead_JKmkName1"
        Me.gccLblHead_JKmkName1.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_JKmkName1.TabIndex = 32
        Me.gccLblHead_JKmkName1.Text = "項目1"
        Me.gccLblHead_JKmkName1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkName1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkUnit1
        '
        Me.gccLblHead_JKmkUnit1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkUnit1.AutoSize = True
        Me.gccLblHead_JKmkUnit1.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkUnit1.Location = New System.Drawing.Point(887, 29)
        Me.gccLblHead_JKmkUnit1.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkUnit1.Name = "gccLblHead_JKmkUnit1"
        Me.gccLblHead_JKmkUnit1.Size = New System.Drawing.Size(0, 13)
        Me.gccLblHead_JKmkUnit1.TabIndex = 33
        Me.gccLblHead_JKmkUnit1.Text = ""
        Me.gccLblHead_JKmkUnit1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkUnit1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkName2
        '
        Me.gccLblHead_JKmkName2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkName2.AutoSize = True
        Me.gccLblHead_JKmkName2.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkName2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkName2.Location = New System.Drawing.Point(933, 6)
        Me.gccLblHead_JKmkName2.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkName2.Name = "gccLblHead_JKmkName2"
        Me.gccLblHead_JKmkName2.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_JKmkName2.TabIndex = 34
        Me.gccLblHead_JKmkName2.Text = "項目2"
        Me.gccLblHead_JKmkName2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkName2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkUnit2
        '
        Me.gccLblHead_JKmkUnit2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkUnit2.AutoSize = True
        Me.gccLblHead_JKmkUnit2.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkUnit2.Location = New System.Drawing.Point(953, 29)
        Me.gccLblHead_JKmkUnit2.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkUnit2.Name = "gccLblHead_JKmkUnit2"
        Me.gccLblHead_JKmkUnit2.Size = New System.Drawing.Size(0, 13)
        Me.gccLblHead_JKmkUnit2.TabIndex = 35
        Me.gccLblHead_JKmkUnit2.Text = ""
        Me.gccLblHead_JKmkUnit2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkUnit2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkName3
        '
        Me.gccLblHead_JKmkName3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkName3.AutoSize = True
        Me.gccLblHead_JKmkName3.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkName3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkName3.Location = New System.Drawing.Point(999, 6)
        Me.gccLblHead_JKmkName3.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkName3.Name = "gccLblHead_JKmkName3"
        Me.gccLblHead_JKmkName3.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_JKmkName3.TabIndex = 36
        Me.gccLblHead_JKmkName3.Text = "項目3"
        Me.gccLblHead_JKmkName3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkName3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkUnit3
        '
        Me.gccLblHead_JKmkUnit3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkUnit3.AutoSize = True
        Me.gccLblHead_JKmkUnit3.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkUnit3.Location = New System.Drawing.Point(1019, 29)
        Me.gccLblHead_JKmkUnit3.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkUnit3.Name = "gccLblHead_JKmkUnit3"
        Me.gccLblHead_JKmkUnit3.Size = New System.Drawing.Size(0, 13)
        Me.gccLblHead_JKmkUnit3.TabIndex = 37
        Me.gccLblHead_JKmkUnit3.Text = ""
        Me.gccLblHead_JKmkUnit3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkUnit3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkName4
        '
        Me.gccLblHead_JKmkName4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkName4.AutoSize = True
        Me.gccLblHead_JKmkName4.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkName4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkName4.Location = New System.Drawing.Point(1065, 6)
        Me.gccLblHead_JKmkName4.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkName4.Name = "gccLblHead_JKmkName4"
        Me.gccLblHead_JKmkName4.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_JKmkName4.TabIndex = 38
        Me.gccLblHead_JKmkName4.Text = "項目4"
        Me.gccLblHead_JKmkName4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkName4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkUnit4
        '
        Me.gccLblHead_JKmkUnit4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkUnit4.AutoSize = True
        Me.gccLblHead_JKmkUnit4.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkUnit4.Location = New System.Drawing.Point(1085, 29)
        Me.gccLblHead_JKmkUnit4.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkUnit4.Name = "gccLblHead_JKmkUnit4"
        Me.gccLblHead_JKmkUnit4.Size = New System.Drawing.Size(0, 13)
        Me.gccLblHead_JKmkUnit4.TabIndex = 39
        Me.gccLblHead_JKmkUnit4.Text = ""
        Me.gccLblHead_JKmkUnit4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkUnit4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkName5
        '
        Me.gccLblHead_JKmkName5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkName5.AutoSize = True
        Me.gccLblHead_JKmkName5.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkName5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkName5.Location = New System.Drawing.Point(1130, 6)
        Me.gccLblHead_JKmkName5.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkName5.Name = "gccLblHead_JKmkName5"
        Me.gccLblHead_JKmkName5.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_JKmkName5.TabIndex = 40
        Me.gccLblHead_JKmkName5.Text = "項目5"
        Me.gccLblHead_JKmkName5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkName5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_JKmkUnit5
        '
        Me.gccLblHead_JKmkUnit5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_JKmkUnit5.AutoSize = True
        Me.gccLblHead_JKmkUnit5.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_JKmkUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_JKmkUnit5.Location = New System.Drawing.Point(1150, 29)
        Me.gccLblHead_JKmkUnit5.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_JKmkUnit5.Name = "gccLblHead_JKmkUnit5"
        Me.gccLblHead_JKmkUnit5.Size = New System.Drawing.Size(0, 13)
        Me.gccLblHead_JKmkUnit5.TabIndex = 41
        Me.gccLblHead_JKmkUnit5.Text = ""
        Me.gccLblHead_JKmkUnit5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_JKmkUnit5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_Biko
        '
        Me.gccLblHead_Biko.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_Biko.AutoSize = True
        Me.gccLblHead_Biko.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_Biko.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_Biko.Location = New System.Drawing.Point(1235, 17)
        Me.gccLblHead_Biko.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_Biko.Name = "gccLblHead_Biko"
        Me.gccLblHead_Biko.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_Biko.TabIndex = 42
        Me.gccLblHead_Biko.Text = "備考"
        Me.gccLblHead_Biko.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_Biko.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'uscPager1
        '
        Me.uscPager1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.uscPager1.Location = New System.Drawing.Point(420, 660)
        Me.uscPager1.Name = "uscPager1"
        Me.uscPager1.Size = New System.Drawing.Size(500, 40)
        Me.uscPager1.TabIndex = 43
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = My.Resources.Resources.BtnIcon_ToBack
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(12, 660)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 44
        Me.btnBack.Text = "戻　る"
        Me.btnBack.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrint.Image = My.Resources.Resources.BtnIcon_Print
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(1226, 660)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 40)
        Me.btnPrint.TabIndex = 45
        Me.btnPrint.Text = "印　刷"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'FY2100
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1340, 704)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblMonth)
        Me.Controls.Add(Me.uscDateChanger1)
        Me.Controls.Add(Me.btnCalender)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gccTblIchiran)
        Me.Controls.Add(Me.uscPager1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnPrint)
        Me.KeyPreview = True
        Me.Name = "FY2100"
        Me.Text = "バイタル一覧"
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTableLayoutContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTblIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GcTableLayoutContainer1.ResumeLayout(False)
        Me.GcTableLayoutContainer1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GcTableLayoutContainer2.ResumeLayout(False)
        Me.GcTableLayoutContainer2.PerformLayout()
        Me.gccTblIchiran.ResumeLayout(False)
        Me.gccTblIchiran.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents lblMonth As Label
    Friend WithEvents lblTitle As Label
    Public WithEvents btnBack As Button
    Public WithEvents btnCalender As Button
    Public WithEvents btnPrint As Button
    Friend WithEvents uscPager1 As PharmaLibClient.UscPager
    Friend WithEvents uscDateChanger1 As PharmaLibClient.UscDateChanger
    Friend WithEvents gccTblIchiran As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents col利用者CD As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents colNo As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col施設名 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col患者名 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col最終測定時刻 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col脈拍 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col血圧高 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col血圧低 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col体温 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col血中酸素飽和度 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目2 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目3 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目4 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col項目5 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col備考 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccLblHead_NKmkName1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkUnit5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkUnit4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkUnit3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkUnit2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkUnit1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkName5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkName4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkName3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NKmkName5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkName2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_JKmkName1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NKmkUnit5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NKmkUnit3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NKmkUnit2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NKmkName4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NKmkName2_3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_LastTime As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_Shisetsu As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_Biko As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NKmkUnit4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel16 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NKmkUnit1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_No As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_KanjaName As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents TableRowHeader1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRowHeader2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow3 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow4 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow5 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow6 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow7 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow10 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow12 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow14 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow13 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow11 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents col履歴 As GrapeCity.Win.Containers.TableColumn
End Class
