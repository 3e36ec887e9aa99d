<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UscRiyousyaInfo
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
        Dim Border1 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border2 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border3 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border4 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border5 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border6 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border7 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border8 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border9 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Me.lblGender = New System.Windows.Forms.Label()
        Me.lblGenderT = New System.Windows.Forms.Label()
        Me.pctFace = New System.Windows.Forms.PictureBox()
        Me.lblBirthDate = New System.Windows.Forms.Label()
        Me.lblNyukyosyaNm = New System.Windows.Forms.Label()
        Me.GcTableLayoutContainer1 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn2 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn4 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow1 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow3 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow2 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow4 = New GrapeCity.Win.Containers.TableRow()
        Me.lblKyositsuT = New System.Windows.Forms.Label()
        Me.lblKyositsu = New System.Windows.Forms.Label()
        Me.lblNyukyosyaNmT = New System.Windows.Forms.Label()
        Me.lblBirthDateT = New System.Windows.Forms.Label()
        CType(Me.pctFace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcTableLayoutContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblGender
        '
        Me.lblGender.AutoSize = True
        Me.lblGender.BackColor = System.Drawing.Color.LightYellow
        Me.lblGender.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGender.Location = New System.Drawing.Point(155, 71)
        Me.lblGender.Name = "lblGender"
        Me.lblGender.Size = New System.Drawing.Size(24, 16)
        Me.lblGender.TabIndex = 1344
        Me.lblGender.Text = "男"
        Me.lblGender.Visible = False
        '
        'lblGenderT
        '
        Me.lblGenderT.AutoSize = True
        Me.lblGenderT.BackColor = System.Drawing.Color.LightYellow
        Me.lblGenderT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGenderT.Location = New System.Drawing.Point(72, 71)
        Me.lblGenderT.Name = "lblGenderT"
        Me.lblGenderT.Size = New System.Drawing.Size(40, 16)
        Me.lblGenderT.TabIndex = 1343
        Me.lblGenderT.Text = "性別"
        Me.lblGenderT.Visible = False
        '
        'pctFace
        '
        Me.pctFace.Location = New System.Drawing.Point(5, 4)
        Me.pctFace.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pctFace.Name = "pctFace"
        Me.pctFace.Size = New System.Drawing.Size(60, 80)
        Me.pctFace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pctFace.TabIndex = 1340
        Me.pctFace.TabStop = False
        Me.pctFace.Visible = False
        '
        'lblBirthDate
        '
        Me.lblBirthDate.AutoSize = True
        Me.lblBirthDate.BackColor = System.Drawing.Color.LightYellow
        Me.lblBirthDate.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBirthDate.Location = New System.Drawing.Point(155, 54)
        Me.lblBirthDate.Name = "lblBirthDate"
        Me.lblBirthDate.Size = New System.Drawing.Size(0, 16)
        Me.lblBirthDate.TabIndex = 1339
        '
        'lblNyukyosyaNm
        '
        Me.lblNyukyosyaNm.AutoSize = True
        Me.lblNyukyosyaNm.BackColor = System.Drawing.Color.LightYellow
        Me.lblNyukyosyaNm.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNm.Location = New System.Drawing.Point(155, 19)
        Me.lblNyukyosyaNm.Name = "lblNyukyosyaNm"
        Me.lblNyukyosyaNm.Size = New System.Drawing.Size(93, 16)
        Me.lblNyukyosyaNm.TabIndex = 1337
        Me.lblNyukyosyaNm.Text = "佐藤 一郎"
        Me.lblNyukyosyaNm.Visible = False
        '
        'GcTableLayoutContainer1
        '
        Border1.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border1.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border1.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border1.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border2.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border2.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border2.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border2.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border3.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border3.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border3.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border3.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border4.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border4.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border4.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border4.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border5.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border5.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border5.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border5.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border6.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border6.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border6.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border6.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border7.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border7.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border7.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border7.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border8.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border8.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border8.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border8.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border9.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border9.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Border9.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Double, System.Drawing.Color.Black)
        Border9.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Single, System.Drawing.Color.Black)
        Me.GcTableLayoutContainer1.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn1, Me.TableColumn2, Me.TableColumn4})
        Me.GcTableLayoutContainer1.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow1, Me.TableRow3, Me.TableRow2, Me.TableRow4})
        Me.GcTableLayoutContainer1.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), 1, 4, System.Drawing.Color.Empty, Border1, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), System.Drawing.Color.Empty, Border2, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 1), System.Drawing.Color.Empty, Border3, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 2), System.Drawing.Color.Empty, Border4, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 3), System.Drawing.Color.Empty, Border5, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 0), System.Drawing.Color.Empty, Border6, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 1), System.Drawing.Color.Empty, Border7, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 2), System.Drawing.Color.Empty, Border8, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 3), System.Drawing.Color.Empty, Border9, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.GcTableLayoutContainer1.Controls.Add(Me.pctFace, 0, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblKyositsuT, 1, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblNyukyosyaNm, 2, 1)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblKyositsu, 2, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblNyukyosyaNmT, 1, 1)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblGenderT, 1, 3)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblBirthDateT, 1, 2)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblBirthDate, 2, 2)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblGender, 2, 3)
        Me.GcTableLayoutContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcTableLayoutContainer1.Location = New System.Drawing.Point(0, 0)
        Me.GcTableLayoutContainer1.Name = "GcTableLayoutContainer1"
        Me.GcTableLayoutContainer1.Size = New System.Drawing.Size(377, 90)
        Me.GcTableLayoutContainer1.TabIndex = 1345
        Me.GcTableLayoutContainer1.Visible = False
        '
        'TableColumn1
        '
        Me.TableColumn1.Width = 18.0!
        '
        'TableColumn2
        '
        Me.TableColumn2.Width = 22.5!
        '
        'TableColumn4
        '
        Me.TableColumn4.Width = 60.0!
        '
        'TableRow1
        '
        Me.TableRow1.Height = 18.0!
        '
        'TableRow3
        '
        Me.TableRow3.Height = 36.0!
        '
        'TableRow2
        '
        Me.TableRow2.Height = 18.0!
        '
        'TableRow4
        '
        Me.TableRow4.Height = 18.0!
        '
        'lblKyositsuT
        '
        Me.lblKyositsuT.AutoSize = True
        Me.lblKyositsuT.BackColor = System.Drawing.Color.LightYellow
        Me.lblKyositsuT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyositsuT.Location = New System.Drawing.Point(72, 2)
        Me.lblKyositsuT.Name = "lblKyositsuT"
        Me.lblKyositsuT.Size = New System.Drawing.Size(56, 16)
        Me.lblKyositsuT.TabIndex = 1348
        Me.lblKyositsuT.Text = "居室名"
        Me.lblKyositsuT.Visible = False
        '
        'lblKyositsu
        '
        Me.lblKyositsu.AutoSize = True
        Me.lblKyositsu.BackColor = System.Drawing.Color.LightYellow
        Me.lblKyositsu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyositsu.Location = New System.Drawing.Point(155, 2)
        Me.lblKyositsu.Name = "lblKyositsu"
        Me.lblKyositsu.Size = New System.Drawing.Size(56, 16)
        Me.lblKyositsu.TabIndex = 1349
        Me.lblKyositsu.Text = "居室名"
        Me.lblKyositsu.Visible = False
        '
        'lblNyukyosyaNmT
        '
        Me.lblNyukyosyaNmT.AutoSize = True
        Me.lblNyukyosyaNmT.BackColor = System.Drawing.Color.LightYellow
        Me.lblNyukyosyaNmT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNmT.Location = New System.Drawing.Point(72, 19)
        Me.lblNyukyosyaNmT.Name = "lblNyukyosyaNmT"
        Me.lblNyukyosyaNmT.Size = New System.Drawing.Size(72, 16)
        Me.lblNyukyosyaNmT.TabIndex = 1336
        Me.lblNyukyosyaNmT.Text = "入居者名"
        Me.lblNyukyosyaNmT.Visible = False
        '
        'lblBirthDateT
        '
        Me.lblBirthDateT.AutoSize = True
        Me.lblBirthDateT.BackColor = System.Drawing.Color.LightYellow
        Me.lblBirthDateT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBirthDateT.Location = New System.Drawing.Point(72, 54)
        Me.lblBirthDateT.Name = "lblBirthDateT"
        Me.lblBirthDateT.Size = New System.Drawing.Size(72, 16)
        Me.lblBirthDateT.TabIndex = 1346
        Me.lblBirthDateT.Text = "生年月日"
        Me.lblBirthDateT.Visible = False
        '
        'UscRiyousyaInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.Controls.Add(Me.GcTableLayoutContainer1)
        Me.Name = "UscRiyousyaInfo"
        Me.Size = New System.Drawing.Size(377, 90)
        CType(Me.pctFace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcTableLayoutContainer1.ResumeLayout(False)
        Me.GcTableLayoutContainer1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblGender As System.Windows.Forms.Label
    Friend WithEvents lblGenderT As System.Windows.Forms.Label
    Friend WithEvents pctFace As System.Windows.Forms.PictureBox
    Friend WithEvents lblBirthDate As System.Windows.Forms.Label
    Friend WithEvents lblNyukyosyaNm As System.Windows.Forms.Label
    Friend WithEvents GcTableLayoutContainer1 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn2 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn4 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents lblBirthDateT As System.Windows.Forms.Label
    Friend WithEvents lblKyositsuT As System.Windows.Forms.Label
    Friend WithEvents lblKyositsu As System.Windows.Forms.Label
    Friend WithEvents TableRow1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow3 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow4 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents lblNyukyosyaNmT As System.Windows.Forms.Label

End Class
