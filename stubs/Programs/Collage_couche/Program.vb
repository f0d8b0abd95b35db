' Stand-in for Collage_couche.exe, the maker's engine of the glass workshop "glass with a known coating": reads the
' newest Temp\*.in holding "Verre+Couche" and writes Temp\Collage_couche.out (the new support glass with the coating
' moved onto it, and the new glass's name).
Imports System.IO

Module Programme
    Sub Main()
        Dim Recs As List(Of String()) = EntreeAtelier("Verre+Couche")
        Dim Couche() As Double = Valeurs(Recs, "Verre+Couche"), Support() As Double = Valeurs(Recs, "Verre support"), Nouveau() As Double = Valeurs(Recs, "Nouveau_Verre_support")
        If Couche.Length < 12 Or Support.Length < 12 Or Nouveau.Length < 12 Then Environment.Exit(1)
        File.WriteAllLines(Fichier("Temp", "Collage_couche.out"), {LigneSortie("Verre+Couche", Transferer(Couche, Support, Nouveau)), """Nom"",""" & Texte(Recs, "Nom Nouveau verre") & """"})
    End Sub
End Module
