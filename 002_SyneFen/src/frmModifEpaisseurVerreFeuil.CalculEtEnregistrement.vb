' Three button handlers on one form move a glazing's data between this form and the glazing entry
' forms, and run a calculation on it. cmdVerreFilm04_Click checks the three text boxes and the
' first row of two grids. It then writes a spectral input file and a standard input file, launches
' the calculation, and enables the spectral view buttons only if a result file exists under
' PATHTEMP\Temp. cmdVerreFilm02_Click and cmdVerreFilm05_Click copy row 0 of the energy and
' luminous grids into either frmSaisieDuVitrageSpectral or frmSaisieDuVitrage, then close this
' form. The choice of form depends on chkTypesDeCalculs13 on FrmPrincipale. Shared state passes
' through Test_saisie_du_vitrage, Fenetre_Ver_Film, pathCalculSpectral and flagEnableButton.
Option Strict Off
Option Explicit On

Partial Friend Class frmModifEpaisseurVerreFeuil
    Inherits System.Windows.Forms.Form

    ' Variable de test

    Private Sub cmdVerreFilm02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm02.Click

        ' When Test_saisie_du_vitrage is not True, nothing is copied, and the handler only closes
        ' this form and clears Fenetre_Ver_Film.
        If Test_saisie_du_vitrage = True Then

            ' CheckState 1 means Checked, which selects the spectral entry form; any other state
            ' selects the standard entry form.
            If FrmPrincipale.chkTypesDeCalculs13.CheckState = 1 Then
                ' The form is shown before its fields are filled, so its own load code runs first
                ' and these values overwrite whatever it set.
                frmSaisieDuVitrageSpectral.Show()
                ' Energy grid cells 2 to 8 of row 0 go to fields 00 to 06 in order, so Cells(5)
                ' ends up in txtSaisie_Vitrage03.
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(2).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(3).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(4).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(5).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(6).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(7).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(8).Value

                ' Luminous grid cells 0 to 4 go to fields 07 to 11 in order.
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(0).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(1).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(2).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(3).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(4).Value

                ' The designation comes from this form's TXTVerreFilm02, while the thickness and
                ' composition come from cells 1 and 0 of the energy grid.
                frmSaisieDuVitrageSpectral.cboDesignation.Text = TXTVerreFilm02.Text
                frmSaisieDuVitrageSpectral.cboEpaisseur.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value
                frmSaisieDuVitrageSpectral.txtComposition.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value

            Else
                frmSaisieDuVitrage.Show()
                frmSaisieDuVitrage.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(2).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(3).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(4).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(5).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(6).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(7).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(8).Value

                frmSaisieDuVitrage.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(0).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(1).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(2).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(3).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(4).Value


                frmSaisieDuVitrage.cboDesignation.Text = TXTVerreFilm02.Text
                frmSaisieDuVitrage.cboEpaisseur.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value
                frmSaisieDuVitrage.txtComposition.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value

                ' The outer test has already required Test_saisie_du_vitrage to be True, so in
                ' this handler button 04 is made visible and button 05 hidden.
                If Test_saisie_du_vitrage = True Then
                    frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = True
                    frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = False
                Else
                    frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = False
                    frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = True
                End If

            End If
        End If
        ' This runs on every path, including when the outer test failed and no entry form was
        ' opened.
        Me.Close()
        Fenetre_Ver_Film = False
    End Sub

    Private Sub cmdVerreFilm03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm03.Click

    End Sub

    Private Sub cmdVerreFilm04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm04.Click

        ' Both entry forms are closed first, whether or not the checks below pass.
        frmSaisieDuVitrage.Close()
        frmSaisieDuVitrageSpectral.Close()
        ''''''''''''''''''''''''''''''''''''''''''' Controle des saisies '''''''''''''''''''''''''''''''''''''''''

        ''''''''''''''''''''''''''''''''''''''' Controle de la composition '''''''''''''''
        If TXTVerreFilm00.Text = "" Then
            MsgBox(TradText085, MsgBoxStyle.OkOnly, TradText030)
            ''''''''''''''''''''' Controle de la designation
        ElseIf TXTVerreFilm01.Text = "" Then
            MsgBox(TradText086, MsgBoxStyle.OkOnly, TradText030)
        ElseIf Val(TXTVerreFilm01.Text) = 0 Then
            MsgBox(TradText454, MsgBoxStyle.OkOnly)
            TXTVerreFilm01.Text = ""
            TXTVerreFilm01.Focus()
        ElseIf TXTVerreFilm02.Text = "" Then
            MsgBox(TradText087, MsgBoxStyle.OkOnly, TradText030)

            ''''''''''''''''VERIFIE SI UN VITRAGE DE TYPE SYMETRIQUE ET SYMETRIQUE_45°
        ElseIf T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value Is Nothing Or _
            T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value Is Nothing Then
            MsgBox(TradText430, MsgBoxStyle.OkOnly, textVersion)
        Else
            ' Creation du fichier de données pour le calcul Spectral (Modif_Ep_Feuil_Sym)
            Call Creation_fich_entree_Spectral_Modif_Ep_Feuil_Sym("Spectral_Modif_Ep_Feuil_Sym.in", arrGlassID_ModifEpaisseurVerreFeuil(1), arrGlassID_ModifEpaisseurVerreFeuil(0))

            ' Creation du fichier de données pour le calcul

            Call Creation_fich_entree_Modif_Ep_Feuil_Sym("Modif_Ep_Feuil_Sym.in")

            ' Lancement du calcul
            Call Lancement_Modif_Ep_Feuil_Sym()

            ' Whether the calculation succeeded is judged only by this output file existing. Dir$
            ' returns "" when the file is absent, and the vbDirectory attribute still matches
            ' ordinary files.
            If Dir$(PATHTEMP & "\Temp\Spectral_Modif_Ep_Feuil_Sym_Glass_Energy_Final.out", vbDirectory) <> "" Then
                ' flagEnableButton is kept equal to the enabled state of the three spectral view
                ' buttons in both branches.
                flagEnableButton = True
                btnViewSpectral3.Enabled = True
                btnViewSpectral4.Enabled = True
                btnViewSpectralGrid.Enabled = True

            Else
                flagEnableButton = False
                btnViewSpectral3.Enabled = False
                btnViewSpectral4.Enabled = False
                btnViewSpectralGrid.Enabled = False


            End If


        End If
    End Sub

    Private Sub cmdVerreFilm05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm05.Click

        ' Any exception in the block, such as a missing grid row, is caught and ignored, which
        ' leaves this form open and unchanged.
        Try
            ' Nothing happens when the composition cell is empty. Under Option Strict Off this is
            ' a late-bound comparison, in which a Nothing cell also compares equal to "".
            If T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value <> "" Then

                If FrmPrincipale.chkTypesDeCalculs13.CheckState = 1 Then
                    ' Flag_Module_Call is set before Show, so the entry form already sees it when
                    ' it loads.
                    frmSaisieDuVitrageSpectral.Flag_Module_Call = True
                    frmSaisieDuVitrageSpectral.Show()
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(2).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(3).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(4).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(5).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(6).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(7).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(8).Value

                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(0).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(1).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(2).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(3).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(4).Value

                    frmSaisieDuVitrageSpectral.cboDesignation.Text = TXTVerreFilm02.Text
                    frmSaisieDuVitrageSpectral.cboEpaisseur.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value
                    frmSaisieDuVitrageSpectral.txtComposition.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value
                    ' Fenetre_Ver_Film is cleared before the result file is loaded.
                    Fenetre_Ver_Film = False
                    'Appel du module résultat Spectrale
                    pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Modif_Ep_Feuil_Sym_Laminated_Energy_Final.out"
                    frmSaisieDuVitrageSpectral.cboEpaisseur.Enabled = False
                    frmSaisieDuVitrageSpectral.rbnMicromet.Enabled = False
                    frmSaisieDuVitrageSpectral.rbnNanomet.Checked = True
                    LoadDataSpectral1(pathCalculSpectral)

                    ' The form closes only after the spectral data has been loaded. An exception
                    ' during the load skips this line and leaves the form open.
                    Me.Close()
                Else

                    frmSaisieDuVitrage.Flag_Module_Call = True
                    frmSaisieDuVitrage.Show()
                    frmSaisieDuVitrage.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(2).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(3).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(4).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(5).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(6).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(7).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(8).Value

                    frmSaisieDuVitrage.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(0).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(1).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(2).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(3).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages00.Rows(0).Cells(4).Value


                    frmSaisieDuVitrage.cboDesignation.Text = TXTVerreFilm02.Text
                    frmSaisieDuVitrage.cboEpaisseur.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value
                    frmSaisieDuVitrage.txtComposition.Text = T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value

                    ' Unlike cmdVerreFilm02, this handler does not test Test_saisie_du_vitrage
                    ' beforehand, so either pair of button visibilities can result.
                    If Test_saisie_du_vitrage = True Then
                        frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = True
                        frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = False
                    Else
                        frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = False
                        frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = True
                    End If

                    Fenetre_Ver_Film = False
                    'Appel du module résultat Spectrale
                    pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Modif_Ep_Feuil_Sym_Laminated_Energy_Final.out"
                    frmSaisieDuVitrage.cboEpaisseur.Enabled = False
                    Me.Close()
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
