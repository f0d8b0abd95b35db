' Stand-in for the shell32.dll functions the code calls: the file or link is opened with Process.Start.
Public Module Shell32
    Public Const SW_SHOWNORMAL As Integer = 1

    ' Returns a value above 32 on success, 2 (file not found) when nothing could be started.
    Public Function ShellExecute(ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Try
            Process.Start(lpFile, lpParameters)
            Return 33
        Catch ex As Exception
            Return 2
        End Try
    End Function

    ' SEI is the caller's SHELLEXECUTEINFO structure: lpFile is opened, hInstApp gets the result
    ' as ShellExecute gives it and hProcess the started process id (0 when the file opened in a running program).
    Public Function ShellExecuteEx(ByRef SEI As Object) As Integer
        Try
            Dim p As Process = Process.Start(CStr(SEI.lpFile))
            SEI.hProcess = If(p Is Nothing, 0, p.Id)
            SEI.hInstApp = 33
            Return 1
        Catch ex As Exception
            SEI.hInstApp = 2
            Return 0
        End Try
    End Function
End Module
