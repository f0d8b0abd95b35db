' Applies an English language switch to the main form and the forms it owns, working through
' shared class state rather than return values. The shared culture and Langage fields are set
' first and are then read by the translation calls and by the branches that pick the language
' files. The tab-separated files FabriMastic, Obst_All_Teinte and Obst_Mat under the application's
' Langages folder are read line by line into the reused arrays Tablo and Tablo1, and their entries
' are written into the disposition, tint, store and material combos. The manufacturer texts are
' captured before any translation because order matters: they are written back only after
' ComboTranslation has run.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "Code"
    ''' <summary>
    ''' Switches the whole interface to English: saves the choice, retranslates every form, reloads
    ''' the translated list files, then restores the manufacturer choices and redraws. Every step
    ''' after the settings write sits in one Try whose Catch shows the error message, so the first
    ''' exception skips all the steps after it.
    ''' </summary>
    Public Sub Tbar05_LangueAnglais_Click(sender As Object, e As EventArgs) Handles Tbar05_LangueAnglais.Click
        Dim j As Short
        Dim LangueUtilisee, Section, Key, Valeur As String
        Dim FileName1 As String
        Dim Chaine07, Chaine As String
        Dim Boucle1 As Object
        Dim CarEner_sto5 As String
        Dim OrgPositions1 As Object
        Dim Boucle2, Boucle3 As Object
        Dim x As String
        Dim Space1 As Short
        Dim Space2 As Object
        Dim Tablo() As String
        Dim Tablo1() As Object
        Dim Space3 As Short
        Dim Space4, Space5 As Object
        Dim Space6 As Short

        Dim Fab0, Fab1, Fab2, Fab3 As String 'sauve la valeur de la combo FABRICANT pour la remettre aprés le chgt de langue (suprimé par InitialiseCombo3DId et ComboTranslation

        ' The four texts are read before the culture and combos change, and they are put back
        ' further down only for the combos whose indexFabricant value passes the test there.
        Fab3 = cboFabricant03.Text
        Fab2 = cboFabricant02.Text
        Fab1 = cboFabricant01.Text
        Fab0 = cboFabricant00.Text
        ' All six flags are cleared on every switch, before any translation call runs.
        flagGaz02 = False
        flagGaz01 = False
        flagGaz00 = False
        flagGaz02_XPP50 = False
        flagGaz01_XPP50 = False
        flagGaz00_XPP50 = False
        ' effacer un label de position qui rest affiché lors du changement de langue (sauf si on passe par le menu 3D)
        lblVitrage20.Visible = False


        ' The specific culture en-US is kept in the shared culture field and passed to
        ' Traduction_Divers and to each LoadTanslation call, while Langage selects the _EN file
        ' names further down.
        culture = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
        Langage = "Anglais"
        Multilingue.Traduction_Divers(culture)

        FileName1 = ("Coordonnees.INI")
        'Change key "LANGUE"
        Section = PATHTEMP & "\Init"
        Key = "LANGUE"
        LangueUtilisee = "LangueUtilisee"
        ' Writes Langage under the LANGUE key and LangueUtilisee entry of Coordonnees.INI in the
        ' Init folder below PATHTEMP; the path joins Section and FileName1 with a forward slash.
        Valeur = INIWrite(Key, LangueUtilisee, Langage, Section & "/" & FileName1)

        ' No Catch follows the settings write, so a failure there is raised to the caller, while
        ' any failure from here on is shown in a message.
        Try

            ' Referencing a My.Forms property creates that form's default instance when none
            ' exists, so each listed form is translated even if it was never shown; the two
            ' chooser entries pass a hosted control instead of a form.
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
            ' This form is translated by its own method rather than through LoadTanslation.
            My.Forms.frmCompositionVitrage3D.frmCompositionVitrage3D_Translation()

            ' ComboTranslation runs before the restore below, so the restored texts are what the
            ' four manufacturer combos show afterwards.
            ComboTranslation()

            ' With chkTypesDeCalculs13 checked, an index above 1 triggers the restore, otherwise
            ' an index above 2 does; -1 triggers it in both cases. Example: indexFabricant02 = 2
            ' restores Fab2 only when the box is checked, while 1 restores it in neither case and
            ' the combo keeps what ComboTranslation left.
            If chkTypesDeCalculs13.Checked = True Then
                If indexFabricant03 > 1 Or indexFabricant03 = -1 Then
                    ' Clearing Text first and then setting SelectedText makes the saved string the
                    ' whole text, instead of adding it to what the translated combo showed.
                    cboFabricant03.Text = "" : cboFabricant03.SelectedText = Fab3
                End If
                If indexFabricant02 > 1 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = "" : cboFabricant02.SelectedText = Fab2
                End If
                If indexFabricant01 > 1 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = "" : cboFabricant01.SelectedText = Fab1
                End If
                If indexFabricant00 > 1 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = "" : cboFabricant00.SelectedText = Fab0
                End If
            Else
                If indexFabricant03 > 2 Or indexFabricant03 = -1 Then
                    cboFabricant03.Text = "" : cboFabricant03.SelectedText = Fab3
                End If
                If indexFabricant02 > 2 Or indexFabricant02 = -1 Then
                    cboFabricant02.Text = "" : cboFabricant02.SelectedText = Fab2
                End If
                If indexFabricant01 > 2 Or indexFabricant01 = -1 Then
                    cboFabricant01.Text = "" : cboFabricant01.SelectedText = Fab1
                End If
                If indexFabricant00 > 2 Or indexFabricant00 = -1 Then
                    cboFabricant00.Text = "" : cboFabricant00.SelectedText = Fab0
                End If
            End If

            ' CheckState is converted to a Boolean here, so both Checked and Indeterminate replay
            ' the box's click handler with this click's sender and arguments.
            If chkTypesDeCalculs11.Enabled = True Then
                If chkTypesDeCalculs11.CheckState Then chkTypesDeCalculs11_Click(sender, e)
            End If
            ' Copied from mnuQuitter after LoadTanslation has translated it, so the exit button
            ' and its tooltip show the English menu text.
            noExit.Text = mnuQuitter.Text
            btnExit.Tooltip = mnuQuitter.Text

            My.Forms.frmSaisieDuVitrage.Close()

            If Test_Lame_store = True Then
                lblVitrage11.Text = TradText148
            Else
                lblVitrage11.Text = ""
            End If
            ' CInt raises on a non-numeric cboNbVerre text, which skips every later step through
            ' the outer Catch; for example "3" shows TradText149 and "2" clears the label.
            If CInt(cboNbVerre.Text) > 2 Then
                lblVitrage12.Text = TradText149
            Else
                lblVitrage12.Text = ""
            End If
            ' Message d'avertissement pour les dimensions trop importantes pour un coulissant de SG 
            Test_Chassis_Coulissant()

            Titles() ' Les Libellés des menus sont modifiés ici

            ' Chaine07 stays empty if Langage matches none of the four names, and the open below
            ' is then given an empty path.
            Chaine07 = ""
            If Langage = "Français" Then
                Chaine07 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic.txt"
            ElseIf Langage = "Anglais" Then
                Chaine07 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_EN.txt"
            ElseIf Langage = "Allemand" Then
                Chaine07 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Chaine07 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_ES.txt"
            End If

            ' Tablo1 grows by one slot per line and each filled slot holds the Split fields of
            ' that line, so after the loop the last slot is still empty; an empty file leaves a
            ' single empty slot. This open has no Try of its own, so a missing file goes straight
            ' to the outer Catch.
            Boucle1 = FreeFile()
            j = 0
            ReDim Tablo1(j)
            FileOpen(Boucle1, Chaine07, OpenMode.Input, , , -1)
            Do Until EOF(Boucle1)
                j = j + 1
                ReDim Preserve Tablo1(j)
                x = LineInput(Boucle1)
                Tablo1(j - 1) = Split(x, vbTab)
            Loop
            FileClose(Boucle1)

            ' The bound UBound - 1 skips the trailing empty slot: three lines give slots 0 to 3
            ' and items 0 to 2. Each line needs at least three tab fields, shown as
            ' field0-field1-field2; fewer raise an index error that ends in the outer Catch.
            For Space3 = 0 To UBound(Tablo1) - 1
                VB6.SetItemString(cboDisposition05, Space3, Tablo1(Space3)(0) + "-" + Tablo1(Space3)(1) + "-" + Tablo1(Space3)(2))
            Next
            ' CARACTERISTIQUES  TYPES DE CALCULS 
            '-----------------------------------
            'initialisation de feudeux à blanc puis si choix du solaire on met les preferences
            If optThermique01.Checked = True Then
                Call InitialFlexGrid2()
                Call CondSpecTi()
            End If


            '-------------------------------------------------------------------------------------------------------------------------------------

            'Fonction d'initialisation des menus composition des vitrages et store du module de saisie des stores
            'Programme appelé  lors du changement de langue

            ' lecture dans le fichier des stores du Dessous  Dessus et Centre
            '------------------------------------------------------
            Chaine07 = ""
            If Langage = "Français" Then
                Chaine07 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte.txt"
            ElseIf Langage = "Anglais" Then
                Chaine07 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_EN.txt"
            ElseIf Langage = "Allemand" Then
                Chaine07 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Chaine07 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_ES.txt"
            End If

            Space2 = FreeFile()
            Space1 = 0
            ' Space1 counts the lines, and after the loop it gives the starting size of the
            ' material arrays.
            ReDim Tablo(Space1)
            ReDim Tablo1(Space1)
            ' Unlike the other readers, this Try swallows its error after closing the file, so the
            ' steps below still run with whatever lines were read before the failure.
            Try
                FileOpen(Space2, Chaine07, OpenMode.Input, OpenAccess.Read, OpenShare.Shared, -1)
                Do While EOF(Space2) = False

                    Space1 = Space1 + 1
                    ReDim Preserve Tablo(Space1)
                    ReDim Preserve Tablo1(Space1)
                    Chaine = LineInput(Space2)
                    Space4 = 1
                    ' Tablo keeps the text before the first tab and Tablo1 keeps the rest after
                    ' that tab; for "A<tab>B<tab>C" they get "A" and "B<tab>C". A line with no tab
                    ' makes InStr return 0, so Mid gets length -1 and raises, and the inner Catch
                    ' handles it.
                    Space3 = InStr(Chaine, vbTab)
                    Tablo(Space1 - 1) = Mid(Chaine, Space4, Space3 - Space4)
                    Space4 = Space3
                    Space3 = InStr(Space4 + 1, Chaine, vbTab)
                    Tablo1(Space1 - 1) = VB.Right(Chaine, Len(Chaine) - Space4)

                Loop
                FileClose(Space2)

                ' Reached only when the whole file was read, so after a failure CarEner_sto keeps
                ' its earlier value. The ReDim of Tablo further down allocates a new array, which
                ' leaves the one assigned here with CarEner_sto.
                CarEner_sto = Tablo

            Catch Err As Exception
                FileClose(Space2)
            End Try


            ' Writes each tint name at the same index in both CboTeinte and cboStore05, again
            ' stopping before the trailing empty slot.
            For Space6 = 0 To UBound(Tablo) - 1
                VB6.SetItemString(CboTeinte, Space6, Tablo(Space6))
                VB6.SetItemString(cboStore05, Space6, Tablo(Space6))
            Next
            ' When the store combo has no text, the third entry, Tablo(2), becomes both its text
            ' and its selected index 2.
            If cboStore05.Text = "" Then cboStore05.Text = Tablo(2) : cboStore05.SelectedIndex = 2

            CarEner_sto5 = ""
            If Langage = "Français" Then
                CarEner_sto5 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
            ElseIf Langage = "Anglais" Then
                CarEner_sto5 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
            ElseIf Langage = "Allemand" Then
                CarEner_sto5 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
            ElseIf Langage = "Espagnol" Then
                CarEner_sto5 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
            End If

            OrgPositions1 = FreeFile()
            Space3 = 0
            ReDim Tablo(Space1)
            ReDim Tablo1(Space1)
            ' This open sits outside the Try, so a missing material file goes straight to the
            ' outer Catch.
            FileOpen(OrgPositions1, CarEner_sto5, OpenMode.Input, OpenAccess.Read, OpenShare.Shared, -1)
            Try


            Do While EOF(OrgPositions1) = False

                Space3 = Space3 + 1
                ReDim Preserve Tablo(Space3)
                ReDim Preserve Tablo1(Space3)
                Chaine07 = LineInput(OrgPositions1)
                Space5 = 1
                Space1 = InStr(Chaine07, vbTab)
                ' A material line without a tab throws; the file is closed and every later
                ' step is skipped through the outer Catch.
                Tablo(Space3 - 1) = Mid(Chaine07, Space5, Space1 - Space5)
                Space5 = Space1
                ' Tablo1 receives the text after the first tab, as in the tint reader; only Tablo
                ' feeds the material combos below.
                Tablo1(Space3 - 1) = VB.Right(Chaine07, Len(Chaine07) - Space5)


            Loop

            Finally
                ' Closes the file whether the loop ends normally or raises, before any exception
                ' moves on to the outer Catch.
                FileClose(OrgPositions1)
            End Try


            '------------------------------------------------------------

            For Boucle3 = 0 To UBound(Tablo) - 1
                ' For each material the inner loop visits Boucle2 from 0 to 4 once, so the name
                ' lands at the same index in CboMateriau00 through CboMateriau04.
                For Boucle2 = 0 To 4
                    If Boucle2 = 0 Then
                        VB6.SetItemString(CboMateriau00, Boucle3, Tablo(Boucle3))
                    ElseIf Boucle2 = 1 Then
                        VB6.SetItemString(CboMateriau01, Boucle3, Tablo(Boucle3))
                    ElseIf Boucle2 = 2 Then
                        VB6.SetItemString(CboMateriau02, Boucle3, Tablo(Boucle3))
                    ElseIf Boucle2 = 3 Then
                        VB6.SetItemString(CboMateriau03, Boucle3, Tablo(Boucle3))
                    ElseIf Boucle2 = 4 Then
                        VB6.SetItemString(CboMateriau04, Boucle3, Tablo(Boucle3))
                    End If
                Next
            Next
            '-------------------------------------------------------------
            ' CARACTERISTIQUES DES VITRAGES et DEFINITION FEUILLETE
            '-------------------------------------------------------------
            If cboDisposition09.Enabled = True Then
                ' The selection handler is called directly with Nothing as its event arguments
                ' before the composition is redrawn.
                cboDisposition09_SelectedIndexChanged(cboDisposition09, Nothing)
                Draw_frmCompositionVitrage_Virtage()
            End If
            Call txtProjet_Infos()
            ' The language button takes the English button's image so the toolbar shows the
            ' current choice.
            Tbar05_Langue.Image = Tbar05_LangueAnglais.Image

            My.Forms.frmCompositionVitrage.PictComp.Refresh()
            ' Unlike the INI write before the Try, this second language record is made only when
            ' every step above succeeded.
            WriteFileLanguageEx("Culture=en-US")

        Catch ex As Exception
            ' Only the message is shown and the handler returns normally, so the forms and lists
            ' changed before the failure keep their new state.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region
End Class
