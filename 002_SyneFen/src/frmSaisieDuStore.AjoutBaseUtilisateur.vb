' Computes and checks the complementary percentages of a venetian blind's optical values, then
' appends the blind's record to a per-file user database. Each Leave handler recomputes a
' remainder field as 100 minus two entered percentages and refocuses the edited box when the
' remainder turns negative. The save button copies the form into the shared SV_ variables, checks
' required fields, and either calls EnregisterBaseUtil or, when Check_Venetian_Exist reports true
' and the user answers Yes, hands off to cmdSaisieDuStore04_Click. The tint combo's selection sets
' SV_hexColor, which the save writes as one column.
Option Strict Off
Option Explicit On
Imports System.IO
Partial Friend Class frmSaisieDuStore
	Inherits System.Windows.Forms.Form

	Private Sub txtStore07_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore07.Leave
		' Remainder of Te + Re2 + Ae2 = 100: with 60 in txtStore03 and 30 in txtStore07,
		' txtStore08 becomes 10; with 70 and 40 it becomes -10 and the message fires.
		txtStore08.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore07.Text)))
		
		'Message d'erreur
		If Val(getNum(txtStore08.Text)) < 0 Then
			MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore07.Focus()
		End If
	End Sub
	
	Private Sub txtStore10_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore10.Leave
		' Tl takes part in both light sums, so leaving txtStore10 refreshes both remainders; each
		' check exits early so at most one message shows per Leave.
		txtStore12.Text = getNum(100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore11.Text)))
		
		txtStore14.Text = getNum(100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore13.Text)))
		
		'Message d'erreur
		If Val(getNum(txtStore12.Text)) < 0 Then
			MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore10.Focus()
			Exit Sub
		End If
		'Message d'erreur
		If Val(getNum(txtStore14.Text)) < 0 Then
			MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore10.Focus()
			Exit Sub
		End If
	End Sub
	
	Private Sub txtStore11_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore11.Leave
		txtStore12.Text = getNum(100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore11.Text)))
		
		'Message d'erreur
		If Val(getNum(txtStore12.Text)) < 0 Then
			MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore11.Focus()
		End If
	End Sub
	
	Private Sub txtStore13_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore13.Leave
		txtStore14.Text = getNum(100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore13.Text)))
		
		'Message d'erreur
		If Val(getNum(txtStore14.Text)) < 0 Then
			MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore13.Focus()
		End If
	End Sub
	
	'Fonction enregistrer dans les bases
	Public Sub EnregisterBaseUtil()
		
		' Holds a file number from FreeFile, not a line index.
		Dim Ligne As Short
		
		'Enregistrement du store dans la base utilisateur
		
		If Not System.IO.File.Exists(PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & cboFilename.Text & ".vdd") Then
			' Create returns an open stream, so it is closed at once to let FileOpen open the same
			' path.
			System.IO.File.Create(PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & cboFilename.Text & ".vdd").Close()
		End If
		
		'    Position pour enregistrer
		Ligne = FreeFile()
		'    Ligne Ecrit d'apres les Categories
		'    a la suite de la derniere ligne ecrite
		FileOpen(Ligne, PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & cboFilename.Text & ".vdd", OpenMode.Append)
		
		'Num    Fichier ouvert sur le disque, Liste des valeurs sous forme de String ou de Date
		Print(Ligne, SV_fab & vbTab & SV_gamme & vbTab & SV_designation & vbTab & SV_Teinte & vbTab & SV_TrE & vbTab & SV_ReE_1 & vbTab & SV_EmnE_1 & vbTab & SV_ReE_2 & vbTab & SV_EmnE_2 & vbTab & SV_TrL & vbTab & SV_ReL_1 & vbTab & SV_ReL_2 & vbTab & SV_Epaisseur & vbTab & SV_Poids & vbTab & SV_Ouv & vbTab & SV_RAF & vbTab & SV_Certif & vbTab & SV_hexColor & vbTab & "0" & vbTab & "0" & vbNewLine)
		
		' Append mode adds one record at the end each call. Print adds no line break itself, hence
		' the explicit vbNewLine. The line has 20 tab-separated columns in a fixed order, the last
		' two always "0"; reordering changes the layout of every record written after.
		FileClose(Ligne)
		
	End Sub
	
	Private Sub cmdSaisieDuStore00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaisieDuStore00.Click
		' Overwrites the shared SV_ variables before validation, so they keep the new values even
		' when the save is refused below.
		Dim SV_bdfile As String
		Dim Resultat As Integer
		
		Try
			'On enregistre l'ensemble des valeurs saisies
			
			SV_fab = cboFabricant.Text
			SV_gamme = cboGamme.Text
			SV_designation = cboDesignation.Text
			SV_Ouv = Val(getNum(txtStore02.Text))
			SV_Teinte = CboStore05.Text
			'Impossible de choisir une valeur de poids
			SV_Poids = "0"
			'Impossible de choisir une valeur d'épaisseur
			SV_Epaisseur = "0"
			'Variable SV_RAF inutile pour les stores
			SV_RAF = "0"
			'Crédit d'impôts inutile pour les stores
			SV_Certif = "0"
			
			SV_TrE = Val(getNum(txtStore03.Text))
			SV_ReE_1 = Val(getNum(txtStore04.Text))
			SV_AbE_1 = Val(getNum(txtStore05.Text))
			SV_EmnE_1 = Val(getNum(txtStore06.Text))
			SV_ReE_2 = Val(getNum(txtStore07.Text))
			SV_AbE_2 = Val(getNum(txtStore08.Text))
			SV_EmnE_2 = Val(getNum(txtStore09.Text))
			SV_TrL = Val(getNum(txtStore10.Text))
			SV_ReL_1 = Val(getNum(txtStore11.Text))
			SV_AbL_1 = Val(getNum(txtStore12.Text))
			SV_ReL_2 = Val(getNum(txtStore13.Text))
			SV_AbL_2 = Val(getNum(txtStore14.Text))
			
			' Only txtStore02 to txtStore08 and the four combos are required; txtStore09 to
			' txtStore14 may be empty, and Val then yields 0 for them.
			If (cboFabricant.Text = "") Or (cboGamme.Text = "") Or (cboDesignation.Text = "") Or (CboStore05.Text = "") Or (txtStore02.Text = "") Or (txtStore03.Text = "") Or (txtStore04.Text = "") Or (txtStore05.Text = "") Or (txtStore06.Text = "") Or (txtStore07.Text = "") Or (txtStore08.Text = "") Then
				MsgBox(TradText274)
				Exit Sub
			End If
			
			SV_bdfile = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & cboFilename.Text & ".vdd"
			' On Yes, control passes to cmdSaisieDuStore04_Click and this handler writes nothing;
			' on No nothing is saved.
			If Check_Venetian_Exist(SV_bdfile) Then
				Resultat = MessageBox.Show(TradText467, textVersion, MessageBoxButtons.YesNo)
				If Resultat = DialogResult.Yes Then
					
					cmdSaisieDuStore04.Focus()
					cmdSaisieDuStore04_Click(sender, e)
					Exit Sub
				End If
			Else
				' Reached only when Check_Venetian_Exist returns False.
				EnregisterBaseUtil()
				
				MsgBox(TradText275)
			End If
			
		Catch ex As Exception
			' Any exception in the block shows the same message as missing fields.
			MsgBox(TradText274)
		End Try
		
	End Sub
	
	''' <summary>
	''' SV_hexColor is the 18th column written by EnregisterBaseUtil. In the shown code only this
	''' handler sets it, so the chosen tint must be selected here before saving.
	''' </summary>
	Private Sub CboStore05_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboStore05.SelectedIndexChanged
		'==> For rapid update of view - start
		Select Case CboStore05.SelectedIndex
			Case 1
				SV_hexColor = "#FAEBD7"
			Case 2
				SV_hexColor = "#DDDDDA"
			Case 3
				SV_hexColor = "#D3D3D3"
			Case 4
				SV_hexColor = "#757D70"
			Case 5
				SV_hexColor = "#666666"
			Case 6
				SV_hexColor = "#464646"
			Case 7
				SV_hexColor = "#000000"
			Case 8
				SV_hexColor = "#FFFFCC"
			Case 9
				SV_hexColor = "#FFFF00"
			Case 10
				SV_hexColor = "#DCFF85"
			Case 11
				SV_hexColor = "#F26C4F"
			Case 12
				SV_hexColor = "#FF0000"
			Case 13
				SV_hexColor = "#980000"
			Case 14
				SV_hexColor = "#CCFFCC"
			Case 15
				SV_hexColor = "#90EE90"
			Case 16
				SV_hexColor = "#006400"
			Case 17
				SV_hexColor = "#87CEFA"
			Case 18
				SV_hexColor = "#0000FF"
			Case 19
				SV_hexColor = "#00008B"
			' Index 0, -1 (nothing selected) and anything above 19 all fall back to "#FFFFFF".
			Case Else
				SV_hexColor = "#FFFFFF"
		End Select
		
	End Sub
	
End Class
