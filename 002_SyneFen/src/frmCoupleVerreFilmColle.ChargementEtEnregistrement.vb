' Prepares the glass and film pairing window and hands its final result over to a glazing entry
' form. On load it fixes every grid to one real row and sets the default option states. It fills
' three manufacturer lists from the files in the application's "Base VD_Vitrages" folder and seeds
' default clear glass values. The main form's chkTypesDeCalculs13 box picks the list contents and
' defaults here, and later picks which entry form receives the result. State is shared through
' module-level values such as arrGlassID_CoupleVerreFilmColle, pathCalculSpectral and
' Fenetre_Ver_Film, and load leaves the transfer button disabled.
Option Strict Off
Option Explicit On
Imports Scripting
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmCoupleVerreFilmColle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies row 0 of grdVitrageInitEnrg05 and grdVitrageInitLum05 into either the spectral or the
    ''' standard entry form, locks that form's thickness, then closes this window.
    ''' </summary>
    Private Sub cmdVerreFilm05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm05.Click
        ' The standard entry form is closed in both branches before any entry form is filled.
        frmSaisieDuVitrage.Close()

        Try
            ' An empty first value cell means there is no result to hand over, so nothing is
            ' opened. With Option Strict Off, a cell holding Nothing also compares equal to "" and
            ' exits the same way.
            If grdVitrageInitEnrg05.Rows(0).Cells(2).Value = "" Then Exit Sub
            ' The thickness comes from checkEpsilon, fed entries 0 and 2 of arrModule3_Epsilon and
            ' the fixed "3". It is computed once before the branch so both entry forms get the
            ' same value.
            Dim ghjh As String = arrModule3_Epsilon(0)
            Dim varQuota As String = "3"
            Dim epsi As String = arrModule3_Epsilon(2)
            Dim LpFr02 As String = checkEpsilon(ghjh, varQuota, epsi)

            If FrmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                frmSaisieDuVitrageSpectral.Flag_Module_Call = True
                ' Show() runs before the fields are filled, so the values written below replace
                ' anything the entry form sets up while it loads.
                frmSaisieDuVitrageSpectral.Show()
                ' Mapping: energy grid cells 2 to 8 go to txtSaisie_Vitrage00 to 06, and light
                ' grid cells 0 to 4 go to 07 to 11. Energy cell 0 becomes the designation. Energy
                ' cell 1 is not copied, because the thickness comes from LpFr02 instead.
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage00.Text = grdVitrageInitEnrg05.Rows(0).Cells(2).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage01.Text = grdVitrageInitEnrg05.Rows(0).Cells(3).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage02.Text = grdVitrageInitEnrg05.Rows(0).Cells(4).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage03.Text = grdVitrageInitEnrg05.Rows(0).Cells(5).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage04.Text = grdVitrageInitEnrg05.Rows(0).Cells(6).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage05.Text = grdVitrageInitEnrg05.Rows(0).Cells(7).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage06.Text = grdVitrageInitEnrg05.Rows(0).Cells(8).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage07.Text = grdVitrageInitLum05.Rows(0).Cells(0).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage08.Text = grdVitrageInitLum05.Rows(0).Cells(1).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage09.Text = grdVitrageInitLum05.Rows(0).Cells(2).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage10.Text = grdVitrageInitLum05.Rows(0).Cells(3).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage11.Text = grdVitrageInitLum05.Rows(0).Cells(4).Value
                frmSaisieDuVitrageSpectral.cboEpaisseur.Text = LpFr02
                frmSaisieDuVitrageSpectral.cboDesignation.Text = grdVitrageInitEnrg05.Rows(0).Cells(0).Value
                Fenetre_Ver_Film = False

                ' LoadDataSpectral1 below reads this temp file, so the path must be set before
                ' that call.
                pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Couple_Verre_Film_Energy_Final.out"
                ' The thickness is fixed by the pairing, so the user cannot change it on the entry
                ' form.
                frmSaisieDuVitrageSpectral.cboEpaisseur.Enabled = False

                ' Locks the spectral form to nanometres by checking that unit and disabling the
                ' micrometre option.
                frmSaisieDuVitrageSpectral.rbnMicromet.Enabled = False
                frmSaisieDuVitrageSpectral.rbnNanomet.Checked = True
                frmSaisieDuVitrageSpectral.txtComposition.Text = TradText081
                ' Runs only after every field and option above is set.
                LoadDataSpectral1(pathCalculSpectral)

                ' This window closes only after the target form is filled. On any exception the
                ' Catch below shows its message, and this window stays open with the target form
                ' possibly partly filled.
                Me.Close()
            Else

                frmSaisieDuVitrage.Flag_Module_Call = True
                frmSaisieDuVitrage.Show()
                frmSaisieDuVitrage.txtSaisie_Vitrage00.Text = grdVitrageInitEnrg05.Rows(0).Cells(2).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage01.Text = grdVitrageInitEnrg05.Rows(0).Cells(3).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage02.Text = grdVitrageInitEnrg05.Rows(0).Cells(4).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage03.Text = grdVitrageInitEnrg05.Rows(0).Cells(5).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage04.Text = grdVitrageInitEnrg05.Rows(0).Cells(6).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage05.Text = grdVitrageInitEnrg05.Rows(0).Cells(7).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage06.Text = grdVitrageInitEnrg05.Rows(0).Cells(8).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage07.Text = grdVitrageInitLum05.Rows(0).Cells(0).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage08.Text = grdVitrageInitLum05.Rows(0).Cells(1).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage09.Text = grdVitrageInitLum05.Rows(0).Cells(2).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage10.Text = grdVitrageInitLum05.Rows(0).Cells(3).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage11.Text = grdVitrageInitLum05.Rows(0).Cells(4).Value
                frmSaisieDuVitrage.cboEpaisseur.Text = LpFr02
                frmSaisieDuVitrage.txtComposition.Text = TradText081

                ' Exactly one of the two buttons is left visible, chosen by
                ' Test_saisie_du_vitrage.
                If Test_saisie_du_vitrage = True Then
                    frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = True
                    frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = False
                Else
                    frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = False
                    frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = True
                End If

                frmSaisieDuVitrage.cboDesignation.Text = grdVitrageInitEnrg05.Rows(0).Cells(0).Value
                Fenetre_Ver_Film = False
                pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Couple_Verre_Film_Energy_Final.out"
                frmSaisieDuVitrage.cboEpaisseur.Enabled = False

                Me.Close()
            End If


        Catch ex As Exception
            ' The error text is shown with textVersion as the title, and the handler then returns
            ' normally.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, textVersion)
        End Try

    End Sub

    ''' <summary>
    ''' Sets up the grids, options, manufacturer lists, default clear glass values and glass ids
    ''' when the window opens.
    ''' </summary>
    Private Sub frmCoupleVerreFilmColle_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim Cpt As Short
        Dim HelpStr As String
        Dim names As Boolean
        Dim Indice As Short
        Dim filename As String


        NumForm = 3
        ' Each grid holds one glass on row 0, which the pickers and the calculation write.
        For Each g As DataGridView In New DataGridView() {T_grdCarEne_Vitrages00, T_grdCarLum_Vitrages00, T_grdCarEne_Vitrages01, T_grdCarLum_Vitrages01, T_grdCarEne_Vitrages02, T_grdCarLum_Vitrages02, T_grdCarEne_Vitrages03, T_grdCarLum_Vitrages03, grdVitrageInitEnrg05, grdVitrageInitLum05}
            ' Adding rows is switched off before RowCount is set. Otherwise the single row would
            ' be the new-row placeholder, and writes to Rows(0) would land in it.
            g.AllowUserToAddRows = False
            g.RowCount = 1
        Next
        ' Both option groups start the same way: the first option is checked, the second is
        ' unchecked, and the last two are disabled.
        OptVerreFilm00.Checked = True
        OptVerreFilm01.Checked = False
        OptVerreFilm02.Enabled = False
        OptVerreFilm02.Checked = False
        OptVerreFilm03.Enabled = False
        OptVerreFilm03.Checked = False


        OptVerreFilm04.Checked = True
        OptVerreFilm05.Checked = False
        OptVerreFilm06.Enabled = False
        OptVerreFilm06.Checked = False
        OptVerreFilm07.Enabled = False
        OptVerreFilm07.Checked = False

        LblVerreFilm22.Enabled = False
        LblVerreFilm23.Enabled = False
        LblVerreFilm24.Enabled = False
        cboFabricant00.Enabled = False


        T_grdCarEne_Vitrages00.Enabled = False
        T_grdCarLum_Vitrages00.Enabled = False

        Call Titles(0)
        Call Titles(1)
        Call Titles(2)
        Call Titles(3)
        Call Titles(5)

        ReSizeSpectral()

        HelpStr = ""
        ' Each case runs once, in order 0 to 3.
        For Indice = 0 To 3
            Select Case Indice
                Case 0
                    names = False
                    filename = ""
                    ' In spectral mode the TradText009 item is left out. The fixed items are then
                    ' two instead of three, which shifts the index of every file name added after
                    ' them.
                    If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
                        Me.cboFabricant03.Items.Add(TradText010)
                        Me.cboFabricant03.Items.Add(TradText011)
                    Else
                        Me.cboFabricant03.Items.Add(TradText009)
                        Me.cboFabricant03.Items.Add(TradText010)
                        Me.cboFabricant03.Items.Add(TradText011)
                    End If
                    ' Dir with a folder lists every file in it and starts an enumeration that each
                    ' later Dir() call continues. Another Dir call made inside this loop would
                    ' restart that enumeration. Replace removes ".vdd" from anywhere in the name.
                    HelpStr = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
                    HelpStr = Replace(HelpStr, ".vdd", "")
                    If HelpStr <> "" Then
                        ' The pattern has no wildcards, so Like matches only an uppercased name
                        ' exactly equal to it.
                        If HelpStr.ToUpper() Like "SOLAR GARD" Then
                            names = True
                            filename = HelpStr
                        End If
                    End If
                    Cpt = 3
                    ' Dir() returns "" when no files are left, which ends the loop.
                    While HelpStr <> ""

                        Cpt = Cpt + 1
                        HelpStr = Dir()
                        HelpStr = Replace(HelpStr, ".vdd", "")

                        If HelpStr <> "" Then
                            If HelpStr.ToUpper() Like "SOLAR GARD" Then
                                names = True
                                filename = HelpStr
                            End If
                        End If

                    End While
                    ' Unlike cases 2 and 3, this list gets at most one file name: the last one
                    ' that matched.
                    If names = True Then
                        Me.cboFabricant03.Items.Add(filename)
                    End If
                    ' Shows up to 45 items when the list drops down.
                    Call UTI_SetComboNbLignesVisibles(Me.cboFabricant03, 45)

                Case 1 'INITIALISATION DES ECLAIRCI
                    ' BeginInvoke queues ResetComboBox on the UI thread, so it runs after Load
                    ' returns. That is also after the combo texts are cleared further down.
                    BeginInvoke(New ComboDelegate(AddressOf ResetComboBox))
                    T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value = TradText506

                    T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value = "3" 'Epaisseur du vitrage par défaut dans la grille

                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    'Pur Quotas pour calcul SGG Cool Lite SK 120
                    If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then

                        ' Spectral mode uses glass id 7501 and the values below. Standard mode
                        ' uses id 0, Tlight 87, and 5 in cells 4 and 7. The light grid values are
                        ' the same in both modes.
                        arrGlassID_CoupleVerreFilmColle(1) = 7501
                        T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value = "84" 'Tlight [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value = "8" 'Rlight [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value = "8" 'Rout light [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value = "89" 'TSE [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value = "8" 'Reflexion energetique [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value = "8"  'Ralpha [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value = "89" 'Gvalue [%]

                        'Ugl PlugIn
                        T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value = "90" 'Tsol [%]
                        T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value = "8" 'Rsol_Out [%]
                        T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value = "2" 'Tuv [%]
                        T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value = "8" 'Rsol_Out [%]
                        T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value = "2" 'Tir [%]

                    Else
                        arrGlassID_CoupleVerreFilmColle(1) = 0
                        T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value = "87" 'Tlight [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value = "8" 'Rlight [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value = "5" 'Rout light [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value = "89" 'TSE [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value = "8" 'Reflexion energetique [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value = "5" 'Ralpha [%]
                        T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value = "89" 'Gvalue [%]

                        'Ugl PlugIn
                        T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value = "90" 'Tsol [%]
                        T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value = "8" 'Rsol_Out [%]
                        T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value = "2" 'Tuv [%]
                        T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value = "8" 'Rsol_Out [%]
                        T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value = "2" 'Tir [%]
                    End If

                Case 2 'INITIALISATION DES Enrg FABRICANTS

                    If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
                        Me.cboFabricant01.Items.Add(TradText010)
                        Me.cboFabricant01.Items.Add(TradText011)
                    Else
                        Me.cboFabricant01.Items.Add(TradText009)
                        Me.cboFabricant01.Items.Add(TradText010)
                        Me.cboFabricant01.Items.Add(TradText011)
                    End If
                    HelpStr = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
                    HelpStr = Replace(HelpStr, ".vdd", "")
                    Me.cboFabricant01.Items.Add((HelpStr))

                    Cpt = 3
                    ' Every file name is added here, not only a matching one.
                    While HelpStr <> ""

                        Cpt = Cpt + 1
                        HelpStr = Dir()
                        HelpStr = Replace(HelpStr, ".vdd", "")
                        If HelpStr <> "" Then
                            Me.cboFabricant01.Items.Add((HelpStr))
                        End If
                    End While
                    'Utilisation de la procedure UTI_SetComboNbLignesVisibles
                    Call UTI_SetComboNbLignesVisibles(Me.cboFabricant01, 45)


                Case 3 'INITIALISATION DES Enrg & Lum FABRICANTS
                    If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
                        Me.cboFabricant00.Items.Add(TradText010)
                        Me.cboFabricant00.Items.Add(TradText011)
                    Else
                        Me.cboFabricant00.Items.Add(TradText009)
                        Me.cboFabricant00.Items.Add(TradText010)
                        Me.cboFabricant00.Items.Add(TradText011)
                    End If
                    HelpStr = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
                    HelpStr = Replace(HelpStr, ".vdd", "")
                    Me.cboFabricant00.Items.Add((HelpStr))
                    Cpt = 3
                    While HelpStr <> ""
                        Cpt = Cpt + 1
                        HelpStr = Dir()
                        HelpStr = Replace(HelpStr, ".vdd", "")
                        If HelpStr <> "" Then
                            Me.cboFabricant00.Items.Add((HelpStr))
                        End If
                    End While

                    'Utilisation de la procedure UTI_SetComboNbLignesVisibles
                    Call UTI_SetComboNbLignesVisibles(Me.cboFabricant00, 45)

            End Select
        Next Indice


        Me.CbExistCouche.Items.Add((TradText358))
        Me.CbExistCouche.Items.Add((TradText359))
        ' Selects the first of the two items.
        Me.CbExistCouche.SelectedIndex = 0

        ' The error handler covers only the steps from here on. An error earlier in Load is not
        ' handled in this method.
        On Error GoTo Err_Renamed

        ' Translation runs after the lists and grids are filled.
        LoadTanslation(Me, culture)

        cmdVerreFilm05.Enabled = False

        ' The spectral view button mirrors flagEnableButton.
        If flagEnableButton = True Then
            btnViewSpectral5.Enabled = True
        Else
            btnViewSpectral5.Enabled = False
        End If

        ' Entry 1 is left alone because case 1 above has just set it to 7501 or 0. The other
        ' entries are reset to 0.
        glassID = 0
        arrGlassID_CoupleVerreFilmColle(0) = 0
        arrGlassID_CoupleVerreFilmColle(2) = 0
        arrGlassID_CoupleVerreFilmColle(3) = 0
        arrGlassID_CoupleVerreFilmColle(4) = 0
        ' Clears each manufacturer combo's text so none of them starts with a selection shown.
        cboFabricant03.Text = ""
        cboFabricant01.Text = ""
        cboFabricant00.Text = ""
        flagInverse_Module = 0

        cmdVerreFilm03.Visible = False

        ' Keeps the success path from falling into the error handler.
        Exit Sub
Err_Renamed:
        ' Shows the error number and description, for example "5 - " followed by its text, then
        ' Load ends.
        MsgBox(CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.OkOnly, textVersion)

    End Sub

End Class
