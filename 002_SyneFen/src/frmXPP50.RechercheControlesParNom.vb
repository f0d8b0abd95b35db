Option Strict Off
Option Explicit On

Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control of that name anywhere on the form (inside panels and tabs too), or Nothing.
    ''' </summary>
    Public Shared Function GetControlByName(ByVal frm As Form, ByVal name As String) As Control
        Dim found() As Control = frm.Controls.Find(name, True)
        If found.Length = 0 Then Return Nothing
        Return found(0)
    End Function

    Public Function GetControlByName(ByVal name As String) As Control
        Return GetControlByName(Me, name)
    End Function

    Public Shared Function GetComboBoxByName(ByVal frm As Form, ByVal name As String) As ComboBox
        Return CType(GetControlByName(frm, name), ComboBox)
    End Function

    Public Shared Function GetLabelByName(ByVal frm As Form, ByVal name As String) As Label
        Return CType(GetControlByName(frm, name), Label)
    End Function

    ''' <summary>
    ''' Total thickness of the glazing, as Affiche_EpT gives it on the main window: the glasses
    ''' (labels 03 downward) and the gaps between them (combos 02 downward).
    ''' </summary>
    Public Sub Epaisseur_Total()
        Dim EpTot As Double = 0
        Dim nbVerre As Integer = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1
        For i As Integer = 0 To nbVerre - 1
            EpTot = EpTot + Val(getNum(GetLabelByName(Me, "lblEpaisseurDeVerre" & (3 - i).ToString("00")).Text))
        Next
        For i As Integer = 0 To nbVerre - 2
            EpTot = EpTot + Val(getNum(GetComboBoxByName(Me, "cboEpaisseurDeLame" & (2 - i).ToString("00")).Text))
        Next
        lblEpaisseurTotal.Text = CStr(EpTot)
    End Sub

End Class
