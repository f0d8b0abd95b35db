' Event handlers on the main form that turn user choices into stored values, filled fields and a
' redraw. Picking a slat position reloads row 0 of two characteristic grids into shared fields,
' recomputes, sets a fixed number in txtStore05 and redraws the glazing view. Picking a tint fills
' three read-only boxes from a tab-separated file for the current language. Editing the factor box
' recomputes the base load from the summed altitude. Ticking the disposition box locks or unlocks
' the calculation options and rebuilds the cboStore00 list.
Option Strict Off
Option Explicit On
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

	Private Sub cboStore06_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboStore06.SelectedIndexChanged

		' Position_lame is stored first because the Select Case below reads it after the
		' recompute.
		Position_lame = cboStore06.Text

		' Cells of row 0 are parsed through getNum and then Val, which gives 0 when its text has
		' no leading number, so a blank cell becomes 0.
		Te_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarEnergVenitVert.Rows(0).Cells(0).Value)))
		Re1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarEnergVenitVert.Rows(0).Cells(1).Value)))
		Abe1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarEnergVenitVert.Rows(0).Cells(2).Value)))
		Emn1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarEnergVenitVert.Rows(0).Cells(3).Value)))
		Re2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarEnergVenitVert.Rows(0).Cells(4).Value)))
		Abe2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarEnergVenitVert.Rows(0).Cells(5).Value)))
		Emn2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarEnergVenitVert.Rows(0).Cells(6).Value)))

		' The light grid is read through column 4 only, against column 6 for the energy grid.
		Tl_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarLumiVenitVert.Rows(0).Cells(0).Value)))
		Rl1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarLumiVenitVert.Rows(0).Cells(1).Value)))
		Abl1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarLumiVenitVert.Rows(0).Cells(2).Value)))
		Rl2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarLumiVenitVert.Rows(0).Cells(3).Value)))
		Abl2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum((T_grdCarLumiVenitVert.Rows(0).Cells(4).Value)))

		' Runs after all twelve shared values above have been assigned from the grids.
		Calc_Carac_Store_Venitien()

		' Each translated label maps to one fixed number; text that matches none of the five
		' leaves txtStore05 unchanged.
		Select Case Position_lame
			Case TradText109
				txtStore05.Text = 1
			Case TradText110
				txtStore05.Text = 11
			Case TradText111
				txtStore05.Text = 21
			Case TradText112
				txtStore05.Text = 23
			Case TradText113
				txtStore05.Text = 27
		End Select

		' The flag picks the 3D or the flat redraw; both run after the new values are set.
		If nFlag_DarwCompositioonVitrage_3D Then
			Draw_frmCompositionVitrage_Virtage3D()
		Else
			Draw_frmCompositionVitrage_Virtage()
		End If

	End Sub

	Private Sub CboTeinte_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboTeinte.SelectedIndexChanged
		Dim A() As Object
		Dim FichierCaract As String
		Dim V As Object
		Dim B As Object
		Dim TextLine As Object
		B = 0
		Dim nfile As Short = FreeFile
		FichierCaract = ""
		' Only these four languages set a path; any other value leaves it empty, FileOpen throws,
		' and the catch blanks the fields and reports the error.
		If Langage = "Français" Then
			FichierCaract = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte.txt"
		ElseIf Langage = "Anglais" Then
			FichierCaract = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_EN.txt"
		ElseIf Langage = "Allemand" Then
			FichierCaract = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_DE.txt"
		ElseIf Langage = "Espagnol" Then
			FichierCaract = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_ES.txt"
		End If

		Try
			FileOpen(nfile, FichierCaract, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
			B = B + 1
			' A only ever has slots 0 and 1; every line read overwrites A(1), and A(0) stays
			' empty.
			ReDim Preserve A(B)
			' Scanning continues after a match, so when several lines share the tint name the last
			' one wins.
			Do While Not EOF(nfile)
				TextLine = LineInput(nfile)
				A(B) = Split(TextLine, vbTab)
				For V = 0 To UBound(A)
					If CboTeinte.Text = A(B)(0) Then
						' A row whose columns 1 to 3 are all "0" blanks the boxes instead of
						' showing zeros.
						If A(B)(1) = "0" And A(B)(2) = "0" And A(B)(3) = "0" Then
							txtTe_Allege.Text = ""
							txtRe_Allege.Text = ""
							txtEm_Allege.Text = ""
						Else
							' Option Strict Off converts the text columns to numbers: with "12"
							' and "30" in columns 1 and 2 the first box gets 58. A matching line
							' with fewer than four tab fields throws, and the catch blanks the
							' boxes.
							txtTe_Allege.Text = 100 - A(B)(1) - A(B)(2)
							txtRe_Allege.Text = A(B)(1)
							txtEm_Allege.Text = A(B)(3)
						End If
					End If
				Next
			Loop
			FileClose(nfile)
		Catch ex As Exception
			FileClose(nfile)
			txtTe_Allege.Text = ""
			txtRe_Allege.Text = ""
			txtEm_Allege.Text = ""
			MsgBox(ex.Message, MsgBoxStyle.Exclamation)
		End Try

		Try

			' Runs after the file lookup, so index 0 discards any looked-up values and leaves the
			' boxes empty and editable; any other index locks them with the same background used
			' for other locked fields here.
			If CboTeinte.SelectedIndex = 0 Then

				txtTe_Allege.Text = ""
				txtRe_Allege.Text = ""
				txtEm_Allege.Text = ""

				txtTe_Allege.Enabled = True
				txtRe_Allege.Enabled = True
				txtEm_Allege.Enabled = True

				txtTe_Allege.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
				txtRe_Allege.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
				txtEm_Allege.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			Else
				txtTe_Allege.Enabled = False
				txtRe_Allege.Enabled = False
				txtEm_Allege.Enabled = False

				txtTe_Allege.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
				txtRe_Allege.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
				txtEm_Allege.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			End If


			' The empty catch swallows any failure here, leaving Allege_Color at its previous
			' value.
			Allege_Color = SelectionColor_Store(CboTeinte.SelectedIndex)

		Catch ex As Exception
		End Try
	End Sub

	Private Sub Charge_neige_base05_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Charge_neige_base05.TextChanged
		Dim Altitude_base As Double
		Dim Altitude_MNT As Double

		Altitude_base = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text))
		Altitude_MNT = Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
		' Altitude_tot_projet is shared state: the sum of both altitude boxes.
		Altitude_tot_projet = Altitude_base + Altitude_MNT

		' Above 2000 the checkbox is forced on and its handler is called directly, and
		' S0_N84_normale is not recomputed, so it keeps its previous value.
		If Altitude_tot_projet > 2000 Then
			chkMecanique10.CheckState = 1
			lblMecanique38.Visible = True
			chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
			lblMecanique38.Text = TradText095 & ", " & TradText096
		Else
			lblMecanique38.Visible = False
			Charge_neige_base03.Enabled = False
			Charge_neige_base03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			Charge_neige_base04.Enabled = False
			Charge_neige_base04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)

			' The four pieces join up: the added term is 0 at 200, 450 at 500 and 1950 at 1000
			' from both neighbouring formulas. At 800 it is (240 - 105) * 10 = 1350. Altitudes at
			' or below 200, including negative ones, give the minimum.
			If Altitude_tot_projet <= 200 Then
				S0_N84_normale = S0_min_N84_normale
			ElseIf 200 < Altitude_tot_projet And Altitude_tot_projet <= 500 Then
				S0_N84_normale = S0_min_N84_normale + (0.15 * Altitude_tot_projet - 30) * 10
			ElseIf 500 < Altitude_tot_projet And Altitude_tot_projet <= 1000 Then
				S0_N84_normale = S0_min_N84_normale + (0.3 * Altitude_tot_projet - 105) * 10
			ElseIf 1000 < Altitude_tot_projet And Altitude_tot_projet <= 2000 Then
				S0_N84_normale = S0_min_N84_normale + (0.45 * Altitude_tot_projet - 255) * 10
			End If

			' The format string shows the value rounded to a whole number.
			Charge_neige_base03.Text = Format(S0_N84_normale, "#########0")
			Charge_neige_base04.Text = Format(S0_min_N84_accidentelle, "#########0")

			' Each result is the base value times the factor in Charge_neige_base05 plus the
			' number in cboMecanique06.
			txtMecanique10.Text = S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text))
			txtMecanique12.Text = S0_min_N84_accidentelle * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text))

			txtMecanique11.Enabled = False
			txtMecanique11.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)

			' txtMecanique11 is 1.5 times the same sum written to txtMecanique10.
			txtMecanique11.Text = 1.5 * (S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text)))
		End If

	End Sub

	Private Sub chkDisposition04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisposition04.CheckedChanged

		' Held False while the control changes below run and set back to True at the end; an
		' exception in between leaves it False.
		nFlagDarw_CompositionVitrage = False

		' 1 is Checked and 0 is Unchecked; an indeterminate state changes nothing but the flag.
		If chkDisposition04.CheckState = 1 Then

			chkTypesDeCalculs00.Enabled = False
			' With Option Strict Off, False converts to 0, which is Unchecked.
			chkTypesDeCalculs00.CheckState = False

			chkTypesDeCalculs01.Enabled = False
			chkTypesDeCalculs01.CheckState = False

			chkTypesDeCalculs05.Enabled = False
			chkTypesDeCalculs05.CheckState = False

			chkTypesDeCalculs02.Enabled = False
			chkTypesDeCalculs02.CheckState = False

			chkTypesDeCalculs07.Enabled = False
			chkTypesDeCalculs07.CheckState = False

			chkTypesDeCalculs03.Enabled = False
			chkTypesDeCalculs03.CheckState = False

			chkTypesDeCalculs04.Enabled = False
			chkTypesDeCalculs04.CheckState = False

			chkTypesDeCalculs10.Enabled = False
			chkTypesDeCalculs10.CheckState = False

			chkTypesDeCalculs09.Enabled = False
			chkTypesDeCalculs09.CheckState = False

			chkTypesDeCalculs11.Enabled = False
			chkTypesDeCalculs11.CheckState = False

			chkTypesDeCalculs12.Enabled = False
			chkTypesDeCalculs12.CheckState = False

			' This option alone is forced on and stays enabled.
			chkTypesDeCalculs08.CheckState = CheckState.Checked

			' The angle box is pinned to 90 and locked while the option is on.
			txtDisposition11.Text = 90
			txtDisposition11.Enabled = False

			cboDisposition00.SelectedIndex = 0
			cboDisposition00.Enabled = False


			chkDisposition05.Visible = False
			chkDisposition05.CheckState = False

			lblDisposition07.Visible = False
			lblDisposition09.Visible = False

			cboDisposition09.Visible = False
			cboDisposition10.Visible = False

			Test_Allege_Obst()

			If chkStore00.CheckState = CheckState.Checked Then

				Dim Sens_perso_stores As Short
				' The index is saved before Clear resets the selection; 0 restores the first item,
				' and any other value, including -1 when nothing was selected, selects the second.
				Sens_perso_stores = cboStore00.SelectedIndex
				cboStore00.Items.Clear()
				cboStore00.Items.Add(TradText114)
				cboStore00.Items.Add(TradText115)

				If Sens_perso_stores = 0 Then
					cboStore00.SelectedIndex = 0
					lblDisposition37.Visible = True
					lblDisposition37.Text = TradText116
				Else
					cboStore00.SelectedIndex = 1
					lblDisposition37.Visible = True
					lblDisposition37.Text = TradText117
				End If
			Else
				cboStore00.Items.Clear()
				cboStore00.Items.Add(TradText114)
				cboStore00.Items.Add(TradText115)
				cboStore00.SelectedIndex = 0
				lblDisposition37.Visible = True
				lblDisposition37.Text = TradText118
			End If

		ElseIf chkDisposition04.CheckState = 0 Then

			' Only Enabled is restored; boxes cleared above stay unchecked and chkTypesDeCalculs08
			' stays checked.
			chkTypesDeCalculs00.Enabled = True
			chkTypesDeCalculs01.Enabled = True
			chkTypesDeCalculs05.Enabled = True
			chkTypesDeCalculs02.Enabled = True
			chkTypesDeCalculs07.Enabled = True
			chkTypesDeCalculs03.Enabled = True
			chkTypesDeCalculs04.Enabled = True
			chkTypesDeCalculs10.Enabled = True
			chkTypesDeCalculs09.Enabled = True
			chkTypesDeCalculs11.Enabled = True
			chkTypesDeCalculs12.Enabled = True

			txtDisposition11.Enabled = True


			cboDisposition00.Enabled = True


			chkDisposition05.Visible = True
			lblDisposition07.Visible = True
			lblDisposition09.Visible = True

			cboDisposition09.Visible = True
			cboDisposition10.Visible = True

			Test_Allege_Obst()

			' The glass-count handler is called directly to recompute what depends on it now that
			' the controls are unlocked.
			Call cboNbVerre_SelectedIndexChanged(cboNbVerre, New System.EventArgs())

			' The list is not rebuilt here, so it keeps the two items added when the option was
			' switched on.
			cboStore00.SelectedIndex = 0

			If chkStore00.CheckState = CheckState.Checked Then
				lblDisposition37.Visible = True
				lblDisposition37.Text = TradText127
			Else
				lblDisposition37.Visible = False
			End If
		End If

		nFlagDarw_CompositionVitrage = True

	End Sub


End Class
