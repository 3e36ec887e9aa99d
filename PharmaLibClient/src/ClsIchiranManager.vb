' Builds and tracks a grid of GrapeCity labels and buttons inside a GcTableLayoutContainer. It
' keeps its own column-by-row array of the controls it placed, so they can be found again by
' position or by reference. Row numbers passed to its methods count from the first row below the
' header rows: AddControl adds the header count when placing a control in the container but stores
' it at the unshifted index. The Make functions create and style a control, and the Add functions
' make one and place it through AddControl. The lookup, clear and hide routines then read only the
' tracked array, never the container's own Controls collection.
Imports GrapeCity.Win.Containers
Imports GrapeCity.Win.Buttons

''' <summary>
''' The array's shape is fixed in the constructor from the container's ColumnCount and RowCount at
''' that moment, so rows or columns added to the container afterwards have no tracked slots.
''' </summary>
Public Class ClsIchiranManager
    ''' <summary>
    ''' The array is indexed (column, data row). Slots stay Nothing until AddControl fills them.
    ''' </summary>
    Private m_arrCtl(,) As Control
    Private m_gccTbl As GcTableLayoutContainer
    ''' <summary>
    ''' This is the number of top container rows reserved for headers. Controls in those rows are
    ''' not held in m_arrCtl.
    ''' </summary>
    Private m_nHeaderRowLen As Integer

    Private Const m_strCstFontName As String = "MS UI Gothic"
    ''' <summary>
    ''' Sizes are in points. Labels default to 10 and buttons always use 11.
    ''' </summary>
    Private Const m_dCstLblFontSize As Single = 10
    Private Const m_dCstBtnFontSize As Single = 11

    Public Sub New(gccTbl As GcTableLayoutContainer, Optional nHeaderRowLen As Integer = 1)
        m_gccTbl = gccTbl
        m_nHeaderRowLen = nHeaderRowLen
        ' With 4 columns, 11 rows and one header row this becomes ReDim m_arrCtl(3, 9), which
        ' gives 4 × 10 data slots.
        ReDim m_arrCtl(m_gccTbl.ColumnCount - 1, m_gccTbl.RowCount - nHeaderRowLen - 1)
    End Sub

    ''' <summary>
    ''' TableLayoutPanel上にコントロールを生成するサブルーチン
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <param name="nCol"></param>
    ''' <param name="nRow"></param>
    ''' <remarks></remarks>
    Public Sub AddControl(ctl As Control, nCol As Integer, nRow As Integer)
        Try
            ' The container receives row nRow + m_nHeaderRowLen, so data row 0 lands directly
            ' under the header rows.
            m_gccTbl.Controls.Add(ctl, nCol, nRow + m_nHeaderRowLen)
            ' The slot is written only after Add succeeds. If Add raises
            ' InvalidOperationException, the exception is swallowed, the control is not tracked
            ' and the slot keeps its previous value.
            m_arrCtl(nCol, nRow) = ctl
        Catch ex As InvalidOperationException
            ''nop
        End Try
    End Sub

    ''' <summary>
    ''' GcLabelコントロールを生成する関数
    ''' </summary>
    ''' <param name="strBaseName"></param>
    ''' <param name="nCol"></param>
    ''' <param name="nRow"></param>
    ''' <param name="enmAlignType"></param>
    ''' <param name="strText"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddGcLabel(strBaseName As String,
                               nCol As Integer,
                               nRow As Integer,
                               Optional enmAlignType As EnmAlignType = EnmAlignType.CenterMiddle,
                               Optional strText As String = "",
                               Optional dFontSize As Single = m_dCstLblFontSize) As GcLabel
        Dim objLbl As GcLabel = MakeGcLabel(strBaseName, enmAlignType, strText, dFontSize)

        ' The label is returned whether or not placement succeeded.
        AddControl(objLbl, nCol, nRow)

        Return objLbl

    End Function

    ''' <summary>
    ''' GcLabelコントロールを生成する関数
    ''' </summary>
    ''' <param name="strName"></param>
    ''' <param name="enmAlignType"></param>
    ''' <param name="strText"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MakeGcLabel(strName As String,
                                 Optional enmAlignType As EnmAlignType = EnmAlignType.CenterMiddle,
                                 Optional strText As String = "",
                                 Optional dFontSize As Single = m_dCstLblFontSize) As GcLabel
        Dim gclb As New GcLabel With {.Name = strName}

        With gclb
            .Text = strText
            ' The last Font argument is the GDI character set, which the button font in
            ' MakeGcButton does not pass.
            .Font = New Font(m_strCstFontName, dFontSize, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))

            ' Text that does not fit wraps at word boundaries and ends with an ellipsis after the
            ' last visible character.
            .WrapMode = GrapeCity.Win.Common.TextWrapMode.WordEllipsis
            .BackColor = Color.Transparent
            .EllipsisMode = GrapeCity.Win.Common.EllipsisMode.LastCharacterEllipsis

            .AutoShrink = False
            .Margin = New Padding(0)
            .AutoSize = True

            .Anchor = AnchorStyles.None
            .Dock = DockStyle.None

            .TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
            .TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
        End With
        With gclb
            .Dock = DockStyle.None
            .TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
            .TextVAlign = GrapeCity.Win.Common.TextVAlign.Top
            ' Only Anchor depends on enmAlignType. Text alignment inside the label stays left-top
            ' in every case, so the label's position in its cell comes from anchoring alone. The
            ' alias members of EnmAlignType share these four values, so alRight and Right take the
            ' RightMiddle branch.
            Select Case enmAlignType
                Case EnmAlignType.LeftTop
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Left
                Case EnmAlignType.LeftMiddle
                    .Anchor = AnchorStyles.Left
                Case EnmAlignType.CenterMiddle
                    .Anchor = AnchorStyles.None
                Case EnmAlignType.RightMiddle
                    .Anchor = AnchorStyles.Right
            End Select
        End With

        Return gclb

    End Function

    ''' <summary>
    ''' GcButtonコントロールを生成する関数
    ''' </summary>
    ''' <param name="strBaseName"></param>
    ''' <param name="nCol"></param>
    ''' <param name="nRow"></param>
    ''' <param name="strText"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddGcButton(strBaseName As String,
                                nCol As Integer,
                                nRow As Integer,
                                Optional strText As String = "") As GcButton
        Dim objBtn As GcButton = MakeGcButton(strBaseName, strText)

        ' Buttons follow the same make-then-place path as labels and get no alignment option: they
        ' are always anchored None.
        AddControl(objBtn, nCol, nRow)

        Return objBtn

    End Function

    ''' <summary>
    ''' GcButtonコントロールを生成する関数
    ''' </summary>
    ''' <param name="strName"></param>
    ''' <param name="strText"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function MakeGcButton(strName As String,
                                 Optional strText As String = "") As GcButton
        ' This is Public, unlike MakeGcLabel, so a caller can build a styled button without
        ' placing it in the grid.
        Dim gcb As New GcButton With {.Name = strName}

        With gcb
            .Text = strText
            .Font = New Font(m_strCstFontName, m_dCstBtnFontSize, FontStyle.Regular, GraphicsUnit.Point)
            .UseVisualStyleBackColor = True
            .DisabledForeColor = SystemColors.GrayText

            .FlatStyle = GrapeCity.Win.Common.FlatStyleEx.Standard

            ' Buttons get a 3-pixel margin on every side, while labels get 0.
            .Margin = New Padding(3)
            .AutoSize = True

            .Anchor = AnchorStyles.None
            .Dock = DockStyle.None
            .TextAlign = ContentAlignment.MiddleCenter
            .TextAppearance = New RotationTextAppearance(GrapeCity.Win.Common.TextEffect.Flat,
                                                         TextAdjustment.Far,
                                                         TextAdjustment.Near,
                                                         0)
        End With

        Return gcb

    End Function

    ''' <summary>
    ''' 一覧上のコントロールの座標を返すサブルーチン
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetCellPosition(ctl As Control) As CellPosition
        ' The scan goes row by row, then by column, and compares references with Is, so it finds
        ' the exact instance stored by AddControl. The returned position is in data-row
        ' coordinates, without header rows.
        For i As Integer = 0 To m_arrCtl.GetLength(1) - 1
            For j As Integer = 0 To m_arrCtl.GetLength(0) - 1
                If ctl Is m_arrCtl(j, i) Then
                    Return New CellPosition(j, i)
                End If
            Next
        Next
        ' A control that was never tracked, or Nothing, yields a default CellPosition.
        Return New CellPosition
    End Function

    ''' <summary>
    ''' 一覧上の指定された座標にあるコントロールを返すサブルーチン
    ''' </summary>
    ''' <param name="nCol"></param>
    ''' <param name="nRow"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetControl(nCol As Integer, nRow As Integer) As Control
        ' There is no bounds check, so the indexes must lie within the tracked array or an
        ' IndexOutOfRangeException is raised. An unfilled slot returns Nothing.
        Return m_arrCtl(nCol, nRow)
    End Function

    ''' <summary>
    ''' 一覧上のラベルテキストを全て空白にするサブルーチン
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearLabelsText(Optional nColStart As Integer = 0, Optional nColEnd As Integer = -1)
        ' -1 stands for the last column, so with 4 columns nColEnd becomes 3. The range is
        ' inclusive at both ends.
        If nColEnd = -1 Then
            nColEnd = m_arrCtl.GetLength(0) - 1
        End If

        For i As Integer = 0 To m_arrCtl.GetLength(1) - 1
            For j As Integer = nColStart To nColEnd
                Dim ctl As Control = m_arrCtl(j, i)
                ' Label and GcLabel are tested in separate branches. Empty slots fail both TypeOf
                ' tests and are skipped.
                If TypeOf ctl Is Label Then
                    CType(ctl, Label).Text = ""
                ElseIf TypeOf ctl Is GcLabel Then
                    CType(ctl, GcLabel).Text = ""
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' TableLayoutPanel上の使用されていない行のボタンを非表示にするサブルーチン
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HideButtons(Optional nColStart As Integer = 0, Optional nColEnd As Integer = -1)
        If nColEnd = -1 Then
            nColEnd = m_arrCtl.GetLength(0) - 1
        End If

        ' Every tracked data row in the column range is hidden, whatever it holds.
        For i As Integer = 0 To m_arrCtl.GetLength(1) - 1
            For j As Integer = nColStart To nColEnd
                Dim ctl As Control = m_arrCtl(j, i)
                ' Buttons are hidden, not removed, so they keep their slots and GetCellPosition
                ' still finds them. Setting Visible back to True restores them.
                If TypeOf ctl Is Button Then
                    CType(ctl, Button).Visible = False
                ElseIf TypeOf ctl Is GcButton Then
                    CType(ctl, GcButton).Visible = False
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Only the first four members are distinct values and the rest are aliases. LeftCenter,
    ''' alLeft, Left and LeftFixed all equal LeftMiddle and behave identically in MakeGcLabel.
    ''' </summary>
    Public Enum EnmAlignType
        LeftTop
        LeftMiddle
        RightMiddle
        CenterMiddle
        LeftCenter = LeftMiddle
        alCenter = CenterMiddle
        alLeft = LeftMiddle
        alRight = RightMiddle
        alTopLeft = LeftTop
        Center = CenterMiddle
        Right = RightMiddle
        Left = LeftMiddle
        LeftFixed = LeftMiddle
    End Enum

End Class
