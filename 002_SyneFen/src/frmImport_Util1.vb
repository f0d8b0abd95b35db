' Imports a selected file into one of the user database folders and can return to the previous
' import form. On load, the form points the directory list at the user base folder under PATHTEMP,
' shows FichSelect and fills both combo boxes with translated choices. The import button picks an
' expected header label from the chosen destination folder and copies ChemCour\FichSelect there.
' If the copied file's first line starts with that label, it rewrites the file from the remaining
' lines. TabFicImp, FichSelect, ChemCour and LineTocopy are shared module state that must be set
' before this form runs.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmImport_Util1
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Closes this form before showing frmImport_Util, so only one of the two is visible.
	''' </summary>
	Private Sub cmdImport1_00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport1_00.Click
		
		Me.Close()
		
		frmImport_Util.Show()
		
		
	End Sub
	
	Private Sub cmdImport1_01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport1_01.Click
		Dim Fichier, FichDest, FichSours, strImport, frs, ChemDest As String
		
		Dim NumFic As Short
		Dim chain As String
		Dim chainDest As String
		Dim chainDebut As String
		Dim NbLignes As Object
		Dim i As Short
        Dim fs As Scripting.FileSystemObject = New Scripting.FileSystemObjectClass
		ReDim TabFicImp(0)
		ReDim TableauFichier(0)
		
		SaveAsDialog2Open.FileName = ChemCour & "\" & FichSelect
		
		Try
			Fichier = dirImport2.DirList(dirImport2.DirListIndex) & "\" & FichSelect
			NumFic = FreeFile
			FichDest = PATHTEMP & "\" & "Base Utilisateur\Stores\Toile\"
			FichSours = PATHTEMP & "\" & "Base Utilisateur\Vitrages\"
			strImport = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
			frs = My.Application.Info.DirectoryPath & "\Base VD_Stores\Toile\"
			ChemDest = dirImport2.DirList(dirImport2.DirListIndex) & "\"
			
			' Both sides are uppercased and compared as text, so case never matters. ChemDest ends
			' with a backslash, so it can only match the four folder paths, which also end with
			' one. Glazing folders use ChargerLabelVit and blind folders use ChargerLabelStore.
			' Any other folder aborts before copying.
			If StrComp(VB.UCase(ChemDest), VB.UCase(FichSours), CompareMethod.Text) = 0 Then
				chainDest = ChargerLabelVit(LineTocopy)

			ElseIf StrComp(VB.UCase(ChemDest), VB.UCase(strImport), CompareMethod.Text) = 0 Then
				chainDest = ChargerLabelVit(LineTocopy)

			ElseIf StrComp(VB.UCase(ChemDest), VB.UCase(FichDest), CompareMethod.Text) = 0 Then
				chainDest = ChargerLabelStore(LineTocopy)

			ElseIf StrComp(VB.UCase(ChemDest), VB.UCase(frs), CompareMethod.Text) = 0 Then
				chainDest = ChargerLabelStore(LineTocopy)

			Else
				MsgBox(TradText074, MsgBoxStyle.OkOnly, textVersion)
				Exit Sub
			End If
			''*****   on copie le fichier
			FileCopy(SaveAsDialog2Open.FileName, dirImport2.DirList(dirImport2.DirListIndex) & "\" & FichSelect)

			FileOpen(NumFic, Fichier, OpenMode.Input)
			chain = LineInput(NumFic)
			NbLignes = UBound(TabFicImp)
			
			' This is a prefix test on the first line. For example, with label "VIT", a first line
			' of "VIT;1" gives "VIT", which matches.
			chainDebut = VB.Left(chain, Len(chainDest))
			If chainDebut = chainDest Then
				Do Until EOF(NumFic)
					chain = LineInput(NumFic)
					NbLignes = UBound(TabFicImp)
					' The array keeps one spare slot at the end. After reading lines a and b,
					' TabFicImp holds a, b and an empty slot, with an upper bound of 2.
					ReDim Preserve TabFicImp(NbLignes + 1)
					TabFicImp(NbLignes) = chain
				Loop 

				FileClose(NumFic)
				' The file is deleted before reopening, so Append starts a new file. The first
				' line, already consumed by the test, is not written back.
				Kill(Fichier)
				NumFic = FreeFile
				NbLignes = UBound(TabFicImp)
				
				FileOpen(NumFic, Fichier, OpenMode.Append)
				
				' The loop also writes the empty last slot. PrintLine of vbCrLf then adds further
				' blank lines.
				For i = 0 To NbLignes
					PrintLine(NumFic, TabFicImp(i))
				Next i
				PrintLine(NumFic, vbCrLf)
				FileClose(NumFic)
			Else
				
				FileClose(NumFic)
			End If
			
			Me.Close()

		Catch ex As Exception
			' This also runs when the error came before FileOpen.
			FileClose(NumFic)
			MsgBox(ex.Message, MsgBoxStyle.OkOnly, textVersion)
		End Try
	End Sub
	
	Private Sub frmImport_Util1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = TradText330
		
		
		dirImport2.Path = PATHTEMP & "\" & "Base Utilisateur\"
		
		TxtImport.Text = FichSelect
		cboImport_Util00.Items.Clear()
		cboImport_Util01.Items.Clear()
		
		cboImport_Util00.Items.Add((TradText075))
		cboImport_Util00.Items.Add((TradText076))
		
		
		
		cboImport_Util01.Items.Add((TradText077))
		cboImport_Util01.Items.Add((TradText078))
		
		
		
		
		' Only the translation code below is covered; errors in the combo setup above are not
		' trapped here.
		On Error GoTo err_sub
		
		' Each of the four named languages makes the same call with culture. For any other value,
		' only the existence of DefaultTranslation.def is checked.
		If Langage = "Français" Then
            MdlTranduction.LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            MdlTranduction.LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            MdlTranduction.LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            MdlTranduction.LoadTanslation(Me, culture)
        Else
			If Dir(My.Application.Info.DirectoryPath & "\" & "DefaultTranslation.def") <> "" Then
            End If 
        End If 
		
		Exit Sub
		
err_sub: 
		MsgBox(VB.Err.Number & " - " & VB.Err.Description, MsgBoxStyle.OkOnly, textVersion)
	End Sub
	
	Private Sub PctOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' Forwards to the import handler with cmdImport1_01 as the sender.
		cmdImport1_01_Click(cmdImport1_01, New System.EventArgs())
	End Sub
	
	
	Private Sub cboImport_Util00_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboImport_Util00.SelectedIndexChanged
		
		Select Case cboImport_Util00.SelectedIndex
			Case 0
				
			Case 1
				MsgBox(TradText072, MsgBoxStyle.OkOnly, TradText034)
			Case Else
				
		End Select
		
	End Sub
	
	Private Sub cboImport_Util01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboImport_Util01.SelectedIndexChanged
		Dim Rep As Short
		Select Case cboImport_Util01.SelectedIndex
			Case 1
				MsgBox(TradText072, MsgBoxStyle.OkOnly, TradText034)
			Case 0
				' MsgBox returns 1 for OK and 2 for Cancel; neither branch acts further.
				Rep = MsgBox(TradText073, MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, TradText034)
				If Rep = 1 Then
					
					
				ElseIf Rep = 2 Then 
					Exit Sub
					
				End If
				
			Case Else
		End Select
		
	End Sub
End Class
