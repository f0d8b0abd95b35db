' Three SelectedIndexChanged handlers, one per combo (cboGaz00, cboGaz01, cboGaz02), keep the
' combos consistent with each other. Each handler follows the same steps. It refreshes cboStore04
' and chkDisposition04, then stores its own number in A_index. It then branches on its combo's
' index: 0 redraws and clears D_LameDaireVentile, 1 tags and may show frmRemplissageLameDAir, and
' 2 claims the single index-2 slot through frmLameDAireVentile.Tag and Index_Lame_Ventile or is
' refused and reverted. Last, it calls Test_Allege_Obst. Setting another combo's SelectedIndex
' raises that combo's handler, so one change can run several handlers in turn.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

	''' <summary>
	''' The index each handler last accepted for its combo (0, 1 or 2); a combo forced back to 0 by
	''' another handler also gets 0 here.
	''' </summary>
	Public Index_cboGaz02 As Short
	Public Index_cboGaz01 As Short
	Public Index_cboGaz00 As Short
	''' <summary>
	''' Count_Air1 grows when cboGaz02 lands on index 0 and Count_Air2 when cboGaz01 does; nothing
	''' here reads them.
	''' </summary>
	Private Count_Air1 As Short
	Private Count_Air2 As Short

	Private Sub cboGaz01_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cboGaz01.SelectedIndexChanged

		' While Encoursdechargement is True, the handler does nothing, so no dialog, redraw or
		' cross-combo reset happens.
		If Encoursdechargement = True Then Exit Sub

		' cboStore04 appears only for an inner cboStore00 entry: with 4 items, indices 1 and 2
		' qualify but 0 and 3 do not, and any combo must be at index 2.
		If cboStore00.Items.Count > 2 And cboStore00.SelectedIndex > 0 And cboStore00.SelectedIndex < cboStore00.Items.Count - 1 Then
			If cboGaz00.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz02.SelectedIndex = 2 Then
				cboStore04.Visible = True
				cboStore04.Items.Clear()
				cboStore04.Items.Add(TradText102)
				cboStore04.Items.Add(TradText103)
				cboStore04.SelectedIndex = 0
			Else
				cboStore04.Visible = False
			End If
		Else
			cboStore04.Visible = False
		End If

		' This first test only disables the checkbox, using the texts before this handler changes
		' anything.
		If cboGaz00.Text = TradText162 Or cboGaz01.Text = TradText162 Or cboGaz02.Text = TradText162 Then
			chkDisposition04.Enabled = False
		Else
			Call Test_Chassis_Coulissant()
		End If

		' Records which combo raised the handler: 1 here, 2 and 0 in the others.
		A_index = 1

		Dim tagIndex As Short = -1
		Select Case cboGaz01.SelectedIndex
			Case 0
				lblPourcentageDAire01.Text = TradText002
				Count_Air2 = Count_Air2 + 1
				Call Draw_frmCompositionVitrage_Virtage()
				D_LameDaireVentile = False
				Index_cboGaz01 = 0
			Case 1
				tagIndex = 1
				frmRemplissageLameDAir.Tag = tagIndex
				' The dialog opens only when flagGaz01 is True and the new index differs from
				' IndexPresse_cboGaz01.
				If flagGaz01 = True And cboGaz01.SelectedIndex <> IndexPresse_cboGaz01 Then frmRemplissageLameDAir.Show()
				Index_cboGaz01 = 1
			Case 2
				' Index 2 is accepted if cboGaz02 is not at 2 and cboGaz00 is either not at 2 or
				' hidden; a hidden cboGaz00 at 2 is then reset.
				If (cboGaz00.SelectedIndex <> 2 And cboGaz02.SelectedIndex <> 2) Or (cboGaz00.Visible = False And cboGaz02.SelectedIndex <> 2) Then
					If cboGaz00.SelectedIndex = 2 Then
						' Changing SelectedIndex re-enters cboGaz00's handler, which takes its
						' Case 0 path.
						cboGaz00.SelectedIndex = 0
						Index_cboGaz00 = 0
					End If
					If flagGaz01 = True And cboGaz01.SelectedIndex <> IndexPresse_cboGaz01 Then frmLameDAireVentile.Show()
					frmLameDAireVentile.Tag = 1
					Index_Lame_Ventile = 1
					Index_cboGaz01 = 2
				Else
					' Refused: reverting to 0 re-enters this handler and runs Case 0.
					MsgBox(TradText199)
					cboGaz01.SelectedIndex = 0
				End If
		End Select

		' Tested again after the Select because resets above may change the texts; this time the
		' checkbox is also unchecked.
		If cboGaz00.Text = TradText162 Or cboGaz01.Text = TradText162 Or cboGaz02.Text = TradText162 Then
			chkDisposition04.CheckState = CheckState.Unchecked
			chkDisposition04.Enabled = False
		Else
			Call Test_Chassis_Coulissant()
		End If

		' Runs last, after every combo and checkbox change.
		Call Test_Allege_Obst()
	End Sub

	Private Sub cboGaz02_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cboGaz02.SelectedIndexChanged

		If Encoursdechargement = True Then Exit Sub

		If cboStore00.Items.Count > 2 And cboStore00.SelectedIndex > 0 And cboStore00.SelectedIndex < cboStore00.Items.Count - 1 Then
			If cboGaz00.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz02.SelectedIndex = 2 Then
				cboStore04.Visible = True
				cboStore04.Items.Clear()
				cboStore04.Items.Add(TradText102)
				cboStore04.Items.Add(TradText103)
				cboStore04.SelectedIndex = 0
			Else
				cboStore04.Visible = False
			End If
		Else
			cboStore04.Visible = False
		End If

		If cboGaz00.Text = TradText162 Or cboGaz01.Text = TradText162 Or cboGaz02.Text = TradText162 Then
			chkDisposition04.Enabled = False
		Else
			Call Test_Chassis_Coulissant()
		End If

		A_index = 2

		Dim tagIndex As Short = -1
		Select Case cboGaz02.SelectedIndex
			Case 0
				lblPourcentageDAire02.Text = TradText002
				Count_Air1 = Count_Air1 + 1
				Call Draw_frmCompositionVitrage_Virtage()
				D_LameDaireVentile = False
				Index_cboGaz02 = 0
			Case 1
				tagIndex = 2
				frmRemplissageLameDAir.Tag = tagIndex
				If flagGaz02 = True And cboGaz02.SelectedIndex <> IndexPresse_cboGaz02 Then frmRemplissageLameDAir.Show()
				Index_cboGaz02 = 1
			Case 2
				' Accepted if neither other combo is at 2, or if both are hidden; e.g. a hidden
				' cboGaz01 at 2 lets this through and is then reset to 0.
				If (cboGaz00.SelectedIndex <> 2 And cboGaz01.SelectedIndex <> 2) Or (cboGaz00.Visible = False And cboGaz01.Visible = False) Then
					If cboGaz00.SelectedIndex = 2 Then
						cboGaz00.SelectedIndex = 0
						Index_cboGaz00 = 0
					End If
					If cboGaz01.SelectedIndex = 2 Then
						cboGaz01.SelectedIndex = 0
						Index_cboGaz01 = 0
					End If
					If flagGaz02 = True And cboGaz02.SelectedIndex <> IndexPresse_cboGaz02 Then frmLameDAireVentile.Show()
					frmLameDAireVentile.Tag = 2
					Index_Lame_Ventile = 2
					Index_cboGaz02 = 2
				Else
					MsgBox(TradText199)
					' Refused: reverting to 0 re-enters this handler and runs Case 0.
					cboGaz02.SelectedIndex = 0
				End If
		End Select

		If cboGaz00.Text = TradText162 Or cboGaz01.Text = TradText162 Or cboGaz02.Text = TradText162 Then
			chkDisposition04.CheckState = CheckState.Unchecked
			chkDisposition04.Enabled = False
		Else
			Call Test_Chassis_Coulissant()
		End If

		Call Test_Allege_Obst()
	End Sub

	' Gap 00 (the third gap of a 4-pane unit), as cboGaz01 and cboGaz02.
	Private Sub cboGaz00_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cboGaz00.SelectedIndexChanged

		If Encoursdechargement = True Then Exit Sub

		If cboStore00.Items.Count > 2 And cboStore00.SelectedIndex > 0 And cboStore00.SelectedIndex < cboStore00.Items.Count - 1 Then
			If cboGaz00.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz02.SelectedIndex = 2 Then
				cboStore04.Visible = True
				cboStore04.Items.Clear()
				cboStore04.Items.Add(TradText102)
				cboStore04.Items.Add(TradText103)
				cboStore04.SelectedIndex = 0
			Else
				cboStore04.Visible = False
			End If
		Else
			cboStore04.Visible = False
		End If

		If cboGaz00.Text = TradText162 Or cboGaz01.Text = TradText162 Or cboGaz02.Text = TradText162 Then
			chkDisposition04.Enabled = False
		Else
			Call Test_Chassis_Coulissant()
		End If

		A_index = 0

		Dim tagIndex As Short = -1
		Select Case cboGaz00.SelectedIndex
			Case 0
				lblPourcentageDAire00.Text = TradText002
				Call Draw_frmCompositionVitrage_Virtage()
				D_LameDaireVentile = False
				Index_cboGaz00 = 0
			Case 1
				tagIndex = 0
				frmRemplissageLameDAir.Tag = tagIndex
				If flagGaz00 = True And cboGaz00.SelectedIndex <> IndexPresse_cboGaz00 Then frmRemplissageLameDAir.Show()
				Index_cboGaz00 = 1
			Case 2
				' Unlike the other two handlers, this one ignores visibility and resets nothing:
				' index 2 is accepted only while neither other combo holds it.
				If cboGaz01.SelectedIndex <> 2 And cboGaz02.SelectedIndex <> 2 Then
					If flagGaz00 = True And cboGaz00.SelectedIndex <> IndexPresse_cboGaz00 Then frmLameDAireVentile.Show()
					frmLameDAireVentile.Tag = 0
					Index_Lame_Ventile = 0
					Index_cboGaz00 = 2
				Else
					MsgBox(TradText199)
					cboGaz00.SelectedIndex = 0
				End If
		End Select

		If cboGaz00.Text = TradText162 Or cboGaz01.Text = TradText162 Or cboGaz02.Text = TradText162 Then
			chkDisposition04.CheckState = CheckState.Unchecked
			chkDisposition04.Enabled = False
		Else
			Call Test_Chassis_Coulissant()
		End If

		' Runs last, after every combo and checkbox change.
		Call Test_Allege_Obst()
	End Sub
End Class
