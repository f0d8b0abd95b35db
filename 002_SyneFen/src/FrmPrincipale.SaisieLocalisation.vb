' Recomputes a set of load values whenever either of the two altitude text boxes changes, and
' keeps the results in form-level fields shared with the rest of FrmPrincipale. Each handler takes
' base values from the zone code in txtLocalisation02 and adds the two box values into
' Altitude_tot_projet. It then derives S0_N84_normale, Pn_normale and Pn_extreme from altitude
' bands and writes them into disabled text boxes. Above 2000 these values are not shown; instead
' chkMecanique10 is checked, its handler is run and a warning label appears. When
' chkTypesDeCalculs09 is checked, the handlers of every checked chkMecanique box among 06–09, 00,
' 18–20 and 10 are then replayed, so their results pick up the new values.
Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar
Imports Microsoft.VisualBasic.Compatibility
Imports System.Resources
Partial Public Class FrmPrincipale
	Inherits Office2007Form
	
	''' <summary>
	''' Handles edits to the first altitude box. The computation also depends on txtLocalisation01
	''' and txtLocalisation02, so all three boxes are read again on every change, not only the one
	''' that was edited.
	''' </summary>
	Private Sub txtLocalisation00_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLocalisation00.TextChanged

        ' The zone codes must match exactly and there is no Case Else. An unlisted code falls
        ' through, and the Pno_* and S0_min_* fields keep whatever values they held before.
        Select Case (txtLocalisation02.Text)
            Case "1A"
                Pno_normale = 350
                Pno_extreme = 600
                Pno_accidentelle = 0
                S0_min_N84_normale = 450
                S0_min_N84_accidentelle = 0

            Case "1B"
                Pno_normale = 350
                Pno_extreme = 600
                Pno_accidentelle = 800
                S0_min_N84_normale = 450
                S0_min_N84_accidentelle = 1000

            Case "2A"
                Pno_normale = 450
                Pno_extreme = 750
                Pno_accidentelle = 800
                S0_min_N84_normale = 550
                S0_min_N84_accidentelle = 1000

            Case "2B"
                Pno_normale = 450
                Pno_extreme = 750
                Pno_accidentelle = 1080
                S0_min_N84_normale = 550
                S0_min_N84_accidentelle = 1350

            ' The single-character zones carry a trailing space, so "3" without the space matches
            ' nothing here.
            Case "3 "
                Pno_normale = 550
                Pno_extreme = 900
                Pno_accidentelle = 1080
                S0_min_N84_normale = 650
                S0_min_N84_accidentelle = 1350

            Case "4 "
                Pno_normale = 800
                Pno_extreme = 1300
                Pno_accidentelle = 1440
                S0_min_N84_normale = 900
                S0_min_N84_accidentelle = 1800

        End Select

        ' The total altitude is the sum of the two boxes. Val returns 0 for empty or non-numeric
        ' text, so an empty box adds nothing and two empty boxes land in the lowest band.
        Altitude_tot_projet = Val(getNum(txtLocalisation00.Text)) + Val(getNum(txtLocalisation01.Text))

        ' *************************************************************************
        ' *************************************************************************
        ' -------------------------------------------------------------------------
        'SOULIER DE NEIGE 2008
        If Altitude_tot_projet > 2000 Then

            ' Above 2000 the banded formulas below are not displayed. Instead chkMecanique10 is
            ' forced on and its handler is called directly, and the label shows the two translated
            ' messages joined by a comma.
            chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
            chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
            lblMecanique38.Visible = True
            lblMecanique38.Text = TradText095 & ", " & TradText096

        Else
            ' Up to 2000 the derived boxes are disabled and recoloured, so the user cannot
            ' overwrite what this block writes into them.
            lblMecanique38.Visible = False
            Charge_neige_base03.Enabled = False
            Charge_neige_base03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base04.Enabled = False
            Charge_neige_base04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)

            ' S0_N84_normale rises piecewise-linearly and the bands join without jumps. Before the
            ' ×10, the added term is 0 at 200, 45 at 500 and 195 at 1000, and both neighbouring
            ' formulas give the same value at each boundary.
            If Altitude_tot_projet <= 200 Then
                S0_N84_normale = S0_min_N84_normale
            ElseIf 200 < Altitude_tot_projet And Altitude_tot_projet <= 500 Then
                S0_N84_normale = S0_min_N84_normale + (0.15 * Altitude_tot_projet - 30) * 10
            ElseIf 500 < Altitude_tot_projet And Altitude_tot_projet <= 1000 Then
                ' Example: zone 2A at 800 gives 550 + (0.3 × 800 − 105) × 10 = 550 + 1350 = 1900.
                S0_N84_normale = S0_min_N84_normale + (0.3 * Altitude_tot_projet - 105) * 10
            ElseIf 1000 < Altitude_tot_projet And Altitude_tot_projet <= 2000 Then
                S0_N84_normale = S0_min_N84_normale + (0.45 * Altitude_tot_projet - 255) * 10
            End If

            ' The "#########0" mask shows a whole number with no thousands separator, so 1900.0 is
            ' displayed as 1900.
            Charge_neige_base03.Text = VB6.Format(S0_N84_normale, "#########0")
            Charge_neige_base04.Text = VB6.Format(S0_min_N84_accidentelle, "#########0")

            ' Each combination is S0 times the factor in Charge_neige_base05 plus the addend in
            ' cboMecanique06; for example 1900 × 0.8 + 100 = 1620. These Doubles go into Text
            ' without VB6.Format, relying on Option Strict Off for the conversion, so any fraction
            ' is shown as computed.
            txtMecanique10.Text = S0_N84_normale * Val(getNum(Charge_neige_base05.Text)) + Val(getNum(cboMecanique06.Text))
            txtMecanique12.Text = S0_min_N84_accidentelle * Val(getNum(Charge_neige_base05.Text)) + Val(getNum(cboMecanique06.Text))
            txtMecanique11.Enabled = False
            txtMecanique11.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            ' txtMecanique11 is 1.5 times the normal combination, so the example above gives 1.5 ×
            ' 1620 = 2430. It is locked like the other derived boxes.
            txtMecanique11.Text = 1.5 * (S0_N84_normale * Val(getNum(Charge_neige_base05.Text)) + Val(getNum(cboMecanique06.Text)))
        End If
        ' -------------------------------------------------------------------------
        ' *************************************************************************


        Pn_accidentelle = Pno_accidentelle
        ' Pn_accidentelle does not depend on altitude. Each Pn formula divides the base by 10 and
        ' multiplies the sum back by 10, so Pn_normale rises by 1 per unit from 200 to 500 (+300),
        ' by 2.5 per unit up to 1500 (+2800) and by 4 per unit up to 2000.
        If 200 < Altitude_tot_projet And Altitude_tot_projet <= 500 Then
            Pn_normale = (Pno_normale / 10 + ((Altitude_tot_projet - 200) / 10)) * 10
            Pn_extreme = (Pno_extreme / 10 + ((Altitude_tot_projet - 200) / 6)) * 10
        ElseIf 500 < Altitude_tot_projet And Altitude_tot_projet <= 1500 Then
            ' Example: zone 3 at 1000 gives Pn_normale = (55 + 30 + 500/4) × 10 = 2100. Pn_extreme
            ' = (90 + 50 + 500/2.4) × 10 ≈ 3483.3, which is displayed as 3483.
            Pn_normale = (Pno_normale / 10 + 30 + ((Altitude_tot_projet - 500) / 4)) * 10
            Pn_extreme = (Pno_extreme / 10 + 50 + ((Altitude_tot_projet - 500) / 2.4)) * 10
        ElseIf 1500 < Altitude_tot_projet And Altitude_tot_projet <= 2000 Then
            ' The constants 280 and 467 carry the rise reached at 1500 by the lower bands, so this
            ' band starts from that level. The value 467 approximates 50 + 1000/2.4 ≈ 466.7.
            Pn_normale = (Pno_normale / 10 + 280 + ((Altitude_tot_projet - 1500) / 2.5)) * 10
            Pn_extreme = (Pno_extreme / 10 + 467 + ((Altitude_tot_projet - 1500) / 1.5)) * 10
        Else
            ' At or below 200, and above 2000, the base values are used unchanged. Above 2000 the
            ' block below does not display them.
            Pn_normale = Pno_normale
            Pn_extreme = Pno_extreme
        End If

        ' *************************************************************************
        ' *************************************************************************
        ' -------------------------------------------------------------------------
        'SOULIER DE NEIGE 2008
        If Altitude_tot_projet > 2000 Then

            ' This repeats the earlier above-2000 handling, so in that case chkMecanique10's
            ' handler runs a second time, now after the Pn values have also been recomputed.
            chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
            chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
            lblMecanique38.Text = TradText095 & ", " & TradText096
            lblMecanique38.Visible = True
        Else
            lblMecanique38.Visible = False
            ' The three Pn boxes are locked and recoloured like the S0 boxes, then filled with
            ' whole-number values.
            Charge_neige_base00.Enabled = False
            Charge_neige_base00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base01.Enabled = False
            Charge_neige_base01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base02.Enabled = False
            Charge_neige_base02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base00.Text = VB6.Format(Pn_normale, "#########0")
            Charge_neige_base01.Text = VB6.Format(Pn_extreme, "#########0")
            Charge_neige_base02.Text = VB6.Format(Pn_accidentelle, "#########0")
        End If
        ' -------------------------------------------------------------------------
        ' *************************************************************************

        ' ******************************************************************************************************
        'MISE A JOUR DES DIFFERENTS CALCUL (frequence 06, 07, 08, 09, 00, 10, 18, 19, 20)

        If chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Then

            ' Replays the handlers for 06 to 09 in that order, each only if its box is checked.
            ' The loop and its If chain amount to four checks in sequence.
            For i = 6 To 9

                If i = 6 Then
                    If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    End If
                ElseIf i = 7 Then
                    If chkMecanique07.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    End If
                ElseIf i = 8 Then
                    If chkMecanique08.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    End If
                ElseIf i = 9 Then
                    If chkMecanique09.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                    End If
                End If

            Next i

            ' Next come 00, 18, 19 and 20, each again only when its box is checked.
            If chkMecanique00.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
            End If

            If chkMecanique18.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
            End If

            If chkMecanique19.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
            End If

            If chkMecanique20.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
            End If

            ' chkMecanique10 is replayed last, after every other refresh. Above 2000 it was
            ' force-checked earlier, so in that case it runs here as well.
            If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
            End If
        End If
        ' ******************************************************************************************************
	End Sub
	
	''' <summary>
	''' Handles edits to the second altitude box with the same computation as
	''' txtLocalisation00_TextChanged, but first refreshes the checked chkMecanique02–04 handlers.
	''' These run before the zone lookup and the altitude total are updated, so any shared field
	''' they read still holds the values from the previous computation.
	''' </summary>
	Private Sub txtLocalisation01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLocalisation01.TextChanged

        ' Runs handlers 02, 03 and 04 in order, each only if its box is checked.
        For i = 2 To 4
            If i = 2 Then
                If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
                    chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
                End If
            ElseIf i = 3 Then
                If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
                    chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
                End If
            ElseIf i = 4 Then
                If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
                    chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
                End If
            End If
        Next i

        ' This is the same zone table as in the first handler, so a change to either copy has to
        ' be made in both.
        Select Case (txtLocalisation02.Text)
            Case "1A"
                Pno_normale = 350
                Pno_extreme = 600
                Pno_accidentelle = 0
                S0_min_N84_normale = 450
                S0_min_N84_accidentelle = 0

            Case "1B"
                Pno_normale = 350
                Pno_extreme = 600
                Pno_accidentelle = 800
                S0_min_N84_normale = 450
                S0_min_N84_accidentelle = 1000

            Case "2A"
                Pno_normale = 450
                Pno_extreme = 750
                Pno_accidentelle = 800
                S0_min_N84_normale = 550
                S0_min_N84_accidentelle = 1000

            Case "2B"
                Pno_normale = 450
                Pno_extreme = 750
                Pno_accidentelle = 1080
                S0_min_N84_normale = 550
                S0_min_N84_accidentelle = 1350

            Case "3 "
                Pno_normale = 550
                Pno_extreme = 900
                Pno_accidentelle = 1080
                S0_min_N84_normale = 650
                S0_min_N84_accidentelle = 1350

            Case "4 "
                Pno_normale = 800
                Pno_extreme = 1300
                Pno_accidentelle = 1440
                S0_min_N84_normale = 900
                S0_min_N84_accidentelle = 1800
        End Select

        Altitude_tot_projet = Val(getNum(txtLocalisation00.Text)) + Val(getNum(txtLocalisation01.Text))

        ' *************************************************************************
        ' *************************************************************************
        ' -------------------------------------------------------------------------
        'SOULIER DE NEIGE 2008
        If Altitude_tot_projet > 2000 Then

            chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
            chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
            lblMecanique38.Visible = True
            lblMecanique38.Text = TradText095 & ", " & TradText096

        Else
            lblMecanique38.Visible = False
            Charge_neige_base03.Enabled = False
            Charge_neige_base03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base04.Enabled = False
            Charge_neige_base04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)

            ' Same banded S0 formula as above; for example zone 1B at 300 gives 450 + (0.15 × 300
            ' − 30) × 10 = 600.
            If Altitude_tot_projet <= 200 Then
                S0_N84_normale = S0_min_N84_normale
            ElseIf 200 < Altitude_tot_projet And Altitude_tot_projet <= 500 Then
                S0_N84_normale = S0_min_N84_normale + (0.15 * Altitude_tot_projet - 30) * 10
            ElseIf 500 < Altitude_tot_projet And Altitude_tot_projet <= 1000 Then
                S0_N84_normale = S0_min_N84_normale + (0.3 * Altitude_tot_projet - 105) * 10
            ElseIf 1000 < Altitude_tot_projet And Altitude_tot_projet <= 2000 Then
                S0_N84_normale = S0_min_N84_normale + (0.45 * Altitude_tot_projet - 255) * 10
            End If

            Charge_neige_base03.Text = VB6.Format(S0_N84_normale, "#########0")
            Charge_neige_base04.Text = VB6.Format(S0_min_N84_accidentelle, "#########0")

            txtMecanique10.Text = S0_N84_normale * Val(getNum(Charge_neige_base05.Text)) + Val(getNum(cboMecanique06.Text))
            txtMecanique12.Text = S0_min_N84_accidentelle * Val(getNum(Charge_neige_base05.Text)) + Val(getNum(cboMecanique06.Text))
            txtMecanique11.Enabled = False
            ' Here txtMecanique11 gets the OLE colour &HC0FFFF, while the first handler and the
            ' other locked boxes use &HC0FFC0.
            txtMecanique11.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtMecanique11.Text = 1.5 * (S0_N84_normale * Val(getNum(Charge_neige_base05.Text)) + Val(getNum(cboMecanique06.Text)))
        End If
        ' -------------------------------------------------------------------------
        ' *************************************************************************

        Pn_accidentelle = Pno_accidentelle
        ' Same Pn bands as above; for example zone 1A at 400 gives Pn_normale = 350 + 200 = 550
        ' and Pn_extreme = (60 + 200/6) × 10 ≈ 933.3.
        If 200 < Altitude_tot_projet And Altitude_tot_projet <= 500 Then
            Pn_normale = (Pno_normale / 10 + ((Altitude_tot_projet - 200) / 10)) * 10
            Pn_extreme = (Pno_extreme / 10 + ((Altitude_tot_projet - 200) / 6)) * 10
        ElseIf 500 < Altitude_tot_projet And Altitude_tot_projet <= 1500 Then
            Pn_normale = (Pno_normale / 10 + 30 + ((Altitude_tot_projet - 500) / 4)) * 10
            Pn_extreme = (Pno_extreme / 10 + 50 + ((Altitude_tot_projet - 500) / 2.4)) * 10
        ElseIf 1500 < Altitude_tot_projet And Altitude_tot_projet <= 2000 Then
            Pn_normale = (Pno_normale / 10 + 280 + ((Altitude_tot_projet - 1500) / 2.5)) * 10
            Pn_extreme = (Pno_extreme / 10 + 467 + ((Altitude_tot_projet - 1500) / 1.5)) * 10
        Else
            Pn_normale = Pno_normale
            Pn_extreme = Pno_extreme
        End If

        ' *************************************************************************
        ' *************************************************************************
        ' -------------------------------------------------------------------------
        'SOULIER DE NEIGE 2008
        If Altitude_tot_projet > 2000 Then

            chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
            chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
            lblMecanique38.Visible = True
            lblMecanique38.Text = TradText095 & ", " & TradText096

        Else
            lblMecanique38.Visible = False
            Charge_neige_base00.Enabled = False
            Charge_neige_base00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base01.Enabled = False
            Charge_neige_base01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base02.Enabled = False
            Charge_neige_base02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base00.Text = VB6.Format(Pn_normale, "#########0")
            Charge_neige_base01.Text = VB6.Format(Pn_extreme, "#########0")
            Charge_neige_base02.Text = VB6.Format(Pn_accidentelle, "#########0")
        End If
        ' -------------------------------------------------------------------------
        ' *************************************************************************

        ' ******************************************************************************************************
        'MISE A JOUR DES DIFFERENTS CALCUL (frequence 06, 07, 08, 09, 00, 10, 18, 19, 20)

        If chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Then

            ' Same replay order as in the first handler: 06–09, then 00, 18, 19, 20, and 10 last.
            For i = 6 To 9

                If i = 6 Then
                    If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    End If
                ElseIf i = 7 Then
                    If chkMecanique07.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    End If
                ElseIf i = 8 Then
                    If chkMecanique08.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    End If
                ElseIf i = 9 Then
                    If chkMecanique09.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                    End If
                End If

            Next i

            If chkMecanique00.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
            End If

            If chkMecanique18.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
            End If

            If chkMecanique19.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
            End If

            If chkMecanique20.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
            End If

            If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
            End If

        End If
        ' ******************************************************************************************************

    End Sub

End Class
