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

End Class
