' Switches the running application to German when the German language menu item is clicked. The
' handler first captures the four manufacturer combo texts and stores the language in the LANGUE
' section of an INI file. Then, inside one Try, it retranslates the main form and each listed
' secondary form with one de-DE culture, restores those combo texts, and rebuilds combo lists from
' tab-separated German text files under the application's Langages folder. Shared state used along
' the way includes culture, Langage, the indexFabricant values, CarEner_sto and the TradText
' strings, and WriteFileLanguageEx("Culture=de-DE") is the last step.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.Win32
Imports System.Data.SQLite
Imports DevComponents.DotNetBar
Imports System.Globalization
Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Order matters here: culture and Langage are set before any translation call or file read,
    ''' because every LoadTanslation call receives culture and every list file path below is chosen
    ''' from Langage.
    ''' </summary>
    Private Sub mnuLangueAllemand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLangueAllemand.Click

        ' 1) Save current fabricant
        Dim fab03, fab02, fab01, fab00 As String
        ' The texts are captured before ComboTranslation and the LoadTanslation calls run, so the
        ' restore step inside the Try can put back the text shown before the switch.
        fab03 = cboFabricant03.Text
        fab02 = cboFabricant02.Text
        fab01 = cboFabricant01.Text
        fab00 = cboFabricant00.Text
        flagGaz02 = False : flagGaz01 = False : flagGaz00 = False
        flagGaz02_XPP50 = False : flagGaz01_XPP50 = False : flagGaz00_XPP50 = False
        lblVitrage20.Visible = False

        ' One CultureInfo object is built once and handed to Traduction_Divers and to every
        ' LoadTanslation call, so all forms receive the same de-DE culture.
        culture = CultureInfo.CreateSpecificCulture("de-DE")
        Langage = "Allemand"

        Multilingue.Traduction_Divers(culture)

        Dim fichier, afficheResult, Cheminmulti, section, args As String
        fichier = "Coordonnees.INI"
        Cheminmulti = PATHTEMP & "\Init"
        section = "LANGUE"
        args = "LangueUtilisee"
        ' This INI write sits outside the Try, so the German choice is stored in Coordonnees.INI
        ' under PATHTEMP\Init even when a later step throws.
        afficheResult = INIWrite(section, args, Langage, Cheminmulti & "/" & fichier)
        ' Any exception below ends the rest of the switch and its message is shown. For example,
        ' a missing list file or a non-numeric cboNbVerre.Text leaves the later labels, lists and
        ' WriteFileLanguageEx untouched.
        Try

            ' The main form goes first, then each secondary form through My.Forms; reading a
            ' My.Forms member creates that form's default instance if none exists yet, so forms
            ' not yet opened are translated as well.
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
            ' These two calls pass a control exposed by the form rather than the form itself.
            LoadTanslation(My.Forms.frmChooseVerre.ControlVerre, culture)
            LoadTanslation(My.Forms.frmChooseStore.ControlStore, culture)
            'For XPP50-----------------------------------------------------------------------------------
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

            ' The 3D composition form is translated through its own method instead of
            ' LoadTanslation.
            My.Forms.frmCompositionVitrage3D.frmCompositionVitrage3D_Translation()
            ComboTranslation()

            ' With chkTypesDeCalculs13 checked, a saved text is put back when its index is above
            ' 1; otherwise only above 2, and -1 always restores it. For example, indexFabricant02
            ' = 2 restores fab02 only when the box is checked, while 0 or 1 never does, keeping
            ' whatever text the combo holds after translation.
            If chkTypesDeCalculs13.Checked = True Then
                If indexFabricant03 > 1 Or indexFabricant03 = -1 Then
                    ' Clearing Text first means the following SelectedText assignment leaves the
                    ' combo showing exactly the saved value rather than inserting it into existing
                    ' text.
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = fab03
                End If
                If indexFabricant02 > 1 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = fab02
                End If
                If indexFabricant01 > 1 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = fab01
                End If
                If indexFabricant00 > 1 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = fab00
                End If
            Else
                If indexFabricant03 > 2 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = fab03
                End If
                If indexFabricant02 > 2 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = fab02
                End If
                If indexFabricant01 > 2 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = fab01
                End If
                If indexFabricant00 > 2 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = fab00
                End If
            End If


            ' The click handler is replayed with the same sender and e only when the box is
            ' enabled and its state is Checked or Indeterminate.
            If chkTypesDeCalculs11.Enabled = True Then
                If chkTypesDeCalculs11.CheckState <> CheckState.Unchecked Then
                    chkTypesDeCalculs11_Click(sender, e)
                End If
            End If

            ' Both exit captions copy mnuQuitter.Text after the translation calls above, so they
            ' show whatever text mnuQuitter has at that point.
            noExit.Text = mnuQuitter.Text
            btnExit.Tooltip = mnuQuitter.Text

            My.Forms.frmSaisieDuVitrage.Close()

            If Test_Lame_store = True Then
                lblVitrage11.Text = TradText148
            Else
                lblVitrage11.Text = ""
            End If

            ' A count above two panes, for example 3, shows TradText149; a count of 1 or 2 clears
            ' the label.
            If CInt(cboNbVerre.Text) > 2 Then
                lblVitrage12.Text = TradText149
            Else
                lblVitrage12.Text = ""
            End If

            Test_Chassis_Coulissant()

            Titles()

            'Lecture de la grille de Compatibilité Fabricant Mastic

            Dim MyAnotherFile3, OneString3 As String
            Dim sample3() As Object
            Dim FF3 As Object, ee3, pp3 As Short
            MyAnotherFile3 = ""

            ' Langage was set to "Allemand" above, so only the _DE branch is taken in this
            ' handler.
            If Langage = "Français" Then
                MyAnotherFile3 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic.txt"
            ElseIf Langage = "Anglais" Then
                MyAnotherFile3 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_EN.txt"
            ElseIf Langage = "Allemand" Then
                MyAnotherFile3 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_DE.txt"
            ElseIf Langage = "Espagnol" Then
                MyAnotherFile3 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_ES.txt"
            End If
            FF3 = FreeFile()
            'lecture du fichier comptant le nombre de lignes existantes
            ee3 = 0
            ' sample3 ends one slot longer than the number of lines read, since it is resized to
            ' ee3 after the increment while rows go to ee3 - 1; hence the loop below stops at
            ' UBound - 1. Three lines give indices 0 to 3 with 0 to 2 filled; an empty file gives
            ' one empty slot and no iterations.
            ReDim sample3(ee3)
            FileOpen(FF3, MyAnotherFile3, OpenMode.Input)
            Do While Not EOF(FF3)
                ee3 = ee3 + 1
                ReDim Preserve sample3(ee3)
                OneString3 = LineInput(FF3)
                ' Each slot holds the array of that line's tab-separated fields.
                sample3(ee3 - 1) = Split(OneString3, vbTab)
            Loop
            FileClose(FF3)
            'Chargement des valeurs du fichier dans les grilles
            For pp3 = 0 To UBound(sample3) - 1
                ' Each item joins the first three tab fields with dashes, so a line holding A, B
                ' and C separated by tabs becomes "A-B-C"; a line with fewer than three fields
                ' throws and ends the switch.
                VB6.SetItemString(cboDisposition05, pp3, sample3(pp3)(0) + "-" + sample3(pp3)(1) + "-" + sample3(pp3)(2))
            Next

            'Condition Spec en allemand
            If optThermique01.Checked = True Then
                ' Runs only with optThermique01 checked, and InitialFlexGrid2 always runs before
                ' CondSpecTi.
                InitialFlexGrid2()
                CondSpecTi()
            End If

            'Lecture Obst teinte

            Dim MyAnotherFile7, OneString7 As String
            Dim sample7() As String
            Dim sample7D() As Object
            Dim FF7 As Object, ee7 As Short
            MyAnotherFile7 = ""

            If Langage = "Français" Then
                MyAnotherFile7 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte.txt"
            ElseIf Langage = "Anglais" Then
                MyAnotherFile7 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_EN.txt"
            ElseIf Langage = "Allemand" Then
                MyAnotherFile7 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_DE.txt"
            ElseIf Langage = "Espagnol" Then
                MyAnotherFile7 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_ES.txt"
            End If

            FF7 = FreeFile()
            'lecture du fichier comptant le nombre de lignes existantes
            ee7 = 0
            ReDim sample7(ee7)
            ReDim sample7D(ee7)

            ' Errors in this read are handled locally: the file is closed and processing continues
            ' with the rows read so far, and CarEner_sto keeps its previous value because its
            ' assignment is skipped.
            Try 'declenchement erreur si fichier existe pas

                FileOpen(FF7, MyAnotherFile7, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                Do While Not EOF(FF7)
                    ee7 = ee7 + 1
                    ReDim Preserve sample7(ee7)
                    ReDim Preserve sample7D(ee7)
                    OneString7 = LineInput(FF7)
                    Dim start As Object, [next] As Short
                    start = 1
                    ' For a line holding A, then a tab, then B, the first tab is at position 2, so
                    ' Mid(line, 1, 1) gives "A" for sample7 and Right(line, 3 - 2) gives "B" for
                    ' sample7D. All text after the first tab, further tabs included, goes to
                    ' sample7D. A line without a tab gives next = 0 and a negative Mid length,
                    ' which throws into the Catch.
                    [next] = InStr(OneString7, vbTab)
                    sample7(ee7 - 1) = Mid(OneString7, start, [next] - start)
                    start = [next]
                    [next] = InStr(start + 1, OneString7, vbTab)
                    sample7D(ee7 - 1) = VB.Right(OneString7, Len(OneString7) - start)
                Loop
                FileClose(FF7)
                CarEner_sto = sample7
            Catch ex As Exception
                FileClose(FF7)
            End Try

            'Chargement des valeurs du fichier dans les grilles

            For v As Object = 0 To UBound(sample7) - 1
                ' CboTeinte and cboStore05 receive the same name at the same index, so both lists
                ' stay aligned with sample7.
                VB6.SetItemString(CboTeinte, v, sample7(v))
                VB6.SetItemString(cboStore05, v, sample7(v))
            Next
            ' An empty cboStore05 defaults to the third entry. If the tint file was missing or
            ' short, reading sample7(2) or setting SelectedIndex to 2 can throw, which ends the
            ' switch in the outer Catch.
            If cboStore05.Text = "" Then
                cboStore05.Text = sample7(2)
                cboStore05.SelectedIndex = 2
            End If

            'Lecture Obst Mat

            Dim MyAnotherFile8, OneString8 As String
            Dim sample1() As String
            Dim sample1D() As Object
            Dim FF8 As Object, ee8 As Short
            MyAnotherFile8 = ""

            If Langage = "Français" Then
                MyAnotherFile8 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
            ElseIf Langage = "Anglais" Then
                MyAnotherFile8 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
            ElseIf Langage = "Allemand" Then
                MyAnotherFile8 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
            ElseIf Langage = "Espagnol" Then
                MyAnotherFile8 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
            End If

            FF8 = FreeFile()
            'lecture du fichier comptant le nombre de lignes existantes
            ee8 = 0
            ReDim sample1(ee7)
            ReDim sample1D(ee7)
            ' Unlike the tint file, this read has no inner Catch, so a missing or tab-less line
            ' aborts the rest of the switch.
            FileOpen(FF8, MyAnotherFile8, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            ' Finally closes the file whether parsing completes or throws, but unlike the tint
            ' read it does not stop the exception.
            Try
            Do While Not EOF(FF8)
                ee8 = ee8 + 1
                ReDim Preserve sample1(ee8)
                ReDim Preserve sample1D(ee8)
                OneString8 = LineInput(FF8)
                Dim start As Object, [next] As Short
                start = 1
                [next] = InStr(OneString8, vbTab)
                ' Parsing is the same as for the tint file: the text before the first tab becomes
                ' the material name in sample1 and the rest goes to sample1D.
                sample1(ee8 - 1) = Mid(OneString8, start, [next] - start)
                start = [next]
                sample1D(ee8 - 1) = VB.Right(OneString8, Len(OneString8) - start)
            Loop
            Finally
                FileClose(FF8)
            End Try
            'Chargement des valeurs du fichier dans les grilles

            For h As Object = 0 To UBound(sample1) - 1

                ' Every material name is written at the same index h into each of the five
                ' CboMateriau combos, so all five lists hold identical entries.
                For r1 As Object = 0 To 4

                    Select Case r1
                        Case 0
                            VB6.SetItemString(CboMateriau00, h, sample1(h))
                        Case 1
                            VB6.SetItemString(CboMateriau01, h, sample1(h))
                        Case 2
                            VB6.SetItemString(CboMateriau02, h, sample1(h))
                        Case 3
                            VB6.SetItemString(CboMateriau03, h, sample1(h))
                        Case 4
                            VB6.SetItemString(CboMateriau04, h, sample1(h))

                    End Select

                Next

            Next


            'Traduction des libellés 3D
            If cboDisposition09.Enabled = True Then
                ' The handler is called directly with Nothing as its event arguments, so any use
                ' of e inside it would throw; the redraw follows only while cboDisposition09 is
                ' enabled.
                cboDisposition09_SelectedIndexChanged(cboDisposition09, Nothing)
                Draw_frmCompositionVitrage_Virtage()
            End If

            txtProjet_Infos()
            ' The toolbar language button takes the German menu item's image so it shows the
            ' active language.
            Tbar05_Langue.Image = mnuLangueAllemand.Image
            My.Forms.frmCompositionVitrage.PictComp.Refresh()

            ' The key=value argument uses the same culture name that was passed to
            ' CreateSpecificCulture at the start.
            WriteFileLanguageEx("Culture=de-DE")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub
End Class
