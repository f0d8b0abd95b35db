' Edits a user database of tab-separated .vdd files in PATHTEMP's Base Utilisateur\Stores\Volet
' folder and hands one chosen record to frmXPP50. Choosing a file in cboFilename stores its path
' in file_Name and fills cboFabricant. Each later combo rescans the whole file, filtered by the
' choices above it, so selections must go file, fabricant, gamme, designation. Choosing a
' designation fills the text boxes and derives the third value of each triple as 100 minus the
' other two. The add and update buttons copy the boxes into the shared SV_ variables, then either
' append a record or rewrite the matching line, and each can hand over to the other depending on
' what Check_Volets_Exist finds.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Collections.Generic

Public Class frmSaisieDuStoreVolet_XPP50
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Written as column 17 of every saved record; nothing in this class assigns it a different
	''' value.
	''' </summary>
	Dim SV_hexColor As String = "#FFFFFF"
	''' <summary>
	''' Holds the text of the box being edited, captured on KeyDown so the matching KeyUp can
	''' restore it when the new text fails validation; one field can serve all eight editable boxes
	''' because each KeyUp follows its own box's KeyDown.
	''' </summary>
	Dim Save_Local As String
	''' <summary>
	''' Full path of the .vdd file chosen in cboFilename; the fabricant, gamme and designation
	''' handlers reopen this file and skip their scan while it is still empty.
	''' </summary>
	Dim file_Name As String
	''' <summary>
	''' File number from FreeFile, taken anew before each FileOpen and released by FileClose in the
	''' same handler.
	''' </summary>
	Dim NumFic_util As Short
	''' <summary>
	''' Indices 0 to 19 are filled in the Load handler; index 20 is never assigned.
	''' </summary>
	Dim array_ColorVene(20) As String
	''' <summary>
	''' Reports whether chaine is already an item of cbo by a linear scan comparing each item's
	''' text. An empty chaine counts as found, so callers that add only on False never add a blank
	''' entry. Example: with items "A" and "B", chaine "C" returns False and "" returns True.
	''' </summary>
	Private Function Trouver(ByRef cbo As System.Windows.Forms.ComboBox, ByVal chaine As String) As Boolean
		If chaine = "" Then
			Trouver = True
			Exit Function
		End If
		Dim i As Short
		For i = 0 To cbo.Items.Count - 1
			If cbo.Items(i).ToString = chaine Then
				Trouver = True
				Exit Function
			End If
		Next i
		Trouver = False
	End Function
	''' <summary>
	''' Rebuilds cboFabricant from the chosen file: each line is split on tabs and its column 0 is
	''' added once, but only when column 18 is "1" or "0".
	''' </summary>
	Private Sub cboFilename_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFilename.SelectedIndexChanged
		Dim zz As Object
		Dim mystring, str32 As String
		NumFic_util = FreeFile()
		cboFabricant.Items.Clear()
		' file_Name is kept so the three handlers below reopen the same file without rereading
		' cboFilename.
		file_Name = PATHTEMP & "\Base Utilisateur\Stores\Volet\" & cboFilename.Text & ".vdd"
		FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
		While Not EOF(NumFic_util)
			mystring = LineInput(NumFic_util)
			zz = Split(mystring, Chr(9))
			' Padding to indices 0 to 19 lets the fixed indices be read on short lines. On a line
			' with fewer than 19 fields, zz(18) is Nothing, fails the "1"/"0" test and the line is
			' skipped; fields past index 19 are dropped.
			ReDim Preserve zz(19)
			
			str32 = zz(18)
			If str32 = "1" Or str32 = "0" Then
				If Not Trouver(cboFabricant, zz(0)) Then
					cboFabricant.Items.Add(zz(0))
				End If
			End If
			
		End While
		FileClose(NumFic_util)
	End Sub
	''' <summary>
	''' Rebuilds cboGamme with the distinct column 1 values of lines whose column 0 equals the
	''' chosen fabricant exactly, without trimming, and whose column 18 is "1" or "0".
	''' </summary>
	Private Sub cboFabricant_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant.SelectedIndexChanged
		Dim zz As Object
		Dim mystring, str32 As String
		cboGamme.Items.Clear()
		' Clearing cboGamme before this check means a fabricant list with no selection leaves the
		' gamme list empty.
		If cboFabricant.SelectedItem Is Nothing Then Exit Sub
		If Not file_Name = "" Then
			NumFic_util = FreeFile()
			FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
			
			While Not EOF(NumFic_util)
				mystring = LineInput(NumFic_util)
				zz = Split(mystring, Chr(9))
				ReDim Preserve zz(19)
				If zz(0) = cboFabricant.SelectedItem.ToString Then
					str32 = zz(18)
					If str32 = "1" Or str32 = "0" Then
						If Not Trouver(cboGamme, zz(1)) Then
							cboGamme.Items.Add(zz(1))
						End If
					End If
				End If
			End While
			FileClose(NumFic_util)
		End If
	End Sub
	''' <summary>
	''' Same scan one level down: cboDesignation gets the distinct column 2 values of lines that
	''' match both the chosen fabricant and the chosen gamme. Any exception is swallowed by the
	''' empty Catch and leaves the list as far as it was filled.
	''' </summary>
	Private Sub cboGamme_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboGamme.SelectedIndexChanged
		Dim zz As Object
		Dim mystring, str32 As String
		cboDesignation.Items.Clear()
		If cboGamme.SelectedItem Is Nothing Then Exit Sub
		Try
			If Not file_Name = "" Then
				NumFic_util = FreeFile()
				FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
				
				While Not EOF(NumFic_util)
					mystring = LineInput(NumFic_util)
					zz = Split(mystring, Chr(9))
					ReDim Preserve zz(19)
					
					str32 = zz(18)
					If str32 = "0" Or str32 = "1" Then
						If zz(0) = cboFabricant.SelectedItem.ToString Then
							If zz(1) = cboGamme.SelectedItem.ToString Then
								If Not Trouver(cboDesignation, zz(2)) Then
									cboDesignation.Items.Add(zz(2))
								End If
							End If
						End If
					End If
				End While
				FileClose(NumFic_util)
			End If
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' Loads the first line matching fabricant, gamme and designation, with column 18 "0" or "1",
	''' into the text boxes. Columns 4 to 11 go to boxes 03, 04, 06, 07, 09, 10, 11 and 13 in that
	''' order. Boxes 05, 08, 12 and 14 are not stored in the file; each is derived so its triple
	''' sums to 100.
	''' </summary>
	Private Sub cboDesignation_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDesignation.SelectedIndexChanged
		Dim zz As Object
		Dim mystring, str32 As String
		If cboDesignation.SelectedItem Is Nothing Then Exit Sub
		Try
			If Not file_Name = "" Then
				NumFic_util = FreeFile()
				FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
				While Not EOF(NumFic_util)
					mystring = LineInput(NumFic_util)
					zz = Split(mystring, Chr(9))
					ReDim Preserve zz(19)
					
					str32 = zz(18)
					If str32 = "0" Or str32 = "1" Then
						If zz(0) = cboFabricant.SelectedItem.ToString Then
							If zz(1) = cboGamme.SelectedItem.ToString Then
								If zz(2) = cboDesignation.SelectedItem.ToString Then
									txtStore03.Text = zz(4).Trim
									txtStore04.Text = zz(5).Trim
									' Example: column 4 = 40 and column 5 = 35 give txtStore05 =
									' 100 - 40 - 35 = 25. The numeric result goes into Text
									' through the implicit conversion that Option Strict Off
									' allows.
									txtStore05.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
									txtStore06.Text = zz(6).Trim
									txtStore07.Text = zz(7).Trim
									' The second triple reuses txtStore03 with txtStore07, so box
									' 03 is a term of both sums, as in txtStore03_Leave.
									txtStore08.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
									txtStore09.Text = zz(8).Trim
									txtStore10.Text = zz(9).Trim
									txtStore11.Text = zz(10).Trim
									' The two sums below follow the same pattern, with txtStore10
									' as the shared first term: 12 = 100 - 10 - 11 and 14 = 100 -
									' 10 - 13.
									txtStore12.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
									txtStore13.Text = zz(11).Trim
									txtStore14.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))
									
									' The file is closed here because this early return skips the
									' FileClose after the loop.
									FileClose(NumFic_util)
									Exit Sub
									
								End If
							End If
						End If
					End If
				End While
				FileClose(NumFic_util)
			End If
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' Validates the form and hands the record to frmXPP50. Only the three combos and the eight
	''' typed boxes are required; the derived boxes 05, 08, 12 and 14 are not checked, because the
	''' designation and Leave handlers fill them.
	''' </summary>
	Private Sub cmdSaisieDuStore01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore01.Click
		If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" Or txtStore03.Text = "" _
		 Or txtStore04.Text = "" Or txtStore06.Text = "" Or txtStore07.Text = "" Or txtStore09.Text = "" _
		 Or txtStore10.Text = "" Or txtStore11.Text = "" Or txtStore13.Text = "" Then
			MsgBox(TradText428, MsgBoxStyle.OkOnly, "XP P50-777")
			Exit Sub
		End If
		
		' The SV_ variables are declared outside this class and are the same ones the save
		' routines write from; fields this form does not edit get fixed values.
		SV_fab = cboFabricant.Text
		SV_gamme = cboGamme.Text
		SV_designation = cboDesignation.Text
		SV_Ouv = 0
		SV_Teinte = "Blanc"
		SV_Poids = "0"
		SV_Epaisseur = "0"
		SV_RAF = "0"
		SV_Certif = "0"
		SV_TrE = Val(Récup_Enregistrement_Params.getNum(txtStore03.Text))
		SV_ReE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
		SV_AbE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore05.Text))
		SV_EmnE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore06.Text))
		SV_ReE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
		SV_AbE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore08.Text))
		SV_EmnE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore09.Text))
		SV_TrL = Val(Récup_Enregistrement_Params.getNum(txtStore10.Text))
		SV_ReL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
		SV_AbL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore12.Text))
		SV_ReL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))
		SV_AbL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore14.Text))
		frmXPP50.cboStore03.Text = SV_fab
		frmXPP50.txtStore10.Text = SV_gamme
		frmXPP50.txtStore04.Text = SV_designation
		frmXPP50.txtStore05.Text = SV_Ouv
		' Row 0 of T_grdCarEnerg_Store takes the seven values of boxes 03 to 09 in box order; row
		' 0 of T_grdCarLum_Store below takes the five values of boxes 10 to 14.
		frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = SV_TrE
		frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(1).Value = SV_ReE_1
		frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(2).Value = SV_AbE_1
		frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(3).Value = SV_EmnE_1
		frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(4).Value = SV_ReE_2
		frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(5).Value = SV_AbE_2
		frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = SV_EmnE_2
		
		frmXPP50.T_grdCarLum_Store.Rows(0).Cells(0).Value = SV_TrL
		frmXPP50.T_grdCarLum_Store.Rows(0).Cells(1).Value = SV_ReL_1
		frmXPP50.T_grdCarLum_Store.Rows(0).Cells(2).Value = SV_AbL_1
		frmXPP50.T_grdCarLum_Store.Rows(0).Cells(3).Value = SV_ReL_2
		frmXPP50.T_grdCarLum_Store.Rows(0).Cells(4).Value = SV_AbL_2
		' This form closes first, then frmChooseStore, so both dialogs are dismissed once the
		' values are transferred.
		Me.Close()
		frmChooseStore.Close()
	End Sub
	''' <summary>
	''' Closes without copying anything into the SV_ variables or frmXPP50.
	''' </summary>
	Private Sub cmdSaisieDuStore03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore03.Click
		Me.Close()
	End Sub
	''' <summary>
	''' Forwards to cmdSaisieDuStore03_Click, so it acts exactly like that button.
	''' </summary>
	Private Sub PctAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		cmdSaisieDuStore03_Click(cmdSaisieDuStore03, New System.EventArgs())
	End Sub
	''' <summary>
	''' Fills the colour table, lists the .vdd files, seeds the SV_ variables from the controls as
	''' they are at load, and finally translates the form's texts.
	''' </summary>
	Private Sub frmSaisieDuStoreVolet_XPP50_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim strFile As String
		array_ColorVene(0) = "#FFFFFF"
		array_ColorVene(1) = "#FAEBD7"
		array_ColorVene(2) = "#DDDDDA"
		array_ColorVene(3) = "#D3D3D3"
		array_ColorVene(4) = "#757D70"
		array_ColorVene(5) = "#666666"
		array_ColorVene(6) = "#464646"
		array_ColorVene(7) = "#000000"
		array_ColorVene(8) = "#FFFFCC"
		array_ColorVene(9) = "#FFFF00"
		array_ColorVene(10) = "#DCFF85"
		array_ColorVene(11) = "#F26C4F"
		array_ColorVene(12) = "#FF0000"
		array_ColorVene(13) = "#980000"
		array_ColorVene(14) = "#CCFFCC"
		array_ColorVene(15) = "#90EE90"
		array_ColorVene(16) = "#006400"
		array_ColorVene(17) = "#87CEFA"
		array_ColorVene(18) = "#0000FF"
		array_ColorVene(19) = "#00008B"
		' Dir with a pattern starts the listing and returns the first name; each Dir() without
		' arguments returns the next name, and an empty string ends the loop. Replace strips
		' ".vdd", so "Alu.vdd" is listed as "Alu", which cboFilename_SelectedIndexChanged turns
		' back into a full path.
		strFile = Dir(PATHTEMP & "\Base Utilisateur\Stores\Volet\*.vdd")
		strFile = Replace(strFile, ".vdd", "")
		cboFilename.Items.Clear()
		If strFile <> "" Then cboFilename.Items.Add((strFile))
		While strFile <> ""
			strFile = Dir()
			strFile = Replace(strFile, ".vdd", "")
			If strFile <> "" Then cboFilename.Items.Add(strFile)
		End While
		' Seeds the shared SV_ variables from the combos and boxes as they stand at load, before
		' the user has chosen anything.
		SV_fab = cboFabricant.Text
		SV_gamme = cboGamme.Text
		SV_Ouv = 0
		SV_Teinte = "Blanc"
		SV_Epaisseur = "0"
		SV_Poids = "0"
		SV_RAF = "0"
		SV_Certif = "0"
		SV_TrE = Val(Récup_Enregistrement_Params.getNum(txtStore03.Text))
		SV_ReE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
		SV_AbE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore05.Text))
		SV_EmnE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore06.Text))
		SV_ReE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
		SV_AbE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore08.Text))
		SV_EmnE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore09.Text))
		SV_TrL = Val(Récup_Enregistrement_Params.getNum(txtStore10.Text))
		SV_ReL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
		SV_AbL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore12.Text))
		SV_ReL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))
		SV_AbL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore14.Text))
		
		' This handler covers only LoadTanslation; an error there is shown as its number and
		' description, after the rest of loading has already run.
		On Error GoTo Traitement_err
		
		LoadTanslation(Me, culture)
		Exit Sub
Traitement_err: 
		MsgBox(Err.Number & " - " & Err.Description, MsgBoxStyle.OkOnly, "XP P50-777")
		Exit Sub
	End Sub
	''' <summary>
	''' Forwards to cmdSaisieDuStore01_Click, so it acts exactly like the validate button.
	''' </summary>
	Private Sub PctOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		cmdSaisieDuStore01_Click(cmdSaisieDuStore01, New System.EventArgs())
	End Sub
	''' <summary>
	''' Captures the text before the key takes effect, for the rollback in the matching KeyUp; the
	''' other KeyDown handlers do the same for their own boxes.
	''' </summary>
	Private Sub txtStore03_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore03.KeyDown
		Save_Local = txtStore03.Text
	End Sub
	Private Sub txtStore04_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore04.KeyDown
		Save_Local = txtStore04.Text
	End Sub
	Private Sub txtStore06_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore06.KeyDown
		Save_Local = txtStore06.Text
	End Sub
	Private Sub txtStore07_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore07.KeyDown
		Save_Local = txtStore07.Text
	End Sub
	Private Sub txtStore09_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore09.KeyDown
		Save_Local = txtStore09.Text
	End Sub
	Private Sub txtStore10_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore10.KeyDown
		Save_Local = txtStore10.Text
	End Sub
	Private Sub txtStore11_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore11.KeyDown
		Save_Local = txtStore11.Text
	End Sub
	Private Sub txtStore13_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore13.KeyDown
		Save_Local = txtStore13.Text
	End Sub
	''' <summary>
	''' Checks the box after every key release. A one-character text must be a single digit, or the
	''' saved text comes back with no message. Longer text is normalised by getNum, then tested with
	''' IsNumeric after "." is replaced by ","; on failure a message is shown and the saved text is
	''' restored. An empty box passes, so the user can clear it. Example: "4" stays, "x" is
	''' reverted.
	''' </summary>
	Private Sub txtStore03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore03.KeyUp
		If Len(txtStore03.Text) = 0 Then Exit Sub
		Select Case Len(txtStore03.Text)
			Case 1
				If Not txtStore03.Text Like "[0-9]" Then
					txtStore03.Text = Save_Local
					Exit Sub
				End If
			Case Else
				txtStore03.Text = Récup_Enregistrement_Params.getNum(txtStore03.Text)
				If Not IsNumeric(Replace(txtStore03.Text, ".", ",")) Then
					If txtStore03.Text <> "" Then
						MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
						txtStore03.Text = Save_Local
					End If
				End If
		End Select
	End Sub
	''' <summary>
	''' Same check as txtStore03_KeyUp, applied to txtStore04.
	''' </summary>
	Private Sub txtStore04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore04.KeyUp
		If Len(txtStore04.Text) = 0 Then Exit Sub
		Select Case Len(txtStore04.Text)
			Case 1
				If Not txtStore04.Text Like "[0-9]" Then
					txtStore04.Text = Save_Local
					Exit Sub
				End If
			Case Else
				txtStore04.Text = Récup_Enregistrement_Params.getNum(txtStore04.Text)
				If Not IsNumeric(Replace(txtStore04.Text, ".", ",")) Then
					If txtStore04.Text <> "" Then
						MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
						txtStore04.Text = Save_Local
					End If
				End If
		End Select
	End Sub
	''' <summary>
	''' Same check as txtStore03_KeyUp, applied to txtStore06.
	''' </summary>
	Private Sub txtStore06_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore06.KeyUp
		If Len(txtStore06.Text) = 0 Then Exit Sub
		Select Case Len(txtStore06.Text)
			Case 1
				If Not txtStore06.Text Like "[0-9]" Then
					txtStore06.Text = Save_Local
					Exit Sub
				End If
			Case Else
				txtStore06.Text = Récup_Enregistrement_Params.getNum(txtStore06.Text)
				If Not IsNumeric(Replace(txtStore06.Text, ".", ",")) Then
					If txtStore06.Text <> "" Then
						MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
						txtStore06.Text = Save_Local
					End If
				End If
		End Select
	End Sub
	Private Sub txtStore07_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore07.KeyUp
		If Len(txtStore07.Text) = 0 Then Exit Sub
		Select Case Len(txtStore07.Text)
			Case 1
				If Not txtStore07.Text Like "[0-9]" Then
					txtStore07.Text = Save_Local
					Exit Sub
				End If
			Case Else
				txtStore07.Text = Récup_Enregistrement_Params.getNum(txtStore07.Text)
				If Not IsNumeric(Replace(txtStore07.Text, ".", ",")) Then
					If txtStore07.Text <> "" Then
						MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
						txtStore07.Text = Save_Local
					End If
				End If
		End Select
	End Sub
	Private Sub txtStore09_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore09.KeyUp
		If Len(txtStore09.Text) = 0 Then Exit Sub
		Select Case Len(txtStore09.Text)
			Case 1
				If Not txtStore09.Text Like "[0-9]" Then
					txtStore09.Text = Save_Local
					Exit Sub
				End If
			Case Else
				txtStore09.Text = Récup_Enregistrement_Params.getNum(txtStore09.Text)
				If Not IsNumeric(Replace(txtStore09.Text, ".", ",")) Then
					If txtStore09.Text <> "" Then
						MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
						txtStore09.Text = Save_Local
					End If
				End If
		End Select
	End Sub
	''' <summary>
	''' Same check as txtStore03_KeyUp, applied to txtStore10.
	''' </summary>
	Private Sub txtStore10_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore10.KeyUp
		If Len(txtStore10.Text) = 0 Then Exit Sub
		Select Case Len(txtStore10.Text)
			Case 1
				If Not txtStore10.Text Like "[0-9]" Then
					txtStore10.Text = Save_Local
					Exit Sub
				End If
			Case Else
				txtStore10.Text = Récup_Enregistrement_Params.getNum(txtStore10.Text)
				If Not IsNumeric(Replace(txtStore10.Text, ".", ",")) Then
					If txtStore10.Text <> "" Then
						MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
						txtStore10.Text = Save_Local
					End If
				End If
		End Select
	End Sub
	Private Sub txtStore11_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore11.KeyUp
		If Len(txtStore11.Text) = 0 Then Exit Sub
		Select Case Len(txtStore11.Text)
			Case 1
				If Not txtStore11.Text Like "[0-9]" Then
					txtStore11.Text = Save_Local
					Exit Sub
				End If
			Case Else
				txtStore11.Text = Récup_Enregistrement_Params.getNum(txtStore11.Text)
				If Not IsNumeric(Replace(txtStore11.Text, ".", ",")) Then
					If txtStore11.Text <> "" Then
						MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
						txtStore11.Text = Save_Local
					End If
				End If
		End Select
	End Sub
	Private Sub txtStore13_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore13.KeyUp
		If Len(txtStore13.Text) = 0 Then Exit Sub
		Select Case Len(txtStore13.Text)
			Case 1
				If Not txtStore13.Text Like "[0-9]" Then
					txtStore13.Text = Save_Local
					Exit Sub
				End If
			Case Else
				txtStore13.Text = Récup_Enregistrement_Params.getNum(txtStore13.Text)
				If Not IsNumeric(Replace(txtStore13.Text, ".", ",")) Then
					If txtStore13.Text <> "" Then
						MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
						txtStore13.Text = Save_Local
					End If
				End If
		End Select
	End Sub
	''' <summary>
	''' Leaving box 03 recomputes boxes 05 and 08, since box 03 is a term of both triples. If either
	''' result is negative, a message is shown and focus goes back to box 03; the negative value
	''' stays in the derived box. Example: 60 in box 03 and 50 in box 04 give 05 = -10 and the Te +
	''' Re1 + Ae1 = 100 message.
	''' </summary>
	Private Sub txtStore03_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore03.Leave
		txtStore05.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore04.Text)))
		txtStore08.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore07.Text)))
		If Val(Récup_Enregistrement_Params.getNum(txtStore05.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore03.Focus()
			Exit Sub
		End If
		If Val(Récup_Enregistrement_Params.getNum(txtStore08.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore03.Focus()
			Exit Sub
		End If
	End Sub
	''' <summary>
	''' Only the first triple uses box 04, so only box 05 is recomputed and checked.
	''' </summary>
	Private Sub txtStore04_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore04.Leave
		txtStore05.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore04.Text)))
		If Val(Récup_Enregistrement_Params.getNum(txtStore05.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore04.Focus()
			Exit Sub
		End If
	End Sub
	''' <summary>
	''' Only the second triple uses box 07, so only box 08 is recomputed and checked.
	''' </summary>
	Private Sub txtStore07_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore07.Leave
		txtStore08.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore07.Text)))
		If Val(Récup_Enregistrement_Params.getNum(txtStore08.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore07.Focus()
			Exit Sub
		End If
	End Sub
	''' <summary>
	''' Same as txtStore03_Leave for the other pair of triples: box 10 feeds both 12 and 14, so both
	''' are recomputed and each is checked for a negative result.
	''' </summary>
	Private Sub txtStore10_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore10.Leave
		txtStore12.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore11.Text)))
		txtStore14.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore13.Text)))
		If Val(Récup_Enregistrement_Params.getNum(txtStore12.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore10.Focus()
			Exit Sub
		End If
		If Val(Récup_Enregistrement_Params.getNum(txtStore14.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore10.Focus()
			Exit Sub
		End If
	End Sub
	''' <summary>
	''' Only box 12 depends on box 11, so only that sum is recomputed and checked.
	''' </summary>
	Private Sub txtStore11_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore11.Leave
		txtStore12.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore11.Text)))
		If Val(Récup_Enregistrement_Params.getNum(txtStore12.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore11.Focus()
			Exit Sub
		End If
	End Sub
	''' <summary>
	''' Only box 14 depends on box 13, so only that sum is recomputed and checked.
	''' </summary>
	Private Sub txtStore13_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore13.Leave
		txtStore14.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore13.Text)))
		If Val(Récup_Enregistrement_Params.getNum(txtStore14.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore13.Focus()
			Exit Sub
		End If
	End Sub
	''' <summary>
	''' Appends the current SV_ values as one tab-separated line to the file named in cboFilename,
	''' creating the folder and an empty file first if they are missing. It does no duplicate check
	''' itself; cmdSaisieDuStore00_Click calls it only after Check_Volets_Exist returns False.
	''' </summary>
	Public Sub EnregisterBaseUtil()
		Dim file As String
		Dim repertoire As String
		' This local NumFic_util hides the form field of the same name within this method.
		Dim NumFic_util As Short
		repertoire = PATHTEMP & "\Base Utilisateur\Stores\Volet"
		If Not System.IO.Directory.Exists(repertoire) Then
			System.IO.Directory.CreateDirectory(repertoire)
		End If
		file = PATHTEMP & "\Base Utilisateur\Stores\Volet\" & cboFilename.Text & ".vdd"
		If Not System.IO.File.Exists(file) Then
			' File.Create returns an open stream, which is closed at once so that FileOpen can
			' open the file for appending.
			System.IO.File.Create(file).Close()
		End If
		NumFic_util = FreeFile()
		' Sauvegarde dans la base de données utilisateur
		FileOpen(NumFic_util, PATHTEMP & "\Base Utilisateur\Stores\Volet\" & cboFilename.Text & ".vdd", OpenMode.Append)
		' The column layout matches what the readers expect: 0 to 2 the key, 3 the teinte, 4 to 11
		' the eight typed values, 12 to 17 fixed fields and the colour, then "0" at 18 and 19. The
		' "0" in column 18 lets the combos list this record again. SV_AbE_1, SV_AbE_2, SV_AbL_1
		' and SV_AbL_2 are not written, because the designation handler derives them again.
		Print(NumFic_util, SV_fab & vbTab & SV_gamme & vbTab & SV_designation & vbTab & _
		SV_Teinte & vbTab & CStr(SV_TrE) & vbTab & CStr(SV_ReE_1) & vbTab & _
		CStr(SV_EmnE_1) & vbTab & CStr(SV_ReE_2) & vbTab & CStr(SV_EmnE_2) & vbTab & CStr(SV_TrL) & vbTab & _
		CStr(SV_ReL_1) & vbTab & CStr(SV_ReL_2) & vbTab & _
		CStr(SV_Epaisseur) & vbTab & CStr(SV_Poids) & vbTab & CStr(SV_Ouv) & vbTab & _
		SV_RAF & vbTab & SV_Certif & vbTab & SV_hexColor & vbTab & "0" & vbTab & "0" & vbCrLf)
		
		FileClose(NumFic_util)
	End Sub
	''' <summary>
	''' Add button: copies the form into the SV_ variables, checks the required fields, and appends
	''' a line only when no line already has the same trimmed fabricant, gamme and designation. If
	''' such a line exists, the user is asked (TradText487); on Yes the update handler runs instead,
	''' and on No nothing is saved.
	''' </summary>
	Private Sub cmdSaisieDuStore00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaisieDuStore00.Click
		Try
			SV_fab = cboFabricant.Text
			SV_gamme = cboGamme.Text
			SV_designation = cboDesignation.Text
			SV_Ouv = 0
			SV_Teinte = "Blanc"
			SV_Poids = "0"
			SV_Epaisseur = "0"
			SV_RAF = "0"
			SV_Certif = "0"
			SV_TrE = Val(Récup_Enregistrement_Params.getNum(txtStore03.Text))
			SV_ReE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
			SV_AbE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore05.Text))
			SV_EmnE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore06.Text))
			SV_ReE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
			SV_AbE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore08.Text))
			SV_EmnE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore09.Text))
			SV_TrL = Val(Récup_Enregistrement_Params.getNum(txtStore10.Text))
			SV_ReL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
			SV_AbL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore12.Text))
			SV_ReL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))
			SV_AbL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore14.Text))
			
			' The required set here is not the validate button's: it includes the derived boxes 05
			' and 08 but none of boxes 09 to 14.
			If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" Or txtStore03.Text = "" Or txtStore04.Text = "" Or txtStore05.Text = "" Or txtStore06.Text = "" Or txtStore07.Text = "" Or txtStore08.Text = "" Then
				MsgBox(TradText274, MsgBoxStyle.OkOnly, "XP P50-777")
				Exit Sub
			End If
			
			Dim path As String = PATHTEMP & "\Base Utilisateur\Stores\Volet\" & cboFilename.Text & ".vdd"
			Dim result As Integer
			' Check_Volets_Exist rethrows read errors; they land in the Catch below, which shows
			' TradText274.
			If Check_Volets_Exist(path) = True Then
				result = MessageBox.Show(TradText487, "XP P50-777", MessageBoxButtons.YesNo)
				If result = DialogResult.Yes Then
					cmdSaisieDuStore04.Focus()
					cmdSaisieDuStore04_Click(sender, e)
					Exit Sub
				End If
			Else
				Call EnregisterBaseUtil()
				MsgBox(TradText275, MsgBoxStyle.OkOnly, "XP P50-777")
			End If
		Catch ex As Exception
			MsgBox(TradText274, MsgBoxStyle.OkOnly, "XP P50-777")
		End Try
		
	End Sub
	''' <summary>
	''' Update button, the mirror of the add button. If no matching line exists, the user is asked
	''' (TradText488) and on Yes the add handler runs. Otherwise the whole file is read, the first
	''' line whose trimmed columns 0 to 2 match is replaced by a freshly built record, and the file
	''' is rewritten. Each handler calls the other only when its own existence test fails, so a
	''' single hop settles the choice.
	''' </summary>
	Private Sub cmdSaisieDuStore04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaisieDuStore04.Click
		Try
			Dim fab As String
			Dim gamme As String
			Dim designation As String
			Dim lineFabGammeAndDesignation As Object()
			Dim lines As List(Of String)
			SV_fab = cboFabricant.Text
			SV_gamme = cboGamme.Text
			SV_designation = cboDesignation.Text
			SV_Ouv = 0
			SV_Teinte = "Blanc"
			SV_Poids = "0"
			SV_Epaisseur = "0"
			SV_RAF = "0"
			SV_Certif = "0"
			SV_TrE = Val(Récup_Enregistrement_Params.getNum(txtStore03.Text))
			SV_ReE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
			SV_AbE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore05.Text))
			SV_EmnE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore06.Text))
			SV_ReE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
			SV_AbE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore08.Text))
			SV_EmnE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore09.Text))
			SV_TrL = Val(Récup_Enregistrement_Params.getNum(txtStore10.Text))
			SV_ReL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
			SV_AbL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore12.Text))
			SV_ReL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))
			SV_AbL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore14.Text))
			
			If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" Or txtStore03.Text = "" Or txtStore04.Text = "" Or txtStore05.Text = "" Or txtStore06.Text = "" Or txtStore07.Text = "" Or txtStore08.Text = "" Then
				MsgBox(TradText274, MsgBoxStyle.OkOnly, "XP P50-777")
				Exit Sub
			End If
			Dim path As String = PATHTEMP & "\Base Utilisateur\Stores\Volet\" & cboFilename.Text & ".vdd"
			Dim result As Integer
			If Check_Volets_Exist(path) = False Then
				result = MessageBox.Show(TradText488, "XP P50-777", MessageBoxButtons.YesNo)
				If result = DialogResult.Yes Then
					cmdSaisieDuStore00.Focus()
					cmdSaisieDuStore00_Click(sender, e)
					Exit Sub
				End If
			Else
				
				fab = cboFabricant.Text
				gamme = cboGamme.Text
				designation = cboDesignation.Text
				Try
					' The file is held as a list so that one line can be swapped in place and
					' every other line written back unchanged.
					lines = New List(Of String)(System.IO.File.ReadAllLines(path, System.Text.Encoding.Default))
					For i As Integer = 0 To lines.Count - 1
						lineFabGammeAndDesignation = New Object(22) {}
						lineFabGammeAndDesignation = Split(lines.Item(i), Chr(9))
						' Padding to index 19 guarantees that indices 1 and 2 exist for the key
						' comparison below.
						ReDim Preserve lineFabGammeAndDesignation(19)
						
						If fab.Trim = lineFabGammeAndDesignation(0).Trim And gamme.Trim = lineFabGammeAndDesignation(1).Trim And designation.Trim = lineFabGammeAndDesignation(2).Trim Then
							' The replacement uses the same 20-column layout that
							' EnregisterBaseUtil writes, but without the trailing vbCrLf, because
							' WriteAllLines ends each line itself. Only the first match is
							' replaced, since the method exits right after writing.
							lines.Item(i) = SV_fab & vbTab & SV_gamme & vbTab & SV_designation & vbTab & _
								SV_Teinte & vbTab & CStr(SV_TrE) & vbTab & CStr(SV_ReE_1) & vbTab & _
								CStr(SV_EmnE_1) & vbTab & CStr(SV_ReE_2) & vbTab & CStr(SV_EmnE_2) & vbTab & CStr(SV_TrL) & vbTab & _
								CStr(SV_ReL_1) & vbTab & CStr(SV_ReL_2) & vbTab & _
								CStr(SV_Epaisseur) & vbTab & CStr(SV_Poids) & vbTab & CStr(SV_Ouv) & vbTab & _
								SV_RAF & vbTab & SV_Certif & vbTab & SV_hexColor & vbTab & "0" & vbTab & "0"
							
							System.IO.File.WriteAllLines(path, lines.ToArray(), System.Text.Encoding.Default)
							MsgBox(TradText275, MsgBoxStyle.OkOnly, "XP P50-777")
							Exit Sub
						End If
					Next
				Catch ex2 As Exception
					MsgBox(TradText274, MsgBoxStyle.OkOnly, "XP P50-777")
				End Try
			End If
		Catch ex As Exception
			MsgBox(TradText274, MsgBoxStyle.OkOnly, "XP P50-777")
		End Try
	End Sub
	
	''' <summary>
	''' Empties all twelve value boxes, both the typed and the derived ones.
	''' </summary>
	Private Sub Load_Default()
		txtStore03.Text = ""
		txtStore04.Text = ""
		txtStore05.Text = ""
		txtStore06.Text = ""
		txtStore07.Text = ""
		txtStore08.Text = ""
		txtStore09.Text = ""
		txtStore10.Text = ""
		txtStore11.Text = ""
		txtStore12.Text = ""
		txtStore13.Text = ""
		txtStore14.Text = ""
	End Sub
	
	''' <summary>
	''' Returns True when any line of path has trimmed columns 0, 1 and 2 equal to the trimmed combo
	''' texts, and False when the file is missing or no line matches. Unlike the combo-filling
	''' handlers, it ignores column 18 and trims both sides, so "A " and "A" count as the same key
	''' here.
	''' </summary>
	Private Function Check_Volets_Exist(path As String) As Boolean
		If System.IO.File.Exists(path) = True Then
			Dim f1 As String = cboFabricant.Text
			Dim f2 As String = cboGamme.Text
			Dim f3 As String = cboDesignation.Text
			Dim f4 As Short
			Dim k As Object()
			Dim ligne As String
			Try
				f4 = FreeFile()
				FileOpen(f4, path, OpenMode.Input)
				While Not EOF(f4)
					k = New Object(22) {}
					ligne = LineInput(f4)
					k = Split(ligne, Chr(9))
					' A field absent from a short line is Nothing after padding, and calling Trim
					' on it throws, which goes to the Catch below.
					ReDim Preserve k(19)
					If f1.Trim = k(0).Trim And f2.Trim = k(1).Trim And f3.Trim = k(2).Trim Then
						FileClose(f4)
						Return True
					End If
				End While
				FileClose(f4)
			Catch e As Exception
				' A read failure closes the file and is passed on to the caller, so nothing is
				' saved.
				FileClose(f4)
				Throw
			End Try
			
		Else
			Return False
		End If
		Return False
	End Function
	''' <summary>
	''' On leaving box 06, its value must lie between 0 and 100 inclusive; otherwise a message is
	''' shown and focus returns. Example: 120 is refused, 100 is accepted.
	''' </summary>
	Private Sub txtStore06_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore06.Leave
		Dim l As Double
		l = Val(Récup_Enregistrement_Params.getNum(txtStore06.Text))
		If l < 0 Or l > 100 Then
			MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
			txtStore06.Focus()
			Exit Sub
		End If
	End Sub
	''' <summary>
	''' Same 0 to 100 inclusive range check as txtStore06_Leave, applied to box 09.
	''' </summary>
	Private Sub txtStore09_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore09.Leave
		Dim l As Double
		l = Val(Récup_Enregistrement_Params.getNum(txtStore09.Text))
		If l < 0 Or l > 100 Then
			MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
			txtStore09.Focus()
			Exit Sub
		End If
	End Sub
End Class
