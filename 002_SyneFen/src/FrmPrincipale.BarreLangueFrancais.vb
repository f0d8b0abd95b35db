' Switches the whole interface to French when the French toolbar button is clicked. The handler
' saves the manufacturer combo texts, sets the shared culture and `Langage`, stores the choice in
' an INI file and translates every form. It then restores the manufacturer texts and rebuilds
' several combos from tab-separated files under `Langages\<Langage>`. Finally it refreshes labels
' and drawings and records the culture with `WriteFileLanguageEx`. Everything after the INI write
' runs inside one Try, so a failure at any step leaves the remaining steps undone.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Globalization
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class FrmPrincipale
    Inherits Office2007Form

#Region "TOOLBAR - LANGUE - FRANÇAIS"

    Public Sub Tbar05_LangueFrancais_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbar05_LangueFrancais.Click
        ' Take the typed manufacturer texts now, because the translation calls below can replace
        ' the combo contents; they are written back once all the forms are translated.
        Dim iFabr03 As String = cboFabricant03.Text
        Dim iFabr02 As String = cboFabricant02.Text
        Dim iFabr01 As String = cboFabricant01.Text
        Dim iFabr00 As String = cboFabricant00.Text

        ' Clear all six gas flags, for both the standard and XPP50 variants, before anything is
        ' translated.
        flagGaz02 = False : flagGaz01 = False : flagGaz00 = False
        flagGaz02_XPP50 = False : flagGaz01_XPP50 = False : flagGaz00_XPP50 = False
        ' `culture` and `Langage` are shared state, and every later call and language-file choice
        ' in this handler reads them.
        culture = CultureInfo.CreateSpecificCulture("fr-FR")
        Langage = "Français"

        ' Apply the miscellaneous translations first, with the new culture, before the forms are
        ' reloaded.
        Call Traduction_Divers(culture)

        Dim MyFile As String = "Coordonnees.INI"
        Dim MyPath As String = PATHTEMP & "\" & "Init"
        Dim MySection As String = "LANGUE"
        Dim MyKey As String = "LangueUtilisee"
        ' Save the language under `LANGUE/LangueUtilisee` in `PATHTEMP\Init\Coordonnees.INI`. The
        ' path mixes `\` and `/`, and Windows accepts both.
        Dim MyString As String = INIWrite(MySection, MyKey, Langage, MyPath & "/" & MyFile)
        Dim MyExt As String = ".def"

        Dim MyDir = My.Application.Info.DirectoryPath & "\DefaultTranslation"

        ' Any exception below ends the handler with a message and skips every later step, so keep
        ' the steps that must run even after a failure ahead of the ones that can throw.
        Try
            ' Each call applies the translation for `culture` to one form or control, this main
            ' form first. The two `Choose` entries further down pass a child control rather than a
            ' form.
            Call LoadTanslation(Me, culture)
            Call LoadTanslation(frmAtelier_Verre, culture)
            Call LoadTanslation(frmAPropoDeSyneFen, culture)
            Call LoadTanslation(FrmAvertissement, culture)
            Call LoadTanslation(FrmCarte, culture)
            Call LoadTanslation(FrmChoixMessagerie, culture)
            Call LoadTanslation(frmCondRemplissage, culture)
            Call LoadTanslation(frmCoordonnees, culture)
            Call LoadTanslation(frmCoupleVerreFilmColle, culture)
            Call LoadTanslation(frmCoupleVerreFilmCoucheConnue, culture)
            Call LoadTanslation(frmCoupleVerreFilmRemplacerVerre, culture)
            Call LoadTanslation(frmDefinitionFeuillete, culture)
            Call LoadTanslation(frmDirectory, culture)
            Call LoadTanslation(frmEpLame, culture)
            Call LoadTanslation(frmExport_Util, culture)
            Call LoadTanslation(frmExport_Util1, culture)
            Call LoadTanslation(frmImport_Util, culture)
            Call LoadTanslation(frmImport_Util1, culture)

            Call LoadTanslation(frmLameDAireVentile, culture)
            Call LoadTanslation(frmLicenseInfo, culture)
            Call LoadTanslation(frmModifEpaisseurVerre, culture)
            Call LoadTanslation(frmModifEpaisseurVerreFeuil, culture)
            Call LoadTanslation(frmOptionsImpression, culture)
            Call LoadTanslation(frmPanComplexe, culture)
            Call LoadTanslation(FrmPatienter, culture)

            Call LoadTanslation(frmRechercheStore, culture)
            Call LoadTanslation(frmRechercheStore_XPP50, culture)

            Call LoadTanslation(frmRechercheVerre, culture)
            Call LoadTanslation(frmRechercheVerre_XPP50, culture)
            Call LoadTanslation(frmRechercheVerre_GlassAssemblyUtil, culture)


            Call LoadTanslation(frmRemplissageLameDAir, culture)
            Call LoadTanslation(frmSaisie_Valeurs_generiq, culture)
            Call LoadTanslation(frmSaisieDeMasticDeCollage, culture)
            Call LoadTanslation(frmSaisieDuStoreToile, culture)
            Call LoadTanslation(frmSaisieDuVitrage, culture)
            Call LoadTanslation(frmSaisieDuVitrageSpectral, culture)
            Call LoadTanslation(frmSaisieDuVitrageModifEp, culture)

            Call LoadTanslation(frmSaisieDuStore, culture)
            Call LoadTanslation(frmVersionInfos, culture)


            Call LoadTanslation(frmGlassAssembly, culture)
            Call LoadTanslation(frmRechercheVerre_GlassAssembly, culture)

            Call LoadTanslation(frmMapWorld, culture)
            Call LoadTanslation(frmSelectValue, culture)
            Call LoadTanslation(frmXPP50, culture)

            Call LoadTanslation(frmAssistant, culture)

            Call LoadTanslation(frmChooseVerre.ControlVerre, culture)
            Call LoadTanslation(frmChooseStore.ControlStore, culture)


            Call LoadTanslation(frmDefinitionFeuillete_XPP50, culture)
            Call LoadTanslation(frmEpLame_XPP50, culture)

            Call LoadTanslation(frmLameDAireVentile_XPP50, culture)

            Call LoadTanslation(frmPanComplexe_XPP50, culture)
            Call LoadTanslation(frmRemplissageLameDAir_XPP50, culture)

            Call LoadTanslation(frmSaisieStoVolet_XPP50, culture)

            Call LoadTanslation(frmSaisieDuStore_XPP50, culture)
            Call LoadTanslation(frmSaisieDuStoreToile_XPP50, culture)
            Call LoadTanslation(frmSaisieDuStoreVolet_XPP50, culture)
            Call LoadTanslation(frmSaisieDuVitrage_XPP50, culture)
            Call LoadTanslation(frmStoreDetail_XPP50, culture)

            ' Combo lists and the 3D composition form are translated only after every form has
            ' been reloaded.
            Call ComboTranslation()
            frmCompositionVitrage3D.frmCompositionVitrage3D_Translation()

            ' Restore a saved manufacturer text only when its index is past the fixed leading
            ' entries (above 1 when chkTypesDeCalculs13 is checked, above 2 otherwise) or is -1.
            ' For example, with the box checked, `indexFabricant03 = 3` gets its old text back,
            ' while an index of 1 keeps the translated text.
            If chkTypesDeCalculs13.Checked = True Then
                ' In a single-line If, both statements after Then are conditional. The text is
                ' cleared and then the saved value is inserted as the selected text.
                If indexFabricant03 > 1 Or indexFabricant03 = -1 Then cboFabricant03.Text = "" : cboFabricant03.SelectedText = iFabr03
                If indexFabricant02 > 1 Or indexFabricant02 = -1 Then cboFabricant02.Text = "" : cboFabricant02.SelectedText = iFabr02
                If indexFabricant01 > 1 Or indexFabricant01 = -1 Then cboFabricant01.Text = "" : cboFabricant01.SelectedText = iFabr01
                If indexFabricant00 > 1 Or indexFabricant00 = -1 Then cboFabricant00.Text = "" : cboFabricant00.SelectedText = iFabr00
            Else
                If indexFabricant03 > 2 Or indexFabricant03 = -1 Then cboFabricant03.Text = "" : cboFabricant03.SelectedText = iFabr03
                If indexFabricant02 > 2 Or indexFabricant02 = -1 Then cboFabricant02.Text = "" : cboFabricant02.SelectedText = iFabr02
                If indexFabricant01 > 2 Or indexFabricant01 = -1 Then cboFabricant01.Text = "" : cboFabricant01.SelectedText = iFabr01
                If indexFabricant00 > 2 Or indexFabricant00 = -1 Then cboFabricant00.Text = "" : cboFabricant00.SelectedText = iFabr00
            End If

            ' Replay the click handler of this option so that its dependent settings are rebuilt
            ' in the new language. This happens only when the option is enabled and not unchecked.
            If chkTypesDeCalculs11.Enabled = True Then
                If chkTypesDeCalculs11.CheckState <> 0 Then
                    Call chkTypesDeCalculs11_Click(sender, e)
                End If
            End If

            ' Copy the exit caption and tooltip from the menu item, which has just been
            ' translated.
            Me.noExit.Text = mnuQuitter.Text
            btnExit.Tooltip = mnuQuitter.Text

            frmSaisieDuVitrage.Close()

            If Test_Lame_store = True Then
                lblVitrage11.Text = TradText148
            Else
                lblVitrage11.Text = ""
            End If

            ' `CInt` throws if the pane-count text is not numeric, which ends the handler through
            ' the outer Catch.
            If CInt(cboNbVerre.Text) > 2 Then
                lblVitrage12.Text = TradText149
            Else
                lblVitrage12.Text = ""
            End If

            Call Test_Chassis_Coulissant()
            Call Titles()

            Dim MyFile03 As String = ""
            ' `Langage` was set to "Français" above, so only this branch matches and the file read
            ' is `Langages\Français\FabriMastic.txt`.
            If Langage = "Français" Then MyFile03 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "FabriMastic.txt"
            If Langage = "Anglais" Then MyFile03 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "FabriMastic_EN.txt"
            If Langage = "Allemand" Then MyFile03 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "FabriMastic_DE.txt"
            If Langage = "Espagnol" Then MyFile03 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "FabriMastic_ES.txt"


            Dim Fil990 As Object
            Dim Posit0 As Short
            Dim MsgInfo03() As Object

            Dim Lgn9 As String

            ' `FreeFile` returns the next unused file number for the legacy `FileOpen`/`LineInput`
            ' calls.
            Fil990 = FreeFile()
            Posit0 = 0
            ' The array starts with one slot and grows by one per line read, so after n lines it
            ' holds n+1 slots and the last one stays empty.
            ReDim MsgInfo03(Posit0)

            FileOpen(Fil990, MyFile03, OpenMode.Input)
            Do While Not EOF(Fil990)
                Posit0 = Posit0 + 1
                ReDim Preserve MsgInfo03(Posit0)
                Lgn9 = LineInput(Fil990)
                ' Each line is stored split on tabs, so every element is itself an array of
                ' fields.
                MsgInfo03(Posit0 - 1) = Split(Lgn9, Chr(9))
            Loop
            FileClose(Fil990)

            ' The loop stops at UBound-1 to skip the trailing empty slot. For example, 3 lines
            ' give UBound 3, and indices 0 to 2 are written.
            For Posit0 = 0 To UBound(MsgInfo03) - 1
                ' Combo item text is the first three tab fields joined with "-". A line with fewer
                ' than three fields throws here.
                Call VB6.SetItemString(cboDisposition05, Posit0, MsgInfo03(Posit0)(0) + "-" + MsgInfo03(Posit0)(1) + "-" + MsgInfo03(Posit0)(2))
            Next Posit0

            If optThermique01.Checked = True Then
                Call InitialFlexGrid2()
                Call CondSpecTi()
            End If

            Dim MyFile02 As String = ""
            If Langage = "Français" Then MyFile02 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_All_Teinte.txt"
            If Langage = "Anglais" Then MyFile02 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_All_Teinte_EN.txt"
            If Langage = "Allemand" Then MyFile02 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_All_Teinte_DE.txt"
            If Langage = "Espagnol" Then MyFile02 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_All_Teinte_ES.txt"

            Dim Fil998 As Object
            Dim Posit1 As Short
            Dim MsgInf002() As String
            Dim MsgInfo00() As Object
            Dim iTeinte As Object

            Dim Lgn8 As String

            Fil998 = FreeFile()
            Posit1 = 0
            ReDim MsgInf002(Posit1)
            ReDim MsgInfo00(Posit1)
            ' A read error here closes the file and keeps the entries read so far. `CarEner_sto`
            ' is assigned only when the whole file has been read.
            Try
                FileOpen(Fil998, MyFile02, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                Do While Not EOF(Fil998)
                    Posit1 = Posit1 + 1
                    ReDim Preserve MsgInf002(Posit1)
                    ReDim Preserve MsgInfo00(Posit1)

                    Lgn8 = LineInput(Fil998)

                    Dim debut0 As Object = 1
                    ' Split at the first tab. For "Clair<TAB>0.8", `long0` is 6, the label becomes
                    ' `Mid(line, 1, 5)` = "Clair", and the value becomes `Right(line, 9-6)` =
                    ' "0.8". A line with no tab gives `long0 = 0`, and the negative `Mid` length
                    ' throws into the Catch.
                    Dim long0 As Short = InStr(Lgn8, Chr(9))
                    MsgInf002(Posit1 - 1) = Mid(Lgn8, debut0, long0 - debut0)

                    debut0 = long0
                    long0 = InStr(debut0 + 1, Lgn8, Chr(9))
                    MsgInfo00(Posit1 - 1) = Microsoft.VisualBasic.Right(Lgn8, Len(Lgn8) - debut0)

                Loop
                FileClose(Fil998)
                CarEner_sto = MsgInf002
            Catch ex1 As Exception
                FileClose(Fil998)
            End Try

            ' The same labels fill both CboTeinte and cboStore05, again skipping the empty last
            ' slot.
            For iTeinte = 0 To UBound(MsgInf002) - 1
                Call VB6.SetItemString(CboTeinte, iTeinte, MsgInf002(iTeinte))
                Call VB6.SetItemString(cboStore05, iTeinte, MsgInf002(iTeinte))
            Next iTeinte

            ' An empty store combo defaults to the third entry, index 2, so the file must have at
            ' least three lines for this to succeed.
            If cboStore05.Text = "" Then cboStore05.Text = MsgInf002(2) : cboStore05.SelectedIndex = 2

            Dim MyFile1 As String = ""
            If Langage = "Français" Then MyFile1 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_Mat.txt"
            If Langage = "Anglais" Then MyFile1 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_Mat_EN.txt"
            If Langage = "Allemand" Then MyFile1 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_Mat_DE.txt"
            If Langage = "Espagnol" Then MyFile1 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_Mat_ES.txt"


            Dim Fil999 As Object
            Dim Posit2 As Short
            Dim tabMsgInf003dep() As String
            Dim tabMsgInf003arr() As Object
            Dim iMateriau As Object
            Dim iCombo As Object

            Dim Lgn7 As String

            Fil999 = FreeFile()
            Posit2 = 0
            ReDim tabMsgInf003dep(Posit1)
            ReDim tabMsgInf003arr(Posit1)

            'Définitions de Materiau 0)
            FileOpen(Fil999, MyFile1, OpenMode.Input)
            ' Try/Finally only guarantees the file is closed; any read error still propagates to
            ' the outer Catch.
            Try
            Do While Not EOF(Fil999)
                Posit2 = Posit2 + 1
                ReDim Preserve tabMsgInf003dep(Posit2)
                ReDim Preserve tabMsgInf003arr(Posit2)
                Lgn7 = LineInput(Fil999)

                Dim debut0 As Object = 1
                Dim long0 As Short = InStr(Lgn7, Chr(9))
                ' Same first-tab split as the shade file. The label goes to `tabMsgInf003dep`, and
                ' the remainder goes to `tabMsgInf003arr`, which the combos below do not use.
                tabMsgInf003dep(Posit2 - 1) = Mid(Lgn7, debut0, long0 - debut0)

                debut0 = long0
                tabMsgInf003arr(Posit2 - 1) = Microsoft.VisualBasic.Right(Lgn7, Len(Lgn7) - debut0)

            Loop
            Finally
                FileClose(Fil999)
            End Try

            For iMateriau = 0 To UBound(tabMsgInf003dep) - 1
                ' Every material label is written at the same index into each of the five material
                ' combos, CboMateriau00 to CboMateriau04.
                For iCombo = 0 To 4
                    Select Case iCombo
                        Case 0
                            Call VB6.SetItemString(CboMateriau00, iMateriau, tabMsgInf003dep(iMateriau))
                        Case 1
                            Call VB6.SetItemString(CboMateriau01, iMateriau, tabMsgInf003dep(iMateriau))
                        Case 2
                            Call VB6.SetItemString(CboMateriau02, iMateriau, tabMsgInf003dep(iMateriau))
                        Case 3
                            Call VB6.SetItemString(CboMateriau03, iMateriau, tabMsgInf003dep(iMateriau))
                        Case 4
                            Call VB6.SetItemString(CboMateriau04, iMateriau, tabMsgInf003dep(iMateriau))
                    End Select
                Next iCombo
            Next iMateriau

            ' The language button takes the French icon so the toolbar shows the active language.
            Tbar05_Langue.Image = Tbar05_LangueFrancais.Image

            ' These are string-to-number comparisons that rely on implicit conversion. The warning
            ' button is shown for 2, 3 or 4 panes.
            If cboNbVerre.Text = 2 Or cboNbVerre.Text = 3 Or cboNbVerre.Text = 4 Then
                btnAttention.Visible = True
            Else
                btnAttention.Visible = False
            End If

            ' lblVitrage20 appears only when calculation type 13 is unchecked, there are 3 or 4
            ' panes and the language is French. It is then placed 25 pixels below the
            ' total-thickness label.
            If chkTypesDeCalculs13.CheckState = CheckState.Unchecked Then
                If cboNbVerre.Text = 3 Or cboNbVerre.Text = 4 Then
                    If Langage = "Français" Then
                        lblVitrage20.Visible = True
                        lblVitrage20.Location = New Point(0, lblEpaisseurTotal.Location.Y + 25)
                    Else
                        lblVitrage20.Visible = False
                    End If
                Else
                    lblVitrage20.Visible = False
                End If
            Else
                lblVitrage20.Visible = False
            End If

            ' Re-run the layout selection handler, with no event args, and redraw the glazing so
            ' that they pick up the translated texts.
            If cboDisposition09.Enabled = True Then
                cboDisposition09_SelectedIndexChanged(cboDisposition09, Nothing)
                Call Draw_frmCompositionVitrage_Virtage()
            End If

            Call txtProjet_Infos()

            frmCompositionVitrage.PictComp.Refresh()

            ' The culture line is written last, so it is reached only if every earlier step
            ' succeeded.
            Call WriteFileLanguageEx("Culture=fr-FR")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
#End Region

End Class
