' Switches the main window and the application's other windows to English when the English
' language menu item is clicked. The handler saves the gas manufacturer texts and sets the shared
' culture and Langage fields. It writes the choice to an INI file, translates each listed form
' through LoadTanslation, then restores the manufacturer texts. It reloads the sealant
' manufacturer, obstacle tint and obstacle material lists from tab-separated files under the
' Langages folder and rewrites existing combo entries in place. The INI value is written before
' the protected block, but the culture file is written only once every later step has succeeded.
Imports System.Data.SQLite
Imports System.Globalization
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports SyneFen.Multilingue
Imports DevComponents.DotNetBar

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form
    'Ouverture de la boite de dialogue de choix de langage
    Public Sub mnuLangueAnglais_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangueAnglais.Click
        ' Loop index reused for the sealant manufacturer combo; Short limits the count of list
        ' entries it can reach.
        Dim J As Short
        Dim FabGaz03 As String
        Dim FabGaz02 As String
        Dim FabGaz01 As String
        Dim FabGaz00 As String
        'memorisation des fabricants de gaz
        FabGaz03 = cboFabricant03.Text
        FabGaz02 = cboFabricant02.Text
        FabGaz01 = cboFabricant01.Text
        FabGaz00 = cboFabricant00.Text
        'Test initial : si ces flags = true efface le gaz aprés choix langue
        flagGaz02 = False
        flagGaz01 = False
        flagGaz00 = False
        flagGaz02_XPP50 = False
        flagGaz01_XPP50 = False
        flagGaz00_XPP50 = False
        'cas du vitragedans le vitrage s'il existe une lble sans rapport, l'invisibiliser
        lblVitrage20.Visible = False
        'On sauvegarde la culture en cours
        culture = CultureInfo.CreateSpecificCulture("en-US")
        'On change la langue en cours
        Langage = "Anglais"
        'On traduit les libelles et ajout des items dans les comboBox
        Traduction_Divers(culture)

        Dim fichier, fic, entree, SE, IniE, Section, cle As String
        fichier = ""
        'Fichier d'entrée 
        entree = "Coordonnees.INI"
        'Section de mon fichier INI
        SE = "Init"
        ' Builds the folder PATHTEMP\Init; the file written is PATHTEMP\Init/Coordonnees.INI with
        ' key LangueUtilisee under section LANGUE.
        IniE = PATHTEMP & "\" & SE
        'clé qui vais être modifier ou changer
        Section = "LANGUE"
        cle = "LangueUtilisee"
        ' The language is persisted here, outside the Try, so it stays saved even if a later step
        ' fails.
        fic = ReadWriteINI.INIWrite(Section, cle, Langage, IniE & "/" & entree)

        ' Any exception below ends the remaining steps with a message, and windows and lists
        ' translated so far keep the new language.
        Try
            ' Runs while the exception handler is active, so a failure here shows a message
            ' instead of leaving the handler unhandled.
            Call Traduction_Divers(culture)

            'Traduction des principales forms (utile ?)
            LoadTanslation(Me, culture)
            ' Each call translates one window with the same culture; the order only matters in
            ' that an exception stops at the failing window.
            LoadTanslation(frmAtelier_Verre, culture)
            LoadTanslation(frmAPropoDeSyneFen, culture)
            LoadTanslation(FrmAvertissement, culture)
            LoadTanslation(FrmCarte, culture)
            LoadTanslation(FrmChoixMessagerie, culture)
            LoadTanslation(frmCondRemplissage, culture)
            LoadTanslation(frmCoordonnees, culture)
            LoadTanslation(frmCoupleVerreFilmColle, culture)
            LoadTanslation(frmCoupleVerreFilmCoucheConnue, culture)
            LoadTanslation(frmDefinitionFeuillete, culture)
            LoadTanslation(frmDirectory, culture)
            LoadTanslation(frmEpLame, culture)
            LoadTanslation(frmExport_Util, culture)
            LoadTanslation(frmExport_Util1, culture)
            LoadTanslation(frmImport_Util, culture)
            LoadTanslation(frmImport_Util1, culture)
            LoadTanslation(frmLameDAireVentile, culture)
            LoadTanslation(frmLicenseInfo, culture)
            LoadTanslation(frmModifEpaisseurVerre, culture)
            LoadTanslation(frmModifEpaisseurVerreFeuil, culture)
            LoadTanslation(frmOptionsImpression, culture)
            LoadTanslation(frmPanComplexe, culture)
            LoadTanslation(FrmPatienter, culture)
            LoadTanslation(frmRechercheStore, culture)
            LoadTanslation(frmRechercheStore_XPP50, culture)
            LoadTanslation(frmRechercheVerre, culture)
            LoadTanslation(frmRechercheVerre_XPP50, culture)
            LoadTanslation(frmRechercheVerre_GlassAssemblyUtil, culture)
            LoadTanslation(frmRemplissageLameDAir, culture)
            LoadTanslation(frmSaisie_Valeurs_generiq, culture)

            LoadTanslation(frmSaisieDeMasticDeCollage, culture)
            LoadTanslation(frmSaisieDuStoreToile, culture)

            LoadTanslation(frmSaisieDuVitrage, culture)
            LoadTanslation(frmSaisieDuVitrageSpectral, culture)
            LoadTanslation(frmSaisieDuVitrageModifEp, culture)

            LoadTanslation(frmSaisieDuStore, culture)
            LoadTanslation(frmVersionInfos, culture)
            LoadTanslation(frmGlassAssembly, culture)
            LoadTanslation(frmRechercheVerre_GlassAssembly, culture)

            LoadTanslation(frmMapWorld, culture)
            LoadTanslation(frmSelectValue, culture)
            LoadTanslation(frmXPP50, culture)
            LoadTanslation(frmAssistant, culture)
            ' For these two, the embedded control is translated rather than the hosting form.
            LoadTanslation(frmChooseVerre.ControlVerre, culture)
            LoadTanslation(frmChooseStore.ControlStore, culture)
            '----- xpp50 ----
            LoadTanslation(frmDefinitionFeuillete_XPP50, culture)
            LoadTanslation(frmEpLame_XPP50, culture)
            LoadTanslation(frmLameDAireVentile_XPP50, culture)
            LoadTanslation(frmPanComplexe_XPP50, culture)
            LoadTanslation(frmRemplissageLameDAir_XPP50, culture)
            LoadTanslation(frmSaisieStoVolet_XPP50, culture)
            LoadTanslation(frmSaisieDuStore_XPP50, culture)
            LoadTanslation(frmSaisieDuStoreToile_XPP50, culture)
            LoadTanslation(frmSaisieDuStoreVolet_XPP50, culture)
            LoadTanslation(frmSaisieDuVitrage_XPP50, culture)
            LoadTanslation(frmStoreDetail_XPP50, culture)

            ' Traduction globale du frmCompositionVitrage3D
            frmCompositionVitrage3D.frmCompositionVitrage3D_Translation()

            ' Mise à jour du Combo des Types de Calculs
            ComboTranslation()
            'Remise du nom de fabricant 
            If chkTypesDeCalculs13.Checked = True Then
                ' With chkTypesDeCalculs13 checked, the saved text is restored only when the
                ' stored index is above 1 or is -1 (text not from the list); for index 3 the text
                ' comes back, for index 1 the translated list entry is kept.
                If indexFabricant03 > 1 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = FabGaz03
                End If
                If indexFabricant02 > 1 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = FabGaz02
                End If
                If indexFabricant01 > 1 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = FabGaz01
                End If
                If indexFabricant00 > 1 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = FabGaz00
                End If
            Else
                ' Unchecked, the threshold rises to 2, so indexes 0 to 2 keep the translated entry
                ' and only higher indexes or -1 restore the saved text.
                If indexFabricant03 > 2 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = FabGaz03
                End If
                If indexFabricant02 > 2 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = FabGaz02
                End If
                If indexFabricant01 > 2 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = FabGaz01
                End If
                If indexFabricant00 > 2 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = FabGaz00
                End If
            End If

            ' Colonnes sur Energetique + Color Energetique
            If chkTypesDeCalculs11.Enabled = True AndAlso chkTypesDeCalculs11.CheckState <> 0 Then
                ' Calling the click handler again rebuilds the dependent columns with the new
                ' language texts, but only when the checkbox is both enabled and not unchecked.
                chkTypesDeCalculs11_Click(eventSender, eventArgs)
            End If

            'Tooltips
            noExit.Text = mnuQuitter.Text
            ' Both the close control and the toolbar button reuse the already translated menu
            ' caption.
            btnExit.Tooltip = mnuQuitter.Text

            ' The glazing entry window is closed so it is reopened with the translated texts.
            frmSaisieDuVitrage.Close()
            If Test_Lame_store = True Then
                lblVitrage11.Text = TradText148
            Else
                lblVitrage11.Text = ""
            End If

            ' Any selected index above 1 shows the note and forces chkDisposition04 off.
            If cboNbVerre.SelectedIndex > 1 Then
                lblVitrage12.Text = TradText149 'Vitrage avec store Ext suppose pas de doubleVit
                chkDisposition04.CheckState = System.Windows.Forms.CheckState.Unchecked
            Else : lblVitrage12.Text = ""
            End If

            ' Titles is called after all translations so captions use the new language.
            Call Titles()

            'Récupération du Fichier FabriMastic.txt
            Dim Val_Generik_FabriMastic, Val_array_FabriMastic As String
            Val_Generik_FabriMastic = ""
            ' Langage was set to "Anglais" above, so only the _EN file path is chosen here; any
            ' other value would leave the path empty.
            If Langage = "Français" Then
                Val_Generik_FabriMastic = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic.txt"
            ElseIf Langage = "Anglais" Then
                Val_Generik_FabriMastic = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_EN.txt"
            ElseIf Langage = "Allemand" Then
                Val_Generik_FabriMastic = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Val_Generik_FabriMastic = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_ES.txt"
            End If

            ' Récuperation du nombre de fabricants de masticDeColage 
            Dim FichierFabriMastic, I_FabriMastic, TaFabriMastic As Short
            Dim Val_array_FabriMastic_WOs() As String
            Dim Table() As Object
            ' FreeFile returns an unused file number for the legacy file functions.
            FichierFabriMastic = FreeFile()
            I_FabriMastic = 0
            ' Table starts with one slot and grows by one per line, so it always has one more slot
            ' than lines read.
            ReDim Table(I_FabriMastic)
            ' Opened outside any inner Try, so a missing file jumps to the outer handler and skips
            ' every remaining step.
            FileOpen(FichierFabriMastic, Val_Generik_FabriMastic, OpenMode.Input)
            'lister tous les enregistrements
            Do While Not EOF(FichierFabriMastic)
                I_FabriMastic = I_FabriMastic + 1
                ReDim Preserve Table(I_FabriMastic)
                Val_array_FabriMastic = LineInput(FichierFabriMastic)
                ' Each line becomes an array of its tab-separated fields, stored as an Object in
                ' Table.
                Table(I_FabriMastic - 1) = Split(Val_array_FabriMastic, vbTab)
            Loop
            FileClose(FichierFabriMastic)

            ' Mis à jour du model du Fabricant 05
            For J = 0 To UBound(Table) - 1
                ' Each line needs at least three fields; the entry text is field0-field1-field2,
                ' and SetItemString replaces the existing item at that position rather than adding
                ' one.
                VB6.SetItemString(cboDisposition05, J, Table(J)(0) + "-" + Table(J)(1) + "-" + Table(J)(2))
            Next

            Dim J2 As Short
            ' The thermal grid and its conditions are rebuilt only when the thermal option is
            ' selected.
            If optThermique01.Checked = True Then
                Call InitialFlexGrid2()
                Call CondSpecTi()
            End If

            'Récupération du Fichier des teintes d'obstacles
            Dim Val_Generik_Obst_All_Teinte, Val_array_Obst_All_Teinte As String
            Val_Generik_Obst_All_Teinte = ""
            ' As for the sealant file, only the English branch can match at this point.
            If Langage = "Français" Then
                Val_Generik_Obst_All_Teinte = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte.txt"
            ElseIf Langage = "Anglais" Then
                Val_Generik_Obst_All_Teinte = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_EN.txt"
            ElseIf Langage = "Allemand" Then
                Val_Generik_Obst_All_Teinte = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Val_Generik_Obst_All_Teinte = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_ES.txt"
            End If

            ' Récuperation du nombre de teintes d'obstacle
            Dim FichierObst_All_Teinte, I_Obst_All_Teinte, TaObst_All_Teinte As Short
            Dim Val_array_Obst_All_Teinte_WOs() As String
            FichierObst_All_Teinte = FreeFile()
            I_Obst_All_Teinte = 0
            ' The array and Vstr both start with one slot and grow one per line, leaving a
            ' trailing unused slot.
            ReDim Val_array_Obst_All_Teinte_WOs(I_Obst_All_Teinte)
            Dim Vstr(I_Obst_All_Teinte) As Object
            Try
                ' Opened read-only and shared inside its own Try, so a read failure closes the
                ' file and continues with whatever lines were already stored.
                FileOpen(FichierObst_All_Teinte, Val_Generik_Obst_All_Teinte, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                'lister tous les enregistrements
                Do While Not EOF(FichierObst_All_Teinte)
                    I_Obst_All_Teinte = I_Obst_All_Teinte + 1
                    ReDim Preserve Val_array_Obst_All_Teinte_WOs(I_Obst_All_Teinte)
                    ReDim Preserve Vstr(I_Obst_All_Teinte)
                    Val_array_Obst_All_Teinte = LineInput(FichierObst_All_Teinte)
                    Dim Car As Object = 1
                    ' Position of the first tab; for a line "Blanc" tab "0.8" the tab is at 6.
                    TaObst_All_Teinte = InStr(Val_array_Obst_All_Teinte, Chr(9))
                    ' Takes the text before the first tab, "Blanc" in the example; a line with no
                    ' tab gives a length of -1, which raises an exception and ends reading.
                    Val_array_Obst_All_Teinte_WOs(I_Obst_All_Teinte - 1) = Mid(Val_array_Obst_All_Teinte, Car, TaObst_All_Teinte - Car)
                    Car = TaObst_All_Teinte
                    TaObst_All_Teinte = InStr(Car + 1, Val_array_Obst_All_Teinte, Chr(9))
                    ' Vstr keeps everything after the first tab, "0.8" in the example.
                    Vstr(I_Obst_All_Teinte - 1) = Microsoft.VisualBasic.Right(Val_array_Obst_All_Teinte, Len(Val_array_Obst_All_Teinte) - Car)
                Loop
                FileClose(FichierObst_All_Teinte)
                ' Reached only if the whole file was read without an exception.
                CarEner_sto = Val_array_Obst_All_Teinte_WOs
            Catch ex As Exception
                FileClose(FichierObst_All_Teinte)
            End Try

            'Chargement du tableau de teintes
            Dim K_Obst_All_Teinte As Integer
            ' Both tint combos receive the same entry at the same index, so existing selections
            ' keep their position.
            For K_Obst_All_Teinte = 0 To UBound(Val_array_Obst_All_Teinte_WOs) - 1
                VB6.SetItemString(CboTeinte, K_Obst_All_Teinte, Val_array_Obst_All_Teinte_WOs(K_Obst_All_Teinte))
                VB6.SetItemString(cboStore05, K_Obst_All_Teinte, Val_array_Obst_All_Teinte_WOs(K_Obst_All_Teinte))
            Next
            ' An empty store tint falls back to the third entry, which needs at least three lines
            ' in the file, otherwise the outer handler shows the error.
            If cboStore05.Text = "" Then
                cboStore05.Text = Val_array_Obst_All_Teinte_WOs(2)
                cboStore05.SelectedIndex = 2
            End If

            'Récupération du Fichier Obst_Mat.txt
            Dim Val_Generik_Obst_Mat, Val_array_Obst_Mat As String
            Val_Generik_Obst_Mat = ""
            If Langage = "Français" Then
                Val_Generik_Obst_Mat = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
            ElseIf Langage = "Anglais" Then
                Val_Generik_Obst_Mat = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
            ElseIf Langage = "Allemand" Then
                Val_Generik_Obst_Mat = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Val_Generik_Obst_Mat = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
            End If

            ' Récuperation des obstacles materiaux
            Dim FichierObst_Mat, I_Obst_Mat, TaObst_Mat As Short
            Dim Val_array_Obst_Mat_WOs() As String
            FichierObst_Mat = FreeFile()
            I_Obst_Mat = 0
            ' Both arrays are resized before reading; Table from the sealant step is reused for
            ' the text after each tab.
            ReDim Val_array_Obst_Mat_WOs(I_Obst_All_Teinte)
            ReDim Table(I_Obst_All_Teinte)
            FileOpen(FichierObst_Mat, Val_Generik_Obst_Mat, OpenMode.Input)
            ' Finally closes the file even if a line without a tab raises an exception, which then
            ' still reaches the outer handler.
            Try
            'lister tous les enregistrements
            Do While Not EOF(FichierObst_Mat)
                I_Obst_Mat = I_Obst_Mat + 1
                ReDim Preserve Val_array_Obst_Mat_WOs(I_Obst_Mat)
                ReDim Preserve Table(I_Obst_Mat)
                Val_array_Obst_Mat = LineInput(FichierObst_Mat)
                Dim Car As Object = 1
                TaObst_Mat = InStr(Val_array_Obst_Mat, Chr(9))
                ' Material name is the text before the first tab, as in the tint file.
                Val_array_Obst_Mat_WOs(I_Obst_Mat - 1) = Mid(Val_array_Obst_Mat, Car, TaObst_Mat - Car)
                Car = TaObst_Mat
                Table(I_Obst_Mat - 1) = Microsoft.VisualBasic.Right(Val_array_Obst_Mat, Len(Val_array_Obst_Mat) - Car)

            Loop
            Finally
                FileClose(FichierObst_Mat)
            End Try

            ' Each material name is written at the same index into all five material combos.
            For I_Obst_Mat = 0 To UBound(Val_array_Obst_Mat_WOs) - 1
                For J2 = 0 To 4
                    If J2 = 0 Then
                        VB6.SetItemString(CboMateriau00, I_Obst_Mat, Val_array_Obst_Mat_WOs(I_Obst_Mat))
                    ElseIf J2 = 1 Then
                        VB6.SetItemString(CboMateriau01, I_Obst_Mat, Val_array_Obst_Mat_WOs(I_Obst_Mat))
                    ElseIf J2 = 2 Then
                        VB6.SetItemString(CboMateriau02, I_Obst_Mat, Val_array_Obst_Mat_WOs(I_Obst_Mat))
                    ElseIf J2 = 3 Then
                        VB6.SetItemString(CboMateriau03, I_Obst_Mat, Val_array_Obst_Mat_WOs(I_Obst_Mat))
                    ElseIf J2 = 4 Then
                        VB6.SetItemString(CboMateriau04, I_Obst_Mat, Val_array_Obst_Mat_WOs(I_Obst_Mat))
                    End If
                Next
            Next

            ' Replaying the selection handler and redrawing updates the composition drawing with
            ' the new texts, only when that combo is enabled.
            If cboDisposition09.Enabled = True Then
                cboDisposition09_SelectedIndexChanged(cboDisposition09, Nothing)
                Draw_frmCompositionVitrage_Virtage()
            End If

            Call txtProjet_Infos()
            ' The toolbar language button shows the English menu icon to mark the active language.
            Tbar05_Langue.Image = mnuLangueAnglais.Image

            frmCompositionVitrage.PictComp.Refresh()

            ' Written last, so the stored culture changes only when every earlier step in the Try
            ' succeeded.
            Call WriteFileLanguageEx("Culture=en-US")

        Catch ex As Exception
            ' The message is the only feedback; windows and lists already translated keep the new
            ' language.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

End Class
