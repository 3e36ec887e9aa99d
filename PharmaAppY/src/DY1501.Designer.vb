<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DY1501
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DY1501))
        Me.tbxYakuName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pctYakuhin = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtShikibetsu = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbxKusuriSbt = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpg1 = New System.Windows.Forms.TabPage()
        Me.GtxKisyo = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gtcEtchou = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GtxEtc = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GtxSyus = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GtxYuu = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GtxHiru = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GtxAsa = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CbxFukuHou1 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tpg2 = New System.Windows.Forms.TabPage()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GcRParent = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.cbxCodeType = New System.Windows.Forms.ComboBox()
        Me.GtxCode = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.GtxSyohoRyo = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.txtYakuIro = New System.Windows.Forms.TextBox()
        Me.cbxFukuSbt = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblSyohoTanni = New System.Windows.Forms.Label()
        CType(Me.pctYakuhin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpg1.SuspendLayout()
        CType(Me.GtxKisyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gtcEtchou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtxEtc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtxSyus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtxYuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtxHiru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtxAsa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg2.SuspendLayout()
        CType(Me.GcRParent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtxCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtxSyohoRyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbxYakuName
        '
        Me.tbxYakuName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxYakuName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.tbxYakuName.Location = New System.Drawing.Point(286, 73)
        Me.tbxYakuName.Name = "tbxYakuName"
        Me.tbxYakuName.Size = New System.Drawing.Size(334, 23)
        Me.tbxYakuName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(192, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "コード"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(192, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "薬品名称"
        '
        'pctYakuhin
        '
        Me.pctYakuhin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctYakuhin.ErrorImage = Global.PharmaAppY.My.Resources.Resources.White
        Me.pctYakuhin.Location = New System.Drawing.Point(21, 17)
        Me.pctYakuhin.Name = "pctYakuhin"
        Me.pctYakuhin.Size = New System.Drawing.Size(150, 165)
        Me.pctYakuhin.TabIndex = 5
        Me.pctYakuhin.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(19, 188)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 26)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "画像選択"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(193, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "識別・色"
        '
        'txtShikibetsu
        '
        Me.txtShikibetsu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikibetsu.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtShikibetsu.Location = New System.Drawing.Point(285, 106)
        Me.txtShikibetsu.Name = "txtShikibetsu"
        Me.txtShikibetsu.Size = New System.Drawing.Size(211, 23)
        Me.txtShikibetsu.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(428, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "内服・外用区分"
        '
        'cbxKusuriSbt
        '
        Me.cbxKusuriSbt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxKusuriSbt.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxKusuriSbt.FormattingEnabled = True
        Me.cbxKusuriSbt.Items.AddRange(New Object() {"頓服"})
        Me.cbxKusuriSbt.Location = New System.Drawing.Point(545, 139)
        Me.cbxKusuriSbt.Name = "cbxKusuriSbt"
        Me.cbxKusuriSbt.Size = New System.Drawing.Size(167, 25)
        Me.cbxKusuriSbt.TabIndex = 1242
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(279, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(161, 19)
        Me.Label5.TabIndex = 1243
        Me.Label5.Text = "薬品服薬情報入力"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpg1)
        Me.TabControl1.Controls.Add(Me.tpg2)
        Me.TabControl1.Location = New System.Drawing.Point(19, 237)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(741, 213)
        Me.TabControl1.TabIndex = 1244
        '
        'tpg1
        '
        Me.tpg1.Controls.Add(Me.GtxKisyo)
        Me.tpg1.Controls.Add(Me.gtcEtchou)
        Me.tpg1.Controls.Add(Me.GtxEtc)
        Me.tpg1.Controls.Add(Me.GtxSyus)
        Me.tpg1.Controls.Add(Me.GtxYuu)
        Me.tpg1.Controls.Add(Me.GtxHiru)
        Me.tpg1.Controls.Add(Me.GtxAsa)
        Me.tpg1.Controls.Add(Me.ComboBox4)
        Me.tpg1.Controls.Add(Me.ComboBox3)
        Me.tpg1.Controls.Add(Me.Label15)
        Me.tpg1.Controls.Add(Me.Label13)
        Me.tpg1.Controls.Add(Me.CbxFukuHou1)
        Me.tpg1.Controls.Add(Me.Label12)
        Me.tpg1.Controls.Add(Me.Label11)
        Me.tpg1.Controls.Add(Me.Label10)
        Me.tpg1.Controls.Add(Me.Label9)
        Me.tpg1.Controls.Add(Me.Label8)
        Me.tpg1.Controls.Add(Me.Label7)
        Me.tpg1.Controls.Add(Me.Label6)
        Me.tpg1.Location = New System.Drawing.Point(4, 22)
        Me.tpg1.Name = "tpg1"
        Me.tpg1.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg1.Size = New System.Drawing.Size(733, 187)
        Me.tpg1.TabIndex = 0
        Me.tpg1.Text = "服薬時点"
        Me.tpg1.UseVisualStyleBackColor = True
        '
        'GtxKisyo
        '
        Me.GtxKisyo.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GtxKisyo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtxKisyo.Format = "99.9"
        Me.GtxKisyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GtxKisyo.Location = New System.Drawing.Point(30, 63)
        Me.GtxKisyo.MaxLength = 4
        Me.GtxKisyo.Name = "GtxKisyo"
        Me.GcShortcut1.SetShortcuts(Me.GtxKisyo, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GtxKisyo}, New String() {"ShortcutClear"}))
        Me.GtxKisyo.Size = New System.Drawing.Size(49, 24)
        Me.GtxKisyo.TabIndex = 1271
        '
        'gtcEtchou
        '
        Me.gtcEtchou.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gtcEtchou.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gtcEtchou.Format = "99"
        Me.gtcEtchou.Location = New System.Drawing.Point(199, 134)
        Me.gtcEtchou.MaxLength = 2
        Me.gtcEtchou.Name = "gtcEtchou"
        Me.GcShortcut1.SetShortcuts(Me.gtcEtchou, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.gtcEtchou}, New String() {"ShortcutClear"}))
        Me.gtcEtchou.Size = New System.Drawing.Size(49, 24)
        Me.gtcEtchou.TabIndex = 1268
        '
        'GtxEtc
        '
        Me.GtxEtc.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GtxEtc.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtxEtc.Format = "99.9"
        Me.GtxEtc.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GtxEtc.Location = New System.Drawing.Point(404, 63)
        Me.GtxEtc.MaxLength = 4
        Me.GtxEtc.Name = "GtxEtc"
        Me.GcShortcut1.SetShortcuts(Me.GtxEtc, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GtxEtc}, New String() {"ShortcutClear"}))
        Me.GtxEtc.Size = New System.Drawing.Size(49, 24)
        Me.GtxEtc.TabIndex = 1267
        '
        'GtxSyus
        '
        Me.GtxSyus.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GtxSyus.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtxSyus.Format = "99.9"
        Me.GtxSyus.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GtxSyus.Location = New System.Drawing.Point(329, 63)
        Me.GtxSyus.MaxLength = 4
        Me.GtxSyus.Name = "GtxSyus"
        Me.GcShortcut1.SetShortcuts(Me.GtxSyus, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GtxSyus}, New String() {"ShortcutClear"}))
        Me.GtxSyus.Size = New System.Drawing.Size(49, 24)
        Me.GtxSyus.TabIndex = 1266
        '
        'GtxYuu
        '
        Me.GtxYuu.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GtxYuu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtxYuu.Format = "99.9"
        Me.GtxYuu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GtxYuu.Location = New System.Drawing.Point(253, 63)
        Me.GtxYuu.MaxLength = 4
        Me.GtxYuu.Name = "GtxYuu"
        Me.GcShortcut1.SetShortcuts(Me.GtxYuu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GtxYuu}, New String() {"ShortcutClear"}))
        Me.GtxYuu.Size = New System.Drawing.Size(49, 24)
        Me.GtxYuu.TabIndex = 1265
        '
        'GtxHiru
        '
        Me.GtxHiru.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GtxHiru.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtxHiru.Format = "99.9"
        Me.GtxHiru.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GtxHiru.Location = New System.Drawing.Point(178, 63)
        Me.GtxHiru.MaxLength = 4
        Me.GtxHiru.Name = "GtxHiru"
        Me.GcShortcut1.SetShortcuts(Me.GtxHiru, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GtxHiru}, New String() {"ShortcutClear"}))
        Me.GtxHiru.Size = New System.Drawing.Size(49, 24)
        Me.GtxHiru.TabIndex = 1264
        '
        'GtxAsa
        '
        Me.GtxAsa.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GtxAsa.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtxAsa.Format = "99.9"
        Me.GtxAsa.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GtxAsa.Location = New System.Drawing.Point(103, 63)
        Me.GtxAsa.MaxLength = 4
        Me.GtxAsa.Name = "GtxAsa"
        Me.GcShortcut1.SetShortcuts(Me.GtxAsa, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GtxAsa}, New String() {"ShortcutClear"}))
        Me.GtxAsa.Size = New System.Drawing.Size(49, 24)
        Me.GtxAsa.TabIndex = 1253
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"頓服"})
        Me.ComboBox4.Location = New System.Drawing.Point(502, 133)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(104, 25)
        Me.ComboBox4.TabIndex = 1263
        Me.ComboBox4.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"頓服"})
        Me.ComboBox3.Location = New System.Drawing.Point(393, 133)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(104, 25)
        Me.ComboBox3.TabIndex = 1262
        Me.ComboBox3.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(350, 138)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 15)
        Me.Label15.TabIndex = 1261
        Me.Label15.Text = "休薬"
        Me.Label15.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(12, 137)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 15)
        Me.Label13.TabIndex = 1257
        Me.Label13.Text = "服薬方法"
        '
        'CbxFukuHou1
        '
        Me.CbxFukuHou1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxFukuHou1.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CbxFukuHou1.FormattingEnabled = True
        Me.CbxFukuHou1.Items.AddRange(New Object() {"頓服"})
        Me.CbxFukuHou1.Location = New System.Drawing.Point(90, 133)
        Me.CbxFukuHou1.Name = "CbxFukuHou1"
        Me.CbxFukuHou1.Size = New System.Drawing.Size(104, 25)
        Me.CbxFukuHou1.TabIndex = 1245
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(209, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 15)
        Me.Label12.TabIndex = 1250
        Me.Label12.Text = "服薬時点"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(405, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 15)
        Me.Label11.TabIndex = 1249
        Me.Label11.Text = "その他"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(326, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 15)
        Me.Label10.TabIndex = 1248
        Me.Label10.Text = "就寝時"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(255, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 15)
        Me.Label9.TabIndex = 1247
        Me.Label9.Text = "夕  食"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(180, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 15)
        Me.Label8.TabIndex = 1246
        Me.Label8.Text = "昼  食"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(105, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 15)
        Me.Label7.TabIndex = 1245
        Me.Label7.Text = "朝  食"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(27, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 15)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "起床時"
        '
        'tpg2
        '
        Me.tpg2.Controls.Add(Me.Label18)
        Me.tpg2.Controls.Add(Me.TextBox5)
        Me.tpg2.Controls.Add(Me.Label17)
        Me.tpg2.Controls.Add(Me.TextBox4)
        Me.tpg2.Location = New System.Drawing.Point(4, 22)
        Me.tpg2.Name = "tpg2"
        Me.tpg2.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg2.Size = New System.Drawing.Size(733, 187)
        Me.tpg2.TabIndex = 1
        Me.tpg2.Text = "効能・効果"
        Me.tpg2.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 57)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 15)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "効能"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(12, 78)
        Me.TextBox5.MaxLength = 400
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox5.Size = New System.Drawing.Size(702, 93)
        Me.TextBox5.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(7, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 15)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "概説"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(11, 22)
        Me.TextBox4.MaxLength = 400
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(702, 28)
        Me.TextBox4.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(193, 182)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 1260
        Me.Label14.Text = "日数/回数"
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(19, 456)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 1245
        Me.btnBack.Text = "戻　る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(660, 456)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 40)
        Me.btnSave.TabIndex = 1246
        Me.btnSave.Text = " 決  定"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(634, 30)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 33)
        Me.Button2.TabIndex = 1247
        Me.Button2.Text = "コードから" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "情報自動入力"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GcRParent
        '
        Me.GcRParent.KeepAspectRatio = True
        Me.GcRParent.Target = Me
        '
        'cbxCodeType
        '
        Me.cbxCodeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCodeType.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxCodeType.FormattingEnabled = True
        Me.cbxCodeType.Items.AddRange(New Object() {"頓服"})
        Me.cbxCodeType.Location = New System.Drawing.Point(286, 35)
        Me.cbxCodeType.Name = "cbxCodeType"
        Me.cbxCodeType.Size = New System.Drawing.Size(211, 23)
        Me.cbxCodeType.TabIndex = 1248
        '
        'GtxCode
        '
        Me.GtxCode.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GtxCode.Enabled = False
        Me.GtxCode.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtxCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GtxCode.Location = New System.Drawing.Point(505, 35)
        Me.GtxCode.Name = "GtxCode"
        Me.GcShortcut1.SetShortcuts(Me.GtxCode, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GtxCode}, New String() {"ShortcutClear"}))
        Me.GtxCode.Size = New System.Drawing.Size(116, 24)
        Me.GtxCode.TabIndex = 1249
        '
        'GtxSyohoRyo
        '
        Me.GtxSyohoRyo.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.GtxSyohoRyo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtxSyohoRyo.Format = "99"
        Me.GtxSyohoRyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GtxSyohoRyo.Location = New System.Drawing.Point(286, 178)
        Me.GtxSyohoRyo.MaxLength = 2
        Me.GtxSyohoRyo.Name = "GtxSyohoRyo"
        Me.GcShortcut1.SetShortcuts(Me.GtxSyohoRyo, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GtxSyohoRyo}, New String() {"ShortcutClear"}))
        Me.GtxSyohoRyo.Size = New System.Drawing.Size(49, 24)
        Me.GtxSyohoRyo.TabIndex = 1261
        '
        'txtYakuIro
        '
        Me.txtYakuIro.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuIro.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtYakuIro.Location = New System.Drawing.Point(506, 107)
        Me.txtYakuIro.Name = "txtYakuIro"
        Me.txtYakuIro.Size = New System.Drawing.Size(116, 23)
        Me.txtYakuIro.TabIndex = 1250
        '
        'cbxFukuSbt
        '
        Me.cbxFukuSbt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxFukuSbt.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxFukuSbt.FormattingEnabled = True
        Me.cbxFukuSbt.Items.AddRange(New Object() {"頓服"})
        Me.cbxFukuSbt.Location = New System.Drawing.Point(285, 139)
        Me.cbxFukuSbt.Name = "cbxFukuSbt"
        Me.cbxFukuSbt.Size = New System.Drawing.Size(120, 25)
        Me.cbxFukuSbt.TabIndex = 1251
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(193, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 1252
        Me.Label16.Text = "服薬種別"
        '
        'lblSyohoTanni
        '
        Me.lblSyohoTanni.AutoSize = True
        Me.lblSyohoTanni.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyohoTanni.Location = New System.Drawing.Point(341, 182)
        Me.lblSyohoTanni.Name = "lblSyohoTanni"
        Me.lblSyohoTanni.Size = New System.Drawing.Size(40, 16)
        Me.lblSyohoTanni.TabIndex = 1262
        Me.lblSyohoTanni.Text = "日分"
        '
        'DY1501
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(791, 514)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSyohoTanni)
        Me.Controls.Add(Me.GtxSyohoRyo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cbxFukuSbt)
        Me.Controls.Add(Me.txtYakuIro)
        Me.Controls.Add(Me.GtxCode)
        Me.Controls.Add(Me.cbxCodeType)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbxKusuriSbt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtShikibetsu)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pctYakuhin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbxYakuName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DY1501"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "薬品服薬情報入力"
        CType(Me.pctYakuhin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tpg1.ResumeLayout(False)
        Me.tpg1.PerformLayout()
        CType(Me.GtxKisyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gtcEtchou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtxEtc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtxSyus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtxYuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtxHiru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtxAsa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg2.ResumeLayout(False)
        Me.tpg2.PerformLayout()
        CType(Me.GcRParent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtxCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtxSyohoRyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbxYakuName As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents pctYakuhin As PictureBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtShikibetsu As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cbxKusuriSbt As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tpg1 As TabPage
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents tpg2 As TabPage
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents CbxFukuHou1 As ComboBox
    Public WithEvents btnBack As Button
    Public WithEvents btnSave As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents GcRParent As GrapeCity.Win.Components.GcResize
    Friend WithEvents cbxCodeType As ComboBox
    Friend WithEvents GtxCode As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents txtYakuIro As TextBox
    Friend WithEvents cbxFukuSbt As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents GtxEtc As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GtxSyus As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GtxYuu As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GtxHiru As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GtxAsa As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents lblSyohoTanni As Label
    Friend WithEvents GtxSyohoRyo As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents gtcEtchou As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GtxKisyo As GrapeCity.Win.Editors.GcTextBox
End Class
