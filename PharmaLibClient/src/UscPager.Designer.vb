<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UscPager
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(UscPager))
        Me.gccTableContainer = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn2 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn3 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn4 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn5 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow1 = New GrapeCity.Win.Containers.TableRow()
        Me.gccLblPage = New GrapeCity.Win.Buttons.GcLabel()
        Me.btnPrevPage = New System.Windows.Forms.Button()
        Me.btnLastPage = New System.Windows.Forms.Button()
        Me.btnNextPage = New System.Windows.Forms.Button()
        Me.btnFirstPage = New System.Windows.Forms.Button()
        CType(Me.gccTableContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTableContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccTableContainer
        '
        Me.gccTableContainer.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn1, Me.TableColumn2, Me.TableColumn3, Me.TableColumn4, Me.TableColumn5})
        Me.gccTableContainer.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow1})
        Me.gccTableContainer.Controls.Add(Me.gccLblPage, 2, 0)
        Me.gccTableContainer.Controls.Add(Me.btnPrevPage, 1, 0)
        Me.gccTableContainer.Controls.Add(Me.btnLastPage, 4, 0)
        Me.gccTableContainer.Controls.Add(Me.btnNextPage, 3, 0)
        Me.gccTableContainer.Controls.Add(Me.btnFirstPage, 0, 0)
        Me.gccTableContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTableContainer.Location = New System.Drawing.Point(0, 0)
        Me.gccTableContainer.Name = "gccTableContainer"
        Me.gccTableContainer.Size = New System.Drawing.Size(500, 40)
        Me.gccTableContainer.TabIndex = 0
        '
        'TableColumn1
        '
        Me.TableColumn1.Width = 20.0!
        '
        'TableColumn2
        '
        Me.TableColumn2.Width = 20.0!
        '
        'TableColumn3
        '
        Me.TableColumn3.Width = 20.0!
        '
        'TableColumn4
        '
        Me.TableColumn4.Width = 20.0!
        '
        'TableColumn5
        '
        Me.TableColumn5.Width = 20.0!
        '
        'TableRow1
        '
        Me.TableRow1.Height = 100.0!
        '
        'gccLblPage
        '
        Me.gccLblPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblPage.AutoSize = True
        Me.gccLblPage.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblPage.Location = New System.Drawing.Point(211, 7)
        Me.gccLblPage.Name = "gccLblPage"
        Me.gccLblPage.Size = New System.Drawing.Size(77, 26)
        Me.gccLblPage.TabIndex = 1019
        Me.gccLblPage.Text = "99 / 99"
        Me.gccLblPage.TextHAlign = GrapeCity.Win.Common.TextHAlign.Center
        Me.gccLblPage.TextVAlign = GrapeCity.Win.Common.TextVAlign.Near
        '
        'btnPrevPage
        '
        Me.btnPrevPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPrevPage.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrevPage.Image = CType(resources.GetObject("btnPrevPage.Image"), System.Drawing.Image)
        Me.btnPrevPage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrevPage.Location = New System.Drawing.Point(110, 2)
        Me.btnPrevPage.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrevPage.Name = "btnPrevPage"
        Me.btnPrevPage.Size = New System.Drawing.Size(80, 36)
        Me.btnPrevPage.TabIndex = 1016
        Me.btnPrevPage.Text = "前頁"
        Me.btnPrevPage.UseVisualStyleBackColor = True
        '
        'btnLastPage
        '
        Me.btnLastPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnLastPage.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLastPage.Image = CType(resources.GetObject("btnLastPage.Image"), System.Drawing.Image)
        Me.btnLastPage.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLastPage.Location = New System.Drawing.Point(408, 2)
        Me.btnLastPage.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLastPage.Name = "btnLastPage"
        Me.btnLastPage.Size = New System.Drawing.Size(80, 36)
        Me.btnLastPage.TabIndex = 1018
        Me.btnLastPage.Text = "最終"
        Me.btnLastPage.UseVisualStyleBackColor = True
        '
        'btnNextPage
        '
        Me.btnNextPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNextPage.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNextPage.Image = CType(resources.GetObject("btnNextPage.Image"), System.Drawing.Image)
        Me.btnNextPage.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNextPage.Location = New System.Drawing.Point(309, 2)
        Me.btnNextPage.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNextPage.Name = "btnNextPage"
        Me.btnNextPage.Size = New System.Drawing.Size(80, 36)
        Me.btnNextPage.TabIndex = 1017
        Me.btnNextPage.Text = "次頁"
        Me.btnNextPage.UseVisualStyleBackColor = True
        '
        'btnFirstPage
        '
        Me.btnFirstPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFirstPage.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFirstPage.Image = CType(resources.GetObject("btnFirstPage.Image"), System.Drawing.Image)
        Me.btnFirstPage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFirstPage.Location = New System.Drawing.Point(11, 2)
        Me.btnFirstPage.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFirstPage.Name = "btnFirstPage"
        Me.btnFirstPage.Size = New System.Drawing.Size(80, 36)
        Me.btnFirstPage.TabIndex = 1015
        Me.btnFirstPage.Text = "先頭"
        Me.btnFirstPage.UseVisualStyleBackColor = True
        '
        'UscPager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gccTableContainer)
        Me.Name = "UscPager"
        Me.Size = New System.Drawing.Size(500, 40)
        CType(Me.gccTableContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTableContainer.ResumeLayout(False)
        Me.gccTableContainer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gccTableContainer As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn2 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableRow1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents TableColumn3 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn4 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn5 As GrapeCity.Win.Containers.TableColumn
    Public WithEvents btnFirstPage As System.Windows.Forms.Button
    Public WithEvents btnPrevPage As System.Windows.Forms.Button
    Public WithEvents btnLastPage As System.Windows.Forms.Button
    Public WithEvents btnNextPage As System.Windows.Forms.Button
    Friend WithEvents gccLblPage As GrapeCity.Win.Buttons.GcLabel
End Class
