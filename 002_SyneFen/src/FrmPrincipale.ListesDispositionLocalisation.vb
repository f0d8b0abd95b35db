' Event handlers of the main form cover the glazing layout and location choices. The layout combos
' show, hide, enable and reset dependent controls, then redraw the composition sketch through
' Draw_frmCompositionVitrage_Disposition. The mastic combo reads a tab-separated file for the
' current Langage and fills two text fields. The gap-width combos recompute the total thickness
' and the project summary, except while Encoursdechargement marks a project load. The location
' combo drives the snow and wind data: it sets pressure labels, derives snow loads from region and
' altitude, resets the wind options, re-runs the handlers of checked mechanical boxes and syncs
' the map form.
Imports DevComponents.DotNetBar

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Procédures diverses sur les cbo ou mef"

    ''' <summary>
    ''' Entry 0 opens the mastic form. Any other entry takes its two values from the language's
    ''' mastic file, using the row at the selected index. The file is read on every selection, entry
    ''' 0 included.
    ''' </summary>
    Private Sub cboDisposition05_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisposition05.SelectedIndexChanged
        Dim Indice As Object
        Dim Repertoire As String
        Dim Num_index As Short
        Dim TexteLu As String
        Dim Tableau() As Object
        Dim Compteur As Short
        Dim Fich_Classeur As Object
        Dim m As Double

        m = Math.PI
        With cboDisposition05
            ' Entries other than 0 empty txtDisposition08 and txtDisposition10 before they are
            ' refilled from the file below.
            Select Case .SelectedIndex
                Case 0
                    'CHOIX DU MASTIC DE COLLAGE - UNIQUEMENT POUR DOUBLE VITRAGE
                    frmSaisieDeMasticDeCollage.Show()
                Case Else
                    'Nettoyage des textes
                    For Num_index = 8 To 10
                        If Num_index <> 9 Then
                            txtDisposition08.Text = ""
                            txtDisposition10.Text = ""
                        End If
                    Next Num_index
            End Select
        End With
        Repertoire = ""
        ' The file is Langages\<Langage>\FabriMastic.txt for French, and the same name with _EN,
        ' _DE or _ES before the extension for the other three languages.
        If Langage = "Français" Then
            Repertoire = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic.txt"
        ElseIf Langage = "Anglais" Then
            Repertoire = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_EN.txt"
        ElseIf Langage = "Allemand" Then
            Repertoire = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_DE.txt"
        ElseIf Langage = "Espagnol" Then
            Repertoire = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\FabriMastic_ES.txt"
        End If
        'Lecture du fichier texte
        Fich_Classeur = FreeFile()
        Compteur = 0
        ' Tableau grows one slot per line read, and slot k holds the tab-split fields of line k+1.
        ' A three-line file gives Tableau(0 To 3), with slots 0 to 2 filled and slot 3 left empty.
        ReDim Tableau(0 To Compteur)
        FileOpen(Fich_Classeur, Repertoire, OpenMode.Input)
        Do While Not EOF(Fich_Classeur)
            Compteur = Compteur + 1
            ReDim Preserve Tableau(0 To Compteur)
            TexteLu = LineInput(Fich_Classeur)
            Tableau(Compteur - 1) = Split(TexteLu, vbTab)
        Loop
        FileClose(Fich_Classeur)
        ' For entry 0 the range is 0 To -1 and the body never runs. For entry 3 the range is 0 To
        ' 2: the body sets Indice to 3, fills the fields from row 3 (columns 3 and 5), and Next
        ' moves Indice to 4, which ends the loop after one pass.
        For Indice = 0 To cboDisposition05.SelectedIndex - 1
            Indice = cboDisposition05.SelectedIndex
            txtDisposition08.Text = Tableau(Indice)(3)
            txtDisposition10.Text = Tableau(Indice)(5)
        Next Indice
    End Sub

    ''' <summary>
    ''' Entry 1 (double glazing) enables the gap choices and shows the adhesive-face frame and tab.
    ''' It also resets cboDisposition09 and cboDisposition12 to their first entries.
    ''' </summary>
    Private Sub cboDisposition06_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisposition06.SelectedIndexChanged
        With cboDisposition06
            Select Case .SelectedIndex
                Case 1
                    '*** Cas d'un double vitrage ***'
                    cboDisposition09.Enabled = True
                    cboDisposition09.SelectedIndex = 0
                    lblDisposition09.Visible = True
                    cboDisposition10.Visible = True
                    cboDisposition12.Visible = True
                    cboDisposition12.SelectedIndex = 0
                    fraDisposition02.Visible = True
                    Tab_Dimensiondelafacedecollage.Visible = True
                    no_Disposition_Dimensiondelafacedecollage.Enabled = True
                Case Else
                    '*** Cas d'un triple vitrage ***'
                    If cboDisposition01.Text = TradText164 And TabControl_header.SelectedTab.Name <> Tap_dimensions.Name And TabControl_header.SelectedTab.Name <> Tab_Dimensiondelafacedecollage.Name And TabControl_header.SelectedTab.Name <> Tab_Caracteristiquesrelativesalabaie.Name Then
                        fraDisposition02.Visible = False
                        Tab_Dimensiondelafacedecollage.Visible = False
                        no_Disposition_Dimensiondelafacedecollage.Enabled = False
                    ElseIf cboDisposition01.Text <> TradText164 Then
                        fraDisposition02.Visible = False
                        Tab_Dimensiondelafacedecollage.Visible = False
                        no_Disposition_Dimensiondelafacedecollage.Enabled = False
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Each entry sets how the two local-load inputs are filled. Locked fields get the &amp;HC0FFC0
    ''' background and editable ones get &amp;HC0FFFF.
    ''' </summary>
    Private Sub cboDisposition08_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisposition08.SelectedIndexChanged
        With cboDisposition08
            Select Case .SelectedIndex
                Case 0
                    'Valeurs par défaut pour la détermination de la charge locale sur masticage de fabrication pour le côté 1 vitrage
                    txtDisposition06.Text = 80
                    txtDisposition07.Text = 55
                    txtDisposition06.Enabled = False
                    txtDisposition07.Enabled = False
                    txtDisposition06.BackColor = ColorTranslator.FromOle(&HC0FFC0)
                    txtDisposition07.BackColor = ColorTranslator.FromOle(&HC0FFC0)
                Case 1
                    'Saisie obligatoire par l'opérateur pour la détermination de la charge locale sur masticage de fabrication pour le côté 1 vitrage
                    txtDisposition06.Text = " VD "
                    txtDisposition07.Text = ""
                    txtDisposition06.Enabled = False
                    txtDisposition07.Enabled = True
                    txtDisposition06.BackColor = ColorTranslator.FromOle(&HC0FFC0)
                    txtDisposition07.BackColor = ColorTranslator.FromOle(&HC0FFFF)
                Case 2
                    'Saisie obligatoire par l'opérateur pour la détermination de la charge locale sur masticage de fabrication pour le côté 1 vitrage
                    txtDisposition06.Text = ""
                    txtDisposition07.Text = ""
                    txtDisposition06.Enabled = True
                    txtDisposition07.Enabled = True
                    txtDisposition06.BackColor = ColorTranslator.FromOle(&HC0FFFF)
                    txtDisposition07.BackColor = ColorTranslator.FromOle(&HC0FFFF)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Entry 0 shows the cboDisposition12 list, entry 1 shows the cboDisposition10 list, and entry
    ''' 2 hides both with their label. Every choice ends by selecting the layout view and redrawing.
    ''' </summary>
    Private Sub cboDisposition09_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisposition09.SelectedIndexChanged
        With cboDisposition09
            Select Case .SelectedIndex
                Case 0
                    lblDisposition09.Visible = True
                    cboDisposition10.Visible = False
                    cboDisposition12.Visible = True
                    cboDisposition12.SelectedIndex = 0
                Case 1
                    lblDisposition09.Visible = True
                    cboDisposition10.Visible = True
                    cboDisposition12.Visible = False
                    With cboDisposition10
                        .Items.Clear()
                        .Items.Add(Declarations.TradText171)
                        .Items.Add(Declarations.TradText172)
                        .Items.Add(Declarations.TradText173)
                        .Items.Add(Declarations.TradText174)
                        ' After Clear, this selection raises cboDisposition10's
                        ' SelectedIndexChanged, so that handler runs before the redraw at the end
                        ' of this one.
                        .SelectedIndex = 0
                    End With
                Case 2
                    lblDisposition09.Visible = False
                    cboDisposition10.Visible = False
                    cboDisposition12.Visible = False
            End Select
        End With
        ' Check_Graphic is unchecked here so the sketch redraws in layout mode.
        Check_Disposition.Checked = True
        Check_Graphic.Checked = False
        Draw_frmCompositionVitrage_Disposition()
    End Sub

    ''' <summary>
    ''' Entries 1 to 3 always select the layout view and redraw, and they leave Check_Graphic as it
    ''' is.
    ''' </summary>
    Private Sub cboDisposition10_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisposition10.SelectedIndexChanged
        With cboDisposition10
            Select Case .SelectedIndex
                Case 0
                    ' Count_Disposition goes up on each selection of entry 0, and the redraw
                    ' happens only once it is above 1. When cboDisposition09 refills this list,
                    ' that handler still redraws afterwards.
                    Count_Disposition = Count_Disposition + 1
                    If Count_Disposition > 1 Then
                        Check_Disposition.Checked = True
                        Check_Graphic.Checked = False
                        Draw_frmCompositionVitrage_Disposition()
                    End If
                Case 1
                    Check_Disposition.Checked = True
                    Draw_frmCompositionVitrage_Disposition()
                Case 2
                    Check_Disposition.Checked = True
                    Draw_frmCompositionVitrage_Disposition()
                Case 3
                    Check_Disposition.Checked = True
                    Draw_frmCompositionVitrage_Disposition()
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Any choice of cboDisposition12 only redraws the sketch.
    ''' </summary>
    Private Sub cboDisposition12_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisposition12.SelectedIndexChanged
        Draw_frmCompositionVitrage_Disposition()
    End Sub

    Private Sub cboEpaisseurDeLame00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEpaisseurDeLame00.SelectedIndexChanged
        ' Entry 12 opens the custom thickness form for pane 0. Other entries refresh the total
        ' thickness and the project summary. The two handlers below follow the same rule for panes
        ' 1 and 2. A project being loaded sets its gaps before its pane count (LoadAllName), so
        ' nothing is recomputed from a gap until the load is over.
        If Encoursdechargement = True Then Exit Sub
        If cboEpaisseurDeLame00.SelectedIndex = 12 Then
            frmEpLame.SaisieEpLame(0)
            frmEpLame.Show()
        Else
            Récup_Enregistrement_Params.Affiche_EpT()
            txtProjet_Infos()
        End If

    End Sub
    Private Sub cboEpaisseurDeLame01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEpaisseurDeLame01.SelectedIndexChanged
        If Encoursdechargement = True Then Exit Sub
        If cboEpaisseurDeLame01.SelectedIndex = 12 Then
            frmEpLame.SaisieEpLame(1)
            frmEpLame.Show()
        Else
            Récup_Enregistrement_Params.Affiche_EpT()
            txtProjet_Infos()
        End If

    End Sub

    Private Sub cboEpaisseurDeLame02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEpaisseurDeLame02.SelectedIndexChanged
        If Encoursdechargement = True Then Exit Sub
        If cboEpaisseurDeLame02.SelectedIndex = 12 Then
            frmEpLame.SaisieEpLame(2)
            frmEpLame.Show()
        Else
            Récup_Enregistrement_Params.Affiche_EpT()
            txtProjet_Infos()
        End If

    End Sub

    ''' <summary>
    ''' A typed gap width must be a number; the last entry (12, custom width) is text and is let through.
    ''' A valid typed width refreshes the total thickness and the summary, as a listed choice does; so does
    ''' a width emptied for a wrong character, which no longer counts.
    ''' </summary>
    Private Sub cboEpaisseurDeLame_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEpaisseurDeLame00.KeyUp, cboEpaisseurDeLame01.KeyUp, cboEpaisseurDeLame02.KeyUp
        ' The sender is one of the three gap-width combos, assigned without a cast.
        Dim cbo As ComboBox = sender
        If cbo.SelectedIndex <> 12 And cbo.Text <> "" Then
            ' A point typed as decimal separator is turned into a comma before the numeric test,
            ' so "2.5" is checked as "2,5".
            If Not IsNumeric(Replace(cbo.Text, ".", ",")) Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                cbo.Text = ""
            End If
            Récup_Enregistrement_Params.Affiche_EpT()
            txtProjet_Infos()
            ' The new total redraws the sketch, which takes the focus: the typing goes on in the box.
            cbo.Focus()
            ' Placing the caret after the last character lets the next keystroke append to the
            ' text rather than replace it.
            cbo.SelectionStart = Len(cbo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Every location change recomputes the location-dependent data in a set order: zone
    ''' checkboxes, the Choix_Dep step, wind pressure labels, thermal lock, Ks, snow loads, option
    ''' resets, then re-running the checked mechanical handlers and syncing the map.
    ''' </summary>
    Private Sub cboLocalisation_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboLocalisation.SelectedIndexChanged
        Dim cpt As Short

        ' Both frames start collapsed, and fraLocalisation01 is expanded again further down only
        ' if its options call for it.
        fraLocalisation02.Expanded = False
        fraLocalisation01.Expanded = False

        If chkLocalisation.Checked = True Then
            ChckChoixZone00.Visible = False
            ChckChoixZone01.Visible = False

        Else
            ChckChoixZone00.Visible = True
            ChckChoixZone01.Visible = True
        End If

        'FLAG : Traitement établi pour le pays "Suisse"
        If cboLocalisation.SelectedIndex = 74 Then
            ChckChoixZone00.Enabled = False
            If ChckChoixZone01.Checked = False Then
                ChckChoixZone01.CheckState = CheckState.Checked
            End If
        Else
            ChckChoixZone00.Enabled = True
        End If

        ' Choix_Dep runs before the option visibility and txtLocalisation fields are read below,
        ' so those reads see the state it leaves.
        Call Neige_Et_Vent.Choix_Dep()

        ' The frame is expanded only when options 00 and 06 are hidden and at least one of 02 to
        ' 05 is visible. Option 01 plays no part in this test.
        If OptLocalisation1_00.Visible = False And OptLocalisation1_06.Visible = False Then
            If OptLocalisation1_02.Visible = True Or OptLocalisation1_03.Visible = True Or OptLocalisation1_04.Visible = True Or OptLocalisation1_05.Visible = True Then
                fraLocalisation01.Expanded = True
            Else
                fraLocalisation01.Expanded = False
            End If
        End If

        'Détermination de la pression minimale du vent (Pmin_pa) - 0.44 kN/m²
        Select Case Val(txtLocalisation03.Text)
            Case 1
                lblMecanique05.Text = "500"
                lblMecanique06.Text = "875"
            Case 2
                lblMecanique05.Text = "600"
                lblMecanique06.Text = "1050"
            Case 3
                lblMecanique05.Text = "750"
                lblMecanique06.Text = "1310"
            Case 4
                lblMecanique05.Text = "900"
                lblMecanique06.Text = "1575"
            Case 5
                lblMecanique05.Text = "1200"
                lblMecanique06.Text = "2100"
        End Select

        ' The last list entry unchecks thermal boxes 00 to 07, checks 08 and locks the frame. Any
        ' other entry unlocks the frame but does not restore the earlier checks.
        If cboLocalisation.SelectedIndex = cboLocalisation.Items.Count - 1 Then
            'Inscription de l'imposition 2 simples vitrages
            For cpt = 0 To 7
                Select Case cpt
                    Case 0
                        chkThermique00.CheckState = CheckState.Unchecked
                    Case 1
                        chkThermique01.CheckState = CheckState.Unchecked
                    Case 2
                        chkThermique02.CheckState = CheckState.Unchecked
                    Case 3
                        chkThermique03.CheckState = CheckState.Unchecked
                    Case 4
                        chkThermique04.CheckState = CheckState.Unchecked
                    Case 5
                        chkThermique05.CheckState = CheckState.Unchecked
                    Case 6
                        chkThermique06.CheckState = CheckState.Unchecked
                    Case 7
                        chkThermique07.CheckState = CheckState.Unchecked
                End Select
            Next cpt
            chkThermique08.CheckState = CheckState.Checked
            fraThermique00.Enabled = False
        Else
            fraThermique00.Enabled = True
        End If

        ' The format gives one or two decimals, so 1.234 shows as 1.23 and 0.5 shows as 0.5.
        txtMecanique00.Text = Format(Neige_Et_Vent.Calcul_Ks, "##0.0#")

        ' Checked mechanical boxes have their handlers re-run directly, so their values follow the
        ' new location.
        If chkMecanique02.CheckState = CheckState.Checked Then
            chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
        End If

        If chkMecanique03.CheckState = CheckState.Checked Then
            chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
        End If

        If chkMecanique04.CheckState = CheckState.Checked Then
            chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
        End If

        ' The codes must match exactly, including the trailing space of "3 " and "4 ". Any other
        ' code keeps the base loads from the previous call. For example, "2B" gives 450, 750 and
        ' 1080.
        Select Case txtLocalisation02.Text
            Case "1A"
                Pno_normale = 350
                Pno_extreme = 600
                Pno_accidentelle = 0
            Case "1B"
                Pno_normale = 350
                Pno_extreme = 600
                Pno_accidentelle = 800
            Case "2A"
                Pno_normale = 450
                Pno_extreme = 750
                Pno_accidentelle = 800
            Case "2B"
                Pno_normale = 450
                Pno_extreme = 750
                Pno_accidentelle = 1080
            Case "3 "
                Pno_normale = 550
                Pno_extreme = 900
                Pno_accidentelle = 1080
            Case "4 "
                Pno_normale = 800
                Pno_extreme = 1300
                Pno_accidentelle = 1440
        End Select

        ' The altitude is the sum of the two altitude fields, each reduced to its numeric part by
        ' getNum and then Val.
        Altitude_tot_projet = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text)) + Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
        Pn_accidentelle = Pno_accidentelle

        ' Only the normal and extreme loads grow with altitude, over three bands. With a base of
        ' 450 and 750 at 800 m, the normal load is (45 + 30 + 300/4) × 10 = 1500 and the extreme
        ' load is (75 + 50 + 300/2.4) × 10 = 2500. At 200 m or below, and above 2000 m, the base
        ' values are kept.
        If 200 < Altitude_tot_projet And Altitude_tot_projet <= 500 Then
            Pn_normale = ((Pno_normale / 10) + (Altitude_tot_projet - 200) / 10) * 10
            Pn_extreme = ((Pno_extreme / 10) + (Altitude_tot_projet - 200) / 6) * 10
        ElseIf 500 < Altitude_tot_projet And Altitude_tot_projet <= 1500 Then
            Pn_normale = ((Pno_normale / 10) + 30 + (Altitude_tot_projet - 500) / 4) * 10
            Pn_extreme = ((Pno_extreme / 10) + 50 + (Altitude_tot_projet - 500) / 2.4) * 10
        ElseIf 1500 < Altitude_tot_projet And Altitude_tot_projet <= 2000 Then
            Pn_normale = ((Pno_normale / 10) + 280 + (Altitude_tot_projet - 1500) / 2.5) * 10
            Pn_extreme = ((Pno_extreme / 10) + 467 + (Altitude_tot_projet - 1500) / 1.5) * 10
        Else
            Pn_normale = Pno_normale
            Pn_extreme = Pno_extreme
        End If

        ' Above 2000 m the box 10 handler is called directly and the warning label is shown, and
        ' the computed loads are not written. Otherwise the three snow fields are locked and show
        ' the loads rounded to whole numbers.
        If Altitude_tot_projet > 2000 Then
            chkMecanique10.CheckState = CheckState.Checked
            chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
            lblMecanique38.Visible = True
            lblMecanique38.Text = TradText095 & ", " & TradText096
        Else
            lblMecanique38.Visible = False
            Charge_neige_base00.Enabled = False
            Charge_neige_base00.BackColor = ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base01.Enabled = False
            Charge_neige_base01.BackColor = ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base02.Enabled = False
            Charge_neige_base02.BackColor = ColorTranslator.FromOle(&HC0FFC0)
            Charge_neige_base00.Text = Format(Pn_normale, "#########0")
            Charge_neige_base01.Text = Format(Pn_extreme, "#########0")
            Charge_neige_base02.Text = Format(Pn_accidentelle, "#########0")
        End If
        ' The handlers of boxes 06 to 09, 00, 18 and 19 are re-run here only when calculation type
        ' 09 is checked.
        If chkTypesDeCalculs09.CheckState = CheckState.Checked Then
            For i = 6 To 9
                Select Case i
                    Case 6
                        If chkMecanique06.CheckState = CheckState.Checked Then
                            chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                        End If
                    Case 7
                        If chkMecanique07.CheckState = CheckState.Checked Then
                            chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                        End If
                    Case 8
                        If chkMecanique08.CheckState = CheckState.Checked Then
                            chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                        End If
                    Case 9
                        If chkMecanique09.CheckState = CheckState.Checked Then
                            chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                        End If
                End Select
            Next i

            If chkMecanique00.CheckState = CheckState.Checked Then
                chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
            End If

            If chkMecanique18.CheckState = CheckState.Checked Then
                chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
            End If

            If chkMecanique19.CheckState = CheckState.Checked Then
                chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
            End If
        End If

        '- C'est donc un changement de zone qui va soit renvoyer la vérif au Mécanique, soit un changement de Vent

        If OptLocalisation1_00.Visible = True Or OptLocalisation1_01.Visible = True Or OptLocalisation1_02.Visible = True Or OptLocalisation1_03.Visible = True Or OptLocalisation1_04.Visible = True Or OptLocalisation1_05.Visible = True Or OptLocalisation1_06.Visible = True Then

            ' When any wind option is visible, all seven are cleared and option 06 is selected, so
            ' each location change resets this group to 06.
            For i = 0 To 6
                Select Case i
                    Case 0
                        OptLocalisation1_00.Checked = False
                    Case 1
                        OptLocalisation1_01.Checked = False
                    Case 2
                        OptLocalisation1_02.Checked = False
                    Case 3
                        OptLocalisation1_03.Checked = False
                    Case 4
                        OptLocalisation1_04.Checked = False
                    Case 5
                        OptLocalisation1_05.Checked = False
                    Case 6
                        OptLocalisation1_06.Checked = False
                End Select
            Next i
            OptLocalisation1_06.Checked = True

        End If

        If OptLocalisation2_00.Visible = True Or OptLocalisation2_01.Visible = True Or OptLocalisation2_02.Visible = True Or OptLocalisation2_03.Visible = True Or OptLocalisation2_04.Visible = True Then

            ' All five options are cleared, and option 04 is set on each pass, so it ends as the
            ' only one checked.
            For i = 0 To 4
                Select Case i
                    Case 0
                        OptLocalisation2_00.Checked = False
                    Case 1
                        OptLocalisation2_01.Checked = False
                    Case 2
                        OptLocalisation2_02.Checked = False
                    Case 3
                        OptLocalisation2_03.Checked = False
                    Case 4
                        OptLocalisation2_04.Checked = False
                End Select
                OptLocalisation2_04.Checked = True
            Next i

        End If


        ' This pass runs after the option resets, so the handlers see the final wind choices. Each
        ' checked box among 00, 06, 08, 09, 10, 18, 19 and 20 has its handler run again, even if
        ' it already ran above.
        For i = 0 To 20
            If i = 0 Or i = 6 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Or i = 18 Or i = 19 Or i = 20 Then
                If i = 0 AndAlso chkMecanique00.CheckState = CheckState.Checked Then
                    chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
                End If

                If i = 6 AndAlso chkMecanique06.CheckState = CheckState.Checked Then
                    chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                End If


                If i = 8 AndAlso chkMecanique08.CheckState = CheckState.Checked Then
                    chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                End If

                If i = 9 AndAlso chkMecanique09.CheckState = CheckState.Checked Then
                    chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                End If

                If i = 10 AndAlso chkMecanique10.CheckState = CheckState.Checked Then
                    chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                End If

                If i = 18 AndAlso chkMecanique18.CheckState = CheckState.Checked Then
                    chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
                End If

                If i = 19 AndAlso chkMecanique19.CheckState = CheckState.Checked Then
                    chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
                End If

                If i = 20 Then
                    If chkMecanique20.CheckState = CheckState.Checked Then
                        chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                    End If
                End If
            End If
        Next i

        'Synchronisation de la zone sélectionnée par un click dans la map qui envoie un message au formulaire config_condition_specifique

        ConditionSpecifique.SynchronizeLocationAndMapworld(cboLocalisation.SelectedIndex + 1)

    End Sub

#End Region

End Class
