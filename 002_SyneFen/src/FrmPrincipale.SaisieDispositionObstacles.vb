' Handlers on the main form that keep dependent controls in step with the inclination entry and
' with the obstacle distance and spacing boxes. When the inclination box changes, its value is
' turned into degrees in Inclinaison_projet and compared with 60. That comparison shows or hides
' the mechanical options and reconciles the slope side kept in Versant with cboMecanique04. The
' handlers of every ticked mechanical checkbox are then run again so they see the new inclination.
' Both disposition handlers copy the disposition width and height into the sill or obstacle boxes
' chosen by the obstacle options. Validating a distance box fills the top, bottom and lateral
' spacing of that obstacle from the type picked in its combo, and the numeric boxes filter their
' text through getNum and warn on non-numbers.
Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
	
	
	'Le changement d'orientation, d'inclinaison et d'heure donnera un nouveau résultat.
	Private Sub txtDisposition11_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition11.TextChanged
		Dim Acc As Object
		
		' The check swaps "." for "," before IsNumeric, so a dot decimal is accepted where the
		' culture uses a comma. Writing "90" back raises TextChanged again, so this handler runs
		' once with the default before the outer call carries on with the same text.
		If IsNumeric(Replace(txtDisposition11.Text, ".", ",")) = False Then
			txtDisposition11.Text = "90"
		End If
		
		'Si le type de calcul vitrage isolant, vitrage à simple foliation renforcé ou
		'sous vide,vitrage laminé, feuilleté sont cochés.
		If chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked Then
			' With index 0 the number is compared with 60 as it stands. With index 1 it is a
			' percentage gradient compared with 173.2, whose arctangent is about 60 degrees, so
			' both units switch lblMecanique26 and cboMecanique04 at the same inclination. Any
			' other index leaves their visibility unchanged.
			If cboDisposition00.SelectedIndex = 0 Then
				
				'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Acc = getNum(txtDisposition11.Text)
				'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If Val(Acc) <= 60 Then
					lblMecanique26.Visible = True 
					cboMecanique04.Visible = True 
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Acc = getNum(txtDisposition11.Text)
					'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If Val(Acc) > 60 Then
						
						
						lblMecanique26.Visible = False 
						cboMecanique04.Visible = False 
						
					End If
					
				End If
				
			ElseIf cboDisposition00.SelectedIndex = 1 Then 
				
				'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Acc = getNum(txtDisposition11.Text)
				'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If Val(Acc) <= 173.2 Then
					
					lblMecanique26.Visible = True 
					cboMecanique04.Visible = True 
					
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Acc = getNum(txtDisposition11.Text)
					'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If Val(Acc) > 173.2 Then
						
						
						lblMecanique26.Visible = False 
						cboMecanique04.Visible = False 
						
					End If
					
				End If
				
			End If 
			
			' Inclinaison_projet is set only for index 0 or 1, and only while one of the three
			' calculation types is ticked; otherwise it keeps its earlier value. For index 1,
			' 173.2 gives Atan(1.732) × 180 / π ≈ 59.9993, rounded to 60.0, and the reset value 90
			' gives 42.0 degrees.
			If cboDisposition00.SelectedIndex = 0 Then 
				'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Acc = getNum(txtDisposition11.Text)
				Inclinaison_projet = Val(Acc)
			ElseIf cboDisposition00.SelectedIndex = 1 Then 
				'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Acc = getNum(txtDisposition11.Text)
				'UPGRADE_WARNING: Couldn't resolve default property of object Acc. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Inclinaison_projet = System.Math.Round(System.Math.Atan(Val(Acc) / 100) * 180 / 3.14159265358979, 1)
				
			End If 
			
			' At 60 degrees or less, Versant 1 selects index 0 and Versant 2 selects index 1 in
			' cboMecanique04. With Versant 0, index 0 is chosen, Versant becomes 1 and
			' lblDisposition25 shows TradText220. Any other Versant value leaves the combo alone.
			If Inclinaison_projet <= 60 Then 
				If Versant = 1 Then 
					cboMecanique04.SelectedIndex = 0 
				ElseIf Versant = 2 Then 
					cboMecanique04.SelectedIndex = 1 
				ElseIf Versant = 0 Then 
					cboMecanique04.SelectedIndex = 0 
					Versant = 1 
					lblDisposition25.Visible = True 
					lblDisposition25.Text = TradText220
				End If 
			ElseIf Inclinaison_projet > 60 Then 
				' Clearing Versant above 60 degrees makes the next value at or below 60 take the
				' Versant 0 branch again, so the default side and the label come back.
				Versant = 0 
			End If 
			
			
			
			' The ticked handlers for mechanical 02 to 04 are called again with a new EventArgs so
			' they work from the new Inclinaison_projet. The counter i has no local declaration,
			' so under Option Explicit it is a member shared with the rest of the class.
			For i = 2 To 4
				Select Case i
					Case 2
						If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then 
							chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
						End If 
					Case 3
						If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then 
							chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
						End If 
					Case 4
						If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then 
							chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
						End If 
				End Select 
			Next i
			
			
			
			
			' For chkTypesDeCalculs09, the mechanical frames and tabs follow the same 60-degree
			' limit. At or below it the frames show, and the snow and situation tabs show only
			' while Tap_dimensions is hidden. Above it everything is hidden and disabled. The wind
			' tab stays hidden and No_Mecanique_VentDTU stays disabled in both cases.
			If chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Then 
				
				
				If Inclinaison_projet <= 60 Then 
					fraMecanique01.Visible = True 
					fraMecanique05.Visible = True 
					fraMecanique06.Visible = True 
					If Tap_dimensions.Visible = True Then 
						Tab_NeigeN65N84.Visible = False 
						Tab_Situationduvitrage.Visible = False 
						Tab_ventDU.Visible = False 
						TabControlPanel_NeigeN65.Visible = False 
						TabControlPanel_Situationduvitrage.Visible = False 
					Else
						Tab_NeigeN65N84.Visible = True 
						Tab_Situationduvitrage.Visible = True 
						Tab_ventDU.Visible = False 
						TabControlPanel_NeigeN65.Visible = True 
						TabControlPanel_Situationduvitrage.Visible = True 
					End If 
					
					No_Mecanique_NeigeN65.Enabled = True 
					No_Mecanique_situation.Enabled = True 
					No_Mecanique_VentDTU.Enabled = False 
					
				ElseIf Inclinaison_projet > 60 Then 
					fraMecanique01.Visible = False 
					fraMecanique05.Visible = False 
					fraMecanique06.Visible = False 
					Tab_NeigeN65N84.Visible = False 
					Tab_Situationduvitrage.Visible = False 
					Tab_ventDU.Visible = False 
					No_Mecanique_NeigeN65.Enabled = False 
					No_Mecanique_situation.Enabled = False 
					No_Mecanique_VentDTU.Enabled = False 
				Else
					
				End If 
			End If 
			
		End If 'Type de vitrage
		
		' This block sits outside the calculation-type test above, but it needs
		' chkTypesDeCalculs09, which also satisfies that test. It therefore always runs after the
		' frames were set, replaying the ticked handlers 06 to 09, then 00, 18 and 19 in that
		' order.
		If chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Then 
			
			
			For i = 6 To 9
				Select Case i
					Case 6
						If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Checked Then 
							chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
						End If 
					Case 7
						If chkMecanique07.CheckState = System.Windows.Forms.CheckState.Checked Then 
							chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
						End If 
					Case 8
						If chkMecanique08.CheckState = System.Windows.Forms.CheckState.Checked Then 
							chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
						End If 
					Case 9
						If chkMecanique09.CheckState = System.Windows.Forms.CheckState.Checked Then 
							chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
						End If 
				End Select 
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
			
			
		End If 'Calcul Mécanique
		
		
		' Under OptObstacle00 the disposition width and height (txtDisposition00,
		' txtDisposition01) go to the sill boxes. Under OptObstacle01 the width goes to ticked
		' obstacles 00 to 02 whose combo is at index 0, and the height goes to ticked obstacles 03
		' and 04.
		If OptObstacle00.Checked = True Then 
			txtLargeurAllege.Text = txtDisposition00.Text 
			TxtHauteurAllege.Text = txtDisposition01.Text 
		End If 
		
		If OptObstacle01.Checked = True Then 
			If chkObstacles00.CheckState = System.Windows.Forms.CheckState.Checked And CboObstacles00.SelectedIndex = 0 Then 
				txtLargeurObstacle00.Text = txtDisposition00.Text 
			End If 
			
			If chkObstacles01.CheckState = System.Windows.Forms.CheckState.Checked And CboObstacles01.SelectedIndex = 0 Then 
				txtLargeurObstacle01.Text = txtDisposition00.Text 
			End If 
			
			If chkObstacles02.CheckState = System.Windows.Forms.CheckState.Checked And CboObstacles02.SelectedIndex = 0 Then 
				txtLargeurObstacle02.Text = txtDisposition00.Text 
			End If 
			
			If chkObstacles03.CheckState = System.Windows.Forms.CheckState.Checked Then 
				TxtHauteurObstacle03.Text = txtDisposition01.Text 
			End If 
			
			If chkObstacles04.CheckState = System.Windows.Forms.CheckState.Checked Then 
				TxtHauteurObstacle04.Text = txtDisposition01.Text 
			End If 
		End If 
		' Focus returns to the inclination box after the replayed handlers and the text copies, so
		' entry continues there.
		txtDisposition11.Focus()
		
	End Sub
	
	
	'Le changement d'orientation et d'heure donnera un nouveau résultat.
	Private Sub txtDisposition12_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition12.TextChanged
		
		' The check looks at txtDisposition11. A reset to "90" raises
		' txtDisposition11_TextChanged, which runs the full inclination update before the copy
		' below.
		If IsNumeric(Replace(txtDisposition11.Text, ".", ",")) = False Then txtDisposition11.Text = "90"
		
		If OptObstacle00.Checked = True Then 
			txtLargeurAllege.Text = txtDisposition00.Text 
			TxtHauteurAllege.Text = txtDisposition01.Text 
		End If 
		
		If OptObstacle01.Checked = True Then 
			
			If chkObstacles00.CheckState = System.Windows.Forms.CheckState.Checked And CboObstacles00.SelectedIndex = 0 Then 
				txtLargeurObstacle00.Text = txtDisposition00.Text 
			End If 
			
			If chkObstacles01.CheckState = System.Windows.Forms.CheckState.Checked And CboObstacles01.SelectedIndex = 0 Then 
				txtLargeurObstacle01.Text = txtDisposition00.Text 
			End If 
			
			If chkObstacles02.CheckState = System.Windows.Forms.CheckState.Checked And CboObstacles02.SelectedIndex = 0 Then 
				txtLargeurObstacle02.Text = txtDisposition00.Text 
			End If 
			
			If chkObstacles03.CheckState = System.Windows.Forms.CheckState.Checked Then 
				TxtHauteurObstacle03.Text = txtDisposition01.Text 
			End If 
			
			If chkObstacles04.CheckState = System.Windows.Forms.CheckState.Checked Then 
				TxtHauteurObstacle04.Text = txtDisposition01.Text 
			End If 
		End If 
	End Sub
	
	''' <summary>
	''' The type text in CboObstacles00 is compared with the translated strings TradText182,
	''' TradText183 and TradText184. Text matching none of them leaves the bottom and lateral
	''' spacing unchanged, but the top cap at the end still applies.
	''' </summary>
	Private Sub txtDistanceObstacle00_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtDistanceObstacle00.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Acc As Double
		
		If CboObstacles00.Text = TradText182 Then 
			txtEspace_BasObstacle00.Text = txtDistanceObstacle00.Text 
			txtEspace_LatObstacle00.Text = CStr(0) 
			
		End If 
		
		If CboObstacles00.Text = TradText183 Then 
			txtEspace_BasObstacle00.Text = txtDistanceObstacle00.Text 
			
			' The lateral spacing is half the distance, written with CStr in the current culture,
			' so 1.5 gives 0.75 and 3 gives 1.5. A distance that fails IsNumeric leaves the
			' lateral box as it was.
			If IsNumeric(txtDistanceObstacle00.Text) = True Then
				Acc = Val(getNum(txtDistanceObstacle00.Text))
				If (Acc - Int(Acc)) = 0 Then
					txtEspace_LatObstacle00.Text = CStr(Acc / 2)
				Else
					txtEspace_LatObstacle00.Text = CStr(Acc / 2) 
				End If
			End If
			
		End If 
		
		If CboObstacles00.Text = TradText184 Then 
			txtEspace_BasObstacle00.Text = txtDistanceObstacle00.Text 
			txtEspace_LatObstacle00.Text = txtDistanceObstacle00.Text 
			
		End If 
		
		' The top spacing is capped at the distance. With distance 2 and top 3 the top box becomes
		' "2", while a top of 1 is kept. The same cap runs when the top box itself is validated.
		Acc = Val(getNum(txtDistanceObstacle00.Text))
		If Acc < Val(getNum(txtEspace_HautObstacle00.Text)) Then 
			txtEspace_HautObstacle00.Text = txtDistanceObstacle00.Text 
			
		End If 
		
	End Sub
	
	
	''' <summary>
	''' Obstacle 01 sets top and bottom to the distance for all three types. The lateral spacing is
	''' 0 for TradText182, half the distance for TradText183 and the full distance for TradText184,
	''' so distance 4 gives 0, 2 or 4.
	''' </summary>
	Private Sub txtDistanceObstacle01_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtDistanceObstacle01.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Acc As Double
		
		If CboObstacles01.Text = TradText182 Then 
			txtEspace_HautObstacle01.Text = txtDistanceObstacle01.Text 
			txtEspace_BasObstacle01.Text = txtDistanceObstacle01.Text 
			txtEspace_LatObstacle01.Text = CStr(0) 
			
		End If 
		
		If CboObstacles01.Text = TradText183 Then 
			txtEspace_HautObstacle01.Text = txtDistanceObstacle01.Text 
			txtEspace_BasObstacle01.Text = txtDistanceObstacle01.Text 
			If IsNumeric(txtDistanceObstacle01.Text) = True Then
				Acc = Val(getNum(txtDistanceObstacle01.Text))
				If (Acc - Int(Acc)) = 0 Then
					txtEspace_LatObstacle01.Text = CStr(Acc / 2)
				Else
					txtEspace_LatObstacle01.Text = CStr(Acc / 2) 
				End If 
			End If 
			
		End If 
		
		If CboObstacles01.Text = TradText184 Then 
			txtEspace_HautObstacle01.Text = txtDistanceObstacle01.Text 
			txtEspace_BasObstacle01.Text = txtDistanceObstacle01.Text 
			txtEspace_LatObstacle01.Text = txtDistanceObstacle01.Text 
			
		End If 
		
	End Sub
	
	''' <summary>
	''' Obstacle 02 sets top to the distance and bottom to 0 for all three types. The lateral
	''' spacing is the full distance for each type: through Val and CStr for TradText183, and as the
	''' raw text otherwise.
	''' </summary>
	Private Sub txtDistanceObstacle02_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtDistanceObstacle02.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Acc As Double
		
		If CboObstacles02.Text = TradText182 Then 
			txtEspace_HautObstacle02.Text = txtDistanceObstacle02.Text 
			txtEspace_BasObstacle02.Text = CStr(0) 
			txtEspace_LatObstacle02.Text = txtDistanceObstacle02.Text 
			
		End If 
		
		If CboObstacles02.Text = TradText183 Then 
			txtEspace_HautObstacle02.Text = txtDistanceObstacle02.Text 
			txtEspace_BasObstacle02.Text = CStr(0) 
			
			' A distance failing IsNumeric leaves the lateral box of obstacle 02 unchanged under
			' TradText183 only; the other two types copy the text whatever it holds.
			If IsNumeric(txtDistanceObstacle02.Text) = True Then
				Acc = Val(getNum(txtDistanceObstacle02.Text))
				If (Acc - Int(Acc)) = 0 Then
					txtEspace_LatObstacle02.Text = CStr(Acc)
				Else
					txtEspace_LatObstacle02.Text = CStr(Acc)
				End If
			End If
			
		End If 
		
		If CboObstacles02.Text = TradText184 Then 
			txtEspace_HautObstacle02.Text = txtDistanceObstacle02.Text 
			txtEspace_BasObstacle02.Text = CStr(0) 
			txtEspace_LatObstacle02.Text = txtDistanceObstacle02.Text 
			
		End If 
		
	End Sub
	
	
	''' <summary>
	''' Obstacle 03 does not look at any type. Top and bottom become 0, and lateral takes the
	''' distance text as typed, unchecked.
	''' </summary>
	Private Sub txtDistanceObstacle03_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtDistanceObstacle03.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		
		txtEspace_HautObstacle03.Text = CStr(0) 
		txtEspace_BasObstacle03.Text = CStr(0) 
		txtEspace_LatObstacle03.Text = txtDistanceObstacle03.Text 
		
	End Sub
	''' <summary>
	''' Obstacle 04 zeroes top and bottom and puts half the distance in lateral, so 5 gives 2.5.
	''' Unlike obstacles 00 to 02, its numeric test accepts a dot as the decimal separator, and a
	''' non-numeric distance leaves lateral unchanged.
	''' </summary>
	Private Sub txtDistanceObstacle04_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtDistanceObstacle04.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Acc As Double
		
		txtEspace_HautObstacle04.Text = CStr(0) 
		txtEspace_BasObstacle04.Text = CStr(0) 
		
		If IsNumeric(Replace(txtDistanceObstacle04.Text, ".", ",")) = True Then
			Acc = Val(getNum(txtDistanceObstacle04.Text))
			If (Acc - Int(Acc)) = 0 Then
				txtEspace_LatObstacle04.Text = CStr(Acc / 2)
			Else
				txtEspace_LatObstacle04.Text = CStr(Acc / 2) 
			End If 
		End If 
		
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' When the user leaves the top box of obstacle 00, its value is held no larger than the
	''' distance. With distance 2.5 and top 4, the top box is replaced by the distance text "2.5".
	''' </summary>
	Private Sub txtEspace_HautObstacle00_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtEspace_HautObstacle00.Validating
		Dim Acc As Double
		
		
		Acc = Val(getNum(txtDistanceObstacle00.Text))
		
		If Acc < Val(getNum(txtEspace_HautObstacle00.Text)) Then 
			txtEspace_HautObstacle00.Text = txtDistanceObstacle00.Text 
			
		End If 
		
	End Sub
	
	''' <summary>
	''' Each change runs the text through getNum. Assigning Text moves the caret to the start, so
	''' SelectionStart puts it back at the end for continued typing. An empty box is accepted
	''' silently; any other text that fails IsNumeric, with dots read as commas, brings up
	''' TradText007 titled TradText008.
	''' </summary>
	Private Sub txtEm_obstacle00_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEm_obstacle00.TextChanged
		
		txtEm_obstacle00.Text = getNum(txtEm_obstacle00.Text)
		txtEm_obstacle00.SelectionStart = Len(txtEm_obstacle00.Text)
		If IsNumeric(Replace(txtEm_obstacle00.Text, ".", ",")) = False AndAlso txtEm_obstacle00.Text <> "" Then MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		
	End Sub
	
	''' <summary>
	''' Obstacles 01 to 04 repeat the txtEm_obstacle00 filter, caret move and warning on their own
	''' boxes.
	''' </summary>
	Private Sub txtEm_obstacle01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEm_obstacle01.TextChanged
		txtEm_obstacle01.Text = getNum(txtEm_obstacle01.Text)
		txtEm_obstacle01.SelectionStart = Len(txtEm_obstacle01.Text)
		If IsNumeric(Replace(txtEm_obstacle01.Text, ".", ",")) = False AndAlso txtEm_obstacle01.Text <> "" Then MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
	End Sub
	
	Private Sub txtEm_obstacle02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEm_obstacle02.TextChanged
		txtEm_obstacle02.Text = getNum(txtEm_obstacle02.Text)
		txtEm_obstacle02.SelectionStart = Len(txtEm_obstacle02.Text)
		If IsNumeric(Replace(txtEm_obstacle02.Text, ".", ",")) = False AndAlso txtEm_obstacle02.Text <> "" Then MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
	End Sub
	
	
	Private Sub txtEm_obstacle03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEm_obstacle03.TextChanged
		txtEm_obstacle03.Text = getNum(txtEm_obstacle03.Text)
		txtEm_obstacle03.SelectionStart = Len(txtEm_obstacle03.Text)
		If IsNumeric(Replace(txtEm_obstacle03.Text, ".", ",")) = False AndAlso txtEm_obstacle03.Text <> "" Then MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
	End Sub
	
	Private Sub txtEm_obstacle04_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEm_obstacle04.TextChanged
		txtEm_obstacle04.Text = getNum(txtEm_obstacle04.Text)
		txtEm_obstacle04.SelectionStart = Len(txtEm_obstacle04.Text)
		If IsNumeric(Replace(txtEm_obstacle04.Text, ".", ",")) = False AndAlso txtEm_obstacle04.Text <> "" Then MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
	End Sub
	
	''' <summary>
	''' The bottom spacing of obstacle 00 gets the same getNum filter and warning, but on KeyUp.
	''' Text written by code, such as from txtDistanceObstacle00_Validating, is therefore not
	''' filtered until a key is released in this box.
	''' </summary>
	Private Sub txtEspace_BasObstacle00_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEspace_BasObstacle00.KeyUp
		txtEspace_BasObstacle00.Text = getNum(txtEspace_BasObstacle00.Text)
		txtEspace_BasObstacle00.SelectionStart = Len(txtEspace_BasObstacle00.Text)
		If IsNumeric(Replace(txtEspace_BasObstacle00.Text, ".", ",")) = False AndAlso txtEspace_BasObstacle00.Text <> "" Then MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
	End Sub
	
End Class
