' When txtEpaisseur02, 03 or 04 loses focus, the form closes if the cancel button has focus;
' otherwise that box goes to checkInputTextbox.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmPanComplexe
	Inherits System.Windows.Forms.Form

    Private Sub txtEpaisseur02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEpaisseur02.Leave
		'Si on appui sur quitter
        If cmdAnnuler.Focused = True Then
            ' Cancel is tested first so the form can close without the entry being checked.
            Me.Close()
        Else
            ' Passing the box itself lets one shared check serve every handler here.
            Call checkInputTextbox(txtEpaisseur02)
        End If
    End Sub
	
    Private Sub txtEpaisseur03_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEpaisseur03.Leave
		'Si on appui sur quitter
        If cmdAnnuler.Focused = True Then
            Me.Close()
		Else
            Call checkInputTextbox(txtEpaisseur03)
		End If
    End Sub
	
    Private Sub txtEpaisseur04_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEpaisseur04.Leave
		'Si on appui sur quitter
        If cmdAnnuler.Focused = True Then
            Me.Close()
		Else
            ' Same rule as the two boxes above.
            Call checkInputTextbox(txtEpaisseur04)
		End If
    End Sub
End Class
