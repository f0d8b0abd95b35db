' Event handlers for the frmXPP50 form that keep numeric entries in range and derive a
' permeability class. The three gap fields (top, lateral, bottom) are capped by the
' store-to-glazing distance, and every cap toggles one shared warning label, lblStore26, which
' shows TradText221. Several text boxes are passed through getNum on each change. Lp and
' LaResistance also pair KeyDown and KeyUp through the shared field Save_Local, so an invalid
' keystroke can be rolled back. Calculate_DeltaR sums the gaps plus a fraction read from
' txtStore05 and picks a class index from position-dependent thresholds; in this file it runs only
' from txtStore05's TextChanged.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmXPP50
	Inherits System.Windows.Forms.Form
#Region "Librairie de procédures globales"
	
    ''' <summary>
    ''' The key code makes a round trip through Asc and Chr and is written back unchanged, so only a
    ''' null character (code 0) is swallowed. Every other key passes through after the three gap
    ''' boxes are re-enabled.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Lateraux_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt_ProtectionMobile_Lateraux.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
			
        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True
			
			
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
		
    End Sub

    ''' <summary>
    ''' Same as the lateral handler: it re-enables all three gap boxes and suppresses only a null
    ''' character.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Bas_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txt_ProtectionMobile_Bas.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
		
    End Sub

    ''' <summary>
    ''' Clamps the gaps to the distance when the distance loses focus. Example: distance 5 with Haut
    ''' 8, Lateraux 3 and Bas 6 shows the warning and rewrites Haut and Bas to 5, while Lateraux
    ''' stays 3.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceStoreVitrage_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txt_ProtectionMobile_DistanceStoreVitrage.Validating
        Dim TradText221 As String = Declarations.TradText221
        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True
		
        ' The block runs only for a nonzero distance whose raw text passes IsNumeric. Unlike the
        ' per-gap handlers, which test > 0, a negative distance also gets through this test.
        If VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) <> 0 And IsNumeric(txt_ProtectionMobile_DistanceStoreVitrage.Text) Then
            ' The label is decided before any clamping. Testing after the gaps were rewritten
            ' would always find them within the distance and hide the warning.
            If VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < VB.Val(getNum(txt_ProtectionMobile_Haut.Text)) Or VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < VB.Val(getNum(txt_ProtectionMobile_Lateraux.Text)) Or VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < VB.Val(getNum(txt_ProtectionMobile_Bas.Text)) Then
                lblStore26.Visible = True
                lblStore26.Text = TradText221
            Else
                lblStore26.Visible = False
                lblStore26.Text = ""
            End If
			
            If VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < VB.Val(getNum(txt_ProtectionMobile_Haut.Text)) Then
                txt_ProtectionMobile_Haut.Text = CStr(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text))
            End If
			
            If VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < VB.Val(getNum(txt_ProtectionMobile_Lateraux.Text)) Then
                txt_ProtectionMobile_Lateraux.Text = CStr(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text))
            End If
			
            If VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < VB.Val(getNum(txt_ProtectionMobile_Bas.Text)) Then
                txt_ProtectionMobile_Bas.Text = CStr(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text))
            End If
        End If
		
    End Sub

    Private Sub txt_ProtectionMobile_Haut_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txt_ProtectionMobile_Haut.Validating
        Dim TradText221 As String = Declarations.TradText221
        ' A zero or blank distance cuts nothing. The shared label follows only this field's result,
        ' so passing here clears a warning raised by another gap.
        If VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) > 0 AndAlso VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < VB.Val(getNum(txt_ProtectionMobile_Haut.Text)) Then
            ' Example: distance 10 and Haut 12 rewrites Haut to "10" and shows the warning; Haut 9
            ' hides it.
            txt_ProtectionMobile_Haut.Text = CStr(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text))
            lblStore26.Visible = True
            lblStore26.Text = TradText221
        Else
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the top-gap handler for the lateral gap. It uses the same &gt; 0 guard and resets
    ''' the same shared label.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Lateraux_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txt_ProtectionMobile_Lateraux.Validating
        Dim TradText221 As String = Declarations.TradText221
        If VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) > 0 AndAlso VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < VB.Val(getNum(txt_ProtectionMobile_Lateraux.Text)) Then
            txt_ProtectionMobile_Lateraux.Text = CStr(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text))
            lblStore26.Visible = True
            lblStore26.Text = TradText221
        Else
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the top-gap handler for the bottom gap. The last gap validated decides whether
    ''' lblStore26 stays visible.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Bas_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txt_ProtectionMobile_Bas.Validating
        Dim TradText221 As String = Declarations.TradText221
        If VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) > 0 AndAlso VB.Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < VB.Val(getNum(txt_ProtectionMobile_Bas.Text)) Then
            txt_ProtectionMobile_Bas.Text = CStr(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text))
            lblStore26.Visible = True
            lblStore26.Text = TradText221
        Else
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Normalises the text in place through getNum. Assigning Text re-enters this handler whenever
    ''' the assignment changes the text.
    ''' </summary>
    Private Sub txt_Vitrage_CoefficientUgMoyen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Vitrage_CoefficientUgMoyen.TextChanged
			
        txt_Vitrage_CoefficientUgMoyen.Text = getNum(txt_Vitrage_CoefficientUgMoyen.Text)
    End Sub

    Private Sub txt_Cadre_UfmoyenCadre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Cadre_UfmoyenCadre.TextChanged
			
        txt_Cadre_UfmoyenCadre.Text = getNum(txt_Cadre_UfmoyenCadre.Text)
    End Sub

    Private Sub txt_Cadre_Psi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Cadre_Psi.TextChanged
			
        txt_Cadre_Psi.Text = getNum(txt_Cadre_Psi.Text)
    End Sub

    ''' <summary>
    ''' Snapshots the text before the keystroke lands, so KeyUp can restore it. Save_Local is shared
    ''' with LaResistance, and this only works because KeyDown for a box precedes its KeyUp.
    ''' </summary>
    Private Sub txt_ParoiOpaque_Lp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ParoiOpaque_Lp.KeyDown
        Save_Local = txt_ParoiOpaque_Lp.Text
    End Sub

    ''' <summary>
    ''' An empty box is accepted as is. A single character must be a digit, so typing "a" or "."
    ''' into an empty box restores the empty snapshot. Longer text goes through getNum and must pass
    ''' IsNumeric once "." is swapped for ",", or the user sees TradText007 and the snapshot
    ''' returns.
    ''' </summary>
    Private Sub txt_ParoiOpaque_Lp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ParoiOpaque_Lp.KeyUp
        Select Case VB.Len(txt_ParoiOpaque_Lp.Text)
            Case 0
            Case 1
                If Not txt_ParoiOpaque_Lp.Text Like "[0-9]" Then
                    txt_ParoiOpaque_Lp.Text = Save_Local
                End If
            Case Else
                txt_ParoiOpaque_Lp.Text = getNum(txt_ParoiOpaque_Lp.Text)
                ' The empty-text exception lets getNum reduce the entry to nothing without
                ' triggering the message box.
                If Not IsNumeric(Replace(txt_ParoiOpaque_Lp.Text, ".", ",")) AndAlso txt_ParoiOpaque_Lp.Text <> "" Then
                    MsgBox(TradText007, , TradText008)
                    txt_ParoiOpaque_Lp.Text = Save_Local
                End If
        End Select
    End Sub

    Private Sub txt_ParoiOpaque_Psi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ParoiOpaque_Psi.TextChanged
        txt_ParoiOpaque_Psi.Text = getNum(txt_ParoiOpaque_Psi.Text)
    End Sub

    Private Sub txt_ParoiOpaque_SaisisUpUtile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ParoiOpaque_SaisisUpUtile.TextChanged
        txt_ParoiOpaque_SaisisUpUtile.Text = getNum(txt_ParoiOpaque_SaisisUpUtile.Text)
    End Sub

    Private Sub txt_ParoiOpaque_AbsorptionOpaque_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ParoiOpaque_AbsorptionOpaque.TextChanged
        txt_ParoiOpaque_AbsorptionOpaque.Text = getNum(txt_ParoiOpaque_AbsorptionOpaque.Text)
    End Sub

    ''' <summary>
    ''' Same snapshot as for Lp, written into the same shared Save_Local.
    ''' </summary>
    Private Sub txt_ProtectionMobile_LaResistance_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_LaResistance.KeyDown
        Save_Local = txt_ProtectionMobile_LaResistance.Text
    End Sub

    ''' <summary>
    ''' Same length-based checks as for Lp. Because this box also has a TextChanged handler, each
    ''' keystroke is normalised by getNum there before these checks run.
    ''' </summary>
    Private Sub txt_ProtectionMobile_LaResistance_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_LaResistance.KeyUp
        Select Case VB.Len(txt_ProtectionMobile_LaResistance.Text)
            Case 0
            Case 1
                If Not txt_ProtectionMobile_LaResistance.Text Like "[0-9]" Then
                    txt_ProtectionMobile_LaResistance.Text = Save_Local
                End If
            Case Else
                txt_ProtectionMobile_LaResistance.Text = getNum(txt_ProtectionMobile_LaResistance.Text)
                If Not IsNumeric(Replace(txt_ProtectionMobile_LaResistance.Text, ".", ",")) AndAlso txt_ProtectionMobile_LaResistance.Text <> "" Then
                    MsgBox(TradText007, , TradText008)
                    txt_ProtectionMobile_LaResistance.Text = Save_Local
                End If
        End Select
    End Sub

    Private Sub txt_ProtectionMobile_LaResistance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ProtectionMobile_LaResistance.TextChanged
        txt_ProtectionMobile_LaResistance.Text = getNum(txt_ProtectionMobile_LaResistance.Text)
    End Sub

    Private Sub txt_Coffre_AbsorptionCoffre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Coffre_AbsorptionCoffre.TextChanged
        txt_Coffre_AbsorptionCoffre.Text = getNum(txt_Coffre_AbsorptionCoffre.Text)
    End Sub


    ''' <summary>
    ''' The range check and any feedback happen inside the helper. Its Boolean result only ends the
    ''' Sub, which ends at that point anyway.
    ''' </summary>
    Private Sub txt_ParoiOpaque_Lp_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ParoiOpaque_Lp.Leave
        If Not Check_TextBoxValue_LessThanZero(sender, Tab_ParoiOpaque) Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Uses the LessThanOrEqualToZero helper, not the LessThanZero one applied to Lp, against the
    ''' ProtectionMobile tab.
    ''' </summary>
    Private Sub txt_ProtectionMobile_LaResistance_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ProtectionMobile_LaResistance.Leave
        If Not Check_TextBoxValue_LessThanOrEqualToZero(sender, Tab_ProtectionMobile) Then
            Exit Sub
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Combines the three gaps with a fraction DeHC and maps the result onto cboClassePermeabilite
    ''' indexes 0, 1 or 2. The thresholds depend on the selected position.
    ''' </summary>
    Public Sub Calculate_DeltaR()
        Dim De, DeHC, DeltaR As Double

        ' When cboStore02 is at index 1, DeHC is fixed at 0.04 and txtStore05 is ignored.
        ' Otherwise txtStore05 is read as a percentage, so "3" gives 0.03.
        If cboStore02.SelectedIndex = 1 Then
            DeHC = 0.04
        Else
            DeHC = VB.Val(getNum(txtStore05.Text)) / 100
        End If

        De = VB.Val(getNum(txt_ProtectionMobile_Haut.Text)) + VB.Val(getNum(txt_ProtectionMobile_Bas.Text)) + VB.Val(getNum(txt_ProtectionMobile_Lateraux.Text))

        ' Example: gaps 10, 5 and 12 give De = 27; with DeHC 0.03, DeltaR = 27 + 0.3 = 27.3.
        DeltaR = De + 10 * DeHC

        ' Position index 0 uses cut points 8 and 35; any other position uses 20 and 80. The three
        ' ranges in each branch cover every value, so exactly one index is set. Example: 27.3
        ' gives index 1 under both, and 5.4 gives index 2.
        If cbo_ProtectionMobile_Possition.SelectedIndex = 0 Then

            If DeltaR >= 35 Then
                cboClassePermeabilite.SelectedIndex = 0
            ElseIf DeltaR >= 8 And DeltaR < 35 Then
                cboClassePermeabilite.SelectedIndex = 1
            ElseIf DeltaR < 8 Then
                cboClassePermeabilite.SelectedIndex = 2
            End If

        Else

            If DeltaR >= 80 Then
                cboClassePermeabilite.SelectedIndex = 0
            ElseIf DeltaR >= 20 And DeltaR < 80 Then
                cboClassePermeabilite.SelectedIndex = 1
            ElseIf DeltaR < 20 Then
                cboClassePermeabilite.SelectedIndex = 2
            End If

        End If

    End Sub


    ''' <summary>
    ''' Recomputes the class on every text change. When cboStore02 is at index 1, this input does
    ''' not affect the result.
    ''' </summary>
    Private Sub txtStore05_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore05.TextChanged

        Calculate_DeltaR()

    End Sub

    ''' <summary>
    ''' Any change to the glazing-count text clears all three flagGaz*_XPP50 flags together.
    ''' </summary>
    Private Sub cbo_Vitrage_NombreDeVerres_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Vitrage_NombreDeVerres.TextChanged
        flagGaz02_XPP50 = False
        flagGaz01_XPP50 = False
        flagGaz00_XPP50 = False
    End Sub

End Class
