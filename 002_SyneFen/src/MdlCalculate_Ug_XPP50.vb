' Computes the thermal transmittance U of a glazing from an input file that describes its panes,
' gas gaps, an optional blind and optional ventilation. Calculate_Ug_XPP50 chooses the ventilated
' or plain path from three gas selectors on frmXPP50. lire_entrees or lire_entrees_Ventile then
' loads the module fields. energ41 solves the solar optical balance, iterates a linear temperature
' system until the exchange coefficients settle, and writes temperatures and coefficients to a
' temporary file. Coefficient_U or Coefficient_U_Ventile reads that file back positionally, turns
' the interior heat flux into U, writes the result file and deletes every .tmp file in the Temp
' folder.
Option Strict Off
Option Explicit On

Module MdlCalculate_Ug_XPP50
    ''' <summary>
    ''' Gas percentages per gap, indexed by gap in reading order. The Pourcentv_ copies hold the
    ''' same gases renumbered for the glazing with the blind taken out; lire_entrees fills them and
    ''' EN673 and U_sans_store read them.
    ''' </summary>
    Dim Pourcent_Arg(5) As Byte
    Dim Pourcentv_Arg(5) As Byte
    Dim Pourcent_Kr(5) As Byte
    Dim Pourcentv_Kr(5) As Byte
    Dim Pourcent_Xe(5) As Byte
    Dim Pourcentv_Xe(5) As Byte
    Dim Pourcent_Air(5) As Byte
    Dim Pourcentv_Air(5) As Byte
    ''' <summary>
    ''' EPAR holds each gap's thickness as read; Coef_echange_convectif divides it by 1000. Ep_lame
    ''' holds the gap thicknesses that Coefficient_U rebuilds for the glazing without blind, merging
    ''' the two gaps on either side of the blind.
    ''' </summary>
    Public EPAR(5) As Single
    Public Ep_lame(5) As Single
    ''' <summary>
    ''' Blind optical data. Row 1 is the only blind and columns 1 and 2 are its two faces. The
    ''' readers copy transmittance to both faces and set absorptance to 1 - T - R per face.
    ''' </summary>
    Dim TST(1, 2) As Single
    Dim RST(1, 2) As Single
    Dim AST(1, 2) As Single
    Dim EMST(1, 2) As Single
    ''' <summary>
    ''' Pane data, with row = pane 1..5 in reading order and column = face 1 or 2. TRAEM_Values
    ''' interleaves these rows with the blind row to form the element order used by the solvers.
    ''' </summary>
    Dim Te_vitrage(5, 2) As Single
    Dim Re_vitrage(5, 2) As Single
    Dim Ae_vitrage(5, 2) As Single
    Dim Ee_vitrage(5, 2) As Single
    Dim Epaisseur_verre(5) As Single
    ''' <summary>
    ''' Solar fraction absorbed by each element (panes and blind, in element order). It comes from
    ''' the optical solve or from InputSpectralData, and it is multiplied by FI on the right-hand
    ''' side of the temperature system.
    ''' </summary>
    Dim Absorption_effective(5) As Single
    ''' <summary>
    ''' These public arrays are filled only by EN673 and U_sans_store. energ41 declares local HR, HC
    ''' and EPS arrays of its own, so the energ41 iteration never changes these.
    ''' </summary>
    Public EPSI(5) As Single
    Public HC(5) As Single
    Public HR(5) As Single
    Public Emissivite(5, 2) As Single


    Public SpectralIndex As Short
    Const dimension As Byte = 5
    Dim TE As Single
    Dim HI As Single
    Dim HE As Single
    Dim FI As Single
    Dim TI As Single
    Dim nombre_lame As Byte
    Dim ventilation_forcee As Boolean
    Dim position_ventilation As Byte
    Dim Debit As Single
    Dim Temperature_entree As Single
    Dim Debit_rejete_sur_exterieur As Boolean
    Dim ventilation_sur_exterieur As Boolean
    Dim Esp_ventil_lat As Single
    Dim Esp_ventil_bas As Single
    Dim Esp_ventil_haut As Single
    Dim H_conv As Single
    Dim BETA As Single
    Dim BETAXX As Single
    ''' <summary>
    ''' Blind count, 0 or 1. Because verre_store reads this field directly, labels depend on the
    ''' last file read.
    ''' </summary>
    Dim nsto As Byte
    Dim position_du_store As Byte
    Dim ESTO As Single
    Dim Esp_periph_lat As Single
    Dim Esp_periph_bas As Single
    Dim Esp_periph_haut As Single
    Dim nvit As Byte 'nombre de vitrages
    Dim Largeur_vitrage As Single
    Dim Hauteur_vitrage As Single
    Dim Nombre_vitrages_et_store As Byte 'nombre de vitrages, plus le store eventuel
    Dim Nombre_elements_thermiques As Byte 'ne pas confondre avec le nombre de vitrages (lames de verre + lames d'air)
    ''' <summary>
    ''' Temperature vector. V(1..N) are element temperatures in Celsius and V(N+1..2N-1) are gap air
    ''' temperatures, with N = Nombre_vitrages_et_store. Before each solve V holds the right-hand
    ''' side, and the solve overwrites it with the solution.
    ''' </summary>
    Dim V() As Single
    Dim Rapq As Single
    Dim Temperature_de_sortie As Single
    ''' <summary>
    ''' In the ventilated case Q is the flow term: Q = 0.34·Debit/(width·height)·1e6 for forced
    ''' flow, or the opening coefficient for natural flow. Coefficient_U_Ventile later overwrites it
    ''' with the value read back from the temporary file.
    ''' </summary>
    Dim Q As Single 'debit de la ventilation

    Dim INCLINAISON As Single

    ''' <summary>
    ''' Stefan–Boltzmann constant in W/(m²·K⁴), used in every linearised radiative coefficient
    ''' 4·σ·ε·T³.
    ''' </summary>
    Const sigma As Single = 0.0000000567

    Dim REF_GLOBALE, TR_GLOBALE, ABS_GLOBALE As Single

    ''' <summary>
    ''' Convergence flag shared by energ41, the two C_est_la_fin routines, EN673 and U_sans_store.
    ''' Each loop that tests it sets it just before looping.
    ''' </summary>
    Dim fin As Boolean

    ''' <summary>
    ''' Hi_lu is the interior coefficient exactly as read, before lire_entrees adds the emissivity
    ''' correction to HI. Hi_673 is the interior coefficient that EN673 computes for its own
    ''' resistance.
    ''' </summary>
    Public Hi_lu As Single
    Public U_EN673 As Single
    Public Hi_673 As Single

    ''' <summary>
    ''' Runs the whole optical and thermal solve on the loaded module state, then writes
    ''' fichier_sortie under PATHTEMP\Temp. Each record is a label followed by a value, in a fixed
    ''' order. Coefficient_U and Coefficient_U_Ventile read this order positionally, so adding,
    ''' removing or reordering any WriteLine shifts every value they pick up.
    ''' </summary>
    Private Sub energ41(ByVal fichier_sortie As String)
        Dim TRV(,), S(,), ABV(,), Txext(,) As Single
        Dim MTota(225) As Single
        Dim VV As Single
        Dim Y() As Single
        Dim WT() As Single
        Dim EPS(4) As Single
        ' These locals shadow the public HR, HC and EPSI arrays. Index 4 is the highest gap index,
        ' so at most five elements are supported.
        Dim HR(4) As Single
        Dim HC(4) As Single
        Dim LAL, ardec, RBID, BID, BIDQ, T, RSG, HV0H, HI0, Tam, RAM, N As Single
        Dim iv As Byte
        Dim KOD, NV As Short
        Dim KOM As Integer
        Dim ENTET As String
        Dim SORTIE(6) As Single

        Const nom = ""

        ENTET = nom

        ' N elements separated by N-1 gaps give 2N-1 temperature unknowns. For example, three
        ' panes and one blind give N = 4 and 7 unknowns, within the 9×9 block that the matrix
        ' builders clear.
        Nombre_vitrages_et_store = nvit + nsto
        Nombre_elements_thermiques = 2 * Nombre_vitrages_et_store - 1

        'tableur des entrees du systeme de resolution energetique

        TRAEM_Values(nvit, position_du_store, nsto, Te_vitrage, Re_vitrage, Ae_vitrage, Ee_vitrage, TST, RST, AST, EMST, TRV, S, ABV, Txext)


        'matrice des entrees du systeme de resolution energetique

        conditionner_matrice_caract_energ(TRV, S, ABV, WT, Y, Nombre_vitrages_et_store)

        ' Solves the 3N optical unknowns in place. Afterwards Y(3k-2), Y(3k-1) and Y(3k) hold, for
        ' a unit flux arriving from outside, the flux leaving element k outward, the flux absorbed
        ' in k and the flux leaving k inward.
        Resolution_systeme(Y, WT, 3 * Nombre_vitrages_et_store, 1, 0.00001)


        ' The flux leaving the last element inward is the system transmittance, and reflectance
        ' follows by balance. For example, T = 0.6 with absorptions 0.10 and 0.05 gives R = 0.25.
        TR_GLOBALE = Y(3 * Nombre_vitrages_et_store)
        ABS_GLOBALE = 0
        For NV = 1 To Nombre_vitrages_et_store
            Absorption_effective(NV) = Y(2 + 3 * (NV - 1))
            ABS_GLOBALE = ABS_GLOBALE + Absorption_effective(NV)
        Next NV
        REF_GLOBALE = 1 - TR_GLOBALE - ABS_GLOBALE

        '' prise en compte de l'absorption spectrale


        If SpectralIndex = 1 Then
            ' Replaces the transmittance, absorption and reflectance just computed with values
            ' from the spectral result file. It must stay before the temperature loops, which read
            ' Absorption_effective.
            InputSpectralData()
        End If

        '************ valeur du coefficient Hxi 

        RSG = nsto * HXI_f(nsto, BETA, Largeur_vitrage, Hauteur_vitrage, Esp_periph_haut, Esp_periph_bas, Esp_periph_lat)
        ARDEC = RSG
        ' The ventilated path applies when any of the three gas selectors is at index 2. The same
        ' test is repeated for loop selection and for output, so all three copies must stay
        ' identical.
        If frmXPP50.cboGaz00.SelectedIndex = 2 Or frmXPP50.cboGaz01.SelectedIndex = 2 Or frmXPP50.cboGaz02.SelectedIndex = 2 Then
            'determination de htot

            Mise_a_zero_des_espaces_peripheriques()


            ' Opening coefficient of the ventilated gap, computed from the ventilation openings as
            ' for one blind with zero openness. It later serves as the base that
            ' C_est_la_fin_Ventile scales by the square root of the temperature difference.
            HV0H = HXI_f(1, 0, Largeur_vitrage, Hauteur_vitrage, Esp_ventil_haut, Esp_ventil_bas, Esp_ventil_lat)
            Select Case ventilation_forcee
                Case False
                    RBID = HV0H
                    Q = RBID
                    BID = RBID
                    VV = 0
                Case True
                    ' Forced-flow conversion. For example, Debit = 100 with width = height = 1000
                    ' gives Q = 0.34·100/1000/1000·10000·100 = 34, and then HI0 = 34/8 = 4.25.
                    Q = 0.34 * Debit / Largeur_vitrage / Hauteur_vitrage * 10000 * 100
                    RBID = Q
                    VV = Q
            End Select
            'meme traitement des rapports d'aire pour les differentes configurations de ventilation
            HI0 = VV / 2 / 4
            ' HI0 is the flow ratio used in the exponential Rapq formula. The floor keeps 1/HI0
            ' finite; with natural flow VV is 0, so HI0 starts at the floor.
            If HI0 < 0.000001 Then HI0 = 0.000001
        End If
        ' ******************************************************************************
        'determination de la conductivite moyenne equivalente
        'initialisation des calculs de rayonnement
        LAL = LAL / Hauteur_vitrage * 100
        ' debut de boucle du caclul des temp de verres
        Tam = 283
        ' Initial guess for every gap, before any temperatures exist: a mean of 283 K and a
        ' difference of 15 K. The loops below replace both with values derived from the solved
        ' temperatures.
        T = 15
        BETAXX = BETA / 100

        ' Txext is the merged emissivity array produced by TRAEM_Values. This call fills HR and
        ' EPS per gap, and fills RAM only when the blind sits strictly between two elements;
        ' otherwise RAM stays 0.
        calcul_des_coefficients_echange_rad(Txext, Tam, position_du_store, RAM, HR, EPS, Nombre_vitrages_et_store)

        For NV = 1 To Nombre_vitrages_et_store - 1
            'calcul de hc coeff d'echange convectif et nusselt
            HC(NV) = Coef_echange_convectif(Tam, T, EPAR(NV), INCLINAISON, Pourcent_Arg(NV), Pourcent_Kr(NV), Pourcent_Xe(NV), Pourcent_Air(NV))

        Next NV


        fin = False

        If frmXPP50.cboGaz00.SelectedIndex = 2 Or frmXPP50.cboGaz01.SelectedIndex = 2 Or frmXPP50.cboGaz02.SelectedIndex = 2 Then
            'boucle specifique al'iteration du calcul de la ventilation
            KOD = 0
            ' Each pass builds the matrix from the current coefficients, solves it for V, and then
            ' recomputes HR, HC, ARDEC, RBID and HI0 from the new temperatures. The loop ends when
            ' nothing moved beyond the tolerances of C_est_la_fin_Ventile, or after 200 passes.
            Do While fin = False And KOD < 200
                KOD = KOD + 1
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' debut du traitement de l'iteration
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' programmation des coefficients de l'iteration precedente
                conditionner_matrice_temperatures_Ventile(Absorption_effective, BETAXX, MTota, HC, HR, RAM, FI, HE, HI, Nombre_elements_thermiques, Nombre_vitrages_et_store, position_du_store, TE, TI, V, ARDEC, RBID, HI0, Temperature_entree, VV)
                ' fin de la programmation de l'iteration
                Resolution_systeme(V, MTota, Nombre_elements_thermiques, 1, 0.0001)

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' test de fin de l'iteration
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                C_est_la_fin_Ventile(Pourcent_Arg, Pourcent_Kr, Pourcent_Xe, Pourcent_Air, T, EPAR, EPS, HC, ardec, RSG, RBID, HV0H, HR, INCLINAISON, Nombre_vitrages_et_store, position_du_store, TE, TI, V, VV, HI0, H_conv, fin)

            Loop
            ' fin de la boucle d'iteration si le resultat est valide
            ' calcul de la temperature de sortie de l'air ventile
            BIDQ = 1 - Math.Exp(-1 / HI0)
            Rapq = BIDQ / (1 - HI0 * BIDQ)
            Temperature_de_sortie = Tsortie(Rapq, Nombre_vitrages_et_store)
        Else
            N = 0
            ' fin is reset only before these loops. Once the inner loop converges, every later
            ' outer pass skips it, so the outer count of 10 matters only when the inner loop stops
            ' at its cap of 100 passes.
            Do While N < 10
                N = N + 1
                KOM = 0
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' debut du traitement de l'iteration
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' programmation des coefficients de l'iteration precedente
                Do While fin = False
                    ' modif le 11/9/2007
                    conditionner_matrice_temperatures(Absorption_effective, BETAXX, MTota, HC, HR, RAM, FI, HE, HI, Nombre_elements_thermiques, Nombre_vitrages_et_store, position_du_store, TE, TI, V, ARDEC)

                    ' fin de la programmation de l'iteration
                    Resolution_systeme(V, MTota, Nombre_elements_thermiques, 1, 0.0001)
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ' test de fin de l'iteration
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    C_est_la_fin(Pourcent_Arg, Pourcent_Kr, Pourcent_Xe, Pourcent_Air, T, EPAR, EPS, HC, ardec, RSG, HR, INCLINAISON, Nombre_vitrages_et_store, position_du_store, TE, TI, V, fin)
                    ' modif le 11/9/2007

                    KOM = KOM + 1
                    If KOM = 100 Then
                        Exit Do
                    End If
                Loop
            Loop
        End If


        ''''''''''''''''' resultats


        '****modoff*** ecritures sur les fichiers resultats

        iv = FreeFile()
        Dim filepath As Object = PATHTEMP & "\Temp\" & fichier_sortie
        ' Output mode truncates any earlier file with the same name.
        FileOpen(iv, filepath, OpenMode.Output)
        'valeurs des entrees
        SORTIE(1) = FI
        SORTIE(2) = HE
        SORTIE(3) = HI
        SORTIE(4) = TE
        SORTIE(5) = TI

        ' First record: an empty label followed by FI, HE, HI, TE and TI. The readers load these
        ' five values back into SORTIE(1..5) and then into the module fields.
        WriteLine(iv, ENTET, SORTIE(1), SORTIE(2), SORTIE(3), SORTIE(4), SORTIE(5))
        WriteLine(iv, " **********   SORTIES      ***************   ")
        For NV = 1 To Nombre_vitrages_et_store
            ' Element temperatures in element order, labelled by verre_store. The reader keeps the
            ' second-to-last value as BID and the last one as TFSTO.
            WriteLine(iv, verre_store(NV, position_du_store), V(NV))
        Next
        For NV = Nombre_vitrages_et_store + 1 To Nombre_elements_thermiques
            ' Gap air temperatures. The reader loops over nombre_lame from the input file here, so
            ' it stays aligned only when that count equals N - 1.
            WriteLine(iv, "Temperature lame d'air " & NV - Nombre_vitrages_et_store, V(NV))
        Next

        For NV = 1 To Nombre_vitrages_et_store
            WriteLine(iv, "absorption effective " & verre_store(NV, position_du_store), Absorption_effective(NV))
        Next

        WriteLine(iv, "Transmission Globale", TR_GLOBALE)
        WriteLine(iv, "Absorption Globale", ABS_GLOBALE)
        WriteLine(iv, "Reflexion Globale", REF_GLOBALE)

        ' The local HR array is indexed here by pane count. Coefficient_U reads this value into
        ' Side_1, and the HXA value on the next record into Side_2.
        WriteLine(iv, "HR", HR(nvit))
        WriteLine(iv, "HXA", ARDEC)

        If frmXPP50.cboGaz00.SelectedIndex = 2 Or frmXPP50.cboGaz01.SelectedIndex = 2 Or frmXPP50.cboGaz02.SelectedIndex = 2 Then
            ' Three more records, written only in the ventilated case. Coefficient_U_Ventile reads
            ' them; Coefficient_U closes the file before reaching them.
            WriteLine(iv, "HXVB", RBID)
            WriteLine(iv, "Temperature de sortie", Temperature_de_sortie)
            WriteLine(iv, "Debit calorifique", Q)

        End If
        FileClose(iv)
    End Sub

    ''' <summary>
    ''' Fills the matrix C and the right-hand side V for the 2N-1 temperatures of the plain case.
    ''' Example with two panes and no blind: (HR1+HC1+HE)·V1 - HR1·V2 - HC1·V3 = HE·TE + α1·FI, the
    ''' same for pane 2 with HI·TI, and the gap row 2·HC1·V3 = HC1·(V1+V2), which puts the gap air
    ''' at the mean of the two panes.
    ''' </summary>
    Private Sub conditionner_matrice_temperatures(ByRef Absorption_effective() As Single, ByVal BETAXX As Single, ByRef C() As Single, ByRef HC() As Single, ByRef HR() As Single, ByVal hrv As Single, ByVal FI As Single, ByVal HE As Single, ByVal HI As Single, ByVal Nombre_elements_thermiques As Byte, ByVal Nombre_vitrages_et_store As Byte, ByVal position_store As Byte, ByVal TE As Single, ByVal TI As Single, ByRef V() As Single, ByVal HXA As Single)
        ' les equations sont redondantes. 
        '
        ' Si il y a n vitrages et une lame d'air, on a seulement 2n+1 equations independantes sur les 2n+2 equations ecrites (temperatures verre1, lame d'air1, verre2, lame d'air2, ......, lame d'air n-1, verre n)
        ' on se sert de la premiere ligne de l'equation (temperatures verre 1) pour calculer la temperature de la lame d'air 1, 
        ' puis on ecrit la deuxieme ligne de l'equation pour verre2 et so on jusqu'a verre n. La derniere equation non utilisee est l'equation ecrite pour la lame d'air n
        '
        Dim HR_m_v As Single
        Dim J1, NV, NV1, NV2, NVC, NLM, NL, NLC As Byte
        ' ReDim replaces V with a new zeroed array, so the previous solution is gone. C_est_la_fin
        ' must therefore read V between the solve and the next build.
        ReDim V(9)

        ' Only the first 81 slots are cleared, which covers up to 9 unknowns although MTota has
        ' 225.
        For J1 = 1 To 81
            C(J1) = 0
        Next
        For J1 = 1 To 9
            V(J1) = 0
        Next

        ' Exterior film heat goes to element 1, interior film heat to element N, and absorbed
        ' solar FI·α to each element. With a single element, both film terms land in V(1).
        V(1) = HE * TE
        V(Nombre_vitrages_et_store) = V(Nombre_vitrages_et_store) + HI * TI 'HI affecte seulement la derniere equation 
        For NV = 1 To Nombre_vitrages_et_store
            V(NV) = V(NV) + Absorption_effective(NV) * FI
        Next

        ' definition du coefficient Cij avec I = position, J = ILCP
        For NV1 = 1 To Nombre_vitrages_et_store
            For NV2 = 1 To Nombre_vitrages_et_store
                ' The pair (NV1, NV2) maps to flat slot Nombre_elements_thermiques·(NV1-1) + NV2.
                ' For example, with 7 unknowns the pair (2,3) is slot 10.
                NVC = Nombre_elements_thermiques * (NV1 - 1) + NV2
                If NV1 <> NV2 Then
                    ' Radiation between neighbouring elements when neither is the blind. Elements
                    ' on both sides of the blind also get a direct link hrv·BETAXX, the share that
                    ' passes through the blind's openness.
                    If Not (position_store = NV1) And Not (position_store = NV2) Then
                        If NV2 = NV1 + 1 Then C(NVC) = -HR(NV1)
                        If NV2 = NV1 - 1 Then C(NVC) = -HR(NV2)
                        If NV2 = NV1 + 2 And position_store = NV1 + 1 Then C(NVC) = -hrv * BETAXX
                        If NV2 = NV1 - 2 And NV1 > 0 Then
                            If position_store = NV1 - 1 Then C(NVC) = -hrv * BETAXX
                        End If
                    Else
                        ' A coupling that touches the blind keeps only the 1 - BETAXX share of the
                        ' radiative exchange, where BETAXX = BETA/100.
                        If position_store = NV1 Then
                            If NV2 = NV1 + 1 Then C(NVC) = -HR(NV1) * (1 - BETAXX)
                            If NV2 = NV1 - 1 Then C(NVC) = -HR(NV2) * (1 - BETAXX)
                        ElseIf position_store = NV2 Then
                            If NV1 = NV2 + 1 Then C(NVC) = -HR(NV2) * (1 - BETAXX)
                            If NV1 = NV2 - 1 Then C(NVC) = -HR(NV1) * (1 - BETAXX)
                        End If
                    End If
                End If
            Next
        Next
        ' suite Cij
        NLM = Nombre_elements_thermiques
        ' Convection couplings. Gap k lies between elements k and k+1 and is unknown N+k. Each
        ' coefficient is written in both mirrored slots, so this block stays symmetric.
        For NV1 = 1 To Nombre_vitrages_et_store
            For NL = Nombre_vitrages_et_store + 1 To NLM
                NVC = Nombre_elements_thermiques * (NV1 - 1) + NL
                NLC = Nombre_elements_thermiques * (NL - 1) + NV1

                If NL = Nombre_vitrages_et_store + NV1 Then
                    C(NVC) = -HC(NV1)
                    C(NLC) = C(NVC)
                End If

                If NL = Nombre_vitrages_et_store + NV1 - 1 Then
                    C(NVC) = -HC(NV1 - 1)
                    C(NLC) = C(NVC)
                End If
            Next
        Next
        '
        'si un store est present dans un espace non chauffe
        '
        For NV1 = 1 To Nombre_vitrages_et_store - 1
            For NL = 1 To Nombre_vitrages_et_store - 1
                ' Addresses the pair of gaps (N+NV1, N+NL). The HXA coupling joins the two gaps on
                ' either side of the blind, which exchange air through its edges.
                NVC = Nombre_elements_thermiques * (NV1 + Nombre_vitrages_et_store - 1) + NL + Nombre_vitrages_et_store
                If NL = NV1 + 1 And position_store = NL Then C(NVC) = -HXA
                If NL = NV1 - 1 And position_store = NV1 Then C(NVC) = -HXA
            Next
        Next
        'diagonale principale
        For NV1 = 1 To Nombre_elements_thermiques
            ' Each diagonal equals minus the sum of its line's off-diagonal entries, so the
            ' balance is zero when all temperatures are equal. Film and boundary conductances are
            ' then added on top together with their source temperatures.
            NVC = Nombre_elements_thermiques * (NV1 - 1) + NV1
            For NL = 1 To Nombre_elements_thermiques
                If NL <> NV1 Then
                    NLC = Nombre_elements_thermiques * (NV1 - 1) + NL
                    C(NVC) = C(NVC) - C(NLC)
                End If
            Next NL
            If NV1 = 1 Then C(NVC) = C(NVC) + HE
            If NV1 = Nombre_vitrages_et_store Then C(NVC) = C(NVC) + HI

            ' Blind outermost: gap 1 exchanges HXA with the exterior air, and element 2 radiates
            ' to the exterior through the open share BETAXX. The next two blocks apply the same
            ' terms toward TI when the blind is innermost.
            If NV1 = Nombre_vitrages_et_store + 1 And position_store = 1 Then
                C(NVC) = C(NVC) + HXA
                V(NV1) = V(NV1) + HXA * TE
            End If

            If NV1 = 2 And position_store = 1 Then
                C(NVC) = C(NVC) + HR(1) * BETAXX
                V(NV1) = V(NV1) + HR(1) * BETAXX * TE
            End If

            If NV1 = Nombre_elements_thermiques And position_store = Nombre_vitrages_et_store Then
                C(NVC) = C(NVC) + HXA
                V(NV1) = V(NV1) + HXA * TI
            End If
            If NV1 = Nombre_vitrages_et_store - 1 And position_store = Nombre_vitrages_et_store Then
                C(NVC) = C(NVC) + HR(NV1) * BETAXX
                V(NV1) = V(NV1) + HR(NV1) * BETAXX * TI
                HR_m_v = HR(NV1) * BETAXX
            End If

        Next NV1

    End Sub
    ''' <summary>
    ''' Builds the same system as conditionner_matrice_temperatures and adds one term to the
    ''' diagonal of the ventilated gap's row. Forced flow adds QQ·Rapq, with the inlet temperature
    ''' on the right-hand side. Natural flow adds HXVA, with TE or TI as the source temperature
    ''' depending on ventilation_sur_exterieur.
    ''' </summary>
    Private Sub conditionner_matrice_temperatures_Ventile(ByRef Absorption_effective() As Single, ByVal BETAXX As Single, ByRef C() As Single, ByRef HC() As Single, ByRef HR() As Single, ByVal hrv As Single, ByVal FI As Single, ByVal HE As Single, ByVal HI As Single, ByVal Nombre_elements_thermiques As Byte, ByVal Nombre_vitrages_et_store As Byte, ByVal position_store As Byte, ByVal TE As Single, ByVal TI As Single, ByRef V() As Single, ByVal HXA As Single, ByVal HXVA As Single, ByVal H0H As Single, ByVal Temperature_entree As Single, ByVal QQ As Single)
        ' les equations sont redondantes. 
        '
        ' Si il y a n vitrages et une lame d'air, on a seulement 2n+1 equations independantes sur les 2n+2 equations ecrites (temperatures verre1, lame d'air1, verre2, lame d'air2, ......, lame d'air n-1, verre n)
        ' on se sert de la premiere ligne de l'equation (temperatures verre 1) pour calculer la temperature de la lame d'air 1, 
        ' puis on ecrit la deuxieme ligne de l'equation pour verre2 et so on jusqu'a verre n. La derniere equation non utilisee est l'equation ecrite pour la lame d'air n
        '
        Dim HR_m_v As Single
        Dim J1, NV, NV1, NV2, NVC, NLM, NL, NLC As Byte
        Dim BID As Single
        ReDim V(9)

        For J1 = 1 To 81
            C(J1) = 0
        Next
        For J1 = 1 To 9
            V(J1) = 0
        Next

        V(1) = HE * TE
        V(Nombre_vitrages_et_store) = V(Nombre_vitrages_et_store) + HI * TI 'HI affecte seulement la derniere equation 
        For NV = 1 To Nombre_vitrages_et_store
            V(NV) = V(NV) + Absorption_effective(NV) * FI
        Next

        ' definition du coefficient Cij avec I = position, J = ILCP
        For NV1 = 1 To Nombre_vitrages_et_store
            For NV2 = 1 To Nombre_vitrages_et_store
                NVC = Nombre_elements_thermiques * (NV1 - 1) + NV2
                If NV1 <> NV2 Then
                    If Not (position_store = NV1) And Not (position_store = NV2) Then
                        If NV2 = NV1 + 1 Then C(NVC) = -HR(NV1)
                        If NV2 = NV1 - 1 Then C(NVC) = -HR(NV2)
                        If NV2 = NV1 + 2 And position_store = NV1 + 1 Then C(NVC) = -hrv * BETAXX
                        If NV2 = NV1 - 2 And NV1 > 0 Then
                            If position_store = NV1 - 1 Then C(NVC) = -hrv * BETAXX
                        End If
                    Else
                        If position_store = NV1 Then
                            If NV2 = NV1 + 1 Then C(NVC) = -HR(NV1) * (1 - BETAXX)
                            If NV2 = NV1 - 1 Then C(NVC) = -HR(NV2) * (1 - BETAXX)
                        ElseIf position_store = NV2 Then
                            If NV1 = NV2 + 1 Then C(NVC) = -HR(NV2) * (1 - BETAXX)
                            If NV1 = NV2 - 1 Then C(NVC) = -HR(NV1) * (1 - BETAXX)
                        End If
                    End If
                End If

            Next
        Next
        ' suite Cij
        NLM = Nombre_elements_thermiques
        For NV1 = 1 To Nombre_vitrages_et_store
            For NL = Nombre_vitrages_et_store + 1 To NLM
                NVC = Nombre_elements_thermiques * (NV1 - 1) + NL
                NLC = Nombre_elements_thermiques * (NL - 1) + NV1

                If NL = Nombre_vitrages_et_store + NV1 Then
                    C(NVC) = -HC(NV1)
                    C(NLC) = C(NVC)
                End If

                If NL = Nombre_vitrages_et_store + NV1 - 1 Then
                    C(NVC) = -HC(NV1 - 1)
                    C(NLC) = C(NVC)
                End If

            Next
        Next
        '
        'si un store est present dans un espace non chauffe
        '
        For NV1 = 1 To Nombre_vitrages_et_store - 1
            For NL = 1 To Nombre_vitrages_et_store - 1
                NVC = Nombre_elements_thermiques * (NV1 + Nombre_vitrages_et_store - 1) + NL + Nombre_vitrages_et_store
                If NL = NV1 + 1 And position_store = NL Then C(NVC) = -HXA
                If NL = NV1 - 1 And position_store = NV1 Then C(NVC) = -HXA
            Next
        Next
        'diagonale principale
        For NV1 = 1 To Nombre_elements_thermiques
            NVC = Nombre_elements_thermiques * (NV1 - 1) + NV1
            For NL = 1 To Nombre_elements_thermiques
                If NL <> NV1 Then
                    NLC = Nombre_elements_thermiques * (NV1 - 1) + NL
                    C(NVC) = C(NVC) - C(NLC)
                End If
            Next NL
            If NV1 = 1 Then C(NVC) = C(NVC) + HE
            If NV1 = Nombre_vitrages_et_store Then C(NVC) = C(NVC) + HI

            If NV1 = Nombre_vitrages_et_store + 1 And position_store = 1 Then
                C(NVC) = C(NVC) + HXA
                V(NV1) = V(NV1) + HXA * TE
            End If

            If NV1 = 2 And position_store = 1 Then
                C(NVC) = C(NVC) + HR(1) * BETAXX
                V(NV1) = V(NV1) + HR(1) * BETAXX * TE
            End If

            If NV1 = Nombre_elements_thermiques And position_store = Nombre_vitrages_et_store Then
                C(NVC) = C(NVC) + HXA
                V(NV1) = V(NV1) + HXA * TI
            End If
            If NV1 = Nombre_vitrages_et_store - 1 And position_store = Nombre_vitrages_et_store Then
                C(NVC) = C(NVC) + HR(NV1) * BETAXX
                V(NV1) = V(NV1) + HR(NV1) * BETAXX * TI
                HR_m_v = HR(NV1) * BETAXX
            End If
            ' The ventilated gap is unknown N + position_ventilation. Rapq is stored in the module
            ' field as a side effect. When H0H sits at its floor of 1e-6, BID is 1 and Rapq is
            ' about 1, so the gap is tied to the inlet temperature through the whole flow term.
            If NV1 = position_ventilation + Nombre_vitrages_et_store Then
                If ventilation_forcee = True Then
                    BID = 1 - Math.Exp(-1 / H0H)
                    Rapq = BID / (1 - H0H * BID)
                    C(NVC) = C(NVC) + QQ * Rapq
                    V(NV1) = V(NV1) + QQ * Temperature_entree * Rapq
                Else
                    C(NVC) = C(NVC) + HXVA
                    If ventilation_sur_exterieur = True Then
                        V(NV1) = V(NV1) + HXVA * TE
                    Else
                        V(NV1) = V(NV1) + HXVA * TI
                    End If
                End If
            End If


        Next NV1


    End Sub
    ''' <summary>
    ''' Builds the merged arrays T, R, a and EM, sized for panes plus blind. Each pane at or after
    ''' the blind position moves down one slot, and the blind fills its own slot. For example, three
    ''' panes with the blind at 2 give pane1→1, blind→2, pane2→3, pane3→4.
    ''' </summary>
    Private Sub TRAEM_Values(ByVal nombre_de_vitrages As Single, ByVal position_du_store As Byte, ByVal nombre_de_store As Byte, ByRef TV(,) As Single, ByRef RV(,) As Single, ByRef AV(,) As Single, ByRef EMV(,) As Single, ByRef TST(,) As Single, ByRef RST(,) As Single, ByRef AST(,) As Single, ByRef EMST(,) As Single, ByRef T(,) As Single, ByRef R(,) As Single, ByRef a(,) As Single, ByRef EM(,) As Single)
        Dim N As Byte
        Dim NVC As Byte
        Dim [IF] As Byte

        ReDim T(nombre_de_vitrages + nombre_de_store, 2)
        ReDim R(nombre_de_vitrages + nombre_de_store, 2)
        ReDim a(nombre_de_vitrages + nombre_de_store, 2)
        ReDim EM(nombre_de_vitrages + nombre_de_store, 2)

        For N = 1 To nombre_de_vitrages
            NVC = N
            ' N > position - 1 is the same test as N >= position. Without a blind the position is
            ' ignored.
            If nombre_de_store > 0 And N > position_du_store - 1 Then NVC = N + 1
            For [IF] = 1 To 2
                T(NVC, [IF]) = TV(N, [IF])
                R(NVC, [IF]) = RV(N, [IF])
                a(NVC, [IF]) = AV(N, [IF])
                EM(NVC, [IF]) = EMV(N, [IF])
            Next
        Next


        If nombre_de_store > 0 Then
            NVC = position_du_store

            For [IF] = 1 To 2
                T(NVC, [IF]) = TST(1, [IF])
                R(NVC, [IF]) = RST(1, [IF])
                a(NVC, [IF]) = AST(1, [IF])
                EM(NVC, [IF]) = EMST(1, [IF])
            Next
        End If

    End Sub
    ''' <summary>
    ''' Gaussian elimination with full pivoting on an M×M matrix stored flat in a, where consecutive
    ''' slots run down a column and Step M moves along a row. R holds N right-hand sides of length M
    ''' and is overwritten with the solution; a is destroyed. Arguments are late-bound Objects.
    ''' </summary>
    Private Sub Resolution_systeme(ByRef R As Object, ByRef a As Object, ByRef M As Object, ByRef N As Object, ByRef EPS As Object)


        ' M <= 0 returns at once and leaves R unchanged.
        If M <= 0 Then
            Exit Sub

        End If
        Dim MM As Single = 0
        Dim IMAX, I, II, J, K, L, LPM, LEND, KPN, JPL, KPJ As Short
        Dim Intermediaire1, Intermediaire2 As Single

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '                                                                            '
        '   recherche du pivot maximum (de sa position imax       '
        '                                                                            '
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        KPJ = M * M
        KPN = N * M

        For I = 1 To KPJ
            Intermediaire1 = Math.Abs(a(I))
            If Intermediaire1 > MM Then
                MM = Intermediaire1
                IMAX = I
            End If

        Next

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '                                                                            '
        '   mise a zero de la colonne pivot sous la diagonale         '
        '                                                                            '
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Intermediaire2 = EPS * MM
        JPL = 1
        For LPM = 1 To M
            ' A largest magnitude of zero means the remaining submatrix is all zero. The routine
            ' then returns with R only partly transformed.
            If MM <= 0 Then
                Exit Sub

            Else

                Intermediaire2 = 1 / a(IMAX)
                ' L becomes the pivot's column counted from 0. IMAX then becomes the pivot's row
                ' offset below the current row LPM, and L its column offset to the right of LPM.
                L = Fix((IMAX - 1) / M)
                IMAX = IMAX - L * M - LPM
                L = L + 1 - LPM


                ' Swaps row LPM with the pivot row in every right-hand side, dividing by the pivot
                ' along the way.
                For I = LPM To KPN Step M
                    II = I + IMAX
                    Intermediaire1 = Intermediaire2 * R(II)
                    R(II) = R(I)
                    R(I) = Intermediaire1
                Next

                If LPM >= M Then
                    Exit For
                Else

                    LEND = JPL + M - LPM
                    ' Column interchange, which brings the pivot column to position LPM over the
                    ' rows not yet eliminated.
                    If L > 0 Then
                        K = L * M
                        For I = JPL To LEND
                            Intermediaire1 = a(I)
                            II = I + K
                            a(I) = a(II)
                            a(II) = Intermediaire1
                        Next
                    End If
                    For I = JPL To KPJ Step M
                        II = I + IMAX
                        Intermediaire1 = Intermediaire2 * a(II)
                        a(II) = a(I)
                        a(I) = Intermediaire1
                    Next

                    ' The pivot slot equals 1 after scaling, so it is reused to store the column
                    ' shift L, which the back-substitution reads back to undo the interchange.
                    a(JPL) = L

                    MM = 0
                    JPL = JPL + 1

                    L = 0
                    ' Eliminates below the pivot and, in the same sweep, finds the largest
                    ' remaining entry to serve as the next pivot.
                    For K = JPL To LEND
                        Intermediaire2 = -a(K)
                        J = K + M
                        L = L + 1

                        For I = J To KPJ Step M
                            II = I - L
                            a(I) = a(I) + Intermediaire2 * a(II)
                            Intermediaire1 = Math.Abs(a(I))

                            If Intermediaire1 > MM Then
                                MM = Intermediaire1
                                IMAX = I
                            End If

                        Next I
                        For I = LPM To KPN Step M
                            II = I + L
                            R(II) = R(II) + Intermediaire2 * R(I)
                        Next I
                    Next K
                End If
            End If


            JPL = JPL + M
        Next LPM

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '                                                                            '
        '     formation du vecteur solution (contenu dans la matrice r)         '
        '                                                                            '
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If M < 1 Then
            Exit Sub
        ElseIf M > 1 Then
            J = KPJ + M
            JPL = M + 1

            For IMAX = 2 To M
                K = JPL - IMAX
                J = J - JPL
                I = J - M
                I = a(I)
                For L = K To KPN Step M
                    Intermediaire1 = R(L)
                    II = L
                    For LPM = J To KPJ Step M
                        II = II + 1
                        Intermediaire1 = Intermediaire1 - a(LPM) * R(II)
                    Next
                    LPM = L + I
                    R(L) = R(LPM)
                    R(LPM) = Intermediaire1
                Next
            Next IMAX

        End If

    End Sub
    ''' <summary>
    ''' Builds the 3N optical system. Ce starts as the identity, and each negative entry couples one
    ''' element's unknowns to a flux leaving a neighbour. The right-hand side Xe is the response of
    ''' element 1 to a unit flux from outside. Ce is sized 256, which covers up to 15 unknowns.
    ''' </summary>
    Private Sub conditionner_matrice_caract_energ(ByRef T(,) As Single, ByRef R(,) As Single, ByRef a(,) As Single, ByRef Ce() As Single, ByRef Xe() As Single, ByVal Nombre_vitrages_et_store As Byte)
        Dim N, NX, I, ii As Short

        ReDim Xe(3 * Nombre_vitrages_et_store)
        ReDim Ce(256)
        For N = 1 To 3 * Nombre_vitrages_et_store
            Xe(N) = 0
            For NX = 1 To 3 * Nombre_vitrages_et_store
                Ce(N + 3 * Nombre_vitrages_et_store * (NX - 1)) = 0
            Next NX
            Ce(N + 3 * Nombre_vitrages_et_store * (N - 1)) = 1
        Next N

        Xe(1) = R(1, 1)
        Xe(2) = a(1, 1)
        Xe(3) = T(1, 1)
        For I = 2 To Nombre_vitrages_et_store
            ' Column 3I-3, the flux leaving element I-1 inward, feeds element I's three rows
            ' through its face-1 R, a and T. For example, with N = 2 and I = 2 this fills rows 4,
            ' 5 and 6 of column 3.
            ii = 3 * Nombre_vitrages_et_store * (3 * I - 4)
            Ce(3 * I - 2 + ii) = -R(I, 1)
            Ce(3 * I - 1 + ii) = -a(I, 1)
            Ce(3 * I + ii) = -T(I, 1)
        Next I
        '
        For I = 1 To Nombre_vitrages_et_store - 1
            ' Column 3I+1, the flux leaving element I+1 outward, comes back through element I's
            ' face 2. T passes it outward, a absorbs it and R sends it inward again. For example,
            ' with N = 2 and I = 1 this fills rows 1, 2 and 3 of column 4.
            ii = 3 * Nombre_vitrages_et_store * (3 * I)
            Ce(3 * I - 2 + ii) = -T(I, 2)
            Ce(3 * I - 1 + ii) = -a(I, 2)
            Ce(3 * I + ii) = -R(I, 2)
        Next I
    End Sub
    ''' <summary>
    ''' Chimney-effect coefficient of the gaps around a blind or openings. BBB is the lateral and
    ''' open area scaled by 2/3 of the height, AAA the bottom gap area and CCC the top gap area.
    ''' CALZX places the neutral axis, and the result combines bottom and lateral flows over the
    ''' glazing area. It also writes module BETAXX, which energ41 sets again before use.
    ''' </summary>
    Private Function HXI_f(ByVal nsto As Byte, ByVal BETA As Byte, ByVal LARGEUR As Single, ByVal HAUTEUR As Single, ByVal Esp_periph_haut As Single, ByVal Esp_periph_bas As Single, ByVal Esp_periph_lat As Single) As Single


        '***********************************************************
        'Subroutine Calcul du coefficient Hxi pour les volets ou stores
        ' Ceci pour un store situe dans une lame d'air 
        ' ou module mince module, non areation a la chaleur
        ' distributeur sup ouvert assurant la ventilation. Espace périphérique chauffé
        '***********************************************************

        Dim AAA, BBB, CCC, AAA1, BBB1, Arde As Single
        Dim HXI As Single

        ' With nsto = 0, AAA, BBB and CCC stay 0, CALZX returns 0.5, and HXI comes out 0.
        If nsto > 0 Then
            BETAXX = BETA / 100
            BBB = (2 / 3) * HAUTEUR * ((2 * Esp_periph_lat) + (BETAXX * LARGEUR))
            AAA = Esp_periph_bas * LARGEUR
            CCC = Esp_periph_haut * LARGEUR
        End If

        AAA1 = CALZX(AAA, BBB, CCC)

        ' Calcul de la section de passage resultante
        BBB1 = AAA1 * HAUTEUR / 100
        'calcul de Hxi
        BBB = BBB / HAUTEUR * 100
        HXI = (193.392 * (AAA * BBB1 ^ (0.5) + BBB * BBB1 ^ 1.5)) / LARGEUR / HAUTEUR
        'division de l'effet cheminee par racine de 10 (La hauteur des vitrages est de 0.5 m au lieu de 1.5m)
        HXI = HXI / Math.Sqrt(10)
        Arde = HXI
        HXI_f = HXI


    End Function

    ''' <summary>
    ''' Finds the neutral-axis fraction x in [0,1] where FF is zero. It first tries 0.5, which is
    ''' exact when AAA = CCC, then uses false position. For example, A = 1, B = 0, C = 3: FF(0) = -3
    ''' and FF(1) = 1 give x = 0.75, then 0.847, converging to 0.9, where √x = 3√(1-x).
    ''' </summary>
    Public Function CALZX(ByRef AAA1 As Single, ByRef BBB1 As Single, ByRef CCC1 As Single) As Double
        '********************************************************
        'calcul de la section effective
        '********************************************************
        Dim F1, F2, F3, F4, F5 As Double


        F1 = 0.5
        If Math.Abs(FF(AAA1, BBB1, CCC1, F1)) < 0.001 Then
            'nou34
            CALZX = F1
        Else
            'nou36
            F1 = 0
            ' For non-negative inputs FF(0) = -C - B ≤ 0 and FF(1) = A + B ≥ 0, so the bracket
            ' [0,1] always contains a root.
            F2 = FF(AAA1, BBB1, CCC1, F1)
            F4 = F1
            F1 = 1
            F3 = FF(AAA1, BBB1, CCC1, F1)
            F5 = F1
            'nou29
            'rapprochement de la racine
            'valeur commune du sol sur les 2 axes
CELANOUS:
            'nou26
            F1 = F4 - F2 * (F5 - F4) / (F3 - F2)
            CALZX = F1
            If Math.Abs(FF(AAA1, BBB1, CCC1, F1)) < 0.001 Then
            Else
                'nou27
                If (FF(AAA1, BBB1, CCC1, F1) < 0) Then
                    F4 = F1
                    F2 = FF(AAA1, BBB1, CCC1, F1)
                    GoTo CELANOUS
                ElseIf (FF(AAA1, BBB1, CCC1, F1) > 0) Then
                    F5 = F1
                    F3 = FF(AAA1, BBB1, CCC1, F1)
                    GoTo CELANOUS
                End If
            End If
        End If


    End Function

    ''' <summary>
    ''' Flow balance at neutral-axis fraction x: inflow A·√x + B·x^1.5 minus outflow C·√(1-x) +
    ''' B·(1-x)^1.5.
    ''' </summary>
    Public Function FF(ByRef AAA2 As Single, ByRef BBB2 As Single, ByRef CCC2 As Single, ByRef Axe_neutrer2 As Double) As Double
        Dim reponse As Double
        reponse = (AAA2 * Axe_neutrer2 ^ 0.5) + BBB2 * (Axe_neutrer2 ^ 1.5) - CCC2 * (1 - Axe_neutrer2) ^ 0.5 - BBB2 * (1 - Axe_neutrer2) ^ 1.5
        FF = reponse
    End Function
    ''' <summary>
    ''' Convective coefficient of a gas gap. Properties are linear in Celsius, mixed by volume
    ''' fraction, and fed into a Nusselt correlation chosen by inclination. Example: 12 mm of air at
    ''' 283 K with DT = 15 vertical gives Gr·Pr ≈ 3100 and Nu ≈ 0.75, floored to 1, so the result is
    ''' 2·0.02496/0.012 ≈ 4.16.
    ''' </summary>
    Private Function Coef_echange_convectif(ByVal T As Single, ByVal DT As Single, ByVal EA As Single, ByVal INCLINAISON As Single, ByVal Pourcentage_Arg As Byte, ByVal Pourcentage_Kr As Byte, ByVal Pourcentage_Xe As Byte, ByVal Pourcentage_Air As Byte) As Single


        '****************************************************************************
        'SUBROUTINE QUI CALCULE LES COEFFICIENTS D'ECHANGE PAR CONVECTION
        '****************************************************************************


        Dim Ea_mm, Theta As Single
        Dim NL As Byte
        Dim Taux, Trxg, Trkr, Trxe As Single
        Dim Rho_Air, Lambda_Air, Visco_Air, PC_Air As Single
        Dim Rho_Arg, Lambda_Arg, Visco_Arg, PC_Arg As Single
        Dim Rho_Kr, Lambda_Kr, Visco_Kr, PC_Kr As Single
        Dim Rho_Xe, Lambda_Xe, Visco_Xe, PC_Xe As Single
        Dim Densite, Betamelange, Visco_dynamique, PCsigmatherm As Single
        Dim RAYLT, PRANDTL, NUSS As Single

        Ea_mm = EA / 1000.0
        Theta = T - 273.0
        NL = 1
        ' Inclination 60 or more uses the vertical correlation, 30 up to 60 the inclined one, and
        ' below 30 the horizontal one.
        If INCLINAISON < 60 Then NL = 2
        If INCLINAISON < 30 Then NL = 3 'facteur de correction du nusselt si la lame est inclinee par rapport a l'horizontale

        ' Percentages are used as given and are not rescaled to sum to 100.
        Taux = Pourcentage_Air / 100
        Trxg = Pourcentage_Arg / 100
        Trkr = Pourcentage_Kr / 100
        Trxe = Pourcentage_Xe / 100

        'Air
        Rho_Air = 1.277 - 0.0045 * Theta
        Lambda_Air = 0.02416 + 0.000080124 * Theta
        Visco_Air = 0.00001 * (1.711 + 0.005 * Theta)
        PC_Air = 1008

        'Argon
        Rho_Arg = 1.762 - 0.0063 * Theta
        Lambda_Arg = 0.01634 + 0.00005 * Theta
        Visco_Arg = 0.00001 * (2.101 + 0.0063 * Theta)
        PC_Arg = 519

        'Kripton
        Rho_Kr = 3.69 - 0.013 * Theta
        Lambda_Kr = 0.0087 + 0.000028 * Theta
        Visco_Kr = 0.00001 * (2.33 + 0.007 * Theta)
        PC_Kr = 245

        'Xenon
        Rho_Xe = 5.866 - 0.0207 * Theta
        Lambda_Xe = 0.0056 + 0.00002 * Theta
        Visco_Xe = 0.00001 * (2.218 + 0.0015 * Theta)
        PC_Xe = 159

        'Melange
        Densite = Taux * Rho_Air + Trxg * Rho_Arg + Trkr * Rho_Kr + Trxe * Rho_Xe
        Betamelange = Taux * Lambda_Air + Trxg * Lambda_Arg + Trkr * Lambda_Kr + Trxe * Lambda_Xe
        Visco_dynamique = Taux * Visco_Air + Trxg * Visco_Arg + Trkr * Visco_Kr + Trxe * Visco_Xe
        PCsigmatherm = Taux * PC_Air + Trxg * PC_Arg + Trkr * PC_Kr + Trxe * PC_Xe

        ' T is the absolute mean temperature, so dividing by it supplies the ideal-gas expansion
        ' coefficient. Abs lets a negative DT from the caller work unchanged.
        RAYLT = 9.81 * Ea_mm ^ 3 * Math.Abs(DT) * Densite ^ 2 / T / Visco_dynamique ^ 2
        PRANDTL = PCsigmatherm * Visco_dynamique / Betamelange

        Select Case NL
            Case 1
                'lames verticales
                NUSS = 0.035 * (RAYLT * PRANDTL) ^ (0.38)

            Case 3
                'lames horizontales
                NUSS = 0.16 * (RAYLT * PRANDTL) ^ (0.28)

            Case 2
                'lames inclinees en retournement
                NUSS = 0.1 * (RAYLT * PRANDTL) ^ (0.31)

        End Select

        ' The floor of 1 keeps pure conduction as the minimum exchange. Callers halve the result,
        ' which cancels the factor 2.0 applied below.
        If NUSS < 1.0 Then NUSS = 1
        Coef_echange_convectif = 2.0 * NUSS * Betamelange / Ea_mm
    End Function

    ''' <summary>
    ''' Linearised radiation across each gap, using face 2 of element NV and face 1 of element NV+1.
    ''' Example: both emissivities 0.837 give EPSI = 1/(1.1947 + 1.1947 - 1) ≈ 0.72 and HR =
    ''' 4·σ·0.72·283³ ≈ 3.70.
    ''' </summary>
    Private Sub calcul_des_coefficients_echange_rad(ByRef Emissivite(,) As Single, ByVal Tam As Single, ByVal position_store As Byte, ByRef hrv As Single, ByRef HR() As Single, ByRef EPSI() As Single, ByVal Nombre_vitrages_et_store As Byte)


        Dim EP, EL, ES As Single
        Dim NV As Byte


        For NV = 1 To Nombre_vitrages_et_store - 1
            EP = Emissivite(NV, 2)
            EL = Emissivite(NV + 1, 1)
            EPSI(NV) = 1 / (1 / EP + 1 / EL - 1)
            HR(NV) = 4 * sigma * EPSI(NV) * Tam ^ 3
        Next NV

        For NV = 2 To Nombre_vitrages_et_store
            ' hrv, the direct link across the blind, is set only when the blind is strictly inside
            ' the stack. It uses the faces of the elements on either side of the blind.
            If NV = position_store And NV < Nombre_vitrages_et_store Then
                EP = Emissivite(NV - 1, 2)
                EL = Emissivite(NV + 1, 1)
                ES = 1 / (1 / EP + 1 / EL - 1)
                hrv = 4 * sigma * ES * Tam ^ 3

            End If
        Next

    End Sub
    ''' <summary>
    ''' Recomputes each gap's HR and HC from the solved temperatures and HXA from the air
    ''' temperatures on both sides of the blind. Each value is updated only when it moved by more
    ''' than 0.1, and any update clears fin so energ41 runs another pass.
    ''' </summary>
    Private Sub C_est_la_fin(ByRef Pourcentage_Arg() As Byte, ByRef Pourcentage_Kr() As Byte, ByRef Pourcentage_Xe() As Byte, ByRef Pourcentage_Air() As Byte, ByVal Dtam As Single, ByRef EPAR() As Single, ByRef EPSI() As Single, ByRef HC() As Single, ByRef HXA As Single, ByVal HXI As Single, ByRef HR() As Single, ByVal INCLINAISON As Single, ByVal Nombre_vitrages_et_store As Byte, ByVal position_store As Byte, ByVal TE As Single, ByVal TI As Single, ByRef V() As Single, ByRef fin As Boolean)


        Dim TI1, TI2, DTVA1, HRV, DVA21 As Single
        Dim HCV, HXI2, Tam As Single
        Dim NV As Byte


        'cette sous-routine porte sur les verres et les lames d'air
        'si verre seul ou store seul ou (verre + store) + lame(s) d'air
        fin = True

        For NV = 1 To Nombre_vitrages_et_store - 1
            'appel de la sous-routine qui calcule les coefficients hcv et hrv
            'astuce pour avoir la variable de temperature dans la subroutine existante

            Tam = 273 + (V(NV) + V(NV + 1)) / 2
            Dtam = Math.Abs(V(NV + 1) - V(NV))
            HRV = 4 * EPSI(NV) * sigma * Tam * Tam * Tam

            HCV = HC(NV)
            HCV = Coef_echange_convectif(Tam, Dtam, EPAR(NV), INCLINAISON, Pourcentage_Arg(NV), Pourcentage_Kr(NV), Pourcentage_Xe(NV), Pourcentage_Air(NV))
            ' Gap NV lies on the interior side of element NV, so this is the gap just behind the
            ' blind. It gets extra exchange proportional to HXA divided by the gap thickness.
            If NV = position_store Then
                'est-ce un vitrage avec store, rideau ou volet remonte?
                'si oui on calcule 1.5 (ele*eps/Tld)Tvv pour calculer le(s) vitrage(s)
                'on corrige EC du coefficient d'echange par conduction a travers le store
                DVA21 = HXA / 1.2 / EPAR(NV)
                HCV = HCV + 4.1 * DVA21
            End If

            DTVA1 = Math.Abs(HR(NV) - HRV)
            If DTVA1 > 0.1 Then
                fin = False
                HR(NV) = HRV
            End If
            DTVA1 = Math.Abs(HC(NV) - HCV)

            If DTVA1 > 0.1 Then
                fin = False
                HC(NV) = HCV
            End If
        Next NV
        '
        ' TEST SUR la convergence du coeff HXA (transfert par conduction a travers le store)
        ' idem pour la ventilation (cas ou le store est remonte)
        '
        For NV = 1 To Nombre_vitrages_et_store
            If position_store = NV Then
                If NV = 1 Then TI1 = TE Else TI1 = V(Nombre_vitrages_et_store + NV - 1)
                If NV = Nombre_vitrages_et_store Then TI2 = TI Else TI2 = V(Nombre_vitrages_et_store + NV)
                ' HXA grows with the square root of the air temperature difference across the
                ' blind. For example, HXI = 0.5 with a 4 K difference gives 1.0.
                HXI2 = HXI * Math.Sqrt(Math.Abs(TI2 - TI1))

                If Math.Abs(HXI2 - HXA) > 0.1F Then
                    fin = False
                    HXA = HXI2
                End If

            End If

        Next NV

    End Sub

    ''' <summary>
    ''' Ventilated version of C_est_la_fin. It also folds the flow into the ventilated gap's
    ''' convective coefficient, refreshes H0H, the flow ratio for Rapq, and updates the natural
    ''' opening coefficient HXVA. The coefficient tolerance here is 0.05.
    ''' </summary>
    Private Sub C_est_la_fin_Ventile(ByRef Pourcentage_Arg() As Byte, ByRef Pourcentage_Kr() As Byte, ByRef Pourcentage_Xe() As Byte, ByRef Pourcentage_Air() As Byte, ByVal DTam As Single, ByRef EPAR() As Single, ByRef EPSI() As Single, ByRef HC() As Single, ByRef HXA As Single, ByVal HXI As Single, ByRef HXVA As Single, ByVal HXVI As Single, ByRef HR() As Single, ByVal INCLINAISON As Single, ByVal Nombre_vitrages_et_store As Byte, ByVal position_store As Byte, ByVal TE As Single, ByVal TI As Single, ByRef V() As Single, ByVal QQ As Single, ByRef H0H As Single, ByRef H_conv As Single, ByRef fin As Boolean)


        Dim TI1, TI2, DTVA1, HRV, DVA21 As Single
        Dim DVE, HXI2 As Single
        Dim HYV As Single
        Dim Tam As Single
        Dim NV As Byte

        '
        'cette sous-routine porte sur les verres et les lames d'air. ATTENTION
        'si verre seul ou store seul ou (verre + store) + lame(s) d'air
        fin = True

        For NV = 1 To Nombre_vitrages_et_store - 1
            'appel de la sous-routine qui calcule les coefficients hcv et hrv
            'astuce pour avoir la variable de temperature dans la subroutine existante

            Tam = 273 + (V(NV) + V(NV + 1)) / 2
            DTam = Math.Abs(V(NV + 1) - V(NV))
            HRV = 4 * EPSI(NV) * sigma * Tam * Tam * Tam

            'hcv grandeur curieuse utilisee pour le calcul sans vitrage sans cheminee
            'calcul final du coefficent d'echange convectif
            '
            H_conv = HC(NV)
            H_conv = Coef_echange_convectif(Tam, DTam, EPAR(NV), INCLINAISON, Pourcentage_Arg(NV), Pourcentage_Kr(NV), Pourcentage_Xe(NV), Pourcentage_Air(NV))
            If NV = position_store Then
                'est-ce un vitrage avec store, rideau ou volet remonte?
                'si oui on calcule 1.5 (ele*eps/Tld)Tvv pour calculer le(s) vitrage(s)
                'on corrige AUSSI le coeff.d'echange adapte a l'espace etroit(160-4ml) du coefficient d'echange par conduction a travers le store
                DVA21 = HXA / 1.2 / EPAR(position_store)
                H_conv = H_conv + 4.1 * DVA21
            End If

            If NV = position_ventilation Then
                If ventilation_forcee = True Then
                    ' Forced flow: a velocity-like term from Debit over the gap cross-section
                    ' raises H_conv, and H0H is the flow term over twice that coefficient.
                    DVE = Debit / (Largeur_vitrage * EPAR(position_ventilation)) / 0.0036
                    H_conv = H_conv + 4.1 * DVE
                    H0H = QQ / 2 / H_conv
                Else
                    DVE = HXVA / 0.34 / EPAR(position_ventilation) / 3.6
                    H_conv = H_conv + 4.1 * DVE
                    H0H = HXVA / 2 / H_conv
                End If
            End If


            ' The floor keeps 1/H0H finite in the Rapq formula of the next matrix build.
            If H0H < 0.000001 Then H0H = 0.000001
            ' This case applies when the blind bounds gap NV on either side and there is
            ' essentially no flow. Converting to Short lets the difference go negative instead of
            ' overflowing a Byte.
            If (CShort(position_store) - NV) <= 1 And (CShort(position_store) - NV) >= 0 And QQ < 0.000001 Then
                'traitement special lorsqu'il y a ventilation mais que la ventilation est arretee 
                ' et qu'il y a encore un store entre le verre de l'avant de la lame et le verre arriere 
                H_conv = Coef_echange_convectif(Tam, DTam, EPAR(NV), INCLINAISON, Pourcentage_Arg(NV), Pourcentage_Kr(NV), Pourcentage_Xe(NV), Pourcentage_Air(NV))
                DVE = HXA / 1.2 / EPAR(NV)
                H_conv = H_conv + 4.1 * DVE
            End If


            ' ADDIND KH de la lame d'air

            DTVA1 = Math.Abs(HR(NV) - HRV)
            If DTVA1 > 0.05 Then
                fin = False
                HR(NV) = HRV
            End If

            DTVA1 = Math.Abs(HC(NV) - H_conv)

            If DTVA1 > 0.05 Then
                fin = False
                HC(NV) = H_conv
            End If
        Next NV
        '
        ' TEST SUR la convergence du coeff HXA (transfert par conduction a travers le store)
        ' idem pour la ventilation (cas ou le store est remonte)
        '
        For NV = 1 To Nombre_vitrages_et_store
            If position_store = NV Then
                If NV = 1 Then TI1 = TE Else TI1 = V(Nombre_vitrages_et_store + NV - 1)
                If NV = Nombre_vitrages_et_store Then TI2 = TI Else TI2 = V(Nombre_vitrages_et_store + NV)
                HXI2 = HXI * Math.Sqrt(Math.Abs(TI2 - TI1))

                If Math.Abs(HXI2 - HXA) > 0.1F Then
                    fin = False
                    HXA = HXI2
                End If
            End If


            ' Natural flow: HXVA follows the square root of the difference between the ventilated
            ' gap's air and the source air (TE or TI). Repeating this inside the NV loop gives the
            ' same value on every pass.
            If ventilation_forcee = False Then
                If ventilation_sur_exterieur = True Then TI1 = TE Else TI1 = TI
                TI2 = V(Nombre_vitrages_et_store + position_ventilation)
                HYV = HXVI * Math.Sqrt(Math.Abs(TI2 - TI1))

                If Math.Abs(HYV - HXVA) > 0.1F Then
                    fin = False
                    HXVA = HYV
                End If


            End If
        Next NV

    End Sub
    ''' <summary>
    ''' Output label for element index. Panes after the blind are renumbered down by one. For
    ''' example, with three panes and the blind at 2, index 3 is labelled "Temperature verre 2".
    ''' </summary>
    Private Function verre_store(ByVal index As Byte, ByVal position_du_store As Byte) As String
        Dim result As String

        If index = position_du_store Then
            result = "Temperature store"
        Else
            If nsto <> 0 Then
                If position_du_store > index Then
                    result = "Temperature verre " & Format(index)
                Else
                    result = "Temperature verre " & Format(index - 1)
                End If
            Else
                result = "Temperature verre " & Format(index)
            End If
        End If

        Return result
    End Function
    ''' <summary>
    ''' Writes one or two titled values to the result file, truncating it. An empty texte2 skips the
    ''' second pair.
    ''' </summary>
    Private Sub ecrire_dans_fichier_resultats(ByRef nom_fichier_sortie As Object, ByRef texte As String, ByVal valeur As Single, ByRef texte2 As String, ByVal valeur2 As Single)
        Dim SORTIE2(6) As Single

        Dim filepath As String
        filepath = PATHTEMP & ("\Temp\" + nom_fichier_sortie)
        ' FileClose() with no argument closes every file opened through FileOpen, so both
        ' FreeFile() and the number after it are free here.
        FileClose()

        Dim free_file As Byte
        free_file = FreeFile()


        FileOpen(free_file + 1, filepath, OpenMode.Output)

        WriteLine(free_file + 1, "********** " & texte & " *************")
        WriteLine(free_file + 1, valeur)

        If texte2 <> "" Then
            WriteLine(free_file + 1, "********** " & texte2 & " *************")
            WriteLine(free_file + 1, valeur2)

        End If

        FileClose(free_file + 1)

    End Sub

    ''' <summary>
    ''' Plain-case driver. It reads the input, rebuilds the gap list without the blind, runs
    ''' energ41, and computes the EN673-style resistance into Ram. It then reads the temporary file
    ''' back, derives U from the interior flux and writes both values. energ41 must run before the
    ''' read-back and before the Nombre_vitrages_et_store test, because energ41 sets that field.
    ''' </summary>
    Public Function Coefficient_U(ByRef nom_du_fichier_entrees As String, ByRef nom_du_fichier_resultats As String) As Single

        Dim Side_1 As Single
        Dim Side_2 As Single
        Dim FICHIER As String
        Dim SORTIE(6) As Single
        Dim SPY(5) As Single
        Dim L As Byte
        Dim Ram As Single
        Dim TM As Single
        Dim Tafin As Single
        Dim Tifin As Single
        Dim HXI, BID, TFSTO As Single
        Dim N, I As Byte

        For I = 1 To 5
            SPY(I) = 0
        Next I
        lire_entrees(nom_du_fichier_entrees)
        ' L is the gap count once the blind is removed.
        L = nvit - 1
        For N = 1 To nvit + nsto - 1
            Ep_lame(N) = EPAR(N)
        Next N
        If nsto > 0 Then
            ' The blind's gaps are merged. For example, with the blind at 2 (pane1, blind, pane2,
            ' pane3), the pane1–pane2 gap is EPAR(1) + EPAR(2) and the second gap is EPAR(3).
            If position_du_store = 1 Then
                Ep_lame(1) = EPAR(2)
                Ep_lame(2) = EPAR(3)
            ElseIf position_du_store = 2 Then
                Ep_lame(1) = EPAR(1) + EPAR(2)
                Ep_lame(2) = EPAR(3)
            ElseIf position_du_store = 3 Then
                Ep_lame(1) = EPAR(1)
                Ep_lame(2) = EPAR(2) + EPAR(3)
            End If
        End If

        energ41("Coef_XPP50.tmp")

        ' Two or three panes go through EN673; one, four or five panes go through U_sans_store.
        ' Both return the total resistance into Ram.
        If nvit = 2 Or nvit = 3 Then
            EN673(Pourcentv_Arg, Pourcentv_Kr, Pourcentv_Xe, Pourcentv_Air, Ep_lame, EPSI, HC, HR, INCLINAISON, L, Ram)
        Else

            U_sans_store(Pourcentv_Arg, Pourcentv_Kr, Pourcentv_Xe, Pourcentv_Air, Ep_lame, EPSI, HC, HR, INCLINAISON, L, Ram)

        End If

        Dim free_file As Byte
        free_file = FreeFile()
        FICHIER = PATHTEMP & ("\Temp\Coef_XPP50.tmp")
        FileOpen(free_file, FICHIER, OpenMode.Input)
        Dim ENTET As String
        Input(free_file, ENTET)
        Input(free_file, SORTIE(1))
        Input(free_file, SORTIE(2))
        Input(free_file, SORTIE(3))
        Input(free_file, SORTIE(4))
        Input(free_file, SORTIE(5))

        FI = SORTIE(1)
        HE = SORTIE(2)
        HI = SORTIE(3)
        TE = SORTIE(4)
        TI = SORTIE(5)
        Input(free_file, ENTET)

        ' After this loop BID holds the temperature of element N-1, and the next read puts element
        ' N's temperature into TFSTO.
        For I = 1 To nsto + nvit - 1
            Input(free_file, ENTET)
            Input(free_file, BID)

        Next I
        Input(free_file, ENTET)
        Input(free_file, TFSTO)
        ' TM ends as the last gap's air temperature.
        For I = nsto + nvit + 1 To nsto + nvit + nombre_lame
            Input(free_file, ENTET)
            Input(free_file, TM)

        Next I

        ' Skips the absorption records, two items each.
        For I = 1 To nsto + nvit
            Input(free_file, ENTET)
            Input(free_file, ENTET)
        Next I

        ' Tafin receives the transmittance. Side_1 then receives the written HR value, and Side_2
        ' the HXA value.
        Input(free_file, ENTET)
        Input(free_file, Tafin)
        Input(free_file, ENTET)
        Input(free_file, ENTET)
        Input(free_file, ENTET)
        Input(free_file, ENTET)
        Input(free_file, ENTET)
        Input(free_file, Side_1)
        Input(free_file, ENTET)
        Input(free_file, Side_2)
        FileClose(free_file)
        '                          
        'detreminaiton de tifin et h interieur
        If position_du_store = Nombre_vitrages_et_store Then
            Side_1 = 0.0000001905119978573566 * (273.15 + (0.5 * (BID + TI))) ^ 3
            Tifin = (HI - 0.00000020411999770431067 * (273.15 + 0.5 * (TFSTO + TI)) ^ 3) * (TFSTO - TI) + (1 - BETA / 100) * 4 * 0.9 * sigma * (273.15 + 0.5 * (TFSTO + TI)) ^ 3 * (TFSTO - TI) + Side_2 * (TM - TI) + BETA / 100 * Side_1 * (BID - TI)
        Else

            ' Otherwise the flux is the interior film exchange of the innermost element.
            Tifin = HI * (TFSTO - TI)

        End If
        'on revient aux coefficient M doit toujours passer par le M point
        HXI = Math.Abs(Tifin / (TI - TE))
        BID = 1 / HXI
        For I = 1 To nvit
            BID = BID + (Epaisseur_verre(I) / 1000)
            Ram = Ram + (Epaisseur_verre(I) / 1000)
        Next I
        HXI = 1 / BID
        ' Side_2 becomes the EN673-style U, using the same pane-thickness terms added to Ram.
        Side_2 = 1 / Ram

        Call ecrire_dans_fichier_resultats(nom_du_fichier_resultats, "COEFFICIENT U", HXI, "Coef U EN673", Side_2)

        ' This deletes every .tmp file in the Temp folder, not only the one read here.
        Kill(PATHTEMP & "\Temp\*.tmp")
        Coefficient_U = HXI
    End Function


    ''' <summary>
    ''' Ventilated-case driver. It uses the same read-back as Coefficient_U plus three trailing
    ''' records: HXVB, the outlet temperature and Q. The ventilation heat joins the interior flux
    ''' unless the air is rejected outside.
    ''' </summary>
    Public Function Coefficient_U_Ventile(ByRef nom_du_fichier_entrees As String, ByRef nom_du_fichier_resultats As String) As Single

        Dim Side_2 As Single
        Dim FICHIER As String
        Dim SORTIE(6) As Single
        Dim SPY(5) As Single
        Dim TM, Tafin, Tifin, Side_1 As Single
        Dim HXVB, Temp_sortie As Single
        Dim HXI, BID, TFSTO As Single
        Dim I As Byte

        For I = 1 To 5
            SPY(I) = 0
        Next I
        lire_entrees_Ventile(nom_du_fichier_entrees)
        energ41("Coef_Vit_Ventil_XPP50.tmp")

        Dim free_file As Byte
        free_file = FreeFile()
        FICHIER = PATHTEMP & ("\Temp\Coef_Vit_Ventil_XPP50.tmp")
        FileOpen(free_file, FICHIER, OpenMode.Input)
        Dim ENTET As String
        Input(free_file, ENTET)
        Input(free_file, SORTIE(1))
        Input(free_file, SORTIE(2))
        Input(free_file, SORTIE(3))
        Input(free_file, SORTIE(4))
        Input(free_file, SORTIE(5))

        FI = SORTIE(1)
        HE = SORTIE(2)
        HI = SORTIE(3)
        TE = SORTIE(4)
        TI = SORTIE(5)
        Input(free_file, ENTET)

        For I = 1 To nsto + nvit - 1
            Input(free_file, ENTET)
            Input(free_file, BID)

        Next I
        Input(free_file, ENTET)
        Input(free_file, TFSTO)
        For I = nsto + nvit + 1 To nsto + nvit + nombre_lame
            Input(free_file, ENTET)
            Input(free_file, TM)

        Next I

        For I = 1 To nsto + nvit
            Input(free_file, ENTET)
            Input(free_file, ENTET)
        Next I

        Input(free_file, ENTET)
        Input(free_file, Tafin)
        Input(free_file, ENTET)
        Input(free_file, ENTET)
        Input(free_file, ENTET)
        Input(free_file, ENTET)
        Input(free_file, ENTET)
        Input(free_file, Side_1)
        Input(free_file, ENTET)
        Input(free_file, Side_2)
        Input(free_file, ENTET)
        Input(free_file, HXVB)
        Input(free_file, ENTET)
        Input(free_file, Temp_sortie)
        Input(free_file, ENTET)
        Input(free_file, Q)
        FileClose(free_file)
        '                          
        'detreminaiton de tifin et h interieur
        If position_du_store = Nombre_vitrages_et_store Then
            Side_1 = 0.0000001905119978573566 * (273.15 + (0.5 * (BID + TI))) ^ 3
            ' CInt(True) is -1, so 1 - |CInt(flag)| is 0 when the air is rejected outside and 1
            ' otherwise. The forced flag likewise selects Q or HXVB as the flow term.
            Tifin = (HI - 0.00000020411999770431067 * (273.15 + 0.5 * (TFSTO + TI)) ^ 3) * (TFSTO - TI) + (1 - BETA / 100) * 4 * 0.9 * sigma * (273.15 + 0.5 * (TFSTO + TI)) ^ 3 * (TFSTO - TI) + Side_2 * (TM - TI) + BETA / 100 * Side_1 * (BID - TI) + (1 - Math.Abs(CInt(Debit_rejete_sur_exterieur))) * (Temp_sortie - TI) * (Q * Math.Abs(CInt(ventilation_forcee)) + HXVB * (1 - Math.Abs(CInt(ventilation_forcee))))
        Else

            Tifin = HI * (TFSTO - TI) + (1 - Math.Abs(CInt(Debit_rejete_sur_exterieur))) * (Temp_sortie - TI) * (Q * Math.Abs(CInt(ventilation_forcee)) + HXVB * (1 - Math.Abs(CInt(ventilation_forcee))))

        End If
        'on revient aux coefficient M doit toujours passer par le M point
        HXI = Math.Abs(Tifin / (TI - TE))
        BID = 1 / HXI
        For I = 1 To nvit
            BID = BID + (Epaisseur_verre(I) / 1000)
        Next I
        HXI = 1 / BID

        Call ecrire_dans_fichier_resultats(nom_du_fichier_resultats, "COEFFICIENT U", HXI, "", 0)

        Kill(PATHTEMP & "\Temp\*.tmp")
        Coefficient_U_Ventile = HXI
    End Function
    ''' <summary>
    ''' Outlet air temperature. The reference is the inlet temperature for forced flow, or TE or TI
    ''' for natural flow, and the reference moves toward the ventilated gap's temperature by Rapq.
    ''' For example, reference 0, gap 10 and Rapq 0.8 give 8.
    ''' </summary>
    Private Function Tsortie(ByRef Rapq As Single, ByRef NV As Byte)
        Dim reponse As Single
        reponse = Temperature_entree

        If ventilation_forcee = False Then
            If ventilation_sur_exterieur = True Then reponse = TE Else reponse = TI
        End If

        Tsortie = reponse + (V(NV + Math.Abs(position_ventilation)) - reponse) * Rapq
    End Function
    ''' <summary>
    ''' Reads the plain input file in a fixed order. First come label/value pairs for inclination,
    ''' width, height and pane count. Then six unlabelled values per pane: T, R of both faces, ε of
    ''' both faces and thickness. Then the gaps, the blind if any and the boundary conditions. Any
    ''' change to the file layout must be mirrored here.
    ''' </summary>
    Private Sub lire_entrees(ByVal fichier_entree As String)
        Dim N As Byte
        Dim PYB(6) As Single
        Dim NF As Byte
        Dim Buff As Single
        NF = FreeFile()
        Dim filepath As Object
        filepath = PATHTEMP + "\Temp\" + fichier_entree
        ' Every open file is closed before the open. NF was picked earlier, which also holds
        ' because the close frees all numbers.
        FileClose()
        FileOpen(NF, filepath, OpenMode.Input)
        Dim ENTET As String
        Input(NF, ENTET)
        Input(NF, Buff)
        INCLINAISON = Buff
        Input(NF, ENTET)
        Input(NF, Buff)
        Largeur_vitrage = Buff

        Input(NF, ENTET)
        Input(NF, Buff)
        Hauteur_vitrage = Buff
        Input(NF, ENTET)
        Input(NF, Buff)
        ' Assigning a Single to a Byte rounds to the nearest integer.
        nvit = Buff
        For N = 1 To nvit
            Input(NF, PYB(1))
            Input(NF, PYB(2))
            Input(NF, PYB(3))
            Input(NF, PYB(4))
            Input(NF, PYB(5))
            Input(NF, PYB(6))

            Te_vitrage(N, 1) = PYB(1)
            Te_vitrage(N, 2) = Te_vitrage(N, 1)
            Re_vitrage(N, 1) = PYB(2)
            Re_vitrage(N, 2) = PYB(3)
            Ae_vitrage(N, 1) = 1 - Te_vitrage(N, 1) - Re_vitrage(N, 1)
            Ae_vitrage(N, 2) = 1 - Te_vitrage(N, 2) - Re_vitrage(N, 2)
            Ee_vitrage(N, 1) = PYB(4)
            Ee_vitrage(N, 2) = PYB(5)
            Epaisseur_verre(N) = PYB(6)
        Next N


        Input(NF, ENTET)
        Input(NF, Buff)
        nombre_lame = Buff
        If nombre_lame <> 0 Then
            For N = 1 To nombre_lame
                Input(NF, ENTET)
                Input(NF, PYB(1))
                Input(NF, PYB(2))
                Input(NF, PYB(3))
                Input(NF, PYB(4))
                Input(NF, PYB(5))
                EPAR(N) = PYB(1)
                Pourcent_Arg(N) = PYB(2)
                Pourcent_Kr(N) = PYB(3)
                Pourcent_Xe(N) = PYB(4)
                Pourcent_Air(N) = PYB(5)

            Next N
        End If
        Input(NF, ENTET)
        Input(NF, Buff)
        nsto = Buff
        position_du_store = 0
        If nsto <> 0 Then
            Input(NF, ENTET)
            Input(NF, Buff)
            position_du_store = Buff
            Input(NF, ENTET)
            Input(NF, Buff)
            ESTO = Buff
            Input(NF, ENTET)
            Input(NF, Buff)
            BETA = Buff
            Input(NF, ENTET)
            Input(NF, PYB(1))
            Input(NF, PYB(2))
            Input(NF, PYB(3))
            Esp_periph_haut = PYB(1)
            Esp_periph_bas = PYB(2)
            Esp_periph_lat = PYB(3)

            Input(NF, PYB(1))
            Input(NF, PYB(2))
            Input(NF, PYB(3))
            Input(NF, PYB(4))
            Input(NF, PYB(5))
            TST(1, 1) = PYB(1)
            TST(1, 2) = TST(1, 1)
            RST(1, 1) = PYB(2)
            RST(1, 2) = PYB(3)
            AST(1, 1) = 1 - TST(1, 1) - RST(1, 1)
            AST(1, 2) = 1 - TST(1, 2) - RST(1, 2)
            EMST(1, 1) = PYB(4)
            EMST(1, 2) = PYB(5)

        End If
        Input(NF, ENTET)
        Input(NF, PYB(1))
        Input(NF, PYB(2))
        Input(NF, PYB(3))
        Input(NF, PYB(4))
        Input(NF, PYB(5))
        FI = PYB(1)
        HE = PYB(2)
        HI = PYB(3)
        Hi_lu = HI
        TE = PYB(4)
        TI = PYB(5)
        ' The spectral switch is present only in this file name. Otherwise SpectralIndex keeps its
        ' previous value.
        If fichier_entree = "CoeffU_Vit_XPP50.in" Then
            Input(NF, ENTET)
            Input(NF, SpectralIndex)
        End If


        FileClose(NF)

        '
        ' Si pas de stores tous les coefficients d'echanges exterieurs sont par convection
        '
        If nsto = 0 Or position_du_store <= nvit Then
            HI = Hi_lu + 4.1 * (Ee_vitrage(nvit, 2) / 0.837 - 1)
        ElseIf nsto = 1 And position_du_store > nvit Then
            HI = Hi_lu + 4.1 * (EMST(1, 2) / 0.837 - 1)
        End If


        For N = 1 To nvit - 1
            Pourcentv_Arg(N) = Pourcent_Arg(N)
            Pourcentv_Kr(N) = Pourcent_Kr(N)
            Pourcentv_Xe(N) = Pourcent_Xe(N)
            Pourcentv_Air(N) = Pourcent_Air(N)
        Next N
        'Pour un systeme triple vitrage

        If nsto > 0 Then
            ' Gaps at and after the blind shift down one slot, matching the Ep_lame merge in
            ' Coefficient_U.
            For N = position_du_store To nvit - 1
                Pourcentv_Arg(N) = Pourcent_Arg(N + 1)
                Pourcentv_Kr(N) = Pourcent_Kr(N + 1)
                Pourcentv_Xe(N) = Pourcent_Xe(N + 1)
                Pourcentv_Air(N) = Pourcent_Air(N + 1)
            Next
        End If
    End Sub


    ''' <summary>
    ''' Same layout as lire_entrees up to the blind data. It then reads a ventilation block whose
    ''' fields depend on the forced flag. It does not apply the interior emissivity correction and
    ''' does not set Hi_lu.
    ''' </summary>
    Private Sub lire_entrees_Ventile(ByVal fichier_entree As String)
        Dim N As Byte
        Dim PYB(6) As Single
        Dim NF As Byte
        Dim Buff As Single
        Dim VUew As Boolean
        Dim VUns As Boolean
        Dim DebitRejeteExt As Boolean


        NF = FreeFile()
        Dim filepath As Object
        filepath = PATHTEMP + "\Temp\" + fichier_entree
        FileClose()
        FileOpen(NF, filepath, OpenMode.Input)
        Dim ENTET As String
        Input(NF, ENTET)
        Input(NF, Buff)
        INCLINAISON = Buff
        Input(NF, ENTET)
        Input(NF, Buff)
        Largeur_vitrage = Buff

        Input(NF, ENTET)
        Input(NF, Buff)
        Hauteur_vitrage = Buff
        Input(NF, ENTET)
        Input(NF, Buff)
        nvit = Buff
        For N = 1 To nvit
            Input(NF, PYB(1))
            Input(NF, PYB(2))
            Input(NF, PYB(3))
            Input(NF, PYB(4))
            Input(NF, PYB(5))
            Input(NF, PYB(6))

            Te_vitrage(N, 1) = PYB(1)
            Te_vitrage(N, 2) = Te_vitrage(N, 1)
            Re_vitrage(N, 1) = PYB(2)
            Re_vitrage(N, 2) = PYB(3)
            Ae_vitrage(N, 1) = 1 - Te_vitrage(N, 1) - Re_vitrage(N, 1)
            Ae_vitrage(N, 2) = 1 - Te_vitrage(N, 2) - Re_vitrage(N, 2)
            Ee_vitrage(N, 1) = PYB(4)
            Ee_vitrage(N, 2) = PYB(5)
            Epaisseur_verre(N) = PYB(6)
        Next N


        Input(NF, ENTET)
        Input(NF, Buff)
        nombre_lame = Buff
        If nombre_lame <> 0 Then
            For N = 1 To nombre_lame
                Input(NF, ENTET)
                Input(NF, PYB(1))
                Input(NF, PYB(2))
                Input(NF, PYB(3))
                Input(NF, PYB(4))
                Input(NF, PYB(5))
                EPAR(N) = PYB(1)
                Pourcent_Arg(N) = PYB(2)
                Pourcent_Kr(N) = PYB(3)
                Pourcent_Xe(N) = PYB(4)
                Pourcent_Air(N) = PYB(5)

            Next N
        End If
        Input(NF, ENTET)
        Input(NF, Buff)
        nsto = Buff
        position_du_store = 0
        If nsto <> 0 Then
            Input(NF, ENTET)
            Input(NF, Buff)
            position_du_store = Buff
            Input(NF, ENTET)
            Input(NF, Buff)
            ESTO = Buff
            Input(NF, ENTET)
            Input(NF, Buff)
            BETA = Buff
            Input(NF, ENTET)
            Input(NF, PYB(1))
            Input(NF, PYB(2))
            Input(NF, PYB(3))
            Esp_periph_haut = PYB(1)
            Esp_periph_bas = PYB(2)
            Esp_periph_lat = PYB(3)

            Input(NF, PYB(1))
            Input(NF, PYB(2))
            Input(NF, PYB(3))
            Input(NF, PYB(4))
            Input(NF, PYB(5))
            TST(1, 1) = PYB(1)
            TST(1, 2) = TST(1, 1)
            RST(1, 1) = PYB(2)
            RST(1, 2) = PYB(3)
            AST(1, 1) = 1 - TST(1, 1) - RST(1, 1)
            AST(1, 2) = 1 - TST(1, 2) - RST(1, 2)
            EMST(1, 1) = PYB(4)
            EMST(1, 2) = PYB(5)
        End If

        Input(NF, ENTET)
        Input(NF, VUew)
        Input(NF, PYB(2))

        ventilation_forcee = VUew
        position_ventilation = PYB(2)
        Select Case ventilation_forcee
            Case False
                Input(NF, ENTET)
                Input(NF, VUns)
                Input(NF, PYB(2))
                Input(NF, PYB(3))
                Input(NF, PYB(4))
                Input(NF, DebitRejeteExt)

                ventilation_sur_exterieur = VUns
                Esp_ventil_haut = PYB(2)
                Esp_ventil_bas = PYB(3)
                Esp_ventil_lat = PYB(4)
                Debit_rejete_sur_exterieur = DebitRejeteExt
            Case True
                Input(NF, ENTET)
                Input(NF, PYB(1))
                Input(NF, PYB(2))
                Input(NF, VUns)
                Debit = PYB(1)
                Temperature_entree = PYB(2)
                Debit_rejete_sur_exterieur = VUns
        End Select
        Input(NF, ENTET)
        Input(NF, PYB(1))
        Input(NF, PYB(2))
        Input(NF, PYB(3))
        Input(NF, PYB(4))
        Input(NF, PYB(5))
        FI = PYB(1)
        HE = PYB(2)
        HI = PYB(3)
        TE = PYB(4)
        TI = PYB(5)
        If fichier_entree = "CoeffU_Vit_XPP50.in" Then
            Input(NF, ENTET)
            Input(NF, SpectralIndex)
        End If


        FileClose(NF)

    End Sub


    ''' <summary>
    ''' Outlet temperature of forced flow along the height. The air approaches the mean of the two
    ''' surrounding element temperatures exponentially over length GAMM. For example, with
    ''' height/GAMM = 1, a 20 °C mean and a 0 °C inlet give 20 - 20·e^-1 ≈ 12.64.
    ''' </summary>
    Private Function Tsortie_ventilation_forcee(ByVal hconvectif As Byte) As Single
        Dim reponse As Single
        Dim TLOCAL As Single
        Dim TLOCALAUDEL As Single
        Dim TMOYEXP As Single
        Dim TENT As Single
        Dim GAMM As Single
        TLOCAL = V(position_ventilation)
        TLOCALAUDEL = V(position_ventilation + 1)
        TMOYEXP = (TLOCAL + TLOCALAUDEL) / 2
        TENT = Temperature_entree
        GAMM = Debit / 3600 * 1010 * 1.19F / (2 * Largeur_vitrage / 1000 * hconvectif) 'gamma est le rapport 1/rapq
        reponse = TMOYEXP - (TMOYEXP - TENT) * Math.Exp(-Hauteur_vitrage / 1000 / GAMM)
        Tsortie_ventilation_forcee = reponse
    End Function
    ''' <summary>
    ''' Height-averaged air temperature for the same exponential profile. With height/GAMM = 1, a 20
    ''' °C mean and a 0 °C inlet, it gives 20 + 20·(e^-1 - 1) ≈ 7.36.
    ''' </summary>
    Private Function Tmoyenne_ventilation_forcee(ByVal hconvectif As Single) As Single
        Dim reponse As Single
        Dim TLOCAL As Single
        Dim TLOCALAUDEL As Single
        Dim TMOYEXP As Single
        Dim TENT As Single
        Dim GAMM As Single
        TLOCAL = V(position_ventilation)
        TLOCALAUDEL = V(position_ventilation + 1)
        TMOYEXP = (TLOCAL + TLOCALAUDEL) / 2
        TENT = Temperature_entree
        GAMM = Debit / 3600 * 1010 * 1.19F / (2 * Largeur_vitrage / 1000 * hconvectif) 'gamma est le rapport 1/rapq
        reponse = TMOYEXP + ((TMOYEXP - TENT) * (Math.Exp(-Hauteur_vitrage / 1000 / GAMM) - 1)) * (GAMM / (Hauteur_vitrage / 1000))
        Tmoyenne_ventilation_forcee = reponse
    End Function
    Private Sub Mise_a_zero_des_espaces_peripheriques()

        ' With the blind innermost and forced flow in the gap just in front of it, the openings
        ' are zeroed. HXI_f then gives 0 for the ventilated gap.
        If (position_du_store = Nombre_vitrages_et_store) And (ventilation_forcee = True) And (position_ventilation = (position_du_store - 1)) Then
            Esp_ventil_lat = 0
            Esp_ventil_bas = 0
            Esp_ventil_haut = 0
        End If

    End Sub
    ''' <summary>
    ''' Reads the spectral result file. It skips a header line and three values, then reads
    ''' transmittance, absorption, reflectance and exactly five element absorptions, whatever the
    ''' element count.
    ''' </summary>
    Public Sub InputSpectralData()
        Dim entree() As Double
        Dim sortie() As Double
        Dim nom_fichier As String
        Dim numero_fichier As Short
        Dim line As String

        ReDim sortie(11)
        ReDim entree(3)
        numero_fichier = FreeFile()
        nom_fichier = PATHTEMP + "\Temp\Spectral_Energy_Result_XPP50.out"
        FileOpen(numero_fichier, nom_fichier, OpenMode.Input)
        line = LineInput(numero_fichier)

        Input(numero_fichier, entree(1))
        Input(numero_fichier, entree(2))
        Input(numero_fichier, entree(3))
        Input(numero_fichier, sortie(2))
        Input(numero_fichier, sortie(3))
        Input(numero_fichier, sortie(4))
        Input(numero_fichier, sortie(5))
        Input(numero_fichier, sortie(6))
        Input(numero_fichier, sortie(7))
        Input(numero_fichier, sortie(8))
        Input(numero_fichier, sortie(9))
        TR_GLOBALE = sortie(2)
        ABS_GLOBALE = sortie(3)
        REF_GLOBALE = sortie(4)
        Absorption_effective(1) = sortie(5)
        Absorption_effective(2) = sortie(6)
        Absorption_effective(3) = sortie(7)
        Absorption_effective(4) = sortie(8)
        Absorption_effective(5) = sortie(9)


        FileClose(numero_fichier)
    End Sub
    ''' <summary>
    ''' EN673-style resistance of the panes alone, at 283 K, for one or two gaps. It adds 1/25 on
    ''' the exterior side and an interior coefficient from the last pane's face-2 emissivity, with
    ''' 3.6 raised to 5.9 below 60° inclination.
    ''' </summary>
    Private Sub EN673(ByRef Pourcentv_Arg() As Byte, ByRef Pourcentv_Kr() As Byte, ByRef Pourcentv_Xe() As Byte, ByRef Pourcentv_Air() As Byte, ByRef Ep_lame() As Single, ByRef EPSI() As Single, ByRef HC() As Single, ByRef HR() As Single, ByVal INCLINAISON As Single, ByVal Nombre_lames_verre As Byte, ByRef RSTVT As Single)
        Dim N, NP As Byte
        Dim SD(2) As Single
        Dim EL, EP, HC_IG As Single
        Dim RSV(2), HS(2), HV(2) As Single
        Dim RSW As Single
        Dim vpv, vxz, vxn, vxw As Single
        Dim Tam As Single = 283
        Dim dtam As Single = 15
        'Calcul des coefficients d'emissivite EPSI (on calcule l'emissivite du vitrage formee de deux verres identique)
        For N = 1 To nvit - 1
            EP = Ee_vitrage(N, 2)
            EL = Ee_vitrage(N + 1, 1)
            EPSI(N) = 1 / (1 / EP + 1 / EL - 1)
        Next

        'Cas 2vitrages

        If Nombre_lames_verre = 2 Then
            ' With two gaps the 15 K split starts at 7.5 K per gap.
            dtam = 7.5
            fin = True
        End If

        ' Cas pour 1 seul vitrage
        If Nombre_lames_verre = 1 Then
            RSV(1) = 4 * EPSI(1) * sigma * Tam * Tam * Tam
            HC_IG = Coef_echange_convectif(Tam, dtam, Ep_lame(1), INCLINAISON, Pourcentv_Arg(1), Pourcentv_Kr(1), Pourcentv_Xe(1), Pourcentv_Air(1))
            RSW = RSV(1) + HC_IG / 2

        End If

        'Cas 3 vitrages
        If Nombre_lames_verre = 2 Then
            ' The loop redistributes the 15 K in proportion to each gap's resistance until the
            ' series conductance settles within 0.0001. For example, SD = 2 and 4 give resistances
            ' 0.5 and 0.25, hence 10 K and 5 K.
            For NP = 1 To 2 'Boucle pour 2 vitrages si nombre de vitrages nvit = 3
                RSV(NP) = 4 * EPSI(NP) * sigma * Tam * Tam * Tam
                HC_IG = Coef_echange_convectif(Tam, dtam, Ep_lame(NP), INCLINAISON, Pourcentv_Arg(NP), Pourcentv_Kr(NP), Pourcentv_Xe(NP), Pourcentv_Air(NP))
                SD(NP) = RSV(NP) + HC_IG / 2 'Calcul du coefficient d'echange selon formule EN673
            Next
            HS(1) = 15 * (1 / SD(1)) / (1 / SD(1) + 1 / SD(2)) 'Calcul de DT entre VP
            HS(2) = 15 * (1 / SD(2)) / (1 / SD(1) + 1 / SD(2)) 'Calcul de DT entre ext et VP
            RSW = SD(1) + SD(2)
            fin = False
            Do While fin = False
                For N = 1 To Nombre_lames_verre
                    HR(N) = RSV(N)
                    HS(N) = 15 * (1 / SD(N)) / (1 / SD(1) + 1 / SD(2)) 'Calcul de DT entre VP
                    dtam = HS(N)
                    HC(N) = Coef_echange_convectif(Tam, dtam, Ep_lame(N), INCLINAISON, Pourcentv_Arg(N), Pourcentv_Kr(N), Pourcentv_Xe(N), Pourcentv_Air(N))
                    SD(N) = RSV(N) + HC(N) / 2
                Next
                vpv = (1 / SD(1))
                vxz = (1 / SD(2))
                vxn = vpv + vxz
                vxw = 1 / vxn
                If Math.Abs(vxw - RSW) > 0.0001 Then
                    RSW = vxw
                    fin = False
                Else
                    fin = True
                End If
            Loop
        End If


        'CALCUL coefficient d'echange exterieur
        dtam = 25
        Hi_673 = 3.6 + 4.1 * Ee_vitrage(Nombre_lames_verre + 1, 2) / 0.837
        If INCLINAISON < 60 Then
            Hi_673 = 5.9 + 4.1 * Ee_vitrage(Nombre_lames_verre + 1, 2) / 0.837
        End If
        RSTVT = 1 / RSW + 1 / dtam + 1 / Hi_673
    End Sub


    ''' <summary>
    ''' Resistance of a glazing without blind, for any pane count up to 5. It iterates the pane
    ''' temperatures as in energ41, with each gap reduced to HR + HC/2, then sums film and gap
    ''' resistances.
    ''' </summary>
    Private Sub U_sans_store(ByRef Pourcentv_Arg() As Byte, ByRef Pourcentv_Kr() As Byte, ByRef Pourcentv_Xe() As Byte, ByRef Pourcentv_Air() As Byte, ByRef Ep_lame() As Single, ByRef EPSI() As Single, ByRef HC() As Single, ByRef HR() As Single, ByVal INCLINAISON As Single, ByVal Nombre_lames_verre As Byte, ByRef RSTVT As Single)

        Dim PMC(25) As Single
        Dim PMT(25) As Single
        Dim DTAM, EP, EL, Tam As Single
        Dim hc_ponctueles(5) As Object
        Dim hr_ponctueles(5) As Object
        Dim x, y, z, y2 As Byte
        Dim I, I2 As Byte
        Dim SOMVM(5) As Single
        Dim H_lame As Single

        'calcul de Hi

        Dim Hi As Single
        Hi = Hi_lu + 4.1 * (Ee_vitrage(nvit, 2) / 0.837 - 1)

        'Calcul des coefficients d'emissivite EPSI (on calcule l'emissivite du vitrage formee de deux verres identique)
        ' Cas d'un vitrage mince sans aucune lame d'air
        If Nombre_lames_verre = 0 Then
            ' A single pane has no gap, so only the two films count.
            RSTVT = 1 / Hi + 1 / HE

        ElseIf Nombre_lames_verre > 0 Then
            For I = 1 To Nombre_lames_verre
                EP = Ee_vitrage(I, 2)
                EL = Ee_vitrage(I + 1, 1)
                EPSI(I) = 1 / (1 / EP + 1 / EL - 1)
            Next I

            Tam = 283 'Temperature Moyenne estimee pour calcul des emmissivite
            ' The initial 15 K difference is split evenly over the gaps. For example, four panes
            ' give 5 K per gap.
            DTAM = 15 / (nvit - 1)

            For I = 1 To Nombre_lames_verre
                HR(I) = 4 * EPSI(I) * sigma * Tam * Tam * Tam
                HC(I) = Coef_echange_convectif(Tam, DTAM, Ep_lame(I), INCLINAISON, Pourcentv_Arg(I), Pourcentv_Kr(I), Pourcentv_Xe(I), Pourcentv_Air(I))
            Next I

            'Lancement du calcul des Temperatures interieur des verres et couches d'air en utilisant une fonction equivalent a la fonction tridiag de numerical recipes

            fin = False
            Do While fin = False
                For I2 = 1 To 5
                    SOMVM(I2) = 0
                Next I2
                For I2 = 1 To 25
                    PMT(I2) = 0
                Next I2

                ''Remplissage des matrice de temperatures ATTENTION IL FAUT QUE LA MATRICE FORMEE DE LA DIAGONALE PRINCIPALE SOIT FORMEE DE NOMBRE POSITIF POUR FACILITAER LE CALCUL
                'Mise en place des temperature
                SOMVM(1) = HE * TE
                SOMVM(nvit) = Hi * TI

                'Mise en place des coefficients d'echanges en diagonale
                For x = 1 To nvit
                    For y = 1 To nvit
                        ' Neighbouring panes couple through HR + HC/2 of the gap between them. The
                        ' entry is mirrored so the matrix stays symmetric.
                        z = nvit * (x - 1) + y
                        If x <> y Then
                            If y = x + 1 Then
                                PMT(z) = -HR(x) - HC(x) / 2
                            End If
                            If y = x - 1 Then
                                PMT(z) = -HR(y) - HC(y) / 2
                            End If
                            z = nvit * (y - 1) + x
                            PMT(z) = PMT(y + (x - 1) * nvit)
                        End If
                    Next y

                Next x
                'Application de la condition 1 sur toute les ligne sauf la derniere
                For x = 1 To nvit
                    ' The diagonal is minus the off-diagonal sum, plus HE on the first pane and Hi
                    ' on the last.
                    z = nvit * (x - 1) + x
                    For y = 1 To nvit
                        If y <> x Then
                            y2 = nvit * (x - 1) + y
                            PMT(z) = PMT(z) - PMT(y2)
                        End If
                    Next y
                    If x = 1 Then
                        PMT(z) = PMT(z) + HE
                    End If
                    If x = nvit Then
                        PMT(z) = PMT(z) + Hi
                    End If

                Next x

                'Chaque matrice doit etre carre ou non rectangulaire ceci pour utiliser la mithode de resolution historique
                Resolution_systeme(SOMVM, PMT, nvit, 1, 0.0001)
                fin = True

                'Verification de la convergence de la matrice en comparant matrice avant et apres transformation

                For I = 1 To nvit
                    hr_ponctueles(I) = HR(I)

                    hc_ponctueles(I) = HC(I)
                Next I
                ' Coefficients are recomputed from the new mean and difference, and a change above
                ' 0.0001 forces another pass.
                For I = 1 To nvit - 1
                    Tam = 273.15 + (SOMVM(I) + SOMVM(I + 1)) / 2
                    DTAM = Math.Abs(SOMVM(I + 1) - SOMVM(I))
                    HR(I) = 4 * EPSI(I) * sigma * Tam * Tam * Tam
                    HC(I) = Coef_echange_convectif(Tam, DTAM, Ep_lame(I), INCLINAISON, Pourcentv_Arg(I), Pourcentv_Kr(I), Pourcentv_Xe(I), Pourcentv_Air(I))
                    If Math.Abs(HR(I) - hr_ponctueles(I)) > 0.0001 Then fin = False
                    If Math.Abs(HC(I) - hc_ponctueles(I)) > 0.0001 Then fin = False
                Next I

            Loop


            ''''''''Calcul du coefficient d'echange total'''''''''''''''
            RSTVT = 1 / HE + 1 / Hi 'commence par exterieur

            For I = 1 To nvit - 1
                H_lame = HR(I) + HC(I) / 2
                RSTVT = RSTVT + (1 / H_lame) 'Resistance thermique de chaque vitrage pour l'ensemble de la paroi(inverse de Htot/n)
            Next I

        End If
    End Sub


    ''' <summary>
    ''' Entry point. It uses the same gas-selector test as energ41 to choose between the ventilated
    ''' and the plain driver.
    ''' </summary>
    Public Sub Calculate_Ug_XPP50()
        Dim Nom_Fichier_Entree As String
        Dim Nom_Fichier_Resultat As String
        If frmXPP50.cboGaz00.SelectedIndex = 2 Or frmXPP50.cboGaz01.SelectedIndex = 2 Or frmXPP50.cboGaz02.SelectedIndex = 2 Then
            Nom_Fichier_Entree = "CoeffU_Vit_XPP50.in"

            Nom_Fichier_Resultat = "CoeffU_Vit_Ventil_XPP50.out"

            Coefficient_U_Ventile(Nom_Fichier_Entree, Nom_Fichier_Resultat)
        Else
            ' The variable names are swapped here, but the call swaps them back, so the plain path
            ' also reads CoeffU_Vit_XPP50.in and writes its result to CoeffU_Vit_XPP50.out.
            Nom_Fichier_Resultat = "CoeffU_Vit_XPP50.in"

            Nom_Fichier_Entree = "CoeffU_Vit_XPP50.out"

            Coefficient_U(Nom_Fichier_Resultat, Nom_Fichier_Entree)
        End If
    End Sub
End Module
