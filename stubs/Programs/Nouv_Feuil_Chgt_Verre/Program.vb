' Stand-in for Nouv_Feuil_Chgt_Verre.exe, the maker's engine of the glass workshop "replace a glass of a laminate":
' reads the newest Temp\*.in holding "Verre_feuill_ini" and writes Temp\Nouv_Feuil_chgt_verre.out (the laminate with
' its glass replaced, and the new laminate's name).
Imports System.IO

Module Programme
    Sub Main()
        Dim Recs As List(Of String()) = EntreeAtelier("Verre_feuill_ini")
        Dim Feuil() As Double = Valeurs(Recs, "Verre_feuill_ini"), Ini() As Double = Valeurs(Recs, "Verre_support_ini"), Final() As Double = Valeurs(Recs, "Verre_support_final")
        If Feuil.Length < 12 Or Ini.Length < 12 Or Final.Length < 12 Then Environment.Exit(1)
        File.WriteAllLines(Fichier("Temp", "Nouv_Feuil_chgt_verre.out"), {LigneSortie("Feuillete", Transferer(Feuil, Ini, Final)), """Nom"",""" & Texte(Recs, "Nom Nouveau verre") & """"})
    End Sub
End Module
