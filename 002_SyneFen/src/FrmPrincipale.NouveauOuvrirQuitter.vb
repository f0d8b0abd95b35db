' Handles the main window's New, Open and Quit commands, plus the two thermal option buttons. New
' and Open both fill every control from a settings file through LoadAllName. They then replay the
' handlers of the listed chkMecanique boxes that are left unchecked, call Sauvegarde_Carac_Verres,
' and only after that set Appel_Lecture_Carac_Verre and Test_Lame_store to True before running
' Test_Allege_Obst and Grisage_Clef. Open also records the chosen path in a four-entry log through
' Write_File_Log. Quit asks for confirmation, removes temporary files, closes helper windows and
' ends the process.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports SyneFen.Declarations




Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

	'---------------------------------------------------------
	'----------------- Variables globales --------------------
	'---------------------------------------------------------
	
	'---------------------------------------------------------
	'-Permet de savoir si la fenetre c: est l'appelant de cette
	'-maniere isn peut lancer la function de calcul avec
	'-affichage des resultats 
	'---------------------------------------------------------
	Public Appel_Lecture_Carac_Verre As Boolean
	
	'---------------------------------------------------------
	'Sub mnuNouveau_Click()
	'---------------------------------------------------------
	Public Sub mnuNouveau_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNouveau.Click, Tbar02_Nouveau.Click
		' Declarations.isVDLoaded is False for the whole run of Nouveau and is set True again once
		' it returns.
		Declarations.isVDLoaded = False
		Call Nouveau()
		Declarations.isVDLoaded = True
	End Sub
	
	'---------------------------------------------------------
	'Sub Nouveau()
	'---------------------------------------------------------
	Public Sub Nouveau()
		' An empty path leaves the reset settings tied to no chosen file; mnuouvrir_Click later
		' sets it to the opened file.
		sPathSave = ""
		' Stays False while controls are reloaded and replayed, and becomes True only after
		' Sauvegarde_Carac_Verres has run.
		Appel_Lecture_Carac_Verre = False
		
		' Held False during the reload; it is set True just before Test_Allege_Obst is called.
		Test_Lame_store = False
		Mod_Vit_Ventil_OK = True
		Mod_Joint_Scellement_OK = True
		
		'Init du fichier Save
		MyFileName = GetSetting(My.Application.Info.Title, "SAVE", "SV", PATHTEMP & "\DefaultFiles\Default_user.sv")
		' MyFileName comes from the SV value in the SAVE section stored under the application
		' title, or from Default_user.sv in PATHTEMP\DefaultFiles when no value is stored.
		' DoEvents lets pending window messages be handled before the controls are reloaded.
		System.Windows.Forms.Application.DoEvents()
		Dim iGlass As Short
		'Init all Object
		Call LoadAllName(Me, MyFileName, True)
		
		' Enabled after the load, so a file value cannot leave this combo disabled before the
		' handlers below run.
		cboStore05.Enabled = True
		
		' The catch is empty, so an exception anywhere in this block silently skips every later
		' step, including the reset of the glass IDs.
		Try
			
			' A handler is called directly only for a box left Unchecked by the load, so controls
			' that depend on it take their unchecked layout. Checked boxes keep the state read
			' from the file.
			If chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked Then
				Call chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
			End If
			
			' The counter only selects which box to test; the If chain visits boxes 02, 03 and 04
			' in that order.
			For i = 2 To 4
				If i = 2 Then
					If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						Call chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
					End If
				ElseIf i = 3 Then 
					If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						Call chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
					End If
				ElseIf i = 4 Then 
					If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						Call chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
					End If
				End If
			Next 
			
			' Same pattern for boxes 06 to 09.
			For i = 6 To 9
				If i = 6 Then
					If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						Call chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
					End If
				ElseIf i = 7 Then 
					If chkMecanique07.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						Call chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
					End If
				ElseIf i = 8 Then 
					If chkMecanique08.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						Call chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
					End If
				ElseIf i = 9 Then 
					If chkMecanique09.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						Call chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
					End If
				End If
			Next 
			
			' Same pattern for boxes 18 and 19.
			For i = 18 To 19
				If i = 18 Then
					If chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						Call chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
					End If
				ElseIf i = 19 Then 
					If chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						Call chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
					End If
				End If
			Next 
			
			' Runs after the checkbox replay, so it sees the final control states. The flag is
			' raised only afterwards.
			Sauvegarde_Carac_Verres()
			Appel_Lecture_Carac_Verre = True
			
			Test_Lame_store = True
			Test_Allege_Obst()
			
			Grisage_Clef()
			
			' Clears the four slots 0 to 3, then the four spectral glass IDs and the store ID, so
			' no glass chosen before the reset survives.
			For iGlass = 0 To 3
				arrayGlassID(iGlass) = 0
			Next 
			
			glassID_Spectral03 = 0
			glassID_Spectral02 = 0
			glassID_Spectral01 = 0
			glassID_Spectral00 = 0
			id_spectral_store = 0
			
		Catch excep As System.Exception
			
		End Try
		
	End Sub
	
	'---------------------------------------------------------
	'Private Sub optThermique00_CheckedChanged()
	'---------------------------------------------------------
	Private Sub optThermique00_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optThermique00.CheckedChanged
		
		' Branches on optThermique01, not on this button. Both option handlers therefore give the
		' same layout for the same state, except for the grid width set in the other handler.
		If optThermique01.Checked = True Then
			fraThermique01.Visible = True
			ChChoixLocal00.CheckState = System.Windows.Forms.CheckState.Unchecked
			ChChoixLocal01.CheckState = System.Windows.Forms.CheckState.Unchecked
			ChChoixLocal00.Visible = False
			ChChoixLocal01.Visible = False
			ChChoixLocal04.Visible = True
			ChckChoixZone00.CheckState = System.Windows.Forms.CheckState.Unchecked
			ChckChoixZone00.Visible = False
			InitialFlexGrid2()
			CondSpecTi()
		ElseIf optThermique01.Checked = False Then 
			fraThermique01.Visible = False
			ChChoixLocal00.Visible = True
			ChChoixLocal01.Visible = True
			ChChoixLocal04.Visible = False
			ChckChoixZone00.Visible = True
		End If
		
	End Sub
	
	'---------------------------------------------------------
	'Private Sub optThermique01_CheckedChanged()
	'---------------------------------------------------------
	Private Sub optThermique01_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optThermique01.CheckedChanged
		
		If optThermique01.Checked = True Then
			fraThermique01.Visible = True
			ChChoixLocal00.CheckState = System.Windows.Forms.CheckState.Unchecked
			ChChoixLocal01.CheckState = System.Windows.Forms.CheckState.Unchecked
			ChChoixLocal00.Visible = False
			ChChoixLocal01.Visible = False
			ChChoixLocal04.Visible = True
			ChckChoixZone00.CheckState = System.Windows.Forms.CheckState.Unchecked
			ChckChoixZone00.Visible = False
			' Only this handler widens the condition grid to match GroupPanel_exposition before it
			' is reinitialised.
			T_MSFlexGridCondition.Width = GroupPanel_exposition.Width
			InitialFlexGrid2()
			CondSpecTi()
		ElseIf optThermique01.Checked = False Then 
			fraThermique01.Visible = False
			ChChoixLocal00.Visible = True
			ChChoixLocal01.Visible = True
			ChChoixLocal04.Visible = False
			ChckChoixZone00.Visible = True
		End If
		
	End Sub
	
	'---------------------------------------------------------
	'Public Sub mnuouvrir_Click()
	'---------------------------------------------------------
	Public Sub mnuouvrir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOuvrir.Click, Tbar02_Ouvrir.Click
		
		Dim sFileNameLog, sLog, MyInstDirOpen As String
		
		' Same path that Write_File_Log rebuilds for itself.
		sFileNameLog = PATHTEMP & "\Temp\FileOpen_Log.txt"
		
		Dim OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog
		
		' The Tag holds the start folder. A Tag of Nothing also compares equal to "" here, so
		' PATHTEMP is used in that case too.
		If mnuFichier1.Tag = "" Then
			MyInstDirOpen = PATHTEMP
		Else
			MyInstDirOpen = CStr(mnuFichier1.Tag)
		End If
		
		With OpenFileDialog1
			.InitialDirectory = MyInstDirOpen
			' FilterIndex is 1-based, so index 1 selects the .sv entry first.
			.Filter = "(*.sv)|*.sv|All files (*.*)|*.*"
			.FilterIndex = 1
		End With
		
		' On Cancel nothing is loaded, but the control replay after End If still runs on the
		' current settings.
		If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			Try
				'Chemin complet du fichier à ouvrir avec son extension :
				sLog = OpenFileDialog1.FileName
				' An empty name leaves the sub at once, so the dialog is not disposed here and the
				' replay below is skipped.
				If sLog = "" Then
					Exit Sub
				Else
					
					flagOpenFile = True
					
					'Init du fichier Save
					MyFileName = sLog
					' The file loaded is the one chosen in the dialog.
					sPathSave = MyFileName
					System.Windows.Forms.Application.DoEvents()
					'Init all Object
					Call LoadAllName(Me, MyFileName, True)
					' Runs only after LoadAllName succeeds. If the load throws, the path is not
					' logged and the message box is shown instead.
					Call Write_File_Log(sFileNameLog, sLog)
					
					Load_Menu_File_Opened()
					
					Call Draw_frmCompositionVitrage_Virtage()
					
				End If
				
			Catch excep As System.Exception
				' After the message, execution continues past the Try, so the replay below still
				' runs on whatever was loaded.
				MsgBox(excep.Message, MsgBoxStyle.Exclamation)
				
			End Try
			
			
		End If
		OpenFileDialog1.Dispose()
		OpenFileDialog1 = Nothing
		
		
		' Same replay as in Nouveau, but the glass and spectral IDs are not reset here.
		If chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			Call chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
		End If
		
		For i = 2 To 4
			If i = 2 Then
				If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					Call chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				End If
			ElseIf i = 3 Then 
				If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					Call chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				End If
			ElseIf i = 4 Then 
				If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					Call chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
				End If
			End If
		Next 
		
		For i = 6 To 9
			If i = 6 Then
				If chkMecanique06.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					Call chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
				End If
			ElseIf i = 7 Then 
				If chkMecanique07.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					Call chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
				End If
			ElseIf i = 8 Then 
				If chkMecanique08.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					Call chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
				End If
			ElseIf i = 9 Then 
				If chkMecanique09.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					Call chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
				End If
			End If
		Next 
		
		For i = 18 To 19
			If i = 18 Then
				If chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					Call chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
				End If
			ElseIf i = 19 Then 
				If chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					Call chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
				End If
			End If
		Next 
		
		' As in Nouveau, the glass characteristics are saved before Appel_Lecture_Carac_Verre is
		' set to True.
		Sauvegarde_Carac_Verres()
		Appel_Lecture_Carac_Verre = True
		
		Test_Lame_store = True
		Test_Allege_Obst()
		
		Grisage_Clef()
		
	End Sub
	
	'---------------------------------------------------------
	'Private Sub Write_File_Log(NomFic, sLog)
	'---------------------------------------------------------
	Private Sub Write_File_Log(ByVal NomFic As String, ByVal sLog As String)
		Dim FileOpen_Flag As Boolean
		Dim i As Short
		Dim Cpt_file As Short
		Dim OneLine, sFileLog As String
		Dim fic_log As Short
		
		' Log(0) is the newest entry and Log(3) the oldest.
		Dim Log(3) As Object
		
		Cpt_file = 1
		
		sFileLog = PATHTEMP & "\Temp\FileOpen_Log.txt"
		
		' When the log does not exist, no line is read, and Log(1) to Log(3) stay Nothing and are
		' written as empty lines.
		FileOpen_Flag = FileExistCondition(sFileLog)
		
		Try
			
			If FileOpen_Flag = True Then
				
				fic_log = FreeFile()
				FileOpen(fic_log, sFileLog, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
				
				'On lit jusqu'a la fin du fichier
				Do While Not EOF(fic_log)
					
					OneLine = LineInput(fic_log)
					
					' Only the first four lines are kept. Cpt_file goes past 4 and any further
					' lines are read and ignored.
					If Cpt_file = 1 Then
						Log(0) = OneLine
						Cpt_file = Cpt_file + 1
					ElseIf Cpt_file = 2 Then 
						Log(1) = OneLine
						Cpt_file = Cpt_file + 1
					ElseIf Cpt_file = 3 Then 
						Log(2) = OneLine
						Cpt_file = Cpt_file + 1
					ElseIf Cpt_file = 4 Then 
						Log(3) = OneLine
						Cpt_file = Cpt_file + 1
					End If
				Loop 
				
				FileClose(fic_log)
			End If
			
		Catch excep As System.Exception
			
		End Try
		
		' Errors while reading were swallowed above, so Log keeps whatever lines were read before
		' the failure.
		Try
			
			fic_log = FreeFile()
			
			If FileOpen_Flag = True Then
				' Deleting first makes the Append below create a new file, so the whole list is
				' rewritten rather than added to.
				Kill(sFileLog)
				
				FileOpen(fic_log, sFileLog, OpenMode.Append)
				
				' Shifts the entries down one place and puts the new path first. Example: A,B,C,D
				' followed by opening E gives E,A,B,C, and D is dropped.
				Log(3) = Log(2)
				Log(2) = Log(1)
				Log(1) = Log(0)
				Log(0) = sLog
				
				For i = 0 To 3
					' Each entry is written with a bare line feed, so the file always ends up with
					' exactly four lines.
					Print(fic_log, Log(i) & vbLf)
				Next 
				FileClose(fic_log)
			Else
				FileOpen(fic_log, sFileLog, OpenMode.Append)
				
				Log(3) = Log(2)
				Log(2) = Log(1)
				Log(1) = Log(0)
				Log(0) = sLog
				
				For i = 0 To 3
					Print(fic_log, Log(i) & vbLf)
				Next 
				FileClose(fic_log)
			End If
			
		Catch excep1 As System.Exception
			
		End Try
		
	End Sub
	
	'---------------------------------------------------------
	'Sub mnuQuitter_Click()
	'---------------------------------------------------------
	Public Sub mnuQuitter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuQuitter.Click
		Dim msgResponse As Short
		'Ajout d'un msg
		msgResponse = MsgBox(Declarations.TradText210, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Declarations.TradText034)
		' Answering No leaves before any cleanup, so nothing is closed or deleted.
		If msgResponse = MsgBoxResult.No Then
			Exit Sub
		End If
		
		DeleteFileLanguageEx()
		
		'---------------------------------------------------------------------------------
		'-------------   Fermer Updater                       ----------------------------
		'---------------------------------------------------------------------------------
		CloseUpdater()
		
		'-------------------------------------------------------------------------------
		'------- Fermeture de la fenetre SumatraPDF ------------------------------------
		'-------------------------------------------------------------------------------
		SumatraPDFControl.CloseSumatraPDF()
		
		' Assistant.ini is removed only when present, so a missing file raises no error.
		If System.IO.File.Exists((PATHTEMP & "\Assistant.ini")) Then
			Kill((PATHTEMP & "\Assistant.ini"))
		End If
		
		' FileClose with no arguments closes every file opened with FileOpen. End then stops the
		' application at once, without raising the form closing events.
		FileClose()
		End
	End Sub
	
End Class
