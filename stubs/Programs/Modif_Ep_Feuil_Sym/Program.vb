' Stand-in for Modif_Ep_Feuil_Sym.exe, the maker's engine of the glass workshop "change the thickness of the glasses of
' a symmetric laminate": reads Temp\Modif_Ep_Feuil_Sym.in and writes Temp\Modif_Ep_Feuil_Sym.out (new component glass,
' new laminate, its thickness and its name).
Imports System.IO

Module Programme
    Sub Main()
        Dim Recs As List(Of String()) = Enregistrements(Fichier("Temp", "Modif_Ep_Feuil_Sym.in"))
        Dim Comp() As Double = Valeurs(Recs, "Carac_energ_lum entrée composants feuilleté")
        Dim Feuil() As Double = Valeurs(Recs, "Carac_energ_lum entrée feuilleté")
        If Comp.Length < 12 Or Feuil.Length < 12 Then Environment.Exit(1)
        Dim E0 As Double = Valeur(Recs, "Epaisseur composants feuilleté initial")
        Dim E1 As Double = Valeur(Recs, "Epaisseur composants feuilleté final")
        Dim NouvComp() As Double = Epaissir(Comp, E0, E1)
        ' Les deux verres du feuilleté symétrique changent : la transmission du feuilleté suit deux fois celle du composant.
        Dim Re As Double = NouvComp(0) / Math.Max(Comp(0), 0.01), Rl As Double = NouvComp(7) / Math.Max(Comp(7), 0.01)
        Dim NouvFeuil() As Double = Vitre(Math.Min(Feuil(0) * Re * Re, 100 - Feuil(1)), Feuil(1), Feuil(4), Feuil(3), Feuil(6), Math.Min(Feuil(7) * Rl * Rl, 100 - Feuil(8)), Feuil(8), Feuil(10))
        File.WriteAllLines(Fichier("Temp", "Modif_Ep_Feuil_Sym.out"), {
            LigneSortie("Composant", NouvComp),
            LigneSortie("Feuillete", NouvFeuil),
            """Epaisseur""," & Txt(Valeur(Recs, "Epaisseur feuilleté initial") + 2 * (E1 - E0)),
            """Nom"",""" & Texte(Recs, "Nom feuilleté final") & """"})
    End Sub
End Module
