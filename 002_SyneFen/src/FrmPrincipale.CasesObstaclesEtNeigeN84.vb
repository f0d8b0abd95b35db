' Event handlers for the main form that show, hide, enable and fill the snow-load inputs and the
' obstacle inputs. The snow handler reads the altitude and the inclination from the localisation
' and disposition fields. When snow is ticked, it derives the normal snow load from altitude
' bands, writes the load results, and unticks and locks a set of options that cannot be combined
' with snow. Each obstacle checkbox toggles the inputs of its own obstacle row and then redraws
' the composition through Draw_frmCompositionVitrage_Obstacle. The presence checkbox shows or
' hides the obstacle frames and repaints frmCompositionVitrage.PictComp.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'charge neige
    Public Sub chkMecanique20_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique20.CheckValueChanged
        Dim Delta As Double
        Dim Km As Double
        Dim Ks As Double
        Dim Coef1 As Double
        Dim PI As Double
        Dim q10 As Double
        Dim q10_Sur_qH As Double

        q10 = Calcul_q10()
        q10_Sur_qH = Calcul_qH_Sur_q10()

        Km = Calcul_Km()
        Ks = Calcul_Ks()

        Delta = Calcul_Delta()

        Coef1 = 1 - Delta * Km
        PI = 3.14159265358979

        ' Altitude is the sum of the two localisation fields, each cleaned by getNum and then read
        ' with Val. A field with no leading number therefore counts as 0.
        Altitude_tot_projet = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text)) + Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
        ' Index 0 takes txtDisposition11 as an angle in degrees. Index 1 takes it as a slope in
        ' percent and converts it with atan(p/100)·180/π, rounded to one decimal: 100 % gives
        ' atan(1) = 0.7854 rad, which is 45.0°. With any other index, Inclinaison_projet keeps its
        ' previous value.
        If cboDisposition00.SelectedIndex = 0 Then
            Inclinaison_projet = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text))
        ElseIf cboDisposition00.SelectedIndex = 1 Then
            Inclinaison_projet = Math.Round(System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / PI, 1)
        End If
        ' inclin holds the same angle without rounding. Unlike the block above, every index other
        ' than 0, including -1 with no selection, goes through the percent conversion.
        If cboDisposition00.SelectedIndex = 0 Then
            inclin = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text))
        Else
            inclin = System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / PI
        End If

        ' With snow unticked, the snow labels, base loads, result boxes and the cboMecanique06
        ' selector are hidden. The options locked by the ticked branch are given back only under
        ' the conditions below.
        If chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            lblMecanique39.Visible = False
            lblMecanique40.Visible = False
            lblMecanique41.Visible = False
            lblMecanique42.Visible = False

            Charge_neige_base03.Visible = False
            Charge_neige_base04.Visible = False
            Charge_neige_base05.Visible = False

            txtMecanique10.Visible = False
            txtMecanique11.Visible = False
            txtMecanique12.Visible = False
            cboMecanique06.Visible = False

            lblMecanique46.Visible = False
            lblMecanique47.Visible = False
            lblMecanique48.Visible = False

            ' The options are re-enabled only when chkMecanique10 is also unticked and
            ' cboDisposition01 does not show TradText041. Otherwise they stay as the ticked branch
            ' or another handler left them. Their check states are not restored.
            If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                If Me.cboDisposition01.Text <> TradText041 Then
                    Me.T_grdMecanique01.Enabled = True
                    Me.chkMecanique06.Enabled = True
                    Me.chkMecanique07.Enabled = True
                    Me.chkMecanique08.Enabled = True
                    Me.chkMecanique09.Enabled = True
                    Me.lblMecanique15.Enabled = True
                    Me.lblMecanique16.Enabled = True
                    Me.lblMecanique17.Enabled = True
                    Me.lblMecanique18.Enabled = True

                    Me.chkMecanique00.Enabled = True
                    Me.chkMecanique18.Enabled = True
                    Me.chkMecanique19.Enabled = True

                    Me.lblMecanique52.Enabled = True
                    Me.lblMecanique53.Enabled = True
                    Me.lblMecanique54.Enabled = True
                    Me.lblMecanique55.Enabled = True
                    Me.lblMecanique56.Enabled = True
                End If
            End If
            ' If chkMecanique10 is ticked, the snow checkbox itself is locked. This leaves the
            ' user no way to tick snow again while that option is on.
            If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique20.Enabled = False
            End If
        Else
            lblMecanique39.Visible = True
            lblMecanique40.Visible = True
            lblMecanique41.Visible = True
            lblMecanique42.Visible = True

            Charge_neige_base03.Visible = True
            Charge_neige_base04.Visible = True
            Charge_neige_base05.Visible = True

            txtMecanique10.Visible = True
            txtMecanique11.Visible = True
            txtMecanique12.Visible = True
            cboMecanique06.Visible = True


            ' Same altitude sum as above, recomputed from the same two fields before the band
            ' test.
            Altitude_tot_projet = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text)) + Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
            ' Above 2000, no base load is computed here. chkMecanique10 is forced on, and its
            ' handler is called directly so its logic runs. The warning label then shows the two
            ' translated texts joined by a comma.
            If Altitude_tot_projet > 2000 Then
                chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
                ' The call passes chkMecanique10 as sender and a fresh EventArgs, as if the user
                ' had changed it.
                chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                lblMecanique38.Visible = True
                lblMecanique38.Text = TradText095 & ", " & TradText096
            Else
                lblMecanique38.Visible = False

                ' In the computed case, the two base loads are locked with the light green
                ' background also used for txtMecanique11 below. The user therefore sees them as
                ' derived values.
                Charge_neige_base03.Enabled = False
                Charge_neige_base03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0) 'RGB(192, 255, 192)

                Charge_neige_base04.Enabled = False
                Charge_neige_base04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0) 'RGB(192, 255, 192)

                ' Piecewise normal load by altitude A, added to S0_min_N84_normale: nothing up to
                ' 200, then (0.15A−30)·10 up to 500, (0.3A−105)·10 up to 1000, and (0.45A−255)·10
                ' up to 2000. The bands meet without jumps: at 500, both adjacent formulas give
                ' +450; at 1000, both give +1950; at 2000, the extra is +6450. For A = 300, the
                ' extra is (45−30)·10 = 150. Every altitude that reaches this branch is 2000 or
                ' less, and negatives fall in the first band, so S0_N84_normale is always
                ' assigned.
                If Altitude_tot_projet <= 200 Then
                    S0_N84_normale = S0_min_N84_normale
                ElseIf 200 < Altitude_tot_projet And Altitude_tot_projet <= 500 Then
                    S0_N84_normale = S0_min_N84_normale + (0.15 * Altitude_tot_projet - 30) * 10
                ElseIf 500 < Altitude_tot_projet And Altitude_tot_projet <= 1000 Then
                    S0_N84_normale = S0_min_N84_normale + (0.3 * Altitude_tot_projet - 105) * 10
                ElseIf 1000 < Altitude_tot_projet And Altitude_tot_projet <= 2000 Then
                    S0_N84_normale = S0_min_N84_normale + (0.45 * Altitude_tot_projet - 255) * 10
                End If

                ' The format "#########0" rounds to a whole number and always shows at least one
                ' digit.
                Charge_neige_base03.Text = VB6.Format(S0_N84_normale, "#########0")

                ' The accidental base load does not depend on altitude; it is always the minimum
                ' constant.
                Charge_neige_base04.Text = VB6.Format(S0_min_N84_accidentelle, "#########0")

                ' The normal result is the base load times the factor read from
                ' Charge_neige_base05, plus the value read from cboMecanique06. For S0 = 450, a
                ' factor of 0.8 and an addition of 0, this gives 360. With Option Strict Off, the
                ' Double is converted to text implicitly.
                txtMecanique10.Text = S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text))
                ' The accidental result uses the same factor and addition applied to the
                ' accidental base.
                txtMecanique12.Text = S0_min_N84_accidentelle * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text))
                txtMecanique11.Enabled = False
                txtMecanique11.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0) 'RGB(192, 255, 192)
                ' txtMecanique11 is 1.5 times the normal result above; in the example, 1.5 × 360 =
                ' 540. It is locked because it is always derived.
                txtMecanique11.Text = 1.5 * (S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text)))

                lblMecanique46.Visible = True
                lblMecanique47.Visible = True
                lblMecanique48.Visible = True
            End If
            ' This runs after both altitude paths. Whenever snow is ticked, checkboxes 06–09, 00,
            ' 18 and 19 are unticked and disabled, and their labels are disabled. The unticked
            ' branch re-enables them only conditionally.
            chkMecanique06.Enabled = False
            chkMecanique06.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkMecanique07.Enabled = False
            chkMecanique07.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkMecanique08.Enabled = False
            chkMecanique08.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkMecanique09.Enabled = False
            chkMecanique09.CheckState = System.Windows.Forms.CheckState.Unchecked
            lblMecanique15.Enabled = False
            lblMecanique16.Enabled = False
            lblMecanique17.Enabled = False
            lblMecanique18.Enabled = False
            'basse temperature
            cboMecanique01.Visible = False
            cboMecanique05.Visible = False

            chkMecanique00.Enabled = False
            chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked

            chkMecanique18.Enabled = False
            chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkMecanique19.Enabled = False
            chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked
            lblMecanique52.Enabled = False
            lblMecanique53.Enabled = False
            lblMecanique54.Enabled = False
            lblMecanique55.Enabled = False
            lblMecanique56.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' For obstacle 00, ticking enables the type combo, height, distance, top spacing, thermal
    ''' resistance with its modify button, and material. Width, bottom and lateral spacing, and the
    ''' Te/Re/Em boxes stay disabled. An indeterminate state matches neither branch and changes no
    ''' control, but the combo handler and the redraw at the end still run.
    ''' </summary>
    Private Sub chkObstacles00_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkObstacles00.CheckStateChanged
        If chkObstacles00.CheckState = System.Windows.Forms.CheckState.Checked Then

            CboObstacles00.Enabled = True

            TxtHauteurObstacle00.Enabled = True
            txtLargeurObstacle00.Enabled = False
            txtDistanceObstacle00.Enabled = True
            txtEspace_HautObstacle00.Enabled = True
            txtEspace_BasObstacle00.Enabled = False
            txtEspace_LatObstacle00.Enabled = False
            ' Obstacle n uses resistance box and modify button n+1. Obstacle 00 pairs with
            ' txtResist_ThermObstacle01 and cmdModifier_Resis_Term_Obstacle01, and the later rows
            ' shift the same way.
            txtResist_ThermObstacle01.Enabled = True
            cmdModifier_Resis_Term_Obstacle01.Enabled = True
            CboMateriau00.Enabled = True
            txtTe_obstacle00.Enabled = False
            txtRe_obstacle00.Enabled = False
            txtEm_obstacle00.Enabled = False

        End If

        If chkObstacles00.CheckState = System.Windows.Forms.CheckState.Unchecked Then

            txtTe_obstacle00.Enabled = False
            txtRe_obstacle00.Enabled = False
            txtEm_obstacle00.Enabled = False
            CboObstacles00.Enabled = False
            ' Unticking clears only the width text; height, distance and the other values are
            ' kept, only disabled.
            txtLargeurObstacle00.Text = ""
            TxtHauteurObstacle00.Enabled = False
            txtLargeurObstacle00.Enabled = False
            txtDistanceObstacle00.Enabled = False
            txtEspace_HautObstacle00.Enabled = False
            txtEspace_BasObstacle00.Enabled = False
            txtEspace_LatObstacle00.Enabled = False
            txtResist_ThermObstacle01.Enabled = False
            cmdModifier_Resis_Term_Obstacle01.Enabled = False
            CboMateriau00.Enabled = False
            txtTe_obstacle00.Enabled = False
            txtRe_obstacle00.Enabled = False
            txtEm_obstacle00.Enabled = False

        End If

        ' The combo handler runs after both branches, so any state it sets on these controls wins
        ' over what is set here. The redraw comes last so the picture reflects the final state.
        CboObstacles00_SelectedIndexChanged(CboObstacles00, New System.EventArgs())
        Draw_frmCompositionVitrage_Obstacle()
    End Sub
    ''' <summary>
    ''' Same pattern as obstacle 00, except that the top spacing of obstacle 01 stays disabled when
    ''' ticked.
    ''' </summary>
    Private Sub chkObstacles01_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkObstacles01.CheckStateChanged

        If chkObstacles01.CheckState = System.Windows.Forms.CheckState.Checked Then

            CboObstacles01.Enabled = True

            TxtHauteurObstacle01.Enabled = True
            txtLargeurObstacle01.Enabled = False
            txtDistanceObstacle01.Enabled = True
            txtEspace_HautObstacle01.Enabled = False
            txtEspace_BasObstacle01.Enabled = False
            txtEspace_LatObstacle01.Enabled = False
            txtResist_ThermObstacle02.Enabled = True
            cmdModifier_Resis_Term_Obstacle02.Enabled = True
            CboMateriau01.Enabled = True
            txtTe_obstacle01.Enabled = False
            txtRe_obstacle01.Enabled = False
            txtEm_obstacle01.Enabled = False
        End If
        If chkObstacles01.CheckState = System.Windows.Forms.CheckState.Unchecked Then


            CboObstacles01.Enabled = False
            txtLargeurObstacle01.Text = ""
            TxtHauteurObstacle01.Enabled = False
            txtLargeurObstacle01.Enabled = False
            txtDistanceObstacle01.Enabled = False
            txtEspace_HautObstacle01.Enabled = False
            txtEspace_BasObstacle01.Enabled = False
            txtEspace_LatObstacle01.Enabled = False
            txtResist_ThermObstacle02.Enabled = False
            cmdModifier_Resis_Term_Obstacle02.Enabled = False
            CboMateriau01.Enabled = False
            txtTe_obstacle01.Enabled = False
            txtRe_obstacle01.Enabled = False
            txtEm_obstacle01.Enabled = False
        End If
        ' As for obstacle 00, the combo handler is reapplied before the redraw.
        CboObstacles01_SelectedIndexChanged(CboObstacles01, New System.EventArgs()) '28/10/2019
        Draw_frmCompositionVitrage_Obstacle()
    End Sub

    ''' <summary>
    ''' Same pattern as obstacle 01; the width box ends disabled when ticked because it is set
    ''' twice, and the later setting applies.
    ''' </summary>
    Private Sub chkObstacles02_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkObstacles02.CheckStateChanged

        If chkObstacles02.CheckState = System.Windows.Forms.CheckState.Checked Then
            txtLargeurObstacle02.Enabled = True
            CboObstacles02.Enabled = True
            TxtHauteurObstacle02.Enabled = True
            txtLargeurObstacle02.Enabled = False
            txtDistanceObstacle02.Enabled = True
            txtEspace_HautObstacle02.Enabled = False
            txtEspace_BasObstacle02.Enabled = False
            txtEspace_LatObstacle02.Enabled = False
            txtResist_ThermObstacle03.Enabled = True
            cmdModifier_Resis_Term_Obstacle03.Enabled = True
            CboMateriau02.Enabled = True
            txtTe_obstacle02.Enabled = False
            txtRe_obstacle02.Enabled = False
            txtEm_obstacle02.Enabled = False
        End If
        If chkObstacles02.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            CboObstacles02.Enabled = False
            txtLargeurObstacle02.Text = ""
            TxtHauteurObstacle02.Enabled = False
            txtLargeurObstacle02.Enabled = False
            txtDistanceObstacle02.Enabled = False
            txtEspace_HautObstacle02.Enabled = False
            txtEspace_BasObstacle02.Enabled = False
            txtEspace_LatObstacle02.Enabled = False
            txtResist_ThermObstacle03.Enabled = False
            cmdModifier_Resis_Term_Obstacle03.Enabled = False
            CboMateriau02.Enabled = False
            txtTe_obstacle02.Enabled = False
            txtRe_obstacle02.Enabled = False
            txtEm_obstacle02.Enabled = False
        End If
        ' The combo handler is reapplied and the picture is redrawn, in the same order as the
        ' other rows.
        CboObstacles02_SelectedIndexChanged(CboObstacles02, New System.EventArgs())          '06/06/2013
        Draw_frmCompositionVitrage_Obstacle()
    End Sub

    ''' <summary>
    ''' Obstacle 03 has no type combo. Its height is copied from txtDisposition01 at the moment of
    ''' ticking and locked, and its width is editable instead. Later edits to txtDisposition01 are
    ''' not carried over by this handler.
    ''' </summary>
    Private Sub chkObstacles03_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkObstacles03.CheckStateChanged

        If chkObstacles03.CheckState = System.Windows.Forms.CheckState.Checked Then

            TxtHauteurObstacle03.Text = txtDisposition01.Text
            TxtHauteurObstacle03.Enabled = False
            txtLargeurObstacle03.Enabled = True
            txtDistanceObstacle03.Enabled = True
            txtEspace_HautObstacle03.Enabled = False
            txtEspace_BasObstacle03.Enabled = False
            txtEspace_LatObstacle03.Enabled = False
            txtResist_ThermObstacle04.Enabled = True
            cmdModifier_Resis_Term_Obstacle04.Enabled = True
            CboMateriau03.Enabled = True
            txtTe_obstacle03.Enabled = False
            txtRe_obstacle03.Enabled = False
            txtEm_obstacle03.Enabled = False
        End If
        ' Unticking clears the width but leaves the copied height text in place.
        If chkObstacles03.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            txtLargeurObstacle03.Text = ""
            TxtHauteurObstacle03.Enabled = False
            txtLargeurObstacle03.Enabled = False
            txtDistanceObstacle03.Enabled = False
            txtEspace_HautObstacle03.Enabled = False
            txtEspace_BasObstacle03.Enabled = False
            txtEspace_LatObstacle03.Enabled = False
            txtResist_ThermObstacle04.Enabled = False
            cmdModifier_Resis_Term_Obstacle04.Enabled = False
            CboMateriau03.Enabled = False
            txtTe_obstacle03.Enabled = False
            txtRe_obstacle03.Enabled = False
            txtEm_obstacle03.Enabled = False
        End If
        ' No combo handler exists for this row, so only the redraw follows.
        Draw_frmCompositionVitrage_Obstacle()
    End Sub

    ''' <summary>
    ''' Same as obstacle 03: the height is copied from txtDisposition01 and locked, the width and
    ''' distance are editable, and the resistance pair used is number 05.
    ''' </summary>
    Private Sub chkObstacles04_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkObstacles04.CheckStateChanged

        If chkObstacles04.CheckState = System.Windows.Forms.CheckState.Checked Then

            TxtHauteurObstacle04.Text = txtDisposition01.Text
            TxtHauteurObstacle04.Enabled = False
            txtLargeurObstacle04.Enabled = True
            txtDistanceObstacle04.Enabled = True
            txtEspace_HautObstacle04.Enabled = False
            txtEspace_BasObstacle04.Enabled = False
            txtEspace_LatObstacle04.Enabled = False
            txtResist_ThermObstacle05.Enabled = True
            cmdModifier_Resis_Term_Obstacle05.Enabled = True
            CboMateriau04.Enabled = True
            txtTe_obstacle04.Enabled = False
            txtRe_obstacle04.Enabled = False
            txtEm_obstacle04.Enabled = False
        End If
        If chkObstacles04.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            txtLargeurObstacle04.Text = ""
            TxtHauteurObstacle04.Enabled = False
            txtLargeurObstacle04.Enabled = False
            txtDistanceObstacle04.Enabled = False
            txtEspace_HautObstacle04.Enabled = False
            txtEspace_BasObstacle04.Enabled = False
            txtEspace_LatObstacle04.Enabled = False
            txtResist_ThermObstacle05.Enabled = False
            cmdModifier_Resis_Term_Obstacle05.Enabled = False
            CboMateriau04.Enabled = False
            txtTe_obstacle04.Enabled = False
            txtRe_obstacle04.Enabled = False
            txtEm_obstacle04.Enabled = False
        End If
        ' The redraw runs whatever the check state, so the picture follows every change of this
        ' box.
        Draw_frmCompositionVitrage_Obstacle()
    End Sub
    ''' <summary>
    ''' Ticks and unticks the five radiator fields together. An indeterminate state leaves them as
    ''' they were, but the picture is still redrawn.
    ''' </summary>
    Private Sub chkObstacles05_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkObstacles05.CheckStateChanged

        If chkObstacles05.CheckState = System.Windows.Forms.CheckState.Checked Then
            txtRadiateur00.Enabled = True
            txtRadiateur01.Enabled = True
            txtRadiateur02.Enabled = True
            txtRadiateur03.Enabled = True
            txtRadiateur04.Enabled = True
        ElseIf chkObstacles05.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            txtRadiateur00.Enabled = False
            txtRadiateur01.Enabled = False
            txtRadiateur02.Enabled = False
            txtRadiateur03.Enabled = False
            txtRadiateur04.Enabled = False
        End If

        Draw_frmCompositionVitrage_Obstacle()
    End Sub
    ''' <summary>
    ''' Ticking disables mnuVue3D and shows the obstacle frames, the presence tab and the two choice
    ''' controls. Unticking does not re-enable mnuVue3D. In that case it hides frames 02, 03, 04 and
    ''' 02and04 and the tab, while frames 00 and 01 stay visible but disabled.
    ''' </summary>
    Private Sub ChkPresence_Obst_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkPresence_Obst.CheckValueChanged

        If ChkPresence_Obst.CheckState = System.Windows.Forms.CheckState.Checked Then
            mnuVue3D.Enabled = False
            fraObstacle00.Visible = True
            fraObstacle01.Visible = True
            fraObstacle00.Enabled = True
            fraObstacle01.Enabled = True
            fraObstacle02.Visible = True
            fraObstacle03.Visible = True
            fraObstacle04.Visible = True 'bord sup A/B
            fraObstacle02and04.Visible = True 'bord Droit A/C
            Tab_Presence.Visible = True
            No_Obstade_horisontaux.Enabled = True
            No_Obstade_Presence.Enabled = True
            ' The store is ticked and at least one of the three gas combos is at index 2. If, in
            ' addition, none of calculation types 00, 01, 02, 04, 05, 07, 09, 10, 11 and 12 is
            ' ticked while type 03 or 08 is, the radiator obstacle is forced off and locked. When
            ' the outer test holds but this inner one fails, the radiator checkbox is left
            ' unchanged.
            If chkStore00.CheckState = System.Windows.Forms.CheckState.Checked And (cboGaz02.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz00.SelectedIndex = 2) Then
                If chkTypesDeCalculs00.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs01.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs05.CheckState = System.Windows.Forms.CheckState.Unchecked _
                    And chkTypesDeCalculs02.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs07.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Unchecked _
                    And chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked _
                    And chkTypesDeCalculs12.CheckState = System.Windows.Forms.CheckState.Unchecked And (chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs08.CheckState = System.Windows.Forms.CheckState.Checked) Then
                    No_Obstade_Presence.Enabled = False
                    chkObstacles05.CheckState = System.Windows.Forms.CheckState.Unchecked
                    chkObstacles05.Enabled = False
                End If
            ElseIf OptObstacle01.Checked = True Then
                If chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked Then
                    chkObstacles05.CheckState = System.Windows.Forms.CheckState.Unchecked
                    chkObstacles05.Enabled = False
                ElseIf chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                    chkObstacles05.Enabled = True
                End If
            End If
        Else
            fraObstacle00.Enabled = False
            fraObstacle01.Enabled = False
            fraObstacle02.Visible = False
            fraObstacle03.Visible = False
            fraObstacle04.Visible = False
            fraObstacle02and04.Visible = False
            Tab_Presence.Visible = False
            No_Obstade_horisontaux.Enabled = False
            No_Obstade_Presence.Enabled = False
        End If

        ' The repaint runs in both branches, so the composition picture matches the shown or
        ' hidden frames.
        frmCompositionVitrage.PictComp.Refresh()
    End Sub
End Class
