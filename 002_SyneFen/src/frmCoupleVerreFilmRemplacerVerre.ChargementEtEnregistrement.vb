' Handles two steps of the dialog for swapping a glass in a glass and film couple: loading the
' form and handing the chosen glass on to a glazing input screen. Loading gives each
' characteristics grid a single row, sets the default option buttons, fills four manufacturer
' lists from the files in the glazing base folder and resets the shared glass identifiers. The
' transfer button reads row 0 of the energy and light grids. It then opens the spectral or the
' standard input screen, depending on the main form's calculation checkbox, and closes this
' dialog.
Option Strict Off
Option Explicit On
#Region "Imports"
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO.Ports
Imports System

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
#End Region
Partial Friend Class frmCoupleVerreFilmRemplacerVerre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the chosen glass into the spectral or the standard glazing input screen. Energy grid
    ''' cells 2 to 8 go to fields 00 to 06, light grid cells 0 to 4 go to fields 07 to 11, and
    ''' energy cell 0 gives the designation. Any exception ends the handler with a message.
    ''' </summary>
    Private Sub cmdVerreFilm05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm05.Click
        Try

            ' Nothing happens unless row 0 holds a glass; with an empty cell 1 the handler does
            ' nothing and the dialog stays open.
            If Me.T_grdVitrageInitEnrg05.Rows(0).Cells(1).Value <> "" Then

                ' Three emissivity values come from the shared module array; if it has fewer than
                ' three entries the exception goes to the message in the Catch block.
                Dim strEps1 As String = arrModule5_Epsilon(0)
                Dim strEps2 As String = arrModule5_Epsilon(1)
                Dim strEps3 As String = arrModule5_Epsilon(2)


                Dim checkEpsilonVal As String = SyneFen.Text.checkEpsilon(strEps1, strEps2, strEps3)

                ' The spectral calculation type on the main form decides which input screen
                ' receives the glass; both branches copy the same grid cells.
                If FrmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                    'écran calcul spectral
                    frmSaisieDuVitrageSpectral.Flag_Module_Call = True
                    ' The target form is shown before its fields are written, so anything it sets
                    ' while loading is already in place when these values arrive.
                    frmSaisieDuVitrageSpectral.Show()

                    With frmSaisieDuVitrageSpectral
                        .txtSaisie_Vitrage00.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(2).Value
                        .txtSaisie_Vitrage01.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(3).Value
                        .txtSaisie_Vitrage02.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(4).Value
                        .txtSaisie_Vitrage03.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(5).Value
                        .txtSaisie_Vitrage04.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(6).Value
                        .txtSaisie_Vitrage05.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(7).Value
                        .txtSaisie_Vitrage06.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(8).Value
                        .txtSaisie_Vitrage07.Text = (Me.T_grdVitrageInitLum05.Rows(0).Cells(0).Value)
                        .txtSaisie_Vitrage08.Text = (Me.T_grdVitrageInitLum05.Rows(0).Cells(1).Value)
                        .txtSaisie_Vitrage09.Text = (Me.T_grdVitrageInitLum05.Rows(0).Cells(2).Value)
                        .txtSaisie_Vitrage10.Text = (Me.T_grdVitrageInitLum05.Rows(0).Cells(3).Value)
                        .txtSaisie_Vitrage11.Text = (Me.T_grdVitrageInitLum05.Rows(0).Cells(4).Value)

                        ' The thickness box shows the result of checking the three emissivities
                        ' and is then locked, so the user cannot change it on the target screen.
                        .cboEpaisseur.Text = checkEpsilonVal
                        .cboDesignation.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(0).Value
                        .cboEpaisseur.Enabled = False
                        ' The shared path is set before the spectral graph is drawn from it, and
                        ' names the temporary output file for the changed-glass calculation.
                        Fenetre_Ver_Film = False
                        'Stocker les resultats du spectral dans un fichier temporaire 
                        pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Nouv_Feuil_chgt_verre_Energy_Final.out"

                        '=========================
                        'Appeler la procedure de calcul de la composition
                        '=========================
                        .rbnMicromet.Enabled = False
                        ' Lengths are forced to nanometres here and micrometres cannot be chosen,
                        ' before the composition is calculated.
                        .rbnNanomet.Checked = True

                        Dim calcCompositionVal As String = calcuCompsition()
                        ' A composition is kept only if it splits on "." into at least two parts.
                        ' For example "4.16.4" gives three parts and is shown, while a string with
                        ' no dot gives one part and the translated fallback text is shown instead.
                        If calcCompositionVal.Split(".").Length >= 2 Then
                            frmSaisieDuVitrageSpectral.txtComposition.Text = calcCompositionVal
                        Else
                            frmSaisieDuVitrageSpectral.txtComposition.Text = TradText081
                        End If

                        'procedure de tracage du graphe spectrale (Module 5)
                        LoadDataSpectral1(pathCalculSpectral)

                        ' Only this dialog closes; the input screen just filled stays open.
                        Me.Close()
                    End With

                Else
                    'Afficher frmSaisieDuVitrage
                    frmSaisieDuVitrage.Flag_Module_Call = True
                    frmSaisieDuVitrage.Show()
                    With frmSaisieDuVitrage
                        .txtSaisie_Vitrage00.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(2).Value
                        .txtSaisie_Vitrage01.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(3).Value
                        .txtSaisie_Vitrage02.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(4).Value
                        .txtSaisie_Vitrage03.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(5).Value
                        .txtSaisie_Vitrage04.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(6).Value
                        .txtSaisie_Vitrage05.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(7).Value
                        .txtSaisie_Vitrage06.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(8).Value

                        .txtSaisie_Vitrage07.Text = Me.T_grdVitrageInitLum05.Rows(0).Cells(0).Value
                        .txtSaisie_Vitrage08.Text = Me.T_grdVitrageInitLum05.Rows(0).Cells(1).Value
                        .txtSaisie_Vitrage09.Text = Me.T_grdVitrageInitLum05.Rows(0).Cells(2).Value
                        .txtSaisie_Vitrage10.Text = Me.T_grdVitrageInitLum05.Rows(0).Cells(3).Value
                        .txtSaisie_Vitrage11.Text = Me.T_grdVitrageInitLum05.Rows(0).Cells(4).Value
                        .cboEpaisseur.Text = checkEpsilonVal
                        ' The standard screen gets the same composition rule as the spectral one,
                        ' but no graph is drawn and the spectral path is only stored for later
                        ' use.
                        Dim calcCompositionVal As String = calcuCompsition()
                        If calcCompositionVal.Split(".").Length >= 2 Then
                            frmSaisieDuVitrage.txtComposition.Text = calcCompositionVal
                        Else
                            frmSaisieDuVitrage.txtComposition.Text = TradText081
                        End If
                        ' The shared glazing-entry test shows exactly one of the two command
                        ' buttons on the standard screen.
                        If Test_saisie_du_vitrage = True Then
                            .cmdSaisieDuVitrage04.Visible = True
                            .cmdSaisieDuVitrage05.Visible = False
                        Else
                            .cmdSaisieDuVitrage04.Visible = False
                            .cmdSaisieDuVitrage05.Visible = True
                        End If

                        .cboDesignation.Text = Me.T_grdVitrageInitEnrg05.Rows(0).Cells(0).Value
                        .cboEpaisseur.Enabled = False
                        Fenetre_Ver_Film = False
                        'Stocker les resultats du spectral dans un fichier temporaire 
                        pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Nouv_Feuil_chgt_verre_Energy_Final.out"
                        Me.Close()
                    End With
                End If
            End If
        Catch ex As Exception
            ' Any failure during the transfer leaves this dialog open and shows only the exception
            ' text, with the version text as the title.
            MsgBox(ex.Message, , textVersion)
        End Try

    End Sub

    Private Sub frmCoupleVerreFilmRemplacerVerre_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim ii As Short, iii As Short
        Dim lignCoup As String
        ' The caption comes from the translation table. NumForm records this form's number in
        ' shared state for other code to read.
        Me.Text = TradText324
        NumForm = 5
        ' Each grid holds one glass on row 0, which the pickers and the calculation write.
        For Each g As DataGridView In New DataGridView() {T_grdCarEne_Vitrages00, T_grdCarLum_Vitrages00, T_grdCarEne_Vitrages01, T_grdCarLum_Vitrages01, T_grdCarEne_Vitrages02, T_grdCarLum_Vitrages02, T_grdCarEne_Vitrages03, T_grdCarLum_Vitrages03, T_grdVitrageInitEnrg05, T_grdVitrageInitLum05}
            g.AllowUserToAddRows = False
            g.RowCount = 1
        Next
        ' By default options 00 and 04 are checked and options 02, 03 and 08 to 11 are disabled,
        ' which fixes the starting choice of glass and film.
        OptVerreFilm00.Enabled = True
        OptVerreFilm00.Checked = True
        OptVerreFilm01.Enabled = True
        OptVerreFilm01.Checked = False
        OptVerreFilm02.Enabled = False
        OptVerreFilm02.Checked = False
        OptVerreFilm03.Enabled = False
        OptVerreFilm03.Checked = False
        OptVerreFilm04.Enabled = True
        OptVerreFilm04.Checked = True
        OptVerreFilm05.Enabled = True
        OptVerreFilm05.Checked = False
        OptVerreFilm06.Enabled = True
        OptVerreFilm06.Checked = False
        OptVerreFilm07.Enabled = True
        OptVerreFilm07.Checked = False
        OptVerreFilm08.Enabled = False
        OptVerreFilm08.Checked = False
        OptVerreFilm09.Enabled = False
        OptVerreFilm09.Checked = False
        OptVerreFilm10.Enabled = False
        OptVerreFilm10.Checked = False
        OptVerreFilm11.Enabled = False
        OptVerreFilm11.Checked = False
        ' The last manufacturer list and its two grids start disabled, so only the other pickers
        ' can be used at first.
        lblVerreFilm20.Enabled = False
        lblVerreFilm41.Enabled = False
        lblVerreFilm39.Enabled = False
        cboFabricant00.Enabled = False
        T_grdCarEne_Vitrages00.Enabled = False
        T_grdCarLum_Vitrages00.Enabled = False
        ' Titles is called for grids 0 to 3 and then 5, and index 4 is skipped.
        For ii = 0 To 3
            Titles(ii)
        Next ii

        Titles(5)
        ReSizeSpectral()


        lignCoup = ""
        ' Index ii fills the lists in reverse order: 0 fills cboFabricant03 and 3 fills
        ' cboFabricant00. Each list gets two translated entries in spectral mode and three
        ' otherwise, followed by the folder's file names.
        For ii = 0 To 3
            If ii = 0 Then
                If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                    Me.cboFabricant03.Items.Add((TradText010))
                    Me.cboFabricant03.Items.Add((TradText011))
                Else
                    Me.cboFabricant03.Items.Add((TradText009))
                    Me.cboFabricant03.Items.Add((TradText010))
                    Me.cboFabricant03.Items.Add((TradText011))
                End If

                ' Dir with a folder path starts a new listing, which is why each list starts again
                ' from the first file. Dir() with no argument then returns the next name, and the
                ' ".vdd" extension is removed before the name is added.
                lignCoup = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
                lignCoup = Replace(lignCoup, ".vdd", "")
                Me.cboFabricant03.Items.Add(lignCoup)
                ' The loop checks the previous name before asking for the next one, and it stops
                ' after at most 98 further names. With files A.vdd and B.vdd, "A" is added first
                ' and "B" on the next pass. The pass after that gets an empty name and adds
                ' nothing, and the one after exits.
                For iii = 3 To 100
                    If lignCoup = "" Then Exit For
                    lignCoup = Dir()
                    lignCoup = Replace(lignCoup, ".vdd", "")
                    If lignCoup <> "" Then Me.cboFabricant03.Items.Add(lignCoup)
                Next iii
                ' The drop-down is set to show up to 45 lines, so long manufacturer lists need
                ' little scrolling.
                Récup_Enregistrement_Params.UTI_SetComboNbLignesVisibles(Me.cboFabricant03, 45)
            ElseIf ii = 1 Then
                If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                    Me.cboFabricant02.Items.Add((TradText010))
                    Me.cboFabricant02.Items.Add((TradText011))
                Else
                    Me.cboFabricant02.Items.Add((TradText009))
                    Me.cboFabricant02.Items.Add((TradText010))
                    Me.cboFabricant02.Items.Add((TradText011))
                End If

                lignCoup = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
                lignCoup = Replace(lignCoup, ".vdd", "")
                Me.cboFabricant02.Items.Add(lignCoup)
                For iii = 3 To 100
                    If lignCoup = "" Then Exit For
                    lignCoup = Dir()
                    lignCoup = Replace(lignCoup, ".vdd", "")
                    If lignCoup <> "" Then Me.cboFabricant02.Items.Add(lignCoup)
                Next iii
                Récup_Enregistrement_Params.UTI_SetComboNbLignesVisibles(Me.cboFabricant02, 45)

            ElseIf ii = 2 Then
                If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                    Me.cboFabricant01.Items.Add((TradText010))
                    Me.cboFabricant01.Items.Add((TradText011))
                Else
                    Me.cboFabricant01.Items.Add((TradText009))
                    Me.cboFabricant01.Items.Add((TradText010))
                    Me.cboFabricant01.Items.Add((TradText011))
                End If

                lignCoup = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
                lignCoup = Replace(lignCoup, ".vdd", "")
                Me.cboFabricant01.Items.Add(lignCoup)
                For iii = 3 To 100
                    If lignCoup = "" Then Exit For
                    lignCoup = Dir()
                    lignCoup = Replace(lignCoup, ".vdd", "")
                    If lignCoup <> "" Then Me.cboFabricant01.Items.Add(lignCoup)
                Next iii
                Récup_Enregistrement_Params.UTI_SetComboNbLignesVisibles(Me.cboFabricant01, 45)
            ElseIf ii = 3 Then
                If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                    Me.cboFabricant00.Items.Add((TradText010))
                    Me.cboFabricant00.Items.Add((TradText011))
                Else
                    Me.cboFabricant00.Items.Add((TradText009))
                    Me.cboFabricant00.Items.Add((TradText010))
                    Me.cboFabricant00.Items.Add((TradText011))
                End If

                lignCoup = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
                lignCoup = Replace(lignCoup, ".vdd", "")
                Me.cboFabricant00.Items.Add(lignCoup)
                For iii = 3 To 100
                    If lignCoup = "" Then Exit For
                    lignCoup = Dir()
                    lignCoup = Replace(lignCoup, ".vdd", "")
                    If lignCoup <> "" Then Me.cboFabricant00.Items.Add(lignCoup)
                Next iii
                Récup_Enregistrement_Params.UTI_SetComboNbLignesVisibles(Me.cboFabricant00, 45)
            End If
        Next ii

        ' The two translated layer-presence choices are added, and the first is selected by
        ' default.
        CbExistCouche.Items.Add((TradText358))
        CbExistCouche.Items.Add((TradText359))
        CbExistCouche.SelectedIndex = 0

        ' Only errors from here on jump to Fin; a failure in the setup above is not handled by
        ' this method.
        On Error GoTo Fin
        LoadTanslation(Me, culture)
        ' The transfer button starts disabled, and nothing in this method enables it again.
        cmdVerreFilm05.Enabled = False
        If flagEnableButton = True Then
            btnViewSpectral5.Enabled = True
        Else
            btnViewSpectral5.Enabled = False
        End If

        ' The current glass ID and all five slots of the shared ID array are cleared, so no glass
        ' from an earlier opening carries over.
        glassID = 0

        arrGlassID_CoupleVerreFilmRemplacerVerre(0) = 0
        arrGlassID_CoupleVerreFilmRemplacerVerre(1) = 0
        arrGlassID_CoupleVerreFilmRemplacerVerre(2) = 0
        arrGlassID_CoupleVerreFilmRemplacerVerre(3) = 0
        arrGlassID_CoupleVerreFilmRemplacerVerre(4) = 0

        ' The lists keep their items but show no selection until the user picks a manufacturer.
        cboFabricant03.Text = ""
        cboFabricant02.Text = ""
        cboFabricant01.Text = ""
        cboFabricant00.Text = ""
        flagInverse_Module = 0

        ' Exit Sub keeps normal execution from falling into the error handler below.
        cmdVerreFilm03.Visible = False
        Exit Sub
Fin:
        ' The message shows the VB error number and description, with the version text as the
        ' title.
        MsgBox(Err.Number & " - " & Err.Description, , textVersion)

    End Sub
End Class
