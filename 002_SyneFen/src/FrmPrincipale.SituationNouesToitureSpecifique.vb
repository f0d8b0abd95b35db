' Three check-box handlers keep the mechanical-load page consistent. Two of them fill one row of
' the T_grdMecanique01 grid with loads weighted by inclination: row 5 for chkMecanique19 and row 6
' for chkMecanique09. The third, for chkMecanique10, locks or unlocks the other load options and
' the manual snow inputs. Each handler first recomputes the shared project altitude
' (Declarations.Altitude_tot_projet) and inclination (Inclinaison_projet, Declarations.inclin)
' from the form's text boxes. Unchecking a row option clears its row and decides again whether
' chkMecanique20 may be used. Checking one disables chkMecanique20 and, above 2000 m, forces
' chkMecanique10 on by calling its handler directly.
Option Strict Off
Option Explicit On

Imports System
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

#Disable Warning BC42105 ' La fonction ne produit pas une valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne produit pas une valeur sur tous les chemins de code

    '******************************************************************************************************************************************************
    'APPELLE D'AUTRES FONCTIONS
    '******************************************************************************************************************************************************
    Public Sub chkMecanique19_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique19.CheckValueChanged

        '------------------------------------------------------------------------------------------------------------------
        'DECLARATION DES VARIABLES
        '------------------------------------------------------------------------------------------------------------------

        Dim d_pondération_q_Normale As Double
        ' The normal factor scales Pn_normale, and the extreme factor scales Pn_accidentelle; the
        ' inclination bands further down set both.
        Dim d_pondération_q_Extrême As Double
        Dim Pn_normale_pondérée As Double
        Dim Pn_extrême_pondérée As Double
        Dim Pn_accidentelle_pondérée As Double
        Dim Pi As Double
        Dim Altitude_1 As Double
        Dim Altitude_2 As Double
        ' Short counter used only to walk the four cells of one grid row.
        Dim I As Short
        Dim km As Double
        Dim ks As Double
        Dim Delta As Double
        Dim Kr As Double

        ' These values from Neige_Et_Vent are read before the Try, so an exception raised while
        ' computing them is not caught by this handler's Catch and goes back to the event source.
        Dim qb As Double = Neige_Et_Vent.Calcul_q10()
        Dim qh_Sur_qb As Double = Neige_Et_Vent.Calcul_qH_Sur_q10()

        km = Neige_Et_Vent.Calcul_Km()
        ks = Neige_Et_Vent.Calcul_Ks()
        Delta = Neige_Et_Vent.Calcul_Delta()

        ' Kr is 1 − Delta × km; for example, Delta 0.2 and km 0.5 give 0.9.
        Kr = 1 - Delta * km

        '------------------------------------------------------------------------------------------------------------------
        'GESTION DES ERREURS
        '------------------------------------------------------------------------------------------------------------------
        Try

            '------------------------------------------------------------------------------------------------------------------
            'INITIALISATION DES VARIABLES
            '------------------------------------------------------------------------------------------------------------------

            'Déclaration des variables
            Pi = 3.14159265358979
            ' Val yields 0 when the text returned by getNum has no leading number, so such a field
            ' adds nothing to the total altitude.
            Altitude_1 = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text))
            Altitude_2 = Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
            ' The total altitude is shared state, tested against 2000 m at the end of this
            ' handler; for example, 1500 and 600 give 2100, which later forces snow on.
            Declarations.Altitude_tot_projet = Altitude_1 + Altitude_2

            'Inclinaison des menuiseries prise en compte en degré dans tout le programme
            If cboDisposition00.SelectedIndex = 0 Then
                ' Index 0 means the field already holds degrees, taken as is; for an index other
                ' than 0 or 1, such as -1 with nothing selected, Inclinaison_projet keeps the
                ' value it had before this call.
                Inclinaison_projet = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) 'On vérifie que le contenu est un nombre...
            ElseIf cboDisposition00.SelectedIndex = 1 Then
                ' Index 1 reads the field as a slope in percent and converts it to degrees rounded
                ' to 0.1: 100 % gives atan(1) = 0.785 rad, that is 45.0°, and 25 % gives 14.0°.
                Inclinaison_projet = System.Math.Round(System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi, 1)
            End If

            If cboDisposition00.SelectedIndex = 0 Then
                ' Declarations.inclin repeats the conversion without rounding and uses the slope
                ' formula for every index other than 0, so it can differ slightly from
                ' Inclinaison_projet (25 % gives 14.036° here against 14.0°).
                Declarations.inclin = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) 'On vérifie que le contenu est un nombre...
            Else
                Declarations.inclin = System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi
            End If
            ' Unchecked path: empty row 5, decide the state of chkMecanique20 and leave before any
            ' load is computed.
            If chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked Then

                'On met vide la colonne des Fg dans le GRID
                For I = 0 To 3
                    ' Cells 0 to 3 hold the factor, the weighted normal load, the weighted extreme
                    ' load and the weighted accidental load, in the order they are filled below.
                    T_grdMecanique01.Rows(5).Cells(I).Value = ""
                Next I

                'On rend cochable le CheckBox : "Pas de prise en compte de Fw sur couvre-joint"
                If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique07.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique00.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique08.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique18.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique19.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique09.CheckState = System.Windows.Forms.CheckState.Checked Then
                    ' At least one load option is still checked, so chkMecanique20 is forced off
                    ' and disabled, and its handler is called so its dependent state follows. The
                    ' chkMecanique19 term cannot be true here, since this branch is reached only
                    ' when that box is unchecked.
                    chkMecanique20.Enabled = False
                    chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
                    Call chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                Else
                    ' No load option remains checked, so chkMecanique20 becomes usable again,
                    ' except while chkMecanique10 is checked.
                    chkMecanique20.Enabled = True
                    If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique20.Enabled = False
                    End If
                End If

                'Si la case à cocher : "Prise en compte de la neige" est sélectionnée... 
                If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                    ' While chkMecanique10 is on, the box just unchecked is also disabled, so it
                    ' cannot be checked again until the chkMecanique10 handler enables it.
                    chkMecanique19.Enabled = False
                End If
                Exit Sub
            End If

            '------------------------------------------------------------------------------------------------------------------
            'INITIALISATION DES PONDERATIONS
            '------------------------------------------------------------------------------------------------------------------

            If Inclinaison_projet <= 15 Then
                ' Up to 15° both factors are 1, so the loads pass through unchanged; a negative
                ' value from Val also lands in this band.
                d_pondération_q_Normale = 1
                d_pondération_q_Extrême = 1
                ' Pn_normale, Pn_extreme and Pn_accidentelle are shared values not declared in
                ' this handler; here they are only scaled.
                Pn_normale_pondérée = Pn_normale * d_pondération_q_Normale
                Pn_extrême_pondérée = Pn_extreme * d_pondération_q_Normale
                Pn_accidentelle_pondérée = Pn_accidentelle * d_pondération_q_Extrême
            ElseIf Inclinaison_projet > 15 And Inclinaison_projet <= 25 Then
                ' Between 15° and 25° the normal factor falls linearly from 1 to 0.5: at 20° it is
                ' 1 − 0.5 × 5 / 10 = 0.75, so a Pn_normale of 800 becomes 600.
                d_pondération_q_Normale = 1 - 0.5 * (Inclinaison_projet - 15) / 10
                d_pondération_q_Extrême = 1
                Pn_normale_pondérée = Pn_normale * d_pondération_q_Normale
                Pn_extrême_pondérée = Pn_extreme * d_pondération_q_Normale
                Pn_accidentelle_pondérée = Pn_accidentelle * d_pondération_q_Extrême
            ElseIf Inclinaison_projet > 25 And Inclinaison_projet <= 75 Then
                ' From 25° to 75° the normal factor stays at 0.5, while the accidental factor
                ' falls linearly from 1 to 0.
                d_pondération_q_Normale = 0.5
                ' At 50° the accidental factor is 1 − (50 − 25) / 50 = 0.5, so a Pn_accidentelle
                ' of 1200 becomes 600; at 75° it reaches 0.
                d_pondération_q_Extrême = 1 - (Inclinaison_projet - 25) / 50
                Pn_normale_pondérée = Pn_normale * d_pondération_q_Normale
                Pn_extrême_pondérée = Pn_extreme * d_pondération_q_Normale
                Pn_accidentelle_pondérée = Pn_accidentelle * d_pondération_q_Extrême
            ElseIf Inclinaison_projet > 75 Then
                ' Above 75° no weighting applies: the TradText142 message is shown, the box is
                ' unchecked and row 5 is emptied before leaving. If setting CheckState raises
                ' CheckValueChanged again, that nested call takes the unchecked path above.
                MsgBox(TradText142, MsgBoxStyle.OkOnly, textVersion)
                chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked

                'On met vide la colonne des Fg dans le GRID
                For I = 0 To 3
                    T_grdMecanique01.Rows(5).Cells(I).Value = ""
                Next I
                Exit Sub
            End If

            '------------------------------------------------------------------------------------------------------------------
            'CALCUL DE Fg EXTREME PONDERE
            '------------------------------------------------------------------------------------------------------------------
            Pn_extrême_pondérée = 1.5 * Pn_normale_pondérée

            '------------------------------------------------------------------------------------------------------------------
            'REMPLISSAGE DU tableau avec les charges calculées
            '------------------------------------------------------------------------------------------------------------------
            If Inclinaison_projet <= 75 Then
                'Pressions normales et extrêmes
                T_grdMecanique01.Rows(5).Cells(0).Value = Format(d_pondération_q_Normale, "0.0")

                ' The "# ##0" pattern rounds to a whole number and puts a literal space before the
                ' last three digits, so 1200 shows as 1 200. The factor cell above keeps one
                ' decimal.
                T_grdMecanique01.Rows(5).Cells(1).Value = Format(Pn_normale_pondérée, "# ##0")
                ' The extreme cell shows 1.5 times the weighted normal load computed just above,
                ' not the Pn_extreme product from the band branch: at 20° with Pn_normale 800 it
                ' shows 900.
                T_grdMecanique01.Rows(5).Cells(2).Value = Format(Pn_extrême_pondérée, "# ##0")
                'Pression accidentelle
                T_grdMecanique01.Rows(5).Cells(3).Value = Format(Pn_accidentelle_pondérée, "# ##0")
            End If

            ' A filled row means a load option is active, so chkMecanique20 is locked off here.
            chkMecanique20.Enabled = False
            ' Unchecking the box and then calling its handler directly refreshes chkMecanique20's
            ' dependent state even when the box was already unchecked and no change event would
            ' fire.
            chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
            Call chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())

            '------------------------------------------------------------------------------------------------------------------
            'SI l'ALTITUDE EST > 2000M
            '------------------------------------------------------------------------------------------------------------------
            'Si l'Altitude générale saisie dans la page d'accueil est supérieure à 2000m :
            If Declarations.Altitude_tot_projet > 2000 Then
                ' Checking chkMecanique10 and calling its handler directly applies the snow
                ' lock-down even when the box was already checked. That handler clears the whole
                ' grid, including the row just filled, and unchecks this option.
                chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
                Call chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                ' The label text is TradText095 and TradText096 joined by a comma and a space.
                lblMecanique38.Text = TradText095 + ", " + TradText096
            End If

            '------------------------------------------------------------------------------------------------------------------
            'GESTION DES ERREURS
            '------------------------------------------------------------------------------------------------------------------
        Catch ex As System.Exception
        End Try

    End Sub

    '******************************************************************************************************************************************************
    'APPELLE D'AUTRES FONCTIONS
    '******************************************************************************************************************************************************
    Public Sub chkMecanique09_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique09.CheckValueChanged

        '------------------------------------------------------------------------------------------------------------------
        'DECLARATION DES VARIABLES
        '------------------------------------------------------------------------------------------------------------------

        Dim d_pondération_q_Normale As Double
        ' These are the same locals as in the row-5 handler, but here the normal factor is fixed
        ' and only the extreme factor depends on inclination.
        Dim d_pondération_q_Extrême As Double
        Dim Pn_normale_pondérée As Double
        Dim Pn_extrême_pondérée As Double
        Dim Pn_accidentelle_pondérée As Double
        Dim Pi As Double
        Dim Altitude_1 As Double
        Dim Altitude_2 As Double
        Dim I As Short
        Dim km As Double
        Dim ks As Double
        Dim Delta As Double
        Dim Kr As Double

        ' As in the row-5 handler, these values are read outside the Try, so a failure in
        ' Neige_Et_Vent is not caught here.
        Dim qb As Double = Neige_Et_Vent.Calcul_q10()
        Dim qh_Sur_qb As Double = Neige_Et_Vent.Calcul_qH_Sur_q10()

        km = Neige_Et_Vent.Calcul_Km()
        ks = Neige_Et_Vent.Calcul_Ks()
        Delta = Neige_Et_Vent.Calcul_Delta()

        Kr = 1 - Delta * km

        '------------------------------------------------------------------------------------------------------------------
        'GESTION DES ERREURS
        '------------------------------------------------------------------------------------------------------------------
        Try

            '------------------------------------------------------------------------------------------------------------------
            'INITIALISATION DES VARIABLES
            '------------------------------------------------------------------------------------------------------------------

            'Déclaration des variables
            Pi = 3.14159265358979
            ' Altitude and inclination are recomputed from the text boxes on every event, so the
            ' shared values follow the form's current contents whichever handler fires.
            Altitude_1 = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text))
            Altitude_2 = Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
            Declarations.Altitude_tot_projet = Altitude_1 + Altitude_2

            'Inclinaison des menuiseries prise en compte en degré dans tout le programme
            If cboDisposition00.SelectedIndex = 0 Then
                Inclinaison_projet = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) 'On vérifie que le contenu est un nombre...
            ElseIf cboDisposition00.SelectedIndex = 1 Then
                ' Slope conversion: 50 % gives atan(0.5) ≈ 26.57°, rounded to 26.6°, which falls
                ' in the second band below.
                Inclinaison_projet = System.Math.Round(System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi, 1)
            End If

            If cboDisposition00.SelectedIndex = 0 Then
                ' This is the unrounded copy, used for any index other than 0.
                Declarations.inclin = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) 'On vérifie que le contenu est un nombre...
            Else
                Declarations.inclin = System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi
            End If
            ' Unchecked path for row 6, mirroring the chkMecanique19 handler: empty the row,
            ' settle chkMecanique20 and exit.
            If chkMecanique09.CheckState = System.Windows.Forms.CheckState.Unchecked Then

                'On met vide la colonne des Fg dans le GRID
                For I = 0 To 3
                    ' Row 6 belongs to this option; row 5 is left to chkMecanique19.
                    T_grdMecanique01.Rows(6).Cells(I).Value = ""
                Next I

                'On rend cochable le CheckBox : "Pas de prise en compte de Fw sur couvre-joint"
                If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique07.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique00.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique08.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique18.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique19.CheckState = System.Windows.Forms.CheckState.Checked Or chkMecanique09.CheckState = System.Windows.Forms.CheckState.Checked Then
                    ' chkMecanique09 is unchecked here, so its own term never counts; any of the
                    ' other six being checked keeps chkMecanique20 disabled and unchecked.
                    chkMecanique20.Enabled = False
                    chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
                    Call chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                Else
                    chkMecanique20.Enabled = True
                    If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                        ' A checked chkMecanique10 overrides the enabling just above.
                        chkMecanique20.Enabled = False
                    End If
                End If

                'Si la case à cocher : "Prise en compte de la neige" est sélectionnée... 
                If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                    ' This keeps the option unusable while snow is on, as in the row-5 handler.
                    chkMecanique09.Enabled = False
                End If
                Exit Sub
            End If

            '------------------------------------------------------------------------------------------------------------------
            'INITIALISATION DES PONDERATIONS
            '------------------------------------------------------------------------------------------------------------------
            If Inclinaison_projet <= 25 Then
                ' Up to 25° both factors are 3.5: a Pn_normale of 800 gives 2800, and a
                ' Pn_accidentelle of 1200 gives 4200.
                d_pondération_q_Normale = 3.5
                d_pondération_q_Extrême = 3.5
                Pn_normale_pondérée = Pn_normale * d_pondération_q_Normale
                Pn_extrême_pondérée = Pn_extreme * d_pondération_q_Normale
                Pn_accidentelle_pondérée = Pn_accidentelle * d_pondération_q_Extrême
            Else
                d_pondération_q_Normale = 3.5
                ' Above 25° the normal factor stays 3.5, while the accidental factor is 1 plus
                ' 0.04 per degree beyond 25: 1.04 at 26°, 2.0 at 50°. No upper limit is tested, so
                ' 100° gives 4.0.
                d_pondération_q_Extrême = 1 + 0.04 * (Inclinaison_projet - 25)
                Pn_normale_pondérée = Pn_normale * d_pondération_q_Normale
                Pn_extrême_pondérée = Pn_extreme * d_pondération_q_Normale
                Pn_accidentelle_pondérée = Pn_accidentelle * d_pondération_q_Extrême
            End If

            '------------------------------------------------------------------------------------------------------------------
            'CALCUL DE Fg EXTREME PONDERE
            '------------------------------------------------------------------------------------------------------------------
            Pn_extrême_pondérée = 1.5 * Pn_normale_pondérée

            '------------------------------------------------------------------------------------------------------------------
            'REMPLISSAGE DU tableau avec les charges calculées
            '------------------------------------------------------------------------------------------------------------------
            'Pressions normales et extrêmes
            T_grdMecanique01.Rows(6).Cells(0).Value = Format(d_pondération_q_Normale, "0.0")

            ' Unlike row 5, this row is written at any inclination. The extreme cell holds 1.5 ×
            ' the weighted normal load, which is 4200 for a Pn_normale of 800.
            T_grdMecanique01.Rows(6).Cells(1).Value = Format(Pn_normale_pondérée, "# ##0")
            T_grdMecanique01.Rows(6).Cells(2).Value = Format(Pn_extrême_pondérée, "# ##0")
            'Pression accidentelle
            T_grdMecanique01.Rows(6).Cells(3).Value = Format(Pn_accidentelle_pondérée, "# ##0")

            ' A filled row 6 means a load option is active, so chkMecanique20 is disabled and
            ' unchecked, and its handler is run again.
            chkMecanique20.Enabled = False
            chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
            Call chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())

            '------------------------------------------------------------------------------------------------------------------
            'SI l'ALTITUDE EST > 2000M
            '------------------------------------------------------------------------------------------------------------------
            'Si l'Altitude générale saisie dans la page d'accueil est supérieure à 2000m :
            If Declarations.Altitude_tot_projet > 2000 Then
                ' Above 2000 m the snow handler is forced; since it clears the grid and unchecks
                ' chkMecanique09, row 6 ends up empty again.
                chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
                Call chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                lblMecanique38.Text = TradText095 + ", " + TradText096
            End If

            '------------------------------------------------------------------------------------------------------------------
            'GESTION DES ERREURS
            '------------------------------------------------------------------------------------------------------------------
        Catch ex As System.Exception
        End Try

    End Sub

    '******************************************************************************************************************************************************
    'APPELLE D'AUTRES FONCTIONS
    '******************************************************************************************************************************************************
    Public Sub chkMecanique10_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique10.CheckValueChanged

        '------------------------------------------------------------------------------------------------------------------
        'DECLARATION DES VARIABLES
        '------------------------------------------------------------------------------------------------------------------
        Dim Kr As Double
        ' Kr, Delta, ks, km, qb and qh_Sur_qb are computed as in the two load handlers, outside
        ' the Try.
        Dim Delta As Double
        Dim ks As Double
        Dim km As Double
        Dim Pi As Double
        Dim Altitude_1 As Double
        Dim Altitude_2 As Double
        Dim I As Short

        Dim qb As Double = Neige_Et_Vent.Calcul_q10()
        Dim qh_Sur_qb As Double = Neige_Et_Vent.Calcul_qH_Sur_q10()

        km = Neige_Et_Vent.Calcul_Km()
        ks = Neige_Et_Vent.Calcul_Ks()
        Delta = Neige_Et_Vent.Calcul_Delta()

        Kr = 1 - Delta * km

        '------------------------------------------------------------------------------------------------------------------
        'GESTION DES ERREURS
        '------------------------------------------------------------------------------------------------------------------
        Try

            '------------------------------------------------------------------------------------------------------------------
            'INITIALISATION DES VARIABLES
            '------------------------------------------------------------------------------------------------------------------
            'Déclaration des variables
            Pi = 3.14159265358979
            ' The shared altitude and inclination are refreshed here too, before any enabling
            ' decision.
            Altitude_1 = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text))
            Altitude_2 = Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
            Declarations.Altitude_tot_projet = Altitude_1 + Altitude_2

            'Inclinaison des menuiseries prise en compte en degré dans tout le programme
            If cboDisposition00.SelectedIndex = 0 Then
                Inclinaison_projet = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) 'On vérifie que le contenu est un nombre...
            ElseIf cboDisposition00.SelectedIndex = 1 Then
                Inclinaison_projet = System.Math.Round(System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi, 1)
            End If

            If cboDisposition00.SelectedIndex = 0 Then
                Declarations.inclin = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) 'On vérifie que le contenu est un nombre...
            Else
                Declarations.inclin = System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi
            End If

            ' Unchecked: restore the page according to the calculation type and hide the manual
            ' snow inputs. Checked: lock every load option and show those inputs.
            If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                'Si la case à cocher : "Prise en compte de la neige" est sélectionnée, on prend automatique les cases à cocher suivantes : "Prise en compte de Fw sur couvre-joint" sans Ps1) 
                'On rend cochable : "Pas de prise en compte de la neige en plus de la charge due au vent sur couvre-joint"
                'de façon automatique, on rend cochable le CheckBox Fw sur couvre-joint (Cas sans PS1)
                If chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Or cboDisposition01.Text = "VEC" Then
                    chkMecanique20.Enabled = True
                    T_grdMecanique01.Enabled = False
                    ' Clearing and then setting RowCount to 7 leaves seven blank rows, so indices
                    ' 5 and 6, written by the other two handlers, still exist afterwards.
                    T_grdMecanique01.Rows.Clear()
                    T_grdMecanique01.RowCount = 7

                    ' The loop index only picks which named box to handle; each of chkMecanique06
                    ' to 09 is disabled and unchecked once. If unchecking chkMecanique09 raises
                    ' its handler, that handler empties row 6.
                    For I = 6 To 9
                        If I = 6 Then
                            chkMecanique06.Enabled = False
                            chkMecanique06.CheckState = System.Windows.Forms.CheckState.Unchecked
                        ElseIf I = 7 Then
                            chkMecanique07.Enabled = False
                            chkMecanique07.CheckState = System.Windows.Forms.CheckState.Unchecked
                        ElseIf I = 8 Then
                            chkMecanique08.Enabled = False
                            chkMecanique08.CheckState = System.Windows.Forms.CheckState.Unchecked
                        ElseIf I = 9 Then
                            chkMecanique09.Enabled = False
                            chkMecanique09.CheckState = System.Windows.Forms.CheckState.Unchecked
                        End If
                    Next I

                    'On grise toutes les cases à cocher de la Mécanique
                    lblMecanique15.Enabled = False
                    lblMecanique16.Enabled = False
                    lblMecanique17.Enabled = False
                    lblMecanique18.Enabled = False

                    'On grise les ComboBox
                    cboMecanique01.Visible = False
                    ' The two combo boxes are hidden rather than disabled.
                    cboMecanique05.Visible = False

                    '***************************************************************************************************************************************************************************************
                    chkMecanique00.Enabled = False
                    ' chkMecanique00, 18 and 19 are locked the same way, so together with 06 to 09
                    ' all seven options tested for chkMecanique20 end unchecked.
                    chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked
                    chkMecanique18.Enabled = False
                    chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked
                    chkMecanique19.Enabled = False
                    chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked
                    '***************************************************************************************************************************************************************************************

                    'On grise tout le Tableau de la page "Cases à cocher de Mécanique"
                    'Le tableau des charges sismiques horizontales équivalentes SHE
                    lblMecanique52.Enabled = False
                    ' These five labels are set again after the If block, where chkMecanique10
                    ' alone decides their final state.
                    lblMecanique53.Enabled = False
                    lblMecanique54.Enabled = False
                    lblMecanique55.Enabled = False
                    lblMecanique56.Enabled = False

                Else
                    ' Ordinary case: every load option and the grid become usable again, but their
                    ' checked states and grid contents are left as they were.
                    chkMecanique20.Enabled = True
                    'de façon automatique, on rend cochable le CheckBox Fw sur couvre-joint (Cas sans PS1)
                    T_grdMecanique01.Enabled = True
                    chkMecanique06.Enabled = True
                    chkMecanique07.Enabled = True
                    chkMecanique08.Enabled = True
                    chkMecanique09.Enabled = True

                    'On rend cochable toutes les cases à cocher de la Mécanique
                    lblMecanique15.Enabled = True
                    lblMecanique16.Enabled = True
                    lblMecanique17.Enabled = True
                    lblMecanique18.Enabled = True

                    '***************************************************************************************************************************************************************************************
                    chkMecanique00.Enabled = True
                    chkMecanique18.Enabled = True
                    chkMecanique19.Enabled = True
                    '***************************************************************************************************************************************************************************************

                    'Le tableau des charges sismiques horizontales équivalentes SHE
                    lblMecanique52.Enabled = True
                    lblMecanique53.Enabled = True
                    lblMecanique54.Enabled = True
                    lblMecanique55.Enabled = True
                    lblMecanique56.Enabled = True
                End If

                'Dimensionnement vitrage manuel CASE NEIGE
                'Vidage des textbox
                For I = 5 To 7
                    ' With snow off, the three manual snow text boxes are emptied, disabled and
                    ' hidden, so values typed there do not survive a toggle.
                    If I = 5 Then
                        txtMecanique05.Text = "" : txtMecanique05.Enabled = False : txtMecanique05.Visible = False
                    ElseIf I = 6 Then
                        txtMecanique06.Text = "" : txtMecanique06.Enabled = False : txtMecanique06.Visible = False
                    ElseIf I = 7 Then
                        txtMecanique07.Text = "" : txtMecanique07.Enabled = False : txtMecanique07.Visible = False
                    End If
                Next I

                'Griser tous les label
                For I = 49 To 51
                    If I = 49 Then
                        ' Labels 49 to 51 go with those text boxes and are hidden with them.
                        lblMecanique49.Enabled = False : lblMecanique49.Visible = False
                    ElseIf I = 50 Then
                        lblMecanique50.Enabled = False : lblMecanique50.Visible = False
                    ElseIf I = 51 Then
                        lblMecanique51.Enabled = False : lblMecanique51.Visible = False
                    End If
                Next I

            Else
                'On grise toutes les cases à cocher de la Mécanique
                '***************************************************************************************************************************************************************************************
                T_grdMecanique01.Enabled = False
                ' Snow on: the grid is wiped and locked as in the VEC branch, so any loads written
                ' into rows 5 and 6 are lost.
                T_grdMecanique01.Rows.Clear()
                T_grdMecanique01.RowCount = 7

                For I = 6 To 9
                    If I = 6 Then
                        chkMecanique06.Enabled = False
                        chkMecanique06.CheckState = System.Windows.Forms.CheckState.Unchecked
                    ElseIf I = 7 Then
                        chkMecanique07.Enabled = False
                        chkMecanique07.CheckState = System.Windows.Forms.CheckState.Unchecked
                    ElseIf I = 8 Then
                        chkMecanique08.Enabled = False
                        chkMecanique08.CheckState = System.Windows.Forms.CheckState.Unchecked
                    ElseIf I = 9 Then
                        chkMecanique09.Enabled = False
                        chkMecanique09.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                Next I

                'On grise toutes les cases à cocher de la Mécanique
                lblMecanique15.Enabled = False
                lblMecanique16.Enabled = False
                lblMecanique17.Enabled = False
                lblMecanique18.Enabled = False

                'On grise les ComboBox
                cboMecanique01.Visible = False
                cboMecanique05.Visible = False

                chkMecanique00.Enabled = False
                chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked
                ' If unchecking chkMecanique19 raises its handler, that handler finds
                ' chkMecanique10 checked and leaves the box disabled.
                chkMecanique18.Enabled = False
                chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked
                chkMecanique19.Enabled = False
                chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked
                '***************************************************************************************************************************************************************************************

                'On grise tout le Tableau de la page "Cases à cocher de Mécanique"
                'Le tableau des charges sismiques horizontales équivalentes SHE
                lblMecanique52.Enabled = False
                lblMecanique53.Enabled = False
                lblMecanique54.Enabled = False
                lblMecanique55.Enabled = False
                lblMecanique56.Enabled = False

                'Dimensionnement vitrage manuel CASE NEIGE
                For I = 5 To 7
                    If I = 5 Then
                        ' The manual snow text boxes are shown and enabled but keep their text;
                        ' only the unchecked path empties them.
                        txtMecanique05.Enabled = True : txtMecanique05.Visible = True
                    ElseIf I = 6 Then
                        txtMecanique06.Enabled = True : txtMecanique06.Visible = True
                    ElseIf I = 7 Then
                        txtMecanique07.Enabled = True : txtMecanique07.Visible = True
                    End If
                Next I

                For I = 49 To 51
                    If I = 49 Then
                        ' The matching labels 49 to 51 are made visible along with their text
                        ' boxes.
                        lblMecanique49.Enabled = True : lblMecanique49.Visible = True
                    ElseIf I = 50 Then
                        lblMecanique50.Enabled = True : lblMecanique50.Visible = True
                    ElseIf I = 51 Then
                        lblMecanique51.Enabled = True : lblMecanique51.Visible = True
                    End If
                Next I

                ' chkMecanique20 is unchecked and disabled here without calling its handler,
                ' whereas the load handlers call it after changing the box.
                chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
                chkMecanique20.Enabled = False
            End If

            ' This block decides labels 52 to 56 on every path: they are enabled exactly when
            ' chkMecanique10 is unchecked, which overrides the disabling done in the VEC branch
            ' above.
            If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                lblMecanique52.Enabled = True
                lblMecanique53.Enabled = True
                lblMecanique54.Enabled = True
                lblMecanique55.Enabled = True
                lblMecanique56.Enabled = True
            Else
                lblMecanique52.Enabled = False
                lblMecanique53.Enabled = False
                lblMecanique54.Enabled = False
                lblMecanique55.Enabled = False
                lblMecanique56.Enabled = False
            End If

            '------------------------------------------------------------------------------------------------------------------
            'GESTION DES ERREURS
            '------------------------------------------------------------------------------------------------------------------
        Catch ex As System.Exception
        End Try

    End Sub

#Enable Warning BC42105 ' La fonction ne produit pas une valeur sur tous les chemins de code
#Enable Warning BC42105 ' La fonction ne produit pas une valeur sur tous les chemins de code
End Class
