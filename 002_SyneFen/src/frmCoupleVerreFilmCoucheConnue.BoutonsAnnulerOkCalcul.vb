Option Strict Off
Option Explicit On

Partial Friend Class frmCoupleVerreFilmCoucheConnue

    ''' <summary>
    ''' Annuler: closes both entry forms and this one, as frmModifEpaisseurVerre does.
    ''' </summary>
    Private Sub cmdVerreFilm01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm01.Click
        frmSaisieDuVitrage.Close()
        frmSaisieDuVitrageSpectral.Close()
        Me.Close()
        Fenetre_Ver_Film = False
    End Sub

    ''' <summary>
    ''' OK and "Enregistrement dans la base utilisateur" (cmdVerreFilm05): when a calculation has
    ''' filled the result grids, the new glass goes to the entry form of the current mode, as
    ''' cmdVerreFilm05_Click of frmCoupleVerreFilmRemplacerVerre does (energy cells 2 to 8 to
    ''' fields 00 to 06, light cells 0 to 4 to fields 07 to 11, cell 1 the thickness, cell 0 the
    ''' designation), where it is added to the user base; then this form closes.
    ''' </summary>
    Private Sub cmdVerreFilm02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm02.Click, cmdVerreFilm05.Click
        Try
            If T_grdVitrageInitEnrg05.Rows(0).Cells(2).Value <> "" Then
                Dim frm As Object
                If FrmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                    frm = frmSaisieDuVitrageSpectral
                    frmSaisieDuVitrageSpectral.Flag_Module_Call = True
                Else
                    frm = frmSaisieDuVitrage
                    frmSaisieDuVitrage.Flag_Module_Call = True
                End If
                frm.Show()
                For i As Integer = 0 To 6
                    frm.Controls.Find("txtSaisie_Vitrage" & i.ToString("00"), True)(0).Text = T_grdVitrageInitEnrg05.Rows(0).Cells(i + 2).Value
                Next
                For i As Integer = 0 To 4
                    frm.Controls.Find("txtSaisie_Vitrage" & (i + 7).ToString("00"), True)(0).Text = T_grdVitrageInitLum05.Rows(0).Cells(i).Value
                Next
                frm.cboEpaisseur.Text = T_grdVitrageInitEnrg05.Rows(0).Cells(1).Value
                frm.cboDesignation.Text = T_grdVitrageInitEnrg05.Rows(0).Cells(0).Value
                frm.txtComposition.Text = TradText081
                frm.cboEpaisseur.Enabled = False
                pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Collage_couche_Energy_Final.out"
                If FrmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                    frmSaisieDuVitrageSpectral.rbnMicromet.Enabled = False
                    frmSaisieDuVitrageSpectral.rbnNanomet.Checked = True
                    LoadDataSpectral1(pathCalculSpectral)
                Else
                    frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = Test_saisie_du_vitrage
                    frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = Not Test_saisie_du_vitrage
                End If
            End If
        Catch ex As Exception
        End Try
        Me.Close()
        Fenetre_Ver_Film = False
    End Sub

    ''' <summary>
    ''' Lancer calcul, as cmdVerreFilm04_Click of frmModifEpaisseurVerreFeuil: with the glasses of grids 03,
    ''' 02 and 01 given, writes the spectral input (glass IDs: coated glass, its glass, support) and the input
    ''' Collage_couche.in, runs Collage_couche.exe and loads Collage_couche.out into the result grids.
    ''' </summary>
    Private Sub cmdVerreFilm04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm04.Click
        frmSaisieDuVitrage.Close()
        frmSaisieDuVitrageSpectral.Close()
        If T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value Is Nothing Or T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value Is Nothing Or _
            T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value Is Nothing Then
            MsgBox(TradText430, MsgBoxStyle.OkOnly, textVersion)
            Exit Sub
        End If
        ' Faces chosen (1 or 2): coating to extract (00/01) and its final face (02/03).
        Pos_Couche_extraite_ini = IIf(OptVerreFilm00.Checked, 1, 2)
        Pos_Couche_extraite_fin = IIf(OptVerreFilm02.Checked, 1, 2)
        Call Creation_fich_entree_Spectral_Collage_Couche("Spectral_Collage_couche.in", arrGlassID_CoupleVerreFilmCoucheConnue(0), arrGlassID_CoupleVerreFilmCoucheConnue(1), arrGlassID_CoupleVerreFilmCoucheConnue(2))
        Call Creation_fich_entree_Collage_Couche("Collage_couche.in")
        Call Lancement_Collage_Couche()

        flagEnableButton = Dir$(PATHTEMP & "\Temp\Spectral_Collage_couche_Energy_Final.out", vbDirectory) <> ""
        btnViewSpectral4.Enabled = flagEnableButton
        btnViewSpectralGrid.Enabled = flagEnableButton
    End Sub

End Class
