' Recomputes load values on the main form whenever a location or mechanical input box changes, and
' re-runs the handlers of whichever mechanical check boxes are ticked. The code reads several
' values from the form and from fields shared with the rest of the class, such as Pno_normale,
' S0_min_N84_normale, Altitude_tot_projet and Ks_site_expo. It writes its results back into the
' Charge_neige_base and txtMecanique boxes. Writing txtMecanique00 or txtMecanique10 from code
' raises that box's own TextChanged handler below. So one edit can run the chkMecanique02 to
' chkMecanique04 handlers more than once.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
	
	''' <summary>
	''' Runs when the location code changes. It sets the base values for that code, adds the
	''' altitude terms, shows the results in the Charge_neige_base and txtMecanique boxes, and then
	''' re-runs the handlers of the ticked options.
	''' </summary>
	Private Sub txtLocalisation02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLocalisation02.TextChanged
		
        Dim S0_N84_normale_ini As String
        Dim S0_min_N84_accidentelle_ini As String
        Dim S0_min_N84_extreme_ini As String

        Dim S0_N84_normale_accessoire_ini As String
        Dim S0_min_N84_accidentelle_accessoire_ini As String
        Dim S0_min_N84_extreme_accessoire_ini As String

        Dim Pn_normale_ini As String
        Dim Pn_extreme_ini As String
        Dim Pn_accidentelle_ini As String

        S0_N84_normale_ini = Charge_neige_base03.Text
        S0_min_N84_accidentelle_ini = Charge_neige_base04.Text
        S0_min_N84_extreme_ini = Charge_neige_base05.Text

        S0_N84_normale_accessoire_ini = txtMecanique12.Text
        S0_min_N84_accidentelle_accessoire_ini = txtMecanique11.Text
        S0_min_N84_extreme_accessoire_ini = txtMecanique10.Text

        Pn_normale_ini = Charge_neige_base00.Text
        Pn_extreme_ini = Charge_neige_base01.Text
        Pn_accidentelle_ini = Charge_neige_base02.Text

        ' The handlers of the ticked options chkMecanique02, 03 and 04 run once each, in that
        ' order, before the new code is applied. They therefore still see the base values set by
        ' the previous code.
        For i = 2 To 4
            Select Case i
                Case 2
                    If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
                Case 3
                    If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
                Case 4
                    If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
            End Select
        Next i
		
		' The text must match a case exactly. The codes "3 " and "4 " include a trailing space.
		' Any text that matches no case leaves all five base values unchanged from the previous
		' run.
		Select Case txtLocalisation02.Text
			
			Case "1A"
                Pno_normale = 350
                Pno_extreme = 600
                ' Code 1A has no accidental value, so Pn_accidentelle below and
                ' Charge_neige_base04 both come out as 0 for it.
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
		
		' The total altitude is the sum of two location boxes. Val gives 0 for text it cannot read
		' as a number, so an empty box counts as 0 m.
		Altitude_tot_projet = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text)) + Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
		
		' Above 2000, this block computes nothing. It ticks chkMecanique10, calls that box's
		' handler directly, and shows a message built from two translated texts.
		If Altitude_tot_projet > 2000 Then
			chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
			chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
			lblMecanique38.Visible = True
			lblMecanique38.Text = TradText095 + ", " + TradText096
		Else
			lblMecanique38.Visible = False
			' Computed boxes are disabled and tinted with one fixed colour, which marks them as
			' values the program fills in rather than entries the user types.
			Charge_neige_base03.Enabled = False
			Charge_neige_base03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			Charge_neige_base04.Enabled = False
			Charge_neige_base04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			
            ' Each altitude band adds a linear term, and the term is 0 at the band's lower bound
            ' and meets the next band exactly: +450 at 500 m, +1950 at 1000 m, +6450 at 2000 m.
            ' Example: code 1A at 800 m gives 450 + (0.3*800 - 105)*10 = 450 + 1350 = 1800. A
            ' negative altitude falls into the first branch.
            If (Altitude_tot_projet <= 200) Then
                S0_N84_normale = S0_min_N84_normale
            ElseIf (200 < Altitude_tot_projet And Altitude_tot_projet <= 500) Then
                S0_N84_normale = S0_min_N84_normale + ((0.15 * Altitude_tot_projet - 30) * 10)
            ElseIf (500 < Altitude_tot_projet And Altitude_tot_projet <= 1000) Then
                S0_N84_normale = S0_min_N84_normale + ((0.3 * Altitude_tot_projet - 105) * 10)
            ElseIf (1000 < Altitude_tot_projet And Altitude_tot_projet <= 2000) Then
                S0_N84_normale = S0_min_N84_normale + ((0.45 * Altitude_tot_projet - 255) * 10)
            End If
			
			' The format "#########0" rounds to a whole number and shows at least one digit, so
			' 1799.6 is displayed as 1800.
			Charge_neige_base03.Text = VB6.Format(S0_N84_normale, "#########0")
			
			' The accidental value gets no altitude term. It is shown exactly as the zone table
			' set it.
			Charge_neige_base04.Text = VB6.Format(S0_min_N84_accidentelle, "#########0")
			
			' With Option Strict Off, the sum is converted to text implicitly. Assigning it raises
			' txtMecanique10_TextChanged, which re-runs the ticked chkMecanique02 to 04 handlers
			' before this method continues.
			txtMecanique10.Text = (S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text))) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text))
			' This box uses the same factor from Charge_neige_base05 and the same added amount
			' from cboMecanique06 as txtMecanique10, but applies them to the accidental base value
			' instead of the normal one.
			txtMecanique12.Text = (S0_min_N84_accidentelle * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text))) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text))
			
			txtMecanique11.Enabled = False
			txtMecanique11.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			' This is 1.5 times the expression written to txtMecanique10 above. It is recomputed
			' here rather than read back from that box's text.
			txtMecanique11.Text = 1.5 * (((S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text))) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text))))
			
		End If
		
		' The accidental value is never adjusted for altitude.
		Pn_accidentelle = Pno_accidentelle
		
        ' Each band adds an altitude term to the zone base value. For the normal value, the term
        ' is 1 per metre from 200 m, then +300 plus 2.5 per metre above 500, then +2800 plus 4 per
        ' metre above 1500. Example: code 2A at 800 m gives a normal value of 450 + 300 + 750 =
        ' 1500 and an extreme value of 750 + 500 + 1250 = 2500.
        If (200 < Altitude_tot_projet And Altitude_tot_projet <= 500) Then
            Pn_normale = ((Pno_normale / 10) + ((Altitude_tot_projet - 200) / 10)) * 10
            Pn_extreme = ((Pno_extreme / 10) + ((Altitude_tot_projet - 200) / 6)) * 10
        ElseIf (500 < Altitude_tot_projet And Altitude_tot_projet <= 1500) Then
            Pn_normale = ((Pno_normale / 10) + 30 + ((Altitude_tot_projet - 500) / 4)) * 10
            Pn_extreme = ((Pno_extreme / 10) + 50 + ((Altitude_tot_projet - 500) / 2.4)) * 10
        ElseIf (1500 < Altitude_tot_projet And Altitude_tot_projet <= 2000) Then
            Pn_normale = ((Pno_normale / 10) + 280 + ((Altitude_tot_projet - 1500) / 2.5)) * 10
            Pn_extreme = ((Pno_extreme / 10) + 467 + ((Altitude_tot_projet - 1500) / 1.5)) * 10
		Else
			Pn_normale = Pno_normale
			Pn_extreme = Pno_extreme
		End If
		
		' This repeats the check from the first altitude block, so above 2000 the chkMecanique10
		' handler has run twice by this point. At or below 2000, this block locks the three Pn
		' boxes and fills them.
		If Altitude_tot_projet > 2000 Then
			chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
			chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
			lblMecanique38.Text = TradText095 + ", " + TradText096
			lblMecanique38.Visible = True
		Else
			lblMecanique38.Visible = False
			
			Charge_neige_base00.Enabled = False
			Charge_neige_base00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			Charge_neige_base01.Enabled = False
			Charge_neige_base01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			Charge_neige_base02.Enabled = False
			Charge_neige_base02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			
			' All three values are rounded to whole numbers for display. For example, an extreme
			' value of 2566.67 is shown as 2567.
			Charge_neige_base00.Text = VB6.Format(Pn_normale, "#########0")
			Charge_neige_base01.Text = VB6.Format(Pn_extreme, "#########0")
			Charge_neige_base02.Text = VB6.Format(Pn_accidentelle, "#########0")
		End If

        ' The option handlers below run only when the chkTypesDeCalculs09 calculation type is
        ' ticked. They run after every box above has been refreshed, so they read the new values.
        If chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Then

            ' The order is fixed: chkMecanique06 to 09, then 00, then 18 to 20. Each handler is
            ' called only if its box is ticked.
            For i = 6 To 9
                Select Case i
                    Case 6
                        If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    Case 7
                        If chkMecanique07.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    Case 8
                        If chkMecanique08.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    Case 9
                        If chkMecanique09.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                End Select
            Next i

            If chkMecanique00.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())

            If chkMecanique18.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
            If chkMecanique19.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
            If chkMecanique20.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())

            ' chkMecanique10 is handled last, after all the other re-runs, whether it was ticked
            ' by the user or by the altitude check above.
            If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
        End If

        S0_N84_normale_ini = Charge_neige_base03.Text
        S0_min_N84_accidentelle_ini = Charge_neige_base04.Text
        S0_min_N84_extreme_ini = Charge_neige_base05.Text

        S0_N84_normale_accessoire_ini = txtMecanique12.Text
        S0_min_N84_accidentelle_accessoire_ini = txtMecanique11.Text
        S0_min_N84_extreme_accessoire_ini = txtMecanique10.Text

        Pn_normale_ini = Charge_neige_base00.Text
        Pn_extreme_ini = Charge_neige_base01.Text
        Pn_accidentelle_ini = Charge_neige_base02.Text

	End Sub
	
	
	''' <summary>
	''' Runs when the txtLocalisation03 box changes. It recomputes the coefficient and then re-runs
	''' the ticked chkMecanique02 to 04 handlers.
	''' </summary>
	Private Sub txtLocalisation03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLocalisation03.TextChanged
		
		' The format "##0.0#" keeps one or two decimals. If the displayed text changes, this
		' assignment raises txtMecanique00_TextChanged, which re-runs the same three handlers
		' before the loop below runs them again.
		txtMecanique00.Text = VB6.Format(Calcul_Ks(), "##0.0#")
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	''' <summary>
	''' This handler and the ones after it share one pattern. If the fourth entry (index 3) of
	''' cboMecanique00 is selected, they store the value of txtMecanique00 in Ks_site_expo. In every
	''' case they then re-run the ticked chkMecanique02 to 04 handlers so those handlers see the new
	''' input.
	''' </summary>
	Private Sub txtMecanique00_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique00.TextChanged
		
		' For any other selection, Ks_site_expo keeps whatever value it had before.
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	''' <summary>
	''' The stored value comes from txtMecanique00, not from txtMecanique01, so this handler
	''' refreshes Ks_site_expo only from that one box.
	''' </summary>
	Private Sub txtMecanique01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique01.TextChanged
		
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	''' <summary>
	''' Same pattern as the handler for txtMecanique01: Ks_site_expo still comes from
	''' txtMecanique00.
	''' </summary>
	Private Sub txtMecanique02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique02.TextChanged
		
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	''' <summary>
	''' Same pattern: with index 3 selected, Ks_site_expo comes from txtMecanique00, and then the
	''' ticked options are re-run.
	''' </summary>
	Private Sub txtMecanique03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique03.TextChanged
		
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	''' <summary>
	''' Same pattern as the handlers above.
	''' </summary>
	Private Sub txtMecanique04_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique04.TextChanged
		
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	''' <summary>
	''' Same pattern as the handlers above. The three option handlers always run in the order 02,
	''' 03, 04.
	''' </summary>
	Private Sub txtMecanique05_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique05.TextChanged
		
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	''' <summary>
	''' Same pattern. The value from getNum is assigned to Ks_site_expo without Val, so it relies on
	''' the implicit conversion that Option Strict Off allows.
	''' </summary>
	Private Sub txtMecanique06_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique06.TextChanged
		
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	''' <summary>
	''' Same pattern as the handlers above.
	''' </summary>
	Private Sub txtMecanique07_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique07.TextChanged
		
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	''' <summary>
	''' This box is also written by code in txtLocalisation02_TextChanged. In that case, this
	''' handler re-runs the chkMecanique02 to 04 handlers partway through that method's
	''' recalculation.
	''' </summary>
	Private Sub txtMecanique10_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique10.TextChanged
		
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
		
	End Sub
	
	
End Class
