<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UscKanaFilter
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
        Me.btnWa = New System.Windows.Forms.Button()
        Me.btnRa = New System.Windows.Forms.Button()
        Me.btnYa = New System.Windows.Forms.Button()
        Me.btnMa = New System.Windows.Forms.Button()
        Me.btnHa = New System.Windows.Forms.Button()
        Me.btnNa = New System.Windows.Forms.Button()
        Me.btnTa = New System.Windows.Forms.Button()
        Me.btnSa = New System.Windows.Forms.Button()
        Me.btnKa = New System.Windows.Forms.Button()
        Me.btnA = New System.Windows.Forms.Button()
        Me.btnAll = New System.Windows.Forms.Button()
        Me.GcTableLayoutContainer1 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn2 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn3 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn4 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn5 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn6 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn7 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn8 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn9 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn10 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn11 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow1 = New GrapeCity.Win.Containers.TableRow()
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcTableLayoutContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnWa
        '
        Me.btnWa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnWa.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnWa.Location = New System.Drawing.Point(791, 2)
        Me.btnWa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnWa.Name = "btnWa"
        Me.btnWa.Size = New System.Drawing.Size(66, 46)
        Me.btnWa.TabIndex = 92
        Me.btnWa.Text = "わ"
        Me.btnWa.UseVisualStyleBackColor = True
        '
        'btnRa
        '
        Me.btnRa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRa.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRa.Location = New System.Drawing.Point(714, 2)
        Me.btnRa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnRa.Name = "btnRa"
        Me.btnRa.Size = New System.Drawing.Size(67, 46)
        Me.btnRa.TabIndex = 91
        Me.btnRa.Text = "ら"
        Me.btnRa.UseVisualStyleBackColor = True
        '
        'btnYa
        '
        Me.btnYa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnYa.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYa.Location = New System.Drawing.Point(638, 2)
        Me.btnYa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnYa.Name = "btnYa"
        Me.btnYa.Size = New System.Drawing.Size(66, 46)
        Me.btnYa.TabIndex = 90
        Me.btnYa.Text = "や"
        Me.btnYa.UseVisualStyleBackColor = True
        '
        'btnMa
        '
        Me.btnMa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMa.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMa.Location = New System.Drawing.Point(561, 2)
        Me.btnMa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnMa.Name = "btnMa"
        Me.btnMa.Size = New System.Drawing.Size(67, 46)
        Me.btnMa.TabIndex = 89
        Me.btnMa.Text = "ま"
        Me.btnMa.UseVisualStyleBackColor = True
        '
        'btnHa
        '
        Me.btnHa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHa.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHa.Location = New System.Drawing.Point(485, 2)
        Me.btnHa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnHa.Name = "btnHa"
        Me.btnHa.Size = New System.Drawing.Size(66, 46)
        Me.btnHa.TabIndex = 88
        Me.btnHa.Text = "は"
        Me.btnHa.UseVisualStyleBackColor = True
        '
        'btnNa
        '
        Me.btnNa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNa.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNa.Location = New System.Drawing.Point(408, 2)
        Me.btnNa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnNa.Name = "btnNa"
        Me.btnNa.Size = New System.Drawing.Size(67, 46)
        Me.btnNa.TabIndex = 87
        Me.btnNa.Text = "な"
        Me.btnNa.UseVisualStyleBackColor = True
        '
        'btnTa
        '
        Me.btnTa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTa.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTa.Location = New System.Drawing.Point(332, 2)
        Me.btnTa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnTa.Name = "btnTa"
        Me.btnTa.Size = New System.Drawing.Size(66, 46)
        Me.btnTa.TabIndex = 86
        Me.btnTa.Text = "た"
        Me.btnTa.UseVisualStyleBackColor = True
        '
        'btnSa
        '
        Me.btnSa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSa.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSa.Location = New System.Drawing.Point(255, 2)
        Me.btnSa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnSa.Name = "btnSa"
        Me.btnSa.Size = New System.Drawing.Size(67, 46)
        Me.btnSa.TabIndex = 85
        Me.btnSa.Text = "さ"
        Me.btnSa.UseVisualStyleBackColor = True
        '
        'btnKa
        '
        Me.btnKa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKa.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKa.Location = New System.Drawing.Point(179, 2)
        Me.btnKa.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnKa.Name = "btnKa"
        Me.btnKa.Size = New System.Drawing.Size(66, 46)
        Me.btnKa.TabIndex = 84
        Me.btnKa.Text = "か"
        Me.btnKa.UseVisualStyleBackColor = True
        '
        'btnA
        '
        Me.btnA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnA.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnA.Location = New System.Drawing.Point(102, 2)
        Me.btnA.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(67, 46)
        Me.btnA.TabIndex = 83
        Me.btnA.Text = "あ"
        Me.btnA.UseVisualStyleBackColor = True
        '
        'btnAll
        '
        Me.btnAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAll.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAll.Location = New System.Drawing.Point(2, 2)
        Me.btnAll.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(90, 46)
        Me.btnAll.TabIndex = 82
        Me.btnAll.Text = "全"
        Me.btnAll.UseVisualStyleBackColor = True
        '
        'GcTableLayoutContainer1
        '
        Me.GcTableLayoutContainer1.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn1, Me.TableColumn2, Me.TableColumn3, Me.TableColumn4, Me.TableColumn5, Me.TableColumn6, Me.TableColumn7, Me.TableColumn8, Me.TableColumn9, Me.TableColumn10, Me.TableColumn11})
        Me.GcTableLayoutContainer1.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow1})
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnAll, 0, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnWa, 10, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnA, 1, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnRa, 9, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnKa, 2, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnYa, 8, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnSa, 3, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnMa, 7, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnTa, 4, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnHa, 6, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.btnNa, 5, 0)
        Me.GcTableLayoutContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcTableLayoutContainer1.Location = New System.Drawing.Point(0, 0)
        Me.GcTableLayoutContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.GcTableLayoutContainer1.Name = "GcTableLayoutContainer1"
        Me.GcTableLayoutContainer1.Size = New System.Drawing.Size(864, 50)
        Me.GcTableLayoutContainer1.TabIndex = 93
        '
        'TableColumn1
        '
        Me.TableColumn1.Width = 11.08!
        '
        'TableColumn2
        '
        Me.TableColumn2.Width = 8.89!
        '
        'TableColumn3
        '
        Me.TableColumn3.Width = 8.89!
        '
        'TableColumn4
        '
        Me.TableColumn4.Width = 8.89!
        '
        'TableColumn5
        '
        Me.TableColumn5.Width = 8.89!
        '
        'TableColumn6
        '
        Me.TableColumn6.Width = 8.89!
        '
        'TableColumn7
        '
        Me.TableColumn7.Width = 8.89!
        '
        'TableColumn8
        '
        Me.TableColumn8.Width = 8.89!
        '
        'TableColumn9
        '
        Me.TableColumn9.Width = 8.89!
        '
        'TableColumn10
        '
        Me.TableColumn10.Width = 8.89!
        '
        'TableColumn11
        '
        Me.TableColumn11.Width = 8.89!
        '
        'TableRow1
        '
        Me.TableRow1.Height = 100.0!
        '
        'UscKanaFilter
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.GcTableLayoutContainer1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UscKanaFilter"
        Me.Size = New System.Drawing.Size(864, 50)
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcTableLayoutContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnWa As System.Windows.Forms.Button
    Friend WithEvents btnRa As System.Windows.Forms.Button
    Friend WithEvents btnYa As System.Windows.Forms.Button
    Friend WithEvents btnMa As System.Windows.Forms.Button
    Friend WithEvents btnHa As System.Windows.Forms.Button
    Friend WithEvents btnNa As System.Windows.Forms.Button
    Friend WithEvents btnTa As System.Windows.Forms.Button
    Friend WithEvents btnSa As System.Windows.Forms.Button
    Friend WithEvents btnKa As System.Windows.Forms.Button
    Friend WithEvents btnA As System.Windows.Forms.Button
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents GcTableLayoutContainer1 As Global.GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn1 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn2 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn3 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn4 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn5 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn6 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn7 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn8 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn9 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn10 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn11 As Global.GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableRow1 As Global.GrapeCity.Win.Containers.TableRow
End Class
