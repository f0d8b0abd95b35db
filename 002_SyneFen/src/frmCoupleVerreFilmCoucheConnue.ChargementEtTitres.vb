' Prepares the glass-and-film pairing form when it loads. It gives each characteristic grid a
' single row and sets the option buttons. It then sets translated column headers through Titles
' and lays the form out through ReSizeSpectral, both with and without the spectral panel. It fills
' the three manufacturer combos from the files in the application's Base VD_Vitrages folder, loads
' the form translation, and resets the shared glass identifiers and flags. Load and ReSizeSpectral
' both read frmPrincipale.chkTypesDeCalculs13, so the combo entries and the layout always follow
' the same setting.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmCoupleVerreFilmCoucheConnue
	Inherits System.Windows.Forms.Form

	Private Sub frmCoupleVerreFilmCoucheConnue_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Dim ligne As String
		Dim lg, n As Short
		Dim x As Short

		'   '---TRADUCTION DES TITRES ET DES MESSAGES---
		NumForm = 4
		' Each grid holds one glass on row 0, which the pickers and the calculation write.
		For Each g As DataGridView In New DataGridView() {T_grdCarEne_Vitrages01, T_grdCarLum_Vitrages01, T_grdCarEne_Vitrages02, T_grdCarLum_Vitrages02, T_grdCarEne_Vitrages03, T_grdCarLum_Vitrages03, T_grdVitrageInitEnrg05, T_grdVitrageInitLum05}
			' Turning off the new-row placeholder before setting RowCount makes a count of 1 mean
			' one real data row rather than only the blank template row.
			g.AllowUserToAddRows = False
			g.RowCount = 1
		Next

		' Options 00 and 02 start checked, and options 01 and 03 start cleared.
		OptVerreFilm00.Checked = True
		OptVerreFilm01.Checked = False
		OptVerreFilm02.Checked = True
		OptVerreFilm03.Checked = False

		'TRADUCTION DES TITRES
		For x = 0 To 2
			' Index 0 labels the grids numbered 03, index 1 those numbered 02, and index 2 those
			' numbered 01, so the numbering runs in reverse.
			Titles(x)
		Next

		' Index 5 labels the initial-glass grids; indices 3 and 4 match no case in Titles.
		Call Titles(5)

		'Redimensionnement Spectre   (masquage / affichage)
		ReSizeSpectral()

		' Remplir des combos
		ligne = ""
		' Each pass fills one combo: lg 0 fills cboFabricant03, 1 fills cboFabricant02 and 2 fills
		' cboFabricant01. The three branches do the same steps.
		For lg = 0 To 2
			If lg = 0 Then
				' With the spectral setting checked, TradText009 is left out, so the file names
				' start at item 2 instead of item 3.
				If frmPrincipale.chkTypesDeCalculs13.Checked Then
					cboFabricant03.Items.Add((TradText010))
					cboFabricant03.Items.Add((TradText011))
				Else
					cboFabricant03.Items.Add((TradText009))
					cboFabricant03.Items.Add((TradText010))
					cboFabricant03.Items.Add((TradText011))
				End If
				' Dir$ with a path starts a new listing of the folder's normal files. Its first
				' result is added without a test, so an empty folder adds an empty-string item.
				' Replace strips every ".vdd" in the name; for example "Verre.vdd" becomes
				' "Verre".
				ligne = Dir$(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal)
				ligne = Replace(ligne, ".vdd", "")
				cboFabricant03.Items.Add((ligne))
				' Dir$() with no argument continues the listing started just above and returns an
				' empty string when no names remain. The counter only caps the loop, at 498
				' further names.
				For n = 3 To 500
					ligne = Dir$()
					ligne = Replace(ligne, ".vdd", "")
					If ligne <> "" Then
						cboFabricant03.Items.Add((ligne))
					Else
						Exit For
					End If
				Next n
				Call UTI_SetComboNbLignesVisibles(cboFabricant03, (45))

			ElseIf lg = 1 Then
				If frmPrincipale.chkTypesDeCalculs13.Checked Then
					cboFabricant02.Items.Add((TradText010))
					cboFabricant02.Items.Add((TradText011))
				Else
					cboFabricant02.Items.Add((TradText009))
					cboFabricant02.Items.Add((TradText010))
					cboFabricant02.Items.Add((TradText011))
				End If

				' The listing is restarted here because the previous combo's loop used it up.
				ligne = Dir$(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal)
				ligne = Replace(ligne, ".vdd", "")
				cboFabricant02.Items.Add((ligne))
				For n = 3 To 500
					ligne = Dir$()
					ligne = Replace(ligne, ".vdd", "")
					If ligne <> "" Then
						cboFabricant02.Items.Add((ligne))
					Else
						Exit For
					End If
				Next n
				Call UTI_SetComboNbLignesVisibles(cboFabricant02, (45))
			ElseIf lg = 2 Then
				If frmPrincipale.chkTypesDeCalculs13.Checked Then
					cboFabricant01.Items.Add((TradText010))
					cboFabricant01.Items.Add((TradText011))
				Else
					cboFabricant01.Items.Add((TradText009))
					cboFabricant01.Items.Add((TradText010))
					cboFabricant01.Items.Add((TradText011))
				End If
				ligne = Dir$(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal)
				ligne = Replace(ligne, ".vdd", "")
				cboFabricant01.Items.Add((ligne))
				For n = 3 To 500
					ligne = Dir$()
					ligne = Replace(ligne, ".vdd", "")
					If ligne <> "" Then
						cboFabricant01.Items.Add((ligne))
					Else
						Exit For
					End If
				Next n
				Call UTI_SetComboNbLignesVisibles(cboFabricant01, (45))
			End If
		Next lg

		' The handler covers only the statements from here on, so a failure in the grid, title,
		' layout or combo steps above is not caught by it.
		On Error GoTo Err_frmVerreFilmeCouleUnique_Load

		LoadTanslation(Me, culture)

		cmdVerreFilm05.Enabled = False
		' ReSizeSpectral has already set this button's visibility; this only decides whether it
		' can be clicked.
		If flagEnableButton = True Then
			btnViewSpectral4.Enabled = True
		Else
			btnViewSpectral4.Enabled = False
		End If

		' Resetting glassID and all four slots on every load stops identifiers left from an
		' earlier showing of the form from carrying over.
		glassID = 0
		arrGlassID_CoupleVerreFilmCoucheConnue(0) = 0
		arrGlassID_CoupleVerreFilmCoucheConnue(1) = 0
		arrGlassID_CoupleVerreFilmCoucheConnue(2) = 0
		arrGlassID_CoupleVerreFilmCoucheConnue(3) = 0

		' The items stay in the lists; only the shown text is emptied.
		cboFabricant03.Text = ""
		cboFabricant02.Text = ""
		cboFabricant01.Text = ""

		flagInverse_Module = 0

		cmdVerreFilm03.Visible = False

		' Exit Sub keeps the normal path from running into the error label below.
		Exit Sub

