''' <summary>
''' 画像の共通処理
''' </summary>
Public Module ImageModule

    ''' <summary>
    ''' コントロール（フォーム含む）の表示内容を画像に取り込み、指定倍率で縮小・拡大して返す。
    ''' </summary>
    ''' <param name="ctlTarget">対象コントロール（Nothing の場合は Nothing を返す）</param>
    ''' <param name="dScale">倍率（1 で等倍）</param>
    ''' <returns>取り込んだ画像</returns>
    Public Function CaptureControl(ByVal ctlTarget As Control, ByVal dScale As Decimal) As Bitmap

        If ctlTarget Is Nothing Then Return Nothing

        ' A control with zero width or height is widened to 1 pixel, because a Bitmap cannot be
        ' created with a zero size; the capture then holds a single blank pixel.
        Dim nWidth As Integer = Math.Max(1, ctlTarget.Width)
        Dim nHeight As Integer = Math.Max(1, ctlTarget.Height)

        Using bmpFull As New Bitmap(nWidth, nHeight)
            ' Only a visible form is copied from the screen; a hidden form and any other control
            ' are rendered with DrawToBitmap instead.
            If TypeOf ctlTarget Is Form AndAlso ctlTarget.Visible Then
                '-- 表示中のフォームは画面から取り込む(MonoのDrawToBitmapは子コントロールを描かない)
                Dim rctScreen As Rectangle = If(ctlTarget.Parent Is Nothing, ctlTarget.Bounds, ctlTarget.Parent.RectangleToScreen(ctlTarget.Bounds))
                '-- 画面外にはみ出した部分は取り込まない
                Dim rctCopy As Rectangle = Rectangle.Intersect(rctScreen, Screen.FromControl(ctlTarget).Bounds)
                Using grpFull As Graphics = Graphics.FromImage(bmpFull)
                    If rctCopy.Width > 0 AndAlso rctCopy.Height > 0 Then
                        ' The destination offset keeps the copied area in its place inside the
                        ' form image; for example, a form at screen X = -50 that is clipped at
                        ' screen X = 0 copies to X = 50, so the clipped part stays blank.
                        grpFull.CopyFromScreen(rctCopy.Location, New Point(rctCopy.X - rctScreen.X, rctCopy.Y - rctScreen.Y), rctCopy.Size)
                    End If
                End Using
            Else
                ctlTarget.DrawToBitmap(bmpFull, New Rectangle(0, 0, nWidth, nHeight))
            End If

            ' Each side is scaled and rounded separately, with a minimum of 1; for example, 200 ×
            ' 150 at 0.5 gives 100 × 75, and 3 × 3 at 0.1 gives 1 × 1.
            Dim nScaledWidth As Integer = Math.Max(1, CInt(Math.Round(nWidth * dScale)))
            Dim nScaledHeight As Integer = Math.Max(1, CInt(Math.Round(nHeight * dScale)))
            Dim bmpRet As New Bitmap(nScaledWidth, nScaledHeight)
            Using grpRet As Graphics = Graphics.FromImage(bmpRet)
                grpRet.InterpolationMode = InterpolationMode.HighQualityBicubic
                grpRet.DrawImage(bmpFull, 0, 0, nScaledWidth, nScaledHeight)
            End Using
            ' The full-size capture is disposed when the Using block ends, while the returned
            ' scaled bitmap belongs to the caller and must be disposed there.
            Return bmpRet
        End Using

    End Function

End Module
