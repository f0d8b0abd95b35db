Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

#Region "Windows Form Designer generated code "
#End Region

#Region "Mecanique"
    'traitement de la sollicitation de vent  (option bat <20m)
    Sub chkMecanique00_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique00.CheckValueChanged

        ' q10 : action de vent avec une periode de retour de 10ans
        Dim q10# = Neige_Et_Vent.Calcul_q10()
        'q10h : action de vent avec une periode de retour de 10ans corrigée par le rapport hauteur/profondeur minimale 
        Dim qH_Sur_q10# = Neige_Et_Vent.Calcul_qH_Sur_q10()

        'Km  : coef s'intéressant à  la probabilité d'occurence d'un vent de direction donnée
        Dim Km# = Neige_Et_Vent.Calcul_Km()

        'ks : coef de réduction de l'action du vent pour une zone dégagée
        Dim Ks# = Neige_Et_Vent.Calcul_Ks()

        'Delta  : coef réducteur de l'action du vent si vent perpendiculaire à  façade exposée au sous vent 
        Dim Delta# = Neige_Et_Vent.Calcul_Delta()

        'coef réducteur utiliser pour les eclairage (pour la pression normale)
        Dim E# = 1 - Delta# * Km#
        ' Any exception ends the handler without a message. Cells written before the failure keep
        ' their values.
        Try

            Dim PI# = 3.14159265358979

            ' The total altitude is the sum of the two location fields. Val yields 0 for text with
            ' no leading number, so an empty field counts as 0 m.
            Altitude_tot_projet = Val(getNum(txtLocalisation00.Text)) + Val(getNum(txtLocalisation01.Text))

            ' Index 0 means the slope is entered in degrees and index 1 in percent. Any other
            ' index leaves Inclinaison_projet unchanged, while inclin still takes the percent
            ' conversion.
            If cboDisposition00.SelectedIndex = 0 Then
                Inclinaison_projet = Val(getNum(txtDisposition11.Text))
            ElseIf cboDisposition00.SelectedIndex = 1 Then
                ' A percent slope is turned into degrees and rounded to one decimal. For example,
                ' 20 % gives atan(0.2) = 11.31°, stored as 11.3; 100 % gives 45°.
                Inclinaison_projet = Math.Round((Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / PI), 1)
            End If
            ' calcul de la pression normale
            If cboDisposition00.SelectedIndex = 0 Then
                ' inclin keeps the unrounded angle, whereas Inclinaison_projet is rounded.
                inclin = Val(getNum(txtDisposition11.Text))
            Else
                ' calcul de la normale pour une inclinaison en %
                inclin = Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / PI
            End If

            'l'utilisateur ne coche pas l'option
            If chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked Then

                ' Row 2 holds this option's coefficient, normal, extreme and accidental pressures
                ' in columns 0 to 3.
                For i = 0 To 3
                    T_grdMecanique01.Rows(2).Cells(i).Value = ""
                Next

                ' chkMecanique20 stays usable only while none of the seven load options is ticked
                ' and chkMecanique10 is off. Its handler is called right after it is unticked so
                ' its own clean-up runs.
                If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique07.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique00.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique08.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique18.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique19.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique09.CheckState = System.Windows.Forms.CheckState.Checked Then

                    chkMecanique20.Enabled = False
                    chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
                    chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                Else
                    chkMecanique20.Enabled = True
                    If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique20.Enabled = False
                    End If
                End If

                ' Once the above-2000 m case is active, an unticked option is locked so it cannot
                ' be ticked again.
                If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then

                    chkMecanique00.Enabled = False
                End If

                Exit Sub
            End If

            'option bat < 20m est selectionnée
            'le bat doit etre à  plus de 500m d'altitude
            If Altitude_tot_projet > 500 Then
                ' Base pressures are doubled for a site above 500 m.
                Dim Pn_2010_E As Double = Pn_normale * 2
                Dim Pe_2010_E As Double = Pn_extreme * 2
                Dim Pa_2010_E As Double = Pn_accidentelle * 2

                ' The extreme value is replaced by 1.5 times the doubled normal value. For
                ' example, Pn_normale 500 gives 1000 normal and 1500 extreme.
                Pe_2010_E = 1.5 * Pn_2010_E

                T_grdMecanique01.Rows(2).Cells(0).Value = 2.0
                T_grdMecanique01.Rows(2).Cells(1).Value = VB6.Format(Pn_2010_E, "# ##0")
                T_grdMecanique01.Rows(2).Cells(2).Value = VB6.Format(Pe_2010_E, "# ##0")
                T_grdMecanique01.Rows(2).Cells(3).Value = VB6.Format(Pa_2010_E, "# ##0")

            ElseIf Altitude_tot_projet <= 500 Then
                MsgBox(TradText139, MsgBoxStyle.OkOnly, (textVersion))
                chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked

                For i = 0 To 3
                    T_grdMecanique01.Rows(2).Cells(i).Value = ""
                Next
            End If

            ' While any load option is in force, chkMecanique20 is switched off. This also runs
            ' after the under-500 m warning.
            chkMecanique20.Enabled = False
            chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())

            ' Above 2000 m chkMecanique10 is forced on and its handler is run directly. That
            ' handler disables an option once it is unticked, and the label shows both
            ' special-case texts.
            If Altitude_tot_projet > 2000 Then chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked : chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs()) : lblMecanique38.Text = TradText095 & ", " & TradText096

        Catch ex As Exception
        End Try
	End Sub
