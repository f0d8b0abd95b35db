' Saves the energy and light characteristics of up to four glass panes, plus the gas fill of the
' gap before each later pane, from the form's grids and controls into Verres.INI under the
' temporary Init folder. The pane count read from cboNbVerre decides how many VERREn sections are
' written, and each section takes row n-1 of T_grdCarEne_Vitrages and T_grdCarLum_Vitrages. Each
' value goes through ReadWriteINI.INIWrite one key at a time, with array-like keys such as
' Tabenerg2(3), so a reader must use the same section and key names.
Imports DevComponents.DotNetBar

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents DataGridViewTextBoxColumn110 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn111 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn124 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChChoixLocal04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDisposition04 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents lblDisposition37 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtInformations02 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCalageDesVitrage As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblInconnu As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMecanique62 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMecanique63 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMecanique64 As DevComponents.DotNetBar.LabelX

#Region "procedures situées dans les onglets SYNTHESE et PARAMETRES"
    ''' <summary>
    ''' Panes are cumulative: a count of 3 writes VERRE1, VERRE2 and VERRE3, because each block
    ''' tests Nbverres &gt;= n rather than equality. A count above 4 still writes only four
    ''' sections.
    ''' </summary>
    Public Sub Sauvegarde_Carac_Verres()    'Sauvegarde les caractéristiques énergétiques des verres
        Dim I As Short, J As Short, Nbverres As Double, Nomsect As String
        Dim Nomvar As String, Valvar As String, Rep As String, NomFich As String
        Dim Res As String, NomCht As String
        Dim CtrlLabel As Label, CtrlCombo As ComboBox, CtrlGrid As DataGridView
        Dim CtrlCell As DataGridViewCell

        ' getNum pulls the numeric part of the combo text and Val converts it. Text that Val
        ' cannot read gives 0, so no section is written. A fractional value such as 2.5 passes the
        ' >= 2 test but not >= 3, so two panes are saved.
        Nbverres = Val(Récup_Enregistrement_Params.getNum((cboNbVerre.Text)))
        NomFich = "Verres.INI"
        ' Rep is joined to the file name with "/" in every INIWrite call below, giving
        ' PATHTEMP\Init/Verres.INI.
        Rep = PATHTEMP & "\" & "Init"                        'Donne le bon répertoire
        If Nbverres >= 1 Then
            Nomsect = "VERRE1"
            ' Energy columns 1 to 7 are saved, and column 0 of the energy grid is not written. The
            ' key index equals the column index, so row 0, column 3 is stored as Tabenerg1(3).
            For I = 1 To 7
                Nomvar = "Tabenerg1(" & I & ")"
                CtrlCell = T_grdCarEne_Vitrages.Rows(0).Cells(I)
                Valvar = CtrlCell.Value
                Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
                ' After writing, the cell receives Valvar, so it now holds the string form of its
                ' previous value.
                CtrlCell.Value = Valvar
            Next I
            ' Light columns start at 0, unlike the energy loop, so Tablum1(0) to Tablum1(4) map
            ' directly to cells 0 to 4.
            For J = 0 To 4
                Nomvar = "Tablum1(" & J & ")"
                CtrlCell = T_grdCarLum_Vitrages.Rows(0).Cells(J)
                Valvar = CtrlCell.Value
                Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
                CtrlCell.Value = Valvar
            Next J
        End If

        If Nbverres >= 2 Then
            Nomsect = "VERRE2"
            'Composition de la lame d'air si elle existe
            Nomvar = "CboLameAir1"
            ' The gap before pane 2 comes from cboGaz02, while panes 3 and 4 use cboGaz01 and
            ' cboGaz00, so control suffixes count down as section numbers count up. SelectedIndex
            ' is saved rather than the text, so -1 is written when nothing is selected, and the
            ' combo's item order must match when the file is read back.
            Valvar = cboGaz02.SelectedIndex
            Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, CStr(Valvar), Rep & "/" & NomFich)
            Nomvar = "CompoLameAir1"
            CtrlLabel = Me.lblPourcentageDAire02
            ' The composition label text is saved as it is and then assigned back unchanged.
            Valvar = CtrlLabel.Text
            Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
            CtrlLabel.Text = Valvar
            For I = 1 To 7
                Nomvar = "Tabenerg2(" & I & ")"
                ' Section VERREn always reads grid row n-1 in both grids, so each grid must have
                ' at least as many rows as the pane count or Rows(n) throws.
                CtrlCell = T_grdCarEne_Vitrages.Rows(1).Cells(I)
                Valvar = CtrlCell.Value
                Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
                CtrlCell.Value = Valvar
            Next I

            For J = 0 To 4
                Nomvar = "Tablum2(" & J & ")"
                CtrlCell = T_grdCarLum_Vitrages.Rows(1).Cells(J)
                Valvar = CtrlCell.Value
                Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
                CtrlCell.Value = Valvar
            Next J
        End If

        If Nbverres >= 3 Then
            Nomsect = "VERRE3"
            'Composition de la lame d'air si elle existe
            Nomvar = "CboLameAir2"
            ' For pane 3, CboLameAir2 pairs with cboGaz01 and lblPourcentageDAire01.
            Valvar = cboGaz01.SelectedIndex
            Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, CStr(Valvar), Rep & "/" & NomFich)
            Nomvar = "CompoLameAir2"
            CtrlLabel = Me.lblPourcentageDAire01
            Valvar = CtrlLabel.Text
            Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
            CtrlLabel.Text = Valvar
            For I = 1 To 7
                Nomvar = "Tabenerg3(" & I & ")"
                CtrlCell = T_grdCarEne_Vitrages.Rows(2).Cells(I)
                Valvar = CtrlCell.Value
                Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
                CtrlCell.Value = Valvar
            Next I

            For J = 0 To 4
                Nomvar = "Tablum3(" & J & ")"
                CtrlCell = T_grdCarLum_Vitrages.Rows(2).Cells(J)
                Valvar = CtrlCell.Value
                Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
                CtrlCell.Value = Valvar
            Next J
        End If

        If Nbverres >= 4 Then
            Nomsect = "VERRE4"
            'Composition de la lame d'air si elle existe
            Nomvar = "CboLameAir3"
            ' For pane 4, the last gap comes from cboGaz00 and lblPourcentageDAire00.
            Valvar = cboGaz00.SelectedIndex
            Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, CStr(Valvar), Rep & "/" & NomFich)
            Nomvar = "CompoLameAir3"
            CtrlLabel = Me.lblPourcentageDAire00
            Valvar = CtrlLabel.Text
            Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
            CtrlLabel.Text = Valvar
            For I = 1 To 7
                Nomvar = "Tabenerg4(" & I & ")"
                CtrlCell = T_grdCarEne_Vitrages.Rows(3).Cells(I)
                Valvar = CtrlCell.Value
                Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
                CtrlCell.Value = Valvar
            Next I

            For J = 0 To 4
                Nomvar = "Tablum4(" & J & ")"
                CtrlCell = T_grdCarLum_Vitrages.Rows(3).Cells(J)
                Valvar = CtrlCell.Value
                Res = ReadWriteINI.INIWrite(Nomsect, Nomvar, Valvar, Rep & "/" & NomFich)
                CtrlCell.Value = Valvar
            Next J
        End If

    End Sub
#End Region

End Class
