' Code for a glazing-entry form: it records a glass name and producer in a user SQLite database,
' deletes marked lines from a text file, and copies the entered energy and light values into one
' of four glazing slots on frmXPP50. The Leave handlers keep each percentage triple summing to
' 100. They fill in the third value as 100 minus the other two and warn when it goes negative.
' Values are read through getNum and Val, so blank or non-numeric text counts as zero.
Partial Friend Class frmSaisieDuVitrage_XPP50
	Inherits System.Windows.Forms.Form
	
	Private Sub InsertData_Sql()
		''************** PARTIE SQL ***************
		Dim cmd As System.Data.SQLite.SQLiteCommand
		Dim Con As System.Data.SQLite.SQLiteConnection
		Dim NameDB As String
		
		' Any failure in opening or inserting is shown to the user in a message, so it is not
		' taken as a saved row.
		Try
			Con = New System.Data.SQLite.SQLiteConnection
			
			' The user database lives at a fixed relative path under PATHTEMP, and the connection
			' string is built from it.
			NameDB = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
			
			Con.ConnectionString = "Data Source=" & NameDB & ";"
			Con.Open()
			
			cmd = Con.CreateCommand
			
			'**************** SQL Spectral ******************
			cmd.CommandText = "INSERT INTO glass(glass_name, producer) values(@glass_name, @producer)"
			cmd.Parameters.AddWithValue("@glass_name", cboDesignation.Text)
			cmd.Parameters.AddWithValue("@producer", cboFabricant.Text)
			cmd.ExecuteNonQuery()
			
			cmd.Dispose()
			
			Con.Close()
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.OkOnly, "XP P50-777")
		Finally
			If cmd IsNot Nothing Then cmd.Dispose()
			If Con IsNot Nothing Then Con.Dispose()
		End Try
	End Sub
	
	Private Sub cmdSaisieDuVitrage03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuVitrage03.Click
		Dim i As Integer
		Dim Cpt As Integer
		Dim tblLines As List(Of String)
		Dim IndexFilename As Integer
		
		' Any exception, such as a missing or locked file, is shown in a message.
		Try
			' The selected index is taken before any lines are removed, so the matching combo
			' entry can be dropped if the file ends up empty.
			IndexFilename = cboFilename.SelectedIndex
			
			tblLines = New List(Of String)(System.IO.File.ReadAllLines(Filename))
			
			If System.IO.File.Exists(Filename) = True Then
				' The loop walks downward from UBound - 1. RemoveAt only shifts lines after the
				' removed position, so positions recorded for earlier entries still point at the
				' right lines while they are lower than the ones already removed.
				For i = UBound(arrSelectNumLine) - 1 To 0 Step -1
					' An entry of -1 in arrSelectNumLine marks that line for removal, and
					' arrNumLine at the same index holds its position in the file.
					If arrSelectNumLine(i) = -1 Then
						Cpt = arrNumLine(i)
						tblLines.RemoveAt(Cpt) 'supprimer une ligne avec l'indice spécifié
						
						' The file is rewritten after each single removal, so the disk copy
						' matches tblLines at every step of the loop.
						System.IO.File.WriteAllLines(Filename, tblLines.ToArray)
						
						cboFabricant.Text = ""
						cboGamme.Text = ""
						
						cboDesignation.Text = ""
						cboEpaisseur.Text = ""
						
						txtComposition.Text = ""
						
						txtSaisie_Vitrage00.Text = ""
						txtSaisie_Vitrage01.Text = ""
						txtSaisie_Vitrage03.Text = ""
						
						txtSaisie_Vitrage04.Text = ""
						txtSaisie_Vitrage06.Text = ""
						txtSaisie_Vitrage07.Text = ""
						
						txtSaisie_Vitrage08.Text = ""
						txtSaisie_Vitrage10.Text = ""
						
						MsgBox((TradText435), MsgBoxStyle.OkOnly, "XP P50-777")
						' Once the last line is gone, the file itself is deleted and its name is
						' removed from cboFilename.
						If tblLines.Count = 0 Then
							System.IO.File.Delete(Filename)
							cboFilename.Items.RemoveAt(IndexFilename)
						End If
					End If
				Next 
			End If
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.OkOnly, "XP P50-777")
		End Try
	End Sub
	
	Private Sub cmdSaisieDuVitrage04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuVitrage04.Click
		' The target slot (0 to 3) comes from frmXPP50, so this form writes into whichever glazing
		' slot that form currently has selected.
		IndexFabriquant = frmXPP50.IndexFabricant_XPP50
		
		Dim arrString(5) As Short
		
		' Every listed field must be non-empty before anything is copied. Otherwise the user only
		' gets a message, and neither form changes.
		If cboFabricant.Text <> "" And cboGamme.Text <> "" And txtSaisie_Vitrage00.Text <> "" And txtSaisie_Vitrage01.Text <> "" And txtSaisie_Vitrage02.Text <> "" And txtSaisie_Vitrage03.Text <> "" And txtSaisie_Vitrage04.Text <> "" And txtSaisie_Vitrage05.Text <> "" And txtSaisie_Vitrage06.Text <> "" And txtSaisie_Vitrage07.Text <> "" And txtSaisie_Vitrage08.Text <> "" And txtSaisie_Vitrage09.Text <> "" And txtSaisie_Vitrage10.Text <> "" Then
			Select Case IndexFabriquant
				Case 0
					frmXPP50.lblTypeRech00.Text = "Util"
					frmXPP50.cboFabricant00.Text = cboFabricant.Text 'Fabricant à partir de la base de données
					frmXPP50.lblDesignation00.Text = cboDesignation.Text
					frmXPP50.lblEpaisseurDeVerre00.Text = cboEpaisseur.Text
					frmXPP50.txtComposition00.Text = txtComposition.Text
				Case 1
					frmXPP50.lblTypeRech01.Text = "Util"
					frmXPP50.cboFabricant01.Text = cboFabricant.Text 'Fabricant à partir de la base de données
					frmXPP50.lblDesignation01.Text = cboDesignation.Text
					frmXPP50.lblEpaisseurDeVerre01.Text = cboEpaisseur.Text
					frmXPP50.txtComposition01.Text = txtComposition.Text
				Case 2
					frmXPP50.lblTypeRech02.Text = "Util"
					frmXPP50.cboFabricant02.Text = cboFabricant.Text 'Fabricant à partir de la base de données
					frmXPP50.lblDesignation02.Text = cboDesignation.Text
					frmXPP50.lblEpaisseurDeVerre02.Text = cboEpaisseur.Text
					frmXPP50.txtComposition02.Text = txtComposition.Text
				Case 3
					frmXPP50.lblTypeRech03.Text = "Util"
					frmXPP50.cboFabricant03.Text = cboFabricant.Text 'Fabricant à partir de la base de données
					frmXPP50.lblDesignation03.Text = cboDesignation.Text
					frmXPP50.lblEpaisseurDeVerre03.Text = cboEpaisseur.Text
					frmXPP50.txtComposition03.Text = txtComposition.Text
			End Select
			
			' Slots map to grid rows in reverse order, (4 - index) - 1. For example, slot 0 writes
			' row 3 and slot 3 writes row 0. The energy grid takes fields 00 to 06 in cells 1 to
			' 7, and the light grid takes fields 07 to 11 in cells 0 to 4.
			frmXPP50.T_grdCarEne_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(1).Value = txtSaisie_Vitrage00.Text
			frmXPP50.T_grdCarEne_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(2).Value = txtSaisie_Vitrage01.Text
			frmXPP50.T_grdCarEne_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(3).Value = txtSaisie_Vitrage02.Text
			frmXPP50.T_grdCarEne_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(4).Value = txtSaisie_Vitrage03.Text
			frmXPP50.T_grdCarEne_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(5).Value = txtSaisie_Vitrage04.Text
			frmXPP50.T_grdCarEne_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(6).Value = txtSaisie_Vitrage05.Text
			frmXPP50.T_grdCarEne_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(7).Value = txtSaisie_Vitrage06.Text
			frmXPP50.T_grdCarLum_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(0).Value = txtSaisie_Vitrage07.Text
			frmXPP50.T_grdCarLum_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(1).Value = txtSaisie_Vitrage08.Text
			frmXPP50.T_grdCarLum_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(2).Value = txtSaisie_Vitrage09.Text
			frmXPP50.T_grdCarLum_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(3).Value = txtSaisie_Vitrage10.Text
			frmXPP50.T_grdCarLum_Vitrages.Rows((4 - IndexFabriquant) - 1).Cells(4).Value = txtSaisie_Vitrage11.Text
			
			'  *********************
			' Application du Ug
			'    - entre la paroi de verre extérieur et intermédiaire
			'    - entre la paroi de verre intérieur et intermédiaire
			frmXPP50.Tranlate_Ug()
			' Tranlate_Ug and the redraw are called only after both grid rows are filled. The form
			' and frmChooseVerre are then closed, and frmXPP50 is brought forward.
			FrmPrincipale.Draw_frmCompositionVitrage_Virtage()
			Me.Close()
			frmChooseVerre.Close()
			frmXPP50.Activate()
		Else
			MsgBox((TradText428), MsgBoxStyle.OkOnly, "XP P50-777")
		End If
	End Sub
	
	Private Sub txtSaisie_Vitrage00_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage00.Leave
		
		' Both absorptions are derived from Te. Field 02 is 100 - Te - Re1 and field 05 is 100 -
		' Te - Re2. For example, with Te = 40 and Re1 = 25, field 02 becomes 35.
		txtSaisie_Vitrage02.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage01.Text)))
		txtSaisie_Vitrage05.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage04.Text)))
		
		
		' A negative result means Te plus the reflection is over 100; for example, 70 + 40 gives
		' -10. Exit Sub means only the first broken triple is reported, and focus goes back to Te.
		If Val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then
			MsgBox((TradText276 & getCommon & "Te + Re1 + Ae1 = 100"), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage00.Focus()
			Exit Sub
		End If
		
		If Val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then
			MsgBox((TradText276 & getCommon & "Te + Re2 + Ae2 = 100"), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage00.Focus()
			Exit Sub
		End If
	End Sub
	
	Private Sub txtSaisie_Vitrage01_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage01.Leave
		
		' Leaving Re1 recomputes only the side-1 absorption, because Re2's triple does not depend
		' on this field.
		txtSaisie_Vitrage02.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage01.Text)))
		
		If Val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then
			MsgBox((TradText276 & getCommon & "Te + Re1 + Ae1 = 100"), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage01.Focus()
		End If
		
	End Sub
	
	Private Sub txtSaisie_Vitrage03_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage03.Leave
		Dim Ue As Double
		Ue = Val(getNum(txtSaisie_Vitrage03.Text))
		' Fields 03 and 06 are accepted only in the range 0 to 100 inclusive. When a value is
		' outside that range, focus returns to the field, but its text is kept.
		If Ue < 0 Or Ue > 100 Then
			MsgBox((TradText489), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage03.Focus()
		End If
	End Sub
	
	Private Sub txtSaisie_Vitrage04_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage04.Leave
		
		' Leaving Re2 recomputes only the side-2 absorption, as 100 - Te - Re2.
		txtSaisie_Vitrage05.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage04.Text)))
		
		If Val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then
			MsgBox((TradText276 & getCommon & "Te + Re2 + Ae2 = 100"), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage04.Focus()
		End If
		
	End Sub
	
	Private Sub txtSaisie_Vitrage06_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage06.Leave
		Dim Ue As Double
		Ue = Val(getNum(txtSaisie_Vitrage06.Text))
		If Ue < 0 Or Ue > 100 Then
			MsgBox((TradText489), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage06.Focus()
		End If
	End Sub
	
	Private Sub txtSaisie_Vitrage07_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage07.Leave
		' The light values follow the same rule as the energy values. Field 09 is 100 - Tl - Rl1
		' and field 11 is 100 - Tl - Rl2, both recomputed because Tl feeds each triple.
		txtSaisie_Vitrage09.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage08.Text)))
		txtSaisie_Vitrage11.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage10.Text)))
		' As with Te, only the first negative triple is reported before leaving, and focus returns
		' to Tl.
		If Val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then
			MsgBox((TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100"), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage07.Focus()
			Exit Sub
		End If
		
		If Val(getNum(txtSaisie_Vitrage11.Text)) < 0 Then
			MsgBox((TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100"), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage07.Focus()
			Exit Sub
		End If
	End Sub
	
	Private Sub txtSaisie_Vitrage08_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage08.Leave
		' Leaving Rl1 recomputes only field 09. For example, Tl = 80 and Rl1 = 12 gives 8.
		txtSaisie_Vitrage09.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage08.Text)))
		If Val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then
			MsgBox((TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100"), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage08.Focus()
		End If
	End Sub
	
	Private Sub txtSaisie_Vitrage10_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage10.Leave
		' Leaving Rl2 recomputes only field 11. If the result is below zero, focus returns to Rl2.
		txtSaisie_Vitrage11.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage10.Text)))
		If Val(getNum(txtSaisie_Vitrage11.Text)) < 0 Then
			MsgBox((TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100"), MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage10.Focus()
		End If
	End Sub
	
End Class
