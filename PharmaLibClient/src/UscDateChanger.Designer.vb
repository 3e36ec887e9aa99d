<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UscDateChanger
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UscDateChanger))
        Dim DateEraDisplayField10 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateLiteralDisplayField10 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateEraYearDisplayField8 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField13 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField2 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField14 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField2 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateLiteralDisplayField15 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateEraField10 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField10 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField8 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField13 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField14 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField15 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Me.GcTableLayoutContainer1 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn2 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn3 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow1 = New GrapeCity.Win.Containers.TableRow()
        Me.btnPrevDate = New System.Windows.Forms.Button()
        Me.btnNextDate = New System.Windows.Forms.Button()
        Me.gccDteDisp = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcTableLayoutContainer1.SuspendLayout()
        CType(Me.gccDteDisp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcTableLayoutContainer1
        '
        Me.GcTableLayoutContainer1.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn1, Me.TableColumn2, Me.TableColumn3})
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnPrevDate, 0, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnNextDate, 2, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.gccDteDisp, 1, 0)
        Me.GcTableLayoutContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcTableLayoutContainer1.Location = New System.Drawing.Point(0, 0)
        Me.GcTableLayoutContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTableLayoutContainer1.Name = "GcTableLayoutContainer1"
        Me.GcTableLayoutContainer1.Padding = New System.Windows.Forms.Padding(0)
        Me.GcTableLayoutContainer1.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow1})
        Me.GcTableLayoutContainer1.Size = New System.Drawing.Size(225, 26)
        Me.GcTableLayoutContainer1.TabIndex = 0
        '
        'TableColumn1
        '
        Me.TableColumn1.Width = 12.02!
        '
        'TableColumn2
        '
        Me.TableColumn2.Width = 75.99!
        '
        'TableColumn3
        '
        Me.TableColumn3.Width = 12.0!
        '
        'TableRow1
        '
        Me.TableRow1.Height = 100.0!
        '
        'btnPrevDate
        '
        Me.btnPrevDate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnPrevDate.BackgroundImage = CType(resources.GetObject("btnPrevDate.BackgroundImage"), System.Drawing.Image)
        Me.btnPrevDate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrevDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrevDate.Location = New System.Drawing.Point(0, 0)
        Me.btnPrevDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrevDate.Name = "btnPrevDate"
        Me.btnPrevDate.Size = New System.Drawing.Size(27, 26)
        Me.btnPrevDate.TabIndex = 10
        Me.btnPrevDate.UseVisualStyleBackColor = False
        '
        'btnNextDate
        '
        Me.btnNextDate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnNextDate.BackgroundImage = CType(resources.GetObject("btnNextDate.BackgroundImage"), System.Drawing.Image)
        Me.btnNextDate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNextDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNextDate.Location = New System.Drawing.Point(198, 0)
        Me.btnNextDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNextDate.Name = "btnNextDate"
        Me.btnNextDate.Size = New System.Drawing.Size(27, 26)
        Me.btnNextDate.TabIndex = 30
        Me.btnNextDate.UseVisualStyleBackColor = False
        '
        'gccDteDisp
        '
        Me.gccDteDisp.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        DateLiteralDisplayField13.Text = "年"
        DateMonthDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField14.Text = "月"
        DateDayDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField15.Text = "日"
        Me.gccDteDisp.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField10, DateLiteralDisplayField10, DateEraYearDisplayField8, DateLiteralDisplayField13, DateMonthDisplayField2, DateLiteralDisplayField14, DateDayDisplayField2, DateLiteralDisplayField15})
        Me.gccDteDisp.Dock = System.Windows.Forms.DockStyle.Fill
        DateLiteralField13.Text = "年"
        DateLiteralField14.Text = "月"
        DateLiteralField15.Text = "日"
        Me.gccDteDisp.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField10, DateLiteralField10, DateEraYearField8, DateLiteralField13, DateMonthField2, DateLiteralField14, DateDayField2, DateLiteralField15})
        Me.gccDteDisp.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccDteDisp.Location = New System.Drawing.Point(27, 0)
        Me.gccDteDisp.Margin = New System.Windows.Forms.Padding(0)
        Me.gccDteDisp.Name = "gccDteDisp"
        Me.gccDteDisp.Padding = New System.Windows.Forms.Padding(0)
        Me.gccDteDisp.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.gccDteDisp.Size = New System.Drawing.Size(171, 26)
        Me.gccDteDisp.TabIndex = 20
        Me.gccDteDisp.Value = New Date(2018, 3, 2, 0, 0, 0, 0)
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.Visible = GrapeCity.Win.Editors.ButtonVisibility.Automatic
        '
        'UscDateChanger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GcTableLayoutContainer1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UscDateChanger"
        Me.Size = New System.Drawing.Size(225, 26)
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcTableLayoutContainer1.ResumeLayout(False)
        CType(Me.gccDteDisp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcTableLayoutContainer1 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn2 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn3 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableRow1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccDteDisp As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents btnNextDate As System.Windows.Forms.Button
    Friend WithEvents btnPrevDate As System.Windows.Forms.Button

End Class
