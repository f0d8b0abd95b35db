' Switches the running application to German when the German toolbar entry is clicked. It saves
' the four manufacturer combo texts, clears the gas flags, then sets the shared culture and
' Langage fields and writes the language name to Coordonnees.INI. Next it retranslates this form
' and a long list of secondary forms through LoadTanslation and puts the saved manufacturer texts
' back. It then refreshes dependent labels and reloads the German sealant, tint and material text
' files into their combo boxes. It redraws the glazing composition and records "Culture=de-DE"
' through WriteFileLanguageEx as the very last step.
Imports DevComponents.DotNetBar
Imports Microsoft.VisualBasic.Compatibility
Imports SyneFen.ConditionSpecifique
Imports SyneFen.MdlTranduction
Imports SyneFen.ReadWriteINI
Imports SyneFen.SelectionTableMateriau

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub Tbar05_LangueAllemand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar05_LangueAllemand.Click
        '--- récupération du fabricant avant la traduction
        Dim Fabri3 As String = Me.cboFabricant03.Text
        ' The four texts are read before any translation step touches the combos, so the user's
        ' manufacturer choices can be written back once the lists have been retranslated.
        Dim Fabri2 As String = Me.cboFabricant02.Text
        Dim Fabri1 As String = Me.cboFabricant01.Text
        Dim Fabri0 As String = Me.cboFabricant00.Text

        ' Both sets of gas flags, the standard ones and the XPP50 ones, are cleared for all three
        ' positions before the language changes.
        flagGaz02 = False : flagGaz01 = False : flagGaz00 = False
        flagGaz02_XPP50 = False : flagGaz01_XPP50 = False : flagGaz00_XPP50 = False

        Me.lblVitrage20.Visible = False

        ' Culture and Langage are shared fields that must agree: later in this method Langage is
        ' compared by string to pick the German "_DE" data files, while culture drives every
        ' LoadTanslation call.
        culture = Globalization.CultureInfo.CreateSpecificCulture("de-DE")
        Langage = "Allemand"

        Traduction_Divers(culture)

        '-------------------------------------------------
        Dim FichierIniPath As String, FichierIni As String
        Dim Section As String, cle As String

        FichierIni = "Coordonnees.INI"
        FichierIniPath = PATHTEMP & "\Init"
        Section = "LANGUE" : cle = "LangueUtilisee"
        ' The choice goes into key LangueUtilisee of section LANGUE in
        ' PATHTEMP\Init/Coordonnees.INI. This write sits before the Try, so an exception here is
        ' not caught by this handler's message box.
        Dim iniret As String = INIWrite(Section, cle, Langage, FichierIniPath & "/" & FichierIni)
        '-------------------------------------------------

        Try
            ' Any exception from here on drops into the Catch at the end, which shows it. Every
            ' later step is then skipped, including WriteFileLanguageEx.
            LoadTanslation(Me, culture)

            LoadTanslation(frmAtelier_Verre, culture)
            LoadTanslation(frmAPropoDeSyneFen, culture)
            LoadTanslation(FrmAvertissement, culture)
            LoadTanslation(FrmCarte, culture)
            LoadTanslation(FrmChoixMessagerie, culture)
            LoadTanslation(frmCondRemplissage, culture)
            LoadTanslation(frmCoordonnees, culture)
            LoadTanslation(frmCoupleVerreFilmColle, culture)
            LoadTanslation(frmCoupleVerreFilmCoucheConnue, culture)
            LoadTanslation(frmCoupleVerreFilmRemplacerVerre, culture)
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
            LoadTanslation(frmSaisieStoVeniVert, culture)
            LoadTanslation(frmVersionInfos, culture)

            LoadTanslation(frmGlassAssembly, culture)
            LoadTanslation(frmRechercheVerre_GlassAssembly, culture)

            LoadTanslation(frmMapWorld, culture)
            LoadTanslation(frmSelectValue, culture)
            LoadTanslation(frmXPP50, culture)

            LoadTanslation(frmAssistant, culture)

            '---choix de verre à l'atelier
            LoadTanslation(frmChooseVerre.ControlVerre, culture)
            '---choix de store à l'atelier
            LoadTanslation(frmChooseStore.ControlStore, culture)
            '------
            'first version XepmlpePlus50
            '---Verre---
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

            ' The 3D composition form is translated through its own method instead of
            ' LoadTanslation.
            frmCompositionVitrage3D.frmCompositionVitrage3D_Translation()
            '---ComboBox
            ComboTranslation()


            '------
            If chkTypesDeCalculs13.Checked = True Then
                ' Whether a saved text is restored depends on the combo's stored index: above 1
                ' when chkTypesDeCalculs13 is checked, above 2 otherwise, or -1 in both cases. For
                ' example, index 2 is restored when the box is checked (2 > 1) but not when it is
                ' unchecked (2 > 2 is false), so that entry keeps the text the translation gave
                ' it. Clearing Text and then setting SelectedText leaves exactly the saved string
                ' in the box.
                If indexFabricant03 > 1 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = Fabri3
                End If
                If indexFabricant02 > 1 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = Fabri2
                End If
                If indexFabricant01 > 1 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = Fabri1
                End If
                If indexFabricant00 > 1 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = Fabri0
                End If
            Else
                If indexFabricant03 > 2 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = Fabri3
                End If
                If indexFabricant02 > 2 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = Fabri2
                End If
                If indexFabricant01 > 2 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = Fabri1
                End If
                If indexFabricant00 > 2 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = Fabri0
                End If
            End If

            ' The click handler is re-run when the box is enabled and either checked or
            ' indeterminate, so the state it builds is rebuilt under the new language.
            If chkTypesDeCalculs11.Enabled = True AndAlso chkTypesDeCalculs11.CheckState <> CheckState.Unchecked Then
                chkTypesDeCalculs11_Click(sender, e)
            End If

            '--------------------
            '---Quitter---------
            '--------------------
            noExit.Text = mnuQuitter.Text
            ' The exit entry and the exit button's tooltip copy the menu text, which has already
            ' been translated.
            btnExit.Tooltip = mnuQuitter.Text
            '--------------------

            frmSaisieDuVitrage.Close()

            ' TradText148 is shown only when Test_Lame_store is set. TradText149 is shown only for
            ' more than two panes, e.g. cboNbVerre "3" gives 3 > 2. A non-numeric pane count makes
            ' CInt throw, which skips straight to the Catch.
            If Test_Lame_store = True Then
                Me.lblVitrage11.Text = TradText148
            Else
                Me.lblVitrage11.Text = ""
            End If
            If CInt(cboNbVerre.Text) > 2 Then
                Me.lblVitrage12.Text = TradText149
            Else

                Me.lblVitrage12.Text = ""
            End If
            Test_Chassis_Coulissant()

            Titles()
            '------------------------------------------------
            ' Initialisation de la table des matériaux      |
            '------------------------------------------------
            Dim Rep As String = ""
            ' Langage was set to "Allemand" above, so only the "_DE" branch is taken here, giving
            ' Langages\Allemand\FabriMastic_DE.txt under the application folder.
            If Langage = "Français" Then
                Rep = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic.txt"
            ElseIf Langage = "Anglais" Then
                Rep = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_EN.txt"
            ElseIf Langage = "Allemand" Then
                Rep = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Rep = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_ES.txt"
            End If
            Dim NbDispo As Short
            Dim DispoNrInp01 As Short

            Dim TableMot1() As Object
            Dim nFile1 As Object
            Dim txtLine1 As String
            Dim txtLine2 As String

            ' Each line read grows TableMot1 by one and stores that line's tab-split fields at
            ' index NbDispo - 1. The array therefore always ends with one unfilled slot: 3 lines
            ' give UBound 3, with slots 0 to 2 filled, which is why the loop below stops at UBound
            ' - 1.
            nFile1 = FreeFile()
            NbDispo = 0
            ReDim TableMot1(NbDispo)
            FileOpen(nFile1, Rep, OpenMode.Input)

            Do Until EOF(nFile1)
                NbDispo = NbDispo + 1
                ReDim Preserve TableMot1(NbDispo)
                txtLine1 = LineInput(nFile1)
                TableMot1(NbDispo - 1) = Split(txtLine1, vbTab)
            Loop
            FileClose(nFile1)

            For DispoNrInp01 = 0 To UBound(TableMot1) - 1
                ' Each item is shown as the line's first three tab fields joined by "-". A line
                ' with fewer than three fields throws, and the outer Catch then skips every
                ' remaining step.
                VB6.SetItemString(cboDisposition05, DispoNrInp01, TableMot1(DispoNrInp01)(0) + "-" + TableMot1(DispoNrInp01)(1) + "-" + TableMot1(DispoNrInp01)(2))
            Next
            '------------------------------------------------
            If optThermique01.Checked = True Then
                ' The flex grid and CondSpecTi are rebuilt only while optThermique01 is selected.
                InitialFlexGrid2()
                CondSpecTi()
            End If
            '------------------------------------------------
            ' Initialisation de la table de l'Energie transmise |
            '------------------------------------------------
            Dim Rep2 As String = ""
            If Langage = "Français" Then
                Rep2 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte.txt"
            ElseIf Langage = "Anglais" Then
                Rep2 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_EN.txt"
            ElseIf Langage = "Allemand" Then
                Rep2 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Rep2 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_ES.txt"
            End If
            Dim TableMot2() As Object
            Dim nFile2 As Object
            Dim Rang2 As Object
            Dim NbDispo2 As Short
            Dim TblObstDispoNr2() As String
            Dim PosiDelimiter01 As Object
            Dim PosiDelimiter02 As Short

            nFile2 = FreeFile()
            NbDispo2 = 0
            ReDim TblObstDispoNr2(NbDispo2)
            ReDim TableMot2(NbDispo2)
            Try
                ' Errors while reading the tint file close it and are swallowed here. In that case
                ' CarEner_sto keeps its old value, and the lists below use only the lines read so far.
                FileOpen(nFile2, Rep2, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                ' Each tint line is cut at its first tab. The text before the tab goes to
                ' TblObstDispoNr2 and everything after it goes to TableMot2, so "A<tab>B<tab>C"
                ' gives "A" and "B<tab>C". A line with no tab makes InStr return 0, which gives
                ' Mid a negative length; the exception lands in this inner Catch.
                Do Until EOF(nFile2)
                    NbDispo2 = NbDispo2 + 1
                    ReDim Preserve TblObstDispoNr2(NbDispo2)
                    ReDim Preserve TableMot2(NbDispo2)
                    txtLine2 = LineInput(nFile2)
                    PosiDelimiter01 = 1
                    PosiDelimiter02 = InStr(txtLine2, vbTab)
                    TblObstDispoNr2(NbDispo2 - 1) = Mid(txtLine2, PosiDelimiter01, PosiDelimiter02 - PosiDelimiter01)
                    PosiDelimiter01 = PosiDelimiter02
                    PosiDelimiter02 = InStr(PosiDelimiter01 + 1, txtLine2, vbTab)
                    TableMot2(NbDispo2 - 1) = Strings.Right(txtLine2, Len(txtLine2) - PosiDelimiter01)
                Loop
                FileClose(nFile2)
                ' CarEner_sto is replaced only after the whole file has been read without error.
                CarEner_sto = TblObstDispoNr2
            Catch ex As Exception
                FileClose(nFile2)
            End Try

            ' Each tint name is written at the same index in both CboTeinte and cboStore05, so
            ' their item positions always match.
            For Rang2 = 0 To UBound(TblObstDispoNr2) - 1
                VB6.SetItemString(CboTeinte, Rang2, TblObstDispoNr2(Rang2))
                VB6.SetItemString(cboStore05, Rang2, TblObstDispoNr2(Rang2))
            Next

            ' An empty store box defaults to the third tint entry (index 2). This needs at least
            ' three lines to have been read; otherwise the index error goes to the outer Catch.
            If cboStore05.Text = "" Then
                cboStore05.Text = TblObstDispoNr2(2)
                cboStore05.SelectedIndex = 2
            End If

            '------------------------------------------------
            ' Initialisation de la table des Couleurs       |
            '------------------------------------------------
            Dim Rep0 As String = ""
            If Langage = "Français" Then
                Rep0 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
            ElseIf Langage = "Anglais" Then
                Rep0 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
            ElseIf Langage = "Allemand" Then
                Rep0 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Rep0 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
            End If
            Dim TblCouleur() As String
            Dim TableMot0() As Object
            Dim nFile0 As Object
            Dim Rang00 As Object
            Dim Rang01 As Object
            Dim NbDispo0 As Short
            Dim TxtLine0 As String
            Dim PosiDeliter01 As Object
            Dim PosiDeliter02 As Short


            nFile0 = FreeFile()
            NbDispo0 = 0
            ' The initial size comes from the tint count, but each line read resizes both arrays
            ' with ReDim Preserve. After the loop their size is therefore the number of colour
            ' lines plus one.
            ReDim TblCouleur(NbDispo2)
            ReDim TableMot0(NbDispo2)
            FileOpen(nFile0, Rep0, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            ' Colour lines are cut at the first tab in the same way as tint lines. This read has
            ' no inner Try, so a malformed line here ends the whole handler through the outer
            ' Catch.
            Do Until EOF(nFile0)
                NbDispo0 = NbDispo0 + 1
                ReDim Preserve TblCouleur(NbDispo0)
                ReDim Preserve TableMot0(NbDispo0)
                TxtLine0 = LineInput(nFile0)
                PosiDeliter01 = 1
                PosiDeliter02 = InStr(TxtLine0, vbTab)
                TblCouleur(NbDispo0 - 1) = Mid(TxtLine0, PosiDeliter01, PosiDeliter02 - PosiDeliter01)
                PosiDeliter01 = PosiDeliter02
                TableMot0(NbDispo0 - 1) = Strings.Right(TxtLine0, Len(TxtLine0) - PosiDeliter01)
            Loop

            FileClose(nFile0)

            ' The inner loop only selects which of the five material combos to fill. As a result,
            ' every colour name is written at the same index in all five of them.
            For Rang00 = 0 To UBound(TblCouleur) - 1
                For Rang01 = 0 To 4
                    If Rang01 = 0 Then
                        VB6.SetItemString(CboMateriau00, Rang00, TblCouleur(Rang00))
                    ElseIf Rang01 = 1 Then
                        VB6.SetItemString(CboMateriau01, Rang00, TblCouleur(Rang00))
                    ElseIf Rang01 = 2 Then
                        VB6.SetItemString(CboMateriau02, Rang00, TblCouleur(Rang00))
                    ElseIf Rang01 = 3 Then
                        VB6.SetItemString(CboMateriau03, Rang00, TblCouleur(Rang00))
                    ElseIf Rang01 = 4 Then
                        VB6.SetItemString(CboMateriau04, Rang00, TblCouleur(Rang00))
                    End If
                Next Rang01
            Next Rang00

            '-------------------------------------------------

            '----------------------------------
            'dessin des composants du vitrage
            '----------------------------------
            If cboDisposition09.Enabled = True Then
                ' The selection handler is called directly, with Nothing as its event data, to
                ' rebuild the disposition before the composition is drawn. Both steps run only
                ' while cboDisposition09 is enabled.
                cboDisposition09_SelectedIndexChanged(cboDisposition09, Nothing)
                Draw_frmCompositionVitrage_Virtage()
            End If
            txtProjet_Infos()

            ' The main language button takes the German item's image, so it shows the language now
            ' in use.
            Tbar05_Langue.Image = Tbar05_LangueAllemand.Image

            frmCompositionVitrage.PictComp.Refresh()

            ' Because this is the last step in the Try, the culture is recorded here only when
            ' every earlier step succeeded.
            WriteFileLanguageEx("Culture=de-DE")

        Catch ex As Exception
            ' By the time this message appears, culture, Langage and the INI entry have already
            ' been switched to German, even though later steps were skipped.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub


End Class
