' Serves as a menu for the glass and film workshop tools, opening one of five editing forms from
' its buttons. Each of those buttons first calls FrmPrincipale.Verification_fichier_in_out, shows
' its form, sets the shared Fenetre_Ver_Film flag and closes this menu when Test_saisie_du_vitrage
' is True. On load, one character of the AffichageMessage setting in Coordonnees.INI decides
' whether those five buttons stay enabled, and the form's labels are then translated for the
' current language.
Option Strict Off
Option Explicit On
Friend Class frmAtelier_Verre
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' The other four tool buttons follow the same order. The check runs before the target form
	''' opens, and the menu stays open beside the new form unless Test_saisie_du_vitrage is True.
	''' </summary>
	Private Sub cmdAtelier_Verre00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAtelier_Verre00.Click
		FrmPrincipale.Verification_fichier_in_out()
		frmModifEpaisseurVerre.Show()
		Fenetre_Ver_Film = True
		If Test_saisie_du_vitrage = True Then
			Me.Close()
		End If
	End Sub
	
	Private Sub cmdAtelier_Verre01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAtelier_Verre01.Click
		FrmPrincipale.Verification_fichier_in_out()
		frmModifEpaisseurVerreFeuil.Show()
		Fenetre_Ver_Film = True
		If Test_saisie_du_vitrage = True Then
			Me.Close()
		End If
	End Sub
	
    Private Sub cmdAtelier_Verre02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAtelier_Verre02.Click
		FrmPrincipale.Verification_fichier_in_out()
		frmCoupleVerreFilmColle.Show()
		Fenetre_Ver_Film = True
		If Test_saisie_du_vitrage = True Then
			Me.Close()
		End If
	End Sub
	
	Private Sub cmdAtelier_Verre03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAtelier_Verre03.Click
		FrmPrincipale.Verification_fichier_in_out()
		frmCoupleVerreFilmCoucheConnue.Show()
		Fenetre_Ver_Film = True
		If Test_saisie_du_vitrage = True Then
			Me.Close()
		End If
	End Sub
	
	Private Sub cmdAtelier_Verre04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAtelier_Verre04.Click
		FrmPrincipale.Verification_fichier_in_out()
		frmCoupleVerreFilmRemplacerVerre.Show()
		Fenetre_Ver_Film = True
		If Test_saisie_du_vitrage = True Then
			Me.Close()
		End If
	End Sub
	
	
	''' <summary>
	''' Both this button and the next one only close the menu.
	''' </summary>
	Private Sub cmdAtelier_Verre06_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAtelier_Verre06.Click
		Close()
	End Sub
	
	Private Sub cmdAtelier_Verre07_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAtelier_Verre07.Click
		Close()
	End Sub
	
    Private Sub frmAtelier_Verre_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		
		Dim Chaine_Etat As String
        Dim Chaine_Afficher_Message As String
        Dim j As Short
        Dim Nom_Fichier As String
        Dim Chemin_Projet_Temp As String
        Dim Nom_Projet As String
        Dim tab_Etat(0 To 50) As String
        'créer le chemin et le nom du fichier init
        Nom_Fichier = "Coordonnees.INI"
        Chemin_Projet_Temp = PATHTEMP & "\Init"
        Nom_Projet = "TELDERO"
        mKey = "AffichageMessage"
        ' If the key is absent, the empty default is returned.
        Chaine_Etat = INIRead1(Chemin_Projet_Temp & "\" & Nom_Fichier, Nom_Projet, mKey, "")

        'récupère dans un tableau le paramétrage pour afficher ou non ou message à la fin du calcul
        Chaine_Afficher_Message = Chaine_Etat
        ' The array is resized to match the string length. This throws away the initial 0 to 50
        ' bounds, so each index equals a character position.
        ReDim tab_Etat(0 To Len(Chaine_Afficher_Message))

        For j = 1 To Len(Chaine_Afficher_Message)
            ' Mid is 1-based, so tab_Etat(j) holds character j and slot 0 stays empty. For
            ' example, tab_Etat(33) is the 33rd character of the setting.
            tab_Etat(j) = Mid(Chaine_Afficher_Message, j, 1)
        Next j

		' Any value other than "8" in that position disables all five tool buttons, leaving only
		' the two close buttons usable.
		If tab_Etat(33) <> "8" Then
			For j = 0 To 4
				'Criscas d'atelier verre connu
				If j = 0 Then
					cmdAtelier_Verre00.Enabled = False
				ElseIf j = 1 Then
					cmdAtelier_Verre01.Enabled = False
					'Criscas d'atelier film
				ElseIf j = 2 Then
					cmdAtelier_Verre02.Enabled = False
				ElseIf j = 3 Then
					cmdAtelier_Verre03.Enabled = False
				ElseIf j = 4 Then
					cmdAtelier_Verre04.Enabled = False
				End If
			Next j
		End If
		
		' The handler only covers the translation step. An error there shows its number and
		' description in a message box titled with textVersion.
		On Error GoTo GestErr
        Dim formm As System.Windows.Forms.Form

        ' All four recognised languages take the same LoadTanslation call with the shared culture
        ' and then leave. Any other language value skips translation.
        If Langage = "Français" Then
            formm = Me
            SyneFen.MdlTranduction.LoadTanslation(formm, culture)
            Exit Sub
        ElseIf Langage = "Anglais" Then
            formm = Me
            SyneFen.MdlTranduction.LoadTanslation(formm, culture)
            Exit Sub
        ElseIf Langage = "Allemand" Then
            formm = Me
            SyneFen.MdlTranduction.LoadTanslation(formm, culture)
            Exit Sub
        ElseIf Langage = "Espagnol" Then
            formm = Me
            SyneFen.MdlTranduction.LoadTanslation(formm, culture)
            Exit Sub
        End If
        If Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.def") <> "" Then

        End If

        Exit Sub
GestErr:        MsgBox(CStr(Err.Number) + " - " + Err.Description, MsgBoxStyle.OkOnly, textVersion)

    End Sub
End Class
