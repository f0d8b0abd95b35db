Option Strict Off
Option Explicit On

Partial Friend Class frmCoupleVerreFilmColle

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
    ''' OK: the computed glass goes to the entry form through cmdVerreFilm05_Click (which closes
    ''' this form when there is a result), then this form closes.
    ''' </summary>
    Private Sub cmdVerreFilm02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm02.Click
        cmdVerreFilm05_Click(cmdVerreFilm05, New System.EventArgs())
        If Not Me.IsDisposed Then Me.Close()
        Fenetre_Ver_Film = False
    End Sub

    ''' <summary>
    ''' Lancer calcul, as cmdVerreFilm04_Click of frmModifEpaisseurVerreFeuil: with the glasses of grids 03,
    ''' 02 and 01 given, writes the spectral input (glass IDs: film glass, its clear glass, support, base) and the input
    ''' Couple_Verre_Film.in, runs Couple_Ver_Film.exe and loads Couple_Verre_Film.out into the result grids.
    ''' </summary>
    Private Sub cmdVerreFilm04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm04.Click
        frmSaisieDuVitrage.Close()
        frmSaisieDuVitrageSpectral.Close()
        If T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value Is Nothing Or T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value Is Nothing Or _
            T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value Is Nothing Then
            MsgBox(TradText430, MsgBoxStyle.OkOnly, textVersion)
            Exit Sub
        End If
        ' Faces chosen (1 or 2): film to extract (00/01), film on the new support (04 or 07 face 1, 05 or 06 face 2)
        ' and, with a coating, the coating on the new support (02/03).
        Pos_film_ini = IIf(OptVerreFilm00.Checked, 1, 2)
        Pos_film_fin = IIf(OptVerreFilm04.Checked Or OptVerreFilm07.Checked, 1, 2)
        Pos_Couche_verre_supp = IIf(Existance_Couche, IIf(OptVerreFilm02.Checked, 1, 2), 0)
        Call Creation_fich_entree_Spectral_Couple_Verre_Film("Spectral_Couple_Verre_Film.in", arrGlassID_CoupleVerreFilmColle(0), arrGlassID_CoupleVerreFilmColle(1), arrGlassID_CoupleVerreFilmColle(2), arrGlassID_CoupleVerreFilmColle(3))
        Call Creation_fich_entree_Couple_Verre_Film("Couple_Verre_Film.in")
        Call Lancement_Couple_Verre_Film()

        flagEnableButton = Dir$(PATHTEMP & "\Temp\Spectral_Couple_Verre_Film_Energy_Final.out", vbDirectory) <> ""
        btnViewSpectral5.Enabled = flagEnableButton
        btnViewSpectralGrid.Enabled = flagEnableButton
    End Sub

End Class