Err_frmVerreFilmeCouleUnique_Load:
		' The message shows the error number and description under the title "VD4", and then Load
		' returns.
		MsgBox(Err.Number & " - " & Err.Description, , "VD4")

	End Sub

	''' <summary>
	''' The checked branch works from the current size and positions: it adds 20 by 30 to the form
	''' and moves each button down 30 more every call. The other branch sets fixed values: a 1024 by
	''' 706 form, button row at Y 637 and grid width 542. Labels, spectral buttons and grid columns
	''' are shown in one branch and hidden in the other, so each branch undoes the other for those
	''' controls.
	''' </summary>
	Private Sub ReSizeSpectral()

		heso = 0

		If frmPrincipale.chkTypesDeCalculs13.CheckState = System.Windows.Forms.CheckState.Checked Then

			'redimentionnement Spectre
			'Avec spectre-------------------------------------------------
			Me.Size = New System.Drawing.Size(Me.Width + 20, Me.Height + 30)
			' The form keeps its X position and is placed at Y 3.
			Me.Location = New System.Drawing.Point(Me.Location.X, 3)
			FraVerreFilme00.Size = New System.Drawing.Size(575, 225)
			FraVerreFilme04.Size = New System.Drawing.Size(575, 121)
			pnlSpectral.Visible = True

			FraVerreFilme05.Location = New System.Drawing.Point(8, 570)

			' The spectral panel starts at X 585, just to the right of the two 575-wide frames.
			pnlSpectral.Location = New System.Drawing.Point(585, 183)
			pnlSpectral.Size = New System.Drawing.Size(434, 389)

			lblVerreFilm08.Visible = False
			lblVerreFilm09.Visible = False
			lblVerreFilm06.Visible = False
			lblVerreFilm13.Visible = False
			lblVerreFilm07.Visible = False
			lblVerreFilm16.Visible = False

			btnViewSpectral1.Visible = True
			btnViewSpectral2.Visible = True
			btnViewSpectral3.Visible = True
			btnViewSpectral4.Visible = True
			btnViewSpectralGrid.Visible = True

			cmdVerreFilm05.Location = New System.Drawing.Point(cmdVerreFilm05.Location.X, cmdVerreFilm05.Location.Y + 30)
			cmdVerreFilm04.Location = New System.Drawing.Point(cmdVerreFilm04.Location.X, cmdVerreFilm04.Location.Y + 30)
			cmdVerreFilm03.Location = New System.Drawing.Point(cmdVerreFilm03.Location.X, cmdVerreFilm03.Location.Y + 30)
			cmdVerreFilm01.Location = New System.Drawing.Point(cmdVerreFilm01.Location.X, cmdVerreFilm01.Location.Y + 30)
			cmdVerreFilm02.Location = New System.Drawing.Point(cmdVerreFilm02.Location.X, cmdVerreFilm02.Location.Y + 30)
			btnViewSpectralGrid.Location = New System.Drawing.Point(btnViewSpectralGrid.Location.X, btnViewSpectralGrid.Location.Y + 30)

			' Of the nine columns that Titles labels (0 to 8), hiding 2, 3, 4, 6 and 7 leaves 0,
			' 1, 5 and 8 in the 350-wide grid.
			T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(350, T_grdCarEne_Vitrages03.Height)
			T_grdCarEne_Vitrages03.Columns(2).Visible = False
			T_grdCarEne_Vitrages03.Columns(3).Visible = False
			T_grdCarEne_Vitrages03.Columns(4).Visible = False
			T_grdCarEne_Vitrages03.Columns(6).Visible = False
			T_grdCarEne_Vitrages03.Columns(7).Visible = False

			T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(350, T_grdCarEne_Vitrages02.Height)
			T_grdCarEne_Vitrages02.Columns(2).Visible = False
			T_grdCarEne_Vitrages02.Columns(3).Visible = False
			T_grdCarEne_Vitrages02.Columns(4).Visible = False
			T_grdCarEne_Vitrages02.Columns(6).Visible = False
			T_grdCarEne_Vitrages02.Columns(7).Visible = False

			T_grdCarEne_Vitrages01.Size = New System.Drawing.Size(350, T_grdCarEne_Vitrages01.Height)
			T_grdCarEne_Vitrages01.Columns(2).Visible = False
			T_grdCarEne_Vitrages01.Columns(3).Visible = False
			T_grdCarEne_Vitrages01.Columns(4).Visible = False
			T_grdCarEne_Vitrages01.Columns(6).Visible = False
			T_grdCarEne_Vitrages01.Columns(7).Visible = False

		Else
			' The form size here is fixed, not relative, so switching back to this mode does not
			' carry over the 20 by 30 growth.
			Me.Size = New System.Drawing.Size(1024, 706)
			FraVerreFilme00.Size = New System.Drawing.Size(996, 225)
			FraVerreFilme04.Size = New System.Drawing.Size(999, 121)
			FraVerreFilme05.Location = New System.Drawing.Point(8, 543)

			pnlSpectral.Visible = False

			lblVerreFilm08.Visible = True
			lblVerreFilm09.Visible = True
			lblVerreFilm06.Visible = True
			lblVerreFilm13.Visible = True
			lblVerreFilm07.Visible = True
			lblVerreFilm16.Visible = True

			' The buttons get fixed positions in one row at Y 637, not the 30-pixel shift used in
			' the spectral branch.
			cmdVerreFilm05.Location = New System.Drawing.Point(146, 637)
			cmdVerreFilm04.Location = New System.Drawing.Point(405, 637)
			cmdVerreFilm03.Location = New System.Drawing.Point(603, 637)
			cmdVerreFilm01.Location = New System.Drawing.Point(800, 637)
			cmdVerreFilm02.Location = New System.Drawing.Point(913, 637)
			btnViewSpectralGrid.Location = New System.Drawing.Point(17, 637)

			btnViewSpectral1.Visible = False
			btnViewSpectral2.Visible = False
			btnViewSpectral3.Visible = False
			btnViewSpectral4.Visible = False
			btnViewSpectralGrid.Visible = False

			T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(542, T_grdCarEne_Vitrages03.Height)
			T_grdCarEne_Vitrages03.Columns(2).Visible = True
			T_grdCarEne_Vitrages03.Columns(3).Visible = True
			T_grdCarEne_Vitrages03.Columns(4).Visible = True
			T_grdCarEne_Vitrages03.Columns(6).Visible = True
			T_grdCarEne_Vitrages03.Columns(7).Visible = True

			T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(542, T_grdCarEne_Vitrages02.Height)
			T_grdCarEne_Vitrages02.Columns(2).Visible = True
			T_grdCarEne_Vitrages02.Columns(3).Visible = True
			T_grdCarEne_Vitrages02.Columns(4).Visible = True
			T_grdCarEne_Vitrages02.Columns(6).Visible = True
			T_grdCarEne_Vitrages02.Columns(7).Visible = True

			T_grdCarEne_Vitrages01.Size = New System.Drawing.Size(542, T_grdCarEne_Vitrages01.Height)
			T_grdCarEne_Vitrages01.Columns(2).Visible = True
			T_grdCarEne_Vitrages01.Columns(3).Visible = True
			T_grdCarEne_Vitrages01.Columns(4).Visible = True
			T_grdCarEne_Vitrages01.Columns(6).Visible = True
			T_grdCarEne_Vitrages01.Columns(7).Visible = True

		End If

	End Sub

	''' <summary>
	''' x selects one pair of grids: 0 the 03 grids, 1 the 02 grids, 2 the 01 grids and 5 the
	''' initial-glass grids. Any other value changes no header. Each energy grid needs at least nine
	''' columns and each light grid at least five, or the column index fails.
	''' </summary>
	Private Sub Titles(ByRef x As Short)

		Select Case x
			Case 0 'Energetique Vitrage X3
				T_grdCarEne_Vitrages03.Columns(0).HeaderText = TradText012
				T_grdCarEne_Vitrages03.Columns(1).HeaderText = TradText084
				T_grdCarEne_Vitrages03.Columns(2).HeaderText = TradText013
				T_grdCarEne_Vitrages03.Columns(3).HeaderText = TradText014
				T_grdCarEne_Vitrages03.Columns(4).HeaderText = TradText015
				T_grdCarEne_Vitrages03.Columns(5).HeaderText = TradText016
				T_grdCarEne_Vitrages03.Columns(6).HeaderText = TradText017
				T_grdCarEne_Vitrages03.Columns(7).HeaderText = TradText019
				T_grdCarEne_Vitrages03.Columns(8).HeaderText = TradText018
			Case 1 'Energetique Vitrage X2
				T_grdCarEne_Vitrages02.Columns(0).HeaderText = TradText012
				T_grdCarEne_Vitrages02.Columns(1).HeaderText = TradText084
				T_grdCarEne_Vitrages02.Columns(2).HeaderText = TradText013
				T_grdCarEne_Vitrages02.Columns(3).HeaderText = TradText014
				T_grdCarEne_Vitrages02.Columns(4).HeaderText = TradText015
				T_grdCarEne_Vitrages02.Columns(5).HeaderText = TradText016
				T_grdCarEne_Vitrages02.Columns(6).HeaderText = TradText017
				T_grdCarEne_Vitrages02.Columns(7).HeaderText = TradText019
				T_grdCarEne_Vitrages02.Columns(8).HeaderText = TradText018
			Case 2
				T_grdCarEne_Vitrages01.Columns(0).HeaderText = TradText012
				T_grdCarEne_Vitrages01.Columns(1).HeaderText = TradText084
				T_grdCarEne_Vitrages01.Columns(2).HeaderText = TradText013
				T_grdCarEne_Vitrages01.Columns(3).HeaderText = TradText014
				T_grdCarEne_Vitrages01.Columns(4).HeaderText = TradText015
				T_grdCarEne_Vitrages01.Columns(5).HeaderText = TradText016
				T_grdCarEne_Vitrages01.Columns(6).HeaderText = TradText017
				T_grdCarEne_Vitrages01.Columns(7).HeaderText = TradText019
				T_grdCarEne_Vitrages01.Columns(8).HeaderText = TradText018

			Case 5 'vitrage initial
				T_grdVitrageInitEnrg05.Columns(0).HeaderText = TradText012
				T_grdVitrageInitEnrg05.Columns(1).HeaderText = TradText084
				T_grdVitrageInitEnrg05.Columns(2).HeaderText = TradText013
				T_grdVitrageInitEnrg05.Columns(3).HeaderText = TradText014
				T_grdVitrageInitEnrg05.Columns(4).HeaderText = TradText015
				T_grdVitrageInitEnrg05.Columns(5).HeaderText = TradText016
				T_grdVitrageInitEnrg05.Columns(6).HeaderText = TradText017
				T_grdVitrageInitEnrg05.Columns(7).HeaderText = TradText019
				T_grdVitrageInitEnrg05.Columns(8).HeaderText = TradText018
		End Select

		' The same x now picks the matching light grid, which gets five headers from TradText020
		' to TradText024.
		Select Case x
			Case 0
				T_grdCarLum_Vitrages03.Columns(0).HeaderText = TradText020
				T_grdCarLum_Vitrages03.Columns(1).HeaderText = TradText021
				T_grdCarLum_Vitrages03.Columns(2).HeaderText = TradText022
				T_grdCarLum_Vitrages03.Columns(3).HeaderText = TradText023
				T_grdCarLum_Vitrages03.Columns(4).HeaderText = TradText024
			Case 1
				T_grdCarLum_Vitrages02.Columns(0).HeaderText = TradText020
				T_grdCarLum_Vitrages02.Columns(1).HeaderText = TradText021
				T_grdCarLum_Vitrages02.Columns(2).HeaderText = TradText022
				T_grdCarLum_Vitrages02.Columns(3).HeaderText = TradText023
				T_grdCarLum_Vitrages02.Columns(4).HeaderText = TradText024
			Case 2
				T_grdCarLum_Vitrages01.Columns(0).HeaderText = TradText020
				T_grdCarLum_Vitrages01.Columns(1).HeaderText = TradText021
				T_grdCarLum_Vitrages01.Columns(2).HeaderText = TradText022
				T_grdCarLum_Vitrages01.Columns(3).HeaderText = TradText023
				T_grdCarLum_Vitrages01.Columns(4).HeaderText = TradText024
			Case 5 'vitrage initial
				T_grdVitrageInitLum05.Columns(0).HeaderText = TradText020
				T_grdVitrageInitLum05.Columns(1).HeaderText = TradText021
				T_grdVitrageInitLum05.Columns(2).HeaderText = TradText022
				T_grdVitrageInitLum05.Columns(3).HeaderText = TradText023
				T_grdVitrageInitLum05.Columns(4).HeaderText = TradText024
		End Select

	End Sub

	Private Sub imgVerreFilm01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' The image click passes the command button as sender with empty event data, so it runs
		' the same handler as clicking the button.
		Call cmdVerreFilm01_Click(cmdVerreFilm01, New System.EventArgs())
	End Sub

	Private Sub imgVerreFilm02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call cmdVerreFilm02_Click(cmdVerreFilm02, New System.EventArgs())
	End Sub


End Class
