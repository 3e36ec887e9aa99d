<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DY2301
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim RadioButtonItem1 As GrapeCity.Win.Containers.RadioButtonItem = New GrapeCity.Win.Containers.RadioButtonItem()
        Dim RadioButtonItem2 As GrapeCity.Win.Containers.RadioButtonItem = New GrapeCity.Win.Containers.RadioButtonItem()
        Dim RadioButtonItem3 As GrapeCity.Win.Containers.RadioButtonItem = New GrapeCity.Win.Containers.RadioButtonItem()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.cmbField = New System.Windows.Forms.ComboBox()
        Me.lblField = New System.Windows.Forms.Label()
        Me.gccRgpPeriod = New GrapeCity.Win.Containers.GcRadioGroupBox()
        Me.lblPeriodCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblPeriodo = New GrapeCity.Win.Buttons.GcLabel()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccRgpPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = My.Resources.Resources.BtnIcon_ToBack
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(12, 642)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 200
        Me.btnBack.Text = "閉じる"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.Transparent
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.AxisX.Interval = 1.0R
        ChartArea2.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Days
        ChartArea2.AxisX.MajorGrid.Enabled = False
        ChartArea2.AxisX.ScaleBreakStyle.BreakLineStyle = System.Windows.Forms.DataVisualization.Charting.BreakLineStyle.Straight
        ChartArea2.AxisY.Interval = 10.0R
        ChartArea2.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Legend2.HeaderSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.Line
        Legend2.Name = "Legend1"
        Legend2.Position.Auto = False
        Legend2.Position.Height = 4.545455!
        Legend2.Position.Width = 6.672598!
        Legend2.Position.X = 2.0!
        Legend2.Position.Y = 2.0!
        Me.Chart1.Legends.Add(Legend2)
        Me.Chart1.Location = New System.Drawing.Point(12, 101)
        Me.Chart1.Name = "Chart1"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Legend = "Legend1"
        Series2.LegendText = "脈拍"
        Series2.Name = "Series1"
        Series2.XValueMember = "測定月日"
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Date
        Series2.YValueMembers = "脈拍"
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(1125, 529)
        Me.Chart1.TabIndex = 91
        Me.Chart1.Text = "Chart1"
        Title2.Alignment = System.Drawing.ContentAlignment.TopCenter
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.Name = "Title1"
        Title2.Text = "脈拍"
        Me.Chart1.Titles.Add(Title2)
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrint.Image = My.Resources.Resources.BtnIcon_Print
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(1039, 642)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 40)
        Me.btnPrint.TabIndex = 210
        Me.btnPrint.Text = " 印　刷"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(483, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(177, 24)
        Me.lblTitle.TabIndex = 10028
        Me.lblTitle.Text = "バ イ タ ル グ ラ フ"
        '
        'cmbField
        '
        Me.cmbField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbField.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbField.FormattingEnabled = True
        Me.cmbField.Items.AddRange(New Object() {"コード", "居室", "入居者名", "処方箋発行日", "残薬日"})
        Me.cmbField.Location = New System.Drawing.Point(967, 71)
        Me.cmbField.Name = "cmbField"
        Me.cmbField.Size = New System.Drawing.Size(172, 24)
        Me.cmbField.TabIndex = 110
        '
        'lblField
        '
        Me.lblField.AutoSize = True
        Me.lblField.BackColor = System.Drawing.Color.Transparent
        Me.lblField.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblField.Location = New System.Drawing.Point(886, 78)
        Me.lblField.Name = "lblField"
        Me.lblField.Size = New System.Drawing.Size(80, 16)
        Me.lblField.TabIndex = 10044
        Me.lblField.Text = "表示項目："
        '
        'gccRgpPeriod
        '
        Me.gccRgpPeriod.BackColor = System.Drawing.Color.Transparent
        RadioButtonItem1.Checked = True
        RadioButtonItem1.Location = New System.Drawing.Point(0, 0)
        RadioButtonItem1.Name = "gccRdoPeriodDay"
        RadioButtonItem1.Text = "１日間"
        Me.gccRgpPeriod.CheckedItem = RadioButtonItem1
        Me.gccRgpPeriod.DisabledForeColor = System.Drawing.Color.Empty
        RadioButtonItem2.Location = New System.Drawing.Point(59, 0)
        RadioButtonItem2.Name = "gccRdoPeriodWeek"
        RadioButtonItem2.Text = "１週間"
        RadioButtonItem3.Location = New System.Drawing.Point(118, 0)
        RadioButtonItem3.Name = "gccRdoPeriodMonth"
        RadioButtonItem3.Text = "１ヶ月間"
        Me.gccRgpPeriod.Items.AddRange(New GrapeCity.Win.Containers.RadioButtonItem() {RadioButtonItem1, RadioButtonItem2, RadioButtonItem3})
        Me.gccRgpPeriod.LayoutSettings.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.gccRgpPeriod.Location = New System.Drawing.Point(12, 12)
        Me.gccRgpPeriod.Name = "gccRgpPeriod"
        Me.gccRgpPeriod.Size = New System.Drawing.Size(247, 43)
        Me.gccRgpPeriod.TabIndex = 10051
        Me.gccRgpPeriod.Text = "対象範囲"
        '
        'lblPeriodCaption
        '
        Me.lblPeriodCaption.AutoSize = True
        Me.lblPeriodCaption.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPeriodCaption.Location = New System.Drawing.Point(12, 71)
        Me.lblPeriodCaption.Name = "lblPeriodCaption"
        Me.lblPeriodCaption.Size = New System.Drawing.Size(82, 20)
        Me.lblPeriodCaption.TabIndex = 10049
        Me.lblPeriodCaption.Text = "表示期間："
        '
        'gccLblPeriodo
        '
        Me.gccLblPeriodo.AutoSize = True
        Me.gccLblPeriodo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblPeriodo.Location = New System.Drawing.Point(94, 71)
        Me.gccLblPeriodo.Name = "gccLblPeriodo"
        Me.gccLblPeriodo.Size = New System.Drawing.Size(265, 20)
        Me.gccLblPeriodo.TabIndex = 10050
        Me.gccLblPeriodo.Text = "平成30年1月1日 ～ 平成30年1月1日"
        '
        'DY2301
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1154, 694)
        Me.ControlBox = False
        Me.Controls.Add(Me.gccRgpPeriod)
        Me.Controls.Add(Me.lblPeriodCaption)
        Me.Controls.Add(Me.gccLblPeriodo)
        Me.Controls.Add(Me.lblField)
        Me.Controls.Add(Me.cmbField)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.btnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DY2301"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バイタルグラフ"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccRgpPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Public WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents cmbField As System.Windows.Forms.ComboBox
    Friend WithEvents lblField As System.Windows.Forms.Label
    Friend WithEvents gccRgpPeriod As GrapeCity.Win.Containers.GcRadioGroupBox
    Friend WithEvents lblPeriodCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblPeriodo As GrapeCity.Win.Buttons.GcLabel
End Class
