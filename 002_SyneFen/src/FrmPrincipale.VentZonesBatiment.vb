' Three checkbox handlers compute pressure and depression figures and fill one row each (rows 0, 1
' and 2) of T_grdMecanique00. Each handler reads the factors from the Calcul_ functions, updates
' the form-level altitude and slope fields, then validates the inputs. When the inputs pass, it
' calls Calc_Coefal with its own case number, which must run first so that Ce1 to C2 and Coefal
' hold that case's values. The pressure is then the product of the factors and Coefal(1), and the
' depression uses the absolute value of Coefal(2). Unchecking a box clears the ten cells of its
' row.
Option Strict Off
Option Explicit On

Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

	Public Sub chkMecanique02_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique02.CheckValueChanged
		' The factors are recomputed on every toggle, so the row reflects the current form inputs
		' rather than values cached earlier.
		Dim Delta, Km, q10, qH_sur_q10, Ks, Pressions, Depressions As Double
		Dim ivit As Short
		q10 = Calcul_q10
		qH_sur_q10 = Calcul_qH_Sur_q10
		Km = Calcul_Km
		Ks = Calcul_Ks
		Delta = Calcul_Delta
		' Inputs with alfa above 0.33 are rejected below; for example, Delta 0.8 and Km 0.9 give
		' 0.28 and pass, while Delta 0.7 and Km 0.9 give 0.37 and are refused.
		Dim alfa As Double = 1 - Delta * Km
		Dim Pi As Double = 3.14159265358979

		' Val returns 0 when the text does not start with a number, so an empty field adds nothing
		' to the total.
		Altitude_tot_projet = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text)) + Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
		' Index 0 takes the slope in degrees as typed, and index 1 treats it as a percentage
		' converted with atan; for example, 100 % gives atan(1) = 45°. Any other index leaves
		' Inclinaison_projet at its previous value.
		If cboDisposition00.SelectedIndex = 0 Then
			Inclinaison_projet = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text))
		ElseIf cboDisposition00.SelectedIndex = 1 Then
			Inclinaison_projet = Math.Round(Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi, 1)
		End If

		' Same conversion as above, kept unrounded, but here every index other than 0 is treated
		' as a percentage.
		If cboDisposition00.SelectedIndex = 0 Then
			inclin = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text))
		Else
			inclin = Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi
		End If

		' Clears all ten columns of row 0 so that no stale result remains for this case.
		If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			For ivit = 0 To 9
				Me.T_grdMecanique00.Rows(0).Cells(ivit).Value = ""
			Next ivit
		Else
			' Slopes of 60° or less require a choice in cboMecanique04; steeper slopes skip that
			' check and set Versant to 0 instead.
			If Inclinaison_projet <= 60 Then
				If cboMecanique04.Text = "" Then
					MsgBox(TradText132, MsgBoxStyle.OkOnly, textVersion)
					' Unchecking the box on failure keeps the check state consistent with an empty
					' row.
					chkMecanique02.CheckState = System.Windows.Forms.CheckState.Unchecked
					Exit Sub
				End If
			ElseIf Inclinaison_projet > 60 Then
				Versant = 0
			End If

			If alfa > 0.33 Then
				MsgBox(TradText133 & ", " & TradText134, MsgBoxStyle.OkOnly, textVersion)
				chkMecanique02.CheckState = System.Windows.Forms.CheckState.Unchecked
				Exit Sub
			End If

			' Or evaluates both sides; when either field is empty, only a message is shown, and
			' the box stays checked with its row unfilled.
			If lblMecanique05.Text = "" Or txtLocalisation01.Text = "" Then
				MsgBox(TradText135 & " " & TradText136, MsgBoxStyle.OkOnly, textVersion)
			Else
				' Fills Ce1 to C2 and Coefal for case 1; the cells and both products below read
				' these shared fields, so this call must come first.
				Calc_Coefal(1)
				Me.T_grdMecanique00.Rows(0).Cells(0).Value = getNum(Ce1)
				Me.T_grdMecanique00.Rows(0).Cells(1).Value = getNum(Ci1)
				Me.T_grdMecanique00.Rows(0).Cells(2).Value = getNum(C1)
				Me.T_grdMecanique00.Rows(0).Cells(3).Value = getNum(Ce2)
				Me.T_grdMecanique00.Rows(0).Cells(4).Value = getNum(Ci2)
				Me.T_grdMecanique00.Rows(0).Cells(5).Value = getNum(C2)
				' The pressure is clamped to the range 0 to 1700; for example, a raw product of
				' 2000 becomes 1700, which gives 3060 for the 1.8 factor below.
				Pressions = q10 * qH_sur_q10 * Km * Ks * Delta * Coefal(1)
				If Pressions < 0 Then Pressions = 0
				If Pressions > 1700 Then Pressions = 1700
				Me.T_grdMecanique00.Rows(0).Cells(6).Value = Format(Pressions, "# ##0")
				' The secured value is always 1.8 times the clamped pressure, so it can never
				' exceed 3060.
				Dim PressSECU As Double = 1.8 * Pressions
				Me.T_grdMecanique00.Rows(0).Cells(7).Value = Format(PressSECU, "# ##0")
				' Coefal(2) is taken as an absolute value, so a negative coefficient still gives a
				' positive magnitude. The floor of 300 means even a zero coefficient shows 300 and
				' 540 after the factor.
				Depressions = q10 * qH_sur_q10 * Km * Ks * Delta * Math.Abs(Coefal(2))
				If Depressions < 300 Then Depressions = 300
				If Depressions > 1700 Then Depressions = 1700
				Me.T_grdMecanique00.Rows(0).Cells(8).Value = Format(Depressions, "# ##0")
				Dim DepressSECU As Double = 1.8 * Depressions
				Me.T_grdMecanique00.Rows(0).Cells(9).Value = Format(DepressSECU, "# ##0")
			End If
		End If

	End Sub

	''' <summary>
	''' Same flow as the row-0 handler, but for row 1 and case 2, with its own missing-choice
	''' message.
	''' </summary>
	Public Sub chkMecanique03_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique03.CheckValueChanged
		Dim Delta, Km, q10, qH_sur_q10, Ks, Pressions, Depressions As Double
		Dim ivit As Short
		q10 = Calcul_q10
		qH_sur_q10 = Calcul_qH_Sur_q10
		Km = Calcul_Km
		Ks = Calcul_Ks
		Delta = Calcul_Delta
		Dim alfa As Double = 1 - Delta * Km
		Dim Pi As Double = 3.14159265358979

		Altitude_tot_projet = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text)) + Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
		If cboDisposition00.SelectedIndex = 0 Then
			Inclinaison_projet = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text))
		ElseIf cboDisposition00.SelectedIndex = 1 Then
			Inclinaison_projet = Math.Round(Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi, 1)
		End If

		If cboDisposition00.SelectedIndex = 0 Then
			inclin = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text))
		Else
			inclin = Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi
		End If

		If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			For ivit = 0 To 9
				Me.T_grdMecanique00.Rows(1).Cells(ivit).Value = ""
			Next ivit
		Else
			If Inclinaison_projet <= 60 Then
				If cboMecanique04.Text = "" Then
					MsgBox(TradText137, MsgBoxStyle.OkOnly, textVersion)
					chkMecanique03.CheckState = System.Windows.Forms.CheckState.Unchecked
					Exit Sub
				End If
			ElseIf Inclinaison_projet > 60 Then
				Versant = 0
			End If

			If alfa > 0.33 Then
				MsgBox(TradText133 & ", " & TradText134, MsgBoxStyle.OkOnly, textVersion)
				chkMecanique03.CheckState = System.Windows.Forms.CheckState.Unchecked
				Exit Sub
			End If

			If lblMecanique05.Text = "" Or txtLocalisation01.Text = "" Then
				MsgBox(TradText135 & " " & TradText136, MsgBoxStyle.OkOnly, textVersion)
			Else
				Calc_Coefal(2)
				Dim iLigne As Integer
				' Setting RowCount to 3 makes sure rows 0 to 2 exist before row 1 is written, and
				' it trims any extra rows.
				T_grdMecanique00.RowCount = 3
				' iLigne is fixed at 1, so the cells written through it are the same row as the
				' ones written with the literal index.
				iLigne = 1
				Me.T_grdMecanique00.Rows(1).Cells(0).Value = getNum(Ce1)
				Me.T_grdMecanique00.Rows(1).Cells(1).Value = getNum(Ci1)
				Me.T_grdMecanique00.Rows(1).Cells(2).Value = getNum(C1)
				Me.T_grdMecanique00.Rows(1).Cells(3).Value = getNum(Ce2)
				Me.T_grdMecanique00.Rows(1).Cells(4).Value = getNum(Ci2)
				Me.T_grdMecanique00.Rows(1).Cells(5).Value = getNum(C2)
				Pressions = q10 * qH_sur_q10 * Km * Ks * Delta * Coefal(1)
				If Pressions < 0 Then Pressions = 0
				If Pressions > 1700 Then Pressions = 1700
				Me.T_grdMecanique00.Rows(iLigne).Cells(6).Value = Microsoft.VisualBasic.Compatibility.VB6.Format(Pressions, "# ##0")
				Dim PressSECU As Double = 1.8 * Pressions
				Me.T_grdMecanique00.Rows(iLigne).Cells(7).Value = Microsoft.VisualBasic.Compatibility.VB6.Format(PressSECU, "# ##0")
				Depressions = q10 * qH_sur_q10 * Km * Ks * Delta * Math.Abs(Coefal(2))
				If Depressions < 300 Then Depressions = 300
				If Depressions > 1700 Then Depressions = 1700
				Me.T_grdMecanique00.Rows(iLigne).Cells(8).Value = Microsoft.VisualBasic.Compatibility.VB6.Format(Depressions, "# ##0")
				Dim DepressSECU As Double = 1.8 * Depressions
				Me.T_grdMecanique00.Rows(iLigne).Cells(9).Value = Microsoft.VisualBasic.Compatibility.VB6.Format(DepressSECU, "# ##0")
			End If
		End If

	End Sub

	''' <summary>
	''' Same flow for row 2 and case 3.
	''' </summary>
	Public Sub chkMecanique04_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique04.CheckValueChanged
		Dim Delta, Km, q10, qH_sur_q10, Ks, Pressions, Depressions As Double
		Dim ivit As Short
		q10 = Calcul_q10
		qH_sur_q10 = Calcul_qH_Sur_q10
		Km = Calcul_Km
		Ks = Calcul_Ks
		Delta = Calcul_Delta
		Dim alfa As Double = 1 - Delta * Km
		Dim Pi As Double = 3.14159265358979

		Altitude_tot_projet = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text)) + Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
		If cboDisposition00.SelectedIndex = 0 Then
			Inclinaison_projet = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text))
		ElseIf cboDisposition00.SelectedIndex = 1 Then
			Inclinaison_projet = Math.Round(Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi, 1)
		End If


		If cboDisposition00.SelectedIndex = 0 Then
			inclin = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text))
		Else
			inclin = Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Pi
		End If

		If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			' RowCount is forced to 3 only in this clearing branch, so that Rows(2) exists before
			' its cells are blanked.
			T_grdMecanique00.RowCount = 3
			For ivit = 0 To 9
				Me.T_grdMecanique00.Rows(2).Cells(ivit).Value = ""
			Next ivit
		Else
			If Inclinaison_projet <= 60 Then
				If cboMecanique04.Text = "" Then
					MsgBox(TradText137, MsgBoxStyle.OkOnly, textVersion)
					chkMecanique04.CheckState = System.Windows.Forms.CheckState.Unchecked
					Exit Sub
				End If
			ElseIf Inclinaison_projet > 60 Then
				Versant = 0
			End If

			If alfa > 0.33 Then
				MsgBox(TradText133 & TradText134, MsgBoxStyle.OkOnly, textVersion)
				chkMecanique04.CheckState = System.Windows.Forms.CheckState.Unchecked
				Exit Sub
			End If

			If lblMecanique05.Text = "" Or txtLocalisation01.Text = "" Then
				MsgBox(TradText135 & " " & TradText136, MsgBoxStyle.OkOnly, textVersion)
			Else
				' Case 3 fills the shared coefficient fields that the cells and both products of
				' row 2 read next.
				Calc_Coefal(3)
				Me.T_grdMecanique00.Rows(2).Cells(0).Value = getNum(Ce1)
				Me.T_grdMecanique00.Rows(2).Cells(1).Value = getNum(Ci1)
				Me.T_grdMecanique00.Rows(2).Cells(2).Value = getNum(C1)
				Me.T_grdMecanique00.Rows(2).Cells(3).Value = getNum(Ce2)
				Me.T_grdMecanique00.Rows(2).Cells(4).Value = getNum(Ci2)
				Me.T_grdMecanique00.Rows(2).Cells(5).Value = getNum(C2)
				Pressions = q10 * qH_sur_q10 * Km * Ks * Delta * Coefal(1)
				If Pressions < 0 Then Pressions = 0
				If Pressions > 1700 Then Pressions = 1700
				Me.T_grdMecanique00.Rows(2).Cells(6).Value = Microsoft.VisualBasic.Compatibility.VB6.Format(Pressions, "# ##0")
				Dim PressSECU As Double = 1.8 * Pressions
				Me.T_grdMecanique00.Rows(2).Cells(7).Value = Microsoft.VisualBasic.Compatibility.VB6.Format(PressSECU, "# ##0")
				Depressions = q10 * qH_sur_q10 * Km * Ks * Delta * Math.Abs(Coefal(2))
				' The same floor of 300 and ceiling of 1700 apply here as in the other two rows,
				' so all three rows stay comparable.
				If Depressions < 300 Then Depressions = 300
				If Depressions > 1700 Then Depressions = 1700
				Me.T_grdMecanique00.Rows(2).Cells(8).Value = Microsoft.VisualBasic.Compatibility.VB6.Format(Depressions, "# ##0")
				Dim DepressSECU As Double = 1.8 * Depressions
				Me.T_grdMecanique00.Rows(2).Cells(9).Value = Microsoft.VisualBasic.Compatibility.VB6.Format(DepressSECU, "# ##0")
			End If
		End If
	End Sub
End Class
