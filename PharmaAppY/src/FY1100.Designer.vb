Partial Class FY1100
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
        Dim Border27 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border28 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border29 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.uscDateChanger1 = New PharmaLibClient.UscDateChanger()
        Me.btnCalender = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GcTableLayoutContainer1 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn5 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn6 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow8 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow9 = New GrapeCity.Win.Containers.TableRow()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxShisetsuFilter = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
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
        Me.col薬情 = New GrapeCity.Win.Containers.TableColumn()
        Me.col施設名 = New GrapeCity.Win.Containers.TableColumn()
        Me.col患者名 = New GrapeCity.Win.Containers.TableColumn()
        Me.col薬情書番号 = New GrapeCity.Win.Containers.TableColumn()
        Me.col処方日 = New GrapeCity.Win.Containers.TableColumn()
        Me.col残薬日数_施設 = New GrapeCity.Win.Containers.TableColumn()
        Me.col残薬日数_薬局 = New GrapeCity.Win.Containers.TableColumn()
        Me.col残薬日数_計 = New GrapeCity.Win.Containers.TableColumn()
        Me.col連絡事項StoY = New GrapeCity.Win.Containers.TableColumn()
        Me.col連絡事項YtoS = New GrapeCity.Win.Containers.TableColumn()
        Me.col内服薬_起 = New GrapeCity.Win.Containers.TableColumn()
        Me.col内服薬_朝 = New GrapeCity.Win.Containers.TableColumn()
        Me.col内服薬_昼 = New GrapeCity.Win.Containers.TableColumn()
        Me.col内服薬_夕 = New GrapeCity.Win.Containers.TableColumn()
        Me.col内服薬_寝 = New GrapeCity.Win.Containers.TableColumn()
        Me.col内服薬_他 = New GrapeCity.Win.Containers.TableColumn()
        Me.col外用薬_貼用 = New GrapeCity.Win.Containers.TableColumn()
        Me.col外用薬_塗布 = New GrapeCity.Win.Containers.TableColumn()
        Me.col外用薬_点薬 = New GrapeCity.Win.Containers.TableColumn()
        Me.col外用薬_坐薬 = New GrapeCity.Win.Containers.TableColumn()
        Me.col外用薬_吸入 = New GrapeCity.Win.Containers.TableColumn()
        Me.col外用薬_他 = New GrapeCity.Win.Containers.TableColumn()
        Me.col頓服薬 = New GrapeCity.Win.Containers.TableColumn()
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
        Me.gccLblHead_Detail = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_ShisetsuName = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_KanjaName = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_SyohouDate = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_TeikiyakuInfo = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_ZanNissuS = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_ZanNissuY = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_ZanNissuTotal = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_Renraku = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_RenrakuStoY = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_RenrakuYtoS = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_Naifuku = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NaifukuKisyou = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NaifukuAsa = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NaifukuHiru = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NaifukuYuu = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NaifukuSyuushin = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_NaifukuHoka = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_Gaiyou = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_GaiyouHariyou = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_GaiyouTofu = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_GaiyouTenyaku = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_GaiyouZayaku = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_GaiyouKyuuNyuu = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_GaiyouHoka = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHead_Tonpuku = New GrapeCity.Win.Buttons.GcLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblHanrei = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.UscPager1 = New PharmaLibClient.UscPager()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnYakujoAdd = New System.Windows.Forms.Button()
        Me.ttpHanrei = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.lblTitle.Size = New System.Drawing.Size(205, 24)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "服 薬 状 況 一 覧"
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GcTableLayoutContainer1)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1090, 100)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "絞り込み"
        '
        'GcTableLayoutContainer1
        '
        Me.GcTableLayoutContainer1.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn5, Me.TableColumn6})
        Me.GcTableLayoutContainer1.Controls.Add(Me.Label2, 0, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.Label3, 1, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.cbxShisetsuFilter, 0, 1)
        Me.GcTableLayoutContainer1.Controls.Add(Me.uscKanaFilter1, 1, 1)
        Me.GcTableLayoutContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcTableLayoutContainer1.Location = New System.Drawing.Point(3, 22)
        Me.GcTableLayoutContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTableLayoutContainer1.Name = "GcTableLayoutContainer1"
        Me.GcTableLayoutContainer1.Padding = New System.Windows.Forms.Padding(0)
        Me.GcTableLayoutContainer1.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow8, Me.TableRow9})
        Me.GcTableLayoutContainer1.Size = New System.Drawing.Size(1084, 75)
        Me.GcTableLayoutContainer1.TabIndex = 6
        '
        'TableColumn5
        '
        Me.TableColumn5.Width = 19.5!
        '
        'TableColumn6
        '
        Me.TableColumn6.Width = 80.5!
        '
        'TableRow8
        '
        Me.TableRow8.Height = 31.0!
        '
        'TableRow9
        '
        Me.TableRow9.Height = 69.0!
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "施設"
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
        Me.cbxShisetsuFilter.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(214, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "かな"
        '
        'uscKanaFilter1
        '
        Me.uscKanaFilter1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.uscKanaFilter1.Location = New System.Drawing.Point(211, 24)
        Me.uscKanaFilter1.Margin = New System.Windows.Forms.Padding(0)
        Me.uscKanaFilter1.Name = "uscKanaFilter1"
        Me.uscKanaFilter1.Size = New System.Drawing.Size(864, 50)
        Me.uscKanaFilter1.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GcTableLayoutContainer2)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(1110, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(218, 100)
        Me.GroupBox2.TabIndex = 11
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
        Me.GcTableLayoutContainer2.TabIndex = 12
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
        Me.lblSort.TabIndex = 13
        Me.lblSort.Text = "表示順"
        '
        'cbxSort
        '
        Me.cbxSort.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbxSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSort.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxSort.FormattingEnabled = True
        Me.cbxSort.Location = New System.Drawing.Point(3, 37)
        Me.cbxSort.Name = "cbxSort"
        Me.cbxSort.Size = New System.Drawing.Size(200, 24)
        Me.cbxSort.TabIndex = 14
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
        Border7.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border7.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border9.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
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
        Border14.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border14.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border16.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border17.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border18.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border19.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border20.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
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
        Border24.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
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
        Border27.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border27.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border27.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border27.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border28.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border29.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Me.gccTblIchiran.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.col利用者CD, Me.col施設CD, Me.colNo, Me.col薬情, Me.col施設名, Me.col患者名, Me.col薬情書番号, Me.col処方日, Me.col残薬日数_施設, Me.col残薬日数_薬局, Me.col残薬日数_計, Me.col連絡事項StoY, Me.col連絡事項YtoS, Me.col内服薬_起, Me.col内服薬_朝, Me.col内服薬_昼, Me.col内服薬_夕, Me.col内服薬_寝, Me.col内服薬_他, Me.col外用薬_貼用, Me.col外用薬_塗布, Me.col外用薬_点薬, Me.col外用薬_坐薬, Me.col外用薬_吸入, Me.col外用薬_他, Me.col頓服薬})
        Me.gccTblIchiran.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRowHeader1, Me.TableRowHeader2, Me.TableRow1, Me.TableRow2, Me.TableRow3, Me.TableRow4, Me.TableRow5, Me.TableRow6, Me.TableRow7, Me.TableRow10, Me.TableRow11, Me.TableRow12, Me.TableRow13, Me.TableRow14})
        Me.gccTblIchiran.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), 2, 2, System.Drawing.Color.Empty, Border1, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 0), 1, 2, System.Drawing.Color.Empty, Border2, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 0), 1, 2, System.Drawing.Color.Empty, Border3, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 0), 1, 2, System.Drawing.Color.Empty, Border4, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(5, 0), 1, 2, System.Drawing.Color.Empty, Border5, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(6, 0), 1, 2, System.Drawing.Color.Empty, Border6, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(7, 0), 1, 2, System.Drawing.Color.Empty, Border7, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(8, 0), 3, 1, System.Drawing.Color.Empty, Border8, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(8, 1), System.Drawing.Color.Empty, Border9, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(9, 1), System.Drawing.Color.Empty, Border10, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(10, 1), System.Drawing.Color.Empty, Border11, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(11, 0), 2, 1, System.Drawing.Color.Empty, Border12, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(11, 1), System.Drawing.Color.Empty, Border13, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(12, 1), System.Drawing.Color.Empty, Border14, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(13, 0), 6, 1, System.Drawing.Color.Empty, Border15, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(13, 1), System.Drawing.Color.Empty, Border16, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(14, 1), System.Drawing.Color.Empty, Border17, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(15, 1), System.Drawing.Color.Empty, Border18, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(16, 1), System.Drawing.Color.Empty, Border19, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(17, 1), System.Drawing.Color.Empty, Border20, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(18, 1), System.Drawing.Color.Empty, Border21, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(19, 0), 6, 1, System.Drawing.Color.Empty, Border22, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(19, 1), System.Drawing.Color.Empty, Border23, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(20, 1), System.Drawing.Color.Empty, Border24, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(21, 1), System.Drawing.Color.Empty, Border25, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(22, 1), System.Drawing.Color.Empty, Border26, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(23, 1), System.Drawing.Color.Empty, Border27, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(24, 1), System.Drawing.Color.Empty, Border28, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(25, 0), 1, 2, System.Drawing.Color.Empty, Border29, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.gccTblIchiran.Controls.Add(Me.GcLabel16, 0, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_No, 2, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_Detail, 3, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_ShisetsuName, 4, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_KanjaName, 5, 0)
        Me.gccTblIchiran.Controls.Add(Me.GcLabel1, 6, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_SyohouDate, 7, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_TeikiyakuInfo, 8, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_ZanNissuS, 8, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_ZanNissuY, 9, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_ZanNissuTotal, 10, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_Renraku, 11, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_RenrakuStoY, 11, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_RenrakuYtoS, 12, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_Naifuku, 13, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NaifukuKisyou, 13, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NaifukuAsa, 14, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NaifukuHiru, 15, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NaifukuYuu, 16, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NaifukuSyuushin, 17, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_NaifukuHoka, 18, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_Gaiyou, 19, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_GaiyouHariyou, 19, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_GaiyouTofu, 20, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_GaiyouTenyaku, 21, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_GaiyouZayaku, 22, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_GaiyouKyuuNyuu, 23, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_GaiyouHoka, 24, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHead_Tonpuku, 25, 0)
        Me.gccTblIchiran.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTblIchiran.Location = New System.Drawing.Point(12, 142)
        Me.gccTblIchiran.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblIchiran.Name = "gccTblIchiran"
        Me.gccTblIchiran.Padding = New System.Windows.Forms.Padding(1)
        Me.gccTblIchiran.Size = New System.Drawing.Size(1316, 514)
        Me.gccTblIchiran.TabIndex = 15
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
        'col薬情
        '
        Me.col薬情.Width = 4.5!
        '
        'col施設名
        '
        Me.col施設名.Width = 11.0!
        '
        'col患者名
        '
        Me.col患者名.Width = 13.0!
        '
        'col薬情書番号
        '
        Me.col薬情書番号.Width = 8.0!
        '
        'col処方日
        '
        Me.col処方日.Width = 8.0!
        '
        'col残薬日数_施設
        '
        Me.col残薬日数_施設.Width = 3.5!
        '
        'col残薬日数_薬局
        '
        Me.col残薬日数_薬局.Width = 3.5!
        '
        'col残薬日数_計
        '
        Me.col残薬日数_計.Width = 3.5!
        '
        'col連絡事項StoY
        '
        Me.col連絡事項StoY.Width = 4.5!
        '
        'col連絡事項YtoS
        '
        Me.col連絡事項YtoS.Width = 4.5!
        '
        'col内服薬_起
        '
        Me.col内服薬_起.Width = 2.5!
        '
        'col内服薬_朝
        '
        Me.col内服薬_朝.Width = 2.5!
        '
        'col内服薬_昼
        '
        Me.col内服薬_昼.Width = 2.5!
        '
        'col内服薬_夕
        '
        Me.col内服薬_夕.Width = 2.5!
        '
        'col内服薬_寝
        '
        Me.col内服薬_寝.Width = 2.5!
        '
        'col内服薬_他
        '
        Me.col内服薬_他.Width = 2.5!
        '
        'col外用薬_貼用
        '
        Me.col外用薬_貼用.Width = 2.5!
        '
        'col外用薬_塗布
        '
        Me.col外用薬_塗布.Width = 2.5!
        '
        'col外用薬_点薬
        '
        Me.col外用薬_点薬.Width = 2.5!
        '
        'col外用薬_坐薬
        '
        Me.col外用薬_坐薬.Width = 2.5!
        '
        'col外用薬_吸入
        '
        Me.col外用薬_吸入.Width = 2.5!
        '
        'col外用薬_他
        '
        Me.col外用薬_他.Width = 2.5!
        '
        'col頓服薬
        '
        Me.col頓服薬.Width = 3.0!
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
        Me.GcLabel16.TabIndex = 16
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
        Me.gccLblHead_No.TabIndex = 17
        Me.gccLblHead_No.Text = "No"
        Me.gccLblHead_No.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_No.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_Detail
        '
        Me.gccLblHead_Detail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_Detail.AutoSize = True
        Me.gccLblHead_Detail.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_Detail.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_Detail.Location = New System.Drawing.Point(56, 17)
        Me.gccLblHead_Detail.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_Detail.Name = "gccLblHead_Detail"
        Me.gccLblHead_Detail.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_Detail.TabIndex = 18
        Me.gccLblHead_Detail.Text = "薬情"
        Me.gccLblHead_Detail.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_Detail.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_ShisetsuName
        '
        Me.gccLblHead_ShisetsuName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_ShisetsuName.AutoSize = True
        Me.gccLblHead_ShisetsuName.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_ShisetsuName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_ShisetsuName.Location = New System.Drawing.Point(151, 17)
        Me.gccLblHead_ShisetsuName.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_ShisetsuName.Name = "gccLblHead_ShisetsuName"
        Me.gccLblHead_ShisetsuName.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_ShisetsuName.TabIndex = 19
        Me.gccLblHead_ShisetsuName.Text = "施設名"
        Me.gccLblHead_ShisetsuName.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_ShisetsuName.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_KanjaName
        '
        Me.gccLblHead_KanjaName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_KanjaName.AutoSize = True
        Me.gccLblHead_KanjaName.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_KanjaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_KanjaName.Location = New System.Drawing.Point(309, 17)
        Me.gccLblHead_KanjaName.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_KanjaName.Name = "gccLblHead_KanjaName"
        Me.gccLblHead_KanjaName.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_KanjaName.TabIndex = 20
        Me.gccLblHead_KanjaName.Text = "患者名"
        Me.gccLblHead_KanjaName.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_KanjaName.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel1
        '
        Me.GcLabel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel1.AutoSize = True
        Me.GcLabel1.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel1.Location = New System.Drawing.Point(447, 11)
        Me.GcLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.GcLabel1.Name = "GcLabel1"
        Me.GcLabel1.Size = New System.Drawing.Size(40, 26)
        Me.GcLabel1.TabIndex = 21
        Me.GcLabel1.Text = "薬情書" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号"
        Me.GcLabel1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_SyohouDate
        '
        Me.gccLblHead_SyohouDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_SyohouDate.AutoSize = True
        Me.gccLblHead_SyohouDate.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_SyohouDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_SyohouDate.Location = New System.Drawing.Point(552, 17)
        Me.gccLblHead_SyohouDate.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_SyohouDate.Name = "gccLblHead_SyohouDate"
        Me.gccLblHead_SyohouDate.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_SyohouDate.TabIndex = 22
        Me.gccLblHead_SyohouDate.Text = "処方日"
        Me.gccLblHead_SyohouDate.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_SyohouDate.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_TeikiyakuInfo
        '
        Me.gccLblHead_TeikiyakuInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_TeikiyakuInfo.AutoSize = True
        Me.gccLblHead_TeikiyakuInfo.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_TeikiyakuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_TeikiyakuInfo.Location = New System.Drawing.Point(648, 6)
        Me.gccLblHead_TeikiyakuInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_TeikiyakuInfo.Name = "gccLblHead_TeikiyakuInfo"
        Me.gccLblHead_TeikiyakuInfo.Size = New System.Drawing.Size(92, 13)
        Me.gccLblHead_TeikiyakuInfo.TabIndex = 23
        Me.gccLblHead_TeikiyakuInfo.Text = "定期薬残薬日数"
        Me.gccLblHead_TeikiyakuInfo.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_TeikiyakuInfo.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_ZanNissuS
        '
        Me.gccLblHead_ZanNissuS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_ZanNissuS.AutoSize = True
        Me.gccLblHead_ZanNissuS.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_ZanNissuS.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_ZanNissuS.Location = New System.Drawing.Point(634, 29)
        Me.gccLblHead_ZanNissuS.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_ZanNissuS.Name = "gccLblHead_ZanNissuS"
        Me.gccLblHead_ZanNissuS.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_ZanNissuS.TabIndex = 24
        Me.gccLblHead_ZanNissuS.Text = "施設"
        Me.gccLblHead_ZanNissuS.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_ZanNissuS.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_ZanNissuY
        '
        Me.gccLblHead_ZanNissuY.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_ZanNissuY.AutoSize = True
        Me.gccLblHead_ZanNissuY.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_ZanNissuY.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_ZanNissuY.Location = New System.Drawing.Point(680, 29)
        Me.gccLblHead_ZanNissuY.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_ZanNissuY.Name = "gccLblHead_ZanNissuY"
        Me.gccLblHead_ZanNissuY.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_ZanNissuY.TabIndex = 25
        Me.gccLblHead_ZanNissuY.Text = "薬局"
        Me.gccLblHead_ZanNissuY.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_ZanNissuY.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_ZanNissuTotal
        '
        Me.gccLblHead_ZanNissuTotal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_ZanNissuTotal.AutoSize = True
        Me.gccLblHead_ZanNissuTotal.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_ZanNissuTotal.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_ZanNissuTotal.Location = New System.Drawing.Point(733, 29)
        Me.gccLblHead_ZanNissuTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_ZanNissuTotal.Name = "gccLblHead_ZanNissuTotal"
        Me.gccLblHead_ZanNissuTotal.Size = New System.Drawing.Size(14, 13)
        Me.gccLblHead_ZanNissuTotal.TabIndex = 26
        Me.gccLblHead_ZanNissuTotal.Text = "計"
        Me.gccLblHead_ZanNissuTotal.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_ZanNissuTotal.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_Renraku
        '
        Me.gccLblHead_Renraku.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_Renraku.AutoSize = True
        Me.gccLblHead_Renraku.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_Renraku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_Renraku.Location = New System.Drawing.Point(795, 6)
        Me.gccLblHead_Renraku.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_Renraku.Name = "gccLblHead_Renraku"
        Me.gccLblHead_Renraku.Size = New System.Drawing.Size(53, 13)
        Me.gccLblHead_Renraku.TabIndex = 27
        Me.gccLblHead_Renraku.Text = "連絡事項"
        Me.gccLblHead_Renraku.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_Renraku.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_RenrakuStoY
        '
        Me.gccLblHead_RenrakuStoY.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_RenrakuStoY.AutoSize = True
        Me.gccLblHead_RenrakuStoY.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_RenrakuStoY.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_RenrakuStoY.Location = New System.Drawing.Point(766, 29)
        Me.gccLblHead_RenrakuStoY.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_RenrakuStoY.Name = "gccLblHead_RenrakuStoY"
        Me.gccLblHead_RenrakuStoY.Size = New System.Drawing.Size(53, 13)
        Me.gccLblHead_RenrakuStoY.TabIndex = 28
        Me.gccLblHead_RenrakuStoY.Text = "施設から"
        Me.gccLblHead_RenrakuStoY.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_RenrakuStoY.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_RenrakuYtoS
        '
        Me.gccLblHead_RenrakuYtoS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_RenrakuYtoS.AutoSize = True
        Me.gccLblHead_RenrakuYtoS.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_RenrakuYtoS.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_RenrakuYtoS.Location = New System.Drawing.Point(825, 29)
        Me.gccLblHead_RenrakuYtoS.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_RenrakuYtoS.Name = "gccLblHead_RenrakuYtoS"
        Me.gccLblHead_RenrakuYtoS.Size = New System.Drawing.Size(53, 13)
        Me.gccLblHead_RenrakuYtoS.TabIndex = 29
        Me.gccLblHead_RenrakuYtoS.Text = "薬局から"
        Me.gccLblHead_RenrakuYtoS.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_RenrakuYtoS.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_Naifuku
        '
        Me.gccLblHead_Naifuku.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_Naifuku.AutoSize = True
        Me.gccLblHead_Naifuku.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_Naifuku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_Naifuku.Location = New System.Drawing.Point(959, 6)
        Me.gccLblHead_Naifuku.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_Naifuku.Name = "gccLblHead_Naifuku"
        Me.gccLblHead_Naifuku.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_Naifuku.TabIndex = 30
        Me.gccLblHead_Naifuku.Text = "内服薬"
        Me.gccLblHead_Naifuku.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_Naifuku.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NaifukuKisyou
        '
        Me.gccLblHead_NaifukuKisyou.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NaifukuKisyou.AutoSize = True
        Me.gccLblHead_NaifukuKisyou.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NaifukuKisyou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NaifukuKisyou.Location = New System.Drawing.Point(890, 29)
        Me.gccLblHead_NaifukuKisyou.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NaifukuKisyou.Name = "gccLblHead_NaifukuKisyou"
        Me.gccLblHead_NaifukuKisyou.Size = New System.Drawing.Size(14, 13)
        Me.gccLblHead_NaifukuKisyou.TabIndex = 31
        Me.gccLblHead_NaifukuKisyou.Text = "起"
        Me.gccLblHead_NaifukuKisyou.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NaifukuKisyou.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NaifukuAsa
        '
        Me.gccLblHead_NaifukuAsa.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NaifukuAsa.AutoSize = True
        Me.gccLblHead_NaifukuAsa.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NaifukuAsa.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NaifukuAsa.Location = New System.Drawing.Point(923, 29)
        Me.gccLblHead_NaifukuAsa.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NaifukuAsa.Name = "gccLblHead_NaifukuAsa"
        Me.gccLblHead_NaifukuAsa.Size = New System.Drawing.Size(14, 13)
        Me.gccLblHead_NaifukuAsa.TabIndex = 32
        Me.gccLblHead_NaifukuAsa.Text = "朝"
        Me.gccLblHead_NaifukuAsa.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NaifukuAsa.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NaifukuHiru
        '
        Me.gccLblHead_NaifukuHiru.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NaifukuHiru.AutoSize = True
        Me.gccLblHead_NaifukuHiru.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NaifukuHiru.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NaifukuHiru.Location = New System.Drawing.Point(956, 29)
        Me.gccLblHead_NaifukuHiru.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NaifukuHiru.Name = "gccLblHead_NaifukuHiru"
        Me.gccLblHead_NaifukuHiru.Size = New System.Drawing.Size(14, 13)
        Me.gccLblHead_NaifukuHiru.TabIndex = 33
        Me.gccLblHead_NaifukuHiru.Text = "昼"
        Me.gccLblHead_NaifukuHiru.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NaifukuHiru.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NaifukuYuu
        '
        Me.gccLblHead_NaifukuYuu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NaifukuYuu.AutoSize = True
        Me.gccLblHead_NaifukuYuu.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NaifukuYuu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NaifukuYuu.Location = New System.Drawing.Point(989, 29)
        Me.gccLblHead_NaifukuYuu.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NaifukuYuu.Name = "gccLblHead_NaifukuYuu"
        Me.gccLblHead_NaifukuYuu.Size = New System.Drawing.Size(14, 13)
        Me.gccLblHead_NaifukuYuu.TabIndex = 34
        Me.gccLblHead_NaifukuYuu.Text = "夕"
        Me.gccLblHead_NaifukuYuu.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NaifukuYuu.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NaifukuSyuushin
        '
        Me.gccLblHead_NaifukuSyuushin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NaifukuSyuushin.AutoSize = True
        Me.gccLblHead_NaifukuSyuushin.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NaifukuSyuushin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NaifukuSyuushin.Location = New System.Drawing.Point(1022, 29)
        Me.gccLblHead_NaifukuSyuushin.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NaifukuSyuushin.Name = "gccLblHead_NaifukuSyuushin"
        Me.gccLblHead_NaifukuSyuushin.Size = New System.Drawing.Size(14, 13)
        Me.gccLblHead_NaifukuSyuushin.TabIndex = 35
        Me.gccLblHead_NaifukuSyuushin.Text = "寝"
        Me.gccLblHead_NaifukuSyuushin.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NaifukuSyuushin.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_NaifukuHoka
        '
        Me.gccLblHead_NaifukuHoka.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_NaifukuHoka.AutoSize = True
        Me.gccLblHead_NaifukuHoka.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_NaifukuHoka.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_NaifukuHoka.Location = New System.Drawing.Point(1055, 29)
        Me.gccLblHead_NaifukuHoka.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_NaifukuHoka.Name = "gccLblHead_NaifukuHoka"
        Me.gccLblHead_NaifukuHoka.Size = New System.Drawing.Size(14, 13)
        Me.gccLblHead_NaifukuHoka.TabIndex = 36
        Me.gccLblHead_NaifukuHoka.Text = "他"
        Me.gccLblHead_NaifukuHoka.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_NaifukuHoka.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_Gaiyou
        '
        Me.gccLblHead_Gaiyou.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_Gaiyou.AutoSize = True
        Me.gccLblHead_Gaiyou.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_Gaiyou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_Gaiyou.Location = New System.Drawing.Point(1157, 6)
        Me.gccLblHead_Gaiyou.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_Gaiyou.Name = "gccLblHead_Gaiyou"
        Me.gccLblHead_Gaiyou.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_Gaiyou.TabIndex = 37
        Me.gccLblHead_Gaiyou.Text = "外用薬"
        Me.gccLblHead_Gaiyou.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_Gaiyou.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_GaiyouHariyou
        '
        Me.gccLblHead_GaiyouHariyou.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_GaiyouHariyou.AutoSize = True
        Me.gccLblHead_GaiyouHariyou.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_GaiyouHariyou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_GaiyouHariyou.Location = New System.Drawing.Point(1081, 29)
        Me.gccLblHead_GaiyouHariyou.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_GaiyouHariyou.Name = "gccLblHead_GaiyouHariyou"
        Me.gccLblHead_GaiyouHariyou.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_GaiyouHariyou.TabIndex = 38
        Me.gccLblHead_GaiyouHariyou.Text = "貼用"
        Me.gccLblHead_GaiyouHariyou.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_GaiyouHariyou.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_GaiyouTofu
        '
        Me.gccLblHead_GaiyouTofu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_GaiyouTofu.AutoSize = True
        Me.gccLblHead_GaiyouTofu.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_GaiyouTofu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_GaiyouTofu.Location = New System.Drawing.Point(1114, 29)
        Me.gccLblHead_GaiyouTofu.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_GaiyouTofu.Name = "gccLblHead_GaiyouTofu"
        Me.gccLblHead_GaiyouTofu.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_GaiyouTofu.TabIndex = 39
        Me.gccLblHead_GaiyouTofu.Text = "塗布"
        Me.gccLblHead_GaiyouTofu.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_GaiyouTofu.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_GaiyouTenyaku
        '
        Me.gccLblHead_GaiyouTenyaku.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_GaiyouTenyaku.AutoSize = True
        Me.gccLblHead_GaiyouTenyaku.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_GaiyouTenyaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_GaiyouTenyaku.Location = New System.Drawing.Point(1147, 29)
        Me.gccLblHead_GaiyouTenyaku.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_GaiyouTenyaku.Name = "gccLblHead_GaiyouTenyaku"
        Me.gccLblHead_GaiyouTenyaku.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_GaiyouTenyaku.TabIndex = 40
        Me.gccLblHead_GaiyouTenyaku.Text = "点薬"
        Me.gccLblHead_GaiyouTenyaku.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_GaiyouTenyaku.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_GaiyouZayaku
        '
        Me.gccLblHead_GaiyouZayaku.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_GaiyouZayaku.AutoSize = True
        Me.gccLblHead_GaiyouZayaku.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_GaiyouZayaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_GaiyouZayaku.Location = New System.Drawing.Point(1179, 29)
        Me.gccLblHead_GaiyouZayaku.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_GaiyouZayaku.Name = "gccLblHead_GaiyouZayaku"
        Me.gccLblHead_GaiyouZayaku.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_GaiyouZayaku.TabIndex = 41
        Me.gccLblHead_GaiyouZayaku.Text = "坐薬"
        Me.gccLblHead_GaiyouZayaku.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_GaiyouZayaku.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_GaiyouKyuuNyuu
        '
        Me.gccLblHead_GaiyouKyuuNyuu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_GaiyouKyuuNyuu.AutoSize = True
        Me.gccLblHead_GaiyouKyuuNyuu.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_GaiyouKyuuNyuu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_GaiyouKyuuNyuu.Location = New System.Drawing.Point(1212, 29)
        Me.gccLblHead_GaiyouKyuuNyuu.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_GaiyouKyuuNyuu.Name = "gccLblHead_GaiyouKyuuNyuu"
        Me.gccLblHead_GaiyouKyuuNyuu.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHead_GaiyouKyuuNyuu.TabIndex = 42
        Me.gccLblHead_GaiyouKyuuNyuu.Text = "吸入"
        Me.gccLblHead_GaiyouKyuuNyuu.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_GaiyouKyuuNyuu.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_GaiyouHoka
        '
        Me.gccLblHead_GaiyouHoka.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_GaiyouHoka.AutoSize = True
        Me.gccLblHead_GaiyouHoka.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_GaiyouHoka.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_GaiyouHoka.Location = New System.Drawing.Point(1252, 29)
        Me.gccLblHead_GaiyouHoka.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_GaiyouHoka.Name = "gccLblHead_GaiyouHoka"
        Me.gccLblHead_GaiyouHoka.Size = New System.Drawing.Size(14, 13)
        Me.gccLblHead_GaiyouHoka.TabIndex = 43
        Me.gccLblHead_GaiyouHoka.Text = "他"
        Me.gccLblHead_GaiyouHoka.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_GaiyouHoka.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHead_Tonpuku
        '
        Me.gccLblHead_Tonpuku.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHead_Tonpuku.AutoSize = True
        Me.gccLblHead_Tonpuku.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHead_Tonpuku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHead_Tonpuku.Location = New System.Drawing.Point(1275, 17)
        Me.gccLblHead_Tonpuku.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHead_Tonpuku.Name = "gccLblHead_Tonpuku"
        Me.gccLblHead_Tonpuku.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHead_Tonpuku.TabIndex = 44
        Me.gccLblHead_Tonpuku.Text = "頓服薬"
        Me.gccLblHead_Tonpuku.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHead_Tonpuku.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(790, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 12)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "凡例："
        '
        'lblHanrei
        '
        Me.lblHanrei.AutoSize = True
        Me.lblHanrei.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHanrei.Location = New System.Drawing.Point(833, 0)
        Me.lblHanrei.Name = "lblHanrei"
        Me.lblHanrei.Size = New System.Drawing.Size(280, 12)
        Me.lblHanrei.TabIndex = 46
        Me.lblHanrei.Text = "○：服薬指示　◎：服薬指示(複数)　-：指示なし"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(790, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(350, 12)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "※施設の定期薬残薬日数が３日以下の場合は赤字で表示します。"
        '
        'UscPager1
        '
        Me.UscPager1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.UscPager1.Location = New System.Drawing.Point(420, 660)
        Me.UscPager1.Name = "UscPager1"
        Me.UscPager1.Size = New System.Drawing.Size(500, 40)
        Me.UscPager1.TabIndex = 48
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
        Me.btnBack.TabIndex = 49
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
        Me.btnPrint.Location = New System.Drawing.Point(1118, 660)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 40)
        Me.btnPrint.TabIndex = 50
        Me.btnPrint.Text = "印　刷"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnYakujoAdd
        '
        Me.btnYakujoAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnYakujoAdd.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakujoAdd.Image = My.Resources.Resources.BtnIcon_Add
        Me.btnYakujoAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYakujoAdd.Location = New System.Drawing.Point(1226, 660)
        Me.btnYakujoAdd.Name = "btnYakujoAdd"
        Me.btnYakujoAdd.Size = New System.Drawing.Size(103, 40)
        Me.btnYakujoAdd.TabIndex = 51
        Me.btnYakujoAdd.Text = "新　規"
        Me.btnYakujoAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnYakujoAdd.UseVisualStyleBackColor = True
        '
        'FY1100
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1340, 704)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblMonth)
        Me.Controls.Add(Me.uscDateChanger1)
        Me.Controls.Add(Me.btnCalender)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gccTblIchiran)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblHanrei)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.UscPager1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnYakujoAdd)
        Me.Name = "FY1100"
        Me.Text = "服薬状況一覧"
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


    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Public WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblHanrei As System.Windows.Forms.Label
    Public WithEvents btnCalender As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents UscPager1 As PharmaLibClient.UscPager
    Friend WithEvents ttpHanrei As System.Windows.Forms.ToolTip
    Friend WithEvents uscDateChanger1 As PharmaLibClient.UscDateChanger
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GcTableLayoutContainer2 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents gccTblSortCol1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents cbxSort As System.Windows.Forms.ComboBox
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents TableRow15 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow16 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GcTableLayoutContainer1 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn5 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn6 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents cbxShisetsuFilter As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents uscKanaFilter1 As PharmaLibClient.UscKanaFilter
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TableRow8 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow9 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTblIchiran As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents col利用者CD As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col施設CD As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents colNo As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col薬情 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col施設名 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col患者名 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col処方日 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col残薬日数_計 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col連絡事項StoY As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col連絡事項YtoS As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col内服薬_起 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col内服薬_朝 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col内服薬_昼 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col内服薬_夕 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col内服薬_寝 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col内服薬_他 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col外用薬_貼用 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col外用薬_塗布 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col外用薬_点薬 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col外用薬_坐薬 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col外用薬_吸入 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col外用薬_他 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col頓服薬 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccLblHead_ShisetsuName As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_Renraku As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_GaiyouTenyaku As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_GaiyouTofu As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NaifukuHoka As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NaifukuSyuushin As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_Gaiyou As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NaifukuYuu As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NaifukuAsa As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_ZanNissuTotal As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_Detail As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHead_NaifukuHiru As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel16 As GrapeCity.Win.Buttons.GcLabel
End Class
