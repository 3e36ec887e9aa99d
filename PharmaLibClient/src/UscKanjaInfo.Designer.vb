<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UscKanjaInfo
    Inherits System.Windows.Forms.UserControl

    'UserControl は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim Border31 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border29 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border28 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border30 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border32 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border33 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border26 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border27 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border25 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Me.lblGender = New System.Windows.Forms.Label()
        Me.lblGenderT = New System.Windows.Forms.Label()
        Me.lblBirthDate = New System.Windows.Forms.Label()
        Me.lblNyukyosyaNm = New System.Windows.Forms.Label()
        Me.lblNyukyosyaNmT = New System.Windows.Forms.Label()
        Me.GcTableLayoutContainer1 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn2 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn4 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow4 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow1 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow2 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow3 = New GrapeCity.Win.Containers.TableRow()
        Me.pctFace = New System.Windows.Forms.PictureBox()
        Me.lblShisetsuNm = New System.Windows.Forms.Label()
        Me.lblKyositsuT = New System.Windows.Forms.Label()
        Me.lblBirthDateT = New System.Windows.Forms.Label()
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcTableLayoutContainer1.SuspendLayout()
        CType(Me.pctFace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblGender
        '
        Me.lblGender.AutoSize = True
        Me.lblGender.BackColor = System.Drawing.Color.Bisque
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
        Me.lblGenderT.BackColor = System.Drawing.Color.Bisque
        Me.lblGenderT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGenderT.Location = New System.Drawing.Point(72, 71)
        Me.lblGenderT.Name = "lblGenderT"
        Me.lblGenderT.Size = New System.Drawing.Size(40, 16)
        Me.lblGenderT.TabIndex = 1343
        Me.lblGenderT.Text = "性別"
        Me.lblGenderT.Visible = False
        '
        'lblBirthDate
        '
        Me.lblBirthDate.AutoSize = True
        Me.lblBirthDate.BackColor = System.Drawing.Color.Bisque
        Me.lblBirthDate.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBirthDate.Location = New System.Drawing.Point(155, 54)
        Me.lblBirthDate.Name = "lblBirthDate"
        Me.lblBirthDate.Size = New System.Drawing.Size(0, 16)
        Me.lblBirthDate.TabIndex = 1339
        '
        'lblNyukyosyaNm
        '
        Me.lblNyukyosyaNm.AutoSize = True
        Me.lblNyukyosyaNm.BackColor = System.Drawing.Color.Bisque
        Me.lblNyukyosyaNm.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNm.Location = New System.Drawing.Point(155, 19)
        Me.lblNyukyosyaNm.Name = "lblNyukyosyaNm"
        Me.lblNyukyosyaNm.Size = New System.Drawing.Size(93, 16)
        Me.lblNyukyosyaNm.TabIndex = 1337
        Me.lblNyukyosyaNm.Text = "山田 花子"
        Me.lblNyukyosyaNm.Visible = False
        '
        'lblNyukyosyaNmT
        '
        Me.lblNyukyosyaNmT.AutoSize = True
        Me.lblNyukyosyaNmT.BackColor = System.Drawing.Color.Bisque
        Me.lblNyukyosyaNmT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNmT.Location = New System.Drawing.Point(72, 19)
        Me.lblNyukyosyaNmT.Name = "lblNyukyosyaNmT"
        Me.lblNyukyosyaNmT.Size = New System.Drawing.Size(56, 16)
        Me.lblNyukyosyaNmT.TabIndex = 1336
        Me.lblNyukyosyaNmT.Text = "患者名"
        Me.lblNyukyosyaNmT.Visible = False
        '
        'GcTableLayoutContainer1
        '
        Me.GcTableLayoutContainer1.BackColor = System.Drawing.Color.Bisque
        Border31.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border31.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border31.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border31.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border29.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border28.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border30.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border30.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border30.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border30.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border32.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border32.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border32.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border32.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border33.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border33.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border33.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border33.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border26.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border26.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border26.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border26.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border27.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border27.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border27.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border27.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border25.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border25.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border25.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.[Double], System.Drawing.Color.Black)
        Border25.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Me.GcTableLayoutContainer1.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn1, Me.TableColumn2, Me.TableColumn4})
        Me.GcTableLayoutContainer1.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow4, Me.TableRow1, Me.TableRow2, Me.TableRow3})
        Me.GcTableLayoutContainer1.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), 1, 4, System.Drawing.Color.Empty, Border31, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), System.Drawing.Color.Empty, Border29, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 1), System.Drawing.Color.Empty, Border28, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 2), System.Drawing.Color.Empty, Border30, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 3), System.Drawing.Color.Empty, Border32, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 0), System.Drawing.Color.Empty, Border33, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 1), System.Drawing.Color.Empty, Border26, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 2), System.Drawing.Color.Empty, Border27, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 3), System.Drawing.Color.Empty, Border25, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.GcTableLayoutContainer1.Controls.Add(Me.pctFace, 0, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblNyukyosyaNmT, 1, 1)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblNyukyosyaNm, 2, 1)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblShisetsuNm, 2, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblKyositsuT, 1, 0)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblGender, 2, 3)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblBirthDateT, 1, 2)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblBirthDate, 2, 2)
        Me.GcTableLayoutContainer1.Controls.Add(Me.lblGenderT, 1, 3)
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
        'TableRow4
        '
        Me.TableRow4.Height = 18.0!
        '
        'TableRow1
        '
        Me.TableRow1.Height = 36.0!
        '
        'TableRow2
        '
        Me.TableRow2.Height = 18.0!
        '
        'TableRow3
        '
        Me.TableRow3.Height = 18.0!
        '
        'pctFace
        '
        Me.pctFace.Location = New System.Drawing.Point(5, 4)
        Me.pctFace.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pctFace.Name = "pctFace"
        Me.pctFace.Size = New System.Drawing.Size(60, 80)
        Me.pctFace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pctFace.TabIndex = 1350
        Me.pctFace.TabStop = False
        Me.pctFace.Visible = False
        '
        'lblShisetsuNm
        '
        Me.lblShisetsuNm.AutoSize = True
        Me.lblShisetsuNm.BackColor = System.Drawing.Color.Bisque
        Me.lblShisetsuNm.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShisetsuNm.Location = New System.Drawing.Point(155, 2)
        Me.lblShisetsuNm.Name = "lblShisetsuNm"
        Me.lblShisetsuNm.Size = New System.Drawing.Size(56, 16)
        Me.lblShisetsuNm.TabIndex = 1349
        Me.lblShisetsuNm.Text = "施設名"
        Me.lblShisetsuNm.Visible = False
        '
        'lblKyositsuT
        '
        Me.lblKyositsuT.AutoSize = True
        Me.lblKyositsuT.BackColor = System.Drawing.Color.Bisque
        Me.lblKyositsuT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyositsuT.Location = New System.Drawing.Point(72, 2)
        Me.lblKyositsuT.Name = "lblKyositsuT"
        Me.lblKyositsuT.Size = New System.Drawing.Size(56, 16)
        Me.lblKyositsuT.TabIndex = 1348
        Me.lblKyositsuT.Text = "施設名"
        Me.lblKyositsuT.Visible = False
        '
        'lblBirthDateT
        '
        Me.lblBirthDateT.AutoSize = True
        Me.lblBirthDateT.BackColor = System.Drawing.Color.Bisque
        Me.lblBirthDateT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBirthDateT.Location = New System.Drawing.Point(72, 54)
        Me.lblBirthDateT.Name = "lblBirthDateT"
        Me.lblBirthDateT.Size = New System.Drawing.Size(72, 16)
        Me.lblBirthDateT.TabIndex = 1346
        Me.lblBirthDateT.Text = "生年月日"
        Me.lblBirthDateT.Visible = False
        '
        'UscKanjaInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.Controls.Add(Me.GcTableLayoutContainer1)
        Me.Name = "UscKanjaInfo"
        Me.Size = New System.Drawing.Size(377, 90)
        CType(Me.GcTableLayoutContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcTableLayoutContainer1.ResumeLayout(False)
        Me.GcTableLayoutContainer1.PerformLayout()
        CType(Me.pctFace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblGender As Label
    Friend WithEvents lblGenderT As Label
    Friend WithEvents lblBirthDate As Label
    Friend WithEvents lblNyukyosyaNm As Label
    Friend WithEvents lblNyukyosyaNmT As Label
    Friend WithEvents GcTableLayoutContainer1 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn2 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn4 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents lblBirthDateT As Label
    Friend WithEvents lblKyositsuT As Label
    Friend WithEvents lblShisetsuNm As Label
    Friend WithEvents TableRow1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow3 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableRow4 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents pctFace As PictureBox
End Class
