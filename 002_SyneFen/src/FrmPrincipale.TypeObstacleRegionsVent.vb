' Event handlers of the main form cover three things: the five wind localisation option buttons,
' the two obstacle type option buttons, and the Save and Save As commands. Each localisation
' handler passes its fixed index to Neige_Et_Vent.Opt_Vent_Clique and shows
' Neige_Et_Vent.Calcul_Ks in txtMecanique00. It then replays the handlers of whichever
' chkMecanique02 to 04 boxes are checked. The obstacle handlers clear the obstacle, Allege and
' radiator fields, switch which inputs are editable for the chosen type, and redraw the
' composition view. Both save commands write the form through SaveAllName to the path in
' sPathSave, append that path to the open-file log and reload the recent-files menu; Save asks for
' a path only while sPathSave is empty.
Option Strict Off
Option Explicit On

Imports DevComponents.DotNetBar
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
	
	''' <summary>
	''' Localisation option 0; the four handlers after this one repeat the same sequence with only
	''' the index changed.
	''' </summary>
	Public Sub OptLocalisation2_00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation2_00.Click
		Dim Index As Short = 0
		
		' The selection is passed to Neige_Et_Vent before Calcul_Ks is read on the next line, so
		' this call must stay first.
		Call Neige_Et_Vent.Opt_Vent_Clique(Index)
		' With the "##0.0#" pattern one decimal is always written and a second only when non-zero:
		' 1.234 becomes "1.23" and 12 becomes "12.0".
		txtMecanique00.Text = VB6.Format(Neige_Et_Vent.Calcul_Ks, "##0.0#")
		' Each pass reaches exactly one branch, so boxes 02, 03 and 04 are visited in that order.
		' Only checked boxes have their CheckValueChanged handler run again, with a fresh
		' EventArgs; unchecked boxes are left untouched.
		For i = 2 To 4
			If i = 2 Then
				If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				End If
			ElseIf i = 3 Then 
				If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				End If
			ElseIf i = 4 Then 
				If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
				End If
			End If
		Next 
	End Sub
	
	''' <summary>
	''' Same sequence as OptLocalisation2_00_Click, with index 1.
	''' </summary>
	Public Sub OptLocalisation2_01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation2_01.Click
		Dim Index As Short = 1
		
		Call Neige_Et_Vent.Opt_Vent_Clique(Index)
		txtMecanique00.Text = VB6.Format(Neige_Et_Vent.Calcul_Ks, "##0.0#")
		For i = 2 To 4
			If i = 2 Then
				If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				End If
			ElseIf i = 3 Then 
				If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				End If
			ElseIf i = 4 Then 
				If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
				End If
			End If
		Next 
	End Sub
	
	''' <summary>
	''' Same sequence as OptLocalisation2_00_Click, with index 2.
	''' </summary>
	Public Sub OptLocalisation2_02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation2_02.Click
		Dim Index As Short = 2
		
		Call Neige_Et_Vent.Opt_Vent_Clique(Index)
		txtMecanique00.Text = VB6.Format(Neige_Et_Vent.Calcul_Ks, "##0.0#")
		For i = 2 To 4
			If i = 2 Then
				If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				End If
			ElseIf i = 3 Then 
				If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				End If
			ElseIf i = 4 Then 
				If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
				End If
			End If
		Next 
	End Sub
	
	''' <summary>
	''' Same sequence as OptLocalisation2_00_Click, with index 3.
	''' </summary>
	Public Sub OptLocalisation2_03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation2_03.Click
		Dim Index As Short = 3
		
		Call Neige_Et_Vent.Opt_Vent_Clique(Index)
		txtMecanique00.Text = VB6.Format(Neige_Et_Vent.Calcul_Ks, "##0.0#")
		For i = 2 To 4
			If i = 2 Then
				If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				End If
			ElseIf i = 3 Then 
				If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				End If
			ElseIf i = 4 Then 
				If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
				End If
			End If
		Next 
	End Sub
	
	''' <summary>
	''' Same sequence as OptLocalisation2_00_Click, with index 4.
	''' </summary>
	Public Sub OptLocalisation2_04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation2_04.Click
		Dim Index As Short = 4
		
		Call Neige_Et_Vent.Opt_Vent_Clique(Index)
		txtMecanique00.Text = VB6.Format(Neige_Et_Vent.Calcul_Ks, "##0.0#")
		For i = 2 To 4
			If i = 2 Then
				If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				End If
			ElseIf i = 3 Then 
				If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				End If
			ElseIf i = 4 Then 
				If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
					Call chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
				End If
			End If
		Next 
	End Sub
	
	
	' ********************************************
	' Double clic - Obstacle 00
	Private Sub OptObstacle00_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptObstacle00.CheckedChanged
		
		' CheckedChanged fires both when the button is checked and when it is unchecked, so this
		' guard limits the work to the button being selected. Checked is resolved late-bound on
		' the Object sender because Option Strict is Off.
		If eventSender.Checked Then
			TxtHauteurAllege.Text = ""
			txtLargeurAllege.Text = ""
			txtTe_Allege.Text = ""
			txtRe_Allege.Text = ""
			txtEm_Allege.Text = ""
			
			' SelectedIndex 0 requires each of the three combos to hold at least one item; on an
			' empty combo the assignment throws.
			For i = 0 To 2
				If i = 0 Then
					CboObstacles00.SelectedIndex = 0
				ElseIf i = 1 Then 
					CboObstacles01.SelectedIndex = 0
				ElseIf i = 2 Then 
					CboObstacles02.SelectedIndex = 0
				End If
			Next 
			
			' Variables (Obstacles 00 à 04 ) remise à zéro pour récupération des données
			For i = 0 To 4
				' The thermal resistance boxes are shifted by one against the obstacle number:
				' obstacle 00 uses txtResist_ThermObstacle01, up to obstacle 04 with
				' txtResist_ThermObstacle05. txtResist_ThermObstacle00 goes with the Allege inputs
				' enabled further down. A material SelectedIndex of -1 leaves the combo with no
				' selection.
				If i = 0 Then
					' Obstacle 00
					TxtHauteurObstacle00.Text = ""
					txtDistanceObstacle00.Text = ""
					txtEspace_HautObstacle00.Text = ""
					txtEspace_BasObstacle00.Text = ""
					txtEspace_LatObstacle00.Text = ""
					txtResist_ThermObstacle01.Text = ""
					CboMateriau00.SelectedIndex = -1
					txtTe_obstacle00.Text = ""
					txtRe_obstacle00.Text = ""
					txtEm_obstacle00.Text = ""
				ElseIf i = 1 Then 
					' Obstacle 01
					TxtHauteurObstacle01.Text = ""
					txtDistanceObstacle01.Text = ""
					txtEspace_HautObstacle01.Text = ""
					txtEspace_BasObstacle01.Text = ""
					txtEspace_LatObstacle01.Text = ""
					txtResist_ThermObstacle02.Text = ""
					CboMateriau01.SelectedIndex = -1
					txtTe_obstacle01.Text = ""
					txtRe_obstacle01.Text = ""
					txtEm_obstacle01.Text = ""
				ElseIf i = 2 Then 
					' Obstacle 02
					TxtHauteurObstacle02.Text = ""
					txtDistanceObstacle02.Text = ""
					txtEspace_HautObstacle02.Text = ""
					txtEspace_BasObstacle02.Text = ""
					txtEspace_LatObstacle02.Text = ""
					txtResist_ThermObstacle03.Text = ""
					CboMateriau02.SelectedIndex = -1
					txtTe_obstacle02.Text = ""
					txtRe_obstacle02.Text = ""
					txtEm_obstacle02.Text = ""
				ElseIf i = 3 Then 
					' Obstacle 03
					TxtHauteurObstacle03.Text = ""
					txtDistanceObstacle03.Text = ""
					txtEspace_HautObstacle03.Text = ""
					txtEspace_BasObstacle03.Text = ""
					txtEspace_LatObstacle03.Text = ""
					txtResist_ThermObstacle04.Text = ""
					CboMateriau03.SelectedIndex = -1
					txtTe_obstacle03.Text = ""
					txtRe_obstacle03.Text = ""
					txtEm_obstacle03.Text = ""
				ElseIf i = 4 Then 
					' Obstacle 04
					TxtHauteurObstacle04.Text = ""
					txtDistanceObstacle04.Text = ""
					txtEspace_HautObstacle04.Text = ""
					txtEspace_BasObstacle04.Text = ""
					txtEspace_LatObstacle04.Text = ""
					txtResist_ThermObstacle05.Text = ""
					CboMateriau04.SelectedIndex = -1
					txtTe_obstacle04.Text = ""
					txtRe_obstacle04.Text = ""
					txtEm_obstacle04.Text = ""
				End If
			Next 
			
			' Désactivation radiateur sous la fenêtre
			txtRadiateur00.Text = ""
			txtRadiateur01.Text = ""
			txtRadiateur02.Text = ""
			txtRadiateur03.Text = ""
			txtRadiateur04.Text = ""
			
			' For this type the Allege height and width are locked, because they are filled from
			' the disposition fields below. Distance, spacings, thermal resistance, its edit
			' button and the tint stay editable, while Te, Re and Em remain disabled.
			TxtHauteurAllege.Enabled = False
			txtLargeurAllege.Enabled = False
			txtDistanceAllege.Enabled = True
			txtEspace_HautAllege.Enabled = True
			txtEspace_BasAllege.Enabled = True
			txtEspace_LatAllege.Enabled = True
			txtResist_ThermObstacle00.Enabled = True
			cmdModifier_Resis_Term_Obstacle00.Enabled = True
			CboTeinte.Enabled = True
			txtTe_Allege.Enabled = False
			txtRe_Allege.Enabled = False
			txtEm_Allege.Enabled = False
			' Désactivation de la hauteur des obstacles 00 à 02
			Dim j As Short
			' The widths of obstacles 00 to 02 are cleared here; the widths of obstacles 03 and 04
			' are not changed by this handler.
			For j = 0 To 2
				If j = 0 Then
					TxtHauteurObstacle00.Text = ""
					txtLargeurObstacle00.Text = ""
				ElseIf j = 1 Then 
					TxtHauteurObstacle01.Text = ""
					txtLargeurObstacle01.Text = ""
				ElseIf j = 2 Then 
					TxtHauteurObstacle02.Text = ""
					txtLargeurObstacle02.Text = ""
				End If
			Next 
			
			' All six obstacle checkboxes end up disabled and unchecked under this type.
			' chkObstacles05 may be re-enabled by the calculation-type check further down.
			chkObstacles00.Enabled = False
			chkObstacles01.Enabled = False
			chkObstacles02.Enabled = False
			chkObstacles03.Enabled = False
			chkObstacles04.Enabled = False
			chkObstacles05.Enabled = False
			chkObstacles00.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkObstacles01.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkObstacles02.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkObstacles03.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkObstacles04.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkObstacles05.CheckState = System.Windows.Forms.CheckState.Unchecked
			
			
			
			' Affichage de la menuiserie
			TxtHauteurAllege.Text = txtDisposition01.Text
			txtLargeurAllege.Text = txtDisposition00.Text
			
			' Counterpart of the GarderValMem_All call in OptObstacle01_CheckedChanged, which runs
			' only when all five Allege distance, spacing and resistance fields are filled.
			tabmem1.AfficherValMem_All()
			
			' The check runs only when both fields hold text; getNum then Val converts them. For
			' example, a lateral spacing of 150 with a distance of 100 shows message TradText158,
			' while 80 against 100 passes silently.
			If txtEspace_LatAllege.Text <> "" AndAlso txtDistanceAllege.Text <> "" Then
				If Val(getNum(txtEspace_LatAllege.Text)) > Val(getNum(txtDistanceAllege.Text)) Then
					MsgBox(TradText158, MsgBoxStyle.OkOnly, textVersion)
				End If
			End If
			
			' chkObstacles05 follows chkTypesDeCalculs03: when it is checked the box is forced off
			' and disabled, and when it is unchecked the box is enabled. In the Indeterminate
			' state neither branch runs, and the box keeps whatever state the lines above gave it.
			If chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked Then
				chkObstacles05.CheckState = System.Windows.Forms.CheckState.Unchecked
				chkObstacles05.Enabled = False
			ElseIf chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Unchecked Then 
				chkObstacles05.Enabled = True
			End If
			
			'permet de redimensionner le tracé
			frmCompositionVitrage.PictComp.Refresh()
			
		End If
	End Sub
	
	
	' ********************************************
	' Double clic - Obstacle 01
	Private Sub OptObstacle01_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptObstacle01.CheckedChanged
		
		' Same checked-only guard as OptObstacle00_CheckedChanged.
		If eventSender.Checked Then
			TxtHauteurAllege.Text = ""
			txtLargeurAllege.Text = ""
			txtTe_Allege.Text = ""
			txtRe_Allege.Text = ""
			txtEm_Allege.Text = ""
			
			' The tab changes apply only while No_Obstade is enabled. fraObstacle02and04 and
			' Tab_Presence are shown and selected unless Tap_imformation is visible, in which case
			' both are hidden instead.
			If No_Obstade.Enabled = True Then
				If Tap_imformation.Visible = False Then
					fraObstacle02and04.Visible = True
					Tab_Presence.Visible = True
					TabControl_header.SelectedTab = fraObstacle02and04
				Else
					fraObstacle02and04.Visible = False
					Tab_Presence.Visible = False
				End If
			End If
			
			For i = 0 To 2
				If i = 0 Then
					CboObstacles00.SelectedIndex = 0
				ElseIf i = 1 Then 
					CboObstacles01.SelectedIndex = 0
				ElseIf i = 2 Then 
					CboObstacles02.SelectedIndex = 0
				End If
			Next 
			
			' Variables (Obstacles 00 à 04 ) remise à zéro pour récupération des données
			For i = 0 To 4
				If i = 0 Then
					' Obstacle 00
					TxtHauteurObstacle00.Text = ""
					txtDistanceObstacle00.Text = ""
					txtEspace_HautObstacle00.Text = ""
					txtEspace_BasObstacle00.Text = ""
					txtEspace_LatObstacle00.Text = ""
					txtResist_ThermObstacle01.Text = ""
					CboMateriau00.SelectedIndex = -1
					txtTe_obstacle00.Text = ""
					txtRe_obstacle00.Text = ""
					txtEm_obstacle00.Text = ""
				ElseIf i = 1 Then 
					' Obstacle 01
					TxtHauteurObstacle01.Text = ""
					txtDistanceObstacle01.Text = ""
					txtEspace_HautObstacle01.Text = ""
					txtEspace_BasObstacle01.Text = ""
					txtEspace_LatObstacle01.Text = ""
					txtResist_ThermObstacle02.Text = ""
					CboMateriau01.SelectedIndex = -1
					txtTe_obstacle01.Text = ""
					txtRe_obstacle01.Text = ""
					txtEm_obstacle01.Text = ""
				ElseIf i = 2 Then 
					' Obstacle 02
					TxtHauteurObstacle02.Text = ""
					txtDistanceObstacle02.Text = ""
					txtEspace_HautObstacle02.Text = ""
					txtEspace_BasObstacle02.Text = ""
					txtEspace_LatObstacle02.Text = ""
					txtResist_ThermObstacle03.Text = ""
					CboMateriau02.SelectedIndex = -1
					txtTe_obstacle02.Text = ""
					txtRe_obstacle02.Text = ""
					txtEm_obstacle02.Text = ""
				ElseIf i = 3 Then 
					' Obstacle 03
					TxtHauteurObstacle03.Text = ""
					txtDistanceObstacle03.Text = ""
					txtEspace_HautObstacle03.Text = ""
					txtEspace_BasObstacle03.Text = ""
					txtEspace_LatObstacle03.Text = ""
					txtResist_ThermObstacle04.Text = ""
					CboMateriau03.SelectedIndex = -1
					txtTe_obstacle03.Text = ""
					txtRe_obstacle03.Text = ""
					txtEm_obstacle03.Text = ""
				ElseIf i = 4 Then 
					' Obstacle 04
					TxtHauteurObstacle04.Text = ""
					txtDistanceObstacle04.Text = ""
					txtEspace_HautObstacle04.Text = ""
					txtEspace_BasObstacle04.Text = ""
					txtEspace_LatObstacle04.Text = ""
					txtResist_ThermObstacle05.Text = ""
					CboMateriau04.SelectedIndex = -1
					txtTe_obstacle04.Text = ""
					txtRe_obstacle04.Text = ""
					txtEm_obstacle04.Text = ""
				End If
			Next 
			
			txtRadiateur00.Text = ""
			txtRadiateur01.Text = ""
			txtRadiateur02.Text = ""
			txtRadiateur03.Text = ""
			txtRadiateur04.Text = ""
			
			' This is the reverse of obstacle type 00: every Allege input is locked and all six
			' obstacle checkboxes become selectable.
			TxtHauteurAllege.Enabled = False
			txtLargeurAllege.Enabled = False
			txtDistanceAllege.Enabled = False
			txtEspace_HautAllege.Enabled = False
			txtEspace_BasAllege.Enabled = False
			txtEspace_LatAllege.Enabled = False
			txtResist_ThermObstacle00.Enabled = False
			cmdModifier_Resis_Term_Obstacle00.Enabled = False
			CboTeinte.Enabled = False
			txtTe_Allege.Enabled = False
			txtRe_Allege.Enabled = False
			txtEm_Allege.Enabled = False
			chkObstacles00.Enabled = True
			chkObstacles01.Enabled = True
			chkObstacles02.Enabled = True
			chkObstacles03.Enabled = True
			chkObstacles04.Enabled = True
			chkObstacles05.Enabled = True
			
			' The Allege distance, spacing and resistance fields are not cleared above, so they
			' still hold values entered under the other type. Those values are passed to
			' GarderValMem_All only when all five are non-empty. Because And is used here, every
			' comparison is evaluated.
			If (txtDistanceAllege.Text <> "") And (txtEspace_HautAllege.Text <> "") And (txtEspace_BasAllege.Text <> "") And (txtEspace_LatAllege.Text <> "") And (txtResist_ThermObstacle00.Text <> "") Then
				
				Call tabmem1.GarderValMem_All()
			End If
			
			
			' This compares whatever Allege values remain in the now-disabled fields, using the
			' same rule as in OptObstacle00_CheckedChanged.
			If txtEspace_LatAllege.Text <> "" AndAlso txtDistanceAllege.Text <> "" Then
				If Val(getNum(txtEspace_LatAllege.Text)) > Val(getNum(txtDistanceAllege.Text)) Then
					MsgBox(TradText158, MsgBoxStyle.OkOnly, textVersion)
				End If
			End If
			
			' Same chkTypesDeCalculs03 rule as in OptObstacle00_CheckedChanged; it overrides the
			' enabling of chkObstacles05 done just above.
			If chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked Then
				chkObstacles05.CheckState = System.Windows.Forms.CheckState.Unchecked
				chkObstacles05.Enabled = False
			ElseIf chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Unchecked Then 
				chkObstacles05.Enabled = True
			End If
			
			'permet de redimensionner le tracé
			Draw_frmCompositionVitrage_Obstacle()
			
		End If
	End Sub
	
	''' <summary>
	''' Handles both the menu item and the toolbar button.
	''' </summary>
	Public Sub mnuEnregistrer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEnregistrer.Click, Tbar02_Enregistrer.Click
		Dim PathFileOpen_File_Log As String
		Dim fent As Short
		Dim reponse As Short
		Dim fileDialog As SaveFileDialog
		
		fileDialog = New SaveFileDialog()
		
		' The recent-files log lives in the Temp subfolder of PATHTEMP and is shared with Save As.
		PathFileOpen_File_Log = PATHTEMP & "\Temp\FileOpen_Log.txt"
		Try
			' Once sPathSave is set, by an earlier save through the dialog or by Save As, saving
			' happens without any prompt.
			If sPathSave <> "" Then
				' Dir returns an empty string when the file is absent, so the existing file is
				' deleted only when present; SaveAllName then writes it anew.
				If Dir(sPathSave, FileAttribute.Normal) <> "" Then Kill(sPathSave)
				
				Call SaveAllName(Me, sPathSave, True)
				
				' Sauvegarde du chemin en cours du fichier de sauvegarde pour l'affichage du fichier ouvert le plus récent
				Call Write_File_Log(PathFileOpen_File_Log, sPathSave)
				
				' Affiche le menu fichier avec la liste des derniers fichiers ouverts
				Call Load_Menu_File_Opened()
				
			Else
				With fileDialog 
					.DefaultExt = "sv"
					' The dialog starts in PATHTEMP with the default document name.
					.FileName = PATHTEMP & "\Document SyneFen"
					.Filter = "(*.sv)|*.sv|All files (*.*)|*.*"
					.FilterIndex = 1
					.OverwritePrompt = True
					.Title = "Save File Dialog"
					
				End With
				' If the dialog is cancelled, nothing is written and sPathSave stays empty, so the
				' next Save prompts again.
				If fileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
					sPathSave = fileDialog.FileName
					fent = FreeFile
					If sPathSave <> "" Then
						Call SaveAllName(Me, sPathSave, True)
						
						' Sauvegarde du chemin en cours du fichier de sauvegarde pour l'affichage du fichier ouvert le plus récent
						Call Write_File_Log(PathFileOpen_File_Log, sPathSave)
						
						' Affiche le menu fichier avec la liste des derniers fichiers ouverts
						Call Load_Menu_File_Opened()
					End If
				End If
				' The dialog is created on every call but disposed only on this branch.
				fileDialog.Dispose()
				fileDialog = Nothing
				
			End If
		Catch ex As Exception
			' Error number 0 is passed over silently. Any other failure shows the save-error
			' message.
			If Err.Number <> 0 Then
				reponse = MsgBox(TradText153, MsgBoxStyle.Critical, TradText070)
			End If
		End Try
	End Sub
	
	''' <summary>
	''' Unlike Save, this always shows the dialog, prefilled with the current path when one is
	''' known.
	''' </summary>
	Public Sub mnuEnregistrerSous_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEnregistrersous.Click
		Dim PathFileOpen_File_Log As String
		Dim Fichier As String
		Dim fent As Short
		Dim myFileDlg As SaveFileDialog
		Dim strFileName As String
		
		myFileDlg = New SaveFileDialog()
		PathFileOpen_File_Log = PATHTEMP & "\Temp\FileOpen_Log.txt"
		
		If sPathSave <> "" Then myFileDlg.FileName = sPathSave Else myFileDlg.FileName = PATHTEMP & "\Document SyneFen"
		With myFileDlg
			.DefaultExt = "sv"
			.Filter = "(*.sv)|*.sv|All files (*.*)|*.*"
			.FilterIndex = 1
			.OverwritePrompt = True
			.Title = "Save File Dialog"
		End With
		
		If myFileDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			Try
				' Path.Combine returns its second argument unchanged when that argument is rooted.
				' The full path from the dialog therefore passes through, and the documents folder
				' would only prefix a relative name.
				strFileName = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, myFileDlg.FileName)
				Fichier = strFileName
				
				fent = FreeFile
				
				If Fichier <> "" Then
					' sPathSave is updated before writing, so later Save commands go to this file
					' without prompting. No existing file is deleted first here, unlike in Save.
					sPathSave = Fichier
					
					Call SaveAllName(Me, Fichier, True)
					
					' Sauvegarde du chemin en cours du fichier de sauvegarde pour l'affichage du fichier ouvert le plus récent
					Call Write_File_Log(PathFileOpen_File_Log, Fichier)
					
					' Affiche le menu fichier avec la liste des derniers fichiers ouverts
					Call Load_Menu_File_Opened()
					
				End If
			Catch excpt As Exception
				' Exceptions reach the caller instead of showing a message as Save does, and in
				' that case the disposal below is skipped.
				Throw excpt
			End Try
		End If
		myFileDlg.Dispose()
		myFileDlg = Nothing
	End Sub
End Class
