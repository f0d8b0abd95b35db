' Stand-in for BMP2JPG.dll (bitmap to JPEG converter): converts for real with System.Drawing.
Imports System.Drawing
Imports System.Drawing.Imaging

Public Module BMP2JPG

    ' Saves the bitmap sourcePath as a JPEG at targetPath with the given quality (0 to 100). Returns 1, or 0 when it fails.
    Public Function ConvertBMP2JPG(ByVal sourcePath As String, ByVal targetPath As String, ByVal quality As Short) As Short
        Try
            Using bmp As New Bitmap(sourcePath)
                Dim jpeg As ImageCodecInfo = Array.Find(ImageCodecInfo.GetImageEncoders(), Function(c) c.FormatID = ImageFormat.Jpeg.Guid)
                Dim params As New EncoderParameters(1)
                params.Param(0) = New EncoderParameter(Encoder.Quality, CLng(quality))
                bmp.Save(targetPath, jpeg, params)
            End Using
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Module