#End Region


	''' <summary>
	''' Fills row 3 for horizontal or slightly inclined glazing, accepted only below 15°.
	''' </summary>
	Sub chkMecanique08_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique08.CheckValueChanged


        ' q10 : action de vent avec une periode de retour de 10ans
        Dim q10# = Neige_Et_Vent.Calcul_q10()
        'q10h : action de vent avec une periode de retour de 10ans corrigée par le rapport hauteur/profondeur minimale 
        Dim qH_Sur_q10# = Neige_Et_Vent.Calcul_qH_Sur_q10()

        'Km  : coef s'intéressant à  la probabilité d'occurence d'un vent de direction donnée
        Dim Km# = Neige_Et_Vent.Calcul_Km()

        'ks : coef de réduction de l'action du vent pour une zone dégagée
        Dim Ks# = Neige_Et_Vent.Calcul_Ks()

        'Delta  : coef réducteur de l'action du vent si vent perpendiculaire à  façade exposée au sous vent 
        Dim Delta# = Neige_Et_Vent.Calcul_Delta()

        'coef réducteur utiliser pour les eclairage (pour la pression normale)
        Dim E# = 1 - Delta# * Km#
        Dim Pn_2010_2_5 As Double
        Dim Pe_2010_2_5 As Double
        Dim Pa_2010_2_5 As Double
        Dim PI As Double
        Dim j As Short

        Try

            PI = 3.14159265358979

            Altitude_tot_projet = Val(getNum(txtLocalisation00.Text)) + Val(getNum(txtLocalisation01.Text))

            If cboDisposition00.SelectedIndex = 0 Then
                Inclinaison_projet = Val(getNum(txtDisposition11.Text))
            ElseIf cboDisposition00.SelectedIndex = 1 Then
                Inclinaison_projet = Math.Round((Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / PI), 1)
            End If
            ' calcul de la pression normale
            If cboDisposition00.SelectedIndex = 0 Then
                inclin = Val(getNum(txtDisposition11.Text))
            Else
                ' calcul de la normale pour une inclinaison en %
                inclin = (Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / PI)
            End If


            'si l'utilisateur ne coche pas l'option
            If chkMecanique08.CheckState = System.Windows.Forms.CheckState.Unchecked Then

                ' The table is brought back to seven rows when the option is cleared.
                T_grdMecanique01.RowCount = 7

                For j = 0 To 3
                    T_grdMecanique01.Rows(3).Cells(j).Value = ""
                Next
                ' The factor choice is shown only while this option is ticked.
                cboMecanique01.Visible = False

                If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique07.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique00.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique08.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique18.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique19.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique09.CheckState = System.Windows.Forms.CheckState.Checked Then

                    chkMecanique20.Enabled = False
                    chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
                    chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                Else
                    chkMecanique20.Enabled = True
                    If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique20.Enabled = False
                    End If
                End If

                If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then

                    chkMecanique08.Enabled = False
                End If
                Exit Sub
            End If

            'option inclinaison sur plan horizontal est selectionnée
            If Inclinaison_projet < 15 Then


                ' les vitrages sont en position horizontale ou inclinés (présence de neige possible selon la pente)
                cboMecanique01.Visible = True
                ' Resetting the choice to the first entry means each new tick starts from the 2.5
                ' factor; the 2.0 branch below applies only when the selection is still 1 after
                ' this assignment.
                cboMecanique01.SelectedIndex = 0

                ' dans le cas ou l'utilisateur redemande une vérification
                If cboMecanique01.SelectedIndex = 0 Then
                    Pn_2010_2_5 = Pn_normale * 2.5
                    Pe_2010_2_5 = Pn_extreme * 2.5
                    Pa_2010_2_5 = Pn_accidentelle * 2.5

                    T_grdMecanique01.Rows(3).Cells(0).Value = 2.5
                ElseIf cboMecanique01.SelectedIndex = 1 Then
                    Pn_2010_2_5 = Pn_normale * 2
                    Pe_2010_2_5 = Pn_extreme * 2
                    Pa_2010_2_5 = Pn_accidentelle * 2


                    T_grdMecanique01.Rows(3).Cells(0).Value = 2.0
                End If

                ' The extreme value follows the normal value. For example, Pn_normale 400 with
                ' factor 2.5 gives 1000 normal and 1500 extreme.
                Pe_2010_2_5 = 1.5 * Pn_2010_2_5


                T_grdMecanique01.Rows(3).Cells(1).Value = VB6.Format(Pn_2010_2_5, "# ##0")
                T_grdMecanique01.Rows(3).Cells(2).Value = VB6.Format(Pe_2010_2_5, "# ##0")
                T_grdMecanique01.Rows(3).Cells(3).Value = VB6.Format(Pa_2010_2_5, "# ##0")

            Else

                ' A tilt of 15° or more is refused: a warning is shown, the box is unticked and
                ' row 3 is cleared.
                MsgBox(TradText140, MsgBoxStyle.OkOnly, (textVersion))
                chkMecanique08.CheckState = System.Windows.Forms.CheckState.Unchecked
                For j = 0 To 3
                    T_grdMecanique01.Rows(3).Cells(j).Value = ""
                Next

            End If

            chkMecanique20.Enabled = False
            chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())

            ' Same special case above 2000 m as for the altitude option.
            If Altitude_tot_projet > 2000 Then chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked : chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs()) : lblMecanique38.Text = TradText095 & ", " & TradText096


        Catch ex As Exception

        End Try


	End Sub

	''' <summary>
	''' Fills row 4 with slope-dependent coefficients for slopes up to 50°.
	''' </summary>
	Sub chkMecanique18_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMecanique18.CheckValueChanged

        ' q10 : action de vent avec une periode de retour de 10ans
        Dim q10# = Neige_Et_Vent.Calcul_q10()
        'q10h : action de vent avec une periode de retour de 10ans corrigée par le rapport hauteur/profondeur minimale 
        Dim qH_Sur_q10# = Neige_Et_Vent.Calcul_qH_Sur_q10()

        'Km  : coef s'intéressant à  la probabilité d'occurence d'un vent de direction donnée
        Dim Km# = Neige_Et_Vent.Calcul_Km()

        'ks : coef de réduction de l'action du vent pour une zone dégagée
        Dim Ks# = Neige_Et_Vent.Calcul_Ks()

        'Delta  : coef réducteur de l'action du vent si vent perpendiculaire à  façade exposée au sous vent 
        Dim Delta# = Neige_Et_Vent.Calcul_Delta()

        'coef réducteur utiliser pour les eclairage (pour la pression normale)
        Dim E# = 1 - Delta# * Km#

        ' Pe_2010_3_0_2 holds the normal pressure and Pe_2010_3_0 the extreme one.
        Dim Pe_2010_3_0 As Double
        Dim Pe_2010_3_0_2 As Double
        Dim Pa_2010_3_0 As Double
        Dim cpn20Ce02, cpn20Ce03, PI As Double
        Dim k As Short

        Try

            PI = 3.14159265358979

            Altitude_tot_projet = Val(getNum(txtLocalisation00.Text)) + Val(getNum(txtLocalisation01.Text))

            If cboDisposition00.SelectedIndex = 0 Then
                Inclinaison_projet = Val(getNum(txtDisposition11.Text))
            ElseIf cboDisposition00.SelectedIndex = 1 Then
                Inclinaison_projet = Math.Round((Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / PI), 1)
            End If
            ' calcul de la pression normale
            If cboDisposition00.SelectedIndex = 0 Then
                inclin = Val(getNum(txtDisposition11.Text))
            Else
                ' calcul de la normale pour une inclinaison en %
                inclin = Math.Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / PI
            End If

            'si l'utilisateur ne coche pas l'option
            If chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked Then

                For k = 0 To 3
                    T_grdMecanique01.Rows(4).Cells(k).Value = ""
                Next
                If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique07.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique00.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique08.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique18.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique19.CheckState = System.Windows.Forms.CheckState.Checked _
                    Or chkMecanique09.CheckState = System.Windows.Forms.CheckState.Checked Then

                    chkMecanique20.Enabled = False
                    chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
                    chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                Else
                    chkMecanique20.Enabled = True
                    If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique20.Enabled = False
                    End If
                End If

                If chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked Then

                    chkMecanique18.Enabled = False
                End If
                Exit Sub
            End If

            If Inclinaison_projet <= 15 Then

                ' Up to 15°, all pressures keep their base values.
                cpn20Ce02 = 1 : cpn20Ce03 = 1
                Pe_2010_3_0_2 = Pn_normale * cpn20Ce02
                Pe_2010_3_0 = Pn_extreme * cpn20Ce02
                Pa_2010_3_0 = Pn_accidentelle * cpn20Ce03

            ElseIf Inclinaison_projet > 15 And Inclinaison_projet <= 25 Then

                ' Between 15° and 25°, the normal and extreme coefficient rises linearly from 1 to
                ' 2. For example, 20° gives 1 + 5/10 = 1.5.
                cpn20Ce02 = 1 + ((Inclinaison_projet - 15) / 10) : cpn20Ce03 = 1
                Pe_2010_3_0_2 = Pn_normale * cpn20Ce02
                Pe_2010_3_0 = Pn_extreme * cpn20Ce02
                Pa_2010_3_0 = Pn_accidentelle * cpn20Ce03

            ElseIf Inclinaison_projet > 25 And Inclinaison_projet <= 50 Then

                ' Between 25° and 50°, the normal and extreme coefficient stays at 2 while the
                ' accidental one rises. For example, 35° gives 1 + 10/50 = 1.2.
                cpn20Ce02 = 2 : cpn20Ce03 = 1 + ((Inclinaison_projet - 25) / 50)
                Pe_2010_3_0_2 = Pn_normale * cpn20Ce02
                Pe_2010_3_0 = Pn_extreme * cpn20Ce02
                Pa_2010_3_0 = Pn_accidentelle * cpn20Ce03

            ElseIf Inclinaison_projet > 50 Then

                ' Above 50°, a warning is shown, the box is unticked and row 4 is cleared.
                MsgBox(TradText141, MsgBoxStyle.OkOnly)
                chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked
                For k = 0 To 3
                    T_grdMecanique01.Rows(4).Cells(k).Value = ""
                Next
            End If

            ' This runs on every path, including slopes above 50°. Row 4 is written only under the
            ' 50° guard that follows, so a rejected slope leaves the row empty.
            Pe_2010_3_0 = 1.5 * Pe_2010_3_0_2


            If Inclinaison_projet <= 50 Then
                ' Column 0 shows the normal and extreme coefficient, not the accidental one.
                T_grdMecanique01.Rows(4).Cells(0).Value = VB6.Format(cpn20Ce02, "0.0")
                T_grdMecanique01.Rows(4).Cells(1).Value = VB6.Format(Pe_2010_3_0_2, "# ##0")
                T_grdMecanique01.Rows(4).Cells(2).Value = VB6.Format(Pe_2010_3_0, "# ##0")
                T_grdMecanique01.Rows(4).Cells(3).Value = VB6.Format(Pa_2010_3_0, "# ##0")
            End If

            chkMecanique20.Enabled = False
            chkMecanique20.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())

            ' Same special case above 2000 m as for the other options.
            If Altitude_tot_projet > 2000 Then chkMecanique10.CheckState = System.Windows.Forms.CheckState.Checked : chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs()) : lblMecanique38.Text = TradText095 & ", " & TradText096

        Catch ex As Exception
        End Try


	End Sub

End Class
