' Checks what is typed on the opaque-wall tab and switches how its Up value is entered. KeyUp
' handlers filter the absorption and Up text boxes as the user types, putting back the text held
' in the shared Save_Local field when the entry is not numeric. Leave handlers then check value
' ranges, and Check_TabParoiOpaque repeats the tab's checks in one pass. The two checkboxes either
' lock the Up box and open frmPanComplexe_XPP50, or unlock it for typing.
Imports System.Math

Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

#Region "Controle Saisie"

#Region "Ecran Principal"

    'Paroi Opaque

    Private Sub txt_ParoiOpaque_AbsorptionOpaque_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ParoiOpaque_AbsorptionOpaque.KeyUp

        ' The text length picks the check: empty text is left as it is, a single character must be
        ' a digit, and longer text goes through getNum before being tested.
        Select Case Len(txt_ParoiOpaque_AbsorptionOpaque.Text)
            Case 0
                Exit Sub
            Case 1
                If txt_ParoiOpaque_AbsorptionOpaque.Text Like "[0-9]" Then
                Else
                    txt_ParoiOpaque_AbsorptionOpaque.Text = Save_Local
                End If
            Case Else

                txt_ParoiOpaque_AbsorptionOpaque.Text = Récup_Enregistrement_Params.getNum(txt_ParoiOpaque_AbsorptionOpaque.Text)

                ' Swapping "." for "," means an entry such as "0.5" is tested as "0,5". Text that
                ' getNum left empty is accepted.
                If (Not IsNumeric(Replace(txt_ParoiOpaque_AbsorptionOpaque.Text, ".", ","))) AndAlso txt_ParoiOpaque_AbsorptionOpaque.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    txt_ParoiOpaque_AbsorptionOpaque.Text = Save_Local
                End If

        End Select

    End Sub

    Private Sub txt_ParoiOpaque_AbsorptionOpaque_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ParoiOpaque_AbsorptionOpaque.Leave

        Dim VarValueDouble As Double

        ' If ConvertToDouble returns False, the handler stops and the range test is not run.
        If ConvertToDouble(sender, VarValueDouble, Me.Tab_ParoiOpaque) = False Then Exit Sub

        ' The bounds are inclusive, so 0 and 100 pass and 100.5 fails. On failure the tab is
        ' reselected and focus returns to the box, but the value is left in place.
        If VarValueDouble < 0 Or VarValueDouble > 100 Then
            MessageBox.Show(TradText_AbsorptionEnergyMustBeBetween0And100, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_ParoiOpaque
            sender.Focus()
        End If

    End Sub

    Private Sub txt_ParoiOpaque_SaisisUpUtile_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ParoiOpaque_SaisisUpUtile.KeyDown

        ' Saves the text before the key changes it, so KeyUp can restore it if the new text is
        ' rejected.
        Save_Local = txt_ParoiOpaque_SaisisUpUtile.Text

    End Sub

    Private Sub txt_ParoiOpaque_SaisisUpUtile_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ParoiOpaque_SaisisUpUtile.KeyUp

        Select Case Len(txt_ParoiOpaque_SaisisUpUtile.Text)
            Case 0
                Exit Sub
            Case 1
                If txt_ParoiOpaque_SaisisUpUtile.Text Like "[0-9]" Then
                Else
                    txt_ParoiOpaque_SaisisUpUtile.Text = Save_Local
                End If
            Case Else

                txt_ParoiOpaque_SaisisUpUtile.Text = Récup_Enregistrement_Params.getNum(txt_ParoiOpaque_SaisisUpUtile.Text)

                If (Not IsNumeric(Replace(txt_ParoiOpaque_SaisisUpUtile.Text, ".", ","))) AndAlso txt_ParoiOpaque_SaisisUpUtile.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    txt_ParoiOpaque_SaisisUpUtile.Text = Save_Local
                End If

        End Select

    End Sub

    Private Sub txt_ParoiOpaque_SaisisUpUtile_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ParoiOpaque_SaisisUpUtile.Leave

        If Check_TextBoxValue_LessThanOrEqualToZero(sender, Tab_ParoiOpaque) = False Then Exit Sub

    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first one that fails. Lp and Psi use the
    ''' LessThanZero helper, and the Up box uses LessThanOrEqualToZero. The absorption test repeats
    ''' the Leave handler's 0–100 rule but focuses that box by name.
    ''' </summary>
    Private Function Check_TabParoiOpaque() As Boolean

        If Check_TextBoxValue_LessThanZero(txt_ParoiOpaque_Lp, Me.Tab_ParoiOpaque) = False Then Return False
        If Check_TextBoxValue_LessThanZero(txt_ParoiOpaque_Psi, Me.Tab_ParoiOpaque) = False Then Return False
        If Check_TextBoxValue_LessThanOrEqualToZero(txt_ParoiOpaque_SaisisUpUtile, Me.Tab_ParoiOpaque) = False Then Return False

        Dim VarValueDouble As Double

        If ConvertToDouble(txt_ParoiOpaque_AbsorptionOpaque, VarValueDouble, Me.Tab_ParoiOpaque) = False Then Return False
        If VarValueDouble < 0 Or VarValueDouble > 100 Then
            MessageBox.Show(TradText_AbsorptionEnergyMustBeBetween0And100, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_ParoiOpaque
            txt_ParoiOpaque_AbsorptionOpaque.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Handles both CheckedChanged and Click, so a single click can run this body twice.
    ''' </summary>
    Private Sub chk_ParoiOpaque_UpCalculer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        chk_ParoiOpaque_UpCalculer.CheckedChanged, _
        chk_ParoiOpaque_UpCalculer.Click

        If chk_ParoiOpaque_UpCalculer.CheckState = CheckState.Checked Then
            txt_ParoiOpaque_SaisisUpUtile.Enabled = False
            ' Gives the locked box a pale yellow background (255, 255, 128), unlike the white used
            ' for typed entry.
            txt_ParoiOpaque_SaisisUpUtile.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
            frmPanComplexe_XPP50.Show()
            frmPanComplexe_XPP50.Activate()
        End If

    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked. Unchecking it changes nothing here.
    ''' </summary>
    Private Sub chk_ParoiOpaque_UpSaisir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ParoiOpaque_UpSaisir.CheckedChanged

        If chk_ParoiOpaque_UpSaisir.CheckState = CheckState.Checked Then
            txt_ParoiOpaque_SaisisUpUtile.Enabled = True
            txt_ParoiOpaque_SaisisUpUtile.BackColor = System.Drawing.Color.White
            txt_ParoiOpaque_SaisisUpUtile.Focus()
        End If

    End Sub

#End Region

#End Region

End Class
