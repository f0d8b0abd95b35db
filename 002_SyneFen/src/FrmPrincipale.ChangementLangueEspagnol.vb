' Switches the whole interface to Spanish when the Spanish language menu item is clicked. The
' handler saves the four manufacturer combo texts, sets the shared culture to es-ES and stores the
' language choice in an INI file. It then applies the translation to this form, to many other
' forms and to two chooser controls, and puts the saved manufacturer texts back. Next it refills
' several combos from tab-separated text files under the application's Langages\Espagnol folder.
' Last, it redraws the composition and records the culture through WriteFileLanguageEx, which only
' runs if every earlier step in the Try succeeded.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Resources
Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Steps run in a fixed order: the culture and Langage fields set here are read by the
    ''' translation calls and by the file-name choices further down.
    ''' </summary>
    Public Sub mnuLangueESpagnol_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangueESpagnol.Click

        'traduction
        Dim SectionINI As String
        Dim FichierINI As String
        Dim CheminCoordonneesTemp As String
        Dim DossierSelectionne As String

        Dim value As String

        'traduction
        Dim frontFabricant05 As String
        Dim frontFabricant04 As String
        Dim frontFabricant03 As String
        Dim frontFabricant02 As String

        ' Captured before the translation calls, which may rewrite these combos. The names are
        ' shifted: frontFabricant05 holds cboFabricant03, down to frontFabricant02 for
        ' cboFabricant00.
        frontFabricant05 = cboFabricant03.Text
        frontFabricant04 = cboFabricant02.Text
        frontFabricant03 = cboFabricant01.Text
        frontFabricant02 = cboFabricant00.Text

        flagGaz02 = False
        flagGaz01 = False
        flagGaz00 = False

        flagGaz02_XPP50 = False
        flagGaz01_XPP50 = False
        flagGaz00_XPP50 = False

        lblVitrage20.Visible = False

        ' Stored in the shared culture field, then passed to Traduction_Divers and to every
        ' LoadTanslation call below.
        culture = System.Globalization.CultureInfo.CreateSpecificCulture("es-ES")

        'traduction
        Traduction_Divers(culture)

        ' INIWrite receives "LANGUE" first, then the key LangueUtilisee and the value Espagnol,
        ' with the path PATHTEMP\Init/Coordonnees.INI. This write happens before the Try, so a
        ' failure here is not caught by the message handler below.
        SectionINI = "Coordonnees.INI"
        CheminCoordonneesTemp = PATHTEMP & "\Init"
        FichierINI = "LANGUE"
        Langage = "Espagnol"

        value = "LangueUtilisee"
        DossierSelectionne = INIWrite(FichierINI, value, Langage, CheminCoordonneesTemp & "/" & SectionINI)

        ' Any exception from here on is shown in a message, and every later step is
        ' skipped, including WriteFileLanguageEx at the end.
        Try

            'traduction
            LoadTanslation(Me, culture)

            'traduction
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

            ' These two are controls held by the chooser forms, not forms from My.Forms, and are
            ' translated the same way.
            LoadTanslation(frmChooseVerre.ControlVerre, culture)
            LoadTanslation(frmChooseStore.ControlStore, culture)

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

            frmCompositionVitrage3D.frmCompositionVitrage3D_Translation()
            ComboTranslation()

            ' Entries at the lowest combo positions keep their translated text: indexes 0 and 1
            ' when chkTypesDeCalculs13 is checked, and 0 to 2 otherwise. Index -1, meaning no list
            ' selection, is also restored. For example, with the box unchecked, index 2 is left as
            ' is, while index 3 gets its old text back. Text is cleared first, and SelectedText
            ' then inserts the saved string into the empty box.
            If chkTypesDeCalculs13.Checked Then

                If indexFabricant03 > 1 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = frontFabricant05
                End If

                If indexFabricant02 > 1 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = frontFabricant04
                End If

                If indexFabricant01 > 1 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = frontFabricant03
                End If

                If indexFabricant00 > 1 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = frontFabricant02
                End If
            Else

                If indexFabricant03 > 2 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = frontFabricant05
                End If

                If indexFabricant02 > 2 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = frontFabricant04
                End If

                If indexFabricant01 > 2 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = frontFabricant03
                End If

                If indexFabricant00 > 2 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = frontFabricant02
                End If
            End If

            ' Re-runs the chkTypesDeCalculs11 click logic only when the box is enabled and not
            ' unchecked. Under Option Strict Off, any non-zero CheckState counts as True. This
            ' handler's own sender and args are passed on.
            If chkTypesDeCalculs11.Enabled = True Then
                If chkTypesDeCalculs11.CheckState Then Call chkTypesDeCalculs11_Click(eventSender, eventArgs)
            End If

            ' The exit label and its tooltip take the menu text that was just translated.
            noExit.Text = mnuQuitter.Text
            btnExit.Tooltip = mnuQuitter.Text

            My.Forms.frmSaisieDuVitrage.Close()

            ' Each label gets its translated text only when its condition holds, and is emptied
            ' otherwise.
            If Test_Lame_store Then
                lblVitrage11.Text = TradText148
            Else
                lblVitrage11.Text = ""
            End If

            ' SelectedIndex above 1 means the third entry or later. In that case chkDisposition04
            ' is also unchecked.
            If cboNbVerre.SelectedIndex > 1 Then
                lblVitrage12.Text = TradText149
                chkDisposition04.CheckState = System.Windows.Forms.CheckState.Unchecked
            Else : lblVitrage12.Text = ""
            End If

            Titles()

            Dim Ficname As String

            Dim index As Short
            Dim eq As Short

            Ficname = ""

            ' Langage was set to "Espagnol" above, so the _ES file is the one expected here. If
            ' Langage matched no branch, Ficname would stay empty and FileOpen would throw into
            ' the outer handler.
            If Langage = "Français" Then
                Ficname = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic.txt"
            ElseIf Langage = "Anglais" Then
                Ficname = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_EN.txt"
            ElseIf Langage = "Allemand" Then
                Ficname = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Ficname = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_ES.txt"
            End If

            Dim FF As Object
            ' FreeFile returns the next unused file number for the FileOpen/LineInput/EOF calls
            ' below.
            FF = FreeFile()

            Dim lineOfText As String

            Dim StockData() As Object

            ' The array is grown before each line is stored, so after n lines it has n + 1 slots
            ' and the last one is empty. For example, three lines fill slots 0 to 2 and UBound is
            ' 3. The loops below stop at UBound - 1 to skip that empty slot.
            index = 0
            ReDim StockData(index)

            FileOpen(FF, Ficname, OpenMode.Input)

            Do Until EOF(FF)

                index = index + 1
                ReDim Preserve StockData(index)

                lineOfText = LineInput(FF)

                StockData(index - 1) = Split(lineOfText, Chr(9))

            Loop

            ' Close file. 
            FileClose(FF)

            ' An empty file leaves UBound at 0, so the loop runs from 0 to -1 and changes nothing.
            For eq = 0 To UBound(StockData) - 1

                ' Rewrites the item text at position eq in place, as the first three fields joined
                ' by dashes. For example, fields A, B and C give "A-B-C".
                VB6.SetItemString(cboDisposition05, eq, CStr(StockData(eq)(0) + "-" + StockData(eq)(1) + "-" + StockData(eq)(2)))

            Next

            '--------------------------------------------------------------------------------------------------------
            If optThermique01.Checked Then

                ' The grid setup and CondSpecTi run only when optThermique01 is selected.
                Call InitialFlexGrid2()

                Call CondSpecTi()

            End If

            Dim Ficname_teinte As String

            Dim FF2 As Object

            Dim StockData2() As Object
            Dim q As Object

            FF2 = FreeFile()

            index = 0

            Dim lineOfText2 As String

            ' Both arrays start with one slot and grow in step with each line read, with the same
            ' trailing empty slot as StockData.
            Dim SelectCombo2(index) As String

            StockData2 = New Object(index) {}

            Ficname_teinte = ""

            If Langage = "Français" Then
                Ficname_teinte = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte.txt"
            ElseIf Langage = "Anglais" Then
                Ficname_teinte = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_EN.txt"
            ElseIf Langage = "Allemand" Then
                Ficname_teinte = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Ficname_teinte = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_ES.txt"
            End If

            ' A failure while reading the tint file is caught here: the file is closed and the
            ' handler goes on with the names read so far. CarEner_sto is then left unchanged,
            ' because its assignment is skipped.
            Try

                FileOpen(FF2, Ficname_teinte, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                Do Until EOF(FF2)

                    index = index + 1
                    ReDim Preserve SelectCombo2(index)

                    ReDim Preserve StockData2(index)

                    lineOfText2 = LineInput(FF2)

                    Dim delimiter As Object = 1

                    ' InStr gives the 1-based position of the first tab, and Mid takes the text
                    ' before it. For example, "Gris<tab>0.5" gives 5, so the name is "Gris" and
                    ' Right keeps the last 8 - 5 = 3 characters, "0.5". A line with no tab gives
                    ' 0, and Mid then throws into the inner catch.
                    Dim lenLine As Short = InStr(lineOfText2, Chr(9))

                    SelectCombo2(index - 1) = Mid(lineOfText2, delimiter, lenLine - delimiter)

                    delimiter = lenLine
                    lenLine = InStr(delimiter + 1, lineOfText2, Chr(9))

                    StockData2(index - 1) = Microsoft.VisualBasic.Right(lineOfText2, Len(lineOfText2) - delimiter)

                Loop

                FileClose(FF2)

                ' Arrays are reference types, so CarEner_sto now shares this same array rather
                ' than a copy.
                CarEner_sto = SelectCombo2

            Catch exp As Exception
                FileClose(FF2)
            End Try

            ' CboTeinte and cboStore05 receive the same names at the same positions.
            For q = 0 To UBound(SelectCombo2) - 1

                VB6.SetItemString(CboTeinte, q, SelectCombo2(q))
                VB6.SetItemString(cboStore05, q, SelectCombo2(q))

            Next

            ' A blank store combo defaults to the third tint entry. This needs at least three
            ' names in SelectCombo2, or the index throws into the outer handler.
            If cboStore05.Text = "" Then
                cboStore05.Text = SelectCombo2(2)
                cboStore05.SelectedIndex = 2
            End If

            '-----------------------------------------------------------------------

            Dim Ficname_Mat As String

            Ficname_Mat = ""

            Dim eq2 As Object

            Dim FF3 As Object

            Dim StockData3() As Object

            Dim eq3 As Object

            Dim index3 As Short

            Dim lineOfText3 As String

            If Langage = "Français" Then
                Ficname_Mat = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
            ElseIf Langage = "Anglais" Then
                Ficname_Mat = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
            ElseIf Langage = "Allemand" Then
                Ficname_Mat = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Ficname_Mat = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
            End If

            FF3 = FreeFile()

            index3 = 0

            ' Sized from index, which now holds the tint line count. The first ReDim Preserve
            ' inside the loop resizes it to index3.
            Dim SelectCombo3(index) As String

            StockData3 = New Object(index) {}

            ' Opened outside the inner Try, so a missing file goes to the outer handler. Once the
            ' file is open, Finally closes it whether the read loop ends normally or throws.
            FileOpen(FF3, Ficname_Mat, OpenMode.Input)
            Try

            Do Until EOF(FF3)

                index3 = index3 + 1
                ReDim Preserve SelectCombo3(index3)

                ReDim Preserve StockData3(index3)

                lineOfText3 = LineInput(FF3)

                Dim delimiter3 As Object = 1

                Dim lenLine As Short = InStr(lineOfText3, Chr(9))

                ' Same layout as the tint file: the name comes before the first tab and the rest
                ' after it. A line without a tab throws: the file is closed and the handler
                ' stops.
                SelectCombo3(index3 - 1) = Mid(lineOfText3, delimiter3, lenLine - delimiter3)

                delimiter3 = lenLine

                StockData3(index3 - 1) = Microsoft.VisualBasic.Right(lineOfText3, Len(lineOfText3) - delimiter3)

            Loop

            ' Close file.
            Finally
                FileClose(FF3)
            End Try

            ' The inner loop picks each of the five material combos in turn. As a result, every
            ' material name lands at the same position in CboMateriau00 to CboMateriau04.
            For eq3 = 0 To UBound(SelectCombo3) - 1

                For eq2 = 0 To 4

                    If eq2 = 0 Then
                        VB6.SetItemString(CboMateriau00, eq3, SelectCombo3(eq3))
                    Else
                        If eq2 = 1 Then
                            VB6.SetItemString(CboMateriau01, eq3, SelectCombo3(eq3))
                        Else
                            If eq2 = 2 Then
                                VB6.SetItemString(CboMateriau02, eq3, SelectCombo3(eq3))
                            Else
                                If eq2 = 3 Then
                                    VB6.SetItemString(CboMateriau03, eq3, SelectCombo3(eq3))
                                Else
                                    If eq2 = 4 Then
                                        VB6.SetItemString(CboMateriau04, eq3, SelectCombo3(eq3))
                                    End If
                                End If
                            End If
                        End If
                    End If

                Next

            Next

            ' When cboDisposition09 is enabled, its selection handler is run by hand with no event
            ' args, and the composition is then redrawn.
            If cboDisposition09.Enabled = True Then

                cboDisposition09_SelectedIndexChanged(cboDisposition09, Nothing)
                Draw_frmCompositionVitrage_Virtage()

            End If

            'Traduction text code assemblage
            Call txtProjet_Infos()

            'ajout langue sur la toolbar
            Tbar05_Langue.Image = mnuLangueESpagnol.Image

            ' Repaints the composition picture so the new drawing shows.
            frmCompositionVitrage.PictComp.Refresh()

            ' Reached only if nothing above threw. On an error, the INI already says Espagnol but
            ' this culture line is not written.
            Call WriteFileLanguageEx("Culture=es-ES")

        Catch ex As Exception
            ' The error is only shown to the user. Forms and combos already translated stay as
            ' they are, and later steps are skipped.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

End Class
