' Switches the spectral view of this form between a database-driven mode and a second drawing
' mode, repaints it, loads spectral grid data from a temporary output file, clears an open-window
' flag on close, and resets a maker combo box.
Imports Tao.FreeGlut
Imports Tao.FreeGlut.Glut
Imports Tao.Platform.Windows
Imports Tao.OpenGl
Imports Tao.OpenGl.Gl
Imports Tao.OpenGl.ExtensionLoader
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmCoupleVerreFilmColle
    Inherits System.Windows.Forms.Form

	Private Sub btnViewSpectral4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnViewSpectral4.Click
        flagDrawWithSql = True
        ' The flags are set even when no glass is stored in the fourth slot (index 3); only the
        ' glass switch and repaint need a positive ID.
        flagInverse_Module = CByte(arrModule3_Inverse(3))
        If arrGlassID_CoupleVerreFilmColle(3) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmColle(3)
            Me.Refresh()
        End If
    End Sub

	Private Sub btnViewSpectral5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnViewSpectral5.Click
        ' No glass check here, so the repaint happens on every click.
        flagDrawWithSql = False
        Me.Refresh()
    End Sub

    Private Sub btnViewSpectralGrid_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnViewSpectralGrid.Click

        LoadDataSpectral(PATHTEMP & "\Temp\Spectral_Couple_Verre_Film_Energy_Final.out")
        ' The path is recorded only after loading returns, so an exception while loading keeps the
        ' previous path.
        pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Couple_Verre_Film_Energy_Final.out"

    End Sub
    Private Sub Module3_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Fenetre_Ver_Film = False
    End Sub

    Private Sub ResetComboBox()


        With cboFabricant02
            ' Clearing the selection first lets the placeholder text stand without matching an
            ' item.
            .SelectedIndex = -1
            .Text = TradText507
            .Enabled = False
        End With

    End Sub
    Public Delegate Sub ComboDelegate()
End Class
