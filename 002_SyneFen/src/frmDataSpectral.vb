' A form with a four-column grid: on load it sets its title and column headers from TradText
' values, and a routine removes each row whose first cell holds a negative value.
Imports DevComponents.DotNetBar
Imports System.Windows.Forms

Public Class frmDataSpectral

    Private Sub frmDataSpectral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = TradText427
        dgvDataSpectral.Columns(0).HeaderText = TradText429
        dgvDataSpectral.Columns(1).HeaderText = TradText423
        dgvDataSpectral.Columns(2).HeaderText = TradText424
        dgvDataSpectral.Columns(3).HeaderText = TradText425
    End Sub

    Private Sub deleteRows()
        Dim iref As Integer
        Dim i As Integer
        iref = 0
        ' Walks from the last row down to row 0, so removing a row never shifts the index of a row
        ' still to be checked.
        For i = dgvDataSpectral.RowCount - 1 To iref Step -1
            If dgvDataSpectral.Rows(i).Cells(0).Value < 0 Then
                dgvDataSpectral.Rows.RemoveAt(i)
            End If
        Next
    End Sub

End Class
