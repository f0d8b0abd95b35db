' Prepares the glass-thickness form each time it loads. The load handler sets the grid column
' headers and gives each grid a single row. It then picks one of two layouts, depending on whether
' the main form's chkTypesDeCalculs13 box is checked. It fills two manufacturer combo boxes with
' translated fixed entries and with the file names found in the application's "Base VD_Vitrages"
' folder. Finally it resets the shared glass IDs, inverse flag and output file name that the rest
' of the form relies on. The two image click handlers forward to the matching button handlers.
Partial Friend Class frmModifEpaisseurVerreFeuil
	Inherits System.Windows.Forms.Form

	
	''' <summary>
	''' Order matters here: Titles runs before the grids are cut to one row, and the layout is
	''' applied before the combos are filled. The error trap is only armed at the translation step,
	''' so failures in the header, grid, layout or folder-listing steps are not caught by this
	''' handler's message box.
	''' </summary>
	Private Sub frmModifEpaisseurVerreFeuil_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		NumForm = 2
		
		Dim sData As String
		Dim sngEpFeuil As Short
		Dim x As Short
		
		
		' Titles takes x ByRef but never changes it, so the loop counter is safe; each value from
		' 0 to 3 sets the headers of one energy/luminous grid pair.
		For x = 0 To 3
			Titles(x)
		Next x
		' Each grid holds one glass on row 0, which the pickers and the calculation write.
		For Each g As DataGridView In New DataGridView() {T_grdCarEne_Vitrages00, T_grdCarLum_Vitrages00, T_grdCarEne_Vitrages01, T_grdCarLum_Vitrages01, T_grdCarEne_Vitrages02, T_grdCarLum_Vitrages02, T_grdCarEne_Vitrages03, T_grdCarLum_Vitrages03}
			' With AllowUserToAddRows left on, RowCount = 1 would leave only the blank new-row
			' placeholder, so it is switched off first to get a real editable row 0.
			g.AllowUserToAddRows = False
			g.RowCount = 1
		Next
		
		
		ReSizeSpectral()
		
		sData = ""
		
		' The two passes run identical filling code, with x = 0 targeting cboFabricant02 and x = 1
		' targeting cboFabricant03. When the main form's box is checked, TradText009 is left out,
		' so the list starts with two fixed entries instead of three.
		For x = 0 To 1
			If x = 0 Then
				If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
					cboFabricant02.Items.Add(CType(TradText010, Object))
					cboFabricant02.Items.Add(CType(TradText011, Object))
				Else
					cboFabricant02.Items.Add(CType(TradText009, Object))
					cboFabricant02.Items.Add(CType(TradText010, Object))
					cboFabricant02.Items.Add(CType(TradText011, Object))
				End If
				
				' Dir with a folder path ending in "\" and no pattern returns the first file of
				' any extension, or "" if there is none. Replace strips ".vdd" wherever it appears
				' in the name.
				sData = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal)
				sData = Replace(sData, ".vdd", "")
				cboFabricant02.Items.Add(CType(sData, Object))
				sngEpFeuil = 3
				' Each parameterless Dir() call continues the same enumeration until it returns
				' "". For example, with A.vdd and B.vdd in the folder, A is added before the loop,
				' B inside it, and the next empty result ends the loop.
				Do While sData <> ""
					sngEpFeuil = sngEpFeuil + 1
					sData = Dir()
					sData = Replace(sData, ".vdd", "")
					If sData <> "" Then
						cboFabricant02.Items.Add(CType(sData, Object))
					End If
				Loop 
				UTI_SetComboNbLignesVisibles(cboFabricant02, 45)
				
				
				
			Else
				If x = 1 Then
					If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
						cboFabricant03.Items.Add(CType(TradText010, Object))
						cboFabricant03.Items.Add(CType(TradText011, Object))
					Else
						cboFabricant03.Items.Add(CType(TradText009, Object))
						cboFabricant03.Items.Add(CType(TradText010, Object))
						cboFabricant03.Items.Add(CType(TradText011, Object))
					End If
					
					sData = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal)
					sData = Replace(sData, ".vdd", "")
					cboFabricant03.Items.Add(CType(sData, Object))
					sngEpFeuil = 3
					Do While sData <> ""
						sngEpFeuil = sngEpFeuil + 1
						sData = Dir()
						sData = Replace(sData, ".vdd", "")
						If sData <> "" Then
							cboFabricant03.Items.Add(CType(sData, Object))
						End If
					Loop 
					UTI_SetComboNbLignesVisibles(cboFabricant03, 45)
				End If
			End If
		Next x
		
		On Error GoTo ERR_Renamed
		' From here on, any runtime error jumps to ERR_Renamed, which reports it and leaves the
		' rest of the initialisation undone.
		Call LoadTanslation(Me, culture)
		
		' The output path is built under PATHTEMP's Temp subfolder and stored in the shared
		' sFileName for the form's later steps.
		sFileName = PATHTEMP & "\Temp\Spectral_Modif_Ep_Feuil_Sym_Glass_Energy_Final.out"
		
		
		
		cmdVerreFilm05.Enabled = False
		
		' The shared flagEnableButton decides whether the third and fourth spectral view buttons
		' start enabled; the first two are not touched here.
		If flagEnableButton = True Then
			btnViewSpectral3.Enabled = True
			btnViewSpectral4.Enabled = True
		Else
			btnViewSpectral3.Enabled = False
			btnViewSpectral4.Enabled = False
		End If
		
		' The current glass ID and all three slots of arrGlassID_ModifEpaisseurVerreFeuil go back
		' to 0, so no glass from a previous opening stays selected.
		glassID = 0
		arrGlassID_ModifEpaisseurVerreFeuil(0) = 0
		arrGlassID_ModifEpaisseurVerreFeuil(1) = 0
		arrGlassID_ModifEpaisseurVerreFeuil(2) = 0
		
		' Clearing the text leaves both manufacturer boxes with no visible choice, even though
		' their item lists were just filled.
		cboFabricant02.Text = ""
		cboFabricant03.Text = ""
		
		flagInverse_Module = 0
		
		
		' The button was already moved by ReSizeSpectral but is kept hidden in both layouts.
		cmdVerreFilm03.visible=false
		
		Exit Sub
