''' <summary>
''' フォーム・コントロールの共通処理
''' </summary>
Public Module ControlModule

    ''' <summary>
    ''' フォームが存在するか（Nothing でなく破棄されていない）を返す。
    ''' </summary>
    ''' <param name="frmTarget">対象フォーム（Nothing 可）</param>
    ''' <returns>True：存在する</returns>
    Public Function IsExistForm(ByVal frmTarget As Form) As Boolean
        Return frmTarget IsNot Nothing AndAlso Not frmTarget.IsDisposed
    End Function

    ''' <summary>
    ''' フォームの幅を指定値にし、高さを縦横比を保って変える。
    ''' 中のコントロールはフォームの GcResize が追従させる。
    ''' </summary>
    ''' <param name="frmTarget">対象フォーム</param>
    ''' <param name="nWidth">変更後の幅</param>
    Public Sub ResizeFormByWidthKeepRatio(ByVal frmTarget As Form, ByVal nWidth As Integer)
        If frmTarget.Width <= 0 Then Exit Sub
        Dim nHeight As Integer = CInt(Math.Round(frmTarget.Height * nWidth / frmTarget.Width))
        frmTarget.Size = New Size(nWidth, nHeight)
    End Sub

End Module
