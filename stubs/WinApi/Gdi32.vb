' Stand-in for the gdi32.dll functions the code declares.
Public Module Gdi32

    ' Screen pixels can't be copied between device contexts here: the target is left as it is.
    Public Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
        Return True
    End Function
End Module
