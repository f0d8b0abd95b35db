Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Module MdlScreenshotCapture
    Private Const SRCCOPY As Int32 = &HCC0020
    Private m_PrintBitmap As Bitmap

    ' This gives the API access to call up the BitBlt function.

    ''' <summary>
    ''' to capture screen to picture from given Form
    ''' </summary>
    Public Function GetFormImage(ByVal frm As Form) As Bitmap
        ' make the drawing surface the size of the window
        Dim hWindowDC As IntPtr
        Dim hBmpDC As IntPtr

        Dim gReal As Graphics = frm.CreateGraphics
        ' ClientSize leaves out the border and title bar, so only the client area is captured.
        Dim nWidth As Int32 = frm.ClientSize.Width
        Dim nHeight As Int32 = frm.ClientSize.Height
        ' The bitmap takes its resolution from the window's Graphics. A zero width or height, as
        ' on a minimized form, makes this constructor throw.
        Dim bmpImage As New Bitmap(nWidth, nHeight, gReal)
        Dim gBmp As Graphics = Graphics.FromImage(bmpImage)

        ' copy from window dc to image dc
        hBmpDC = gBmp.GetHdc
        ' While an HDC is held, its Graphics cannot be drawn on, so both handles are released
        ' straight after the copy.
        hWindowDC = gReal.GetHdc

        ' BitBlt copies what the window currently shows on screen, not a fresh repaint.
        BitBlt(hBmpDC, 0, 0, nWidth, nHeight, hWindowDC, 0, 0, SRCCOPY)
        gReal.ReleaseHdc(hWindowDC)
        gBmp.ReleaseHdc(hBmpDC)
        gBmp.Dispose()
        gReal.Dispose()
        'return the image for the screen
        Return bmpImage
    End Function

    ''' <summary>
    ''' To capture screen to picture from given Control
    ''' </summary>
    Public Function GetControlImage(ByVal control As DevComponents.DotNetBar.Controls.GroupPanel) As Bitmap
        ' make the drawing surface the size of the window
        Dim hWindowDC As IntPtr
        Dim hBmpDC As IntPtr

        Dim gReal As Graphics = control.CreateGraphics
        Dim nWidth As Int32 = control.Width
        Dim nHeight As Int32 = control.Height
        Dim bmpImage As New Bitmap(nWidth, nHeight, gReal)
        Dim gBmp As Graphics = Graphics.FromImage(bmpImage)

        ' copy from window dc to image dc
        hBmpDC = gBmp.GetHdc
        hWindowDC = gReal.GetHdc

        BitBlt(hBmpDC, 0, 0, nWidth, nHeight, hWindowDC, 0, 0, SRCCOPY)
        gReal.ReleaseHdc(hWindowDC)
        gBmp.ReleaseHdc(hBmpDC)
        gBmp.Dispose()
        gReal.Dispose()
        'return the image for the screen
        Return bmpImage
    End Function

    ''' <summary>
    ''' To capture screen to picture from given Control
    ''' </summary>
    Public Function GetControlImage(ByVal control As DevComponents.DotNetBar.Controls.GroupPanel,
                                    ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As Bitmap
        ' make the drawing surface the size of the window
        Dim hWindowDC As IntPtr
        Dim hBmpDC As IntPtr

        Dim gReal As Graphics = control.CreateGraphics
        Dim origWidth As Int32 = control.Width
        Dim origHeight As Int32 = control.Height
        Dim bmpImage As New Bitmap(origWidth, origHeight, gReal)
        Dim gBmp As Graphics = Graphics.FromImage(bmpImage)

        ' copy from window dc to image dc
        hBmpDC = gBmp.GetHdc
        hWindowDC = gReal.GetHdc

        ' Only the requested region is copied, at the same offset in the bitmap as on the panel;
        ' the rest of the full-size bitmap stays blank and is cut away by CropImage.
        BitBlt(hBmpDC, nXDest, nYDest, nWidth, nHeight, hWindowDC, nXDest, nYDest, SRCCOPY)
        gReal.ReleaseHdc(hWindowDC)
        gBmp.ReleaseHdc(hBmpDC)
        gBmp.Dispose()
        gReal.Dispose()
        Dim cropped As Bitmap = CropImage(bmpImage, nXDest, nYDest, nWidth, nHeight)
        bmpImage.Dispose()
        'return the image for the screen
        Return cropped
    End Function

    ''' <summary>
    ''' to save Screenshot to picture file from given Form
    ''' </summary>
    Public Sub SaveFormImage(ByVal frm As Form, ByVal file_name As String,
        Optional ByVal image_format As ImageFormat = Nothing)
        ' m_PrintBitmap keeps the last capture and is replaced on every save.
        If m_PrintBitmap IsNot Nothing Then m_PrintBitmap.Dispose()
        m_PrintBitmap = GetFormImage(frm)
        ' The format does not follow the file name's extension.
        If image_format Is Nothing Then image_format = System.Drawing.Imaging.ImageFormat.Bmp
        m_PrintBitmap.Save(file_name, image_format)
    End Sub

    ''' <summary>
    ''' save control image to Path
    ''' </summary>
    Public Sub SaveControlImage(ByVal control As DevComponents.DotNetBar.Controls.GroupPanel, ByVal file_name As String,
        Optional ByVal image_format As ImageFormat = Nothing)
        If m_PrintBitmap IsNot Nothing Then m_PrintBitmap.Dispose()
        m_PrintBitmap = GetControlImage(control)
        If image_format Is Nothing Then image_format = System.Drawing.Imaging.ImageFormat.Bmp
        m_PrintBitmap.Save(file_name, image_format)
    End Sub

    ''' <summary>
    ''' save control image to Path
    ''' </summary>
    Public Sub SaveControlImage(ByVal control As DevComponents.DotNetBar.Controls.GroupPanel,
                                ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer,
                                ByVal file_name As String,
        Optional ByVal image_format As ImageFormat = Nothing)
        If m_PrintBitmap IsNot Nothing Then m_PrintBitmap.Dispose()
        m_PrintBitmap = GetControlImage(control, nXDest, nYDest, nWidth, nHeight)
        If image_format Is Nothing Then image_format = System.Drawing.Imaging.ImageFormat.Bmp
        m_PrintBitmap.Save(file_name, image_format)
    End Sub

    ''' <summary>
    ''' to Load picture to Byte array
    ''' </summary>
    Public Function SavePic(ByVal fsource As String) As Byte()
        Dim pic As Byte() = Nothing

        ' A missing file gives Nothing, not an empty array.
        If Not System.IO.File.Exists(fsource) Then
            Return pic
        End If

        Dim image As Drawing.Image = Drawing.Image.FromFile(fsource)
        Dim mstream1 As New System.IO.MemoryStream
        ' RawFormat re-encodes the image in the same format as the source file.
        image.Save(mstream1, image.RawFormat)
        pic = mstream1.ToArray
        mstream1.Close()
        ' Image.FromFile keeps the file locked until the image is disposed.
        image.Dispose()

        Return pic
    End Function

    Public Function CropImage(ByRef image As Bitmap, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As System.Drawing.Bitmap
        Dim cropRect As New Rectangle(nXDest, nYDest, nWidth, nHeight)
        ' The crop is drawn at the target's origin. For example, x=10, y=20, w=100, h=50 gives a
        ' 100x50 bitmap of source pixels 10..109 by 20..69.
        Dim src = New Rectangle(0, 0, cropRect.Width, cropRect.Height)

        ' Any part of the crop rectangle outside the source image stays transparent in the result.
        Dim target As New Bitmap(cropRect.Width, cropRect.Height)

        Using graphics = Drawing.Graphics.FromImage(target)
            graphics.DrawImage(image, src, cropRect, GraphicsUnit.Pixel)

        End Using
        Return target
    End Function

End Module
