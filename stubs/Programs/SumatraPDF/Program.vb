' Stand-in for SumatraPDF.exe, the PDF viewer that SyneFen starts as "SumatraPDF.exe [-plugin hwnd] "file.pdf"". It only
' opens a window showing the file it was given: its path and the text lines of the PDF. It ends when closed or killed.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Module Programme
    Sub Main(ByVal Args() As String)
        Dim Pdf As String = ""
        For I As Integer = 0 To Args.Length - 1
            If Args(I) = "-plugin" Then
                I += 1
            Else
                Pdf = Args(I).Trim(""""c)
            End If
        Next
        Dim Texte As New StringBuilder(Pdf & vbCrLf & vbCrLf)
        If File.Exists(Pdf) Then
            ' Les lignes de texte sont les chaînes "(...) Tj" des flux non compressés
            For Each M As Match In Regex.Matches(File.ReadAllText(Pdf, Encoding.GetEncoding(1252)), "\(((?:\\.|[^\\)])*)\)\s*Tj")
                Texte.AppendLine(Regex.Replace(M.Groups(1).Value, "\\(.)", "$1"))
            Next
        Else
            Texte.AppendLine("(file not found)")
        End If
        Application.EnableVisualStyles()
        Dim F As New Form With {.Text = Path.GetFileName(Pdf) & " - SumatraPDF", .Width = 700, .Height = 800}
        F.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Text = Texte.ToString, .Font = New Drawing.Font(Drawing.FontFamily.GenericMonospace, 9)})
        Application.Run(F)
    End Sub
End Module
