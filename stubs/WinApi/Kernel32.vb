' Stand-in for the kernel32.dll functions the code declares: the INI file functions (real reading and writing, text in Encoding.Default with no BOM, CRLF lines) and the process functions.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text

Public Module Kernel32

    ' Reads the value of key in [section]; a missing file, section or key gives the default.
    ' Section and key match without regard to case, the value loses its surrounding blanks and
    ' quotes, at most nSize - 1 characters are copied into lpReturnedString and their count is
    ' returned. lpReturnedString is ByRef: the Declare's ByVal String was copied back the same way.
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = ReadIni(lpFileName)
        Dim value As String = Nothing
        Dim s As Integer = FindSection(lines, lpApplicationName)
        If s >= 0 Then
            Dim k As Integer = FindKey(lines, s, lpKeyName, 0)
            If k >= 0 Then
                value = lines(k).Substring(lines(k).IndexOf("=") + 1).Trim()
                If value.Length >= 2 AndAlso (value(0) = """"c Or value(0) = "'"c) AndAlso value(value.Length - 1) = value(0) Then value = value.Substring(1, value.Length - 2)
            End If
        End If
        If value Is Nothing Then value = If(lpDefault, "").TrimEnd(" "c)
        If value.Length > nSize - 1 Then value = value.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString = value
        Return value.Length
    End Function

    ' Writes key=value in [section], creating the file and the section when missing.
    ' A Nothing value deletes the key, a Nothing key deletes the section. Returns 0 on failure.
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = ReadIni(lpFileName)
        Dim s As Integer = FindSection(lines, lpApplicationName)
        Dim last As Integer
        If s < 0 Then
            If lpKeyName Is Nothing Or lpString Is Nothing Then Return 1
            lines.Add("[" & lpApplicationName & "]")
            s = lines.Count - 1
        End If
        Dim k As Integer = FindKey(lines, s, If(lpKeyName, ""), last)
        If lpKeyName Is Nothing Then
            lines.RemoveRange(s, last - s + 1)
        ElseIf lpString Is Nothing Then
            If k >= 0 Then lines.RemoveAt(k)
        ElseIf k >= 0 Then
            lines(k) = lpKeyName & "=" & lpString
        Else
            lines.Insert(last + 1, lpKeyName & "=" & lpString)
        End If
        Try
            File.WriteAllBytes(lpFileName, Encoding.Default.GetBytes(String.Join(vbCrLf, lines) & vbCrLf))
        Catch ex As IOException
            Return 0
        Catch ex As UnauthorizedAccessException
            Return 0
        End Try
        Return 1
    End Function

    Private Function ReadIni(ByVal fileName As String) As List(Of String)
        If File.Exists(fileName) Then Return New List(Of String)(File.ReadAllLines(fileName, Encoding.Default))
        Return New List(Of String)
    End Function

    ' Line index of [section], or -1.
    Private Function FindSection(ByVal lines As List(Of String), ByVal section As String) As Integer
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.IndexOf("]") > 0 AndAlso String.Equals(t.Substring(1, t.IndexOf("]") - 1).Trim(), section.Trim(), StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ' Line index of key in the section that starts at line s, or -1; last gets the section's last non-blank line.
    Private Function FindKey(ByVal lines As List(Of String), ByVal s As Integer, ByVal key As String, ByRef last As Integer) As Integer
        last = s
        For i As Integer = s + 1 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") Then Exit For
            If t <> "" Then last = i
            If t.IndexOf("=") >= 0 AndAlso String.Equals(t.Substring(0, t.IndexOf("=")).Trim(), key.Trim(), StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ' The process "handles" given out by ShellExecuteEx are process ids.
    Public Function TerminateProcess(ByVal hProcess As Integer, ByVal uExitCode As Integer) As Integer
        Try
            Process.GetProcessById(hProcess).Kill()
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function CloseHandle(ByVal hObject As Integer) As Integer
        Return 1
    End Function

    Public Sub Sleep(ByVal dwMilliseconds As Integer)
        Threading.Thread.Sleep(dwMilliseconds)
    End Sub
End Module
