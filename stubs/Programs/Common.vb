' Shared helpers of the stand-ins for the maker's programs that SyneFen launches (main.exe, the glass
' workshop engines, Climato.exe, ...): profile folder, "Label",value records, pane combination and a
' minimal PDF writer.
Imports System.Globalization
Imports System.IO
Imports System.Text

Module Commun

    ''' <summary>The profile folder of SyneFen (PATHTEMP): %APPDATA%\SyneFen\v<version>\Profile, the latest one.</summary>
    Function Profil() As String
        Dim Racine As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SyneFen")
        Dim Trouve As String = ""
        If Directory.Exists(Racine) Then
            For Each D As String In Directory.GetDirectories(Racine)
                If Directory.Exists(Path.Combine(D, "Profile")) Then
                    If Trouve = "" OrElse Directory.GetLastWriteTime(D) > Directory.GetLastWriteTime(Trouve) Then Trouve = D
                End If
            Next
        End If
        If Trouve = "" Then Return Path.Combine(Racine, "v5.2", "Profile")
        Return Path.Combine(Trouve, "Profile")
    End Function

    Function Fichier(ParamArray Parties() As String) As String
        Return Path.Combine(Profil(), Path.Combine(Parties))
    End Function

    ''' <summary>Number written with a point (or a comma) as decimal separator; anything else gives 0.</summary>
    Function Num(ByVal S As String) As Double
        Dim V As Double
        If Double.TryParse(Trim(Replace(Replace(S, Chr(34), ""), ",", ".")), NumberStyles.Float, CultureInfo.InvariantCulture, V) Then Return V
        Return 0
    End Function

    Function Txt(ByVal V As Double) As String
        Return Math.Round(V, 2).ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Splits a line of comma-separated fields; quoted fields keep their commas and lose their quotes.</summary>
    Function Champs(ByVal Ligne As String) As String()
        Dim L As New List(Of String)
        Dim Cur As New StringBuilder
        Dim Guil As Boolean = False
        For Each C As Char In Ligne
            If C = """"c Then
                Guil = Not Guil
            ElseIf C = ","c And Not Guil Then
                L.Add(Cur.ToString.Trim) : Cur.Clear()
            Else
                Cur.Append(C)
            End If
        Next
        L.Add(Cur.ToString.Trim)
        Return L.ToArray
    End Function

    ''' <summary>All records of a file, each as its fields (field 0 is the label).</summary>
    Function Enregistrements(ByVal Chemin As String) As List(Of String())
        Dim L As New List(Of String())
        If File.Exists(Chemin) Then
            For Each Ligne As String In File.ReadAllLines(Chemin, Encoding.Default)
                If Ligne.Trim <> "" Then L.Add(Champs(Ligne))
            Next
        End If
        Return L
    End Function

    ''' <summary>Values 1..n of the first record whose label is Label, as numbers.</summary>
    Function Valeurs(ByVal Recs As List(Of String()), ByVal Label As String) As Double()
        For Each R As String() In Recs
            If R(0) = Label Then Return (From S In R.Skip(1) Select Num(S)).ToArray
        Next
        Return New Double() {}
    End Function

    Function Valeur(ByVal Recs As List(Of String()), ByVal Label As String, Optional ByVal Indice As Integer = 0) As Double
        Dim V() As Double = Valeurs(Recs, Label)
        If Indice < V.Length Then Return V(Indice)
        Return 0
    End Function

    Function Texte(ByVal Recs As List(Of String()), ByVal Label As String, Optional ByVal Indice As Integer = 1) As String
        For Each R As String() In Recs
            If R(0) = Label AndAlso Indice < R.Length Then Return R(Indice)
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Characteristics of a pane, in percent: energy Tr, Re1, Ab1, Emn1, Re2, Ab2, Emn2 then light Tr, Rl1, Al1, Rl2, Al2
    ''' (the 12 values the workshop forms write and read).
    ''' </summary>
    Function Vitre(ByVal Te As Double, ByVal Re1 As Double, ByVal Re2 As Double, ByVal Em1 As Double, ByVal Em2 As Double, ByVal Tl As Double, ByVal Rl1 As Double, ByVal Rl2 As Double) As Double()
        Return New Double() {Te, Re1, 100 - Te - Re1, Em1, Re2, 100 - Te - Re2, Em2, Tl, Rl1, 100 - Tl - Rl1, Rl2, 100 - Tl - Rl2}
    End Function

    ''' <summary>Two panes in series (a outside, b inside), with the multiple reflections between them.</summary>
    Function Combiner(ByVal A() As Double, ByVal B() As Double) As Double()
        Dim Te, Re1, Re2, Tl, Rl1, Rl2 As Double
        Serie(A(0), A(1), A(4), B(0), B(1), B(4), Te, Re1, Re2)
        Serie(A(7), A(8), A(10), B(7), B(8), B(10), Tl, Rl1, Rl2)
        Return Vitre(Te, Re1, Re2, A(3), B(6), Tl, Rl1, Rl2)
    End Function

    Private Sub Serie(ByVal Ta As Double, ByVal R1a As Double, ByVal R2a As Double, ByVal Tb As Double, ByVal R1b As Double, ByVal R2b As Double, ByRef T As Double, ByRef R1 As Double, ByRef R2 As Double)
        Dim K As Double = 1 - (R2a / 100) * (R1b / 100)
        T = Ta * Tb / 100 / K
        R1 = R1a + Ta * Ta * R1b / 10000 / K
        R2 = R2b + Tb * Tb * R2a / 10000 / K
    End Sub

    ''' <summary>Same glass at another thickness: the bulk transmission follows Beer's law, reflections stay.</summary>
    Function Epaissir(ByVal V() As Double, ByVal E0 As Double, ByVal E1 As Double) As Double()
        If E0 <= 0 Then Return V
        Dim Te As Double = (100 - V(1)) * Math.Pow(Math.Max(V(0), 0.01) / (100 - V(1)), E1 / E0)
        Dim Tl As Double = (100 - V(8)) * Math.Pow(Math.Max(V(7), 0.01) / (100 - V(8)), E1 / E0)
        Return Vitre(Te, V(1), V(4), V(3), V(6), Tl, V(8), V(10))
    End Function

    ''' <summary>The newest work file Temp\*.in holding a record with this label (some workshop inputs have no fixed name).</summary>
    Function EntreeAtelier(ByVal Label As String) As List(Of String())
        Dim Meilleur As String = ""
        Dim Dossier As String = Fichier("Temp")
        If Directory.Exists(Dossier) Then
            For Each F As String In Directory.GetFiles(Dossier, "*.in")
                If (From R In Enregistrements(F) Where R(0) = Label).Any AndAlso (Meilleur = "" OrElse File.GetLastWriteTime(F) > File.GetLastWriteTime(Meilleur)) Then Meilleur = F
            Next
        End If
        Return Enregistrements(Meilleur)
    End Function

    ''' <summary>Characteristics "a" after moving onto it what distinguishes "avec" from "sans" (a film, a coating, a pane of a laminate).</summary>
    Function Transferer(ByVal Avec() As Double, ByVal Sans() As Double, ByVal A() As Double) As Double()
        Dim Te As Double = A(0) * Avec(0) / Math.Max(Sans(0), 0.01)
        Dim Tl As Double = A(7) * Avec(7) / Math.Max(Sans(7), 0.01)
        Return Vitre(Math.Min(Te, 100 - Avec(1)), Avec(1), A(4), Avec(3), A(6), Math.Min(Tl, 100 - Avec(8)), Avec(8), A(10))
    End Function

    ''' <summary>Writes one line "Label",v1,...,v12 the way the workshop readers split it on commas.</summary>
    Function LigneSortie(ByVal Label As String, ByVal V() As Double) As String
        Return """" & Label & """," & String.Join(",", (From X In V Select Txt(X)).ToArray)
    End Function

    ''' <summary>A minimal one-page-per-60-lines PDF (Helvetica) showing the given lines.</summary>
    Sub EcrirePdf(ByVal Chemin As String, ByVal Lignes As IList(Of String))
        Dim Objets As New List(Of String)
        Dim Pages As New List(Of Integer)
        Dim NbPages As Integer = Math.Max(1, CInt(Math.Ceiling(Lignes.Count / 60)))
        ' 1 catalogue, 2 pages, 3 police, puis pour chaque page : page et contenu
        For P As Integer = 0 To NbPages - 1
            Dim Flux As New StringBuilder("BT /F1 10 Tf 40 800 Td 13 TL" & vbLf)
            For I As Integer = P * 60 To Math.Min(Lignes.Count, (P + 1) * 60) - 1
                Flux.Append("(" & Lignes(I).Replace("\", "\\").Replace("(", "\(").Replace(")", "\)").Replace(vbTab, "    ") & ") Tj T*" & vbLf)
            Next
            Flux.Append("ET")
            Pages.Add(4 + 2 * P)
            Objets.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * P) & " 0 R >>")
            Objets.Add("<< /Length " & Encoding.GetEncoding(1252).GetByteCount(Flux.ToString) & " >>" & vbLf & "stream" & vbLf & Flux.ToString & vbLf & "endstream")
        Next
        Objets.Insert(0, "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
        Objets.Insert(0, "<< /Type /Pages /Kids [" & String.Join(" ", (From N In Pages Select N & " 0 R").ToArray) & "] /Count " & NbPages & " >>")
        Objets.Insert(0, "<< /Type /Catalog /Pages 2 0 R >>")
        Dim Enc As Encoding = Encoding.GetEncoding(1252)
        Dim Sortie As New StringBuilder("%PDF-1.4" & vbLf)
        Dim Positions As New List(Of Integer)
        For I As Integer = 0 To Objets.Count - 1
            Positions.Add(Enc.GetByteCount(Sortie.ToString))
            Sortie.Append((I + 1) & " 0 obj" & vbLf & Objets(I) & vbLf & "endobj" & vbLf)
        Next
        Dim Xref As Integer = Enc.GetByteCount(Sortie.ToString)
        Sortie.Append("xref" & vbLf & "0 " & (Objets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each Pos As Integer In Positions
            Sortie.Append(Pos.ToString("0000000000") & " 00000 n " & vbLf)
        Next
        Sortie.Append("trailer" & vbLf & "<< /Size " & (Objets.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & Xref & vbLf & "%%EOF" & vbLf)
        File.WriteAllBytes(Chemin, Enc.GetBytes(Sortie.ToString))
    End Sub

End Module
