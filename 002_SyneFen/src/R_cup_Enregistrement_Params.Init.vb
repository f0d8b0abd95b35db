Option Strict Off
Option Explicit On

Partial Module Récup_Enregistrement_Params

    ''' <summary>
    ''' Writes the project file NomFic (PATHTEMP\VD.Tmp, the input of main.exe) from the main window,
    ''' one "Label",value record per line, in the order LectureEcriture.Ouvrir_Fichier reads it back.
    ''' Lines that Ouvrir_Fichier skips carry the data main.exe needs beyond the controls it restores
    ''' (gaps, loads, presence of obstacles).
    ''' </summary>
    Public Sub Init(ByRef NomFic As String, ByRef DateEnCours As String, ByRef Heure As Date, ByRef LangageEnCours As String)
        Dim F As Short
        Dim k, n, nLames As Short
        Dim c As Short
        ' FrmPrincipale here is the form's default instance, so every value below is read from the
        ' window the user is editing.
        Dim P As FrmPrincipale = FrmPrincipale
        ' The four-glass arrays run from the controls suffixed 03 down to 00, so index 0 (written
        ' as Verre1) reads the 03 controls; four entries are why n is capped at 4.
        Dim Fab() As ComboBox = {P.cboFabricant03, P.cboFabricant02, P.cboFabricant01, P.cboFabricant00}
        Dim Des() As Label = {P.lblDesignation03, P.lblDesignation02, P.lblDesignation01, P.lblDesignation00}
        Dim Ep() As Label = {P.lblEpaisseurDeVerre03, P.lblEpaisseurDeVerre02, P.lblEpaisseurDeVerre01, P.lblEpaisseurDeVerre00}
        Dim Compo() As Control = {P.txtComposition03, P.txtComposition02, P.txtComposition01, P.txtComposition00}
        ' Gap arrays hold three entries, one fewer than the glasses, and are only indexed below
        ' nLames, which is at most 3.
        Dim Lame() As ComboBox = {P.cboEpaisseurDeLame02, P.cboEpaisseurDeLame01, P.cboEpaisseurDeLame00}
        Dim Gaz() As ComboBox = {P.cboGaz02, P.cboGaz01, P.cboGaz00}
        Dim Aire() As Label = {P.lblPourcentageDAire02, P.lblPourcentageDAire01, P.lblPourcentageDAire00}
        ' Slot 6 is Nothing, so with AndAlso the record Calcul06 is always written as False
        ' without touching a control, keeping twelve Calcul records; the elements are Object, so
        ' Checked is late-bound under Option Strict Off.
        Dim TypCal() As Object = {P.chkTypesDeCalculs00, P.chkTypesDeCalculs01, P.chkTypesDeCalculs02, P.chkTypesDeCalculs03, P.chkTypesDeCalculs04, P.chkTypesDeCalculs05, Nothing, P.chkTypesDeCalculs07, P.chkTypesDeCalculs08, P.chkTypesDeCalculs09, P.chkTypesDeCalculs10, P.chkTypesDeCalculs11}
        Dim Therm() As Object = {P.chkThermique00, P.chkThermique01, P.chkThermique02, P.chkThermique03, P.chkThermique04, P.chkThermique05, P.chkThermique06, P.chkThermique07}

        ' Val gives 0 for an empty or non-numeric combo text, so n = 0 and every per-glass loop
        ' below writes nothing.
        n = Val(getNum(P.cboNbVerre.Text))
        If n > 4 Then n = 4
        ' One gap between each pair of glasses: 3 glasses give 2 gaps, 1 glass or none gives 0.
        nLames = IIf(n > 1, n - 1, 0)

        F = FreeFile()
        ' Output mode creates the file or empties an existing one, so no record from a previous
        ' run survives.
        FileOpen(F, NomFic, OpenMode.Output)

        ' En-tête et informations
        WriteLine(F, "VD5.0", DateEnCours, Heure, LangageEnCours)
        ' UneLigne is applied to the free-text boxes because they may hold line breaks or quotes,
        ' which would split or cut a record.
        WriteLine(F, "Projet/RéférenceN", UneLigne(P.txtInformations00.Text))
        WriteLine(F, "Vitrage", UneLigne(P.txtInformations01.Text))
        WriteLine(F, "Description", UneLigne(P.txtInformations02.Text))

        ' Types de calculs
        WriteLine(F, "Types de calculs")
        For k = 0 To 11
            WriteLine(F, "Calcul" & Format(k, "00"), TypCal(k) IsNot Nothing AndAlso TypCal(k).Checked)
        Next k

        ' Vitrages, du verre extérieur (contrôles 03) au verre intérieur (00)
        WriteLine(F, "Vitrages")
        WriteLine(F, "Nombre de vitrages", n)
        ' Verre records carry the manufacturer combo text and the designation label, from outer
        ' glass to inner.
        For k = 0 To n - 1
            WriteLine(F, "Verre" & (k + 1), Fab(k).Text, Des(k).Text)
        Next k
        For k = 0 To n - 1
            WriteLine(F, "Epaisseur verre" & (k + 1), Nb(Ep(k).Text))
        Next k
        WriteLine(F, "Epaisseur totale", Nb(P.lblEpaisseurTotal.Text))
        ' Lame k : entre le verre k et le verre k+1 (épaisseur en mm, gaz)
        For k = 0 To n - 1
            If k < nLames Then
                WriteLine(F, "Lame" & (k + 1), Nb(Lame(k).Text), Gaz(k).Text)
            Else
                WriteLine(F, "Lame" & (k + 1), 0, "")
            End If
        Next k
        For k = 0 To n - 1
            WriteLine(F, "Composition verre" & (k + 1), Compo(k).Text)
        Next k

        ' Caractéristiques des verres : Te, Re1, Ae1, Emn1, Re2, Ae2, Emn2 puis Tl, Rl1, Al1, Rl2, Al2
        WriteLine(F, "Caracteristiques energetiques")
        For k = 0 To n - 1
            ' Energy values come from grid columns 1 to 7, while the light values below come from
            ' columns 0 to 4; rows the grid lacks give 0 through Cel.
            WriteLine(F, "Energie verre" & (k + 1), Cel(P.T_grdCarEne_Vitrages, k, 1), Cel(P.T_grdCarEne_Vitrages, k, 2), Cel(P.T_grdCarEne_Vitrages, k, 3), Cel(P.T_grdCarEne_Vitrages, k, 4), Cel(P.T_grdCarEne_Vitrages, k, 5), Cel(P.T_grdCarEne_Vitrages, k, 6), Cel(P.T_grdCarEne_Vitrages, k, 7))
        Next k
        WriteLine(F, "Caracteristiques lumineuses")
        For k = 0 To n - 1
            WriteLine(F, "Lumiere verre" & (k + 1), Cel(P.T_grdCarLum_Vitrages, k, 0), Cel(P.T_grdCarLum_Vitrages, k, 1), Cel(P.T_grdCarLum_Vitrages, k, 2), Cel(P.T_grdCarLum_Vitrages, k, 3), Cel(P.T_grdCarLum_Vitrages, k, 4))
        Next k

        ' Lames de gaz
        WriteLine(F, "Lames de gaz")
        WriteLine(F, "Nombre de lames", nLames)
        For k = 0 To nLames - 1
            WriteLine(F, "Gaz lame" & (k + 1), Gaz(k).Text)
        Next k
        For k = 0 To nLames - 1
            ' Written with PrintLine so the value goes out unquoted; commas in the percentage text
            ' become spaces so it stays one field after the quoted label.
            PrintLine(F, Chr(34) & "Remplissage lame" & (k + 1) & Chr(34) & "," & Replace(Aire(k).Text, ",", " "))
        Next k

        ' Neige : les charges (Pa) de la situation cochée sur la page N84, une ligne de T_grdMecanique01 par case
        ' cochée (la plus forte quand plusieurs le sont), la saisie Spécifique ou le mode N84 ; sans situation
        ' cochée, ou dont la charge n'est pas positive, pas de neige, ni au-dessus de 60° (Inclinaison_projet),
        ' où les pages Neige et Situation sont cachées et désactivées.
        Dim NeigeN, NeigeX As Double
        ' In a one-line If, every colon-separated statement belongs to Then, so both loads are set
        ' only when the box is checked.
        If P.chkMecanique10.Checked Then NeigeN = Nb(P.txtMecanique05.Text) : NeigeX = Nb(P.txtMecanique06.Text)
        If P.chkMecanique20.Checked Then NeigeN = Math.Max(NeigeN, Nb(P.txtMecanique10.Text)) : NeigeX = Math.Max(NeigeX, Nb(P.txtMecanique11.Text))
        ' Each row raises the loads only if larger: rows of 450 and 600 give 600; an empty cell
        ' reads as 0, and since both start at 0, a negative entry never wins.
        For k = 0 To P.T_grdMecanique01.RowCount - 1
            NeigeN = Math.Max(NeigeN, Nb(CStr(P.T_grdMecanique01.Rows(k).Cells(1).Value & "")))
            NeigeX = Math.Max(NeigeX, Nb(CStr(P.T_grdMecanique01.Rows(k).Cells(2).Value & "")))
        Next k
        ' Inclinaison_projet is the module-level value, not the text of txtDisposition11 written
        ' below; both loads are cleared together.
        If Inclinaison_projet > 60 Then NeigeN = 0 : NeigeX = 0

        ' Disposition
        WriteLine(F, "Disposition")
        WriteLine(F, "Inclinaison", Nb(P.txtDisposition11.Text))
        ' True only when the unit combo shows "%", so the inclination value above is read as a
        ' percentage, not in degrees.
        WriteLine(F, "Inclinaison en pourcentage", P.cboDisposition00.Text = "%")
        WriteLine(F, "Largeur", Nb(P.txtDisposition00.Text))
        WriteLine(F, "Hauteur", Nb(P.txtDisposition01.Text))
        ' The flag is derived from the loads after the 60° cut, so it is False whenever both loads
        ' ended at 0.
        WriteLine(F, "Presence neige", NeigeN > 0 Or NeigeX > 0)
        WriteLine(F, "Vitrage exterieur", P.chkVitrage.Checked)
        WriteLine(F, "Localisation choisie", P.chkLocalisation.Checked)
        WriteLine(F, "Obstacles presents", P.ChkPresence_Obst.Checked)
        WriteLine(F, "Pression de vent normale", Nb(P.lblMecanique05.Text))
        WriteLine(F, "Pression de vent extreme", Nb(P.lblMecanique06.Text))
        WriteLine(F, "Charge de neige normale", NeigeN)
        WriteLine(F, "Charge de neige extreme", NeigeX)
        WriteLine(F, "Coefficient de site", Nb(P.txtMecanique00.Text))
        WriteLine(F, "Absorption chassis", Nb(P.txtDisposition03.Text))
        ' SelectedIndex is -1 when nothing is chosen, and that -1 is written as is.
        WriteLine(F, "Type de chassis", P.cboDisposition02.SelectedIndex)
        WriteLine(F, "Materiau chassis", P.cboDisposition01.SelectedIndex)
        WriteLine(F, "Disposition04", P.chkDisposition04.Checked)
        WriteLine(F, "Disposition05", P.chkDisposition05.Checked)
        WriteLine(F, "Vitrage")
        WriteLine(F, "Vitrage00", Nb(P.txtVitrage00.Text))
        WriteLine(F, "Vitrage01", Nb(P.txtVitrage01.Text))
        WriteLine(F, "Prise en feuillure")
        WriteLine(F, "Disposition06", P.chkDisposition06.Checked)
        WriteLine(F, "Disposition04 valeur", Nb(P.txtDisposition04.Text))
        WriteLine(F, "Disposition05 valeur", Nb(P.txtDisposition05.Text))
        ' Only index 1 gives True; index 0 or no selection (-1) both give False.
        WriteLine(F, "Disposition03 choix", P.cboDisposition03.SelectedIndex = 1)
        WriteLine(F, "Disposition04 choix", P.cboDisposition04.SelectedIndex = 1)
        WriteLine(F, "Disposition08", P.cboDisposition08.SelectedIndex)
        WriteLine(F, "Disposition06 valeur", Nb(P.txtDisposition06.Text))
        WriteLine(F, "Disposition07 valeur", Nb(P.txtDisposition07.Text))
        WriteLine(F, "Disposition05", P.cboDisposition05.SelectedIndex)
        WriteLine(F, "Disposition08 valeur", Nb(P.txtDisposition08.Text))
        WriteLine(F, "Temperature de fabrication", Nb(P.txtDisposition02.Text))
        WriteLine(F, "Disposition10 valeur", Nb(P.txtDisposition10.Text))

        ' Store
        WriteLine(F, "Store")
        WriteLine(F, "Store present", P.chkStore00.Checked)
        ' The section is two records long without a blind and eleven with one, so a reader has to
        ' follow "Store present" to find where the next section begins.
        If P.chkStore00.Checked = False Then
            WriteLine(F, "Store")
            WriteLine(F, "Store")
        Else
            WriteLine(F, "Position du store")
            WriteLine(F, "Distance store vitrage", Nb(P.txtStore00.Text))
            WriteLine(F, "Store00", P.cboStore00.SelectedIndex)
            WriteLine(F, "Store01", P.cboStore01.SelectedIndex)
            WriteLine(F, "Espaces peripheriques")
            WriteLine(F, "Espaces lateral bas haut", Nb(P.txtStore01.Text), Nb(P.txtStore02.Text), Nb(P.txtStore03.Text))
            WriteLine(F, "Store venitien", P.cboStore02.SelectedIndex = 1)
            ' Two empty fields sit between and after the designation and the text of txtStore05,
            ' keeping four fields on the record.
            WriteLine(F, "Store designation", P.cboStore03.Text, "", P.txtStore05.Text, "")
            WriteLine(F, "Energie store", Cel(P.T_grdCarEnerg_Store, 0, 0), Cel(P.T_grdCarEnerg_Store, 0, 1), Cel(P.T_grdCarEnerg_Store, 0, 2), Cel(P.T_grdCarEnerg_Store, 0, 3), Cel(P.T_grdCarEnerg_Store, 0, 4), Cel(P.T_grdCarEnerg_Store, 0, 5), Cel(P.T_grdCarEnerg_Store, 0, 6))
            WriteLine(F, "Lumiere store", Cel(P.T_grdCarLum_Store, 0, 0), Cel(P.T_grdCarLum_Store, 0, 1), Cel(P.T_grdCarLum_Store, 0, 2), Cel(P.T_grdCarLum_Store, 0, 3), Cel(P.T_grdCarLum_Store, 0, 4))
            WriteLine(F, "Fin store")
        End If

        ' Localisation
        WriteLine(F, "Localisation libre", P.chkLocalisation.Checked)
        ' The department and heights are written only for a chosen location; with free location
        ' the section is that single flag.
        If P.chkLocalisation.Checked = False Then
            WriteLine(F, "Departement", P.cboLocalisation.SelectedIndex)
            WriteLine(F, "Altitude", Nb(P.txtLocalisation00.Text))
            WriteLine(F, "Hauteur au dessus du sol", Nb(P.txtLocalisation01.Text))
        End If

        ' Conditions thermiques
        WriteLine(F, "Environnement")
        WriteLine(F, "Conditions specifiques", P.optThermique01.Checked)
        ' Altitude is written again here without condition, so it is present even when the
        ' location block above was skipped.
        WriteLine(F, "Altitude", Nb(P.txtLocalisation00.Text))
        ' Eight exposure records, from chkThermique00 to chkThermique07.
        For k = 0 To 7
            WriteLine(F, "Exposition" & Format(k, "00"), Therm(k).Checked)
        Next k
        If P.optThermique01.Checked Then
            WriteLine(F, "Ville", P.lblCityCountry.Text)
        End If

        ' Obstacles
        WriteLine(F, "Presence obstacles", P.ChkPresence_Obst.Checked)
        WriteLine(F, "Allege", P.OptObstacle00.Checked)
        ' One of the two blocks is always written, whatever "Presence obstacles" says; obstacle
        ' mode is taken whenever OptObstacle00 is not checked.
        If P.OptObstacle00.Checked = False Then
            Dim Chk() As Object = {P.chkObstacles00, P.chkObstacles01, P.chkObstacles02, P.chkObstacles03, P.chkObstacles04}
            Dim Typ() As Object = {P.CboObstacles00, P.CboObstacles01, P.CboObstacles02}
            Dim H() As Object = {P.TxtHauteurObstacle00, P.TxtHauteurObstacle01, P.TxtHauteurObstacle02, P.TxtHauteurObstacle03, P.TxtHauteurObstacle04}
            Dim L() As Object = {P.txtLargeurObstacle00, P.txtLargeurObstacle01, P.txtLargeurObstacle02, P.txtLargeurObstacle03, P.txtLargeurObstacle04}
            Dim D() As Object = {P.txtDistanceObstacle00, P.txtDistanceObstacle01, P.txtDistanceObstacle02, P.txtDistanceObstacle03, P.txtDistanceObstacle04}
            Dim EH() As Object = {P.txtEspace_HautObstacle00, P.txtEspace_HautObstacle01, P.txtEspace_HautObstacle02, P.txtEspace_HautObstacle03, P.txtEspace_HautObstacle04}
            Dim EB() As Object = {P.txtEspace_BasObstacle00, P.txtEspace_BasObstacle01, P.txtEspace_BasObstacle02, P.txtEspace_BasObstacle03, P.txtEspace_BasObstacle04}
            Dim EL() As Object = {P.txtEspace_LatObstacle00, P.txtEspace_LatObstacle01, P.txtEspace_LatObstacle02, P.txtEspace_LatObstacle03, P.txtEspace_LatObstacle04}
            ' R is offset by one: obstacle index 0 reads txtResist_ThermObstacle01, index 4 reads
            ' txtResist_ThermObstacle05.
            Dim R() As Object = {P.txtResist_ThermObstacle01, P.txtResist_ThermObstacle02, P.txtResist_ThermObstacle03, P.txtResist_ThermObstacle04, P.txtResist_ThermObstacle05}
            Dim M() As Object = {P.CboMateriau00, P.CboMateriau01, P.CboMateriau02, P.CboMateriau03, P.CboMateriau04}
            Dim Te() As Object = {P.txtTe_obstacle00, P.txtTe_obstacle01, P.txtTe_obstacle02, P.txtTe_obstacle03, P.txtTe_obstacle04}
            Dim Re() As Object = {P.txtRe_obstacle00, P.txtRe_obstacle01, P.txtRe_obstacle02, P.txtRe_obstacle03, P.txtRe_obstacle04}
            Dim Em() As Object = {P.txtEm_obstacle00, P.txtEm_obstacle01, P.txtEm_obstacle02, P.txtEm_obstacle03, P.txtEm_obstacle04}
            WriteLine(F, "Obstacles")
            For k = 0 To 4
                WriteLine(F, "Obstacle" & (k + 1), CBool(Chk(k).Checked))
                ' An unchecked obstacle is reduced to one bare label record, so checked and
                ' unchecked obstacles differ in length.
                If Chk(k).Checked = False Then
                    WriteLine(F, "Obstacle" & (k + 1))
                Else
                    ' Only obstacles 1 to 3 have a type combo, so records for obstacles 4 and 5
                    ' have no "Type obstacle" line.
                    If k < 3 Then WriteLine(F, "Type obstacle" & (k + 1), CInt(Typ(k).SelectedIndex))
                    WriteLine(F, "Dimensions obstacle" & (k + 1), Nb(H(k).Text), Nb(L(k).Text), Nb(D(k).Text))
                    WriteLine(F, "Espaces obstacle" & (k + 1), Nb(EH(k).Text), Nb(EB(k).Text), Nb(EL(k).Text))
                    WriteLine(F, "Resistance obstacle" & (k + 1), Nb(R(k).Text))
                    WriteLine(F, "Materiau obstacle" & (k + 1), CInt(M(k).SelectedIndex))
                    WriteLine(F, "Te Re Em obstacle" & (k + 1), Nb(Te(k).Text), Nb(Re(k).Text), Nb(Em(k).Text))
                    WriteLine(F, "Fin obstacle" & (k + 1))
                End If
            Next k
            WriteLine(F, "Radiateur", P.chkObstacles05.Checked)
            If P.chkObstacles05.Checked Then
                WriteLine(F, "Radiateur valeurs", Nb(P.txtRadiateur00.Text), Nb(P.txtRadiateur01.Text), Nb(P.txtRadiateur02.Text), Nb(P.txtRadiateur03.Text), Nb(P.txtRadiateur04.Text))
            End If
        Else
            WriteLine(F, "Dimensions allege")
            WriteLine(F, "Hauteur allege", Nb(P.TxtHauteurAllege.Text))
            WriteLine(F, "Largeur allege", Nb(P.txtLargeurAllege.Text))
            WriteLine(F, "Distance allege", Nb(P.txtDistanceAllege.Text))
            WriteLine(F, "Espaces allege")
            WriteLine(F, "Espace haut allege", Nb(P.txtEspace_HautAllege.Text))
            WriteLine(F, "Espace bas allege", Nb(P.txtEspace_BasAllege.Text))
            WriteLine(F, "Espace lateral allege", Nb(P.txtEspace_LatAllege.Text))
            WriteLine(F, "Thermique allege")
            WriteLine(F, "Resistance allege", Nb(P.txtResist_ThermObstacle00.Text))
            WriteLine(F, "Teinte allege", P.CboTeinte.SelectedIndex)
            WriteLine(F, "Optique allege")
            WriteLine(F, "Te allege", Nb(P.txtTe_Allege.Text))
            WriteLine(F, "Re allege", Nb(P.txtRe_Allege.Text))
            WriteLine(F, "Em allege", Nb(P.txtEm_Allege.Text))
        End If

        ' The file is closed before the climate file is written, so both are complete when the
        ' caller compares them with their earlier copies.
        FileClose(F)

        ' Conditions climatiques spécifiques : la grille de l'onglet Thermique, que main.exe lit
        If P.optThermique01.Checked Then
            ' CreateDirectory does nothing when the folder already exists, so this is needed only
            ' on the first run with specific conditions.
            System.IO.Directory.CreateDirectory(PATHTEMP & "\Cdt_Clim_Specifiques")
            ConditionSpecifique.Enregistrer_Cond_Spec(PATHTEMP & "\Cdt_Clim_Specifiques\Cdt_Clim_Ut.Tmp")
        End If
    End Sub

    ''' <summary>Number of a text box, with a decimal comma taken as a point; empty text gives 0.</summary>
    Private Function Nb(ByVal Texte As String) As Double
        ' Val reads the leading number and stops at the first character it cannot use: "2.5 mm"
        ' gives 2.5, "abc" gives 0.
        Return Val(getNum(Texte))
    End Function

    ''' <summary>Value of a grid cell, with a decimal comma taken as a point; empty text gives 0.</summary>
    Private Function Cel(ByVal Grille As DataGridView, ByVal Ligne As Integer, ByVal Colonne As Integer) As Double
        ' The guard lets callers ask for a row per glass even if the grid has fewer rows: with 3
        ' glasses and 2 rows, row 2 gives 0 instead of an error.
        If Ligne >= Grille.RowCount Or Colonne >= Grille.ColumnCount Then Return 0
        ' Appending "" turns an empty cell (Nothing) into empty text, so it reads as 0.
        Return Val(getNum(CStr(Grille.Rows(Ligne).Cells(Colonne).Value & "")))
    End Function

    ''' <summary>Text on one line, since every record takes exactly one line of the file.</summary>
    Private Function UneLigne(ByVal Texte As String) As String
        ' CrLf is replaced first so a Windows line break becomes one space, not two; double quotes
        ' become single ones because WriteLine wraps strings in quotes and an inner quote would
        ' end the field early.
        Return (Texte & "").Replace(vbCrLf, " ").Replace(vbLf, " ").Replace(Chr(34), "'")
    End Function

End Module
