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

End Class
