' Reacts to check boxes on the main form by rebuilding combo lists, showing or hiding input
' controls and resetting values. chkLocalisation switches between two modes. When checked, the
' region and zone pickers are hidden, the txtMecanique boxes are opened for typed values, and the
' grids and most mechanical check boxes are locked. When unchecked, that layout is restored.
' chkMecanique01 recomputes the form-level fields Altitude_tot_projet, Inclinaison_projet and
' inclin, then re-runs the handlers of whichever of chkMecanique02 to chkMecanique04 are checked
' so they work from fresh values.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
	
	Private Sub chkDisposition05_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDisposition05.CheckValueChanged
		
		
		' Only the Checked and Unchecked states are handled, so an indeterminate state leaves both
		' lists untouched. When checked, each list gets eight entries, TradText119 through
		' TradText126.
		If chkDisposition05.CheckState = System.Windows.Forms.CheckState.Checked Then
			cboDisposition02.Items.Clear()
			cboDisposition02.Items.Add((TradText119))
			cboDisposition02.Items.Add((TradText120))
			cboDisposition02.Items.Add((TradText121))
			cboDisposition02.Items.Add((TradText122))
			cboDisposition02.Items.Add((TradText123))
			cboDisposition02.Items.Add((TradText124))
			cboDisposition02.Items.Add((TradText125))
			cboDisposition02.Items.Add((TradText126))
			' Index 2 is the third entry, which is TradText121 in this list but TradText128 in the
			' unchecked list, so the selection keeps its position rather than its text.
			cboDisposition02.SelectedIndex = 2
			
			' cboDisposition07 is filled with exactly the same entries and selection as
			' cboDisposition02, which keeps the two lists in step.
			cboDisposition07.Items.Clear()
			cboDisposition07.Items.Add((TradText119))
			cboDisposition07.Items.Add((TradText120))
			cboDisposition07.Items.Add((TradText121))
			cboDisposition07.Items.Add((TradText122))
			cboDisposition07.Items.Add((TradText123))
			cboDisposition07.Items.Add((TradText124))
			cboDisposition07.Items.Add((TradText125))
			cboDisposition07.Items.Add((TradText126))
			cboDisposition07.SelectedIndex = 2
			
		ElseIf chkDisposition05.CheckState = System.Windows.Forms.CheckState.Unchecked Then 
			' When unchecked, each list gets six entries: TradText119, TradText120 and TradText126
			' are kept, and TradText121 to TradText125 are replaced by TradText128 to TradText130.
			cboDisposition02.Items.Clear()
			cboDisposition02.Items.Add((TradText119))
			cboDisposition02.Items.Add((TradText120))
			cboDisposition02.Items.Add((TradText128))
			cboDisposition02.Items.Add((TradText129))
			cboDisposition02.Items.Add((TradText130))
			cboDisposition02.Items.Add((TradText126))
			cboDisposition02.SelectedIndex = 2
			
			cboDisposition07.Items.Clear()
			cboDisposition07.Items.Add((TradText119))
			cboDisposition07.Items.Add((TradText120))
			cboDisposition07.Items.Add((TradText128))
			cboDisposition07.Items.Add((TradText129))
			cboDisposition07.Items.Add((TradText130))
			cboDisposition07.Items.Add((TradText126))
			cboDisposition07.SelectedIndex = 2
		End If
		
		
	End Sub
	
	Private Sub chkDisposition06_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDisposition06.CheckValueChanged
		
		Dim Pt As Short
		
		
		If chkDisposition06.CheckState = System.Windows.Forms.CheckState.Checked Then
			
			cboDisposition03.Visible = True
			txtDisposition04.Visible = True
			txtDisposition05.Visible = True
			
			' The loop runs from 10 to 15, but Case 10 does nothing, so only lblDisposition11 to
			' lblDisposition15 change and lblDisposition10 keeps its current visibility.
			For Pt = 10 To 15
				Select Case Pt
					Case 10
					Case 11
						lblDisposition11.Visible = True
					Case 12
						lblDisposition12.Visible = True
					Case 13
						lblDisposition13.Visible = True
					Case 14
						lblDisposition14.Visible = True
					Case 15
						lblDisposition15.Visible = True
				End Select
			Next Pt
			
		ElseIf chkDisposition06.CheckState = System.Windows.Forms.CheckState.Unchecked Then 
			
			' Hides exactly the controls that the checked branch shows, so toggling the box back
			' and forth returns the form to the same layout.
			cboDisposition03.Visible = False
			txtDisposition04.Visible = False
			txtDisposition05.Visible = False
			
			For Pt = 10 To 15
				Select Case Pt
					Case 10
					Case 11
						lblDisposition11.Visible = False
					Case 12
						lblDisposition12.Visible = False
					Case 13
						lblDisposition13.Visible = False
					Case 14
						lblDisposition14.Visible = False
					Case 15
						lblDisposition15.Visible = False
				End Select
			Next Pt
			
			
		End If
		
	End Sub
	
	Private Sub chkLocalisation_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkLocalisation.CheckValueChanged
		
		' PtRg is an Object, so the loops over it are late-bound under Option Strict Off. It
		' always holds whole numbers, used as row indexes or as branch keys.
		Dim PtRg As Object
		Dim Pt As Short
		Dim PtCol As Short
		
		
		' Checked mode: the region map, location combo and zone choices are hidden, and mechanical
		' values are typed into the txtMecanique boxes instead of the grids.
		If chkLocalisation.CheckState = System.Windows.Forms.CheckState.Checked Then
			
			Command1.Visible = False
			
			
			ExplorerBar_Regions.Visible = False
			txtLocalisation03.Visible = False
			cboLocalisation.Visible = False
			' The location combo text is cleared in both modes so a previous choice is not carried
			' over.
			cboLocalisation.Text = ""
			lblLocalisation04.Visible = False
			lblLocalisation05.Visible = False
			lblLocalisation06.Visible = False
			
			fraLocalisation01.Visible = False
			fraLocalisation02.Visible = False
			ChckChoixZone00.Visible = False
			ChckChoixZone01.Visible = False
			
			For Pt = 2 To 3
				Select Case Pt
					Case 2
						txtLocalisation02.Visible = False
						txtLocalisation02.Text = ""
					Case 3
						txtLocalisation03.Visible = False
						txtLocalisation03.Text = ""
				End Select
			Next Pt
			
			OptLocalisation1_00.Visible = False
			OptLocalisation1_01.Visible = False
			OptLocalisation1_02.Visible = False
			OptLocalisation1_03.Visible = False
			OptLocalisation1_04.Visible = False
			OptLocalisation1_05.Visible = False
			OptLocalisation1_06.Visible = False
			
			' This mode selects optThermique01, while the unchecked branch selects optThermique00.
			optThermique01.Checked = True
			txtMecanique01.Text = ""
			txtMecanique01.Enabled = True
			txtMecanique01.Visible = True
			txtMecanique02.Text = ""
			txtMecanique02.Enabled = True
			txtMecanique02.Visible = True
			txtMecanique03.Text = ""
			txtMecanique03.Enabled = True
			txtMecanique03.Visible = True
			txtMecanique04.Text = ""
			txtMecanique04.Enabled = True
			txtMecanique04.Visible = True
			
			T_grdMecanique00.Enabled = False
			
			' Blanks every cell from row 1 down and keeps row 0. If the grid has one row or none,
			' the loop body does not run.
			For PtRg = 1 To T_grdMecanique00.RowCount - 1
				For PtCol = 0 To T_grdMecanique00.ColumnCount - 1
					T_grdMecanique00.Rows(PtRg).Cells(PtCol).Value = ""
				Next PtCol
			Next PtRg
			
			' The loop with its If chain amounts to disabling and unchecking chkMecanique02, 03
			' and 04 in that order.
			For PtRg = 2 To 4
				If PtRg = 2 Then
					chkMecanique02.Enabled = False
					chkMecanique02.CheckState = System.Windows.Forms.CheckState.Unchecked
				ElseIf PtRg = 3 Then 
					chkMecanique03.Enabled = False
					chkMecanique03.CheckState = System.Windows.Forms.CheckState.Unchecked
				ElseIf PtRg = 4 Then 
					chkMecanique04.Enabled = False
					chkMecanique04.CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
			Next PtRg
			
			For PtRg = 10 To 13
				lblMecanique10.Enabled = False
				lblMecanique11.Enabled = False
				lblMecanique12.Enabled = False
				lblMecanique13.Enabled = False
			Next PtRg
			
			' chkMecanique05 is forced to checked and then locked, so the user cannot clear it in
			' this mode. chkMecanique10 gets the same treatment at the end of the branch.
			chkMecanique05.CheckState = System.Windows.Forms.CheckState.Checked
			chkMecanique05.Enabled = False
			
			For PtRg = 5 To 7
				If PtRg = 5 Then
					txtMecanique05.Text = ""
					txtMecanique05.Enabled = True
					txtMecanique05.Visible = True
				ElseIf PtRg = 6 Then 
					txtMecanique06.Text = ""
					txtMecanique06.Enabled = True
					txtMecanique06.Visible = True
				ElseIf PtRg = 7 Then 
					txtMecanique07.Text = ""
					txtMecanique07.Enabled = True
					txtMecanique07.Visible = True
				End If
			Next PtRg
			
			T_grdMecanique01.Enabled = False
			' Unlike T_grdMecanique00, which only has its cells blanked, this grid loses all of
			' its rows.
			T_grdMecanique01.Rows.Clear()
			
			For PtRg = 6 To 9
				If PtRg = 6 Then
					chkMecanique06.Enabled = False
					chkMecanique06.CheckState = System.Windows.Forms.CheckState.Unchecked
				ElseIf PtRg = 7 Then 
					chkMecanique07.Enabled = False
					chkMecanique07.CheckState = System.Windows.Forms.CheckState.Unchecked
				ElseIf PtRg = 8 Then 
					chkMecanique08.Enabled = False
					chkMecanique08.CheckState = System.Windows.Forms.CheckState.Unchecked
				ElseIf PtRg = 9 Then 
					chkMecanique09.Enabled = False
					chkMecanique09.CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
			Next PtRg
			
			lblMecanique15.Enabled = False
			lblMecanique16.Enabled = False
			lblMecanique17.Enabled = False
			lblMecanique18.Enabled = False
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
			chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked
			chkMecanique10.Enabled = False
			
		ElseIf chkLocalisation.CheckState = System.Windows.Forms.CheckState.Unchecked Then 
			
			' Unchecked mode reverses the checked branch. It also leaves chkMecanique05 and
			' chkMecanique10 unchecked and enabled again.
			Command1.Visible = True
			
			
			ExplorerBar_Regions.Visible = True
			cboLocalisation.Visible = True
			cboLocalisation.Text = ""
			lblLocalisation04.Visible = True
			lblLocalisation05.Visible = True
			lblLocalisation06.Visible = True
			
			fraLocalisation01.Visible = True
			fraLocalisation02.Visible = True
			txtLocalisation02.Visible = True
			txtLocalisation03.Visible = True
			ChckChoixZone00.Visible = True
			ChckChoixZone01.Visible = True
			
			optThermique00.Checked = True
			
			' Clears and hides txtMecanique01 to 04 so values typed in checked mode do not linger
			' out of sight.
			For PtRg = 1 To 4
				If PtRg = 1 Then
					txtMecanique01.Text = ""
					txtMecanique01.Enabled = False
					txtMecanique01.Visible = False
				ElseIf PtRg = 2 Then 
					txtMecanique02.Text = ""
					txtMecanique02.Enabled = False
					txtMecanique02.Visible = False
				ElseIf PtRg = 3 Then 
					txtMecanique03.Text = ""
					txtMecanique03.Enabled = False
					txtMecanique03.Visible = False
				ElseIf PtRg = 4 Then 
					txtMecanique04.Text = ""
					txtMecanique04.Enabled = False
					txtMecanique04.Visible = False
				End If
			Next PtRg
			
			T_grdMecanique00.Enabled = True
			chkMecanique02.Enabled = True
			chkMecanique03.Enabled = True
			chkMecanique04.Enabled = True
			lblMecanique10.Enabled = True
			lblMecanique11.Enabled = True
			lblMecanique12.Enabled = True
			lblMecanique13.Enabled = True
			chkMecanique05.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkMecanique05.Enabled = True
			
			' This loop and the one after it both clear and hide txtMecanique05 to 07. The second
			' loop also disables them, so they end up empty, disabled and hidden.
			For Pt = 5 To 7
				If Pt = 5 Then
					txtMecanique05.Text = ""
					txtMecanique05.Visible = False
				ElseIf Pt = 6 Then 
					txtMecanique06.Text = ""
					txtMecanique06.Visible = False
				ElseIf Pt = 7 Then 
					txtMecanique07.Text = ""
					txtMecanique07.Visible = False
				End If
			Next Pt
			
			For PtRg = 5 To 7
				If PtRg = 5 Then
					txtMecanique05.Text = ""
					txtMecanique05.Enabled = False
					txtMecanique05.Visible = False
				ElseIf PtRg = 6 Then 
					txtMecanique06.Text = ""
					txtMecanique06.Enabled = False
					txtMecanique06.Visible = False
				ElseIf PtRg = 7 Then 
					txtMecanique07.Text = ""
					txtMecanique07.Enabled = False
					txtMecanique07.Visible = False
				End If
			Next PtRg
			
			' Re-enables the second grid, but the rows removed in checked mode are not rebuilt
			' here.
			T_grdMecanique01.Enabled = True
			chkMecanique06.Enabled = True
			chkMecanique07.Enabled = True
			chkMecanique08.Enabled = True
			chkMecanique09.Enabled = True
			lblMecanique15.Enabled = True
			lblMecanique16.Enabled = True
			lblMecanique17.Enabled = True
			lblMecanique18.Enabled = True
			chkMecanique00.Enabled = True
			chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkMecanique18.Enabled = True
			chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkMecanique19.Enabled = True
			chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked
			lblMecanique52.Enabled = True
			lblMecanique53.Enabled = True
			lblMecanique54.Enabled = True
			lblMecanique55.Enabled = True
			lblMecanique56.Enabled = True
			chkMecanique10.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkMecanique10.Enabled = True
			
			' The reset runs only when flagSelectMapworld is False. Selecting index 0 before 74
			' makes the final assignment a change from the previous index, so SelectedIndexChanged
			' handlers run for entry 74 even if it was already selected.
			If flagSelectMapworld = False Then
				cboLocalisation.SelectedIndex = 0
				cboLocalisation.SelectedIndex = 74
			End If
			
		End If
		
	End Sub
	
	''' <summary>
	''' This handler is Public, so it can also be called directly to refresh the altitude and slope
	''' fields and the dependent check-box handlers.
	''' </summary>
	Public Sub chkMecanique01_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique01.CheckValueChanged
		
		Dim Pt As Short
		
		Dim q_10, q_H_sur_q_10, Delta, Ks, Km, Temp_Arg As Double
		Dim PI As Double
		
		
		q_10 = calcul_q10()
		q_H_sur_q_10 = calcul_qH_sur_q10()
		Km = calcul_Km()
		Ks = calcul_Ks()
		Delta = calcul_Delta()
		Temp_Arg = 1 - Delta * Km
		
		' PI is used for the radian-to-degree conversions below. The line that follows sums the
		' two altitude boxes. Val gives 0 for text that does not start with a number.
		PI = 3.14159265358979
		
		' Altitude
		Altitude_tot_projet = Val(getNum(txtLocalisation00.Text)) + Val(getNum(txtLocalisation01.Text))
		
		' Inclinaison
		If cboDisposition00.SelectedIndex = 0 Then
			' With index 0, the typed value is taken as degrees as it stands.
			Inclinaison_projet = Val(getNum(txtDisposition11.Text))
		ElseIf cboDisposition00.SelectedIndex = 1 Then 
			' With index 1, the value is a percent slope converted to degrees and rounded to one
			' decimal. For example, 10 gives Atan(0.1) = 0.0997 rad, which is 5.7, and 100 gives
			' 45.0. Any other index, including -1, leaves Inclinaison_projet at its previous
			' value.
			Inclinaison_projet = Round(Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / PI, 1)
		End If
		
		' inclin uses the same conversion but is not rounded. Every index other than 0, including
		' -1 when nothing is selected, is treated as percent, so 10 gives about 5.7106.
		If cboDisposition00.SelectedIndex = 0 Then
			inclin = Val(getNum(txtDisposition11.Text))
		Else
			inclin = Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / PI
		End If
		
		' Both branches do the same thing. Each of chkMecanique02, 03 and 04 that is checked has
		' its handler run again, in that order, so its results use the new altitude and slope.
		' Unchecked boxes are skipped.
		If chkMecanique01.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			
			
			For Pt = 2 To 4
				If Pt = 2 Then
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
						' The box itself is passed as sender, with empty event arguments, just as
						' if its own check event had fired.
						Call chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
					End If
				ElseIf Pt = 3 Then 
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
						Call chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
					End If
				ElseIf Pt = 4 Then 
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
						Call chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
					End If
				End If
			Next Pt
			
		Else
			
			For Pt = 2 To 4
				If Pt = 2 Then
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
						Call chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
					End If
				ElseIf Pt = 3 Then 
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
						Call chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
					End If
				ElseIf Pt = 4 Then 
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
						Call chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
					End If
				End If
			Next Pt
			
		End If
		
	End Sub
End Class
