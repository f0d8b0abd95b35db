Imports System.IO
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports DevComponents.Editors
Imports DevComponents.Editors.ComboItem
Imports System.Runtime.InteropServices
Imports System.Text
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmSaisieDuVitrageSpectral
	Inherits System.Windows.Forms.Form

	'- current file Glass *.vdd
	'-- current select line
	'-- Store current Glass ID select in Glass

	'********************************************************** Unité Vitrages *************************************************************************** 


	'********************************************************** Composition du vitrage  ***************************************************************************
	Private Sub txtSaisie_Vitrage10_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage10.KeyUp
		' Enter is ignored so that confirming does not run the check again.
		If eventArgs.KeyCode = System.Windows.Forms.Keys.Return Then Exit Sub

		txtSaisie_Vitrage10.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)

		'---- Placement en fin de Texte ----
		txtSaisie_Vitrage10.SelectionStart = Len(txtSaisie_Vitrage10.Text)

		'---- [ Rb2] ----
		If IsNumeric(Replace(txtSaisie_Vitrage10.Text, ".", ",")) = False Then
			' An empty field is allowed while typing. Only non-empty, non-numeric text is
			' rejected.
			If txtSaisie_Vitrage10.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
				Exit Sub
			End If
		End If

		'--   [ Tl100 ] ----
		txtSaisie_Vitrage11.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)))

		' Tl100 = 100 - Tl - Rb2. For example, 80 and 12 give 8. A negative result means Tl and
		' Rb2 together exceed 100.
		If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage11.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Tl" & " + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage10.Focus()
			Exit Sub
		End If

	End Sub

	'********************************************************** Composition du vitrage  ***************************************************************************

	'********************************************************** Boutons - Label - Combo - TextBox ***************************************************************************
	'---------------- [ Delete Vitrage Glass ]--------------------
	Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
		Dim lineArray(22) As Object

		' Check file Glass is exist in Base User
		If File.Exists(Filename) = False Then
			MsgBox(TradText348, MsgBoxStyle.OkOnly, textVersion)
			Exit Sub
		End If

		Dim tabData As New List(Of String)(File.ReadAllLines(Filename))

		Try
			If File.Exists(Filename) Then
				' selectNumLine is a line index in Filename, and field 20 of that line is the
				' glass ID whose spectral rows are removed.
				lineArray = Split(tabData(selectNumLine), vbTab)
				tabData.RemoveAt(selectNumLine)

				' The file is rewritten before the spectral rows are deleted. Any exception in
				' either step is swallowed by the empty Catch, and no message is shown.
				File.WriteAllLines(Filename, tabData.ToArray)

				'-- Remove ID in Table Spectral Energy
				Call Delete_Spectral_User_ID(CInt(lineArray(20)))

				'----------------------------------------------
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

				' Setting the row count to 0 empties the spectral table.
				dgvDesDataSpectral.RowCount = 0

				txtSaisie_Vitrage02.Text = ""
				txtSaisie_Vitrage05.Text = ""
				txtSaisie_Vitrage09.Text = ""
				txtSaisie_Vitrage11.Text = ""

				MsgBox(TradText435, MsgBoxStyle.OkOnly, textVersion)
			End If
		Catch ex As Exception

		End Try
	End Sub

	Private Sub mnuPasteGrid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPasteGrid.Click
		Dim dt As New ArrayList
		Dim data_vals As List(Of String)

		'Retrieve the data off the Clipboard
		dt = GetDataFromClipboard()

		'validate data on clipboard
		If Check_dgvDesDataSpectral_InputData(dt, rbnMicromet) Then
			Dim currentrowindex As Integer = 0
			Dim dr As DataGridViewRow

			'if there are selected rows in the grid. then get the first row index to insert the new data
			If dgvDesDataSpectral.SelectedRows.Count > 0 Then
				' The paste starts at the lowest selected row. The selected rows are removed, so
				' the pasted rows take their place.
				currentrowindex = dgvDesDataSpectral.CurrentRow.Index

				'loop thru the selected rows and set the currentrow to the selected row with the MIN index
				For Each dr In dgvDesDataSpectral.SelectedRows
					If currentrowindex > dr.Index Then
						currentrowindex = dr.Index
					End If
					'then remove the selected rows.
					dgvDesDataSpectral.Rows.Remove(dr)
				Next
			End If

			For rowcount As Integer = 0 To dt.Count - 1
				data_vals = dt(rowcount)

				' we only insert rows with four columns
				If data_vals.Count = 4 Then
					Dim tmparr(3) As String
					tmparr(0) = data_vals(0)
					tmparr(1) = data_vals(1)
					tmparr(2) = data_vals(2)
					tmparr(3) = data_vals(3)

					' The index is advanced after each insert so that the pasted rows keep their
					' clipboard order.
					dgvDesDataSpectral.Rows.Insert(currentrowindex, tmparr)
					currentrowindex = currentrowindex + 1
				End If
			Next

			'here we simply clear and release memory used by the arraylist for garbage collection
			dt.Clear()

		Else
			'notify the user the data is bad
			MessageBox.Show("Data on the Clipboard is not the same format as the Table", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If

	End Sub

	Private Sub mnuCopyGrid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCopyGrid.Click
		' First clear the Clipboard for new data
		Clipboard.Clear()

		Dim dt As New DataObject

		' This returns Nothing when no cells are selected. In that case the clipboard stays empty.
		dt = dgvDesDataSpectral.GetClipboardContent()

		If dt IsNot Nothing Then
			Clipboard.SetDataObject(dt)
		End If
	End Sub

	Private Sub mnuInsertGrid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertGrid.Click
		Dim dt As New ArrayList
		Dim data_vals As List(Of String)

		'Retrieve the data off the Clipboard
		dt = GetDataFromClipboard()
		'check that clipboard data is the same as the grid
		If Check_dgvDesDataSpectral_InputData(dt, rbnMicromet) Then
			Dim currentrowindex As Integer = 0
			Dim dr As DataGridViewRow

			'if there are selected rows in the grid. then get the row index after the last selected row to insert the new data
			If dgvDesDataSpectral.SelectedRows.Count > 0 Then
				' Insert adds rows after the highest selected row and removes nothing. With no
				' selection, rows go in at index 0.
				currentrowindex = dgvDesDataSpectral.CurrentRow.Index + 1

				'loop thru the selected rows and set the currentrow after the selected row with the MAX index
				For Each dr In dgvDesDataSpectral.SelectedRows
					If currentrowindex <= dr.Index Then
						currentrowindex = dr.Index + 1
					End If
				Next
			End If

			For rowcount As Integer = 0 To dt.Count - 1
				data_vals = dt(rowcount)

				'here we only insert rows w/ four columns
				If data_vals.Count = 4 Then

					Dim tmparr(3) As String
					tmparr(0) = data_vals(0)
					tmparr(1) = data_vals(1)
					tmparr(2) = data_vals(2)
					tmparr(3) = data_vals(3)

					dgvDesDataSpectral.Rows.Insert(currentrowindex, tmparr)
					currentrowindex = currentrowindex + 1
				End If
			Next

			'here we simply clear the arraylist object and release memory used
			dt.Clear()
		Else
			'there is nothing on the clipboard in the format of the grid
			'so we simply tell the use so via messagebox
			MessageBox.Show("Data on the Clipboard is not the same format as the Table", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If

	End Sub

	Private Sub dgvDesDataSpectral_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvDesDataSpectral.MouseClick
		If e.Button = Windows.Forms.MouseButtons.Right Then
			mnuCopyPaste.Show(Control.MousePosition)
		End If
	End Sub

	Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub

	Private Sub cboEpaisseur_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEpaisseur.KeyUp
		' An invalid thickness is cleared right away instead of being kept for correction.
		If IsNumeric(cboEpaisseur.Text) = False Then
			If cboEpaisseur.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
				cboEpaisseur.Text = ""
				Exit Sub
			End If
		End If


	End Sub


	'--------------- Lancement des calculs Energétiques et LumLine ---------------
	Private Sub cmdSaisieDuVitrage06_Click(ByVal sender As Object, ByVal eventArgs As EventArgs) Handles cmdSaisieDuVitrage06.Click
		Try
			'- exit function and Keep information to FileGLass.
			If Not checkInputData() Then
				' The message depends on whether the table has fewer than 10 rows.
				If dgvDesDataSpectral.RowCount < 10 Then
					MsgBox(TradText440)
				Else
					MsgBox(TradText428)
				End If
				Exit Sub
			End If

			'--- Minimum thickness between layers ------
			If Val(Récup_Enregistrement_Params.getNum(Trim(cboEpaisseur.Text))) = 0 Then
				MsgBox(TradText454)
				Exit Sub
			End If

			Dim ret As Integer

			If Check_Glass_Exist(PATHTEMP & "\" & "Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd") Then
				' Get Max ID in spectral_energy
				Dim generateID As Integer = getMaxID("spectral_energy")

				' User glass IDs start at 1000000. A maximum of 42 gives 1000000, and a maximum of
				' 1000005 gives 1000006.
				If generateID < 1000000 Then
					generateID = 1000000
				Else
					generateID = generateID + 1
				End If

				' Check_Glass_Exist has just set currentGlassID from field 20 of the matching
				' line. A new ID is used only when that field holds 0.
				If currentGlassID = 0 Then
					currentGlassID = generateID
				End If

				' Delete ID
				Delete_Spectral_User_ID(currentGlassID)

				' Save Data to table
				Insert_Spectral_Glass_User_Sql("spectral_energy", currentGlassID, dgvDesDataSpectral, rbnMicromet)

				' Update idglass to *.vdd file
				Update_Spectral_Glass_Text1(currentGlassID)

				' The spectral rows for currentGlassID were deleted before the insert, so saving
				' again replaces them instead of adding duplicates.
				MsgBox(TradText310)
			Else
				' The glass is not in the selected file yet, so the user is offered to save it
				' first with cmdSave.
				ret = MessageBox.Show(TradText463, textVersion, MessageBoxButtons.YesNo)

				If ret = Windows.Forms.DialogResult.Yes Then
					cmdSave.Focus()
					cmdSave_Click(sender, eventArgs)
				End If
			End If
			Exit Sub
		Catch ex As Exception
		End Try
	End Sub

	'- check if exist Glass Information and return idglass
	Private Function Check_Glass_Exist(ByVal vddFile As String) As Boolean

		' Check if File is exist.
		If GetFileExist(vddFile) = True Then
			' Check if data is exist in FileGlass
			Dim Fabricant, Designation, Epaisseur As String

			Fabricant = cboFabricant.Text
			Designation = cboDesignation.Text
			Epaisseur = cboEpaisseur.Text

			Try
				Dim fp As Single = FreeFile()
				FileOpen(fp, vddFile, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

				Do While Not EOF(fp)
					Dim LineArr(22) As Object
					Dim LigSplit As String

					LigSplit = LineInput(fp)
					LineArr = Split(LigSplit, Chr(9))

					' This forces exactly 21 elements (0 to 20), so indexes 18 and 20 can be read
					' on a short line. Fields past 20 are dropped, and missing ones are Nothing.
					ReDim Preserve LineArr(20)

					' A line is matched on manufacturer (field 18), designation (field 0) and
					' thickness (field 2). Only the form values are trimmed, not the file fields.
					' The first match wins.
					If Fabricant.Trim = LineArr(18) And Designation.Trim = LineArr(0) And Epaisseur.Trim = LineArr(2) Then
						currentGlassID = Integer.Parse(LineArr(20).Trim())
						FileClose(fp)
						Return True
					End If
				Loop
				FileClose(fp)
				Return False
			Catch ex As Exception
				Return False
			End Try
		Else
			Return False
		End If
	End Function

	Private Sub Update_Spectral_Glass_Text1(ByVal ID As Integer)

		' Get filepath from current project
		Dim filePath As String = PATHTEMP & "\" & "Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd"

		' When the composition equals TradText081, the Else branch writes the thickness as the
		' only layer.
		If Trim(txtComposition.Text) <> Trim(TradText081) Then

			Dim Index1(5) As Short

			Dim MaillonSplitText, MaillonSplit As Object
			MaillonSplitText = Split(txtComposition.Text, ".")
			MaillonSplit = Split(txtComposition.Text, ".")

			Dim i, j As Short
			' The layers keep the typed order, as in Add: "6.12.4" gives 6, 12, 4, 0, 0.

			For i = 0 To UBound(MaillonSplitText)
				If IsNumeric(MaillonSplit(i)) Then
					Index1(i) = MaillonSplit(i) '----- Multicouches -----
				Else
					Index1(0) = Val(Récup_Enregistrement_Params.getNum((cboEpaisseur.Text))) '----- Monocouche -----
					Index1(1) = 0
					Index1(2) = 0
					Index1(3) = 0
					Index1(4) = 0
				End If
			Next

			' Get information
			Dim Fabricant, Designation, Epaisseur As String

			Fabricant = cboFabricant.Text
			Designation = cboDesignation.Text
			Epaisseur = cboEpaisseur.Text

			' Read data
			Try
				Dim tabData As New List(Of String)(File.ReadAllLines(filePath, System.Text.Encoding.Default))
				Dim k As Integer

				For k = 0 To tabData.Count - 1
					Dim lineArray(22) As Object

					lineArray = Split(tabData(k), vbTab)

					If Fabricant.Trim = lineArray(18) And Designation.Trim = lineArray(0) And Epaisseur.Trim = lineArray(2) Then
						' Record layout: 0 designation, 1 range, 2 thickness, 3-7 layers, 8-15
						' light and energy values, 16-17 "0", 18 manufacturer, 19 "1", 20 ID.
						' Other readers use indexes 0, 2, 18 and 20, so the field order must stay
						' the same.
						tabData(k) = Trim(cboDesignation.Text) & vbTab _
								 & Trim(cboGamme.Text) & vbTab _
								 & Trim(cboEpaisseur.Text) & vbTab _
								 & Trim(Index1(0).ToString) & vbTab _
								 & Trim(Index1(1).ToString) & vbTab _
								 & Trim(Index1(2).ToString) & vbTab _
								 & Trim(Index1(3).ToString) & vbTab _
								 & Trim(Index1(4).ToString) & vbTab _
							   & Trim(txtSaisie_Vitrage07.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage08.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage10.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage00.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage01.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage03.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage04.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage06.Text) & vbTab & "0" & vbTab & "0" & vbTab _
							   & Trim(cboFabricant.Text) & vbTab & "1" & vbTab _
							   & CStr(ID)
						' Only the first matching line is replaced, and the whole file is
						' rewritten.
						File.WriteAllLines(filePath, tabData.ToArray, System.Text.Encoding.Default)
						Exit For
					End If
				Next
			Catch ex As Exception
			End Try
		Else
			Dim Fabricant, Designation, Epaisseur As String
			Fabricant = cboFabricant.Text
			Designation = cboDesignation.Text
			Epaisseur = cboEpaisseur.Text

			Try
				Dim tabData As New List(Of String)(File.ReadAllLines(filePath, System.Text.Encoding.Default))
				Dim i As Integer

				For i = 0 To tabData.Count - 1
					Dim lineArray(22) As Object

					lineArray = Split(tabData(i), vbTab)

					If Fabricant.Trim = lineArray(18) And Designation.Trim = lineArray(0) And Epaisseur.Trim = lineArray(2) Then
						tabData(i) = Trim(cboDesignation.Text) & vbTab _
								 & Trim(cboGamme.Text) & vbTab _
								 & Trim(cboEpaisseur.Text) & vbTab _
								 & Trim(cboEpaisseur.Text) & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab _
							   & Trim(txtSaisie_Vitrage07.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage08.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage10.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage00.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage01.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage03.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage04.Text) & vbTab _
							   & Trim(txtSaisie_Vitrage06.Text) & vbTab & "0" & vbTab & "0" & vbTab _
							   & Trim(cboFabricant.Text) & vbTab & "1" & vbTab _
							   & CStr(ID)
						File.WriteAllLines(filePath, tabData.ToArray, System.Text.Encoding.Default)
						Exit For
					End If
				Next
			Catch ex As Exception
			End Try
		End If

	End Sub


End Class
