Option Strict Off
Option Explicit On

''' <summary>
''' Search of a glass in the user bases PATHTEMP\Base Utilisateur\Vitrages\*.vdd, laid out like
''' frmRechercheStore: base, maker, range and designation lists, the result grid T_grdBase
''' (filled by Recherche_Dans_Base_Vitrages) and the selection grid. The caller fills
''' ListRechercheBase after Show. The variants (frmRechercheVerre_XPP50,
''' frmRechercheVerre_GlassAssemblyUtil) override the fillers and the OK target.
''' </summary>
Public Class frmRechercheVerre

    Protected inverse As Byte

    Protected Function Fichier() As String
        Fichier = PATHTEMP & "\Base Utilisateur\Vitrages\" & ListRechercheBase.SelectedItem & ".vdd"
    End Function

    ''' <summary>
    ''' Fills T_grdBase from one base file; niveau 1 filters on the maker, 2 adds the range,
    ''' 3 the designation. (Remplir_Base_util is not used: it keeps each file locked while
    ''' RemplirTable opens it again, and that second open fails.)
    ''' </summary>
    Protected Overridable Sub Remplir(ByVal fic As String, ByVal niveau As Short)
        RemplirTable_FormRechercheverre(fic, niveau)
    End Sub

    ''' <summary>
    ''' Sends the selected glass to the window that opened the search.
    ''' </summary>
    Protected Overridable Sub Retour(ByVal r As DataGridViewRow)
        RetourVerreUtil(r, inverse)
    End Sub

    Private Sub frmRechercheVerre_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim t() As String = {"N°", TradText230, TradText232, "e (mm)", "Tl", "Rl1", "Al1", "Rl2", "Al2", "Te", "Re1", "Ae1", "Emn1", "Re2", "Ae2", "Emn2", "ID", "", "", "", "Composition"}
        For i = 0 To 20
            T_grdBase.Columns(i).HeaderText = t(i)
            T_grdSelection.Columns(i).HeaderText = t(i)
            T_grdBase.Columns(i).Visible = (i < 16 Or i = 20 Or (i = 16 And flagSpectra))
            T_grdSelection.Columns(i).Visible = T_grdBase.Columns(i).Visible
        Next i
        inverse = 0
    End Sub

    ''' <summary>
    ''' Distinct values of field champ in the base file, over the lines kept by the calculation
    ''' type (field 19: 1 or 2 in spectral mode, else 0 or 1) and matching the given maker (field
    ''' 18) and range (field 1) when they are not Nothing.
    ''' </summary>
    Private Sub Lister(ByVal liste As ListBox, ByVal champ As Integer, ByVal fab As Object, ByVal gamme As Object)
        Dim T() As String
        liste.Items.Clear()
        For Each s As String In IO.File.ReadAllLines(Fichier(), System.Text.Encoding.Default)
            T = Split(s, vbTab)
            If T.Length >= 21 Then
                If ((flagSpectra And (T(19) = "1" Or T(19) = "2")) Or (Not flagSpectra And (T(19) = "0" Or T(19) = "1"))) _
                   And (fab Is Nothing OrElse T(18) = fab.ToString) And (gamme Is Nothing OrElse T(1) = gamme.ToString) Then
                    If Not liste.Items.Contains(T(champ)) Then liste.Items.Add(T(champ))
                End If
            End If
        Next
    End Sub

    Private Sub Vider()
        T_grdBase.Rows.Clear()
        T_grdSelection.Rows.Clear()
        cmdViewSpectra.Enabled = False
        btnViewSpectralGrid.Enabled = False
    End Sub

    Private Sub ListRechercheBase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRechercheBase.Click
        If ListRechercheBase.SelectedIndex = -1 Then Exit Sub
        Lister(ListRechercheFournisseur, 18, Nothing, Nothing)
        ListRechercheVerre.Items.Clear()
        ListRechercheDesignation.Items.Clear()
        Vider()
    End Sub

    Private Sub ListRechercheFournisseur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRechercheFournisseur.Click
        If ListRechercheFournisseur.SelectedIndex = -1 Then Exit Sub
        Lister(ListRechercheVerre, 1, ListRechercheFournisseur.SelectedItem, Nothing)
        ListRechercheDesignation.Items.Clear()
        Vider()
        Remplir(Fichier(), 1)
    End Sub

    Private Sub ListRechercheVerre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRechercheVerre.Click
        If ListRechercheVerre.SelectedIndex = -1 Then Exit Sub
        Lister(ListRechercheDesignation, 0, ListRechercheFournisseur.SelectedItem, ListRechercheVerre.SelectedItem)
        Vider()
        Remplir(Fichier(), 2)
    End Sub

    Private Sub ListRechercheDesignation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRechercheDesignation.Click
        If ListRechercheDesignation.SelectedIndex = -1 Then Exit Sub
        Vider()
        Remplir(Fichier(), 3)
    End Sub

    ''' <summary>
    ''' Copies the clicked row to the selection grid, as frmRechercheStore does.
    ''' </summary>
    Private Sub T_grdBase_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles T_grdBase.CellClick
        Dim i As Integer
        If T_grdBase.CurrentRow Is Nothing Then Exit Sub
        T_grdSelection.RowCount = 1
        For i = 0 To 20
            T_grdSelection.Rows(0).Cells(i).Value = T_grdBase.CurrentRow.Cells(i).Value
        Next i
        inverse = 0
        cmdViewSpectra.Enabled = flagSpectra And Val(T_grdSelection.Rows(0).Cells(16).Value & "") > 0
        btnViewSpectralGrid.Enabled = cmdViewSpectra.Enabled
    End Sub

    Private Sub T_grdBase_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles T_grdBase.CellDoubleClick
        If e.RowIndex >= 0 Then cmdOkRecherche_Click(cmdOkRecherche, New System.EventArgs())
    End Sub

    Private Sub cmdInverserlesfaces_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInverserlesfaces.Click
        If T_grdSelection.RowCount = 0 Then Exit Sub
        InverserFaces(T_grdSelection.Rows(0))
        inverse = 1 - inverse
    End Sub

    Private Sub cmdOkRecherche_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOkRecherche.Click
        If T_grdSelection.RowCount = 0 Then Exit Sub
        Retour(T_grdSelection.Rows(0))
        Me.Close()
    End Sub

    Private Sub cmdRechercheVerreAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRechercheVerreAnnuler.Click
        Me.Close()
    End Sub

    Private Sub cmdViewSpectra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdViewSpectra.Click
        ' Same steps as the main window's spectral buttons (FrmPrincipale.CalculSpectralEtSortiesChamps.vb).
        TradText406 = "Ref1"
        TradText407 = "Ref2"
        strNameTableSQL = "spectral_energy"
        flagSpectraGlobal = False
        glassID = Val(T_grdSelection.Rows(0).Cells(16).Value & "")
        FrmSpectra.ID = glassID
        FrmSpectra.Text = FrmPrincipale.chkTypesDeCalculs13.Text
        titleSpectra = T_grdSelection.Rows(0).Cells(1).Value & " - " & T_grdSelection.Rows(0).Cells(2).Value & " " & T_grdSelection.Rows(0).Cells(3).Value & " (mm)"
        FrmSpectra.gbxMenu.Visible = False
        FrmSpectra.Flag_Inverse = inverse
        FrmSpectra.Show()
    End Sub

    Private Sub btnViewSpectralGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSpectralGrid.Click
        DrawSpectral.LoadDataSpectralFromDatabase(T_grdSelection.Rows(0).Cells(16).Value & "", inverse <> 0)
    End Sub

End Class
