' Switches the whole application to French when the French language menu item is clicked. It saves
' the current manufacturer combo texts and clears the gas flags, then sets the French culture and
' writes the language name to the INI file in the temporary Init folder. Inside one Try block it
' retranslates this form and every secondary form, rebuilds the translated combo lists from
' tab-separated text files in the French language folder, restores state-dependent labels and
' visibility, and re-runs the handlers that redraw the glazing composition. Finally it saves the
' culture for the next start.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.Win32

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each step below depends on Langage and culture being set first. Later steps rebuild combo
    ''' contents, so the manufacturer texts must be captured before anything is retranslated.
    ''' </summary>
    Public Sub mnuLangueFrancais_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangueFrancais.Click
        Dim LigneTeinteSto() As Object, LigneMateriau() As Object
        Dim TeinteVerre() As String, materiau() As String
        Dim iverre, imat As Object
        Dim i As Short
        Dim sPath, Langue As String
        Dim FichierStoreVerre As String
        Dim FichierMateriau As String, FichierCoordonnees As String, Section_II As String, entry_II As String

        Dim flgfabricant3, flgfabricant2, flgfabricant1, flgfabricant0 As String

        Dim name_categ As String
        Dim iriv As Object
        Dim line, ligneStoreVerre, ligneMat As String
        Dim LineVerre() As Object
        Dim nxfile, N_file_verre, N_file_mat As Object
        Dim Cpt, CptLigneStoreVerre, CptLigneMateriau As Short
        Dim ixList As Short
        Dim xstart As Object



        ' ComboTranslation and LoadTanslation below can replace these combos' texts. The copies
        ' let the block after ComboTranslation put back a user's free or custom entry.
        flgfabricant3 = cboFabricant03.Text
        flgfabricant2 = cboFabricant02.Text
        flgfabricant1 = cboFabricant01.Text
        flgfabricant0 = cboFabricant00.Text

        ' All six gas flags are cleared before any translated list is rebuilt.
        flagGaz02 = False
        flagGaz01 = False
        flagGaz00 = False

        flagGaz02_XPP50 = False
        flagGaz01_XPP50 = False
        flagGaz00_XPP50 = False

        ' Traduction_Divers receives the new culture before any form is retranslated, so those
        ' later steps see the French settings.
        culture = System.Globalization.CultureInfo.CreateSpecificCulture("fr-FR")
        Langage = "Français"
        Traduction_Divers(culture)


        '---------------------------------------------------------------------------------------------

        FichierCoordonnees = "Coordonnees.INI"

        sPath = PATHTEMP & "\Init"
        Section_II = "LANGUE"
        entry_II = "LangueUtilisee"

        ' Stores "Français" under LANGUE/LangueUtilisee in Coordonnees.INI, so the chosen language
        ' is written down before any translation work can fail.
        Langue = ReadWriteINI.INIWrite(Section_II, entry_II, Langage, sPath & "/" & FichierCoordonnees)
        '---------------------------------------------------------------------------------------------
        name_categ = ".def"

        Dim chemin_rec As String = My.Application.Info.DirectoryPath & "\DefaultTranslation"

        ' Any exception from here on ends the remaining steps with a message. WriteFileLanguageEx
        ' at the end then runs only if every earlier step succeeded.
        Try
            ' Each form or control is translated in turn. The first exception skips every
            ' remaining form and later step and goes to the message box at the end.
            LoadTanslation(Me, culture)

            LoadTanslation(My.Forms.frmAtelier_Verre, culture)
            LoadTanslation(My.Forms.frmAPropoDeSyneFen, culture)


            LoadTanslation(My.Forms.FrmAvertissement, culture)

            LoadTanslation(My.Forms.FrmCarte, culture)
            LoadTanslation(My.Forms.FrmChoixMessagerie, culture)
            LoadTanslation(My.Forms.frmCondRemplissage, culture)
            LoadTanslation(My.Forms.frmCoordonnees, culture)
            LoadTanslation(My.Forms.frmCoupleVerreFilmColle, culture)
            LoadTanslation(My.Forms.frmCoupleVerreFilmCoucheConnue, culture)
            LoadTanslation(My.Forms.frmCoupleVerreFilmRemplacerVerre, culture)
            LoadTanslation(My.Forms.frmDefinitionFeuillete, culture)
            LoadTanslation(My.Forms.frmDirectory, culture)
            LoadTanslation(My.Forms.frmEpLame, culture)
            LoadTanslation(My.Forms.frmExport_Util, culture)
            LoadTanslation(My.Forms.frmExport_Util1, culture)
            LoadTanslation(My.Forms.frmImport_Util, culture)
            LoadTanslation(My.Forms.frmImport_Util1, culture)
            LoadTanslation(My.Forms.frmLameDAireVentile, culture)
            LoadTanslation(My.Forms.frmLicenseInfo, culture)
            LoadTanslation(My.Forms.frmModifEpaisseurVerre, culture)
            LoadTanslation(My.Forms.frmModifEpaisseurVerreFeuil, culture)
            LoadTanslation(My.Forms.frmOptionsImpression, culture)
            LoadTanslation(My.Forms.frmPanComplexe, culture)
            LoadTanslation(My.Forms.FrmPatienter, culture)
            LoadTanslation(My.Forms.frmRechercheStore, culture)
            LoadTanslation(My.Forms.frmRechercheStore_XPP50, culture)
            LoadTanslation(My.Forms.frmRechercheVerre, culture)
            LoadTanslation(My.Forms.frmRechercheVerre_XPP50, culture)
            LoadTanslation(My.Forms.frmRechercheVerre_GlassAssemblyUtil, culture)
            LoadTanslation(My.Forms.frmRemplissageLameDAir, culture)
            LoadTanslation(My.Forms.frmSaisie_Valeurs_generiq, culture)
            LoadTanslation(My.Forms.frmSaisieDeMasticDeCollage, culture)
            LoadTanslation(My.Forms.frmSaisieDuStoreToile, culture)

            LoadTanslation(My.Forms.frmSaisieDuVitrage, culture)
            LoadTanslation(My.Forms.frmSaisieDuVitrageSpectral, culture)
            LoadTanslation(My.Forms.frmSaisieDuVitrageModifEp, culture)
            LoadTanslation(My.Forms.frmSaisieDuStore, culture)
            LoadTanslation(My.Forms.frmVersionInfos, culture)

            LoadTanslation(My.Forms.frmGlassAssembly, culture)

            LoadTanslation(My.Forms.frmRechercheVerre_GlassAssembly, culture)

            LoadTanslation(My.Forms.frmMapWorld, culture)

            LoadTanslation(My.Forms.frmSelectValue, culture)

            LoadTanslation(My.Forms.frmXPP50, culture)

            LoadTanslation(My.Forms.frmAssistant, culture)
            ' These two calls pass a control hosted on a form, not a whole form.
            LoadTanslation(My.Forms.frmChooseVerre.ControlVerre, culture)
            LoadTanslation(My.Forms.frmChooseStore.ControlStore, culture)

            LoadTanslation(My.Forms.frmDefinitionFeuillete_XPP50, culture)
            LoadTanslation(My.Forms.frmEpLame_XPP50, culture)
            LoadTanslation(My.Forms.frmLameDAireVentile_XPP50, culture)
            LoadTanslation(My.Forms.frmPanComplexe_XPP50, culture)
            LoadTanslation(My.Forms.frmRemplissageLameDAir_XPP50, culture)
            LoadTanslation(My.Forms.frmSaisieStoVolet_XPP50, culture)
            LoadTanslation(My.Forms.frmSaisieDuStore_XPP50, culture)
            LoadTanslation(My.Forms.frmSaisieDuStoreToile_XPP50, culture)
            LoadTanslation(My.Forms.frmSaisieDuStoreVolet_XPP50, culture)
            LoadTanslation(My.Forms.frmSaisieDuVitrage_XPP50, culture)
            LoadTanslation(My.Forms.frmStoreDetail_XPP50, culture)


            ' This form translates itself through its own routine rather than through
            ' LoadTanslation.
            My.Forms.frmCompositionVitrage3D.frmCompositionVitrage3D_Translation()

            ComboTranslation()

            ' Each saved manufacturer text is put back only when its index is -1 (nothing
            ' selected) or above a threshold. The threshold is 1 when calculation type 13 is
            ' checked and 2 otherwise. Example: with the box unchecked, an index of 2 keeps the
            ' translated item, while an index of 3 restores the saved text.
            If chkTypesDeCalculs13.Checked = True Then
                If (indexFabricant03 > 1) Or (indexFabricant03 = -1) Then
                    ' Clearing Text and then setting SelectedText writes the saved string into the
                    ' empty edit portion of the combo.
                    Me.cboFabricant03.Text = ""
                    Me.cboFabricant03.SelectedText = flgfabricant3
                End If
                If (indexFabricant02 > 1) Or (indexFabricant02 = -1) Then
                    Me.cboFabricant02.Text = ""
                    Me.cboFabricant02.SelectedText = flgfabricant2
                End If
                If (indexFabricant01 > 1) Or (indexFabricant01 = -1) Then
                    Me.cboFabricant01.Text = ""
                    Me.cboFabricant01.SelectedText = flgfabricant1
                End If
                If (indexFabricant00 > 1) Or (indexFabricant00 = -1) Then
                    Me.cboFabricant00.Text = ""
                    Me.cboFabricant00.SelectedText = flgfabricant0
                End If
            Else
                If (indexFabricant03 > 2) Or (indexFabricant03 = -1) Then
                    Me.cboFabricant03.Text = ""
                    Me.cboFabricant03.SelectedText = flgfabricant3
                End If
                If (indexFabricant02 > 2) Or (indexFabricant02 = -1) Then
                    Me.cboFabricant02.Text = ""
                    Me.cboFabricant02.SelectedText = flgfabricant2
                End If
                If (indexFabricant01 > 2) Or (indexFabricant01 = -1) Then
                    Me.cboFabricant01.Text = ""
                    Me.cboFabricant01.SelectedText = flgfabricant1
                End If
                If (indexFabricant00 > 2) Or (indexFabricant00 = -1) Then
                    Me.cboFabricant00.Text = ""
                    Me.cboFabricant00.SelectedText = flgfabricant0
                End If
            End If
            ' The handler runs again only when the box is enabled and is either checked or
            ' indeterminate, so its dependent captions are rebuilt in French.
            If (chkTypesDeCalculs11.Enabled = True) AndAlso (chkTypesDeCalculs11.CheckState <> System.Windows.Forms.CheckState.Unchecked) Then
                chkTypesDeCalculs11_Click(eventSender, eventArgs)
            End If


            ' Both exit captions copy the already translated menu text, so they stay in step with
            ' it.
            noExit.Text = mnuQuitter.Text
            btnExit.Tooltip = mnuQuitter.Text
            frmSaisieDuVitrage.Close()

            If (Test_Lame_store = True) Then
                lblVitrage11.Text = TradText148
            Else
                lblVitrage11.Text = ""
            End If

            ' A SelectedIndex above 1 (third choice onward) shows the extra caption and forces
            ' disposition 04 off.
            If cboNbVerre.SelectedIndex > 1 Then
                lblVitrage12.Text = TradText149
                chkDisposition04.CheckState = System.Windows.Forms.CheckState.Unchecked

            Else
                lblVitrage12.Text = ""
            End If

            Titles()

            Dim loc_Fabricants As String = ""

            ' Langage was set to "Français" above, so the first branch applies here. If no branch
            ' matched, the path would stay empty and FileOpen would throw into the outer handler.
            If Langage = "Français" Then
                loc_Fabricants = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic.txt"
            ElseIf Langage = "Anglais" Then
                loc_Fabricants = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_EN.txt"
            ElseIf Langage = "Allemand" Then
                loc_Fabricants = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_DE.txt"
            ElseIf Langage = "Espagnol" Then
                loc_Fabricants = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_ES.txt"
            End If

            ' Each line of the sealant file is split on tabs. Because the array is grown before
            ' each read, it always has one more slot than there are lines, and the last slot stays
            ' empty.
            nxfile = FreeFile()
            Cpt = 0
            ReDim LineVerre(Cpt)
            'Ouverture du fichier en lecture seulement

            FileOpen(nxfile, loc_Fabricants, OpenMode.Input, OpenAccess.Default, OpenShare.Default)

            Do While Not EOF(nxfile)
                Cpt = Cpt + 1
                ReDim Preserve LineVerre(Cpt)
                line = LineInput(nxfile)
                LineVerre(Cpt - 1) = Split(line, Chr(9))
            Loop
            FileClose(nxfile)


            ' UBound - 1 equals the number of lines read, so each line updates one item. Example:
            ' the line "a<tab>b<tab>c" sets item i to "a-b-c". A line with fewer than three fields
            ' raises an index error that ends the whole procedure.
            For i = 0 To UBound(LineVerre) - 1
                ' SetItemString replaces the text at an existing index, so item order and the
                ' current selection index stay as they were.
                VB6.SetItemString(cboDisposition05, i, LineVerre(i)(0) + "-" + LineVerre(i)(1) + "-" + LineVerre(i)(2))
            Next i

            '---------------------3 6 thermiques
            If optThermique01.Checked = True Then
                ' The thermal grid and its conditions are rebuilt only when thermal option 01 is
                ' active.
                InitialFlexGrid2()
                CondSpecTi()
            End If


            '-------------------------------------------------------------------


            FichierStoreVerre = ""

            If Langage = "Français" Then
                FichierStoreVerre = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte.txt"
            ElseIf Langage = "Anglais" Then
                FichierStoreVerre = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_EN.txt"
            ElseIf Langage = "Allemand" Then
                FichierStoreVerre = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_DE.txt"
            ElseIf Langage = "Espagnol" Then
                FichierStoreVerre = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_ES.txt"
            End If

            N_file_verre = FreeFile()
            CptLigneStoreVerre = 0
            ReDim TeinteVerre(CptLigneStoreVerre)
            ReDim LigneTeinteSto(CptLigneStoreVerre)
            ' This inner Try catches errors silently. If a line fails, the file is closed and the
            ' entries read so far are still used, but CarEner_sto is not updated.
            Try
                FileOpen(N_file_verre, FichierStoreVerre, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                Do While Not EOF(N_file_verre)
                    CptLigneStoreVerre = CptLigneStoreVerre + 1
                    ReDim Preserve TeinteVerre(CptLigneStoreVerre)
                    ReDim Preserve LigneTeinteSto(CptLigneStoreVerre)
                    ligneStoreVerre = LineInput(N_file_verre)

                    ' Text before the first tab goes to TeinteVerre, and everything after that tab
                    ' goes to LigneTeinteSto. Example: "abc<tab>x<tab>y" gives ixList 4,
                    ' Mid(…,1,3) = "abc", then Right(line, 7 - 4) = "x<tab>y". A line with no tab
                    ' makes ixList 0 and Mid's length -1, which throws into the catch.
                    xstart = 1
                    ixList = InStr(ligneStoreVerre, Chr(9))
                    TeinteVerre(CptLigneStoreVerre - 1) = Mid(ligneStoreVerre, xstart, ixList - xstart)
                    xstart = ixList
                    ixList = InStr(xstart + 1, ligneStoreVerre, Chr(9))
                    LigneTeinteSto(CptLigneStoreVerre - 1) = Microsoft.VisualBasic.Right(ligneStoreVerre, Microsoft.VisualBasic.Len(ligneStoreVerre) - xstart)

                Loop
                FileClose(N_file_verre)
                ' This assignment only runs when the whole file was read without error.
                CarEner_sto = TeinteVerre
            Catch ex As Exception
                FileClose(N_file_verre)
            End Try

            ' The same tint names fill both the tint combo and store combo 05, index by index.
            For iverre = 0 To UBound(TeinteVerre) - 1
                VB6.SetItemString(CboTeinte, iverre, TeinteVerre(iverre))
                VB6.SetItemString(cboStore05, iverre, TeinteVerre(iverre))
            Next
            ' An empty store combo defaults to the third entry (index 2).
            If cboStore05.Text = "" Then
                cboStore05.Text = TeinteVerre(2)
                cboStore05.SelectedIndex = 2
            End If

            '---------------------------------------------------------------------------------
            FichierMateriau = ""
            If Langage = "Français" Then
                FichierMateriau = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
            ElseIf Langage = "Anglais" Then
                FichierMateriau = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
            ElseIf Langage = "Allemand" Then
                FichierMateriau = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
            ElseIf Langage = "Espagnol" Then
                FichierMateriau = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
            End If

            N_file_mat = FreeFile()
            CptLigneMateriau = 0
            ReDim materiau(CptLigneStoreVerre)
            ReDim LigneMateriau(CptLigneStoreVerre)

            ' FileOpen sits outside this Try, and the Try has no Catch. Finally closes the file,
            ' but any read or parse error still reaches the outer handler and skips every later
            ' step, including saving the culture.
            FileOpen(N_file_mat, FichierMateriau, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            Try

            Do While Not EOF(N_file_mat)
                CptLigneMateriau = CptLigneMateriau + 1
                ReDim Preserve materiau(CptLigneMateriau)
                ReDim Preserve LigneMateriau(CptLigneMateriau)
                ligneMat = LineInput(N_file_mat)

                ' The parsing works like the tint file: the name is the text before the first tab,
                ' and a line with no tab throws.
                xstart = 1
                ixList = InStr(ligneMat, Chr(9))
                materiau(CptLigneMateriau - 1) = Mid(ligneMat, xstart, ixList - xstart)
                xstart = ixList
                LigneMateriau(CptLigneMateriau - 1) = Microsoft.VisualBasic.Right(ligneMat, Microsoft.VisualBasic.Len(ligneMat) - xstart)

            Loop
            Finally
                FileClose(N_file_mat)
            End Try

            ' The five material combos 00 to 04 receive the same name at the same index. The inner
            ' loop only picks which combo gets the name.
            For imat = 0 To UBound(materiau) - 1
                For iriv = 0 To 4
                    If iriv = 0 Then
                        VB6.SetItemString(Me.CboMateriau00, imat, materiau(imat))

                    ElseIf iriv = 1 Then
                        VB6.SetItemString(Me.CboMateriau01, imat, materiau(imat))

                    ElseIf iriv = 2 Then
                        VB6.SetItemString(Me.CboMateriau02, imat, materiau(imat))

                    ElseIf iriv = 3 Then
                        VB6.SetItemString(Me.CboMateriau03, imat, materiau(imat))

                    ElseIf iriv = 4 Then
                        VB6.SetItemString(Me.CboMateriau04, imat, materiau(imat))

                    End If
                Next
            Next

            '---------------------------------------------------------------------------------

            If cboNbVerre.Text = 2 Or cboNbVerre.Text = 3 Or cboNbVerre.Text = 4 Then
                ' The warning button is shown only for 2, 3 or 4 panes.
                Me.btnAttention.Visible = True
            Else
                Me.btnAttention.Visible = False
            End If

            ' lblVitrage20 appears only when calculation type 13 is unchecked and there are 3 or 4
            ' panes. It is placed at the left edge, 25 pixels below the total thickness label.
            If chkTypesDeCalculs13.CheckState = System.Windows.Forms.CheckState.Unchecked Then

                If cboNbVerre.Text = 3 Or cboNbVerre.Text = 4 Then
                    lblVitrage20.Visible = True
                    lblVitrage20.Location = New System.Drawing.Size(0, Me.lblEpaisseurTotal.Location.Y + 25)
                Else
                    lblVitrage20.Visible = False
                End If
            Else
                lblVitrage20.Visible = False
            End If


            If cboDisposition09.Enabled = True Then

                ' Calling the handler directly with Nothing as arguments refreshes the captions
                ' that depend on disposition 09 before the composition is redrawn.
                cboDisposition09_SelectedIndexChanged(Me.cboDisposition09, Nothing)

                Draw_frmCompositionVitrage_Virtage()

            End If

            ' The project information text is rebuilt after the other captions and lists have been
            ' retranslated.
            txtProjet_Infos()

            ' The toolbar language button takes the French menu item's image, showing the active
            ' language.
            Me.Tbar05_Langue.Image = mnuLangueFrancais.Image
            frmCompositionVitrage.PictComp.Refresh()


            ' Reached only when every earlier step succeeded, so a failed switch does not save
            ' fr-FR as the culture for the next start.
            WriteFileLanguageEx("Culture=fr-FR")
        Catch ex As Exception
            ' Any failure in the steps above ends here. Forms already translated stay in French,
            ' and the INI language entry written earlier is kept.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try


    End Sub

End Class
