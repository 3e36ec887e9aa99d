<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgExceptionMsg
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblError = New System.Windows.Forms.Label()
        Me.lblCaptionNow = New System.Windows.Forms.Label()
        Me.lblNow = New System.Windows.Forms.Label()
        Me.gbxVersion = New System.Windows.Forms.GroupBox()
        Me.lblCaptionApiVer = New System.Windows.Forms.Label()
        Me.lblCaptionLibClientVer = New System.Windows.Forms.Label()
        Me.lblCaptionLibUtilVer = New System.Windows.Forms.Label()
        Me.lblCaptionLibGlobalVer = New System.Windows.Forms.Label()
        Me.lblCaptionExeVer = New System.Windows.Forms.Label()
        Me.lblLibClientVer = New System.Windows.Forms.Label()
        Me.lblApiVer = New System.Windows.Forms.Label()
        Me.lblLibUtilVer = New System.Windows.Forms.Label()
        Me.lblLibGlobalVer = New System.Windows.Forms.Label()
        Me.lblExeVer = New System.Windows.Forms.Label()
        Me.gccLblCaptionFormName = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblFormName = New GrapeCity.Win.Buttons.GcLabel()
        Me.btnExceptionSend = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccTbxBiko = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccLblBiko = New GrapeCity.Win.Buttons.GcLabel()
        Me.lblCaptionErrDetail = New System.Windows.Forms.Label()
        Me.lblCaptionAddInfo = New System.Windows.Forms.Label()
        Me.dgvAddInfo = New System.Windows.Forms.DataGridView()
        Me.colKey = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblCaptionStackTrace = New System.Windows.Forms.Label()
        Me.lbxErrDetail = New System.Windows.Forms.ListBox()
        Me.gccHeadingContainer = New GrapeCity.Win.Containers.GcHeadingContainer()
        Me.gccChkWrapMode = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.gccTbxStackTrace = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccLblCaptionAccount = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblAccount = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblCaptionKikanID = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblKikanID = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblCaptionUserID = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblUserID = New GrapeCity.Win.Buttons.GcLabel()
        Me.ttpBiko = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbxAccountEtc = New System.Windows.Forms.GroupBox()
        Me.lblCaptionProductVer = New System.Windows.Forms.Label()
        Me.lblProductVer = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxVersion.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAddInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccHeadingContainer.Panel.SuspendLayout()
        Me.gccHeadingContainer.SuspendLayout()
        CType(Me.gccTbxStackTrace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAccountEtc.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Icon_Error
        Me.PictureBox1.Location = New System.Drawing.Point(16, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(51, 52)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'lblError
        '
        Me.lblError.AutoSize = True
        Me.lblError.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblError.Location = New System.Drawing.Point(89, 40)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(321, 16)
        Me.lblError.TabIndex = 1
        Me.lblError.Text = "例外メッセージ(文字列リソースで指定したもの)"
        '
        'lblCaptionNow
        '
        Me.lblCaptionNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCaptionNow.AutoSize = True
        Me.lblCaptionNow.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionNow.Location = New System.Drawing.Point(577, 8)
        Me.lblCaptionNow.Name = "lblCaptionNow"
        Me.lblCaptionNow.Size = New System.Drawing.Size(48, 16)
        Me.lblCaptionNow.TabIndex = 1
        Me.lblCaptionNow.Text = "日時："
        '
        'lblNow
        '
        Me.lblNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNow.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNow.Location = New System.Drawing.Point(618, 7)
        Me.lblNow.Name = "lblNow"
        Me.lblNow.Size = New System.Drawing.Size(147, 17)
        Me.lblNow.TabIndex = 3
        Me.lblNow.Text = "2000/01/01 00:00:00"
        Me.lblNow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbxVersion
        '
        Me.gbxVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxVersion.Controls.Add(Me.lblCaptionApiVer)
        Me.gbxVersion.Controls.Add(Me.lblCaptionLibClientVer)
        Me.gbxVersion.Controls.Add(Me.lblCaptionLibUtilVer)
        Me.gbxVersion.Controls.Add(Me.lblCaptionLibGlobalVer)
        Me.gbxVersion.Controls.Add(Me.lblCaptionExeVer)
        Me.gbxVersion.Controls.Add(Me.lblLibClientVer)
        Me.gbxVersion.Controls.Add(Me.lblApiVer)
        Me.gbxVersion.Controls.Add(Me.lblLibUtilVer)
        Me.gbxVersion.Controls.Add(Me.lblLibGlobalVer)
        Me.gbxVersion.Controls.Add(Me.lblExeVer)
        Me.gbxVersion.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxVersion.Location = New System.Drawing.Point(488, 86)
        Me.gbxVersion.Name = "gbxVersion"
        Me.gbxVersion.Size = New System.Drawing.Size(275, 98)
        Me.gbxVersion.TabIndex = 9
        Me.gbxVersion.TabStop = False
        Me.gbxVersion.Text = "バージョン詳細"
        '
        'lblCaptionApiVer
        '
        Me.lblCaptionApiVer.AutoSize = True
        Me.lblCaptionApiVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionApiVer.Location = New System.Drawing.Point(15, 15)
        Me.lblCaptionApiVer.Name = "lblCaptionApiVer"
        Me.lblCaptionApiVer.Size = New System.Drawing.Size(49, 13)
        Me.lblCaptionApiVer.TabIndex = 4
        Me.lblCaptionApiVer.Text = "WebAPI"
        '
        'lblCaptionLibClientVer
        '
        Me.lblCaptionLibClientVer.AutoSize = True
        Me.lblCaptionLibClientVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionLibClientVer.Location = New System.Drawing.Point(15, 48)
        Me.lblCaptionLibClientVer.Name = "lblCaptionLibClientVer"
        Me.lblCaptionLibClientVer.Size = New System.Drawing.Size(114, 13)
        Me.lblCaptionLibClientVer.TabIndex = 5
        Me.lblCaptionLibClientVer.Text = "PharmaLibClient.dll"
        '
        'lblCaptionLibUtilVer
        '
        Me.lblCaptionLibUtilVer.AutoSize = True
        Me.lblCaptionLibUtilVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionLibUtilVer.Location = New System.Drawing.Point(15, 81)
        Me.lblCaptionLibUtilVer.Name = "lblCaptionLibUtilVer"
        Me.lblCaptionLibUtilVer.Size = New System.Drawing.Size(113, 13)
        Me.lblCaptionLibUtilVer.TabIndex = 5
        Me.lblCaptionLibUtilVer.Text = "PharmaLibUtility.dll"
        '
        'lblCaptionLibGlobalVer
        '
        Me.lblCaptionLibGlobalVer.AutoSize = True
        Me.lblCaptionLibGlobalVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionLibGlobalVer.Location = New System.Drawing.Point(15, 65)
        Me.lblCaptionLibGlobalVer.Name = "lblCaptionLibGlobalVer"
        Me.lblCaptionLibGlobalVer.Size = New System.Drawing.Size(114, 13)
        Me.lblCaptionLibGlobalVer.TabIndex = 5
        Me.lblCaptionLibGlobalVer.Text = "PharmaLibGlobal.dll"
        '
        'lblCaptionExeVer
        '
        Me.lblCaptionExeVer.AutoSize = True
        Me.lblCaptionExeVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionExeVer.Location = New System.Drawing.Point(15, 31)
        Me.lblCaptionExeVer.Name = "lblCaptionExeVer"
        Me.lblCaptionExeVer.Size = New System.Drawing.Size(69, 13)
        Me.lblCaptionExeVer.TabIndex = 6
        Me.lblCaptionExeVer.Text = "PharmaApp"
        '
        'lblLibClientVer
        '
        Me.lblLibClientVer.AutoSize = True
        Me.lblLibClientVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLibClientVer.Location = New System.Drawing.Point(143, 47)
        Me.lblLibClientVer.Name = "lblLibClientVer"
        Me.lblLibClientVer.Size = New System.Drawing.Size(100, 13)
        Me.lblLibClientVer.TabIndex = 8
        Me.lblLibClientVer.Text = "000.000.000.000"
        Me.lblLibClientVer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblApiVer
        '
        Me.lblApiVer.AutoSize = True
        Me.lblApiVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblApiVer.Location = New System.Drawing.Point(143, 14)
        Me.lblApiVer.Name = "lblApiVer"
        Me.lblApiVer.Size = New System.Drawing.Size(100, 13)
        Me.lblApiVer.TabIndex = 7
        Me.lblApiVer.Text = "000.000.000.000"
        Me.lblApiVer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLibUtilVer
        '
        Me.lblLibUtilVer.AutoSize = True
        Me.lblLibUtilVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLibUtilVer.Location = New System.Drawing.Point(143, 80)
        Me.lblLibUtilVer.Name = "lblLibUtilVer"
        Me.lblLibUtilVer.Size = New System.Drawing.Size(100, 13)
        Me.lblLibUtilVer.TabIndex = 8
        Me.lblLibUtilVer.Text = "000.000.000.000"
        Me.lblLibUtilVer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLibGlobalVer
        '
        Me.lblLibGlobalVer.AutoSize = True
        Me.lblLibGlobalVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLibGlobalVer.Location = New System.Drawing.Point(143, 64)
        Me.lblLibGlobalVer.Name = "lblLibGlobalVer"
        Me.lblLibGlobalVer.Size = New System.Drawing.Size(100, 13)
        Me.lblLibGlobalVer.TabIndex = 8
        Me.lblLibGlobalVer.Text = "000.000.000.000"
        Me.lblLibGlobalVer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblExeVer
        '
        Me.lblExeVer.AutoSize = True
        Me.lblExeVer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExeVer.Location = New System.Drawing.Point(143, 30)
        Me.lblExeVer.Name = "lblExeVer"
        Me.lblExeVer.Size = New System.Drawing.Size(100, 13)
        Me.lblExeVer.TabIndex = 9
        Me.lblExeVer.Text = "000.000.000.000"
        Me.lblExeVer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gccLblCaptionFormName
        '
        Me.gccLblCaptionFormName.AutoSize = True
        Me.gccLblCaptionFormName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblCaptionFormName.Location = New System.Drawing.Point(89, 9)
        Me.gccLblCaptionFormName.Name = "gccLblCaptionFormName"
        Me.gccLblCaptionFormName.Size = New System.Drawing.Size(81, 20)
        Me.gccLblCaptionFormName.TabIndex = 10
        Me.gccLblCaptionFormName.Text = "フォーム名："
        '
        'gccLblFormName
        '
        Me.gccLblFormName.AutoSize = True
        Me.gccLblFormName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFormName.Location = New System.Drawing.Point(170, 9)
        Me.gccLblFormName.Name = "gccLblFormName"
        Me.gccLblFormName.Size = New System.Drawing.Size(73, 20)
        Me.gccLblFormName.TabIndex = 10
        Me.gccLblFormName.Text = "フォーム名"
        '
        'btnExceptionSend
        '
        Me.btnExceptionSend.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnExceptionSend.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExceptionSend.Location = New System.Drawing.Point(3, 4)
        Me.btnExceptionSend.Name = "btnExceptionSend"
        Me.btnExceptionSend.Size = New System.Drawing.Size(179, 30)
        Me.btnExceptionSend.TabIndex = 30
        Me.btnExceptionSend.Text = "エラー情報を送信する(&S)"
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(190, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 30)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "閉じる(&D)"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnExceptionSend, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(482, 190)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(283, 38)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'gccTbxBiko
        '
        Me.gccTbxBiko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gccTbxBiko.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxBiko.Location = New System.Drawing.Point(16, 161)
        Me.gccTbxBiko.MaxLength = 500
        Me.gccTbxBiko.Multiline = True
        Me.gccTbxBiko.Name = "gccTbxBiko"
        Me.gccTbxBiko.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GcShortcut1.SetShortcuts(Me.gccTbxBiko, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.gccTbxBiko}, New String() {"ShortcutClear"}))
        Me.gccTbxBiko.Size = New System.Drawing.Size(460, 67)
        Me.gccTbxBiko.TabIndex = 20
        Me.ttpBiko.SetToolTip(Me.gccTbxBiko, "エラー発生時の操作状況などを入力してください。")
        '
        'gccLblBiko
        '
        Me.gccLblBiko.AutoSize = True
        Me.gccLblBiko.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblBiko.Location = New System.Drawing.Point(16, 143)
        Me.gccLblBiko.Name = "gccLblBiko"
        Me.gccLblBiko.Size = New System.Drawing.Size(131, 20)
        Me.gccLblBiko.TabIndex = 10
        Me.gccLblBiko.Text = "操作状況入力欄："
        '
        'lblCaptionErrDetail
        '
        Me.lblCaptionErrDetail.AutoSize = True
        Me.lblCaptionErrDetail.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionErrDetail.Location = New System.Drawing.Point(2, 4)
        Me.lblCaptionErrDetail.Name = "lblCaptionErrDetail"
        Me.lblCaptionErrDetail.Size = New System.Drawing.Size(84, 16)
        Me.lblCaptionErrDetail.TabIndex = 9
        Me.lblCaptionErrDetail.Text = "エラー詳細："
        '
        'lblCaptionAddInfo
        '
        Me.lblCaptionAddInfo.AutoSize = True
        Me.lblCaptionAddInfo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionAddInfo.Location = New System.Drawing.Point(2, 131)
        Me.lblCaptionAddInfo.Name = "lblCaptionAddInfo"
        Me.lblCaptionAddInfo.Size = New System.Drawing.Size(80, 16)
        Me.lblCaptionAddInfo.TabIndex = 11
        Me.lblCaptionAddInfo.Text = "追加情報："
        '
        'dgvAddInfo
        '
        Me.dgvAddInfo.AllowUserToAddRows = False
        Me.dgvAddInfo.AllowUserToDeleteRows = False
        Me.dgvAddInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAddInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAddInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colKey, Me.Value})
        Me.dgvAddInfo.Location = New System.Drawing.Point(0, 150)
        Me.dgvAddInfo.Name = "dgvAddInfo"
        Me.dgvAddInfo.ReadOnly = True
        Me.dgvAddInfo.RowHeadersVisible = False
        Me.dgvAddInfo.RowTemplate.Height = 21
        Me.dgvAddInfo.Size = New System.Drawing.Size(750, 100)
        Me.dgvAddInfo.TabIndex = 12
        '
        'colKey
        '
        Me.colKey.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colKey.HeaderText = "キー"
        Me.colKey.Name = "colKey"
        Me.colKey.ReadOnly = True
        Me.colKey.Width = 59
        '
        'Value
        '
        Me.Value.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Value.HeaderText = "値"
        Me.Value.Name = "Value"
        Me.Value.ReadOnly = True
        '
        'lblCaptionStackTrace
        '
        Me.lblCaptionStackTrace.AutoSize = True
        Me.lblCaptionStackTrace.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionStackTrace.Location = New System.Drawing.Point(1, 264)
        Me.lblCaptionStackTrace.Name = "lblCaptionStackTrace"
        Me.lblCaptionStackTrace.Size = New System.Drawing.Size(107, 16)
        Me.lblCaptionStackTrace.TabIndex = 13
        Me.lblCaptionStackTrace.Text = "スタックトレース："
        '
        'lbxErrDetail
        '
        Me.lbxErrDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbxErrDetail.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbxErrDetail.FormattingEnabled = True
        Me.lbxErrDetail.HorizontalScrollbar = True
        Me.lbxErrDetail.ItemHeight = 15
        Me.lbxErrDetail.Location = New System.Drawing.Point(1, 23)
        Me.lbxErrDetail.Name = "lbxErrDetail"
        Me.lbxErrDetail.Size = New System.Drawing.Size(749, 94)
        Me.lbxErrDetail.TabIndex = 15
        '
        'gccHeadingContainer
        '
        Me.gccHeadingContainer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gccHeadingContainer.DesignSize = New System.Drawing.Size(750, 512)
        Me.gccHeadingContainer.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccHeadingContainer.Location = New System.Drawing.Point(18, 233)
        Me.gccHeadingContainer.Name = "gccHeadingContainer"
        '
        'gccHeadingContainer.Panel
        '
        Me.gccHeadingContainer.Panel.Controls.Add(Me.gccChkWrapMode)
        Me.gccHeadingContainer.Panel.Controls.Add(Me.gccTbxStackTrace)
        Me.gccHeadingContainer.Panel.Controls.Add(Me.lbxErrDetail)
        Me.gccHeadingContainer.Panel.Controls.Add(Me.lblCaptionStackTrace)
        Me.gccHeadingContainer.Panel.Controls.Add(Me.dgvAddInfo)
        Me.gccHeadingContainer.Panel.Controls.Add(Me.lblCaptionAddInfo)
        Me.gccHeadingContainer.Panel.Controls.Add(Me.lblCaptionErrDetail)
        Me.gccHeadingContainer.Panel.Name = "InnerPannel"
        Me.gccHeadingContainer.Panel.TabIndex = 0
        Me.gccHeadingContainer.Size = New System.Drawing.Size(750, 512)
        Me.gccHeadingContainer.TabIndex = 40
        Me.gccHeadingContainer.Template = GrapeCity.Win.Containers.HeadingContainerTemplate.TemplateTwo
        Me.gccHeadingContainer.Text = "詳細表示"
        '
        'gccChkWrapMode
        '
        Me.gccChkWrapMode.AutoSize = True
        Me.gccChkWrapMode.Checked = True
        Me.gccChkWrapMode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.gccChkWrapMode.Location = New System.Drawing.Point(120, 262)
        Me.gccChkWrapMode.Name = "gccChkWrapMode"
        Me.gccChkWrapMode.Size = New System.Drawing.Size(199, 19)
        Me.gccChkWrapMode.TabIndex = 21
        Me.gccChkWrapMode.Text = "折り返して全体を表示する"
        Me.gccChkWrapMode.UseVisualStyleBackColor = True
        '
        'gccTbxStackTrace
        '
        Me.gccTbxStackTrace.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gccTbxStackTrace.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxStackTrace.Location = New System.Drawing.Point(1, 283)
        Me.gccTbxStackTrace.Multiline = True
        Me.gccTbxStackTrace.Name = "gccTbxStackTrace"
        Me.gccTbxStackTrace.ReadOnly = True
        Me.gccTbxStackTrace.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxStackTrace.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.gccTbxStackTrace.Size = New System.Drawing.Size(749, 204)
        Me.gccTbxStackTrace.TabIndex = 20
        Me.gccTbxStackTrace.WrapMode = GrapeCity.Win.Editors.WrapMode.NoWrap
        '
        'gccLblCaptionAccount
        '
        Me.gccLblCaptionAccount.AutoSize = True
        Me.gccLblCaptionAccount.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblCaptionAccount.Location = New System.Drawing.Point(14, 13)
        Me.gccLblCaptionAccount.Name = "gccLblCaptionAccount"
        Me.gccLblCaptionAccount.Size = New System.Drawing.Size(76, 20)
        Me.gccLblCaptionAccount.TabIndex = 10
        Me.gccLblCaptionAccount.Text = "アカウント："
        '
        'gccLblAccount
        '
        Me.gccLblAccount.AutoSize = True
        Me.gccLblAccount.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblAccount.Location = New System.Drawing.Point(102, 13)
        Me.gccLblAccount.Name = "gccLblAccount"
        Me.gccLblAccount.Size = New System.Drawing.Size(131, 20)
        Me.gccLblAccount.TabIndex = 10
        Me.gccLblAccount.Text = "施設名 or 薬局名"
        '
        'gccLblCaptionKikanID
        '
        Me.gccLblCaptionKikanID.AutoSize = True
        Me.gccLblCaptionKikanID.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblCaptionKikanID.Location = New System.Drawing.Point(14, 35)
        Me.gccLblCaptionKikanID.Name = "gccLblCaptionKikanID"
        Me.gccLblCaptionKikanID.Size = New System.Drawing.Size(91, 20)
        Me.gccLblCaptionKikanID.TabIndex = 10
        Me.gccLblCaptionKikanID.Text = "アカウントID："
        '
        'gccLblKikanID
        '
        Me.gccLblKikanID.AutoSize = True
        Me.gccLblKikanID.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblKikanID.Location = New System.Drawing.Point(102, 35)
        Me.gccLblKikanID.Name = "gccLblKikanID"
        Me.gccLblKikanID.Size = New System.Drawing.Size(56, 20)
        Me.gccLblKikanID.TabIndex = 10
        Me.gccLblKikanID.Text = "機関ID"
        '
        'gccLblCaptionUserID
        '
        Me.gccLblCaptionUserID.AutoSize = True
        Me.gccLblCaptionUserID.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblCaptionUserID.Location = New System.Drawing.Point(14, 57)
        Me.gccLblCaptionUserID.Name = "gccLblCaptionUserID"
        Me.gccLblCaptionUserID.Size = New System.Drawing.Size(85, 20)
        Me.gccLblCaptionUserID.TabIndex = 10
        Me.gccLblCaptionUserID.Text = "ユーザーID："
        '
        'gccLblUserID
        '
        Me.gccLblUserID.AutoSize = True
        Me.gccLblUserID.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblUserID.Location = New System.Drawing.Point(102, 57)
        Me.gccLblUserID.Name = "gccLblUserID"
        Me.gccLblUserID.Size = New System.Drawing.Size(77, 20)
        Me.gccLblUserID.TabIndex = 10
        Me.gccLblUserID.Text = "ユーザーID"
        '
        'gbxAccountEtc
        '
        Me.gbxAccountEtc.Controls.Add(Me.gccLblCaptionAccount)
        Me.gbxAccountEtc.Controls.Add(Me.gccLblAccount)
        Me.gbxAccountEtc.Controls.Add(Me.gccLblCaptionKikanID)
        Me.gbxAccountEtc.Controls.Add(Me.gccLblKikanID)
        Me.gbxAccountEtc.Controls.Add(Me.gccLblCaptionUserID)
        Me.gbxAccountEtc.Controls.Add(Me.gccLblUserID)
        Me.gbxAccountEtc.Location = New System.Drawing.Point(18, 61)
        Me.gbxAccountEtc.Name = "gbxAccountEtc"
        Me.gbxAccountEtc.Size = New System.Drawing.Size(458, 79)
        Me.gbxAccountEtc.TabIndex = 41
        Me.gbxAccountEtc.TabStop = False
        '
        'lblCaptionProductVer
        '
        Me.lblCaptionProductVer.AutoSize = True
        Me.lblCaptionProductVer.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionProductVer.Location = New System.Drawing.Point(492, 64)
        Me.lblCaptionProductVer.Name = "lblCaptionProductVer"
        Me.lblCaptionProductVer.Size = New System.Drawing.Size(76, 16)
        Me.lblCaptionProductVer.TabIndex = 4
        Me.lblCaptionProductVer.Text = "バージョン："
        '
        'lblProductVer
        '
        Me.lblProductVer.AutoSize = True
        Me.lblProductVer.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblProductVer.Location = New System.Drawing.Point(564, 64)
        Me.lblProductVer.Name = "lblProductVer"
        Me.lblProductVer.Size = New System.Drawing.Size(86, 16)
        Me.lblProductVer.TabIndex = 4
        Me.lblProductVer.Text = "000.000.000"
        '
        'DlgExceptionMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 762)
        Me.Controls.Add(Me.lblProductVer)
        Me.Controls.Add(Me.lblCaptionProductVer)
        Me.Controls.Add(Me.gbxAccountEtc)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.gccTbxBiko)
        Me.Controls.Add(Me.gccHeadingContainer)
        Me.Controls.Add(Me.gccLblBiko)
        Me.Controls.Add(Me.gccLblFormName)
        Me.Controls.Add(Me.gccLblCaptionFormName)
        Me.Controls.Add(Me.gbxVersion)
        Me.Controls.Add(Me.lblNow)
        Me.Controls.Add(Me.lblCaptionNow)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblError)
        Me.MaximizeBox = False
        Me.Name = "DlgExceptionMsg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "エラー"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxVersion.ResumeLayout(False)
        Me.gbxVersion.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAddInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccHeadingContainer.Panel.ResumeLayout(False)
        Me.gccHeadingContainer.Panel.PerformLayout()
        Me.gccHeadingContainer.ResumeLayout(False)
        CType(Me.gccTbxStackTrace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAccountEtc.ResumeLayout(False)
        Me.gbxAccountEtc.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents lblCaptionNow As System.Windows.Forms.Label
    Friend WithEvents lblNow As System.Windows.Forms.Label
    Friend WithEvents gbxVersion As System.Windows.Forms.GroupBox
    Friend WithEvents lblCaptionApiVer As System.Windows.Forms.Label
    Friend WithEvents lblCaptionLibGlobalVer As System.Windows.Forms.Label
    Friend WithEvents lblCaptionExeVer As System.Windows.Forms.Label
    Friend WithEvents lblApiVer As System.Windows.Forms.Label
    Friend WithEvents lblLibGlobalVer As System.Windows.Forms.Label
    Friend WithEvents lblExeVer As System.Windows.Forms.Label
    Friend WithEvents gccLblCaptionFormName As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblFormName As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents btnExceptionSend As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents gccLblBiko As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccTbxBiko As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents lblCaptionErrDetail As System.Windows.Forms.Label
    Friend WithEvents lblCaptionAddInfo As System.Windows.Forms.Label
    Friend WithEvents dgvAddInfo As System.Windows.Forms.DataGridView
    Friend WithEvents lblCaptionStackTrace As System.Windows.Forms.Label
    Friend WithEvents lbxErrDetail As System.Windows.Forms.ListBox
    Friend WithEvents gccHeadingContainer As GrapeCity.Win.Containers.GcHeadingContainer
    Friend WithEvents gccLblCaptionAccount As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblAccount As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblCaptionKikanID As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblKikanID As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblCaptionUserID As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblUserID As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents ttpBiko As System.Windows.Forms.ToolTip
    Friend WithEvents gbxAccountEtc As System.Windows.Forms.GroupBox
    Friend WithEvents gccTbxStackTrace As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccChkWrapMode As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents colKey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCaptionLibClientVer As System.Windows.Forms.Label
    Friend WithEvents lblLibClientVer As System.Windows.Forms.Label
    Friend WithEvents lblCaptionLibUtilVer As System.Windows.Forms.Label
    Friend WithEvents lblLibUtilVer As System.Windows.Forms.Label
    Friend WithEvents lblCaptionProductVer As System.Windows.Forms.Label
    Friend WithEvents lblProductVer As System.Windows.Forms.Label
End Class
