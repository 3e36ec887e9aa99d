Partial Class DY1201
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DY1201))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccNumGVal01 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton24 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnGClear01 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGVal02 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton25 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnGClear02 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGVal03 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton26 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnGClear03 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGVal04 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton30 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnGClear04 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGVal05 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton31 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnGClear05 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGVal06 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton32 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnGClear06 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGKaisu01 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton33 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnKClear01 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGKaisu02 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton34 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnKClear02 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGKaisu03 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton35 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnKClear03 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGKaisu04 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton36 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnKClear04 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGKaisu05 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton37 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnKClear05 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumGKaisu06 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton38 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnKClear06 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumKaisu = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton41 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccSideBtnTKClear01 = New GrapeCity.Win.Editors.SideButton()
        Me.gccNumNissu = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccNumKeikaNissu = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccNumZanNissu = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccNumSyunoNissu = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton44 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccNumKeikaSNissu = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccNumSZanNissu = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.gccNumSyunoZanNissu = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.lblYukoEnd = New System.Windows.Forms.Label()
        Me.GdtSiyouEd = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton21 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GdtFukuSt = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton22 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GdtSyohouHakko = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton23 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lblSyohou = New System.Windows.Forms.Label()
        Me.lblFukuSt = New System.Windows.Forms.Label()
        Me.GtbNissu = New GrapeCity.Win.Bars.GcTrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gccNumValidator = New GrapeCity.Win.Editors.GcNumberValidator()
        Me.tbxYakuzaishi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbxTokkijiko = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GcLabel20 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cbxJitenG02 = New System.Windows.Forms.ComboBox()
        Me.cbxJitenG03 = New System.Windows.Forms.ComboBox()
        Me.cbxJitenG04 = New System.Windows.Forms.ComboBox()
        Me.cbxJitenG05 = New System.Windows.Forms.ComboBox()
        Me.cbxJitenG06 = New System.Windows.Forms.ComboBox()
        Me.TableRow9 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow8 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow7 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow6 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow5 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow3 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow2 = New GrapeCity.Win.Containers.TableRow()
        Me.TableColumn11 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn12 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn9 = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTblGaiyo = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn10 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn13 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow4 = New GrapeCity.Win.Containers.TableRow()
        Me.cbxTypeG06 = New System.Windows.Forms.ComboBox()
        Me.cbxTypeG05 = New System.Windows.Forms.ComboBox()
        Me.cbxTypeG04 = New System.Windows.Forms.ComboBox()
        Me.cbxTypeG03 = New System.Windows.Forms.ComboBox()
        Me.cbxTypeG02 = New System.Windows.Forms.ComboBox()
        Me.GcLabel10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cbxTypeG01 = New System.Windows.Forms.ComboBox()
        Me.cbxHindoG06 = New System.Windows.Forms.ComboBox()
        Me.cbxHindoG05 = New System.Windows.Forms.ComboBox()
        Me.cbxHindoG04 = New System.Windows.Forms.ComboBox()
        Me.cbxHindoG03 = New System.Windows.Forms.ComboBox()
        Me.cbxHindoG02 = New System.Windows.Forms.ComboBox()
        Me.cbxHindoG01 = New System.Windows.Forms.ComboBox()
        Me.GcLabel7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel8 = New GrapeCity.Win.Buttons.GcLabel()
        Me.cbxJitenG01 = New System.Windows.Forms.ComboBox()
        Me.GcLabel9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GdtFukuEd = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton27 = New GrapeCity.Win.Editors.DropDownButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GdtSiyouSt = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton28 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lblTitleYakujousyo = New System.Windows.Forms.Label()
        Me.GdtSyohou = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton29 = New GrapeCity.Win.Editors.DropDownButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GdtYukoSt = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton39 = New GrapeCity.Win.Editors.DropDownButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GdtYukoEd = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton40 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccTblJiten = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn2 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn5 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn8 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn7 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn6 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn3 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn4 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow1 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRowHead = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow01 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow02 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow03 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow04 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow05 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrVitalRow06 = New GrapeCity.Win.Containers.TableRow()
        Me.GcLabel5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel6 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblColHead2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle01 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle02 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle03 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle04 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle05 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRowTitle06 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblColHead1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GdtSyohouYukoEd = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton42 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccDateInvalidValidator = New GrapeCity.Win.Editors.GcDateValidator()
        Me.GdtSyunouS = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton47 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GdtTaisyoDate = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton48 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GcChkSub1 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.PnlSub1 = New System.Windows.Forms.Panel()
        Me.pnlSyunoInfo = New System.Windows.Forms.Panel()
        Me.lblSyunouS = New System.Windows.Forms.Label()
        Me.lblKeikaSNissu = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gbxFukuyo = New System.Windows.Forms.GroupBox()
        Me.rdoRinji = New System.Windows.Forms.RadioButton()
        Me.rdoTeiki = New System.Windows.Forms.RadioButton()
        Me.lblHindo = New System.Windows.Forms.Label()
        Me.cbxHindo = New System.Windows.Forms.ComboBox()
        Me.btnSyunoRireki = New System.Windows.Forms.Button()
        Me.GccChkSyuno = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.pnlSyuno = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GtbSyunoNissu = New GrapeCity.Win.Bars.GcTrackBar()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblSyuno = New System.Windows.Forms.Label()
        Me.PnlSub2 = New System.Windows.Forms.Panel()
        Me.GcChkSub2 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.PnlSub3 = New System.Windows.Forms.Panel()
        Me.GcChkSub3 = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.lblYakujousyoNo = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblNyukyosyaNm = New System.Windows.Forms.Label()
        Me.lblNyukyosyaNmT = New System.Windows.Forms.Label()
        Me.dgvYakujo = New System.Windows.Forms.DataGridView()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colYakujouNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRowNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.選2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col処方日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col処方日数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnYakujoAdd = New System.Windows.Forms.Button()
        Me.btnYakujoDelete = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.UscKanjaInfo1 = New PharmaLibClient.UscKanjaInfo()
        Me.btnKanjaSel = New System.Windows.Forms.Button()
        Me.GcChkCopy = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.lblTaisyoDate = New System.Windows.Forms.Label()
        Me.lblWrnSub1 = New System.Windows.Forms.Label()
        Me.ttpMsg = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkTeiki01 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki11 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki12 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki13 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki14 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki15 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki16 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki21 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki22 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki23 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki24 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki25 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki26 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki31 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki32 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki33 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki34 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki35 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki36 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki41 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki99 = New System.Windows.Forms.CheckBox()
        CType(Me.gccNumGVal01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGVal02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGVal03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGVal04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGVal05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGVal06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumGKaisu06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKaisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumZanNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumKeikaSNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSZanNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumSyunoZanNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSiyouEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtFukuSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSyohouHakko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtbNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTblGaiyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblGaiyo.SuspendLayout()
        CType(Me.GdtFukuEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSiyouSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSyohou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtYukoSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtYukoEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTblJiten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblJiten.SuspendLayout()
        CType(Me.GdtSyohouYukoEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSyunouS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtTaisyoDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSub1.SuspendLayout()
        Me.pnlSyunoInfo.SuspendLayout()
        Me.gbxFukuyo.SuspendLayout()
        Me.pnlSyuno.SuspendLayout()
        CType(Me.GtbSyunoNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSub2.SuspendLayout()
        Me.PnlSub3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvYakujo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(435, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(226, 24)
        Me.lblTitle.TabIndex = 1206
        Me.lblTitle.Text = "処方薬時点情報入力"
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(12, 621)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 210
        Me.btnBack.Text = " 閉じる"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(966, 621)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 40)
        Me.btnSave.TabIndex = 213
        Me.btnSave.Text = " 保  存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'gccNumGVal01
        '
        Me.gccNumGVal01.AllowDeleteToNull = True
        Me.gccNumGVal01.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGVal01.Enabled = False
        Me.gccNumGVal01.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal01.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal01.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal01.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGVal01.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal01.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal01.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGVal01.Location = New System.Drawing.Point(74, 38)
        Me.gccNumGVal01.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGVal01.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGVal01.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGVal01.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGVal01.Name = "gccNumGVal01"
        Me.gccNumGVal01.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGVal01, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGVal01, Me.gccNumGVal01, Me.gccNumGVal01, Me.gccNumGVal01}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGVal01.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton24, Me.gccSideBtnGClear01})
        Me.gccNumGVal01.Size = New System.Drawing.Size(63, 27)
        Me.gccNumGVal01.Spin.Wrap = False
        Me.gccNumGVal01.TabIndex = 223
        Me.gccNumGVal01.Value = Nothing
        Me.gccNumGVal01.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton24
        '
        Me.DropDownButton24.Name = "DropDownButton24"
        '
        'gccSideBtnGClear01
        '
        Me.gccSideBtnGClear01.Name = "gccSideBtnGClear01"
        Me.gccSideBtnGClear01.Text = "x"
        '
        'gccNumGVal02
        '
        Me.gccNumGVal02.AllowDeleteToNull = True
        Me.gccNumGVal02.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGVal02.Enabled = False
        Me.gccNumGVal02.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal02.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal02.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal02.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGVal02.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal02.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal02.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGVal02.Location = New System.Drawing.Point(74, 72)
        Me.gccNumGVal02.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGVal02.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGVal02.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGVal02.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGVal02.Name = "gccNumGVal02"
        Me.gccNumGVal02.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGVal02, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGVal02, Me.gccNumGVal02, Me.gccNumGVal02, Me.gccNumGVal02}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGVal02.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton25, Me.gccSideBtnGClear02})
        Me.gccNumGVal02.Size = New System.Drawing.Size(63, 28)
        Me.gccNumGVal02.Spin.Wrap = False
        Me.gccNumGVal02.TabIndex = 232
        Me.gccNumGVal02.Value = Nothing
        Me.gccNumGVal02.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton25
        '
        Me.DropDownButton25.Name = "DropDownButton25"
        '
        'gccSideBtnGClear02
        '
        Me.gccSideBtnGClear02.Name = "gccSideBtnGClear02"
        Me.gccSideBtnGClear02.Text = "x"
        '
        'gccNumGVal03
        '
        Me.gccNumGVal03.AllowDeleteToNull = True
        Me.gccNumGVal03.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGVal03.Enabled = False
        Me.gccNumGVal03.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal03.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal03.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal03.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGVal03.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal03.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal03.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGVal03.Location = New System.Drawing.Point(74, 107)
        Me.gccNumGVal03.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGVal03.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGVal03.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGVal03.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGVal03.Name = "gccNumGVal03"
        Me.gccNumGVal03.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGVal03, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGVal03, Me.gccNumGVal03, Me.gccNumGVal03, Me.gccNumGVal03}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGVal03.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton26, Me.gccSideBtnGClear03})
        Me.gccNumGVal03.Size = New System.Drawing.Size(63, 28)
        Me.gccNumGVal03.Spin.Wrap = False
        Me.gccNumGVal03.TabIndex = 242
        Me.gccNumGVal03.Value = Nothing
        Me.gccNumGVal03.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton26
        '
        Me.DropDownButton26.Name = "DropDownButton26"
        '
        'gccSideBtnGClear03
        '
        Me.gccSideBtnGClear03.Name = "gccSideBtnGClear03"
        Me.gccSideBtnGClear03.Text = "x"
        '
        'gccNumGVal04
        '
        Me.gccNumGVal04.AllowDeleteToNull = True
        Me.gccNumGVal04.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGVal04.Enabled = False
        Me.gccNumGVal04.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal04.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal04.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal04.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGVal04.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal04.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal04.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGVal04.Location = New System.Drawing.Point(74, 142)
        Me.gccNumGVal04.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGVal04.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGVal04.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGVal04.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGVal04.Name = "gccNumGVal04"
        Me.gccNumGVal04.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGVal04, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGVal04, Me.gccNumGVal04, Me.gccNumGVal04, Me.gccNumGVal04}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGVal04.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton30, Me.gccSideBtnGClear04})
        Me.gccNumGVal04.Size = New System.Drawing.Size(63, 28)
        Me.gccNumGVal04.Spin.Wrap = False
        Me.gccNumGVal04.TabIndex = 252
        Me.gccNumGVal04.Value = Nothing
        Me.gccNumGVal04.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton30
        '
        Me.DropDownButton30.Name = "DropDownButton30"
        '
        'gccSideBtnGClear04
        '
        Me.gccSideBtnGClear04.Name = "gccSideBtnGClear04"
        Me.gccSideBtnGClear04.Text = "x"
        '
        'gccNumGVal05
        '
        Me.gccNumGVal05.AllowDeleteToNull = True
        Me.gccNumGVal05.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGVal05.Enabled = False
        Me.gccNumGVal05.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal05.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal05.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal05.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGVal05.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal05.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal05.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGVal05.Location = New System.Drawing.Point(74, 177)
        Me.gccNumGVal05.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGVal05.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGVal05.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGVal05.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGVal05.Name = "gccNumGVal05"
        Me.gccNumGVal05.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGVal05, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGVal05, Me.gccNumGVal05, Me.gccNumGVal05, Me.gccNumGVal05}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGVal05.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton31, Me.gccSideBtnGClear05})
        Me.gccNumGVal05.Size = New System.Drawing.Size(63, 28)
        Me.gccNumGVal05.Spin.Wrap = False
        Me.gccNumGVal05.TabIndex = 262
        Me.gccNumGVal05.Value = Nothing
        Me.gccNumGVal05.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton31
        '
        Me.DropDownButton31.Name = "DropDownButton31"
        '
        'gccSideBtnGClear05
        '
        Me.gccSideBtnGClear05.Name = "gccSideBtnGClear05"
        Me.gccSideBtnGClear05.Text = "x"
        '
        'gccNumGVal06
        '
        Me.gccNumGVal06.AllowDeleteToNull = True
        Me.gccNumGVal06.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGVal06.Enabled = False
        Me.gccNumGVal06.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal06.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal06.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal06.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGVal06.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal06.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal06.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGVal06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGVal06.Location = New System.Drawing.Point(74, 212)
        Me.gccNumGVal06.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGVal06.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGVal06.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGVal06.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGVal06.Name = "gccNumGVal06"
        Me.gccNumGVal06.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGVal06, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGVal06, Me.gccNumGVal06, Me.gccNumGVal06, Me.gccNumGVal06}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGVal06.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton32, Me.gccSideBtnGClear06})
        Me.gccNumGVal06.Size = New System.Drawing.Size(63, 28)
        Me.gccNumGVal06.Spin.Wrap = False
        Me.gccNumGVal06.TabIndex = 272
        Me.gccNumGVal06.Value = Nothing
        Me.gccNumGVal06.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton32
        '
        Me.DropDownButton32.Name = "DropDownButton32"
        '
        'gccSideBtnGClear06
        '
        Me.gccSideBtnGClear06.Name = "gccSideBtnGClear06"
        Me.gccSideBtnGClear06.Text = "x"
        '
        'gccNumGKaisu01
        '
        Me.gccNumGKaisu01.AllowDeleteToNull = True
        Me.gccNumGKaisu01.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGKaisu01.Enabled = False
        Me.gccNumGKaisu01.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu01.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu01.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu01.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGKaisu01.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu01.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu01.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGKaisu01.Location = New System.Drawing.Point(320, 38)
        Me.gccNumGKaisu01.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGKaisu01.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGKaisu01.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGKaisu01.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGKaisu01.Name = "gccNumGKaisu01"
        Me.gccNumGKaisu01.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGKaisu01, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGKaisu01, Me.gccNumGKaisu01, Me.gccNumGKaisu01, Me.gccNumGKaisu01}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGKaisu01.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton33, Me.gccSideBtnKClear01})
        Me.gccNumGKaisu01.Size = New System.Drawing.Size(63, 27)
        Me.gccNumGKaisu01.Spin.Wrap = False
        Me.gccNumGKaisu01.TabIndex = 226
        Me.gccNumGKaisu01.Value = Nothing
        Me.gccNumGKaisu01.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton33
        '
        Me.DropDownButton33.Name = "DropDownButton33"
        '
        'gccSideBtnKClear01
        '
        Me.gccSideBtnKClear01.Name = "gccSideBtnKClear01"
        Me.gccSideBtnKClear01.Text = "x"
        '
        'gccNumGKaisu02
        '
        Me.gccNumGKaisu02.AllowDeleteToNull = True
        Me.gccNumGKaisu02.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGKaisu02.Enabled = False
        Me.gccNumGKaisu02.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu02.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu02.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu02.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGKaisu02.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu02.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu02.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGKaisu02.Location = New System.Drawing.Point(320, 72)
        Me.gccNumGKaisu02.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGKaisu02.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGKaisu02.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGKaisu02.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGKaisu02.Name = "gccNumGKaisu02"
        Me.gccNumGKaisu02.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGKaisu02, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGKaisu02, Me.gccNumGKaisu02, Me.gccNumGKaisu02, Me.gccNumGKaisu02}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGKaisu02.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton34, Me.gccSideBtnKClear02})
        Me.gccNumGKaisu02.Size = New System.Drawing.Size(63, 27)
        Me.gccNumGKaisu02.Spin.Wrap = False
        Me.gccNumGKaisu02.TabIndex = 235
        Me.gccNumGKaisu02.Value = Nothing
        Me.gccNumGKaisu02.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton34
        '
        Me.DropDownButton34.Name = "DropDownButton34"
        '
        'gccSideBtnKClear02
        '
        Me.gccSideBtnKClear02.Name = "gccSideBtnKClear02"
        Me.gccSideBtnKClear02.Text = "x"
        '
        'gccNumGKaisu03
        '
        Me.gccNumGKaisu03.AllowDeleteToNull = True
        Me.gccNumGKaisu03.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGKaisu03.Enabled = False
        Me.gccNumGKaisu03.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu03.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu03.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu03.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGKaisu03.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu03.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu03.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGKaisu03.Location = New System.Drawing.Point(320, 107)
        Me.gccNumGKaisu03.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGKaisu03.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGKaisu03.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGKaisu03.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGKaisu03.Name = "gccNumGKaisu03"
        Me.gccNumGKaisu03.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGKaisu03, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGKaisu03, Me.gccNumGKaisu03, Me.gccNumGKaisu03, Me.gccNumGKaisu03}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGKaisu03.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton35, Me.gccSideBtnKClear03})
        Me.gccNumGKaisu03.Size = New System.Drawing.Size(63, 27)
        Me.gccNumGKaisu03.Spin.Wrap = False
        Me.gccNumGKaisu03.TabIndex = 245
        Me.gccNumGKaisu03.Value = Nothing
        Me.gccNumGKaisu03.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'DropDownButton35
        '
        Me.DropDownButton35.Name = "DropDownButton35"
        '
        'gccSideBtnKClear03
        '
        Me.gccSideBtnKClear03.Name = "gccSideBtnKClear03"
        Me.gccSideBtnKClear03.Text = "x"
        '
        'gccNumGKaisu04
        '
        Me.gccNumGKaisu04.AllowDeleteToNull = True
        Me.gccNumGKaisu04.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumGKaisu04.Enabled = False
        Me.gccNumGKaisu04.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu04.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu04.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu04.Fields.IntegerPart.MinDigits = 1
        Me.gccNumGKaisu04.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu04.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu04.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumGKaisu04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumGKaisu04.Location = New System.Drawing.Point(320, 142)
        Me.gccNumGKaisu04.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumGKaisu04.MaxMinBehavior = CType(4, GrapeCity.Win.Editors.MaxMinBehavior)
        Me.gccNumGKaisu04.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumGKaisu04.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumGKaisu04.Name = "gccNumGKaisu04"
        Me.gccNumGKaisu04.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumGKaisu04, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccNumGKaisu04, Me.gccNumGKaisu04, Me.gccNumGKaisu04, Me.gccNumGKaisu04}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumGKaisu04.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton36, Me.gccSideBtnKClear04})
        Me.gccNumGKaisu04.Size = New System.Drawing.Size(63, 27)
        Me.gccNumGKaisu04.Spin.Wrap = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()

    End Sub
End Class
