Option Strict Off
Option Explicit On

Imports System.IO

Partial Module Text

    ''' <summary>
    ''' Appends one record of the first n values to the file, comma-separated with strings in
    ''' quotes, so that VB Input() reads it back value by value (as lire_entrees does). An empty
    ''' value (Nothing, such as an empty grid cell) is written as an empty string. False when the
    ''' file cannot be written.
    ''' </summary>
    Public Function Write_in(ByVal path As String, ByVal values As Object(), ByVal n As Integer) As Boolean
        Dim f As Integer
        Try
            ReDim Preserve values(n - 1)
            For i As Integer = 0 To n - 1
                If values(i) Is Nothing Then values(i) = ""
            Next
            f = FreeFile()
            FileOpen(f, path, OpenMode.Append)
            WriteLine(f, values)
            FileClose(f)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when both files exist and hold the same bytes.
    ''' </summary>
    Public Function FileCompare(ByVal file1 As String, ByVal file2 As String) As Boolean
        If Not File.Exists(file1) Or Not File.Exists(file2) Then Return False
        Dim b1() As Byte = File.ReadAllBytes(file1)
        Dim b2() As Byte = File.ReadAllBytes(file2)
        If b1.Length <> b2.Length Then Return False
        For i As Integer = 0 To b1.Length - 1
            If b1(i) <> b2(i) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' main.exe writes its reports in the ANSI code page, while the readers (StreamReader,
    ''' File.OpenText) decode UTF-8, so accented labels such as "Calculs réalisés:" or "T(°C)"
    ''' would not match. The three reports are rewritten in UTF-8; a file already marked UTF-8 is
    ''' left as it is.
    ''' </summary>
    Public Sub changeto_unicode()
        For Each nom As String In New String() {"Donnees_et_Resultats_detail.txt", "Note_Calc.txt", "Resultats_Simple.txt"}
            Dim fichier As String = PATHTEMP & "\Donnees_Resultats\" & nom
            If File.Exists(fichier) Then
                Dim b() As Byte = File.ReadAllBytes(fichier)
                If Not (b.Length >= 3 AndAlso b(0) = &HEF AndAlso b(1) = &HBB AndAlso b(2) = &HBF) Then
                    File.WriteAllText(fichier, System.Text.Encoding.Default.GetString(b), System.Text.Encoding.UTF8)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Thickness of the new glass: the initial glass e1, less the part taken away e2, plus the new
    ''' support e4 (thicknesses given as text, "4", "0,76"...). Text that is not a number counts
    ''' as 0.
    ''' </summary>
    Public Function checkEpsilon(ByVal e1 As String, ByVal e2 As String, ByVal e4 As String) As String
        Dim total As Double = Val(getNum(e1 & "")) - Val(getNum(e2 & "")) + Val(getNum(e4 & ""))
        Return getNum(CStr(total))
    End Function

End Module