' Exit Sub above keeps this block from running on success; on failure it shows the error number
' and description with textVersion as the caption.
ERR_Renamed: 
		MsgBox(CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.OkOnly, textVersion)
	End Sub
	
	''' <summary>
	''' Switches between the spectral layout and the standard layout. The checked branch sizes and
	''' moves controls relative to their current values, while the unchecked branch sets absolute
	''' sizes and positions.
	''' </summary>
	Private Sub ReSizeSpectral()
		
		heso = 0
		
		If FrmPrincipale.chkTypesDeCalculs13.CheckState = System.Windows.Forms.CheckState.Checked Then
			' The form grows by 20 by 130 from its current size, and its top edge is pinned at y =
			' 3 while x is kept.
			Me.Size = New System.Drawing.Size(Width + 20, Height + 130)
			Me.Location = New System.Drawing.Point(Me.Location.X, 3)
			Me.FraVerreFilme00.Size = New System.Drawing.Size(462, 300)
			Me.FraVerreFilme05.Location = New System.Drawing.Point(8, 420)
			Me.pnlSpectral.Visible = True
			Me.pnlSpectral.Location = New System.Drawing.Point(486, 12)
			Me.pnlSpectral.Size = New System.Drawing.Size(504, 389)
			lblVerreFilm03.Visible = False
			lblVerreFilm04.Visible = False
			lblVerreFilm08.Visible = False
			lblVerreFilm09.Visible = False
			' Each command button and the grid button move down by 140 from where they are, so a
			' button at y = 518 ends up at y = 658.
			Me.cmdVerreFilm05.Location = New System.Drawing.Point(cmdVerreFilm05.Location.X, cmdVerreFilm05.Location.Y + 140)
			Me.cmdVerreFilm04.Location = New System.Drawing.Point(cmdVerreFilm04.Location.X, cmdVerreFilm04.Location.Y + 140)
			Me.cmdVerreFilm03.Location = New System.Drawing.Point(cmdVerreFilm03.Location.X, cmdVerreFilm03.Location.Y + 140)
			Me.cmdVerreFilm01.Location = New System.Drawing.Point(cmdVerreFilm01.Location.X, cmdVerreFilm01.Location.Y + 140)
			Me.cmdVerreFilm02.Location = New System.Drawing.Point(cmdVerreFilm02.Location.X, cmdVerreFilm02.Location.Y + 140)
			Me.btnViewSpectralGrid.Location = New System.Drawing.Point(btnViewSpectralGrid.Location.X, btnViewSpectralGrid.Location.Y + 140)
			Me.Label1.Location = New System.Drawing.Point(72, 66)
			Me.Label2.Location = New System.Drawing.Point(181, 65)
			Me.TXTVerreFilm00.Size = New System.Drawing.Size(159, 20)
			Me.TXTVerreFilm01.Size = New System.Drawing.Size(106, 20)
			Me.TXTVerreFilm02.Size = New System.Drawing.Size(108, 20)
			Me.Label3.Location = New System.Drawing.Point(17, 155)
			
			btnViewSpectral1.Visible = True
			btnViewSpectral2.Visible = True
			btnViewSpectral3.Visible = True
			btnViewSpectral4.Visible = True
			btnViewSpectralGrid.Visible = True
			' Narrowing the energy grids to 440 and hiding columns 2, 3, 4, 6 and 7 (Te, Re1, Ae1,
			' Re2, Ae2 as titled by Titles) leaves only the two leading columns plus Emn1 and Emn2
			' visible.
			Me.T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(440, T_grdCarEne_Vitrages02.Height)
			Me.T_grdCarEne_Vitrages02.Columns(2).Visible = False
			Me.T_grdCarEne_Vitrages02.Columns(3).Visible = False
			Me.T_grdCarEne_Vitrages02.Columns(4).Visible = False
			Me.T_grdCarEne_Vitrages02.Columns(6).Visible = False
			Me.T_grdCarEne_Vitrages02.Columns(7).Visible = False
			Me.T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(440, T_grdCarEne_Vitrages03.Height)
			Me.T_grdCarEne_Vitrages03.Columns(2).Visible = False
			Me.T_grdCarEne_Vitrages03.Columns(3).Visible = False
			Me.T_grdCarEne_Vitrages03.Columns(4).Visible = False
			Me.T_grdCarEne_Vitrages03.Columns(6).Visible = False
			Me.T_grdCarEne_Vitrages03.Columns(7).Visible = False
		Else
			' The standard layout restores a fixed 988 by 591 form, hides the spectral panel and
			' its buttons, and places the bottom buttons on one row at y = 518.
			Me.Size = New System.Drawing.Size(988, 591)
			Me.FraVerreFilme00.Size = New System.Drawing.Size(966, 263)
			Me.FraVerreFilme05.Location = New System.Drawing.Point(8, 284)
			Me.pnlSpectral.Visible = False
			lblVerreFilm03.Visible = True
			lblVerreFilm04.Visible = True
			lblVerreFilm08.Visible = True
			lblVerreFilm09.Visible = True
			Me.btnViewSpectralGrid.Location = New System.Drawing.Point(8, 518)
			Me.cmdVerreFilm05.Location = New System.Drawing.Point(144, 518)
			Me.cmdVerreFilm04.Location = New System.Drawing.Point(367, 518)
			Me.cmdVerreFilm03.Location = New System.Drawing.Point(559, 518)
			Me.cmdVerreFilm01.Location = New System.Drawing.Point(757, 518)
			Me.cmdVerreFilm02.Location = New System.Drawing.Point(868, 518)
			Me.Label1.Location = New System.Drawing.Point(72, 66)
			Me.Label2.Location = New System.Drawing.Point(230, 65)
			Me.Label3.Location = New System.Drawing.Point(70, 155)
			Me.TXTVerreFilm00.Location = New System.Drawing.Point(7, 87)
			Me.TXTVerreFilm00.Size = New System.Drawing.Size(182, 20)
			Me.TXTVerreFilm01.Location = New System.Drawing.Point(195, 87)
			Me.TXTVerreFilm01.Size = New System.Drawing.Size(146, 20)
			Me.TXTVerreFilm02.Size = New System.Drawing.Size(180, 20)
			btnViewSpectral1.Visible = False
			btnViewSpectral2.Visible = False
			btnViewSpectral3.Visible = False
			btnViewSpectral4.Visible = False
			btnViewSpectralGrid.Visible = False
			' At width 688 all energy columns are shown again, undoing what the checked branch
			' hides.
			Me.T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(688, T_grdCarEne_Vitrages02.Height)
			Me.T_grdCarEne_Vitrages02.Columns(2).Visible = True
			Me.T_grdCarEne_Vitrages02.Columns(3).Visible = True
			Me.T_grdCarEne_Vitrages02.Columns(4).Visible = True
			Me.T_grdCarEne_Vitrages02.Columns(6).Visible = True
			Me.T_grdCarEne_Vitrages02.Columns(7).Visible = True
			Me.T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(688, T_grdCarEne_Vitrages03.Height)
			Me.T_grdCarEne_Vitrages03.Columns(2).Visible = True
			Me.T_grdCarEne_Vitrages03.Columns(3).Visible = True
			Me.T_grdCarEne_Vitrages03.Columns(4).Visible = True
			Me.T_grdCarEne_Vitrages03.Columns(6).Visible = True
			Me.T_grdCarEne_Vitrages03.Columns(7).Visible = True
		End If
		
	End Sub
	
	
	''' <summary>
	''' Sets headers for one grid pair: x = 0 targets grids 02, 1 targets 03, 2 targets 01 and 3
	''' targets 00; any other value changes nothing. The grids must already have the indexed columns
	''' (up to index 8 for the energy grids), or Columns(i) throws. Grid 01's energy headers start
	''' at index 0 with Te, because that grid has no two leading name columns.
	''' </summary>
	Private Sub Titles(ByRef x As Short)

        Select Case x
            Case 0
                Me.T_grdCarEne_Vitrages02.Columns(0).HeaderText = TradText012
                Me.T_grdCarEne_Vitrages02.Columns(1).HeaderText = TradText084
                Me.T_grdCarEne_Vitrages02.Columns(2).HeaderText = "Te"
                Me.T_grdCarEne_Vitrages02.Columns(3).HeaderText = "Re1"
                Me.T_grdCarEne_Vitrages02.Columns(4).HeaderText = "Ae1"
                Me.T_grdCarEne_Vitrages02.Columns(5).HeaderText = "Emn1"
                Me.T_grdCarEne_Vitrages02.Columns(6).HeaderText = "Re2"
                Me.T_grdCarEne_Vitrages02.Columns(7).HeaderText = "Ae2"
                Me.T_grdCarEne_Vitrages02.Columns(8).HeaderText = "Emn2"
            Case 1
                Me.T_grdCarEne_Vitrages03.Columns(0).HeaderText = TradText012
                Me.T_grdCarEne_Vitrages03.Columns(1).HeaderText = TradText084
                Me.T_grdCarEne_Vitrages03.Columns(2).HeaderText = "Te"
                Me.T_grdCarEne_Vitrages03.Columns(3).HeaderText = "Re1"
                Me.T_grdCarEne_Vitrages03.Columns(4).HeaderText = "Ae1"
                Me.T_grdCarEne_Vitrages03.Columns(5).HeaderText = "Emn1"
                Me.T_grdCarEne_Vitrages03.Columns(6).HeaderText = "Re2"
                Me.T_grdCarEne_Vitrages03.Columns(7).HeaderText = "Ae2"
                Me.T_grdCarEne_Vitrages03.Columns(8).HeaderText = "Emn2"
            Case 2
                Me.T_grdCarEne_Vitrages01.Columns(0).HeaderText = "Te"
                Me.T_grdCarEne_Vitrages01.Columns(1).HeaderText = "Re1"
                Me.T_grdCarEne_Vitrages01.Columns(2).HeaderText = "Ae1"
                Me.T_grdCarEne_Vitrages01.Columns(3).HeaderText = "Emn1"
                Me.T_grdCarEne_Vitrages01.Columns(4).HeaderText = "Re2"
                Me.T_grdCarEne_Vitrages01.Columns(5).HeaderText = "Ae2"
                Me.T_grdCarEne_Vitrages01.Columns(6).HeaderText = "Emn2"
            Case 3
                Me.T_grdCarEne_Vitrages00.Columns(0).HeaderText = TradText088
                Me.T_grdCarEne_Vitrages00.Columns(1).HeaderText = TradText084
                Me.T_grdCarEne_Vitrages00.Columns(2).HeaderText = "Te"
                Me.T_grdCarEne_Vitrages00.Columns(3).HeaderText = "Re1"
                Me.T_grdCarEne_Vitrages00.Columns(4).HeaderText = "Ae1"
                Me.T_grdCarEne_Vitrages00.Columns(5).HeaderText = "Emn1"
                Me.T_grdCarEne_Vitrages00.Columns(6).HeaderText = "Re2"
                Me.T_grdCarEne_Vitrages00.Columns(7).HeaderText = "Ae2"
                Me.T_grdCarEne_Vitrages00.Columns(8).HeaderText = "Emn2"
        End Select

        ' Every luminous grid gets the same five headers, whatever value x selects.
        Select Case x
            Case 0
                Me.T_grdCarLum_Vitrages02.Columns(0).HeaderText = "Tl"
                Me.T_grdCarLum_Vitrages02.Columns(1).HeaderText = "Rl1"
                Me.T_grdCarLum_Vitrages02.Columns(2).HeaderText = "Al1"
                Me.T_grdCarLum_Vitrages02.Columns(3).HeaderText = "Rl2"
                Me.T_grdCarLum_Vitrages02.Columns(4).HeaderText = "Al2"
            Case 1
                Me.T_grdCarLum_Vitrages03.Columns(0).HeaderText = "Tl"
                Me.T_grdCarLum_Vitrages03.Columns(1).HeaderText = "Rl1"
                Me.T_grdCarLum_Vitrages03.Columns(2).HeaderText = "Al1"
                Me.T_grdCarLum_Vitrages03.Columns(3).HeaderText = "Rl2"
                Me.T_grdCarLum_Vitrages03.Columns(4).HeaderText = "Al2"
            Case 2
                Me.T_grdCarLum_Vitrages01.Columns(0).HeaderText = "Tl"
                Me.T_grdCarLum_Vitrages01.Columns(1).HeaderText = "Rl1"
                Me.T_grdCarLum_Vitrages01.Columns(2).HeaderText = "Al1"
                Me.T_grdCarLum_Vitrages01.Columns(3).HeaderText = "Rl2"
                Me.T_grdCarLum_Vitrages01.Columns(4).HeaderText = "Al2"
            Case 3
                Me.T_grdCarLum_Vitrages00.Columns(0).HeaderText = "Tl"
                Me.T_grdCarLum_Vitrages00.Columns(1).HeaderText = "Rl1"
                Me.T_grdCarLum_Vitrages00.Columns(2).HeaderText = "Al1"
                Me.T_grdCarLum_Vitrages00.Columns(3).HeaderText = "Rl2"
                Me.T_grdCarLum_Vitrages00.Columns(4).HeaderText = "Al2"
        End Select

    End Sub
	

    ''' <summary>
    ''' Forwards to the button handler, passing that button as sender with empty EventArgs, so the
    ''' image and the button act the same way.
    ''' </summary>
    Private Sub imgVerreFilm01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Call cmdVerreFilm01_Click(Me.cmdVerreFilm01, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Same forwarding for the second image and button.
    ''' </summary>
    Private Sub imgVerreFilm02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Call cmdVerreFilm02_Click(Me.cmdVerreFilm02, New System.EventArgs())
    End Sub

End Class
