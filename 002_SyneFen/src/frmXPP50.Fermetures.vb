' Fills the mobile protection resistance box from the chosen closure type and enables or disables
' the blade tint list from the store text. Calculate_DeltaR_Fermetures and the closure type change
' handler both use the same lookup.
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form


#Region "Calcul DeltaR_Fermeture"

    Private Sub Calculate_DeltaR_Fermetures()
        Select_Value_LaResistance_Fermetures(cboTypeFermetures, txt_ProtectionMobile_LaResistance)


    End Sub

    ''' <summary>
    ''' Indices 2 and 3 share 0.19, and 4 and 5 share 0.25. Any other index, including -1 when
    ''' nothing is chosen, leaves the text unchanged.
    ''' </summary>
    Private Sub Select_Value_LaResistance_Fermetures(ByRef cboBox As ComboBox, ByRef txtBox As TextBox)
        Select Case cboBox.SelectedIndex
            Case 0
                txtBox.Text = "0.08"
            Case 1
                txtBox.Text = "0.15"
            Case 2, 3
                txtBox.Text = "0.19"
            Case 4, 5
                txtBox.Text = "0.25"
        End Select

    End Sub
    Private Sub cboTypeFermetures_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypeFermetures.SelectedIndexChanged
        Select_Value_LaResistance_Fermetures(cboTypeFermetures, txt_ProtectionMobile_LaResistance)
    End Sub

#End Region

#Region "Teinte de la lame en cas de Fermetures"

    ''' <summary>
    ''' Acts only when the second store entry is chosen. The tint list is then enabled only while
    ''' txtStore04 is empty, and otherwise its state is kept.
    ''' </summary>
    Private Sub txtStore04_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStore04.TextChanged
        If cboStore02.SelectedIndex = 1 Then
            If txtStore04.Text = "" Then
                cbo_ProtectionMobile_TeinteDesLames.Enabled = True
            Else
                cbo_ProtectionMobile_TeinteDesLames.Enabled = False
            End If
        End If
    End Sub

#End Region

End Class
