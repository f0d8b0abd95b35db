' Stand-in for KillProcess.exe (profile Init folder), the maker's helper that ends a program by its file name, e.g.
' KillProcess.exe "SyneFen.exe". Under Mono a managed program runs as "mono <file>.exe", so its command line is looked at too.
Imports System.IO

Module Programme
    Sub Main(ByVal Args() As String)
        If Args.Length = 0 Then Environment.Exit(1)
        Dim Cible As String = Args(0).Trim(""""c)
        Dim Nom As String = Path.GetFileNameWithoutExtension(Cible)
        For Each P As Process In Process.GetProcesses()
            If P.Id = Process.GetCurrentProcess().Id Then Continue For
            ' A process that ends while it is looked at is skipped.
            Try
                If String.Equals(P.ProcessName, Nom, StringComparison.OrdinalIgnoreCase) OrElse LanceParMono(P.Id, Cible) Then
                    P.Kill()
                End If
            Catch
            End Try
        Next
    End Sub

    ''' <summary>True when the process is "mono ... Cible" (Linux: /proc/pid/cmdline).</summary>
    Function LanceParMono(ByVal Id As Integer, ByVal Cible As String) As Boolean
        Dim Ligne As String = "/proc/" & Id & "/cmdline"
        If Not File.Exists(Ligne) Then Return False
        Dim Arguments() As String = File.ReadAllText(Ligne).Split({ChrW(0)}, StringSplitOptions.RemoveEmptyEntries)
        If Arguments.Length < 2 OrElse Not Path.GetFileName(Arguments(0)).StartsWith("mono") Then Return False
        Return Arguments.Skip(1).Any(Function(A) String.Equals(Path.GetFileName(A.Replace("\", "/")), Cible, StringComparison.OrdinalIgnoreCase))
    End Function
End Module
