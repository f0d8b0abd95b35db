' Handles loading and thickness choice for the glazing entry form. Load fills the thickness list
' with a laminated option followed by fixed values, lists the saved .vdd glazing files, and counts
' the lines of the first one to size TabVerre_FicUtil. Picking the laminated option opens the
' laminated definition form, which shares this form's Tag.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmSaisieDuVitrage_XPP50
	Inherits System.Windows.Forms.Form

	Private Sub cboEpaisseur_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEpaisseur.SelectedIndexChanged
		' Index 0 is the laminated entry added first in Load; -1 means no list item is selected,
		' so the laminated form's total thickness is shown as free text.
		Select Case cboEpaisseur.SelectedIndex
			Case 0 'feuilleté
				frmDefinitionFeuillete_XPP50.Tag = Me.Tag
				frmDefinitionFeuillete_XPP50.Show()

			Case -1
				cboEpaisseur.Text = frmDefinitionFeuillete_XPP50.txt_EPTotale_Verre.Text

			Case Else
				txtComposition.Text = TradText081
		End Select
	End Sub

	Private Sub Command1_Click()
		MsgBox(Fenetre_Ver_Film, MsgBoxStyle.OkOnly, "XP P50-777")
	End Sub

	Private Sub frmSaisieDuVitrage_XPP50_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim FicData$, b$, fichier$
		cboEpaisseur.Items.Add(TradText251)
		cboEpaisseur.Items.Add("3")
		cboEpaisseur.Items.Add("4")
		cboEpaisseur.Items.Add("5")
		cboEpaisseur.Items.Add("6")
		cboEpaisseur.Items.Add("8")
		cboEpaisseur.Items.Add("10")
		cboEpaisseur.Items.Add("12")
		cboEpaisseur.Items.Add("15")
		cboEpaisseur.Items.Add("19")
		cmdSaisieDuVitrage04.Visible = True

		Try
			' Dir with a pattern starts the listing, Dir() without arguments continues it, and ""
			' marks the end, which is never added.
			FicData = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")
			FicData = VB.Replace(FicData, ".vdd", "")
			cboFilename.Items.Clear()
			cboFilename.Items.Add(TradText511)
			If FicData <> "" Then
				cboFilename.Items.Add(FicData)

			End If

			Do While FicData <> ""
				FicData = Dir()
				FicData = VB.Replace(FicData, ".vdd", "")
				If FicData <> "" Then
					cboFilename.Items.Add(FicData)

				End If
			Loop

			NumFic_util = FreeFile()
			' Calling Dir with a pattern restarts the search, so only the first .vdd file is
			' counted. With no file, the path names the folder itself, so nothing is opened and l
			' stays 0.
			fichier = PATHTEMP & "\Base Utilisateur\Vitrages\" & Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")


			l = 0
			If Not fichier.EndsWith("\") Then
			FileOpen(NumFic_util, fichier, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
			Do While Not EOF(NumFic_util)
				b = LineInput(NumFic_util)

				l = l + 1
			Loop
			FileClose((NumFic_util))
			End If

			' The second bound is at least 1: five lines give TabVerre_FicUtil(19, 5), no file
			' gives (19, 1).
			If l > 0 Then
				ReDim Preserve TabVerre_FicUtil(19, l)
			Else
				ReDim Preserve TabVerre_FicUtil(19, 1)
			End If

			cboGamme.Items.Clear()
			' Runs after every list is filled, so the form's translated texts are applied last.
			LoadTanslation(Me, culture)
		Catch ex As Exception

		End Try

	End Sub
End Class
