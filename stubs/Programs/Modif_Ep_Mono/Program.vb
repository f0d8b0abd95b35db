' Stand-in for Modif_Ep_Mono.exe, the maker's engine of the glass workshop "change the thickness of a glass":
' reads Temp\Modif_Ep_mono.in and writes Temp\Modif_Ep_Mono.out (the glass at its new thickness, Beer's law).
Imports System.IO

Module Programme
    Sub Main()
        Dim Recs As List(Of String()) = Enregistrements(Fichier("Temp", "Modif_Ep_mono.in"))
        Dim V() As Double = Valeurs(Recs, "Verre_Ini")
        If V.Length < 12 Then Environment.Exit(1)
        Dim Nouveau() As Double = Epaissir(V, Valeur(Recs, "Ep_Verre_Ini"), Valeur(Recs, "Ep_Nouveau_verre"))
        File.WriteAllLines(Fichier("Temp", "Modif_Ep_Mono.out"), {LigneSortie("Nouveau verre", Nouveau)})
    End Sub
End Module
