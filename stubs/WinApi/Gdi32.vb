' Stand-in for the gdi32.dll functions the code declares.
Public Module Gdi32

    ' Screen resolution: 96 dots per inch (LOGPIXELSX = 88, LOGPIXELSY = 90), the scale the forms were laid out at.
    Public Function GetDeviceCaps(ByVal hDC As IntPtr, ByVal nIndex As Integer) As Integer
        If nIndex = 88 Or nIndex = 90 Then Return 96
        Return 0
    End Function

    ' Screen pixels can't be copied between device contexts here: the target is left as it is.
    Public Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
        Return True
    End Function
End Module
