''' <summary>
''' 汎用の共通処理
''' </summary>
Public Module UtilityFunctions

    ''' <summary>
    ''' 画像を指定サイズに変えた新しい画像を返す。画像がない場合は Nothing。
    ''' </summary>
    ''' <param name="imgSource">元画像</param>
    ''' <param name="nWidth">幅</param>
    ''' <param name="nHeight">高さ</param>
    ''' <returns>サイズを変えた画像</returns>
    Public Function ResizePicture(ByVal imgSource As Image, ByVal nWidth As Integer, ByVal nHeight As Integer) As Image
        If imgSource Is Nothing Then Return Nothing
        ' The image is stretched to exactly the given size with no aspect ratio kept, so 400 × 200
        ' resized to 100 × 100 is squashed horizontally. A zero width or height makes the Bitmap
        ' constructor throw.
        Dim bmpRet As New Bitmap(nWidth, nHeight)
        Using grpRet As Graphics = Graphics.FromImage(bmpRet)
            grpRet.InterpolationMode = InterpolationMode.HighQualityBicubic
            grpRet.DrawImage(imgSource, 0, 0, nWidth, nHeight)
        End Using
        ' The source image is not disposed here; the caller owns both images.
        Return bmpRet
    End Function

End Module
