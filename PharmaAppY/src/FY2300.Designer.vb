Imports GrapeCity.Win.Containers
Imports PharmaAppY.DSetIchiran
Imports PharmaLibGlobal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FY2300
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
        Dim RadioButtonItem1 As GrapeCity.Win.Containers.RadioButtonItem = New GrapeCity.Win.Containers.RadioButtonItem()
        Dim RadioButtonItem2 As GrapeCity.Win.Containers.RadioButtonItem = New GrapeCity.Win.Containers.RadioButtonItem()
        Dim RadioButtonItem3 As GrapeCity.Win.Containers.RadioButtonItem = New GrapeCity.Win.Containers.RadioButtonItem()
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
        Me.uscKanjaInfo = New PharmaLibClient.UscKanjaInfo()
        Me.gccRgpPeriod = New GrapeCity.Win.Containers.GcRadioGroupBox()
        Me.lblPeriodCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblPeriodo = New GrapeCity.Win.Buttons.GcLabel()
        Me.lblSort = New System.Windows.Forms.Label()
        Me.cbxSort = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gccTblIchiran = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.col利用者CD = New GrapeCity.Win.Containers.TableColumn()
        Me.colNo = New GrapeCity.Win.Containers.TableColumn()
        Me.col編集 = New GrapeCity.Win.Containers.TableColumn()
        Me.col削除 = New GrapeCity.Win.Containers.TableColumn()
        Me.col測定年月日 = New GrapeCity.Win.Containers.TableColumn()
        Me.col測定時刻 = New GrapeCity.Win.Containers.TableColumn()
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
        Me.col対応メモ = New GrapeCity.Win.Containers.TableColumn()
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
        Me.gccLblHeader1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader7 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader7b = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader8_9 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader8b = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader9b = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader10 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader10b = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader11 = New GrapeCity.Win.Buttons.GcLabel()
        Me.GcLabel14 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkName1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkUnit1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkName2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkUnit2 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkName3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkUnit3 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkName4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkUnit4 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkName5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblJiyuKmkUnit5 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblHeader17 = New GrapeCity.Win.Buttons.GcLabel()
        Me.uscPager1 = New PharmaLibClient.UscPager()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.gccBtnGraph = New GrapeCity.Win.Buttons.GcButton()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ttpLongPopDelay = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.gccRgpPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTblIchiran, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblTitle.Text = "バ イ タ ル 履 歴"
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
        'uscKanjaInfo
        '
        Me.uscKanjaInfo.BackColor = System.Drawing.Color.Bisque
        Me.uscKanjaInfo.Location = New System.Drawing.Point(12, 42)
        Me.uscKanjaInfo.Name = "uscKanjaInfo"
        Me.uscKanjaInfo.Size = New System.Drawing.Size(377, 90)
        Me.uscKanjaInfo.TabIndex = 5
        '
        'gccRgpPeriod
        '
        Me.gccRgpPeriod.BackColor = System.Drawing.Color.Transparent
        Me.gccRgpPeriod.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButtonItem1.Checked = True
        RadioButtonItem1.Location = New System.Drawing.Point(0, 0)
        RadioButtonItem1.Name = "gccRdoPeriodDay"
        RadioButtonItem1.Text = "１日間"
        Me.gccRgpPeriod.CheckedItem = RadioButtonItem1
        Me.gccRgpPeriod.DisabledForeColor = System.Drawing.Color.Empty
        RadioButtonItem2.Location = New System.Drawing.Point(80, 0)
        RadioButtonItem2.Name = "gccRdoPeriodWeek"
        RadioButtonItem2.Text = "１週間"
        RadioButtonItem3.Location = New System.Drawing.Point(160, 0)
        RadioButtonItem3.Name = "gccRdoPeriodMonth"
        RadioButtonItem3.Text = "１ヶ月間"
        Me.gccRgpPeriod.Items.AddRange(New GrapeCity.Win.Containers.RadioButtonItem() {RadioButtonItem1, RadioButtonItem2, RadioButtonItem3})
        Me.gccRgpPeriod.LayoutSettings.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.gccRgpPeriod.Location = New System.Drawing.Point(404, 40)
        Me.gccRgpPeriod.Name = "gccRgpPeriod"
        Me.gccRgpPeriod.Size = New System.Drawing.Size(280, 58)
        Me.gccRgpPeriod.TabIndex = 6
        Me.gccRgpPeriod.Text = "対象範囲"
        '
        'lblPeriodCaption
        '
        Me.lblPeriodCaption.AutoSize = True
        Me.lblPeriodCaption.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPeriodCaption.Location = New System.Drawing.Point(404, 108)
        Me.lblPeriodCaption.Name = "lblPeriodCaption"
        Me.lblPeriodCaption.Size = New System.Drawing.Size(82, 20)
        Me.lblPeriodCaption.TabIndex = 7
        Me.lblPeriodCaption.Text = "表示期間："
        '
        'gccLblPeriodo
        '
        Me.gccLblPeriodo.AutoSize = True
        Me.gccLblPeriodo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblPeriodo.Location = New System.Drawing.Point(486, 108)
        Me.gccLblPeriodo.Name = "gccLblPeriodo"
        Me.gccLblPeriodo.Size = New System.Drawing.Size(300, 20)
        Me.gccLblPeriodo.TabIndex = 8
        Me.gccLblPeriodo.Text = ""
        '
        'lblSort
        '
        Me.lblSort.AutoSize = True
        Me.lblSort.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSort.Location = New System.Drawing.Point(980, 48)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(56, 16)
        Me.lblSort.TabIndex = 9
        Me.lblSort.Text = "表示順"
        '
        'cbxSort
        '
        Me.cbxSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSort.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxSort.FormattingEnabled = True
        Me.cbxSort.Items.AddRange(New Object() {"測定日時", "脈拍", "血圧 最高", "血圧 最低", "体温", "血中酸素飽和度", "対応メモ"})
        Me.cbxSort.Location = New System.Drawing.Point(1040, 44)
        Me.cbxSort.Name = "cbxSort"
        Me.cbxSort.Size = New System.Drawing.Size(288, 24)
        Me.cbxSort.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(980, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "※対応メモはマウスを重ねると全文を表示します。"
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
        Me.gccTblIchiran.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.col利用者CD, Me.colNo, Me.col編集, Me.col削除, Me.col測定年月日, Me.col測定時刻, Me.col脈拍, Me.col血圧高, Me.col血圧低, Me.col体温, Me.col血中酸素飽和度, Me.col項目1, Me.col項目2, Me.col項目3, Me.col項目4, Me.col項目5, Me.col対応メモ})
        Me.gccTblIchiran.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRowHeader1, Me.TableRowHeader2, Me.TableRow1, Me.TableRow2, Me.TableRow3, Me.TableRow4, Me.TableRow5, Me.TableRow6, Me.TableRow7, Me.TableRow10, Me.TableRow11, Me.TableRow12, Me.TableRow13, Me.TableRow14})
        Me.gccTblIchiran.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), 1, 2, System.Drawing.Color.Empty, Border1, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), 1, 2, System.Drawing.Color.Empty, Border2, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 0), 1, 2, System.Drawing.Color.Empty, Border3, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 0), 1, 2, System.Drawing.Color.Empty, Border4, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 0), 1, 2, System.Drawing.Color.Empty, Border5, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(5, 0), 1, 2, System.Drawing.Color.Empty, Border6, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(6, 0), System.Drawing.Color.Empty, Border7, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(6, 1), System.Drawing.Color.Empty, Border8, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(7, 0), 2, 1, System.Drawing.Color.Empty, Border9, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(7, 1), System.Drawing.Color.Empty, Border10, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(8, 1), System.Drawing.Color.Empty, Border11, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(9, 0), System.Drawing.Color.Empty, Border12, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(9, 1), System.Drawing.Color.Empty, Border13, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(10, 0), System.Drawing.Color.Empty, Border14, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(10, 1), System.Drawing.Color.Empty, Border15, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(11, 0), System.Drawing.Color.Empty, Border16, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(11, 1), System.Drawing.Color.Empty, Border17, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(12, 0), System.Drawing.Color.Empty, Border18, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(12, 1), System.Drawing.Color.Empty, Border19, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(13, 0), System.Drawing.Color.Empty, Border20, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(13, 1), System.Drawing.Color.Empty, Border21, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(14, 0), System.Drawing.Color.Empty, Border22, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(14, 1), System.Drawing.Color.Empty, Border23, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(15, 0), System.Drawing.Color.Empty, Border24, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(15, 1), System.Drawing.Color.Empty, Border25, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(16, 0), 1, 2, System.Drawing.Color.Empty, Border26, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.gccTblIchiran.Controls.Add(Me.GcLabel16, 0, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader1, 1, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader2, 2, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader3, 3, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader4, 4, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader5, 5, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader7, 6, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader7b, 6, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader8_9, 7, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader8b, 7, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader9b, 8, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader10, 9, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader10b, 9, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader11, 10, 0)
        Me.gccTblIchiran.Controls.Add(Me.GcLabel14, 10, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkName1, 11, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkUnit1, 11, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkName2, 12, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkUnit2, 12, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkName3, 13, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkUnit3, 13, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkName4, 14, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkUnit4, 14, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkName5, 15, 0)
        Me.gccTblIchiran.Controls.Add(Me.gccLblJiyuKmkUnit5, 15, 1)
        Me.gccTblIchiran.Controls.Add(Me.gccLblHeader17, 16, 0)
        Me.gccTblIchiran.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTblIchiran.Location = New System.Drawing.Point(12, 142)
        Me.gccTblIchiran.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblIchiran.Name = "gccTblIchiran"
        Me.gccTblIchiran.Padding = New System.Windows.Forms.Padding(1)
        Me.gccTblIchiran.Size = New System.Drawing.Size(1316, 514)
        Me.gccTblIchiran.TabIndex = 12
        '
        'col利用者CD
        '
        Me.col利用者CD.Width = 0.0!
        '
        'colNo
        '
        Me.colNo.Width = 4.0!
        '
        'col編集
        '
        Me.col編集.Width = 5.0!
        '
        'col削除
        '
        Me.col削除.Width = 5.0!
        '
        'col測定年月日
        '
        Me.col測定年月日.Width = 12.0!
        '
        'col測定時刻
        '
        Me.col測定時刻.Width = 7.0!
        '
        'col脈拍
        '
        Me.col脈拍.Width = 6.0!
        '
        'col血圧高
        '
        Me.col血圧高.Width = 6.0!
        '
        'col血圧低
        '
        Me.col血圧低.Width = 6.0!
        '
        'col体温
        '
        Me.col体温.Width = 6.0!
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
        'col対応メモ
        '
        Me.col対応メモ.Width = 12.0!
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
        Me.GcLabel16.TabIndex = 13
        Me.GcLabel16.Text = ""
        Me.GcLabel16.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel16.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader1
        '
        Me.gccLblHeader1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader1.AutoSize = True
        Me.gccLblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader1.Location = New System.Drawing.Point(13, 17)
        Me.gccLblHeader1.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader1.Name = "gccLblHeader1"
        Me.gccLblHeader1.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHeader1.TabIndex = 14
        Me.gccLblHeader1.Text = "No"
        Me.gccLblHeader1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader2
        '
        Me.gccLblHeader2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader2.AutoSize = True
        Me.gccLblHeader2.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader2.Location = New System.Drawing.Point(72, 17)
        Me.gccLblHeader2.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader2.Name = "gccLblHeader2"
        Me.gccLblHeader2.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHeader2.TabIndex = 15
        Me.gccLblHeader2.Text = "編集"
        Me.gccLblHeader2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader3
        '
        Me.gccLblHeader3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader3.AutoSize = True
        Me.gccLblHeader3.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader3.Location = New System.Drawing.Point(138, 17)
        Me.gccLblHeader3.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader3.Name = "gccLblHeader3"
        Me.gccLblHeader3.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHeader3.TabIndex = 16
        Me.gccLblHeader3.Text = "削除"
        Me.gccLblHeader3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader4
        '
        Me.gccLblHeader4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader4.AutoSize = True
        Me.gccLblHeader4.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader4.Location = New System.Drawing.Point(243, 17)
        Me.gccLblHeader4.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader4.Name = "gccLblHeader4"
        Me.gccLblHeader4.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHeader4.TabIndex = 17
        Me.gccLblHeader4.Text = "測定日"
        Me.gccLblHeader4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader5
        '
        Me.gccLblHeader5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader5.AutoSize = True
        Me.gccLblHeader5.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader5.Location = New System.Drawing.Point(362, 17)
        Me.gccLblHeader5.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader5.Name = "gccLblHeader5"
        Me.gccLblHeader5.Size = New System.Drawing.Size(53, 13)
        Me.gccLblHeader5.TabIndex = 18
        Me.gccLblHeader5.Text = "測定時刻"
        Me.gccLblHeader5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader7
        '
        Me.gccLblHeader7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader7.AutoSize = True
        Me.gccLblHeader7.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader7.Location = New System.Drawing.Point(460, 6)
        Me.gccLblHeader7.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader7.Name = "gccLblHeader7"
        Me.gccLblHeader7.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHeader7.TabIndex = 19
        Me.gccLblHeader7.Text = "脈拍"
        Me.gccLblHeader7.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader7.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader7b
        '
        Me.gccLblHeader7b.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader7b.AutoSize = True
        Me.gccLblHeader7b.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader7b.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader7b.Location = New System.Drawing.Point(441, 29)
        Me.gccLblHeader7b.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader7b.Name = "gccLblHeader7b"
        Me.gccLblHeader7b.Size = New System.Drawing.Size(66, 13)
        Me.gccLblHeader7b.TabIndex = 20
        Me.gccLblHeader7b.Text = "(回/分)"
        Me.gccLblHeader7b.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader7b.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader8_9
        '
        Me.gccLblHeader8_9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader8_9.AutoSize = True
        Me.gccLblHeader8_9.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader8_9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader8_9.Location = New System.Drawing.Point(578, 6)
        Me.gccLblHeader8_9.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader8_9.Name = "gccLblHeader8_9"
        Me.gccLblHeader8_9.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHeader8_9.TabIndex = 21
        Me.gccLblHeader8_9.Text = "血圧"
        Me.gccLblHeader8_9.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader8_9.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader8b
        '
        Me.gccLblHeader8b.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader8b.AutoSize = True
        Me.gccLblHeader8b.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader8b.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader8b.Location = New System.Drawing.Point(539, 29)
        Me.gccLblHeader8b.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader8b.Name = "gccLblHeader8b"
        Me.gccLblHeader8b.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHeader8b.TabIndex = 22
        Me.gccLblHeader8b.Text = "最高"
        Me.gccLblHeader8b.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader8b.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader9b
        '
        Me.gccLblHeader9b.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader9b.AutoSize = True
        Me.gccLblHeader9b.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader9b.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader9b.Location = New System.Drawing.Point(618, 29)
        Me.gccLblHeader9b.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader9b.Name = "gccLblHeader9b"
        Me.gccLblHeader9b.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHeader9b.TabIndex = 23
        Me.gccLblHeader9b.Text = "最低"
        Me.gccLblHeader9b.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader9b.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader10
        '
        Me.gccLblHeader10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader10.AutoSize = True
        Me.gccLblHeader10.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader10.Location = New System.Drawing.Point(697, 6)
        Me.gccLblHeader10.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader10.Name = "gccLblHeader10"
        Me.gccLblHeader10.Size = New System.Drawing.Size(27, 13)
        Me.gccLblHeader10.TabIndex = 24
        Me.gccLblHeader10.Text = "体温"
        Me.gccLblHeader10.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader10.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader10b
        '
        Me.gccLblHeader10b.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader10b.AutoSize = True
        Me.gccLblHeader10b.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader10b.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader10b.Location = New System.Drawing.Point(690, 29)
        Me.gccLblHeader10b.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader10b.Name = "gccLblHeader10b"
        Me.gccLblHeader10b.Size = New System.Drawing.Size(40, 13)
        Me.gccLblHeader10b.TabIndex = 25
        Me.gccLblHeader10b.Text = "(℃)"
        Me.gccLblHeader10b.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader10b.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader11
        '
        Me.gccLblHeader11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader11.AutoSize = True
        Me.gccLblHeader11.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader11.Location = New System.Drawing.Point(762, 6)
        Me.gccLblHeader11.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader11.Name = "gccLblHeader11"
        Me.gccLblHeader11.Size = New System.Drawing.Size(53, 13)
        Me.gccLblHeader11.TabIndex = 26
        Me.gccLblHeader11.Text = "SpO2"
        Me.gccLblHeader11.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader11.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'GcLabel14
        '
        Me.GcLabel14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel14.AutoSize = True
        Me.GcLabel14.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel14.Location = New System.Drawing.Point(769, 29)
        Me.GcLabel14.Margin = New System.Windows.Forms.Padding(0)
        Me.GcLabel14.Name = "GcLabel14"
        Me.GcLabel14.Size = New System.Drawing.Size(40, 13)
        Me.GcLabel14.TabIndex = 27
        Me.GcLabel14.Text = "(%)"
        Me.GcLabel14.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.GcLabel14.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkName1
        '
        Me.gccLblJiyuKmkName1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkName1.AutoSize = True
        Me.gccLblJiyuKmkName1.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkName1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkName1.Location = New System.Drawing.Point(841, 6)
        Me.gccLblJiyuKmkName1.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkName1.Name = "gccLblJiyuKmkName1"
        Me.gccLblJiyuKmkName1.Size = New System.Drawing.Size(40, 13)
        Me.gccLblJiyuKmkName1.TabIndex = 28
        Me.gccLblJiyuKmkName1.Text = "項目1"
        Me.gccLblJiyuKmkName1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkName1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkUnit1
        '
        Me.gccLblJiyuKmkUnit1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkUnit1.AutoSize = True
        Me.gccLblJiyuKmkUnit1.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkUnit1.Location = New System.Drawing.Point(861, 29)
        Me.gccLblJiyuKmkUnit1.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkUnit1.Name = "gccLblJiyuKmkUnit1"
        Me.gccLblJiyuKmkUnit1.Size = New System.Drawing.Size(0, 13)
        Me.gccLblJiyuKmkUnit1.TabIndex = 29
        Me.gccLblJiyuKmkUnit1.Text = ""
        Me.gccLblJiyuKmkUnit1.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkUnit1.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkName2
        '
        Me.gccLblJiyuKmkName2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkName2.AutoSize = True
        Me.gccLblJiyuKmkName2.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkName2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkName2.Location = New System.Drawing.Point(907, 6)
        Me.gccLblJiyuKmkName2.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkName2.Name = "gccLblJiyuKmkName2"
        Me.gccLblJiyuKmkName2.Size = New System.Drawing.Size(40, 13)
        Me.gccLblJiyuKmkName2.TabIndex = 30
        Me.gccLblJiyuKmkName2.Text = "項目2"
        Me.gccLblJiyuKmkName2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkName2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkUnit2
        '
        Me.gccLblJiyuKmkUnit2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkUnit2.AutoSize = True
        Me.gccLblJiyuKmkUnit2.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkUnit2.Location = New System.Drawing.Point(927, 29)
        Me.gccLblJiyuKmkUnit2.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkUnit2.Name = "gccLblJiyuKmkUnit2"
        Me.gccLblJiyuKmkUnit2.Size = New System.Drawing.Size(0, 13)
        Me.gccLblJiyuKmkUnit2.TabIndex = 31
        Me.gccLblJiyuKmkUnit2.Text = ""
        Me.gccLblJiyuKmkUnit2.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkUnit2.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkName3
        '
        Me.gccLblJiyuKmkName3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkName3.AutoSize = True
        Me.gccLblJiyuKmkName3.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkName3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkName3.Location = New System.Drawing.Point(973, 6)
        Me.gccLblJiyuKmkName3.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkName3.Name = "gccLblJiyuKmkName3"
        Me.gccLblJiyuKmkName3.Size = New System.Drawing.Size(40, 13)
        Me.gccLblJiyuKmkName3.TabIndex = 32
        Me.gccLblJiyuKmkName3.Text = "項目3"
        Me.gccLblJiyuKmkName3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkName3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkUnit3
        '
        Me.gccLblJiyuKmkUnit3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkUnit3.AutoSize = True
        Me.gccLblJiyuKmkUnit3.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkUnit3.Location = New System.Drawing.Point(993, 29)
        Me.gccLblJiyuKmkUnit3.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkUnit3.Name = "gccLblJiyuKmkUnit3"
        Me.gccLblJiyuKmkUnit3.Size = New System.Drawing.Size(0, 13)
        Me.gccLblJiyuKmkUnit3.TabIndex = 33
        Me.gccLblJiyuKmkUnit3.Text = ""
        Me.gccLblJiyuKmkUnit3.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkUnit3.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkName4
        '
        Me.gccLblJiyuKmkName4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkName4.AutoSize = True
        Me.gccLblJiyuKmkName4.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkName4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkName4.Location = New System.Drawing.Point(1038, 6)
        Me.gccLblJiyuKmkName4.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkName4.Name = "gccLblJiyuKmkName4"
        Me.gccLblJiyuKmkName4.Size = New System.Drawing.Size(40, 13)
        Me.gccLblJiyuKmkName4.TabIndex = 34
        Me.gccLblJiyuKmkName4.Text = "項目4"
        Me.gccLblJiyuKmkName4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkName4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkUnit4
        '
        Me.gccLblJiyuKmkUnit4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkUnit4.AutoSize = True
        Me.gccLblJiyuKmkUnit4.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkUnit4.Location = New System.Drawing.Point(1058, 29)
        Me.gccLblJiyuKmkUnit4.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkUnit4.Name = "gccLblJiyuKmkUnit4"
        Me.gccLblJiyuKmkUnit4.Size = New System.Drawing.Size(0, 13)
        Me.gccLblJiyuKmkUnit4.TabIndex = 35
        Me.gccLblJiyuKmkUnit4.Text = ""
        Me.gccLblJiyuKmkUnit4.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkUnit4.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkName5
        '
        Me.gccLblJiyuKmkName5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkName5.AutoSize = True
        Me.gccLblJiyuKmkName5.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkName5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkName5.Location = New System.Drawing.Point(1104, 6)
        Me.gccLblJiyuKmkName5.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkName5.Name = "gccLblJiyuKmkName5"
        Me.gccLblJiyuKmkName5.Size = New System.Drawing.Size(40, 13)
        Me.gccLblJiyuKmkName5.TabIndex = 36
        Me.gccLblJiyuKmkName5.Text = "項目5"
        Me.gccLblJiyuKmkName5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkName5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblJiyuKmkUnit5
        '
        Me.gccLblJiyuKmkUnit5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblJiyuKmkUnit5.AutoSize = True
        Me.gccLblJiyuKmkUnit5.BackColor = System.Drawing.Color.Transparent
        Me.gccLblJiyuKmkUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblJiyuKmkUnit5.Location = New System.Drawing.Point(1124, 29)
        Me.gccLblJiyuKmkUnit5.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblJiyuKmkUnit5.Name = "gccLblJiyuKmkUnit5"
        Me.gccLblJiyuKmkUnit5.Size = New System.Drawing.Size(0, 13)
        Me.gccLblJiyuKmkUnit5.TabIndex = 37
        Me.gccLblJiyuKmkUnit5.Text = ""
        Me.gccLblJiyuKmkUnit5.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblJiyuKmkUnit5.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'gccLblHeader17
        '
        Me.gccLblHeader17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblHeader17.AutoSize = True
        Me.gccLblHeader17.BackColor = System.Drawing.Color.Transparent
        Me.gccLblHeader17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblHeader17.Location = New System.Drawing.Point(1209, 17)
        Me.gccLblHeader17.Margin = New System.Windows.Forms.Padding(0)
        Me.gccLblHeader17.Name = "gccLblHeader17"
        Me.gccLblHeader17.Size = New System.Drawing.Size(53, 13)
        Me.gccLblHeader17.TabIndex = 38
        Me.gccLblHeader17.Text = "対応メモ"
        Me.gccLblHeader17.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblHeader17.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
        '
        'uscPager1
        '
        Me.uscPager1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.uscPager1.Location = New System.Drawing.Point(420, 660)
        Me.uscPager1.Name = "uscPager1"
        Me.uscPager1.Size = New System.Drawing.Size(500, 40)
        Me.uscPager1.TabIndex = 39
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
        Me.btnBack.TabIndex = 40
        Me.btnBack.Text = "戻　る"
        Me.btnBack.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'gccBtnGraph
        '
        Me.gccBtnGraph.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gccBtnGraph.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccBtnGraph.Location = New System.Drawing.Point(1118, 660)
        Me.gccBtnGraph.Name = "gccBtnGraph"
        Me.gccBtnGraph.Size = New System.Drawing.Size(103, 40)
        Me.gccBtnGraph.TabIndex = 41
        Me.gccBtnGraph.Text = "グラフ"
        Me.gccBtnGraph.UseVisualStyleBackColor = True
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
        Me.btnPrint.TabIndex = 42
        Me.btnPrint.Text = "印　刷"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'ttpLongPopDelay
        '
        Me.ttpLongPopDelay.AutoPopDelay = 30000
        Me.ttpLongPopDelay.InitialDelay = 500
        Me.ttpLongPopDelay.ReshowDelay = 100
        '
        'FY2300
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1340, 704)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblMonth)
        Me.Controls.Add(Me.uscDateChanger1)
        Me.Controls.Add(Me.btnCalender)
        Me.Controls.Add(Me.uscKanjaInfo)
        Me.Controls.Add(Me.gccRgpPeriod)
        Me.Controls.Add(Me.lblPeriodCaption)
        Me.Controls.Add(Me.gccLblPeriodo)
        Me.Controls.Add(Me.lblSort)
        Me.Controls.Add(Me.cbxSort)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.gccTblIchiran)
        Me.Controls.Add(Me.uscPager1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.gccBtnGraph)
        Me.Controls.Add(Me.btnPrint)
        Me.KeyPreview = True
        Me.Name = "FY2300"
        Me.Text = "バイタル履歴"
        CType(Me.gccRgpPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTblIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblIchiran.ResumeLayout(False)
        Me.gccTblIchiran.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents lblMonth As Label
    Friend WithEvents lblTitle As Label
    Friend WithEvents lblSort As Label
    Friend WithEvents cbxSort As ComboBox
    Friend WithEvents uscPager1 As PharmaLibClient.UscPager
    Friend WithEvents uscDateChanger1 As PharmaLibClient.UscDateChanger
    Friend WithEvents gccTblIchiran As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents colNo As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col編集 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col削除 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col測定年月日 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents col測定時刻 As GrapeCity.Win.Containers.TableColumn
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
    Friend WithEvents col対応メモ As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableRowHeader1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRowHeader2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccLblHeader1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader8_9 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader9b As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader8b As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkUnit1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName5 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName4 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblJiyuKmkName1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader7 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader17 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader11 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader10 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents GcLabel14 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader10b As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader7b As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents col利用者CD As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents GcLabel16 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents TableRow1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow3 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow4 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow5 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow6 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow7 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow10 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow11 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow12 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow14 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow13 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents Label2 As Label

    Friend WithEvents gccBtnGraph As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccLblHeader2 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblHeader3 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents lblPeriodCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblPeriodo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccRgpPeriod As GrapeCity.Win.Containers.GcRadioGroupBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents uscKanjaInfo As PharmaLibClient.UscKanjaInfo
    Friend WithEvents ttpLongPopDelay As ToolTip

#Region " 定数 "

    ''' <summary>定型項目表示可能数</summary>
    Private Const m_nCstNormalKmkMaxLen As Integer = 5

    ''' <summary>自由項目表示可能数</summary>
    Private Const m_nCstJiyuKmkMaxLen As Integer = 5

#End Region

    Private Event Loaded As EventHandler
    Public gccRdoPeriodDay As RadioButtonItem
    Public gccRdoPeriodWeek As RadioButtonItem
    Public gccRdoPeriodMonth As RadioButtonItem

    Private m_strTaisyoDate As String
    Private m_strRiyousyaCD As String
    Private m_strShisetsuCD As String
    Private m_strTaisyoDateOld As String

    Friend m_stuLstVitalNormalKmk As List(Of StuVitaiJiyuKmk)
    Friend m_stuLstVitalJiyuKmk As List(Of StuVitaiJiyuKmk)
    Private m_stuLstVitalInfo As List(Of StuVitalInfoData)

    Private m_objIchiranMgr As PharmaLibClient.ClsIchiranManager

End Class
