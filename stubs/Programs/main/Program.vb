' Stand-in for main.exe, the maker's calculation engine of SyneFen (not available). It reads PATHTEMP\VD.Tmp
' (written by Récup_Enregistrement_Params.Init) and Cdt_Clim_Specifiques\Cdt_Clim_Ut.Tmp, computes the glazing's
' characteristics with plain textbook formulas and writes the reports of Donnees_Resultats (text with the
' section markers the readers parse, and the PDFs Run_pdf1 waits for).
Imports System.IO

Module Programme

    Const Rse As Double = 0.04, Rsi As Double = 0.13, LambdaVerre As Double = 1.0, Sigma As Double = 0.0000000567

    Dim Recs As List(Of String())
    Dim N As Integer
    Dim Verres As New List(Of Double())
    Dim Ep As New List(Of Double)
    Dim Noms As New List(Of String)
    Dim RLame As New List(Of Double)
    Dim Lignes As New List(Of String)

    Sub Main()
        Recs = Enregistrements(Fichier("VD.Tmp"))
        Dim Clim As List(Of String()) = Enregistrements(Fichier("Cdt_Clim_Specifiques", "Cdt_Clim_Ut.Tmp"))
        N = CInt(Valeur(Recs, "Nombre de vitrages"))
        For K As Integer = 1 To N
            Dim E() As Double = Valeurs(Recs, "Energie verre" & K)
            Dim L() As Double = Valeurs(Recs, "Lumiere verre" & K)
            If E.Length < 7 Or L.Length < 5 Then Exit For
            Verres.Add(E.Concat(L).ToArray)
            Ep.Add(Valeur(Recs, "Epaisseur verre" & K))
            Noms.Add(Texte(Recs, "Verre" & K, 2))
        Next
        N = Verres.Count

        ' Ensemble des verres en série
        Dim Tot() As Double = If(N > 0, Verres(0), Vitre(0, 0, 0, 84, 84, 0, 0, 0))
        For K As Integer = 1 To N - 1
            Tot = Combiner(Tot, Verres(K))
        Next

        ' Coefficient Ug : surfaces, verres et lames (conduction du gaz + rayonnement entre faces)
        Dim ROut As New List(Of Double)
        Dim R As Double = Rse
        For K As Integer = 0 To N - 1
            ROut.Add(R + Ep(K) / 1000 / LambdaVerre / 2)
            R += Ep(K) / 1000 / LambdaVerre
            If K < N - 1 Then
                Dim S As Double = Valeur(Recs, "Lame" & (K + 1)) / 1000
                Dim Hg As Double = If(S > 0, LambdaGaz(Texte(Recs, "Lame" & (K + 1), 2), Texte(Recs, "Remplissage lame" & (K + 1), 1)) / S, 0)
                Dim E1 As Double = Math.Max(Verres(K)(6), 1) / 100, E2 As Double = Math.Max(Verres(K + 1)(3), 1) / 100
                Dim Hr As Double = 4 * Sigma * Math.Pow(283, 3) / (1 / E1 + 1 / E2 - 1)
                RLame.Add(1 / (Hg + Hr))
                R += RLame(K)
            End If
        Next
        R += Rsi
        Dim Ug As Double = 1 / R

        ' Energie absorbée par chaque verre et part réémise vers l'intérieur : g = Te + somme(Aj.Rout/Rtot)
        Dim Abs As New List(Of Double)
        Dim Entree As Double = 100
        Dim G As Double = Tot(0)
        For K As Integer = 0 To N - 1
            Abs.Add(Entree * Verres(K)(2) / 100)
            Entree = Entree * Verres(K)(0) / 100
            G += Abs(K) * ROut(K) / R
        Next

        ' Conditions : ensoleillement et températures, from the specific conditions when the project chooses them.
        ' Cdt_Clim_Ut.Tmp (ConditionSpecifique.Enregistrer_Cond_Spec): title, blank line, then one line per grid row
        ' "label",Flux,he,hi,Te max,Ti,Te min, 999 for an empty cell. Flux and summer Ti from the "Facteur solaire"
        ' row, winter Ti from the "Coefficient U" row, Te max and Te min the extremes of all rows.
        Dim Flux As Double = 750, TeEte As Double = 30, TeHiver As Double = -10, TiEte As Double = 25, TiHiver As Double = 20
        If Texte(Recs, "Conditions specifiques").Contains("TRUE") Then
            Dim Haut As Double = Double.MinValue, Bas As Double = Double.MaxValue
            For Each C As String() In Clim
                If C.Length < 7 Then Continue For
                If C(0).StartsWith("Facteur solaire") And Donnee(C(1)) Then Flux = Num(C(1))
                If C(0).StartsWith("Facteur solaire") And Donnee(C(5)) Then TiEte = Num(C(5))
                If C(0).StartsWith("Coefficient U") And Donnee(C(5)) Then TiHiver = Num(C(5))
                If Donnee(C(4)) Then Haut = Math.Max(Haut, Num(C(4)))
                If Donnee(C(6)) Then Bas = Math.Min(Bas, Num(C(6)))
            Next
            If Haut > Double.MinValue Then TeEte = Haut
            If Bas < Double.MaxValue Then TeHiver = Bas
        End If

        Dim H As Double = Valeur(Recs, "Hauteur"), Lg As Double = Valeur(Recs, "Largeur")
        Dim Petit As Double = Math.Max(1, Math.Min(H, Lg)) / 1000, Grand As Double = Math.Max(1, Math.Max(H, Lg)) / 1000
        Dim StorePresent As Boolean = Texte(Recs, "Store present", 1).Contains("TRUE")

        ' ----- Rapport -----
        Lignes.Add("SyneFen - Note de calcul")
        Lignes.Add("Projet : " & Texte(Recs, "Projet/RéférenceN"))
        Lignes.Add("Vitrage : " & Texte(Recs, "Vitrage"))
        Lignes.Add("Description : " & Texte(Recs, "Description"))
        Lignes.Add("Dimensions : " & Txt(H) & " x " & Txt(Lg) & " mm, inclinaison " & Txt(Valeur(Recs, "Inclinaison")))
        For K As Integer = 0 To N - 1
            Lignes.Add("Verre " & (K + 1) & " : " & Noms(K) & " (" & Texte(Recs, "Verre" & (K + 1), 1) & "), épaisseur " & Txt(Ep(K)) & " mm")
            If K < N - 1 Then Lignes.Add("Lame " & (K + 1) & " : " & Txt(Valeur(Recs, "Lame" & (K + 1))) & " mm, " & Texte(Recs, "Lame" & (K + 1), 2) & " " & Texte(Recs, "Remplissage lame" & (K + 1)))
        Next
        Dim Donnees As New List(Of String)(Lignes)
        Lignes.Clear()

        ' The four sections shown in labels: blocks split by an empty line, one block per label (title, composition,
        ' names, values, ...), as Check_ShowTab.Read_Text_ID_Labels reads them.
        Dim Compo As New List(Of String)
        For K As Integer = 0 To N - 1
            Compo.Add(Txt(Ep(K)))
            If K < N - 1 Then Compo.Add(Txt(Valeur(Recs, "Lame" & (K + 1))))
        Next
        Dim Composition As String = "Composition (mm) : " & String.Join(" / ", Compo)
        Dim NomsAbs As New List(Of String), ValAbs As New List(Of String)
        For K As Integer = 0 To N - 1
            NomsAbs.Add("Absorption énergétique du verre " & (K + 1))
            ValAbs.Add(Txt(Abs(K)))
        Next
        Section("I_Carac_energ", "Caractéristiques énergétiques du vitrage", New String() {
            "(%, rayonnement solaire à incidence normale)", "", Composition, "",
            "Transmission énergétique Te", "Réflexion énergétique extérieure Re", "Absorption énergétique Ae", "",
            Txt(Tot(0)), Txt(Tot(1)), Txt(Tot(2)), ""}.Concat(NomsAbs).Concat({""}).Concat(ValAbs).ToArray)
        Section("Mod_Carac_lum", "Caractéristiques lumineuses du vitrage", {
            "(%, lumière du jour à incidence normale)", "", Composition, "",
            "Transmission TL", "Réflexion ext. RL", "Réflexion int. RL'", "",
            Txt(Tot(7)), Txt(Tot(8)), Txt(Tot(10))})
        Section("Mod_Fs_Vit", "Facteur solaire du vitrage", {"",
            "Facteur solaire g : " & Txt(G / 100),
            "Transmission énergétique directe Te : " & Txt(Tot(0) / 100),
            "Réémission vers l'intérieur qi : " & Txt((G - Tot(0)) / 100),
            "Coefficient d'ombrage SC : " & Txt(G / 100 / 0.87)})
        ' Facteur solaire de baie : sans store, puis avec store (le store filtre le rayonnement entrant)
        Dim Baie As New List(Of String)
        Baie.AddRange(BlocBaie("Sans store", G, Tot(7), Tot(0), Ug, H, Lg))
        If StorePresent Then
            Dim S() As Double = Valeurs(Recs, "Energie store"), SL() As Double = Valeurs(Recs, "Lumiere store")
            If S.Length >= 3 And SL.Length >= 1 Then
                Dim F As Double = (S(0) + 0.2 * S(2)) / 100
                Baie.AddRange(BlocBaie("Avec store", G * F, Tot(7) * SL(0) / 100, Tot(0) * S(0) / 100, 1 / (1 / Ug + 0.08), H, Lg))
            End If
        End If
        Section("Mod_Fs_Baie", "Facteur solaire de baie", Baie.ToArray)

        Dim CoeffU As New List(Of String)
        CoeffU.AddRange({"", "Ug (W/m².K) : " & Txt(Ug), "Résistance superficielle extérieure Rse : " & Txt(Rse) & " m².K/W", "Résistance des verres : " & Txt(Ep.Sum / 1000 / LambdaVerre) & " m².K/W"})
        For K As Integer = 0 To N - 2
            CoeffU.Add("Lame " & (K + 1) & " (" & Txt(Valeur(Recs, "Lame" & (K + 1))) & " mm " & Texte(Recs, "Lame" & (K + 1), 2) & ") : " & Txt(RLame(K)) & " m².K/W")
        Next
        CoeffU.AddRange({"Résistance superficielle intérieure Rsi : " & Txt(Rsi) & " m².K/W", "Résistance thermique totale : " & Txt(R) & " m².K/W"})
        Section("Mod_Coeff_U", "Coefficient U du vitrage", CoeffU.ToArray)

        ' Casse thermique : écart centre/bord dû à l'absorption, contrainte = 0,5.E.alpha.DeltaT. Until 3 panes one
        ' block per pane (a title row then summer and winter), the pane names after the last one; 4 panes share one
        ' block. Each block is followed by one line the readers skip.
        Dim Saisons()() As Object = {New Object() {"Eté", TeEte, Flux}, New Object() {"Hiver", TeHiver, Flux * 0.6}}
        Dim Casse As New List(Of String)
        Dim DTv(N - 1, 1) As Double, Sigv(N - 1, 1) As Double
        For K As Integer = 0 To N - 1
            For S As Integer = 0 To 1
                DTv(K, S) = Abs(K) / 100 * CDbl(Saisons(S)(2)) / (1 / Rse + 1 / Rsi)
                Sigv(K, S) = 0.5 * 70000 * 0.000009 * DTv(K, S)
            Next
        Next
        If N < 4 Then
            For K As Integer = 0 To N - 1
                Casse.AddRange({"Température extérieure (°C)", "Verre " & (K + 1), "Ecart centre-bord (K)", "Contrainte (MPa)", "Admissible (MPa)", "Résultat"})
                For S As Integer = 0 To 1
                    Casse.AddRange({Txt(CDbl(Saisons(S)(1))), CStr(Saisons(S)(0)), Txt(DTv(K, S)), Txt(Sigv(K, S)), "20", If(Sigv(K, S) <= 20, "OK", "Trempe nécessaire")})
                Next
                If K = N - 1 Then Casse.AddRange(NomsVerres())
                Casse.Add("")
            Next
        Else
            Casse.AddRange({"Température extérieure (°C)", "Verre 1 (MPa)", "Verre 2 (MPa)", "Verre 3 (MPa)", "Verre 4 (MPa)"})
            For S As Integer = 0 To 1
                Casse.Add(Txt(CDbl(Saisons(S)(1))) & " (" & CStr(Saisons(S)(0)) & ")")
                For K As Integer = 0 To 3
                    Casse.Add(Txt(Sigv(K, S)))
                Next
            Next
            Casse.AddRange(NomsVerres())
            Casse.Add("")
        End If
        ' DTU 39 P3 : 16 lignes de deux cellules
        Casse.AddRange({"DTU 39 P3 - Choc thermique", "", "Flux solaire (W/m²)", Txt(Flux), "Température extérieure été (°C)", Txt(TeEte), "Température extérieure hiver (°C)", Txt(TeHiver)})
        For K As Integer = 0 To 3
            If K < N Then
                Casse.AddRange({"Verre " & (K + 1) & " : absorption (%)", Txt(Abs(K)), "Verre " & (K + 1) & " : écart de température (K)", Txt(DTv(K, 0)), "Verre " & (K + 1) & " : contrainte (MPa)", Txt(Sigv(K, 0))})
            Else
                Casse.AddRange({"", "", "", "", "", ""})
            End If
        Next
        Casse.Add("")
        Section("Mod_Casse_Therm", "Casse thermique", Casse.ToArray)

        ' Températures des verres : source de chaleur absorbée à chaque verre + écart intérieur/extérieur.
        ' Column titles (the first is the blind, in the program's language), a skipped line, one row per season,
        ' the pane names (and the ventilated gap), then the frame block.
        Dim Langue As String = Texte(Recs, "VD5.0", 3)
        Dim Ventilee As Boolean = False
        For K As Integer = 1 To N - 1
            Dim Gz As String = Texte(Recs, "Lame" & K, 2)
            If Gz.IndexOf("ventil", StringComparison.OrdinalIgnoreCase) >= 0 Or Gz.IndexOf("belüft", StringComparison.OrdinalIgnoreCase) >= 0 Then Ventilee = True
        Next
        Dim Tmax As New List(Of String)
        Tmax.Add(If(Langue = "Anglais", "Blind", If(Langue = "Allemand", "Blende", "Store")))
        For K As Integer = 0 To N - 1
            Tmax.Add("Verre " & (K + 1) & " face ext (°C)")
            Tmax.Add("Verre " & (K + 1) & " face int (°C)")
        Next
        If Ventilee Then Tmax.Add("Lame ventilée (°C)")
        Tmax.Add("")
        Dim TLame As New List(Of Double)
        For Each Saison As String In {"Eté", "Hiver"}
            Dim Tex As Double = If(Saison = "Eté", TeEte, TeHiver), Tin As Double = If(Saison = "Eté", TiEte, TiHiver)
            Dim Fl As Double = If(Saison = "Eté", Flux, 0)
            Tmax.Add("Température " & If(Saison = "Eté", "été", "hiver") & " (°C)")
            Tmax.Add(If(StorePresent, Txt(Tex + Fl * 0.3 * Rse * 2), "-"))
            Dim Tv As New List(Of Double)
            For K As Integer = 0 To N - 1
                Dim T As Double = Tex + (Tin - Tex) * ROut(K) / R
                For J As Integer = 0 To N - 1
                    Dim Q As Double = Abs(J) / 100 * Fl
                    T += Q * If(K <= J, ROut(K) * (R - ROut(J)), ROut(J) * (R - ROut(K))) / R
                Next
                Tv.Add(T)
                Tmax.Add(Txt(T + Ep(K) / 2000))
                Tmax.Add(Txt(T - Ep(K) / 2000))
            Next
            If Ventilee Then Tmax.Add(Txt((Tv(0) + Tv(N - 1)) / 2))
            If Saison = "Eté" Then
                For K As Integer = 0 To N - 2
                    TLame.Add((Tv(K) + Tv(K + 1)) / 2)
                Next
            End If
        Next
        Tmax.AddRange(NomsVerres())
        If Ventilee Then Tmax.Add("Lame ventilée : température moyenne des verres qui la bordent")
        Tmax.Add("Existance_chassis_coul")
        Tmax.Add("Coefficient d'absorption du châssis : " & Txt(Valeur(Recs, "Absorption chassis")))
        Tmax.Add("Existance_chassis_coul")
        Section("Mod_Tmax", "Tmax des verres (°C)", Tmax.ToArray)

        ' Joint de scellement : surpression des lames (gaz parfait à volume constant + altitude), charge linéique.
        ' Conditions (2 rows of 6) and a skipped line; the gap table: 6 column titles, one row per gap, then the
        ' "Valeurs maximales" line that ends it and opens the 4n-1 note lines; a skipped line.
        Dim Joint As New List(Of String)
        Dim Alt As Double = Valeur(Recs, "Altitude")
        Joint.AddRange({"Température extérieure (°C)", "Eté", Txt(TeEte), Txt(TiEte), Txt(Flux), Txt(Alt)})
        Joint.AddRange({"", "Hiver", Txt(TeHiver), Txt(TiHiver), "0", Txt(Alt)})
        Joint.Add("")
        Joint.AddRange({"Températures des lames (°C)", "Gaz", "T moyenne (°C)", "Surpression (Pa)", "Effort (daN/cm)", "Résultat"})
        Dim PMax As Double = 0, FMax As Double = 0
        For K As Integer = 0 To TLame.Count - 1
            Dim DP As Double = 101325 * (TLame(K) - 20) / 293 + 12 * Alt
            Dim Fj As Double = DP * Petit / 4 / 1000
            PMax = Math.Max(PMax, Math.Abs(DP)) : FMax = Math.Max(FMax, Math.Abs(Fj))
            Joint.AddRange({"Lame " & (K + 1), Texte(Recs, "Lame" & (K + 1), 2), Txt(TLame(K)), Txt(DP), Txt(Fj), If(Math.Abs(Fj) <= 2, "OK", "A vérifier")})
        Next
        Joint.Add("Valeurs maximales : surpression " & Txt(PMax) & " Pa, effort " & Txt(FMax) & " daN/cm")
        For K As Integer = 0 To N - 1
            Joint.Add("Verre " & (K + 1) & " : " & Noms(K))
            Joint.Add("Epaisseur verre " & (K + 1) & " : " & Txt(Ep(K)) & " mm")
        Next
        For K As Integer = 0 To N - 2
            Joint.Add("Lame " & (K + 1) & " : " & Txt(Valeur(Recs, "Lame" & (K + 1))) & " mm " & Texte(Recs, "Lame" & (K + 1), 2))
            Joint.Add("Lame " & (K + 1) & " : température moyenne d'été " & Txt(TLame(K)) & " °C")
        Next
        Joint.Add("")
        Section("Mod_Joint_scellmt", "Joint de scellement", Joint.ToArray)

        ' Collage VEC, per side (small side, long side, bottom rail under the glass weight): temperatures (2 rows
        ' of 6, first side only), joint sizes (2 rows of 5), forces (2 rows of 3) and 9 note lines; each block
        ' starts with a temperature label and is followed by a skipped line.
        ' Wind as the NV65 page takes it (Neige_Et_Vent): the region's pressures times qH/q10 = 2.5 (H + 18) / (H + 60) at
        ' the height H above the ground, the site coefficient Ks and delta of the largest side (at least 0.5 m), whose
        ' curve holds H between 30 and 50 m (Calcul_qH_Sur_q10, Calcul_Ks, Calcul_Delta).
        Dim Hs As Double = Valeur(Recs, "Hauteur au dessus du sol"), Hd As Double = Math.Min(50, Math.Max(30, Hs))
        Dim Ad As Double = (0.7 + 0.1 * (Hd - 30) / 20 - 1) / (Math.Log(100) - Math.Log(0.5))
        Dim Delta As Double = Math.Max(0.7 + 0.2 * (Hd - 30) / 20, 1 + Ad * (Math.Log(Math.Max(0.5, Grand)) - Math.Log(0.5)))
        Dim Vent As Double = 2.5 * (Hs + 18) / (Hs + 60) * Valeur(Recs, "Coefficient de site") * Delta
        Dim Pv As Double = Valeur(Recs, "Pression de vent normale") * Vent, PvX As Double = Valeur(Recs, "Pression de vent extreme") * Vent
        ' Contrainte admissible du joint : la contrainte de travail certifiée du mastic (Disposition), 0,14 MPa sinon.
        Dim Cadm As Double = Valeur(Recs, "Disposition08 valeur")
        If Cadm <= 0 Then Cadm = 0.14
        Dim Poids As Double = 25000 * Ep.Sum / 1000 * Petit * Grand
        Dim Vec As New List(Of String)
        Vec.AddRange({"Température été (°C)", Txt(TeEte), Txt(TiEte), Txt(TeEte + Flux * 0.02), Txt(TiEte + Flux * 0.01), Txt((TeEte + TiEte) / 2 + Flux * 0.015)})
        Vec.AddRange({"Température hiver (°C)", Txt(TeHiver), Txt(TiHiver), Txt(TeHiver + 1), Txt(TiHiver - 2), Txt((TeHiver + TiHiver) / 2)})
        Vec.Add("")
        Dim Cotes() As String = {"petit côté", "grand côté", "traverse basse"}
        For C As Integer = 0 To 2
            Dim Lc As Double = If(C = 0, Petit, Grand)
            Dim Fv As Double = If(C = 2, Poids / Grand / 1000, Pv * Petit / 2 * If(C = 0, 0.5, 1 - Petit / (2 * Grand)) / 1000)
            Dim FvX As Double = If(C = 2, Fv, PvX * Petit / 2 * If(C = 0, 0.5, 1 - Petit / (2 * Grand)) / 1000)
            Dim Ft As Double = FMax * Lc / Petit
            Dim Hc As Double = Math.Max(6, (Ft + FvX) / Cadm) ' hauteur pour la contrainte admissible (1 daN/cm = 1 N/mm)
            For S As Integer = 0 To 1
                Vec.AddRange({"Température " & If(S = 0, "été", "hiver") & " (°C)", Txt(Hc), "6", Txt(Hc + 3), Txt(CDbl(Saisons(S)(1)))})
            Next
            Vec.Add("")
            For S As Integer = 0 To 1
                Vec.AddRange({"Température " & If(S = 0, "été", "hiver") & " (°C)", Txt(Ft * If(S = 0, 1, 0.5)), Txt(Fv)})
            Next
            Dim Sj As Double = (Ft + FvX) / Hc
            Vec.AddRange({"Côté : " & Cotes(C) & " (" & Txt(Lc * 1000) & " mm)", "Pression de vent normale : " & Txt(Pv) & " Pa", "Pression de vent extrême : " & Txt(PvX) & " Pa",
                          "Contrainte admissible du joint : " & Txt(Cadm) & " MPa", "Hauteur de collage minimale : " & Txt(Hc) & " mm", "Epaisseur du joint : 6 mm",
                          "Effort maximal : " & Txt(Ft + FvX) & " daN/cm", "Contrainte dans le joint : " & Txt(Sj) & " MPa", "Résultat : " & If(Sj <= Cadm, "OK", "A vérifier")})
            Vec.Add("")
        Next
        Section("Mod_Joint_Scellm_Collage_VEC", "Collage VEC", Vec.ToArray)

        ' Contraintes et flèches, vent NV65 en partie courante (1), arête (2) et angle (3) du bâtiment (pression locale
        ' majorée de 0, 50 et 100 %) : plaque rectangulaire appuyée, charge partagée selon e³. Per zone: the column
        ' titles, the ELU row (extreme wind) and the ELS row (normal wind), each row followed by a line the reader skips.
        ' With snow ("Presence neige"), the snow load of the ticked situation (per m² of plan) is added to the wind,
        ' brought onto the glass by its component normal to it, load x cos(inclination).
        Dim Incl As Double = Valeur(Recs, "Inclinaison")
        If Texte(Recs, "Inclinaison en pourcentage").Contains("TRUE") Then Incl = Math.Atan(Incl / 100) * 180 / Math.PI
        Dim Neige As Boolean = Texte(Recs, "Presence neige").Contains("TRUE")
        Dim Cn As Double = If(Neige, Math.Cos(Incl * Math.PI / 180), 0)
        Dim Pn As Double = Valeur(Recs, "Charge de neige normale") * Cn, PnX As Double = Valeur(Recs, "Charge de neige extreme") * Cn
        Dim Fl3 As New List(Of String)
        Fl3.AddRange({"Type de verre", "CD", "LD"})
        For K As Integer = 0 To 3
            If K < N Then Fl3.AddRange({"Verre " & (K + 1), "50", "20"}) Else Fl3.AddRange({"", "", ""})
        Next
        Dim Rap As Double = Petit / Grand
        Dim Beta As Double = 0.75 / (1 + 1.61 * Rap ^ 3), Alpha As Double = 0.142 / (1 + 2.21 * Rap ^ 3)
        Dim SommeE3 As Double = Ep.Sum(Function(X) X ^ 3)
        Dim Zones() As String = {"partie courante (1)", "arête (2)", "angle (3)"}
        For Z As Integer = 0 To 2
            Fl3.Add("Cas de charge") : Fl3.Add("Type") : Fl3.Add("Pression (Pa)")
            For K As Integer = 0 To N - 1
                Fl3.Add("Contrainte verre " & (K + 1) & " (MPa)")
                If K < 3 Then Fl3.Add("Flèche verre " & (K + 1)) : Fl3.Add("(mm)") Else Fl3.Add("Flèche verre " & (K + 1) & " (mm)")
            Next
            For Each Etat As String In {"ELU", "ELS"}
                Dim P As Double = If(Etat = "ELU", PvX, Pv) * (1 + 0.5 * Z) + If(Etat = "ELU", PnX, Pn)
                Dim Fleche As New List(Of Double), Contrainte As New List(Of Double)
                For K As Integer = 0 To N - 1
                    Dim Pk As Double = If(SommeE3 > 0, P * Ep(K) ^ 3 / SommeE3, 0)
                    Dim T As Double = Math.Max(Ep(K), 1) / 1000
                    Contrainte.Add(Beta * Pk * Petit ^ 2 / T ^ 2 / 1000000)
                    Fleche.Add(Alpha * Pk * Petit ^ 4 / (70000000000.0 * T ^ 3) * 1000)
                Next
                If Etat = "ELU" Then
                    Fl3.AddRange({"Vent extrême" & If(Neige, " + neige", "") & ", " & Zones(Z), Etat, Txt(P)})
                    For K As Integer = 0 To N - 1
                        Fl3.Add(Txt(Contrainte(K))) : Fl3.Add(Txt(Fleche(K)))
                    Next
                Else
                    Fl3.AddRange({"Vent normal" & If(Neige, " + neige", "") & ", " & Zones(Z), Etat, Txt(P), Txt(If(N > 0, Fleche(0), 0)), Txt(If(N > 0, Fleche(N - 1), 0))})
                End If
                Fl3.Add("")
            Next
        Next
        Fl3.Add("Flèche admissible (mm) : " & Txt(Petit * 1000 / 60))
        If Neige Then Fl3.Add("Charge de neige sur le vitrage (Pa) : normale " & Txt(Pn) & ", extrême " & Txt(PnX))
        Section("Mod_Contr_Fleche", "Contraintes et flèches", Fl3.ToArray)

        ' ----- Fichiers -----
        Dim Dossier As String = Fichier("Donnees_Resultats")
        Directory.CreateDirectory(Dossier)
        Dim Tout As New List(Of String)(Donnees)
        Tout.AddRange(Lignes)
        File.WriteAllLines(Path.Combine(Dossier, "Donnees_et_Resultats_detail.txt"), Tout, Text.Encoding.Default)
        File.WriteAllLines(Path.Combine(Dossier, "Note_Calc.txt"), Tout, Text.Encoding.Default)
        File.WriteAllLines(Path.Combine(Dossier, "Resultats_Simple.txt"), Lignes, Text.Encoding.Default)
        Dim Resultats As List(Of String) = (From L In Lignes Where Not L.StartsWith("Mod_") And Not L.StartsWith("I_Carac") And L <> "Existance_chassis_coul" Select L).ToList
        EcrirePdf(Path.Combine(Dossier, "Donnees1.pdf"), Donnees)
        EcrirePdf(Path.Combine(Dossier, "Resultats_detail1.pdf"), Resultats)
        EcrirePdf(Path.Combine(Dossier, "Resultats_Simple1.pdf"), Resultats)
        EcrirePdf(Path.Combine(Dossier, "Note_Calc1.pdf"), Donnees.Concat(Resultats).ToList)
        EcrirePdf(Path.Combine(Dossier, "Donnees_et_Resultats_detail1.pdf"), Donnees.Concat(Resultats).ToList)
    End Sub

    ''' <summary>A cell of the specific conditions holding a number (not 999, the mark of an empty cell).</summary>
    Function Donnee(ByVal S As String) As Boolean
        Dim V As Double
        Return Double.TryParse(Trim(Replace(S, ",", ".")), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, V) AndAlso V <> 999
    End Function

    ''' <summary>A section: marker, title, lines (one value each), a blank line, marker again.</summary>
    Sub Section(ByVal Marque As String, ByVal Titre As String, ByVal Contenu() As String)
        Lignes.Add(Marque)
        Lignes.Add(Titre)
        Lignes.AddRange(Contenu)
        Lignes.Add("")
        Lignes.Add(Marque)
    End Sub

    ''' <summary>One line per pane: "Verre k : name".</summary>
    Function NomsVerres() As String()
        Return (From K In Enumerable.Range(0, N) Select "Verre " & (K + 1) & " : " & Noms(K)).ToArray
    End Function

    ''' <summary>20 cells of the bay grid: 4 rows of 3 cells, then 4 rows of 2 cells, then a separating line.</summary>
    Function BlocBaie(ByVal Cas As String, ByVal G As Double, ByVal Tl As Double, ByVal Te As Double, ByVal U As Double, ByVal H As Double, ByVal L As Double) As String()
        Return {Cas, "Facteur solaire g", Txt(G / 100),
                "", "Transmission lumineuse TL (%)", Txt(Tl),
                "", "Transmission énergétique Te (%)", Txt(Te),
                "", "Coefficient U (W/m².K)", Txt(U),
                "Apports solaires été (W/m²)", Txt(G / 100 * 750),
                "Apports solaires hiver (W/m²)", Txt(G / 100 * 300),
                "Surface vitrée (m²)", Txt(H * L / 1000000),
                "Dimensions (mm)", Txt(H) & " x " & Txt(L), ""}
    End Function

    ''' <summary>Conductivity of the gap's gas (W/m.K), mixed by the percentages of the filling text when it gives them.</summary>
    Function LambdaGaz(ByVal Gaz As String, ByVal Remplissage As String) As Double
        Dim Noms() As String = {"Air", "Argon", "Krypton", "X"}
        Dim Lambdas() As Double = {0.025, 0.0168, 0.009, 0.0054}
        Dim Somme As Double = 0, Part As Double = 0
        For I As Integer = 0 To 3
            Dim M As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Remplissage, Noms(I) & "\D*?(\d+)\s*%", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If M.Success Then Somme += Num(M.Groups(1).Value) * Lambdas(I) : Part += Num(M.Groups(1).Value)
        Next
        If Part > 0 Then Return Somme / Part
        For I As Integer = 1 To 3
            If Gaz.IndexOf(Noms(I), StringComparison.OrdinalIgnoreCase) >= 0 Then Return Lambdas(I)
        Next
        Return Lambdas(0)
    End Function

End Module
