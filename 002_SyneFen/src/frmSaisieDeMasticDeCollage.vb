' A dialog for entering a glazing sealant's admissible shear stress and elastic modulus. Each edit
' to either input recomputes the admissible angular deformation into txtMastic03 and stores all
' three values in module-level variables. The confirm button copies the reference, stress and
' deformation back to the main form. Leaving any box runs the shared input check unless the user
' is moving to the cancel button.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmSaisieDeMasticDeCollage
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdMastic00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMastic00.Click
		' Only txtMastic00, txtMastic01 and txtMastic03 go back to the main form; the modulus in
		' txtMastic02 is not copied.
		FrmPrincipale.cboDisposition05.Text = txtMastic00.Text
		FrmPrincipale.txtDisposition08.Text = txtMastic01.Text
		FrmPrincipale.txtDisposition10.Text = txtMastic03.Text
		Me.Close()
		
	End Sub
	
	
	Private Sub cmdMastic01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMastic01.Click
		Me.Close()
	End Sub
	
	Private Sub frmSaisieDeMasticDeCollage_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any error during translation loading is shown as number and description instead of
		' stopping the form.
		On Error GoTo LoadTranslation_err
		Dim frm As System.Windows.Forms.Form
		If Langage = "Français" Then
			
			frm = Me
			SyneFen.LoadTanslation(frm, culture)
			
		ElseIf Langage = "Anglais" Then 
			
			frm = Me
			SyneFen.LoadTanslation(frm, culture)
			
		ElseIf Langage = "Allemand" Then 
			
			frm = Me
			SyneFen.LoadTanslation(frm, culture)
			
		ElseIf Langage = "Espagnol" Then 
			
			frm = Me
			SyneFen.LoadTanslation(frm, culture)
			
		Else
			If Dir(My.Application.Info.DirectoryPath & Chr(92) & "DefaultTranslation.def", FileAttribute.Normal) <> "" Then
			End If
		End If
		
		Exit Sub
LoadTranslation_err: 
		MsgBox(Err.Number & " - " & Err.Description, MsgBoxStyle.OkOnly, textVersion)
		
	End Sub
	
	
	Private Sub txtMastic01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMastic01.TextChanged
		
		' An empty box only triggers a message and refocus, and the calculation below still runs.
		If txtMastic01.Text = "" Then
			MsgBox(TradText272, MsgBoxStyle.OkOnly, textVersion)
			txtMastic01.Focus()
		End If
		If txtMastic02.Text = "" Then
			MsgBox(TradText273, MsgBoxStyle.OkOnly, textVersion)
			txtMastic02.Focus()
		End If
		
		Contrainte_cisaillemt_admis = Val(getNum(txtMastic01.Text))
		Module_Elsatic_Mastic = Val(getNum(txtMastic02.Text))
		
		' A zero modulus skips the division, so txtMastic03 keeps its previous value.
		If Module_Elsatic_Mastic <> 0 Then
			' For example, a stress of 2 and a modulus of 60 give 2 * 3 / 60 = 0.1, shown as
			' "0.1".
			Deformation_ang_admis = Contrainte_cisaillemt_admis * 3 / Module_Elsatic_Mastic
			
			txtMastic03.Text = getNum(Format(Deformation_ang_admis, "### ##0.0"))
		End If
		
	End Sub
	
	Private Sub txtMastic02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMastic02.TextChanged
		
		' Unlike the txtMastic01 handler, an empty stress box here is refocused without a message.
		If txtMastic01.Text = "" Then
			txtMastic01.Focus()
		End If
		If txtMastic02.Text = "" Then
			MsgBox(TradText273, MsgBoxStyle.OkOnly, textVersion)
			txtMastic02.Focus()
		End If
		
		Contrainte_cisaillemt_admis = Val(getNum(txtMastic01.Text))
		Module_Elsatic_Mastic = Val(getNum(txtMastic02.Text))
		
		If Module_Elsatic_Mastic <> 0 Then
			Deformation_ang_admis = Contrainte_cisaillemt_admis * 3 / Module_Elsatic_Mastic
			txtMastic03.Text = getNum(VB6.Format(Deformation_ang_admis, "### ##0.0"))
		End If
		
	End Sub
	
	
	Private Sub txtMastic01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMastic01.Leave
		
		' When focus has gone to the cancel button, the form closes without validating the box
		' being left.
		If cmdMastic01.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtMastic01)
		End If
		
	End Sub
	
	Private Sub txtMastic02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMastic02.Leave
		
		If cmdMastic01.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtMastic02)
		End If
		
	End Sub
	
	Private Sub txtMastic03_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMastic03.Leave
		
		If cmdMastic01.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtMastic03)
		End If
		
	End Sub
End Class
