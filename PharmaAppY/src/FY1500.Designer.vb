<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FY1500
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FY1500))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField7 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField8 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField3 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField9 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField3 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField10 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField3 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField11 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField3 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField12 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim Thumb1 As GrapeCity.Win.Bars.Thumb = New GrapeCity.Win.Bars.Thumb()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cbxSyohoYak = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvIchiran = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.選 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.種別 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内服外用種別 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.薬名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.写真 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.起 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.朝 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.昼 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.夕 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.就 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.他 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.用法 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.日数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblSyohou = New System.Windows.Forms.Label()
        Me.lblFukuSt = New System.Windows.Forms.Label()
        Me.btnYakujoAdd = New System.Windows.Forms.Button()
        Me.btnYakujoDelete = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblSyohoYak = New System.Windows.Forms.Label()
        Me.tbxYakuzaishi = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgvYakujo = New System.Windows.Forms.DataGridView()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRowNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.選2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col処方日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col処方日数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col処方調剤薬局名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblNyukyosyaNm = New System.Windows.Forms.Label()
        Me.lblNyukyosyaNmT = New System.Windows.Forms.Label()
        Me.GdtSyohou = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GdtFukuSt = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.GtxNissu = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GdtYukoEnd = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lblYukoEnd = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GtbNissu = New GrapeCity.Win.Bars.GcTrackBar()
        Me.btnPrint = New System.Windows.Forms.Button()
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvYakujo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GdtSyohou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtFukuSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtxNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtYukoEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtbNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(527, 1)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(220, 24)
        Me.lblTitle.TabIndex = 5
        Me.lblTitle.Text = "薬 情 書 入 力 管 理"
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = My.Resources.Resources.BtnIcon_ToBack
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(29, 620)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 1016
        Me.btnBack.Text = "戻　る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Image = My.Resources.Resources.BtnIcon_Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(942, 617)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 40)
        Me.btnSave.TabIndex = 1201
        Me.btnSave.Text = " 保  存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'cbxSyohoYak
        '
        Me.cbxSyohoYak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSyohoYak.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxSyohoYak.FormattingEnabled = True
        Me.cbxSyohoYak.Items.AddRange(New Object() {"全て", "あおば薬局中央調剤店", "ドラッグヒカリ", "みなと薬局"})
        Me.cbxSyohoYak.Location = New System.Drawing.Point(698, 141)
        Me.cbxSyohoYak.Name = "cbxSyohoYak"
        Me.cbxSyohoYak.Size = New System.Drawing.Size(257, 23)
        Me.cbxSyohoYak.TabIndex = 1210
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(612, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 1212
        Me.Label2.Text = "薬剤師"
        '
        'dgvIchiran
        '
        Me.dgvIchiran.AllowUserToAddRows = False
        Me.dgvIchiran.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvIchiran.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvIchiran.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiran.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvIchiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIchiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.選, Me.種別, Me.内服外用種別, Me.薬名, Me.写真, Me.量, Me.起, Me.朝, Me.昼, Me.夕, Me.就, Me.他, Me.用法, Me.日数})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIchiran.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvIchiran.Location = New System.Drawing.Point(25, 201)
        Me.dgvIchiran.Name = "dgvIchiran"
        Me.dgvIchiran.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiran.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvIchiran.RowHeadersVisible = False
        Me.dgvIchiran.RowTemplate.Height = 21
        Me.dgvIchiran.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvIchiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIchiran.Size = New System.Drawing.Size(1286, 412)
        Me.dgvIchiran.TabIndex = 1214
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "No"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "No"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 30
        '
        '選
        '
        Me.選.DataPropertyName = "選"
        Me.選.HeaderText = "選"
        Me.選.Name = "選"
        Me.選.ReadOnly = True
        Me.選.Visible = False
        Me.選.Width = 50
        '
        '種別
        '
        Me.種別.DataPropertyName = "服薬種別"
        Me.種別.HeaderText = "服薬種別"
        Me.種別.Name = "種別"
        Me.種別.ReadOnly = True
        '
        '内服外用種別
        '
        Me.内服外用種別.DataPropertyName = "内服外用種別"
        Me.内服外用種別.HeaderText = "内服・外用種別"
        Me.内服外用種別.Name = "内服外用種別"
        Me.内服外用種別.ReadOnly = True
        '
        '薬名
        '
        Me.薬名.DataPropertyName = "薬名"
        Me.薬名.HeaderText = "薬名"
        Me.薬名.Name = "薬名"
        Me.薬名.ReadOnly = True
        Me.薬名.Width = 250
        '
        '写真
        '
        Me.写真.DataPropertyName = "写真"
        Me.写真.HeaderText = "写真"
        Me.写真.Name = "写真"
        Me.写真.ReadOnly = True
        Me.写真.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.写真.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.写真.Width = 120
        '
        '量
        '
        Me.量.DataPropertyName = "量"
        Me.量.HeaderText = "量"
        Me.量.Name = "量"
        Me.量.ReadOnly = True
        Me.量.Width = 80
        '
        '起
        '
        Me.起.DataPropertyName = "起床"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.起.DefaultCellStyle = DataGridViewCellStyle6
        Me.起.HeaderText = "起"
        Me.起.Name = "起"
        Me.起.ReadOnly = True
        Me.起.Width = 50
        '
        '朝
        '
        Me.朝.DataPropertyName = "朝"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.朝.DefaultCellStyle = DataGridViewCellStyle7
        Me.朝.HeaderText = "朝"
        Me.朝.Name = "朝"
        Me.朝.ReadOnly = True
        Me.朝.Width = 50
        '
        '昼
        '
        Me.昼.DataPropertyName = "昼"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.昼.DefaultCellStyle = DataGridViewCellStyle8
        Me.昼.HeaderText = "昼"
        Me.昼.Name = "昼"
        Me.昼.ReadOnly = True
        Me.昼.Width = 50
        '
        '夕
        '
        Me.夕.DataPropertyName = "夕"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.夕.DefaultCellStyle = DataGridViewCellStyle9
        Me.夕.HeaderText = "夕"
        Me.夕.Name = "夕"
        Me.夕.ReadOnly = True
        Me.夕.Width = 50
        '
        '就
        '
        Me.就.DataPropertyName = "就寝"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.就.DefaultCellStyle = DataGridViewCellStyle10
        Me.就.HeaderText = "就"
        Me.就.Name = "就"
        Me.就.ReadOnly = True
        Me.就.Width = 50
        '
        '他
        '
        Me.他.DataPropertyName = "他"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.他.DefaultCellStyle = DataGridViewCellStyle11
        Me.他.HeaderText = "他"
        Me.他.Name = "他"
        Me.他.ReadOnly = True
        Me.他.Width = 50
        '
        '用法
        '
        Me.用法.DataPropertyName = "用法"
        Me.用法.HeaderText = "用法"
        Me.用法.Name = "用法"
        Me.用法.ReadOnly = True
        Me.用法.Width = 170
        '
        '日数
        '
        Me.日数.DataPropertyName = "日数"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.日数.DefaultCellStyle = DataGridViewCellStyle12
        Me.日数.HeaderText = "日数"
        Me.日数.Name = "日数"
        Me.日数.ReadOnly = True
        Me.日数.Width = 80
        '
        'lblSyohou
        '
        Me.lblSyohou.AutoSize = True
        Me.lblSyohou.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyohou.Location = New System.Drawing.Point(611, 46)
        Me.lblSyohou.Name = "lblSyohou"
        Me.lblSyohou.Size = New System.Drawing.Size(52, 15)
        Me.lblSyohou.TabIndex = 1268
        Me.lblSyohou.Text = "処方日"
        '
        'lblFukuSt
        '
        Me.lblFukuSt.AutoSize = True
        Me.lblFukuSt.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFukuSt.Location = New System.Drawing.Point(611, 81)
        Me.lblFukuSt.Name = "lblFukuSt"
        Me.lblFukuSt.Size = New System.Drawing.Size(82, 15)
        Me.lblFukuSt.TabIndex = 1261
        Me.lblFukuSt.Text = "服薬開始日"
        '
        'btnYakujoAdd
        '
        Me.btnYakujoAdd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakujoAdd.Image = CType(resources.GetObject("btnYakujoAdd.Image"), System.Drawing.Image)
        Me.btnYakujoAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYakujoAdd.Location = New System.Drawing.Point(450, 172)
        Me.btnYakujoAdd.Name = "btnYakujoAdd"
        Me.btnYakujoAdd.Size = New System.Drawing.Size(75, 26)
        Me.btnYakujoAdd.TabIndex = 1272
        Me.btnYakujoAdd.Text = " 新  規"
        Me.btnYakujoAdd.UseVisualStyleBackColor = True
        '
        'btnYakujoDelete
        '
        Me.btnYakujoDelete.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakujoDelete.Image = CType(resources.GetObject("btnYakujoDelete.Image"), System.Drawing.Image)
        Me.btnYakujoDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYakujoDelete.Location = New System.Drawing.Point(531, 172)
        Me.btnYakujoDelete.Name = "btnYakujoDelete"
        Me.btnYakujoDelete.Size = New System.Drawing.Size(75, 26)
        Me.btnYakujoDelete.TabIndex = 1273
        Me.btnYakujoDelete.Text = " 削  除"
        Me.btnYakujoDelete.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(26, 182)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 16)
        Me.Label10.TabIndex = 1274
        Me.Label10.Text = "薬剤情報一覧"
        '
        'lblSyohoYak
        '
        Me.lblSyohoYak.AutoSize = True
        Me.lblSyohoYak.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyohoYak.Location = New System.Drawing.Point(610, 147)
        Me.lblSyohoYak.Name = "lblSyohoYak"
        Me.lblSyohoYak.Size = New System.Drawing.Size(67, 15)
        Me.lblSyohoYak.TabIndex = 1275
        Me.lblSyohoYak.Text = "処方薬局"
        '
        'tbxYakuzaishi
        '
        Me.tbxYakuzaishi.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxYakuzaishi.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.tbxYakuzaishi.Location = New System.Drawing.Point(698, 172)
        Me.tbxYakuzaishi.MaxLength = 15
        Me.tbxYakuzaishi.Name = "tbxYakuzaishi"
        Me.tbxYakuzaishi.Size = New System.Drawing.Size(110, 22)
        Me.tbxYakuzaishi.TabIndex = 1286
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 1287
        Me.Label3.Text = "薬情一覧"
        '
        'dgvYakujo
        '
        Me.dgvYakujo.AllowUserToAddRows = False
        Me.dgvYakujo.AllowUserToDeleteRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvYakujo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvYakujo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvYakujo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvYakujo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNo, Me.colRowNo, Me.選2, Me.col処方日, Me.col処方日数, Me.col処方調剤薬局名})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvYakujo.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvYakujo.Location = New System.Drawing.Point(25, 33)
        Me.dgvYakujo.Name = "dgvYakujo"
        Me.dgvYakujo.ReadOnly = True
        Me.dgvYakujo.RowHeadersVisible = False
        Me.dgvYakujo.RowTemplate.Height = 21
        Me.dgvYakujo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvYakujo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvYakujo.Size = New System.Drawing.Size(581, 136)
        Me.dgvYakujo.TabIndex = 1288
        '
        'colNo
        '
        Me.colNo.DataPropertyName = "No"
        Me.colNo.HeaderText = "No"
        Me.colNo.Name = "colNo"
        Me.colNo.ReadOnly = True
        Me.colNo.Width = 30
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
        Me.col処方日.Width = 160
        '
        'col処方日数
        '
        Me.col処方日数.DataPropertyName = "日数"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col処方日数.DefaultCellStyle = DataGridViewCellStyle16
        Me.col処方日数.HeaderText = "日数"
        Me.col処方日数.Name = "col処方日数"
        Me.col処方日数.ReadOnly = True
        Me.col処方日数.Width = 70
        '
        'col処方調剤薬局名
        '
        Me.col処方調剤薬局名.DataPropertyName = "処方調剤薬局名"
        Me.col処方調剤薬局名.HeaderText = "処方調剤薬局名"
        Me.col処方調剤薬局名.Name = "col処方調剤薬局名"
        Me.col処方調剤薬局名.ReadOnly = True
        Me.col処方調剤薬局名.Width = 310
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNew.Image = My.Resources.Resources.BtnIcon_Add
        Me.btnNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNew.Location = New System.Drawing.Point(567, 617)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(101, 40)
        Me.btnNew.TabIndex = 1289
        Me.btnNew.Text = " 新  規"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.Image = My.Resources.Resources.BtnIcon_Delete
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(781, 617)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(101, 40)
        Me.btnDelete.TabIndex = 1290
        Me.btnDelete.Text = " 削  除"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(392, 616)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(129, 40)
        Me.Button3.TabIndex = 1291
        Me.Button3.Text = "服薬グラフ表示"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(674, 617)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(101, 40)
        Me.btnEdit.TabIndex = 1293
        Me.btnEdit.Text = "修  正"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Location = New System.Drawing.Point(892, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(266, 63)
        Me.Panel1.TabIndex = 1294
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.TabIndex = 1287
        Me.Label14.Text = "医療機関名"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"全て", "あおば薬局", "ドラッグヒカリ", "みなと薬局"})
        Me.ComboBox1.Location = New System.Drawing.Point(3, 23)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(257, 24)
        Me.ComboBox1.TabIndex = 1286
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.lblNyukyosyaNm)
        Me.Panel2.Controls.Add(Me.lblNyukyosyaNmT)
        Me.Panel2.Location = New System.Drawing.Point(1160, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(177, 57)
        Me.Panel2.TabIndex = 1295
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(63, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 1288
        Me.Label17.Text = "男"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(61, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 13)
        Me.Label16.TabIndex = 1287
        Me.Label16.Text = "昭和12年10月02日"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 1286
        Me.Label13.Text = "性別"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 1285
        Me.Label12.Text = "生年月日"
        '
        'lblNyukyosyaNm
        '
        Me.lblNyukyosyaNm.AutoSize = True
        Me.lblNyukyosyaNm.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNm.Location = New System.Drawing.Point(61, 5)
        Me.lblNyukyosyaNm.Name = "lblNyukyosyaNm"
        Me.lblNyukyosyaNm.Size = New System.Drawing.Size(76, 13)
        Me.lblNyukyosyaNm.TabIndex = 1284
        Me.lblNyukyosyaNm.Text = "山田 一郎"
        '
        'lblNyukyosyaNmT
        '
        Me.lblNyukyosyaNmT.AutoSize = True
        Me.lblNyukyosyaNmT.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNmT.Location = New System.Drawing.Point(2, 6)
        Me.lblNyukyosyaNmT.Name = "lblNyukyosyaNmT"
        Me.lblNyukyosyaNmT.Size = New System.Drawing.Size(59, 13)
        Me.lblNyukyosyaNmT.TabIndex = 1283
        Me.lblNyukyosyaNmT.Text = "入居者名"
        '
        'GdtSyohou
        '
        DateLiteralField2.Text = "年"
        DateLiteralField3.Text = "月"
        DateLiteralField4.Text = "日"
        Me.GdtSyohou.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateLiteralField1, DateEraYearField1, DateLiteralField2, DateMonthField1, DateLiteralField3, DateDayField1, DateLiteralField4})
        Me.GdtSyohou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSyohou.Location = New System.Drawing.Point(698, 44)
        Me.GdtSyohou.Name = "GdtSyohou"
        Me.GdtSyohou.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.GdtSyohou.Size = New System.Drawing.Size(188, 26)
        Me.GdtSyohou.TabIndex = 1296
        Me.GdtSyohou.Value = Nothing
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'GdtFukuSt
        '
        DateLiteralField6.Text = "年"
        DateLiteralField7.Text = "月"
        DateLiteralField8.Text = "日"
        Me.GdtFukuSt.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField2, DateLiteralField5, DateEraYearField2, DateLiteralField6, DateMonthField2, DateLiteralField7, DateDayField2, DateLiteralField8})
        Me.GdtFukuSt.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtFukuSt.Location = New System.Drawing.Point(698, 76)
        Me.GdtFukuSt.Name = "GdtFukuSt"
        Me.GdtFukuSt.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.GdtFukuSt.Size = New System.Drawing.Size(188, 26)
        Me.GdtFukuSt.TabIndex = 1297
        Me.GdtFukuSt.Value = Nothing
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'GtxNissu
        '
        Me.GtxNissu.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.GtxNissu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtxNissu.Format = "99"
        Me.GtxNissu.Location = New System.Drawing.Point(921, 101)
        Me.GtxNissu.MaxLength = 2
        Me.GtxNissu.Name = "GtxNissu"
        Me.GcShortcut1.SetShortcuts(Me.GtxNissu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GtxNissu}, New String() {"ShortcutClear"}))
        Me.GtxNissu.Size = New System.Drawing.Size(39, 24)
        Me.GtxNissu.TabIndex = 1302
        '
        'GdtYukoEnd
        '
        DateLiteralField10.Text = "年"
        DateLiteralField11.Text = "月"
        DateLiteralField12.Text = "日"
        Me.GdtYukoEnd.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField3, DateLiteralField9, DateEraYearField3, DateLiteralField10, DateMonthField3, DateLiteralField11, DateDayField3, DateLiteralField12})
        Me.GdtYukoEnd.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtYukoEnd.Location = New System.Drawing.Point(698, 108)
        Me.GdtYukoEnd.Name = "GdtYukoEnd"
        Me.GdtYukoEnd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.GdtYukoEnd.Size = New System.Drawing.Size(188, 26)
        Me.GdtYukoEnd.TabIndex = 1298
        Me.GdtYukoEnd.Value = Nothing
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'lblYukoEnd
        '
        Me.lblYukoEnd.AutoSize = True
        Me.lblYukoEnd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYukoEnd.Location = New System.Drawing.Point(611, 113)
        Me.lblYukoEnd.Name = "lblYukoEnd"
        Me.lblYukoEnd.Size = New System.Drawing.Size(82, 15)
        Me.lblYukoEnd.TabIndex = 1299
        Me.lblYukoEnd.Text = "有効終了日"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(898, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 1300
        Me.Label1.Text = "処方日数"
        '
        'GtbNissu
        '
        Me.GtbNissu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtbNissu.Location = New System.Drawing.Point(971, 83)
        Me.GtbNissu.Name = "GtbNissu"
        Me.GtbNissu.Size = New System.Drawing.Size(357, 48)
        Me.GtbNissu.TabIndex = 1301
        Thumb1.Name = "thumb1"
        Me.GtbNissu.Thumbs.AddRange(New GrapeCity.Win.Bars.Thumb() {Thumb1})
        Me.GtbNissu.TickTextStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrint.Image = My.Resources.Resources.BtnIcon_Print
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(1210, 617)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 40)
        Me.btnPrint.TabIndex = 10026
        Me.btnPrint.Text = " 印　刷"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'FY1500
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1340, 661)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.GtxNissu)
        Me.Controls.Add(Me.GtbNissu)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblYukoEnd)
        Me.Controls.Add(Me.GdtYukoEnd)
        Me.Controls.Add(Me.GdtFukuSt)
        Me.Controls.Add(Me.GdtSyohou)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.dgvYakujo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbxYakuzaishi)
        Me.Controls.Add(Me.lblSyohoYak)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnYakujoAdd)
        Me.Controls.Add(Me.btnYakujoDelete)
        Me.Controls.Add(Me.lblSyohou)
        Me.Controls.Add(Me.lblFukuSt)
        Me.Controls.Add(Me.dgvIchiran)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbxSyohoYak)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "FY1500"
        Me.Text = "服薬時点入力管理"
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvYakujo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.GdtSyohou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtFukuSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtxNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtYukoEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtbNissu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Public WithEvents btnBack As System.Windows.Forms.Button
    Public WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cbxSyohoYak As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvIchiran As System.Windows.Forms.DataGridView
    Friend WithEvents lblSyohou As System.Windows.Forms.Label
    Friend WithEvents lblFukuSt As System.Windows.Forms.Label
    Public WithEvents btnYakujoAdd As System.Windows.Forms.Button
    Public WithEvents btnYakujoDelete As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSyohoYak As System.Windows.Forms.Label
    Friend WithEvents tbxYakuzaishi As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgvYakujo As System.Windows.Forms.DataGridView
    Public WithEvents btnNew As System.Windows.Forms.Button
    Public WithEvents btnDelete As System.Windows.Forms.Button
    Public WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblNyukyosyaNm As System.Windows.Forms.Label
    Friend WithEvents lblNyukyosyaNmT As System.Windows.Forms.Label
    Friend WithEvents GdtSyohou As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GdtFukuSt As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GdtYukoEnd As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents lblYukoEnd As System.Windows.Forms.Label
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRowNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 選2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col処方日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col処方日数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col処方調剤薬局名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GtbNissu As GrapeCity.Win.Bars.GcTrackBar
    Friend WithEvents GtxNissu As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 選 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 種別 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内服外用種別 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 薬名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 写真 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents 量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 起 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 朝 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 昼 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 夕 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 就 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 他 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 用法 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 日数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents btnPrint As System.Windows.Forms.Button
End Class
