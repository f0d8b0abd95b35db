' Switches the running application to Spanish when the Spanish entry of the language menu is
' clicked. The handler sets a shared es-ES culture, records the choice in an INI file, and hands
' that culture to LoadTanslation for this form and the other forms and controls. It then rebuilds
' several combo lists from tab-separated text files in the application's Langages folder and runs
' the form's own refresh routines, which read the shared Declarations state. Manufacturer combo
' texts are saved before the translation calls and written back afterwards. The culture is written
' a second time through WriteFileLanguageEx as the last step.
Option Strict Off
Option Explicit On

Imports DevComponents.DotNetBar
Imports System.Threading.Thread
Imports System.Object
Imports Microsoft.VisualBasic.Compatibility
Imports System.Globalization.CultureInfo
Imports System.Resources
Imports System.String
Imports VB = Microsoft.VisualBasic
Imports System.Runtime
Imports System.Math

Partial Public Class FrmPrincipale
    Inherits Office2007Form

#Region "DevComposnent MenuBar"

    ''' <summary>
    ''' The order of steps matters: Declarations.Langage must be "Espagnol" before the file path
    ''' chains further down, and the four manufacturer texts must be saved before LoadTanslation and
    ''' ComboTranslation run, because they are written back into the same combos afterwards.
    ''' </summary>
    Public Sub Tbar05_LangueEspagnol_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Tbar05_LangueEspagnol.Click
        Dim Index As Short
        Dim IndexTeinte As Short
        Dim IndexMat As Short
        Dim Msg As String

        Dim Msg1 As String

        Dim Ligne As String

        Dim Section As String

        Dim Cle01 As String

        Dim Banque_de_Donnees_Coord As String

        Dim strBancDonneesStore As String

        Dim Composant() As Object
        Dim TabElt() As String
        Dim Valeurs() As Object
        Dim TblMat() As String

        Dim fabVerre00_ As String
        Dim fabVerre01_ As String
        Dim fabVerre02_ As String
        Dim fabVerre03_ As String

        ' These saved texts are only written back in the block after ComboTranslation, and only
        ' for combos whose indexFabricant value passes the threshold tested there.
        fabVerre03_ = cboFabricant03.Text
        fabVerre02_ = cboFabricant02.Text
        fabVerre01_ = cboFabricant01.Text
        fabVerre00_ = cboFabricant00.Text

        'Efface le texte sur le virtuel
        Declarations.flagGaz02 = False
        Declarations.flagGaz01 = False
        Declarations.flagGaz00 = False

        Declarations.flagGaz02_XPP50 = False
        Declarations.flagGaz01_XPP50 = False
        Declarations.flagGaz00_XPP50 = False

        lblVitrage20.Visible = False

        ' This one culture object is kept in Declarations.culture and passed to Traduction_Divers
        ' and to every LoadTanslation call, so all forms get the same es-ES settings.
        Declarations.culture = CreateSpecificCulture("es-ES")
        Traduction_Divers(Declarations.culture)

        Banque_de_Donnees_Coord = "Coordonnees.INI"
        strBancDonneesStore = PATHTEMP & "\Init"

        Cle01 = "LANGUE"
        Declarations.Langage = "Espagnol"
        ' Ecriture dans le fichier INI
        Section = "LangueUtilisee"
        ' Any exception from here on ends the rest of the switch with a message. Steps already
        ' done, including the INI write, stay applied.
        Try
            ' Writes the value Espagnol under key LANGUE in section LangueUtilisee of
            ' Coordonnees.INI in PATHTEMP\Init. The path mixes a backslash and a forward slash,
            ' and Windows file APIs accept both.
            Ligne = ReadWriteINI.INIWrite(Cle01, Section, Declarations.Langage, strBancDonneesStore & "/" & Banque_de_Donnees_Coord)
            '
            LoadTanslation(Me, Declarations.culture)
            LoadTanslation(frmAtelier_Verre, Declarations.culture)

            LoadTanslation(frmAPropoDeSyneFen, Declarations.culture)
            LoadTanslation(FrmAvertissement, Declarations.culture)
            LoadTanslation(FrmCarte, Declarations.culture)
            LoadTanslation(FrmChoixMessagerie, Declarations.culture)

            LoadTanslation(frmCondRemplissage, Declarations.culture)

            LoadTanslation(frmCoordonnees, Declarations.culture)
            LoadTanslation(frmCoupleVerreFilmColle, Declarations.culture)
            LoadTanslation(frmCoupleVerreFilmCoucheConnue, Declarations.culture)
            LoadTanslation(frmCoupleVerreFilmRemplacerVerre, Declarations.culture)

            LoadTanslation(frmDefinitionFeuillete, Declarations.culture)
            LoadTanslation(frmDirectory, Declarations.culture)

            LoadTanslation(frmEpLame, Declarations.culture)
            LoadTanslation(frmExport_Util, Declarations.culture)
            LoadTanslation(frmExport_Util1, Declarations.culture)
            LoadTanslation(frmImport_Util, Declarations.culture)
            LoadTanslation(frmImport_Util1, Declarations.culture)
            LoadTanslation(frmLameDAireVentile, Declarations.culture)

            LoadTanslation(frmLicenseInfo, Declarations.culture)
            LoadTanslation(frmModifEpaisseurVerre, Declarations.culture)
            LoadTanslation(frmModifEpaisseurVerreFeuil, Declarations.culture)
            LoadTanslation(frmOptionsImpression, Declarations.culture)
            LoadTanslation(frmPanComplexe, Declarations.culture)
            LoadTanslation(FrmPatienter, Declarations.culture)

            LoadTanslation(frmRechercheStore, Declarations.culture)
            LoadTanslation(frmRechercheStore_XPP50, Declarations.culture)

            LoadTanslation(frmRechercheVerre, Declarations.culture)
            LoadTanslation(frmRechercheVerre_XPP50, Declarations.culture)
            LoadTanslation(frmRechercheVerre_GlassAssemblyUtil, Declarations.culture)
            LoadTanslation(frmRemplissageLameDAir, Declarations.culture)

            LoadTanslation(frmSaisie_Valeurs_generiq, Declarations.culture)
            LoadTanslation(frmSaisieDeMasticDeCollage, Declarations.culture)
            LoadTanslation(frmSaisieDuStoreToile, Declarations.culture)
            LoadTanslation(frmSaisieDuVitrage, Declarations.culture)
            LoadTanslation(frmSaisieDuVitrageSpectral, Declarations.culture)
            LoadTanslation(frmSaisieDuVitrageModifEp, Declarations.culture)
            LoadTanslation(frmSaisieDuStore, Declarations.culture)
            LoadTanslation(frmVersionInfos, Declarations.culture)

            LoadTanslation(frmGlassAssembly, Declarations.culture)
            LoadTanslation(frmRechercheVerre_GlassAssembly, Declarations.culture)

            LoadTanslation(frmMapWorld, Declarations.culture)
            LoadTanslation(frmSelectValue, Declarations.culture)
            ' version XPP50

            LoadTanslation(frmXPP50, Declarations.culture)
            LoadTanslation(frmAssistant, Declarations.culture)

            ' Here the contained ControlVerre and ControlStore objects are passed, not the forms
            ' that hold them.
            LoadTanslation(frmChooseVerre.ControlVerre, Declarations.culture)
            LoadTanslation(frmChooseStore.ControlStore, Declarations.culture)

            LoadTanslation(frmDefinitionFeuillete_XPP50, Declarations.culture)

            LoadTanslation(frmEpLame_XPP50, Declarations.culture)
            LoadTanslation(frmLameDAireVentile_XPP50, Declarations.culture)
            LoadTanslation(frmPanComplexe_XPP50, Declarations.culture)
            LoadTanslation(frmRemplissageLameDAir_XPP50, Declarations.culture)
            LoadTanslation(frmSaisieStoVolet_XPP50, Declarations.culture) ' version XPP50

            LoadTanslation(frmSaisieDuStore_XPP50, Declarations.culture)
            LoadTanslation(frmSaisieDuStoreToile_XPP50, Declarations.culture)
            LoadTanslation(frmSaisieDuStoreVolet_XPP50, Declarations.culture)


            LoadTanslation(frmSaisieDuVitrage_XPP50, Declarations.culture)

            LoadTanslation(frmStoreDetail_XPP50, Declarations.culture)

            ' The 3D composition form is translated through its own routine and not through
            ' LoadTanslation.
            frmCompositionVitrage3D.frmCompositionVitrage3D_Translation()
            ComboTranslation()


            ' The index threshold that decides whether a saved manufacturer text is restored
            ' depends on chkTypesDeCalculs13. When it is checked, an index above 1 qualifies;
            ' otherwise the index must be above 2. An index of -1 qualifies in both cases.
            ' Example: with indexFabricant02 = 2, the text is restored when the box is checked and
            ' left as it is when unchecked. Clearing Text first makes SelectedText insert the
            ' saved string into an empty edit area.
            If chkTypesDeCalculs13.Checked = True Then

                If indexFabricant03 > 1 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = fabVerre03_
                End If

                If indexFabricant02 > 1 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = fabVerre02_
                End If

                If indexFabricant01 > 1 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = fabVerre01_
                End If

                If indexFabricant00 > 1 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = fabVerre00_
                End If
            Else

                If indexFabricant03 > 2 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = ""
                    cboFabricant03.SelectedText = fabVerre03_
                End If

                If indexFabricant02 > 2 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = ""
                    cboFabricant02.SelectedText = fabVerre02_
                End If

                If indexFabricant01 > 2 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = ""
                    cboFabricant01.SelectedText = fabVerre01_
                End If

                If indexFabricant00 > 2 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = ""
                    cboFabricant00.SelectedText = fabVerre00_
                End If

            End If

            ' The click handler runs again only when chkTypesDeCalculs11 is enabled and its
            ' CheckState is nonzero, which covers both Checked and Indeterminate. The handler's
            ' dependent UI is then rebuilt under the new language.
            If chkTypesDeCalculs11.Enabled = True Then
                If chkTypesDeCalculs11.CheckState <> 0 Then

                    chkTypesDeCalculs11_Click(sender, e)

                End If
            End If

            ' These read mnuQuitter.Text after the LoadTanslation calls, so the exit button and
            ' its tooltip take the translated menu caption.
            noExit.Text = mnuQuitter.Text
            btnExit.Tooltip = mnuQuitter.Text

            frmSaisieDuVitrage.Close()

            If Declarations.Test_Lame_store Then
                lblVitrage11.Text = Declarations.TradText148  ' "Lame d'air non ventilée entre store et vitrage"

            Else

                lblVitrage11.Text = ""

            End If

            ' CType throws if cboNbVerre.Text is not a number; the outer Catch then skips every
            ' later step. Example: "3" gives 3 > 2, so the text from TradText149 is shown.
            If CType(cboNbVerre.Text, Integer) > 2 Then

                lblVitrage12.Text = Declarations.TradText149   '"Store placé à l'extérieur"
            Else
                lblVitrage12.Text = ""
            End If

            Call Test_Chassis_Coulissant()
            Titles()
            'Intialisation de Msg
            Msg = ""
            ' Langage was set to "Espagnol" above, so only the last branch can match here; the
            ' same holds for the two chains further down.
            If Declarations.Langage = "Français" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\FabriMastic.txt"
            ElseIf Declarations.Langage = "Anglais" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\FabriMastic_EN.txt"
            ElseIf Declarations.Langage = "Allemand" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\FabriMastic_DE.txt"
            ElseIf Declarations.Langage = "Espagnol" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\FabriMastic_ES.txt"
            End If
            Dim intNumSource3 As Object = FreeFile() ' Cree et determine un fichier libre.
            Index = 0
            ' Composant is kept one slot longer than the number of lines read. After n lines its
            ' upper bound is n and slot n stays empty, which is why the fill loop below stops at
            ' UBound - 1. Example: a file of 3 lines gives slots 0..3 with 0..2 filled.
            ReDim Composant(Index)
            FileOpen(intNumSource3, Msg, OpenMode.Input) ' Ouvre le fichier à lire.
            Do Until EOF(intNumSource3)
                Index = Index + 1
                ReDim Preserve Composant(Index)
                'Ce fichier comporte des messages sur plusieurs lignes.

                Msg1 = LineInput(intNumSource3)
                ' Each slot holds the array of tab-separated fields of one line. The loop below
                ' reads fields 0, 1 and 2, so a line with fewer than three fields raises an index
                ' error that lands in the outer Catch.
                Composant(Index - 1) = VB.Split(Msg1, Chr(9))

            Loop


            FileClose(intNumSource3) ' Ferme le fichier de message.


            For Index = 0 To UBound(Composant) - 1
                ' VB6.SetItemString sets the item at position Index; the text shown joins the
                ' first three fields with hyphens.
                VB6.SetItemString(cboDisposition05, Index, Composant(Index)(0) + "-" + Composant(Index)(1) + "-" + Composant(Index)(2))

            Next


            ' The specific conditions grid is rebuilt only when optThermique01 is selected.
            If optThermique01.Checked Then

                Call ConditionSpecifique.InitialFlexGrid2()

                Call ConditionSpecifique.CondSpecTi()

            End If

            Msg = ""

            If Declarations.Langage = "Français" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\Obst_All_Teinte.txt"
            ElseIf Declarations.Langage = "Anglais" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\Obst_All_Teinte_EN.txt"
            ElseIf Declarations.Langage = "Allemand" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\Obst_All_Teinte_DE.txt"
            ElseIf Declarations.Langage = "Espagnol" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\Obst_All_Teinte_ES.txt"
            End If

            '
            Dim intNumSource2 As Object = FreeFile() ' Cree et determine un fichier libre.
            IndexTeinte = 0
            ' The tint file is read with the same one-slot-ahead growth as above, so TabElt ends
            ' with one empty trailing slot.
            ReDim TabElt(IndexTeinte)
            ReDim Valeurs(IndexTeinte)

            Try

                FileOpen(intNumSource2, Msg, OpenMode.Input, OpenAccess.Read, OpenShare.Shared) ' Ouvre le fichier à lire.


                Do Until EOF(intNumSource2) ' Boucle jusqu'au bout du texte.

                    IndexTeinte = IndexTeinte + 1
                    ReDim Preserve TabElt(IndexTeinte)
                    ReDim Preserve Valeurs(IndexTeinte)
                    'Ce fichier comporte des messages sur plusieurs lignes.

                    Msg1 = LineInput(intNumSource2)
                    Dim intPos As Object
                    Dim intLenPos As Short
                    intPos = 1
                    ' Each line is split at its first tab: the text before it goes to TabElt and
                    ' the remainder goes to Valeurs. Example: "A<tab>B<tab>C" gives a tab at
                    ' position 2, TabElt = "A" and Valeurs = "B<tab>C". A line without a tab makes
                    ' InStr return 0, so Mid gets a length of -1 and throws, which the inner Catch
                    ' handles.
                    intLenPos = InStr(Msg1, Chr(9))
                    TabElt(IndexTeinte - 1) = Mid(Msg1, intPos, intLenPos - intPos)
                    intPos = intLenPos
                    intLenPos = InStr(intPos + 1, Msg1, Chr(9))
                    Valeurs(IndexTeinte - 1) = Microsoft.VisualBasic.Right(Msg1, Len(Msg1) - intPos)

                Loop

                FileClose(intNumSource2) ' Ferme le fichier de message.
                ' Arrays are reference types, so CarEner_sto refers to the same array as TabElt,
                ' including its empty last slot.
                CarEner_sto = TabElt
            Catch ex As Exception
                ' The error is swallowed after the file is closed. The combos below are then
                ' filled from whatever lines were read, and CarEner_sto keeps its previous value.
                FileClose(intNumSource2)
            End Try


            Dim i As Object
            Dim j As Object
            ' CboTeinte and cboStore05 receive the same list in the same order.
            For i = 0 To UBound(TabElt) - 1
                VB6.SetItemString(CboTeinte, i, TabElt(i))
                VB6.SetItemString(cboStore05, i, TabElt(i))
            Next

            ' The default selection is the third entry. TabElt(2) exists only when at least two
            ' lines were read; with fewer, the index error goes to the outer Catch.
            If cboStore05.Text = "" Then
                cboStore05.Text = TabElt(2)
                cboStore05.SelectedIndex = 2

            End If

            Msg = ""
            If Declarations.Langage = "Français" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\Obst_Mat.txt"
            ElseIf Declarations.Langage = "Anglais" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\Obst_Mat_EN.txt"
            ElseIf Declarations.Langage = "Allemand" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\Obst_Mat_DE.txt"
            ElseIf Declarations.Langage = "Espagnol" Then
                Msg = My.Application.Info.DirectoryPath & "\Langages\" & Declarations.Langage & "\Obst_Mat_ES.txt"
            End If

            '
            Dim intNumSource As Object = FreeFile() ' Cree et determine un fichier libre.

            IndexMat = 0
            ReDim TblMat(IndexTeinte)
            ReDim Composant(IndexTeinte)
            Dim Msg2 As String
            ' FileOpen sits outside the Try, so an open failure goes straight to the outer Catch.
            ' After a successful open, the Finally closes the file on every exit, and a parsing
            ' error still reaches the outer handler because there is no Catch here.
            FileOpen(intNumSource, Msg, OpenMode.Input) ' Ouvre le fichier à lire.
            Try

            Do Until EOF(intNumSource) ' Boucle jusqu'au bout du texte.

                IndexMat = IndexMat + 1
                ReDim Preserve TblMat(IndexMat)
                ReDim Preserve Composant(IndexMat)
                'Ce fichier comporte des messages sur plusieurs lignes.

                Msg2 = LineInput(intNumSource)
                Dim intPosMat As Object
                Dim intLenPosMat As Short
                intPosMat = 1
                intLenPosMat = InStr(Msg2, Chr(9))
                TblMat(IndexMat - 1) = Mid(Msg2, intPosMat, intLenPosMat - intPosMat)
                intPosMat = intLenPosMat
                ' Composant is reused here; its earlier field arrays are replaced by the text
                ' after the first tab of each material line.
                Composant(IndexMat - 1) = Microsoft.VisualBasic.Right(Msg2, Len(Msg2) - intPosMat)
            Loop
            Finally
                FileClose(intNumSource)
            End Try


            ' The inner loop with its If chain writes each material name at the same index into
            ' all five CboMateriau combos.
            For i = 0 To UBound(TblMat) - 1

                For j = 0 To 4
                    If j = 0 Then
                        VB6.SetItemString(CboMateriau00, i, TblMat(i))
                    ElseIf j = 1 Then
                        VB6.SetItemString(CboMateriau01, i, TblMat(i))
                    ElseIf j = 2 Then
                        VB6.SetItemString(CboMateriau02, i, TblMat(i))
                    ElseIf j = 3 Then
                        VB6.SetItemString(CboMateriau03, i, TblMat(i))
                    ElseIf j = 4 Then
                        VB6.SetItemString(CboMateriau04, i, TblMat(i))
                    End If
                Next
            Next

            ' The disposition handler is invoked directly with Nothing as its EventArgs, followed
            ' by a redraw. This happens only when cboDisposition09 is enabled.
            If cboDisposition09.Enabled = True Then
                cboDisposition09_SelectedIndexChanged(cboDisposition09, Nothing)
                Call Draw_frmCompositionVitrage_Virtage()

            End If
            txtProjet_Infos()

            ' The language menu button takes the Spanish entry's image to show the active
            ' language.
            Tbar05_Langue.Image = Tbar05_LangueEspagnol.Image

            frmCompositionVitrage.PictComp.Refresh()
            ' Runs only when every earlier step succeeded, so this second record of the culture is
            ' not written after a failure, while the INI value above is.
            WriteFileLanguageEx("Culture=es-ES")
        Catch exLangue As Exception
            MsgBox(exLangue.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub



#End Region

End Class
