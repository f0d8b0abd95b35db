' Stand-in for the user32.dll functions the code declares, working on the program's own WinForms windows.
Imports System.Windows.Forms

Public Module User32

    ' Calls lpEnumFunc(hWnd, lParam) for each child window, children's children included, until it returns 0.
    Public Function EnumChildWindows(ByVal hWndParent As IntPtr, ByVal lpEnumFunc As [Delegate], ByVal lParam As Integer) As Integer
        For Each c As Control In Control.FromHandle(hWndParent).Controls
            If lpEnumFunc.DynamicInvoke(c.Handle.ToInt32(), lParam) = 0 Then Return 0
            If EnumChildWindows(c.Handle, lpEnumFunc, lParam) = 0 Then Return 0
        Next
        Return 1
    End Function

    Public Function GetWindowTextLength(ByVal hWnd As Integer) As Integer
        Return Control.FromHandle(New IntPtr(hWnd)).Text.Length
    End Function

    ' Copies at most nMaxCount - 1 characters of the window text and returns their count.
    Public Function GetWindowText(ByVal hWnd As Integer, ByRef lpString As String, ByVal nMaxCount As Integer) As Integer
        lpString = Left(Control.FromHandle(New IntPtr(hWnd)).Text, Math.Max(nMaxCount - 1, 0))
        Return lpString.Length
    End Function

    ' The class name of a WinForms window is its control type name here.
    Public Function GetClassName(ByVal hWnd As Integer, ByRef lpClassName As String, ByVal nMaxCount As Integer) As Integer
        lpClassName = Left(Control.FromHandle(New IntPtr(hWnd)).GetType().Name, Math.Max(nMaxCount - 1, 0))
        Return lpClassName.Length
    End Function

    Public Function MoveWindow(ByVal hWnd As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal bRepaint As Integer) As Integer
        Control.FromHandle(New IntPtr(hWnd)).SetBounds(x, y, nWidth, nHeight)
        Return 1
    End Function

    ' Only the z-order part the code uses: hWndInsertAfter -1 (HWND_TOPMOST) puts the form on top, -2 (HWND_NOTOPMOST) takes it off.
    Public Sub SetWindowPos(ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer)
        Dim f As Form = TryCast(Control.FromHandle(New IntPtr(hWnd)), Form)
        If f IsNot Nothing And (hWndInsertAfter = -1 Or hWndInsertAfter = -2) Then f.TopMost = (hWndInsertAfter = -1)
    End Sub
End Module
