' Saves the state of the XP P50 form to a sequential text file in the Visual Basic Write/WriteLine
' format, one labelled record per line, in a fixed order that a reader of this format must follow.
' The values come from the form's text boxes, combo boxes, labels and data grids, plus form-level
' gas-mix values and ventilation arrays. The number of glasses is taken from
' cbo_Vitrage_NombreDeVerres.SelectedIndex. With a selection of 0 to 3, the glass sections hold
' four records and the gas-layer sections hold three, and unused slots are padded with 0, -1 or
' empty strings. All writes after the header run inside one Try; on any exception a message box is
' shown, the file is closed and the exception is rethrown.
Option Explicit On

Partial Public Class frmXPP50
    Inherits Form

#Region "Code de ecriture dans un fichier Tmp XP_P50"
    ''' <summary>
    ''' Builds one complete temporary file at FileName and leaves it closed on both the success path
    ''' and the error path. Glass n (1 to 4) is read from controls whose two-digit suffix is
    ''' 3-(n-1), and gas layer k (1 to 3) from the suffix 3-k. For example, glass 1 reads from the
    ''' "03" controls and layer 1 from the "02" controls. The energy and light grids are indexed
    ''' directly, with row 0 holding glass 1.
    ''' </summary>
    Private Sub Write_XPP50_Tmp_File(ByRef FileName As String)
        ' FreeFile returns the next file number not in use. OpenMode.Output creates the file, or
        ' truncates it if it already exists, so earlier content is always replaced.
        Dim FicNum As Short = FreeFile()
        Dim Store04 As Short
        FileOpen(FicNum, FileName, OpenMode.Output)

        ' Gas percentage labels for the three possible layers. A slot stays an empty string when
        ' the glass count does not reach that layer, and empty slots are still written further
        ' down.
        Dim TabPourc(0 To 2) As String
        Dim J As Short
        For J = 0 To 2
            TabPourc(J) = ""
        Next
        ' Layer J+1 exists only when SelectedIndex is at least J+1, and it reads the label with
        ' suffix 2-J. For example, with SelectedIndex 2 (three glasses), slots 0 and 1 get the 02
        ' and 01 labels and slot 2 stays empty.
        For J = 0 To 2
            If J = 0 Then
                If cbo_Vitrage_NombreDeVerres.SelectedIndex >= 1 Then TabPourc(J) = Me.lblPourcentageDAire02.Text
            ElseIf J = 1 Then
                If cbo_Vitrage_NombreDeVerres.SelectedIndex >= 2 Then TabPourc(J) = Me.lblPourcentageDAire01.Text
            ElseIf J = 2 Then
                If cbo_Vitrage_NombreDeVerres.SelectedIndex >= 3 Then TabPourc(J) = Me.lblPourcentageDAire00.Text
            End If
        Next


        ' Store04 keeps its default of 0 when no store is checked or the selection is -1.
        ' Selection 2 is stored as -1, and this value is written later in the store section.
        If chk_ParoiVitree_ExistenceDunStore.Checked = True Then
            If cboStore04.SelectedIndex = 0 Then Store04 = 0
            If cboStore04.SelectedIndex = 1 Then Store04 = 1
            If cboStore04.SelectedIndex = 2 Then Store04 = -1
        End If

        'established on day for save day
        Dim DateDuJour As Date = Microsoft.VisualBasic.Today
        ' Formats today's date as text with the form-level culture's short date pattern, so the
        ' written string depends on that culture.
        Dim DateActuelle As String = DateDuJour.ToString(culture.DateTimeFormat.ShortDatePattern, culture)
        Dim Langue_Actuelle As String = Langage
        ' The version tag must be the first record. WriteLine encloses strings in quotes and
        ' writes Booleans as #TRUE#/#FALSE#, which a matching Input reader relies on.
        WriteLine(FicNum, "VD4.0")
        WriteLine(FicNum, "Date d'enregistrement du fichier", Microsoft.VisualBasic.Today)
        WriteLine(FicNum, "Date de lancement du calcul", DateActuelle)
        WriteLine(FicNum, "Heure de lancement du calcul", "00:00:00")
        WriteLine(FicNum, "Langue", Langue_Actuelle)


        ' Records written before a failure inside this block stay in the file, because the Catch
        ' does not remove them.
        Try

            'Informations sur les Paroi Verticale sur  les verre sans opaque :
            '----------------------------------------------------------
            WriteLine(FicNum, "===========================PaRoi Vitree=========================")

            WriteLine(FicNum, "Projet/Référence", Me.txtInformations00.Text)
            WriteLine(FicNum, "Vitrage", Me.txtInformations01.Text)
            WriteLine(FicNum, "Description", Me.txtInformations02.Text)

            'Informations sur le type de paroi vitree (Residentielle ou 4_Face):
            '--------------------------------------------------------------
            WriteLine(FicNum, "Type de paroi vitree:", Me.cbo_ParoiVitree_TypeDeParoiVitree.Text)
            ' A vertical wall is written as 90. Otherwise Val parses the leading numeric part of
            ' the getNum result with a period as decimal separator and yields 0 when no number is
            ' found. The other numeric fields below use the same Val(getNum(...)) pattern.
            If Me.rbn_ParoiVitree_Verticale.Checked = True Then WriteLine(FicNum, "INCLINAISON", 90) Else WriteLine(FicNum, "INCLINAISON", Val(getNum(txt_ParoiVitree_Inclinee.Text)))
            WriteLine(FicNum, "Opaque", chk_ParoiVitree_AvecPartieOpaque.Checked)
            WriteLine(FicNum, "Coffre", chk_ParoiVitree_AvecCoffreVoletRoulant.Checked)
            WriteLine(FicNum, "Le store Existe = ", chk_ParoiVitree_ExistenceDunStore.Checked)
            'Informations sur les Verres Avec des Dimentions Normalisé et sans Verre Opaque
            WriteLine(FicNum, "Largeur", Val(getNum(txt_ParoiVitree_Largeur.Text)))
            WriteLine(FicNum, "Hauteur", Val(getNum(txt_ParoiVitree_Hauteur.Text)))
            WriteLine(FicNum, "Suface Carde", Val(getNum(txt_ParoiVitree_SurfaceMenuiserie.Text)))
            WriteLine(FicNum, "Surface Vitrage", Val(getNum(txt_ParoiVitree_SurfaceDeVitrage.Text)))
            WriteLine(FicNum, "Surface Opaque", Val(getNum(txt_ParoiVitree_SurfaceOpaque.Text)))
            WriteLine(FicNum, "Surface Coffre", Val(getNum(txt_ParoiVitree_SurfaceCoffre.Text)))

            'Informations Cadre:
            '-------------------
            WriteLine(FicNum, "============================Cadre================================")
            ' Frame section: the Uf value is followed by the material text and then an
            ' absorption/colour pair.
            WriteLine(FicNum, "Transmission thermique Uf menuiserie:", Val(getNum(txt_Cadre_UfmoyenCadre.Text)))
            WriteLine(FicNum, "Matériaux menuiseries:", Me.cbo_Cadre_Materiaux.Text)

            ' Both branches write the same absorption text box. Only the colour differs: the fixed
            ' TradText358 text when the absorption is known, otherwise the selected flat-rate
            ' colour. The opaque and box sections below follow the same pattern.
            If chk_Cadre_AbsorptionConnue.Checked = True Then
                WriteLine(FicNum, "Facteur d'absorption de la menuiserie:", Val(getNum(txt_Cadre_AbsorptionConnue.Text)))
                WriteLine(FicNum, "Couleur du cadre:", TradText358)
            Else
                WriteLine(FicNum, "Facteur d'absorption de la menuiserie:", Val(getNum(txt_Cadre_AbsorptionConnue.Text)))
                WriteLine(FicNum, "Couleur du cadre:", cbo_Cadre_AbsorptionForfaitaire.Text)
            End If

            'Informations Opaque:
            '--------------------
            WriteLine(FicNum, "============================Opaque================================")
            WriteLine(FicNum, "Coefficient Up", Val(getNum(txt_ParoiOpaque_SaisisUpUtile.Text)))
            If chk_ParoiOpaque_AbsorptionOpaque.Checked = True Then
                WriteLine(FicNum, "Absorption de Opaque", Val(getNum(txt_ParoiOpaque_AbsorptionOpaque.Text)))
                WriteLine(FicNum, "Couleur du opaque:", TradText358)
            Else
                WriteLine(FicNum, "Absorption de Opaque", Val(getNum(txt_ParoiOpaque_AbsorptionOpaque.Text)))
                WriteLine(FicNum, "Couleur du opaque:", cbo_ParoiOpaque_AbsorptionForfaitaire.Text)
            End If
            WriteLine(FicNum, "Lp", Val(getNum(txt_ParoiOpaque_Lp.Text)))
            WriteLine(FicNum, "Psi_p", Val(getNum(txt_ParoiOpaque_Psi.Text)))

            'Informations Coffre:
            '--------------------
            WriteLine(FicNum, "============================Coffre================================")
            WriteLine(FicNum, "Coefficient Uc", Val(getNum(txt_Coffre_Coefficient.Text)))
            ' The box delta_R is always written as 0, whatever the form shows.
            WriteLine(FicNum, "Coffre delta_R", 0)
            If chk_Coffre_AbsorptionCoffre.Checked = True Then
                WriteLine(FicNum, "Absorption de coffre", Val(getNum(txt_Coffre_AbsorptionCoffre.Text)))
                WriteLine(FicNum, "Couleur du coffre:", TradText358)
            Else
                WriteLine(FicNum, "Absorption de coffre", Val(getNum(txt_Coffre_AbsorptionCoffre.Text)))
                WriteLine(FicNum, "Couleur du coffre:", cbo_Coffre_AbsorptionForfaitaire.Text)
            End If

            'Informations sur les verres utilisés:
            '------------------------------------
            WriteLine(FicNum, "=============================Vitrage=============================")
            ' The glass count is parsed from the selected item's text, while all loops below use
            ' SelectedIndex. A missing selection makes ToString throw, which ends in the Catch.
            WriteLine(FicNum, "Nombre de verres", Val(getNum(cbo_Vitrage_NombreDeVerres.SelectedItem.ToString)))
            WriteLine(FicNum, "Epaisseur Total = ", Val(getNum(lblEpaisseurTotal.Text)))

            'Informaiton sur les fabricants de verre
            '------------------------------------------
            Dim K As Integer
            ' One record per selected glass, holding the manufacturer and designation. With
            ' SelectedIndex 1, glass 1 reads cboFabricant03/lblDesignation03 and glass 2 reads
            ' cboFabricant02/lblDesignation02.
            For I = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
                WriteLine(FicNum, "Fabricant N°" & (I + 1).ToString, GetControlByName("cboFabricant" & (3 - I).ToString("00")).Text, GetControlByName("lblDesignation" & (3 - I).ToString("00")).Text)
            Next
            ' Pads the remaining manufacturer slots up to N°4 with two empty strings each, so a
            ' selection of 0 to 3 gives four records in total.
            For J = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 To 3
                WriteLine(FicNum, "Fabricant N°" & (J + 1).ToString, String.Empty, String.Empty)
            Next

            'Informations sur les Epaisseur des verres
            '--------------------------------------------
            For I = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
                Dim LblEpaisseurVerreIndex As String = "Epaisseur du Verre N° " & (I + 1).ToString & " ="
                WriteLine(FicNum, LblEpaisseurVerreIndex, GetControlByName("lblEpaisseurDeVerre" & (3 - I).ToString("00")).Text)
            Next
            For I = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 To 3
                Dim LblEpaisseurVerreIndex As String = "Epaisseur du Verre N° " & (I + 1).ToString & " ="
                WriteLine(FicNum, LblEpaisseurVerreIndex, "0")
            Next

            'Information Source de Recherche des verre
            '-----------------------------------------------------------
            For I = 0 To 3
                ' This section ignores the glass count and always writes four records, from
                ' lblTypeRech03 down to lblTypeRech00.
                Dim Chaine As String = "La source de résultatat de recherche du verre " & (I + 1).ToString & " (est --> VD: Base vitrages Décision (TELDERO), Util: Base Utilisateur)"
                WriteLine(FicNum, Chaine, GetControlByName("lblTypeRech" & (3 - I).ToString("00")).Text)
            Next

            'Informations sur les lames de gaz utilisés:
            '------------------------------------------
            WriteLine(FicNum, "Nombre de Lames de gaz", Val(cbo_Vitrage_NombreDeVerres.SelectedIndex))
            ' The gas type is the combo box's SelectedIndex for layers 1 to SelectedIndex, read
            ' from cboGaz02, 01 and 00. Higher layers up to 3 are written as -1.
            For K = 1 To cbo_Vitrage_NombreDeVerres.SelectedIndex
                WriteLine(FicNum, "Type de lame de Gaz N° " & K.ToString & "--> -1: la lame " & K.ToString & " n'éxiste pas, 0: Air, 1: Mixte, 2: Ventilé ", GetComboBoxByName(Me, "cboGaz" & (3 - K).ToString("00")).SelectedIndex)
            Next
            For J = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 To 3
                WriteLine(FicNum, "Type de lame de Gaz N° " & J.ToString & "--> -1: la lame " & J.ToString & " n'éxiste pas, 0: Air, 1: Mixte, 2: Ventilé ", -1)
            Next

            'Information sur la composition du verre
            '----------------------------------------
            For K = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex

                Dim VarCome As String = Me.GetControlByName("txtComposition" & (3 - K).ToString("00")).Text
                ' The component count is the number of period-separated parts of the composition
                ' text. For example, "4.16.4" gives 3, and text without a period gives 1.
                Dim TabText() As String = VarCome.Split(".")
                WriteLine(FicNum, "Nombre de composant du verre " & (K + 1).ToString & " = ", TabText.Length)
            Next
            For J = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 To 3
                WriteLine(FicNum, "Nombre de composant du verre " & (J + 1).ToString & " = ", 0)
            Next

            For K = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
                Dim VarCome As String = Me.GetControlByName("txtComposition" & (3 - K).ToString("00")).Text
                Dim TabText() As String = VarCome.Split(".")

                ' A multi-part composition is written as one quoted string with commas in place of
                ' periods, so "4.4" becomes "4,4". A single part falls back to the glass thickness
                ' label.
                If TabText.Length > 1 Then
                    WriteLine(FicNum, "Epaisseur des composants du verre " & (K + 1).ToString, VarCome.Replace(".", ","))
                Else
                    WriteLine(FicNum, "Epaisseur des composants du verre " & (K + 1).ToString, Me.GetControlByName("lblEpaisseurDeVerre" & (3 - K).ToString("00")).Text)
                End If

            Next
            For J = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 To 3
                WriteLine(FicNum, "Epaisseur des composants du verre " & (J + 1).ToString, String.Empty)
            Next

            '------------------------------------
            'Informations Composition Lame Mixte
            '------------------------------------
            For K = 1 To cbo_Vitrage_NombreDeVerres.SelectedIndex

                ' Layer K uses the gas-mix fields with suffix 3-K: val02_* for layer 1, val01_*
                ' for layer 2 and val00_* for layer 3. The three values are written as Argon,
                ' Krypton and Xenon percentages.
                If K = 1 Then
                    WriteLine(FicNum, "Composition Lame Mixte N° 1(%Argon, %Krypton, %Xénon)", val02_Argon, val02_Krypton, val02_Xenon)

                ElseIf K = 2 Then
                    WriteLine(FicNum, "Composition Lame Mixte N° 2(%Argon, %Krypton, %Xénon)", val01_Argon, val01_Krypton, val01_Xenon)

                ElseIf K = 3 Then
                    WriteLine(FicNum, "Composition Lame Mixte N° 3(%Argon, %Krypton, %Xénon)", val00_Argon, val00_Krypton, val00_Xenon)
                End If
            Next
            For J = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 To 3
                WriteLine(FicNum, "Composition Lame Mixte N° " & J.ToString & "(%Argon, %Krypton, %Xénon)", 0, 0, 0)
            Next

            '--------------------------------------------------------
            'information sur la ventilation de la lame de gaz
            '-------------------------------------------------------
            For J = 0 To 2
                ' The ventilation records always cover three layers, read from indexes 0 to 2 of
                ' the form-level LV_Tab_*_XPP50 arrays, regardless of the glass count.
                WriteLine(FicNum, "Type de ventilation de la lame N " & CStr(J + 1) & " (Forcee = True, Naturelle= False)", LV_Tab_Forcee_XPP50(J))
            Next
            'Ventilation Forcee
            '------------------
            For J = 0 To 2
                WriteLine(FicNum, "Ventilation forcee Lame N " & CStr(J + 1) & " (Debit, Temperature d'air, Debit regete sur (Interieur: 0, Exterieur: 1))", LV_Tab_ForDebit_XPP50(J), LV_Tab_ForTemp_XPP50(J), LV_Tab_ForRej_XPP50(J))
            Next

            'Ventilation Naturelle
            '-----------------------
            For J = 0 To 2
                WriteLine(FicNum, "Ventilation Naturelle Lame N " & CStr(J + 1) & " (Ventilation sur (Interieur: 0, Exterieur: 1), Espace peripheriques (Base, Haut, Lateraux), Debit rejete sur (Interieur:0, Exterieur:1)", LV_Tab_NatVent_XPP50(J), LV_Tab_Bas_XPP50(J), LV_Tab_Haut_XPP50(J), LV_Tab_Lat_XPP50(J), LV_Tab_NatRej_XPP50(J))
            Next

            For J = 0 To 2
                ' Writes the percentages collected at the start. Layers that do not exist give an
                ' empty quoted string rather than 0.
                WriteLine(FicNum, "Nature gaz,Pourcentage " & (J + 1), TabPourc(J))
            Next

            'Informations sur les épaisseurs des lame de gaz utilisés:
            '----------------------------------------------------------
            For K = 1 To cbo_Vitrage_NombreDeVerres.SelectedIndex
                ' Layer K's thickness comes from cboEpaisseurDeLame with suffix 3-K, for example
                ' layer 1 from cboEpaisseurDeLame02. Layers that do not exist are written as 0.
                WriteLine(FicNum, "Epaisseur de la lame de gaz " & K.ToString, Val(getNum(GetControlByName("cboEpaisseurDeLame" & (3 - K).ToString("00")).Text)))
            Next
            For J = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 To 3
                WriteLine(FicNum, "Epaisseur de la lame de gaz " & J.ToString, 0)
            Next

            'Informations sur les caractéristiques énergétiques des verres utilisés:
            '----------------------------------------------------------------------

            For K = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
                ' Reads grid row K for glass K+1, using cells 1 to 7 (cell 0 is not written). The
                ' grid must have at least SelectedIndex+1 rows, and an empty cell Value makes
                ' ToString throw into the Catch.
                WriteLine(FicNum, "Carractéristiques Energétiques du verre N° " & (K + 1).ToString, Val(getNum(Me.T_grdCarEne_Vitrages.Rows(K).Cells(1).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEne_Vitrages.Rows(K).Cells(2).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEne_Vitrages.Rows(K).Cells(3).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEne_Vitrages.Rows(K).Cells(4).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEne_Vitrages.Rows(K).Cells(5).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEne_Vitrages.Rows(K).Cells(6).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEne_Vitrages.Rows(K).Cells(7).Value.ToString.Trim(" "c))))
            Next
            For J = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 To 3
                WriteLine(FicNum, "Carractéristiques Energétiques du verre N° " & (J + 1).ToString, 0, 0, 0, 0, 0, 0, 0)
            Next


            'Informations sur les caractéristiques lumineuses des verres utilisés:
            '----------------------------------------------------------------------
            For K = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
                ' Light characteristics come from cells 0 to 4 of row K, with the same
                ' row-per-glass rule and failure on an empty cell as the energy grid.
                WriteLine(FicNum, "Caractéristiques Lumineuses du verre N° " & (K + 1).ToString, Val(getNum(Me.T_grdCarLum_Vitrages.Rows(K).Cells(0).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Vitrages.Rows(K).Cells(1).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Vitrages.Rows(K).Cells(2).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Vitrages.Rows(K).Cells(3).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Vitrages.Rows(K).Cells(4).Value.ToString.Trim(" "c))))
            Next
            For J = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1 To 3
                WriteLine(FicNum, "Caractéristiques Lumineuses du verre N° " & (J + 1).ToString, 0, 0, 0, 0, 0)
            Next

            ' Ig, Phi_g and Ug are single values written regardless of the glass count. Phi_g is
            ' read from the frame's Psi text box.
            WriteLine(FicNum, "Ig", Val(getNum(Me.txt_Vitrage_GrandeLgSomme.Text)))
            WriteLine(FicNum, "Phi_g", Val(getNum(Me.txt_Cadre_Psi.Text)))
            WriteLine(FicNum, "Ug", Val(getNum(Me.txt_Vitrage_CoefficientUgMoyen.Text)))

            '----------------------------------------------------
            'information sur les proprité du Store
            '------------------------------------------------------
            WriteLine(FicNum, "========================= Onglet Store =========================")

            ' The store section is always written, even when no store exists, so the record layout
            ' does not depend on the checkbox.
            WriteLine(FicNum, "Distance store-vitrage", Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)))
            WriteLine(FicNum, "Position du Store (Entre Verre 1 et 2, 2 et 3, ....) = ", cbo_ProtectionMobile_Possition.SelectedIndex)
            ' Both the position index and the selected item's text are written. A missing
            ' selection makes ToString throw into the Catch.
            WriteLine(FicNum, "Position:", cbo_ProtectionMobile_Possition.SelectedItem.ToString)
            WriteLine(FicNum, "Espaces périphériques: Haut, Latéraux, Bas =", Val(getNum(txt_ProtectionMobile_Haut.Text)), Val(getNum(txt_ProtectionMobile_Lateraux.Text)), Val(getNum(txt_ProtectionMobile_Bas.Text)))
            ' Writes the Store04 value (0, 1 or -1) computed before the Try.
            WriteLine(FicNum, "Position lame ventilee par rapport au store avant:0 apres:1", Store04)
            WriteLine(FicNum, "Le type de store est --> Toile = 0,  Vénitien = 1, Volet = 2", cboStore02.SelectedIndex)
            WriteLine(FicNum, "Porosité du store ", Val(getNum(txtStore05.Text)))

            ' When a store exists, selections 0 and 2 read the same two grids and selection 1
            ' reads the VenitVert grids. Each branch reads only row 0. With the store checked but
            ' no selection (-1), neither characteristics record is written, so later records shift
            ' up.
            If chk_ParoiVitree_ExistenceDunStore.Checked Then
                If cboStore02.SelectedIndex = 0 Then

                    WriteLine(FicNum, "Les caractéristiques Energitiques du store: TRe, Re1, Ab1, Emn1, Re2, Ab2, Emn2", Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(0).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(1).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(2).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(3).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(4).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(5).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(6).Value.ToString.Trim(" "c))))
                    WriteLine(FicNum, "Les Caractéristiques lumineuses du Store: Tr, Re1, Ab1, Re2, Ab2", Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(0).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(1).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(2).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(3).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(4).Value.ToString.Trim(" "c))))

                ElseIf cboStore02.SelectedIndex = 1 Then
                    WriteLine(FicNum, "Les caractéristiques Energitiques du store: TRe, Re1, Ab1, Emn1, Re2, Ab2, Emn2", Val(getNum(Me.T_grdCarEnergVenitVert.Rows(0).Cells(0).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnergVenitVert.Rows(0).Cells(1).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnergVenitVert.Rows(0).Cells(2).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnergVenitVert.Rows(0).Cells(3).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnergVenitVert.Rows(0).Cells(4).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnergVenitVert.Rows(0).Cells(5).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnergVenitVert.Rows(0).Cells(6).Value.ToString.Trim(" "c))))
                    WriteLine(FicNum, "Les Caractéristiques lumineuses du Store: Tr, Re1, Ab1, Re2, Ab2", Val(getNum(Me.T_grdCarLumiVenitVert.Rows(0).Cells(0).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLumiVenitVert.Rows(0).Cells(1).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLumiVenitVert.Rows(0).Cells(2).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLumiVenitVert.Rows(0).Cells(3).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLumiVenitVert.Rows(0).Cells(4).Value.ToString.Trim(" "c))))

                ElseIf cboStore02.SelectedIndex = 2 Then
                    WriteLine(FicNum, "Les caractéristiques Energitiques du store: TRe, Re1, Ab1, Emn1, Re2, Ab2, Emn2", Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(0).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(1).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(2).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(3).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(4).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(5).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarEnerg_Store.Rows(0).Cells(6).Value.ToString.Trim(" "c))))
                    WriteLine(FicNum, "Les Caractéristiques lumineuses du Store: Tr, Re1, Ab1, Re2, Ab2", Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(0).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(1).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(2).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(3).Value.ToString.Trim(" "c))), Val(getNum(Me.T_grdCarLum_Store.Rows(0).Cells(4).Value.ToString.Trim(" "c))))

                End If
            Else
                ' With no store, zero-filled characteristics records keep the field counts at 7
                ' and 5.
                WriteLine(FicNum, "Les caractéristiques Energitiques du store: TRe, Re1, Ab1, Emn1, Re2, Ab2, Emn2", 0, 0, 0, 0, 0, 0, 0)
                WriteLine(FicNum, "Les Caractéristiques lumineuses du Store: Tr, Re1, Ab1, Re2, Ab2", 0, 0, 0, 0, 0)

            End If

            'Informations sur L'inclinaison des Lames ainsi que les profiles
            '-----------------------------------------------------
            WriteLine(FicNum, "===============Lame=================")
            ' Each slat setting is written as a 1-based position in its list plus the numeric
            ' value of the selected item. For example, SelectedIndex 2 is written as 3.
            WriteLine(FicNum, "inclinaition", cbo_ProtectionMobile_InclinaisonDesLames.SelectedIndex + 1, Val(getNum(Me.cbo_ProtectionMobile_InclinaisonDesLames.SelectedItem.ToString)))
            WriteLine(FicNum, "Iprofil", cbo_ProtectionMobile_AngleDeProfilreel.SelectedIndex + 1, Val(getNum(Me.cbo_ProtectionMobile_AngleDeProfilreel.SelectedItem.ToString)))
            WriteLine(FicNum, "Largeur lame", Val(getNum(txt_ProtectionMobile_LargeurLame.Text)))
            WriteLine(FicNum, "Distance axes", Val(getNum(txt_ProtectionMobile_DistanceAxes.Text)))
            WriteLine(FicNum, "delta_R", Val(getNum(txt_ProtectionMobile_LaResistance.Text)))


            ' The angle flag is True for every store type except selection 1, which takes the
            ' checkbox value instead.
            If cboStore02.SelectedIndex <> 1 Then
                WriteLine(FicNum, "Un angle", True)

            Else
                WriteLine(FicNum, "Un angle", chk_ProtectionMobile_CaracteristiquesDonne.Checked)

            End If

            'Clore le fichier Temporaire
            '-------------------------------
        Catch ex As Exception
            ' Shows the full exception text. Records written before the failure stay in the file
            ' and the rest are skipped. The file is closed and the error is passed to the caller.
            MessageBox.Show(ex.ToString, "XP P50-777", MessageBoxButtons.OK)
            FileClose(FicNum)
            Throw
        End Try

        ' Runs only when every write inside the Try succeeded; after a failed write the Catch
        ' closes the file.
        FileClose(FicNum)
    End Sub
#End Region

End Class
