' Event handlers for three check boxes in the mechanical section of the main form. Each one first
' rebuilds the project altitude and slope from the location and layout inputs. The first handler
' swaps the safety-coefficient grid for four free-entry text boxes. The other two write or clear
' one row of T_grdMecanique01 from the form-level loads Pn_normale, Pn_extreme and
' Pn_accidentelle. When checked, both turn off express mode (chkMecanique20) by unchecking it and
' calling its handler, and above 2000 m force chkMecanique10 on the same way. Altitude_tot_projet,
' Inclinaison_projet and inclin are form-level state that each handler overwrites on every change.
Imports VB = Microsoft.VisualBasic
Imports SyneFen.Neige_Et_Vent

Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Toggles between the coefficient grid and the four manual text boxes; the boxes are emptied
    ''' in both states, so each toggle discards whatever was typed in them.
    ''' </summary>
    Public Sub chkMecanique05_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique05.CheckValueChanged

        Dim Delta As Double 'Correction de l'inertie
        Dim Ks, km As Double
        Dim q10 As Double
        Dim ratio_etat As Double 'Ratio de vent suivant les etats
        Dim etat_hauteur, etat_large As Double
        Dim rad As Double

        q10 = Calcul_q10()
        ratio_etat = Calcul_qH_Sur_q10()
        km = Calcul_Km()
        Ks = Calcul_Ks()
        Delta = Calcul_Delta()
        etat_large = 1 - Delta * km

        rad = 3.14159265358979

        ' Total altitude is the sum of the two location fields, each passed through getNum and
        ' then Val, which yields 0 for text it cannot read as a number.
        Altitude_tot_projet = Val(getNum(txtLocalisation00.Text)) + Val(getNum(txtLocalisation01.Text))

        ' Index 0 means the slope is typed in degrees, index 1 in percent: 50 % gives Atan(0.5) =
        ' 0.4636 rad, times 180/rad = 26.565, rounded to 26.6°. With no selection (-1) neither
        ' branch runs and Inclinaison_projet keeps its previous value.
        If cboDisposition00.SelectedIndex = 0 Then
            Inclinaison_projet = Val(getNum(txtDisposition11.Text))
        ElseIf cboDisposition00.SelectedIndex = 1 Then
            Inclinaison_projet = Math.Round(Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / rad, 1)
        End If

        ' inclin gets the same conversion without rounding, and here any index other than 0,
        ' including no selection, is read as a percentage.
        If cboDisposition00.SelectedIndex = 0 Then
            inclin = Val(getNum(txtDisposition11.Text))
        Else
            'conversion en degree

            inclin = Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / rad
        End If

        ' Unchecked: the manual boxes are hidden and disabled, and the grid and the chkMecanique02
        ' to 04 options are handed back to the user.
        If chkMecanique05.CheckState = CheckState.Unchecked Then

            'désactive le coefficient de sécurité 3
            txtMecanique01.Text = ""
            txtMecanique01.Enabled = False
            txtMecanique01.Visible = False

            txtMecanique02.Text = ""
            txtMecanique02.Enabled = False
            txtMecanique02.Visible = False

            txtMecanique03.Text = ""
            txtMecanique03.Enabled = False
            txtMecanique03.Visible = False

            txtMecanique04.Text = ""
            txtMecanique04.Enabled = False
            txtMecanique04.Visible = False

            T_grdMecanique00.Enabled = True
            chkMecanique02.Enabled = True
            chkMecanique03.Enabled = True
            chkMecanique04.Enabled = True
            lblMecanique10.Enabled = True
            lblMecanique12.Enabled = True
            lblMecanique13.Enabled = True

        ElseIf chkMecanique05.CheckState = CheckState.Checked Then

            'active le coefficient de sécurité 3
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

            Dim k As Short
            Dim i As Short
            ' Every cell of the grid is blanked, so while this option is on the only coefficients
            ' left are those typed in the manual boxes.
            For i = 0 To T_grdMecanique00.RowCount - 1 'pour les lignes du grid
                For k = 0 To T_grdMecanique00.ColumnCount - 1 'pour les colonnes du grid
                    T_grdMecanique00.Rows(i).Cells(k).Value = "" 'Efface les coefficients de sécurité 2 A
                Next k
            Next i

            ' The loop with its index tests amounts to unchecking and disabling chkMecanique02, 03
            ' and 04 in turn.
            For i = 2 To 4
                If i = 2 Then
                    chkMecanique02.Enabled = False
                    chkMecanique02.CheckState = CheckState.Unchecked
                ElseIf i = 3 Then
                    chkMecanique03.Enabled = False
                    chkMecanique03.CheckState = CheckState.Unchecked
                ElseIf i = 4 Then
                    chkMecanique04.Enabled = False
                    chkMecanique04.CheckState = CheckState.Unchecked
                End If
            Next i

            lblMecanique10.Enabled = False
            lblMecanique11.Enabled = False
            lblMecanique12.Enabled = False
            lblMecanique13.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Adds or removes row 0 of T_grdMecanique01, the plain T coefficient with its three loads.
    ''' </summary>
    Public Sub chkMecanique06_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique06.CheckValueChanged

        Dim Delta As Double 'Correction de l'inertie
        Dim Ks, km As Double
        Dim q10 As Double
        Dim ratio_etat As Double 'Ratio de vent suivant les etats
        Dim etat_hauteur, etat_large As Double
        Dim rad As Double

        q10 = Calcul_q10()
        ratio_etat = Calcul_qH_Sur_q10()
        km = Calcul_Km()
        Ks = Calcul_Ks()
        Delta = Calcul_Delta()
        etat_large = 1 - Delta * km

        rad = 3.14159265358979

        ' Any exception raised in this block is caught and dropped without a message, leaving the
        ' grid as far as it had been filled.
        Try

            Altitude_tot_projet = Val(getNum(txtLocalisation00.Text)) + Val(getNum(txtLocalisation01.Text))

            If cboDisposition00.SelectedIndex = 0 Then
                Inclinaison_projet = Val(getNum(txtDisposition11.Text))
            ElseIf cboDisposition00.SelectedIndex = 1 Then
                Inclinaison_projet = Math.Round(Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / rad, 1)
            End If

            If cboDisposition00.SelectedIndex = 0 Then
                inclin = Val(getNum(txtDisposition11.Text))
            Else
                'conversion en degrés
                inclin = Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / rad
            End If

            Dim pond As Double
            Dim Pn_T_normale As Double
            Dim Pn_T_extreme As Double
            Dim Pn_T_accident As Double

            Dim i As Int16

            ' Unchecking blanks the four cells of row 0 and hides cboMecanique05, which is only
            ' shown while this option is on.
            If chkMecanique06.CheckState = CheckState.Unchecked Then
                For i = 0 To 3
                    T_grdMecanique01.Rows(0).Cells(i).Value = "" 'Efface le coefficient de sécurité le T
                Next i

                cboMecanique05.Visible = False

                ' chkMecanique06 cannot be checked in this branch, so the test depends on the six
                ' other options. If any is on, express mode stays off; otherwise it is offered
                ' again unless chkMecanique10 is checked.
                If chkMecanique06.CheckState = CheckState.Checked Or chkMecanique07.CheckState = CheckState.Checked Or chkMecanique00.CheckState = CheckState.Checked Or chkMecanique08.CheckState = CheckState.Checked Or chkMecanique18.CheckState = CheckState.Checked Or chkMecanique19.CheckState = CheckState.Checked Or chkMecanique09.CheckState = CheckState.Checked Then
                    chkMecanique20.Enabled = False
                    chkMecanique20.CheckState = CheckState.Unchecked
                    chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs()) 'Mode Express désactivé
                Else
                    chkMecanique20.Enabled = True
                    If chkMecanique10.CheckState = CheckState.Checked Then
                        chkMecanique20.Enabled = False
                    End If
                End If

                ' With chkMecanique10 checked the option is also disabled, so it cannot be checked
                ' again.
                If chkMecanique10.CheckState = CheckState.Checked Then
                    chkMecanique06.Enabled = False
                End If

                ' Leaving here skips the express-mode and altitude steps that belong to the
                ' checked branch.
                Exit Sub

            Else
                cboMecanique05.Visible = True
                ' The combo is reset to index 0 each time the option is checked, and the reduction
                ' test below needs that index.
                cboMecanique05.SelectedIndex = 0
                ' Above 25° the normal and extreme loads are scaled by 1.5 - 0.02 × slope. At 30°
                ' the factor is 0.9, so a Pn_normale of 1000 gives 900. At exactly 25° the Else
                ' branch copies the loads unchanged, and beyond 75° the factor turns negative.
                If Inclinaison_projet > 25 And cboMecanique05.SelectedIndex = 0 Then
                    Pn_T_normale = Pn_normale * (1.5 - 0.02 * Inclinaison_projet)
                    Pn_T_extreme = Pn_extreme * (1.5 - 0.02 * Inclinaison_projet)
                    Pn_T_accident = Pn_accidentelle
                Else
                    Pn_T_normale = Pn_normale
                    Pn_T_extreme = Pn_extreme
                    Pn_T_accident = Pn_accidentelle
                End If

                ' The extreme value set above is replaced by 1.5 times the normal value, so 900
                ' becomes 1350 in the example.
                Pn_T_extreme = 1.5 * Pn_T_normale

                ' Column 0 holds the coefficient as the text "1.0". The "# ##0" format rounds to
                ' whole units and puts a space before the last three digits, so 1350 shows as 1
                ' 350.
                T_grdMecanique01.Rows(0).Cells(0).Value = "1.0"
                T_grdMecanique01.Rows(0).Cells(1).Value = Format(Pn_T_normale, "# ##0")
                T_grdMecanique01.Rows(0).Cells(2).Value = Format(Pn_T_extreme, "# ##0")
                T_grdMecanique01.Rows(0).Cells(3).Value = Format(Pn_T_accident, "# ##0")


                ' Checking this option always turns express mode off, and that handler is called
                ' explicitly after its state is set.
                chkMecanique20.Enabled = False
                chkMecanique20.CheckState = CheckState.Unchecked
                chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs()) 'Mode Express désactivé

                ' Above 2000 m of total altitude, chkMecanique10 is forced on through its own
                ' handler, and lblMecanique38 shows two translated texts joined by a comma.
                If Altitude_tot_projet > 2000 Then
                    chkMecanique10.CheckState = CheckState.Checked
                    chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs()) '"Poids propres multipliés par 0,9" désactivé
                    lblMecanique38.Text = TradText095 & ", " & TradText096
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds or removes row 1 of T_grdMecanique01, the T coefficient with tigres, if the slope and
    ''' altitude allow it.
    ''' </summary>
    Public Sub chkMecanique07_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique07.CheckValueChanged

        Dim Delta As Double 'Correction de l'inertie
        Dim Ks, km As Double
        Dim q10 As Double
        Dim ratio_etat As Double 'Ratio de vent suivant les etats
        Dim etat_hauteur, etat_large As Double
        Dim rad As Double

        q10 = Calcul_q10()
        ratio_etat = Calcul_qH_Sur_q10()
        km = Calcul_Km()
        Ks = Calcul_Ks()
        Delta = Calcul_Delta()
        etat_large = 1 - Delta * km

        ' The grid is set to seven rows before anything else, so Rows(1) exists in both branches
        ' below.
        T_grdMecanique01.RowCount = 7

        Try
            rad = 3.14159265358979

            Altitude_tot_projet = Val(getNum(txtLocalisation00.Text)) + Val(getNum(txtLocalisation01.Text))

            If cboDisposition00.SelectedIndex = 0 Then
                Inclinaison_projet = Val(getNum(txtDisposition11.Text))
            ElseIf cboDisposition00.SelectedIndex = 1 Then
                Inclinaison_projet = Math.Round(Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / rad, 1)
            End If

            If cboDisposition00.SelectedIndex = 0 Then
                inclin = Val(getNum(txtDisposition11.Text))
            Else
                'conversion en degree
                inclin = Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / rad
            End If

            Dim Pn_tigre_normale As Double
            Dim Pn_tigre_extreme As Double
            Dim Pn_tigre_accident As Double

            Dim i As Short
            If chkMecanique07.CheckState = CheckState.Unchecked Then
                For i = 0 To 3
                    T_grdMecanique01.Rows(1).Cells(i).Value = "" 'Efface le coefficient de sécurité T avec tigres 
                Next i

                ' chkMecanique07 is off here, so this test depends on the other six options, with
                ' the same express-mode rule as the T row.
                If chkMecanique06.CheckState = CheckState.Checked Or chkMecanique07.CheckState = CheckState.Checked Or chkMecanique00.CheckState = CheckState.Checked Or chkMecanique08.CheckState = CheckState.Checked Or chkMecanique18.CheckState = CheckState.Checked Or chkMecanique19.CheckState = CheckState.Checked Or chkMecanique09.CheckState = CheckState.Checked Then
                    chkMecanique20.Enabled = False
                    chkMecanique20.CheckState = CheckState.Unchecked
                    chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs()) 'Mode Express désactivé
                Else
                    chkMecanique20.Enabled = True
                    If chkMecanique10.CheckState = CheckState.Checked Then
                        chkMecanique20.Enabled = False
                    End If
                End If

                If chkMecanique10.CheckState = CheckState.Checked Then
                    chkMecanique07.Enabled = False
                End If

                Exit Sub

            Else
                'Constitution des renforcements tigres
                If Inclinaison_projet >= 25 And Altitude_tot_projet < 500 Then
                    Pn_tigre_normale = Pn_normale * 2
                    Pn_tigre_extreme = Pn_extreme * 2
                    Pn_tigre_accident = Pn_accidentelle * 2
                    Pn_tigre_extreme = 1.5 * Pn_tigre_normale
                    T_grdMecanique01.RowCount = 7
                    T_grdMecanique01.Rows(1).Cells(0).Value = 2.0
                    T_grdMecanique01.Rows(1).Cells(1).Value = Format(Pn_tigre_normale, "# ##0")
                    T_grdMecanique01.Rows(1).Cells(2).Value = Format(Pn_tigre_extreme, "# ##0")
                    T_grdMecanique01.Rows(1).Cells(3).Value = Format(Pn_tigre_accident, "# ##0")
                ElseIf Inclinaison_projet < 25 Then
                    MsgBox(TradText138, MsgBoxStyle.OkOnly, textVersion)
                    chkMecanique07.CheckState = System.Windows.Forms.CheckState.Unchecked
                    For i = 0 To 3
                        T_grdMecanique01.Rows(1).Cells(i).Value = ""
                    Next i
                ElseIf Altitude_tot_projet >= 500 Then
                    MsgBox(TradText139, MsgBoxStyle.OkOnly, textVersion)
                    chkMecanique07.CheckState = System.Windows.Forms.CheckState.Unchecked
                    For i = 0 To 3
                        T_grdMecanique01.Rows(1).Cells(i).Value = ""
                    Next i
                End If

                ' Express mode is turned off and the altitude rule applied even after a refusal
                ' has unchecked the box.
                chkMecanique20.Enabled = False
                chkMecanique20.CheckState = CheckState.Unchecked
                chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs()) 'Mode Express désactivé
                If Altitude_tot_projet > 2000 Then
                    chkMecanique10.CheckState = CheckState.Checked
                    chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs()) '"Poids propres multipliés par 0,9" désactivé
                    lblMecanique38.Text = TradText095 & ", " & TradText096
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
