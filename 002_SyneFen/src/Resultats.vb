' Builds a plain-text report of a glazing's input data and one of its computed results from the
' controls of FrmPrincipale. Both reports are written into two RichTextBoxes on
' frmCompositionVitrage, their labels are set in bold at larger sizes, and each box is saved to an
' RTF file in the application folder. Calcul is the entry point: it fills the two structures,
' concatenates the report strings, then calls affichage and Save_Click in that order. Formatting
' relies on MiseEnForme setting the selection before Valid_Gras and Valid_Taille act on it.
Imports System.io
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module Resultats
    ' Déclaration de Variables consernent les verres
    Private Structure Donnees
        Dim Ep1 As Double
        Dim Ep2 As Double
        Dim Ep3 As Double
        Dim Ep4 As Double
        Dim Lam1 As String
        Dim Lam2 As String
        Dim Lam3 As String
        Dim Verre1 As String
        Dim Verre2 As String
        Dim Verre3 As String
        Dim Verre4 As String
        Dim Founi1 As String
        Dim Founi2 As String
        Dim Founi3 As String
        Dim Founi4 As String
    End Structure
    ' Déclarations de la variable Calcul thermique
    Private Structure CalculThermique
        Dim Type_Calcul As String
        Dim EpTotal As Double
        Dim Pour_Air1 As String
        Dim Pour_Air2 As String
        Dim Pour_Air3 As String
        Dim Com As String
    End Structure
    ' Procedure Formatage de texte 
    Private Sub MiseEnForme(ByRef Rtf As System.Windows.Forms.RichTextBox, ByRef Sel As String)
        Dim LeTexte As String
        Dim Texteintro As String
        Dim Position As Short
        LeTexte = Rtf.Text
        Texteintro = Sel
        Position = InStr(LeTexte, Texteintro)
        ' When the label is absent the selection is left as it was, so the following bold and size
        ' calls restyle whatever was selected before.
        If Position = 0 Then
            Exit Sub
        Else
            Rtf.SelectionStart = Position - 1
            Rtf.SelectionLength = Len(Texteintro)
        End If
    End Sub
    Private Sub Print_Click()
    End Sub

    Private Sub Save_Click()
        ' Both files are overwritten on each call. SaveFile with only a path writes RTF, so the
        ' bold and size formatting is kept.
        frmCompositionVitrage.rtfDonnees.SaveFile((My.Application.Info.DirectoryPath + "\Donnees.Rtf"))
        frmCompositionVitrage.rtfResultats.SaveFile((My.Application.Info.DirectoryPath + "\Resultat.Rtf"))
    End Sub

    ''' <summary>
    ''' Both boxes are cleared first, so if reading the form throws, they stay empty and no file is
    ''' saved.
    ''' </summary>
    Public Sub Calcul()
        Dim intro As String
        Dim LesDonnees As Donnees
        Dim LesResultats As CalculThermique
        Dim VisDon As String
        Dim VisRes As String
        VisRes = ""
        frmCompositionVitrage.rtfResultats.Text = ""
        frmCompositionVitrage.rtfDonnees.Text = ""
        Try
            ' Form controls are numbered in the opposite direction to the report: glass 1 comes
            ' from the 03 controls and gas 1 from cboGaz02.
            LesDonnees.Lam1 = FrmPrincipale.cboGaz02.Text
            LesDonnees.Lam2 = FrmPrincipale.cboGaz01.Text
            LesDonnees.Lam3 = FrmPrincipale.cboGaz00.Text
            LesDonnees.Founi1 = FrmPrincipale.cboFabricant03.Text
            LesDonnees.Founi2 = FrmPrincipale.cboFabricant02.Text
            LesDonnees.Founi3 = FrmPrincipale.cboFabricant01.Text
            LesDonnees.Founi4 = FrmPrincipale.cboFabricant00.Text
            LesDonnees.Verre1 = FrmPrincipale.lblDesignation03.Text
            LesDonnees.Verre2 = FrmPrincipale.lblDesignation02.Text
            LesDonnees.Verre3 = FrmPrincipale.lblDesignation01.Text
            LesDonnees.Verre4 = FrmPrincipale.lblDesignation00.Text
            ' Val reads the leading number of what getNum returns, always with a period as decimal
            ' separator, and gives 0 when there is none; for example "12.5" becomes 12.5.
            LesDonnees.Ep1 = Val(getNum(FrmPrincipale.lblEpaisseurDeVerre03.Text))
            LesDonnees.Ep2 = Val(getNum(FrmPrincipale.lblEpaisseurDeVerre02.Text))
            LesDonnees.Ep3 = Val(getNum(FrmPrincipale.lblEpaisseurDeVerre01.Text))
            LesDonnees.Ep4 = Val(getNum(FrmPrincipale.lblEpaisseurDeVerre00.Text))
            LesResultats.EpTotal = Val(getNum(FrmPrincipale.lblEpaisseurTotal.Text))
            LesResultats.Type_Calcul = FrmPrincipale.chkTypesDeCalculs00.Text
            intro = "  Calcul de notre vitrage de test"
            LesResultats.Com = intro
            LesResultats.Pour_Air1 = FrmPrincipale.lblPourcentageDAire02.Text
            LesResultats.Pour_Air2 = FrmPrincipale.lblPourcentageDAire01.Text
            LesResultats.Pour_Air3 = FrmPrincipale.lblPourcentageDAire00.Text
            ' Each thickness line is followed by the gas of the gap after that glass, so there are
            ' three gas lines and none after glass 4. CStr formats the thicknesses with the
            ' current culture.
            VisDon = "Données du projet: " + CType(FrmPrincipale.txtInformations00, TextBox).Text + vbLf + "Nombre de Verre : " + CType(FrmPrincipale.cboNbVerre, ComboBox).Text + vbLf + "Verre 1: " + LesDonnees.Verre1 + "Fourni par: " + LesDonnees.Founi1 + vbLf + "Epaisseur 1: " + CStr(LesDonnees.Ep1) + vbLf + "Gaz 1:  " + LesDonnees.Lam1 + vbLf + "Verre 2: " + LesDonnees.Verre2 + "Fourni par: " + LesDonnees.Founi2 + vbLf + "Epaisseur 2: " + CStr(LesDonnees.Ep2) + vbLf + "Gaz 2:  " + LesDonnees.Lam2 + vbLf + "Verre 3: " + LesDonnees.Verre3 + "Fourni par: " + LesDonnees.Founi3 + vbLf + "Epaisseur 3: " + CStr(LesDonnees.Ep3) + vbLf + "Gaz 3:  " + LesDonnees.Lam3 + vbLf + "Verre 4: " + LesDonnees.Verre4 + "Fourni par: " + LesDonnees.Founi4 + vbLf + "Epaisseur 4: " + CStr(LesDonnees.Ep4) + vbLf
            ' The three percentages are copied as label text without parsing, one for each of the
            ' gaps between glasses 1-2, 2-3 and 3-4.
            VisRes = "Résultats du projet: " + CType(FrmPrincipale.txtInformations00, TextBox).Text + vbLf + "Type de calcul demandé: " + LesResultats.Type_Calcul + vbLf + "1- Epaisseur Total =  " + CStr(LesResultats.EpTotal) + vbLf + "2- Pourcentage de la lame d'air entre les verres 1 et 2: " + LesResultats.Pour_Air1 + vbLf + "3- Pourcentage de la lame d'air entre les verres 2 et 3: " + LesResultats.Pour_Air2 + vbLf + "4- Pourcentage de la lame d'air entre les verres 3 et 4: " + LesResultats.Pour_Air3 + vbLf
            ' affichage takes the results string first and the data string second.
            affichage(VisRes, VisDon)
            ' Saving after affichage means the files contain the formatted text.
            Save_Click()
        Catch erreur As Exception
            ' Any exception, including one raised while saving the files, ends up in this message
            ' box instead of propagating.
            MsgBox(erreur.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub Valid_Gras(ByRef Text As System.Windows.Forms.RichTextBox)
        ' FontChangeBold returns a new Font built from the selection's font, which is then
        ' assigned back to the selection.
        Text.SelectionFont = VB6.FontChangeBold(Text.SelectionFont, True)
    End Sub
    Private Sub Valid_Taille(ByRef Text As System.Windows.Forms.RichTextBox, ByRef Taille As Short)
        ' Taille is a size in points; the rest of the selection's font is kept.
        Text.SelectionFont = VB6.FontChangeSize(Text.SelectionFont, Taille)
    End Sub
    Private Sub affichage(ByRef VisRes As String, ByRef VisDon As String)
        Dim Don As String
        Dim Res As String
        Don = VisDon
        Res = VisRes
        ' Assigning Text replaces the whole content and drops any earlier formatting, so every
        ' label is restyled on each call.
        frmCompositionVitrage.rtfDonnees.Text = Don
        frmCompositionVitrage.rtfResultats.Text = Res
        ' mise en forme des donnees
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Données du projet: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 12)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Nombre de Verre : ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Verre 1: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Epaisseur 1: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Verre 2: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Epaisseur 2: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Verre 3: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Epaisseur 3: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Verre 4: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Epaisseur 4: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        ' The report writes two spaces after "Gaz 1:", so this one-space label still matches as a
        ' prefix and only "Gaz 1: " is styled.
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Gaz 1: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Gaz 2: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)
        MiseEnForme(frmCompositionVitrage.rtfDonnees, "Gaz 3: ")
        Valid_Gras(frmCompositionVitrage.rtfDonnees)
        Valid_Taille(frmCompositionVitrage.rtfDonnees, 11)

        MiseEnForme(frmCompositionVitrage.rtfResultats, "Résultats du projet: ")
        Valid_Gras(frmCompositionVitrage.rtfResultats)
        Valid_Taille(frmCompositionVitrage.rtfResultats, 13)
        MiseEnForme(frmCompositionVitrage.rtfResultats, "Type de calcul demandé: ")
        Valid_Gras(frmCompositionVitrage.rtfResultats)
        Valid_Taille(frmCompositionVitrage.rtfResultats, 11)
        MiseEnForme(frmCompositionVitrage.rtfResultats, "1- Epaisseur Total =  ")
        Valid_Gras(frmCompositionVitrage.rtfResultats)
        Valid_Taille(frmCompositionVitrage.rtfResultats, 11)
        ' No trailing space here, so the colon ends the bold selection and the space before the
        ' value stays unstyled.
        MiseEnForme(frmCompositionVitrage.rtfResultats, "2- Pourcentage de la lame d'air entre les verres 1 et 2:")
        Valid_Gras(frmCompositionVitrage.rtfResultats)
        Valid_Taille(frmCompositionVitrage.rtfResultats, 11)
        MiseEnForme(frmCompositionVitrage.rtfResultats, "3- Pourcentage de la lame d'air entre les verres 2 et 3:")
        Valid_Gras(frmCompositionVitrage.rtfResultats)
        Valid_Taille(frmCompositionVitrage.rtfResultats, 11)
        MiseEnForme(frmCompositionVitrage.rtfResultats, "4- Pourcentage de la lame d'air entre les verres 3 et 4:")
        Valid_Gras(frmCompositionVitrage.rtfResultats)
        Valid_Taille(frmCompositionVitrage.rtfResultats, 11)
    End Sub
    Private Sub Globale()
    End Sub
End Module
