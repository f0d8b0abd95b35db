' Lets the user type one value and either copy it into the first cell of row 2 of
' FrmPrincipale.T_grdMecanique05 or discard it; both buttons close the form. On load,
' LoadTanslation translates the form when Langage names one of four languages. Leaving the text
' box runs checkInputTextbox unless the cancel button has focus.
Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar
Friend Class frmSaisie_Valeurs_generiq
	Inherits System.Windows.Forms.Form
	
	'--> Valider la saisie
	Private Sub cmdAnnuller_Saisie_Valeurs00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnnuller_Saisie_Valeurs00.Click
		' The only opener (cboMecanique03, index 2) waits for the coefficient in row 2 of T_grdMecanique05.
		FrmPrincipale.T_grdMecanique05.Rows(2).Cells(0).Value = txt_Saisie_Valeurs.Text
		Close()
	End Sub

    '--> Annuler la saisie
    Private Sub cmdAnnuller_Saisie_Valeurs01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnnuller_Saisie_Valeurs01.Click
        ' Nothing is written back, so the grid cell keeps its previous value.
        Close()
    End Sub
	
	Private Sub frmSaisie_Valeurs_generiq_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ControleErreur
        If Langage = "Français" Then  'Langue Française
            LoadTanslation(Me, culture)
            Exit Sub
        ElseIf Langage = "Anglais" Then  'Langue Anglaise
            LoadTanslation(Me, culture)
            Exit Sub
        ElseIf Langage = "Allemand" Then  'Langue Allemand
            LoadTanslation(Me, culture)
            Exit Sub
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        Else
            ' Any other Langage value loads no translation, so the form keeps its designer text.
            If Dir$(My.Application.Info.DirectoryPath & "\DefaultTranslation.def", FileAttribute.Normal) = "" Then
                Exit Sub
            End If
        End If
        Exit Sub
ControleErreur:
        ' Any error raised while translating is shown with its number and description, titled with
        ' textVersion, and the form still opens.
        MsgBox(Err.Number & " - " & Err.Description, , textVersion)

	End Sub
	
    Private Sub txt_Saisie_Valeurs_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Saisie_Valeurs.Leave
        ' When the cancel button already has focus as the text box is left, the form closes
        ' without running checkInputTextbox, so cancelling skips the input check.
        If Me.cmdAnnuller_Saisie_Valeurs01.Focused = True Then
            Me.Close()
        Else
            checkInputTextbox(txt_Saisie_Valeurs)
        End If

	End Sub
End Class
