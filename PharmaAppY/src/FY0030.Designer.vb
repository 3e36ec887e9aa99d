<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FY0030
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FY0030))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblSubTitle = New System.Windows.Forms.Label()
        Me.PnlInvoiceAddInf = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gccTbxCode = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.btnSentaku = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.gccTbxSrcIryouKName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GcTbxPassword = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GccTbxAddress = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.GccTbxMailAddress = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMailAddress = New System.Windows.Forms.Label()
        Me.CbxSrcTodoufuken = New System.Windows.Forms.ComboBox()
        Me.lblAddress1 = New System.Windows.Forms.Label()
        Me.lblKaigoShisetsu = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstYakkyoku = New System.Windows.Forms.ListBox()
        Me.GccTbxYakkyokuName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.btnRegist = New System.Windows.Forms.Button()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        Me.PnlInvoiceAddInf.SuspendLayout()
        CType(Me.gccTbxCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxSrcIryouKName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTbxPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GccTbxAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GccTbxMailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GccTbxYakkyokuName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(313, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(198, 35)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "ファーマボード"
        '
        'lblSubTitle
        '
        Me.lblSubTitle.AutoSize = True
        Me.lblSubTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSubTitle.Location = New System.Drawing.Point(329, 44)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Size = New System.Drawing.Size(146, 24)
        Me.lblSubTitle.TabIndex = 143
        Me.lblSubTitle.Text = "アカウント管理"
        '
        'PnlInvoiceAddInf
        '
        Me.PnlInvoiceAddInf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PnlInvoiceAddInf.Controls.Add(Me.Label2)
        Me.PnlInvoiceAddInf.Controls.Add(Me.gccTbxCode)
        Me.PnlInvoiceAddInf.Controls.Add(Me.btnSentaku)
        Me.PnlInvoiceAddInf.Controls.Add(Me.btnSearch)
        Me.PnlInvoiceAddInf.Controls.Add(Me.lblPassword)
        Me.PnlInvoiceAddInf.Controls.Add(Me.gccTbxSrcIryouKName)
        Me.PnlInvoiceAddInf.Controls.Add(Me.GcTbxPassword)
        Me.PnlInvoiceAddInf.Controls.Add(Me.GccTbxAddress)
        Me.PnlInvoiceAddInf.Controls.Add(Me.GccTbxMailAddress)
        Me.PnlInvoiceAddInf.Controls.Add(Me.Label3)
        Me.PnlInvoiceAddInf.Controls.Add(Me.lblMailAddress)
        Me.PnlInvoiceAddInf.Controls.Add(Me.CbxSrcTodoufuken)
        Me.PnlInvoiceAddInf.Controls.Add(Me.lblAddress1)
        Me.PnlInvoiceAddInf.Controls.Add(Me.lblKaigoShisetsu)
        Me.PnlInvoiceAddInf.Controls.Add(Me.Label1)
        Me.PnlInvoiceAddInf.Controls.Add(Me.lstYakkyoku)
        Me.PnlInvoiceAddInf.Controls.Add(Me.GccTbxYakkyokuName)
        Me.PnlInvoiceAddInf.Controls.Add(Me.lblAddress)
        Me.PnlInvoiceAddInf.Location = New System.Drawing.Point(123, 89)
        Me.PnlInvoiceAddInf.Name = "PnlInvoiceAddInf"
        Me.PnlInvoiceAddInf.Size = New System.Drawing.Size(583, 374)
        Me.PnlInvoiceAddInf.TabIndex = 145
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 193)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 15)
        Me.Label2.TabIndex = 1291
        Me.Label2.Text = "医療機関コード"
        '
        'gccTbxCode
        '
        Me.gccTbxCode.AllowSpace = GrapeCity.Win.Editors.AllowSpace.Wide
        Me.gccTbxCode.Enabled = False
        Me.gccTbxCode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxCode.Format = "Ｍ"
        Me.gccTbxCode.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxCode.Location = New System.Drawing.Point(140, 192)
        Me.gccTbxCode.MaxLength = 50
        Me.gccTbxCode.Multiline = True
        Me.gccTbxCode.Name = "gccTbxCode"
        Me.gccTbxCode.Size = New System.Drawing.Size(94, 20)
        Me.gccTbxCode.TabIndex = 1290
        '
        'btnSentaku
        '
        Me.btnSentaku.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSentaku.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSentaku.Location = New System.Drawing.Point(261, 178)
        Me.btnSentaku.Name = "btnSentaku"
        Me.btnSentaku.Size = New System.Drawing.Size(96, 28)
        Me.btnSentaku.TabIndex = 1289
        Me.btnSentaku.Text = "↓選択"
        Me.btnSentaku.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(453, 32)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(96, 28)
        Me.btnSearch.TabIndex = 40
        Me.btnSearch.Text = "検索"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPassword.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(22, 307)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(84, 30)
        Me.lblPassword.TabIndex = 1044
        Me.lblPassword.Text = "管理者初期" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パスワード ※"
        '
        'gccTbxSrcIryouKName
        '
        Me.gccTbxSrcIryouKName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxSrcIryouKName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxSrcIryouKName.Location = New System.Drawing.Point(142, 36)
        Me.gccTbxSrcIryouKName.MaxLength = 30
        Me.gccTbxSrcIryouKName.Name = "gccTbxSrcIryouKName"
        Me.gccTbxSrcIryouKName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxSrcIryouKName.Size = New System.Drawing.Size(288, 23)
        Me.gccTbxSrcIryouKName.TabIndex = 20
        '
        'GcTbxPassword
        '
        Me.GcTbxPassword.AllowSpace = GrapeCity.Win.Editors.AllowSpace.Narrow
        Me.GcTbxPassword.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcTbxPassword.Format = "@aA9"
        Me.GcTbxPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GcTbxPassword.Location = New System.Drawing.Point(140, 311)
        Me.GcTbxPassword.MaxLength = 8
        Me.GcTbxPassword.Name = "GcTbxPassword"
        Me.GcTbxPassword.PasswordRevelationMode = GrapeCity.Win.Editors.PasswordRevelationMode.ShowEyeButton
        Me.GcTbxPassword.Size = New System.Drawing.Size(93, 20)
        Me.GcTbxPassword.TabIndex = 61
        '
        'GccTbxAddress
        '
        Me.GccTbxAddress.AllowSpace = GrapeCity.Win.Editors.AllowSpace.Narrow
        Me.GccTbxAddress.Enabled = False
        Me.GccTbxAddress.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GccTbxAddress.Format = "Ｍ"
        Me.GccTbxAddress.Location = New System.Drawing.Point(140, 244)
        Me.GccTbxAddress.MaxLength = 20
        Me.GccTbxAddress.Name = "GccTbxAddress"
        Me.GccTbxAddress.ReadOnly = True
        Me.GccTbxAddress.Size = New System.Drawing.Size(415, 20)
        Me.GccTbxAddress.TabIndex = 1
        Me.GccTbxAddress.TabStop = False
        '
        'GccTbxMailAddress
        '
        Me.GccTbxMailAddress.AllowSpace = GrapeCity.Win.Editors.AllowSpace.Narrow
        Me.GccTbxMailAddress.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GccTbxMailAddress.Format = "@aA9"
        Me.GccTbxMailAddress.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GccTbxMailAddress.Location = New System.Drawing.Point(140, 283)
        Me.GccTbxMailAddress.MaxLength = 40
        Me.GccTbxMailAddress.Name = "GccTbxMailAddress"
        Me.GccTbxMailAddress.Size = New System.Drawing.Size(332, 20)
        Me.GccTbxMailAddress.TabIndex = 51
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(142, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 15)
        Me.Label3.TabIndex = 1288
        Me.Label3.Text = "薬局名"
        '
        'lblMailAddress
        '
        Me.lblMailAddress.AutoSize = True
        Me.lblMailAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMailAddress.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMailAddress.Location = New System.Drawing.Point(22, 288)
        Me.lblMailAddress.Name = "lblMailAddress"
        Me.lblMailAddress.Size = New System.Drawing.Size(105, 15)
        Me.lblMailAddress.TabIndex = 1039
        Me.lblMailAddress.Text = "メールアドレス ※"
        '
        'CbxSrcTodoufuken
        '
        Me.CbxSrcTodoufuken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxSrcTodoufuken.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CbxSrcTodoufuken.FormattingEnabled = True
        Me.CbxSrcTodoufuken.Location = New System.Drawing.Point(25, 36)
        Me.CbxSrcTodoufuken.Name = "CbxSrcTodoufuken"
        Me.CbxSrcTodoufuken.Size = New System.Drawing.Size(93, 23)
        Me.CbxSrcTodoufuken.TabIndex = 10
        '
        'lblAddress1
        '
        Me.lblAddress1.AutoSize = True
        Me.lblAddress1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddress1.Location = New System.Drawing.Point(21, 19)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(67, 15)
        Me.lblAddress1.TabIndex = 1286
        Me.lblAddress1.Text = "都道府県"
        '
        'lblKaigoShisetsu
        '
        Me.lblKaigoShisetsu.AutoSize = True
        Me.lblKaigoShisetsu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblKaigoShisetsu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaigoShisetsu.Location = New System.Drawing.Point(27, 220)
        Me.lblKaigoShisetsu.Name = "lblKaigoShisetsu"
        Me.lblKaigoShisetsu.Size = New System.Drawing.Size(52, 15)
        Me.lblKaigoShisetsu.TabIndex = 1019
        Me.lblKaigoShisetsu.Text = "薬局名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 1285
        Me.Label1.Text = "薬局選択"
        '
        'lstYakkyoku
        '
        Me.lstYakkyoku.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstYakkyoku.FormattingEnabled = True
        Me.lstYakkyoku.ItemHeight = 15
        Me.lstYakkyoku.Location = New System.Drawing.Point(142, 64)
        Me.lstYakkyoku.Name = "lstYakkyoku"
        Me.lstYakkyoku.Size = New System.Drawing.Size(405, 109)
        Me.lstYakkyoku.TabIndex = 50
        '
        'GccTbxYakkyokuName
        '
        Me.GccTbxYakkyokuName.AllowSpace = GrapeCity.Win.Editors.AllowSpace.Wide
        Me.GccTbxYakkyokuName.Enabled = False
        Me.GccTbxYakkyokuName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GccTbxYakkyokuName.Format = "Ｍ"
        Me.GccTbxYakkyokuName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.GccTbxYakkyokuName.Location = New System.Drawing.Point(140, 219)
        Me.GccTbxYakkyokuName.MaxLength = 50
        Me.GccTbxYakkyokuName.Multiline = True
        Me.GccTbxYakkyokuName.Name = "GccTbxYakkyokuName"
        Me.GccTbxYakkyokuName.Size = New System.Drawing.Size(415, 20)
        Me.GccTbxYakkyokuName.TabIndex = 10
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAddress.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(27, 249)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(52, 15)
        Me.lblAddress.TabIndex = 1027
        Me.lblAddress.Text = "所在地"
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = Global.PharmaAppY.My.Resources.Resources.BtnIcon_ToBack
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(18, 501)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 200
        Me.btnBack.Text = "戻　る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnRegist
        '
        Me.btnRegist.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRegist.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRegist.Location = New System.Drawing.Point(689, 501)
        Me.btnRegist.Name = "btnRegist"
        Me.btnRegist.Size = New System.Drawing.Size(96, 40)
        Me.btnRegist.TabIndex = 100
        Me.btnRegist.Text = "登  録"
        Me.btnRegist.UseVisualStyleBackColor = True
        '
        'FY0030
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(819, 557)
        Me.Controls.Add(Me.btnRegist)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.PnlInvoiceAddInf)
        Me.Controls.Add(Me.lblSubTitle)
        Me.Controls.Add(Me.lblTitle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(505, 0)
        Me.Name = "FY0030"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "メインメニュー"
        Me.PnlInvoiceAddInf.ResumeLayout(False)
        Me.PnlInvoiceAddInf.PerformLayout()
        CType(Me.gccTbxCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxSrcIryouKName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTbxPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GccTbxAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GccTbxMailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GccTbxYakkyokuName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTitle As Label
    Friend WithEvents lblSubTitle As Label
    Friend WithEvents PnlInvoiceAddInf As Panel
    Public WithEvents btnBack As Button
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents lblPassword As Label
    Friend WithEvents GcTbxPassword As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GccTbxMailAddress As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents lblMailAddress As Label
    Friend WithEvents lblAddress As Label
    Friend WithEvents GccTbxYakkyokuName As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents lblKaigoShisetsu As Label
    Friend WithEvents GccTbxAddress As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents btnRegist As Button
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme
    Public WithEvents btnSearch As Button
    Friend WithEvents gccTbxSrcIryouKName As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CbxSrcTodoufuken As ComboBox
    Friend WithEvents lblAddress1 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lstYakkyoku As ListBox
    Public WithEvents btnSentaku As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents gccTbxCode As GrapeCity.Win.Editors.GcTextBox
End Class
