Option Strict Off
Option Explicit On

Partial Friend Class frmCoupleVerreFilmRemplacerVerre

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
    ''' Composition of the new laminate: the layers of the laminate of grid 03 (comp_Module5, as the
    ''' catalogue writes them, glass thicknesses only, e.g. "4.4") with the replaced glass, the outer
    ''' layer opposite the glass kept (OptVerreFilm00: face 1 kept, the last layer goes), swapped for
    ''' the new glass (arrModule5_Epsilon(2)): "4.6".
    ''' </summary>
    Private Function calcuCompsition() As String
        Dim parts() As String = Split(comp_Module5 & "", ".")
        parts(IIf(OptVerreFilm00.Checked, UBound(parts), 0)) = getNum(arrModule5_Epsilon(2) & "")
        Return Join(parts, ".")
    End Function

    ''' <summary>
    ''' Lancer calcul, as cmdVerreFilm04_Click of frmModifEpaisseurVerreFeuil: with the glasses of grids 03,
    ''' 02 and 01 given, writes the spectral input (glass IDs: laminate, glass replaced, support, base) and the input
    ''' Nouv_Feuil_chgt_verre.in, runs Nouv_Feuil_Chgt_Verre.exe and loads Nouv_Feuil_chgt_verre.out into the result grids.
    ''' </summary>
    Private Sub cmdVerreFilm04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm04.Click
        frmSaisieDuVitrage.Close()
        frmSaisieDuVitrageSpectral.Close()
        If T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value Is Nothing Or T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value Is Nothing Or _
            T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value Is Nothing Then
            MsgBox(TradText430, MsgBoxStyle.OkOnly, textVersion)
            Exit Sub
        End If
        ' Faces chosen (1 or 2): glass to keep (00/01), kept glass on the new support (04, 06, 08 or 09 face 1,
        ' 05, 07, 10 or 11 face 2) and, with a coating, the coating on the new support (02/03).
        Pos_Feuill_ini = IIf(OptVerreFilm00.Checked, 1, 2)
        Pos_Feuill_fin = IIf(OptVerreFilm04.Checked Or OptVerreFilm06.Checked Or OptVerreFilm08.Checked Or OptVerreFilm09.Checked, 1, 2)
        Pos_Couche_Feuill_verre_supp = IIf(Existance_Couche_Feuill, IIf(OptVerreFilm02.Checked, 1, 2), 0)
        Call Creation_fich_entree_Spectral_Feuil_Chgt_Verre("Spectral_Nouv_Feuil_chgt_verre.in", arrGlassID_CoupleVerreFilmRemplacerVerre(0), arrGlassID_CoupleVerreFilmRemplacerVerre(1), arrGlassID_CoupleVerreFilmRemplacerVerre(2), arrGlassID_CoupleVerreFilmRemplacerVerre(3))
        Call Creation_fich_entree_Feuil_Chgt_Verre("Nouv_Feuil_chgt_verre.in")
        Call Lancement_Feuil_Chgt_Verre()

        flagEnableButton = Dir$(PATHTEMP & "\Temp\Spectral_Nouv_Feuil_chgt_verre_Energy_Final.out", vbDirectory) <> ""
        btnViewSpectral5.Enabled = flagEnableButton
        btnViewSpectralGrid.Enabled = flagEnableButton
    End Sub

End Class
