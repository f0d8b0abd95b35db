''' <summary>
''' On load, applies translations, gives six grids fixed row counts, whitens one column in two of
''' them, then calls a calculation on frmXPP50.
''' </summary>
Public Class frmStoreDetail_XPP50

    Private Sub frmStoreDetail_XPP50_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Call LoadTanslation(Me, Declarations.culture)

        DonnerLignes()

        grd_4.Columns(1).DefaultCellStyle.BackColor = Color.White
        grd_6.Columns(1).DefaultCellStyle.BackColor = Color.White

        frmXPP50.Calculate_CharacteristicOfTheBlind()

    End Sub

    ''' <summary>
    ''' Odd-numbered grids get two rows and even-numbered grids three; assigning RowCount sets the
    ''' count, so a repeat call leaves the same sizes.
    ''' </summary>
    Public Sub DonnerLignes()
        grd_1.RowCount = 2
        grd_3.RowCount = 2
        grd_5.RowCount = 2

        grd_2.RowCount = 3
        grd_4.RowCount = 3
        grd_6.RowCount = 3
    End Sub
End Class
