Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills the department list that nothing else fills (from the wind-zone data file: number and
    ''' name of the first record of each department, then the "outside France" entry that the
    ''' translation rewrites), gives the glass and blind grids their rows, translates the window as the
    ''' language toolbar does (which also fills the glass maker lists, through ComboTranslation), and
    ''' starts a new project from the default file.
    ''' </summary>
    Private Sub FrmPrincipale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim vent As String = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\Data\VENT.txt", System.Text.Encoding.Default)
        For iDep As Integer = 0 To 94
            cboLocalisation.Items.Add(Mid(vent, iDep * 4 * 475 + 1, 2) & " " & RTrim(Mid(vent, iDep * 4 * 475 + 3, 30)))
        Next
        cboLocalisation.Items.Add(TradText185)
        ' The glass grids get their rows for the designer's pane count before anything draws them.
        Call Nb_Verre()
        ' The blind grids get their one row the same way (the designer leaves them only the new-row
        ' placeholder, which drops what is written to it).
        For Each grd As DataGridView In New DataGridView() {T_grdCarEnerg_Store, T_grdCarLum_Store, T_grdCarEnergVenitVert, T_grdCarLumiVenitVert}
            grd.AllowUserToAddRows = False
            grd.RowCount = 1
        Next

        Select Case Langage
            Case "Anglais" : Call Tbar05_LangueAnglais_Click(Me, New System.EventArgs())
            Case "Allemand" : Call Tbar05_LangueAllemand_Click(Me, New System.EventArgs())
            Case "Espagnol" : Call Tbar05_LangueEspagnol_Click(Me, New System.EventArgs())
            Case Else : Call Tbar05_LangueFrancais_Click(Me, New System.EventArgs())
        End Select

        Declarations.isVDLoaded = False
        Call Nouveau()
        Declarations.isVDLoaded = True
        Call Load_Menu_File_Opened()
        ' The sketch follows the inputs from now on (the calculation type handlers hold it off while they work).
        nFlagDarw_CompositionVitrage = True
    End Sub

End Class
