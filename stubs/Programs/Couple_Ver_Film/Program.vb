' Stand-in for Couple_Ver_Film.exe, the maker's engine of the glass workshop "glass + film": reads the newest Temp\*.in
' holding "Verre_clair+Film" and writes Temp\Couple_Verre_Film.out (the support glass with the film moved onto it, and
' the new glass's name).
Imports System.IO

Module Programme
    Sub Main()
        Dim Recs As List(Of String()) = EntreeAtelier("Verre_clair+Film")
        Dim Film() As Double = Valeurs(Recs, "Verre_clair+Film"), Clair() As Double = Valeurs(Recs, "Verre_clair"), Support() As Double = Valeurs(Recs, "Verre_support")
        If Film.Length < 12 Or Clair.Length < 12 Or Support.Length < 12 Then Environment.Exit(1)
        File.WriteAllLines(Fichier("Temp", "Couple_Verre_Film.out"), {LigneSortie("Verre+Film", Transferer(Film, Clair, Support)), """Nom"",""" & Texte(Recs, "Nom Nouveau verre") & """"})
    End Sub
End Module
