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
    ''' Composition of the new assembly, written like Get_Value_CboVerre of frmGlassAssembly: the
    ''' thicknesses of its layers joined by "." (e.g. "4.4"). Layers with no thickness are left out.
    ''' </summary>
    Private Function calcuCompsition() As String
        Dim parts As New List(Of String)
        For i As Integer = 0 To 2
            If Val(getNum(arrModule5_Epsilon(i) & "")) > 0 Then parts.Add(getNum(arrModule5_Epsilon(i) & ""))
        Next
        Return String.Join(".", parts.ToArray())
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
        Call Creation_fich_entree_Spectral_Feuil_Chgt_Verre("Spectral_Nouv_Feuil_chgt_verre.in", arrGlassID_CoupleVerreFilmRemplacerVerre(0), arrGlassID_CoupleVerreFilmRemplacerVerre(1), arrGlassID_CoupleVerreFilmRemplacerVerre(2), arrGlassID_CoupleVerreFilmRemplacerVerre(3))
        Call Creation_fich_entree_Feuil_Chgt_Verre("Nouv_Feuil_chgt_verre.in")
        Call Lancement_Feuil_Chgt_Verre()

        flagEnableButton = Dir$(PATHTEMP & "\Temp\Spectral_Nouv_Feuil_chgt_verre_Energy_Final.out", vbDirectory) <> ""
        btnViewSpectral5.Enabled = flagEnableButton
        btnViewSpectralGrid.Enabled = flagEnableButton
    End Sub

End Class
