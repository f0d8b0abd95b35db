' Handles input checks and derived surfaces for the glazed-wall tab and the frame tab of the form.
' Every KeyDown handler stores the box's text in the shared Save_Local field, and the matching
' KeyUp handler restores that text when the keystroke leaves a non-numeric value. TextChanged
' handlers copy a value to the matching box on another tab and then call a Calculate_ helper, so
' one edit can set off a chain of further TextChanged events. Check_TabParoiVitree and
' Check_TabCadre run their checks in a fixed order and stop at the first failure, and the
' navigation buttons move to the next tab only when these checks return True.
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form


#Region "Check_TabParoiVitree"
    ''' <summary>
    ''' Parses the given box, then height, width and glazing, and the opaque area when its checkbox
    ''' is ticked. It writes the remaining area into the frame-surface box, which fires that box's
    ''' TextChanged handler. Example: height 1.2, width 1.0, glazing 0.9, no opaque part gives 1.2 -
    ''' 0.9, formatted as 0.3.
    ''' </summary>
    Private Function Check_SurfaceParoiVitrage_TextBoxValueEqualZero(ByRef textbox As System.Windows.Forms.TextBox) As Boolean
        Dim spv_hauteur As Double
        Dim spv_largeur As Double
        ' Holds the value of whichever box was passed in, which may be the glazing box or the
        ' opaque box, not only the frame box.
        Dim spv_menuiserie As Double = 0
        Dim spv_vitrage As Double = 0
        Dim spv_opaque As Double = 0
        Dim Continue_Verif1 As Boolean


        ' Only a failed parse of the passed box switches to this tab and focuses the box. The
        ' failures further down just return False.
        If Not ConvertToDouble(textbox, spv_menuiserie, Tab_ParoiVitree) Then

            TabControlXPP50.SelectedTab = Tab_ParoiVitree
            textbox.Focus()
            Check_SurfaceParoiVitrage_TextBoxValueEqualZero = False
        Else

            Try

                If Not ConvertToDouble(txt_ParoiVitree_Hauteur, spv_hauteur, Tab_ParoiVitree) Then Check_SurfaceParoiVitrage_TextBoxValueEqualZero = False : Exit Function
                If Not ConvertToDouble(txt_ParoiVitree_Largeur, spv_largeur, Tab_ParoiVitree) Then Check_SurfaceParoiVitrage_TextBoxValueEqualZero = False : Exit Function
                If Not ConvertToDouble(txt_ParoiVitree_SurfaceDeVitrage, spv_vitrage, Tab_ParoiVitree) Then Check_SurfaceParoiVitrage_TextBoxValueEqualZero = False : Exit Function

                ' When the opaque checkbox is cleared, any text left in the opaque box is ignored
                ' and counts as 0.
                If chk_ParoiVitree_AvecPartieOpaque.Checked Then
                    If Not ConvertToDouble(txt_ParoiVitree_SurfaceOpaque, spv_opaque, Tab_ParoiVitree) Then

                        Check_SurfaceParoiVitrage_TextBoxValueEqualZero = False : Exit Function
                    End If
                Else
                    spv_opaque = 0
                End If


                Continue_Verif1 = True

                ' Only the passed box is tested for a negative value. The other values enter the
                ' check only through the area balance: height × width must be at least glazing +
                ' opaque.
                If spv_menuiserie < 0 Then
                    MessageBox.Show(TradText_ValueCantBeSmallThanZero, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Continue_Verif1 = False

                ElseIf spv_hauteur * spv_largeur - (spv_vitrage + spv_opaque) < 0 Then
                    ' Raised when glazing plus opaque exceeds the bay area, for example 1.0 × 1.0
                    ' with 0.8 glazing and 0.3 opaque.
                    MessageBox.Show(TradText_LaSurfaceDeLaBaieNe, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Continue_Verif1 = False

                End If


                If Not Continue_Verif1 Then
                    TabControlXPP50.SelectedTab = Tab_ParoiVitree
                    textbox.Focus()
                    Check_SurfaceParoiVitrage_TextBoxValueEqualZero = False : Exit Function
                End If


                ' Safe to compute here because the check above guarantees the value is not
                ' negative.
                Dim value As Double = spv_hauteur * spv_largeur - (spv_vitrage + spv_opaque)
                ' String.Format rounds to at most two decimals. Loose typing then converts the
                ' string back to Double in the current culture, so a value such as
                ' 0.29999999999999993 becomes 0.3.
                value = String.Format("{0:0.##}", value)
                txt_ParoiVitree_SurfaceMenuiserie.Text = getNum(value)

                Check_SurfaceParoiVitrage_TextBoxValueEqualZero = True


            Catch ex As Exception
                ' Any exception raised inside the Try, whatever its cause, is reported as a
                ' number-format error.
                MessageBox.Show(TradText_NumberFormatIncorrect, "XP P50-777", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)

                textbox.Focus()
                TabControlXPP50.SelectedTab = Tab_ParoiVitree
                Check_SurfaceParoiVitrage_TextBoxValueEqualZero = False
                Exit Function
            End Try

        End If

    End Function

    Private Sub RadioButton_Inclinee_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn_ParoiVitree_Inclinee.CheckedChanged

        ' The checked state becomes the Enabled flag. The disabled box is tinted pale yellow, and
        ' the enabled box turns white and takes focus.
        txt_ParoiVitree_Inclinee.Enabled = rbn_ParoiVitree_Inclinee.CheckState

        If rbn_ParoiVitree_Inclinee.CheckState Then
            txt_ParoiVitree_Inclinee.BackColor = Color.White
            txt_ParoiVitree_Inclinee.Focus()
        Else
            txt_ParoiVitree_Inclinee.BackColor = Color.FromArgb(255, 255, 128)
        End If


    End Sub

    ''' <summary>
    ''' A width change triggers recalculation of the glazing surface.
    ''' </summary>
    Private Sub txt_ParoiVitree_Largeur_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles txt_ParoiVitree_Largeur.TextChanged

        Calculate_SurfaceDeVitrage()
    End Sub

    ''' <summary>
    ''' A height change triggers recalculation of the glazing surface.
    ''' </summary>
    Private Sub txt_ParoiVitree_Hauteur_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles txt_ParoiVitree_Hauteur.TextChanged

        Calculate_SurfaceDeVitrage()
    End Sub

    ''' <summary>
    ''' Before recalculating, copies the opaque area verbatim to the opaque-wall tab's box, so both
    ''' tabs show the same text.
    ''' </summary>
    Private Sub txt_ParoiVitree_SurfaceOpaque_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles txt_ParoiVitree_SurfaceOpaque.TextChanged

        '''paroiVitree
        txt_ParoiOpaque_SurfaceOpaque.Text = txt_ParoiVitree_SurfaceOpaque.Text
        Calculate_SurfaceDeVitrage()
    End Sub


    ''' <summary>
    ''' Runs before the key changes the text, so Save_Local holds the last accepted value for KeyUp
    ''' to restore.
    ''' </summary>
    Private Sub txt_ParoiVitree_Inclinee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ParoiVitree_Inclinee.KeyDown
        Save_Local = txt_ParoiVitree_Inclinee.Text
    End Sub

    ''' <summary>
    ''' An empty box is allowed. A single character must be a digit, so a lone "-" or "." is
    ''' reverted. Longer text goes through getNum and must pass IsNumeric after "." is replaced with
    ''' ",", or the saved text is restored.
    ''' </summary>
    Private Sub txt_ParoiVitree_Inclinee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ParoiVitree_Inclinee.KeyUp
        Select Case Len(txt_ParoiVitree_Inclinee.Text)
            Case 0

            Case 1
                If Not (txt_ParoiVitree_Inclinee.Text Like "[0-9]") Then
                    txt_ParoiVitree_Inclinee.Text = Save_Local
                End If
            Case Else

                txt_ParoiVitree_Inclinee.Text = Récup_Enregistrement_Params.getNum(txt_ParoiVitree_Inclinee.Text)


                ' Replacing "." with "," lets a dot-typed decimal pass IsNumeric when the culture
                ' uses a comma separator.
                If Not (IsNumeric(Replace(txt_ParoiVitree_Inclinee.Text, ".", ","))) Then
                    If txt_ParoiVitree_Inclinee.Text <> "" Then

                        MsgBox(TradText007, , TradText008)
                        txt_ParoiVitree_Inclinee.Text = Save_Local

                        Exit Sub
                    End If
                End If

        End Select

        ' The range check runs on every key release that passes the filter. Typing "95" keeps the
        ' text but shows the 0–90 error and refocuses the box.
        Dim inclinee As Double = 0

        If Not ConvertToDouble(sender, inclinee, Tab_ParoiVitree) Then

            TabControlXPP50.SelectedTab = Tab_ParoiVitree
            sender.Focus()
        ElseIf inclinee < 0 Or inclinee > 90 Then
            MessageBox.Show(TradText_InclinationBetween0And90, "XP P50-777", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_ParoiVitree
            sender.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Updates the shared surface resistances as the angle is typed. At 60 or more Rsi is 0.13;
    ''' below 60 it is 0.10. Rse is 0.04 in both cases. Unparsable text leaves the previous values
    ''' in place, and no range is checked here, so 120 also gives 0.13.
    ''' </summary>
    Private Sub txt_ParoiVitree_Inclinee_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ParoiVitree_Inclinee.TextChanged

        Dim inclinee As Double = 0

        If ConvertToDouble(sender, inclinee, Tab_ParoiVitree) Then

            If inclinee >= 60 Then
                Rsi = 0.13
                Rse = 0.04

            Else

                Rsi = 0.1
                Rse = 0.04

            End If
        End If

    End Sub

    ''' <summary>
    ''' Repeats the 0–90 check when the box loses focus. Tranlate_Ug is called only for a valid
    ''' angle and only once isLoadedXPP50 is set, so it does not run while the form is loading.
    ''' </summary>
    Private Sub txt_ParoiVitree_Inclinee_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ParoiVitree_Inclinee.Validated

        Dim inclinee As Double = 0

        If Not ConvertToDouble(sender, inclinee, Tab_ParoiVitree) Then

            TabControlXPP50.SelectedTab = Tab_ParoiVitree
            sender.Focus()
        ElseIf inclinee < 0 Or inclinee > 90 Then
            MessageBox.Show(TradText_InclinationBetween0And90, "XP P50-777", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_ParoiVitree
            sender.Focus()
        Else
            If isLoadedXPP50 Then
                Tranlate_Ug()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the label, unit and box of the opaque area together.
    ''' </summary>
    Private Sub Set_ParoiVitreeSurfaceOpaque_Visible(ByVal value As Boolean)

        lbl_ParoiVitree_SurfaceOpaque.Visible = value
        lbl_ParoiVitree_SurfaceOpaque_Unit.Visible = value
        txt_ParoiVitree_SurfaceOpaque.Visible = value
    End Sub

    ''' <summary>
    ''' Shows or hides the label, unit and box of the shutter-box area together.
    ''' </summary>
    Private Sub Set_ParoiVitreeSurfaceCoffre_Visible(ByVal value As Boolean)
        lbl_ParoiVitree_SurfaceCoffre.Visible = value
        lbl_ParoiVitree_SurfaceCoffre_Unit.Visible = value
        txt_ParoiVitree_SurfaceCoffre.Visible = value
    End Sub

    ''' <summary>
    ''' Moves to the glazing tab only after the whole glazed-wall tab has passed its checks.
    ''' </summary>
    Private Sub btn_ParoiVitree_DescriptionDuVitrage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ParoiVitree_DescriptionDuVitrage.Click

        If Check_TabParoiVitree() Then
            TabControlXPP50.SelectedTab = Tab_Vitrage
        End If

    End Sub

    ''' <summary>
    ''' The order matters. Height and width are checked first, then the glazing box through the
    ''' area-balance function, which also rewrites the frame surface. The frame surface is checked
    ''' only after that, so its check sees the recomputed value.
    ''' </summary>
    Public Function Check_TabParoiVitree() As Boolean


        If Not Check_SurfaceParoiVitrage_TextBoxValue_LessOrEqualThanZero(txt_ParoiVitree_Hauteur) Then
            Check_TabParoiVitree = False
            Exit Function
        ElseIf Not Check_SurfaceParoiVitrage_TextBoxValue_LessOrEqualThanZero(txt_ParoiVitree_Largeur) Then
            Check_TabParoiVitree = False
            Exit Function
        ElseIf Not Check_SurfaceParoiVitrage_TextBoxValue(txt_ParoiVitree_Hauteur) Then
            Check_TabParoiVitree = False
            Exit Function
        ElseIf Not Check_SurfaceParoiVitrage_TextBoxValue(txt_ParoiVitree_Largeur) Then
            Check_TabParoiVitree = False
            Exit Function

        ElseIf Not Check_SurfaceParoiVitrage_TextBoxValueEqualZero(txt_ParoiVitree_SurfaceDeVitrage) Then
            Check_TabParoiVitree = False
            Exit Function
        End If

        ' The opaque box is validated and rebalanced only when the opaque part is enabled,
        ' matching how the area balance ignores it otherwise.
        If chk_ParoiVitree_AvecPartieOpaque.Checked Then
            If Not Check_SurfaceParoiVitrage_TextBoxValueEqualZero(txt_ParoiVitree_SurfaceOpaque) Then
                Check_TabParoiVitree = False
                Exit Function
            End If
        End If

        ' The shutter-box area is checked whether or not the shutter-box checkbox is ticked.
        If Not Check_SurfaceParoiVitrage_TextBoxValue(txt_ParoiVitree_SurfaceMenuiserie) Then
            Check_TabParoiVitree = False
            Exit Function
        ElseIf Not Check_SurfaceParoiVitrage_TextBoxValue(txt_ParoiVitree_SurfaceCoffre) Then
            Check_TabParoiVitree = False
            Exit Function

        End If

        Check_TabParoiVitree = True

    End Function


    ''' <summary>
    ''' Copies the frame area to the frame tab's box, then recalculates the glazing surface.
    ''' </summary>
    Private Sub txt_ParoiVitree_SurfaceMenuiserie_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ParoiVitree_SurfaceMenuiserie.TextChanged
        txt_Cadre_SurfaceAfDuCadre.Text = txt_ParoiVitree_SurfaceMenuiserie.Text

        Calculate_SurfaceDeVitrage()
    End Sub

    ''' <summary>
    ''' Copies the glazing area to the glazing tab's box. The remaining area goes to the opaque part
    ''' when one exists, and otherwise to the frame.
    ''' </summary>
    Private Sub txt_ParoiVitree_SurfaceDeVitrage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ParoiVitree_SurfaceDeVitrage.TextChanged
        txt_Vitrage_SurfaceDeVitrage.Text = txt_ParoiVitree_SurfaceDeVitrage.Text
        If chk_ParoiVitree_AvecPartieOpaque.Checked Then
            Calculate_SurfaceOpaque()
        Else
            Calculate_SurfaceMenuiserie()
        End If


    End Sub

    Private Sub chk_ParoiVitree_AvecCoffreVoletRoulant_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_ParoiVitree_AvecCoffreVoletRoulant.CheckedChanged
        ' CheckState converts to Boolean, so Unchecked hides the shutter-box tab and any other
        ' state shows it. btn_Cadre_Suite_Click reads this visibility to choose the next tab.
        Tab_Coffre.Visible = chk_ParoiVitree_AvecCoffreVoletRoulant.CheckState
        Call Set_ParoiVitreeSurfaceCoffre_Visible(chk_ParoiVitree_AvecCoffreVoletRoulant.CheckState)
        Calculate_SurfaceMenuiserie()

        ' Comparing CheckState with False matches only Unchecked, because False converts to 0.
        If chk_ParoiVitree_AvecCoffreVoletRoulant.CheckState = False Then
            lbl_ParoiVitree_SurfaceCoffre.Visible = False
            txt_ParoiVitree_SurfaceCoffre.Visible = False
            lbl_ParoiVitree_SurfaceCoffre_Unit.Visible = False
        Else
            lbl_ParoiVitree_SurfaceCoffre.Visible = True
            txt_ParoiVitree_SurfaceCoffre.Visible = True
            lbl_ParoiVitree_SurfaceCoffre_Unit.Visible = True
        End If




    End Sub

    ''' <summary>
    ''' Copies the shutter-box area to the shutter-box tab's box.
    ''' </summary>
    Private Sub txt_ParoiVitree_SurfaceCoffre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ParoiVitree_SurfaceCoffre.TextChanged
        txt_Coffre_SurfaceAcDuCoffre.Text = txt_ParoiVitree_SurfaceCoffre.Text
    End Sub

#End Region

#Region "Check_TabCadre"

    ''' <summary>
    ''' The combo box is usable only while the flat-rate option is ticked. Ticking it (CheckState 1)
    ''' calls Select_Value_AbsorptionForfaitaire with the combo box and the known-absorption box.
    ''' </summary>
    Private Sub chk_Cadre_AbsorptionForfaitaire_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Cadre_AbsorptionForfaitaire.CheckedChanged
        cbo_Cadre_AbsorptionForfaitaire.Enabled = chk_Cadre_AbsorptionForfaitaire.CheckState
        If chk_Cadre_AbsorptionForfaitaire.CheckState = 1 Then
            Select_Value_AbsorptionForfaitaire(cbo_Cadre_AbsorptionForfaitaire, txt_Cadre_AbsorptionConnue)
        End If

    End Sub


    ''' <summary>
    ''' Works the same way as the inclination radio: white and focused when enabled, pale yellow
    ''' when disabled.
    ''' </summary>
    Private Sub chk_Cadre_AbsorptionConnue_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Cadre_AbsorptionConnue.CheckedChanged
        txt_Cadre_AbsorptionConnue.Enabled = chk_Cadre_AbsorptionConnue.CheckState
        If chk_Cadre_AbsorptionConnue.CheckState = 1 Then
            txt_Cadre_AbsorptionConnue.BackColor = Color.White
            txt_Cadre_AbsorptionConnue.Focus()

        Else
            txt_Cadre_AbsorptionConnue.BackColor = Color.FromArgb(255, 255, 128)
        End If

    End Sub

    Private Sub txt_Cadre_AbsorptionConnue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Cadre_AbsorptionConnue.KeyDown
        Save_Local = txt_Cadre_AbsorptionConnue.Text
    End Sub

    ''' <summary>
    ''' Applies the same keystroke filter as the inclination box but no range check. The 0–100 range
    ''' is enforced on Leave and in Check_TabCadre.
    ''' </summary>
    Private Sub txt_Cadre_AbsorptionConnue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Cadre_AbsorptionConnue.KeyUp
        Select Case Len(txt_Cadre_AbsorptionConnue.Text)
            Case 0

            Case 1

                If Not (txt_Cadre_AbsorptionConnue.Text Like "[0-9]") Then
                    txt_Cadre_AbsorptionConnue.Text = Save_Local
                End If

            Case Else

                txt_Cadre_AbsorptionConnue.Text = Récup_Enregistrement_Params.getNum(txt_Cadre_AbsorptionConnue.Text)

                If Not (IsNumeric(Replace(txt_Cadre_AbsorptionConnue.Text, ".", ","))) Then
                    If txt_Cadre_AbsorptionConnue.Text <> "" Then

                        MsgBox(TradText007, , TradText008)
                        txt_Cadre_AbsorptionConnue.Text = Save_Local

                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' A value that fails to parse is passed over silently here. Only a parsed value outside 0–100,
    ''' such as 120, shows an error and pulls focus back.
    ''' </summary>
    Private Sub txt_Cadre_AbsorptionConnue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Cadre_AbsorptionConnue.Leave

        Dim absorbance As Double

        If Not ConvertToDouble(txt_Cadre_AbsorptionConnue, absorbance, Tab_Cadre) Then

        ElseIf absorbance < 0 Or absorbance > 100 Then
            MessageBox.Show(TradText_AbsorptionEnergyMustBeBetween0And100, "XP P50-777", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_Cadre
            sender.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Checks the Uf and psi boxes first. It then requires the absorption value to parse and lie
    ''' within 0–100, selecting the frame tab and focusing the box when the range check fails.
    ''' </summary>
    Private Function Check_TabCadre() As Boolean

        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_Cadre_UfmoyenCadre, Tab_Cadre) Then Return False
        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_Cadre_Psi, Tab_Cadre) Then Return False

        Dim absorbance As Double

        If Not ConvertToDouble(txt_Cadre_AbsorptionConnue, absorbance, Tab_Cadre) Then
            Return False
        End If

        If absorbance < 0 Or absorbance > 100 Then
            MessageBox.Show(TradText_AbsorptionEnergyMustBeBetween0And100, "XP P50-777", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_Cadre
            txt_Cadre_AbsorptionConnue.Focus()
            Return False
        End If

        Check_TabCadre = True

    End Function

    ''' <summary>
    ''' After the frame tab passes its checks, goes to the first visible tab among opaque wall,
    ''' mobile protection and shutter box. When none of them is visible, it generates the PDF report
    ''' directly.
    ''' </summary>
    Private Sub btn_Cadre_Suite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cadre_Suite.Click


        If Check_TabCadre() Then
            If Tab_ParoiOpaque.Visible Then
                TabControlXPP50.SelectedTab = Tab_ParoiOpaque

            ElseIf Tab_ProtectionMobile.Visible Then
                TabControlXPP50.SelectedTab = Tab_ProtectionMobile
            ElseIf Tab_Coffre.Visible Then
                TabControlXPP50.SelectedTab = Tab_Coffre
            Else
                btn_Resultats_GenererLeRapportPDF_Click(btn_Resultats_GenererLeRapportPDF, e)

            End If

        End If

    End Sub

    Private Sub txt_Cadre_UfmoyenCadre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Cadre_UfmoyenCadre.KeyDown
        Save_Local = txt_Cadre_UfmoyenCadre.Text
    End Sub

    ''' <summary>
    ''' Uses the same digit and IsNumeric filter as the other numeric boxes, restoring Save_Local on
    ''' bad input.
    ''' </summary>
    Private Sub txt_Cadre_UfmoyenCadre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Cadre_UfmoyenCadre.KeyUp
        Select Case Len(txt_Cadre_UfmoyenCadre.Text)
            Case 0

            Case 1

                If Not (txt_Cadre_UfmoyenCadre.Text Like "[0-9]") Then
                    txt_Cadre_UfmoyenCadre.Text = Save_Local
                End If

            Case Else

                txt_Cadre_UfmoyenCadre.Text = Récup_Enregistrement_Params.getNum(txt_Cadre_UfmoyenCadre.Text)


                If Not (IsNumeric(Replace(txt_Cadre_UfmoyenCadre.Text, ".", ","))) Then
                    If txt_Cadre_UfmoyenCadre.Text <> "" Then

                        MsgBox(TradText007, , TradText008)
                        txt_Cadre_UfmoyenCadre.Text = Save_Local

                    End If

                End If
        End Select
    End Sub


    ''' <summary>
    ''' Runs the Uf check when focus leaves the box, so an invalid value is flagged before
    ''' Check_TabCadre runs.
    ''' </summary>
    Private Sub txt_Cadre_UfmoyenCadre_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Cadre_UfmoyenCadre.Leave

        If Not Check_TextBoxValue_LessThanOrEqualToZero(sender, Tab_Cadre) Then
            Exit Sub

        End If

    End Sub


#End Region

    ''' <summary>
    ''' Searches all nested controls for the name and uses the first match. Any exception is
    ''' swallowed, including the one from indexing an empty result, so a name with no match changes
    ''' nothing.
    ''' </summary>
    Private Sub SetControlVisible(ByVal ControlName As String, ByVal state As Boolean)

        Try
            Dim found As Control = Nothing
            Dim foundControls As Object = Me.Controls.Find(ControlName, True)
            found = foundControls(0)
            found.Visible = state
        Catch ex As Exception

        End Try


    End Sub


End Class
