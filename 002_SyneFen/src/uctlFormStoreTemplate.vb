Option Strict Off
Option Explicit On

''' <summary>
''' Chooses a blind in the shipped catalogue StringPath\TypeOfStore\&lt;Tag&gt;.vdd (Tag is the
''' maker picked in cboStore03; layout in GAPS 7.4). The grids use the 27-column layout of
''' MdlStore.RemplirTablefrmStore, so OK hands the row to the ReturnData of frmRechercheStore
''' (main window) or frmRechercheStore_XPP50 (frmXPP50), which write it to the caller.
''' </summary>
Public Class uctlFormStoreTemplate

    Private m_CallForm As Form
    Public StringPath As String = ""
    Public Flag_Spectral As Boolean
    Public TypeOfSeach As TypeOfSeachEnum
    Public TypeOfStore As String = "Toile"

    Public Property CallForm() As Form
        Get
            Return m_CallForm
        End Get
        Set(ByVal value As Form)
            m_CallForm = value
        End Set
    End Property

    Private Sub uctlFormStoreTemplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The callers set Tag and Flag_Spectral just after Show, so the lists are filled once
        ' their code has run. Each showing is a new chooser (the callers close it first), so its
        ' captions are translated here, within Show: the title the callers set after it stays.
        If Not DesignMode Then LoadTanslation(Me, culture) : Me.BeginInvoke(New MethodInvoker(AddressOf Charger))
    End Sub

    Private Function Fichier() As String
        Fichier = StringPath & TypeOfStore & "\" & ParentForm.Tag & ".vdd"
    End Function

    Private Sub Charger()
        Titles_Store()
        listRechercheStore.Items.Clear()
        For Each L As Object() In Lignes()
            If Not listRechercheStore.Items.Contains(L(0)(1)) Then listRechercheStore.Items.Add(L(0)(1))
        Next
        RemplirGrille()
    End Sub

    ''' <summary>
    ''' The lines of the maker's file whose type (field 18) is 1 or 2 in spectral mode, else 0
    ''' or 1, with their line numbers.
    ''' </summary>
    Private Function Lignes() As List(Of Object())
        Dim res As New List(Of Object())
        Dim T() As String
        Dim n As Integer = 0
        If ParentForm Is Nothing OrElse Not IO.File.Exists(Fichier()) Then Return res
        For Each s As String In IO.File.ReadAllLines(Fichier(), System.Text.Encoding.Default)
            n = n + 1
            T = Split(s, vbTab)
            ReDim Preserve T(19)
            Dim typ As String = Trim(T(18))
            If (Flag_Spectral And (typ = "1" Or typ = "2")) Or (Not Flag_Spectral And (typ = "0" Or typ = "1")) Then
                res.Add(New Object() {T, n})
            End If
        Next
        Return res
    End Function

    ''' <summary>
    ''' Same row as MdlStore.RemplirTablefrmStore builds.
    ''' </summary>
    Private Sub RemplirGrille()
        Dim num As Integer = 0
        Dim T As Object
        T_grdBaseStore.Rows.Clear()
        T_grdSelectionStore.Rows.Clear()
        For Each L As Object() In Lignes()
            T = L(0)
            If chkRechercheStore00.Checked Or (T(1) & "") = (listRechercheStore.SelectedItem & "") Then
                num = num + 1
                Dim r(26) As String
                r(0) = num
                r(1) = T(0)
                r(2) = T(1)
                r(3) = T(2)
                r(4) = T(3)
                r(5) = T(9)
                r(6) = T(10)
                r(7) = 100 - Val(T(9)) - Val(T(10))
                r(8) = T(11)
                r(9) = 100 - Val(T(9)) - Val(T(11))
                r(10) = T(4)
                r(11) = T(5)
                r(12) = 100 - Val(T(4)) - Val(T(5))
                r(13) = T(6)
                r(14) = T(7)
                r(15) = 100 - Val(T(4)) - Val(T(7))
                r(16) = T(8)
                r(17) = T(14)
                r(18) = T(15)
                r(19) = T(17)
                r(20) = T(18)
                r(21) = T(19)
                r(22) = Fichier()
                r(23) = T(12)
                r(24) = T(13)
                r(25) = T(16)
                r(26) = L(1)
                T_grdBaseStore.Rows.Add(r)
            End If
        Next
        T_grdBaseStore.ClearSelection()
        cmdViewSpectraStore.Enabled = False
        btnViewSpectralGrid.Enabled = False
        btnAddToUserBase.Enabled = False
    End Sub

    Public Sub Titles_Store()
        Dim i As Integer
        Dim t() As String = {"N°", TradText230, TradText231, TradText232, TradText233, "Tl", "Rl1", "Al1", "Rl2", "Al2", "Te", "Re1", "Ae1", "Emn1", "Re2", "Ae2", "Emn2", TradText223, TradText234}
        For i = 0 To 26
            If i <= 18 Then
                T_grdBaseStore.Columns(i).HeaderText = t(i)
                T_grdSelectionStore.Columns(i).HeaderText = t(i)
            End If
            ' Column 18 (certification) is for fabric blinds only, as in frmRechercheStore.
            T_grdBaseStore.Columns(i).Visible = i < 18 Or (i = 18 And TypeOfStore = "Toile")
            T_grdSelectionStore.Columns(i).Visible = T_grdBaseStore.Columns(i).Visible
        Next i
    End Sub

    Private Sub chkRechercheStore00_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRechercheStore00.CheckedChanged
        RemplirGrille()
    End Sub

    Private Sub listRechercheStore_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listRechercheStore.SelectedIndexChanged
        If chkRechercheStore00.Checked Then chkRechercheStore00.Checked = False Else RemplirGrille()
    End Sub

    ''' <summary>
    ''' Copies the clicked row to the selection grid, as frmRechercheStore does.
    ''' </summary>
    Private Sub T_grdBaseStore_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles T_grdBaseStore.CellClick
        Dim i As Integer
        If T_grdBaseStore.CurrentRow Is Nothing Then Exit Sub
        T_grdSelectionStore.RowCount = 1
        For i = 0 To 26
            T_grdSelectionStore.Rows(0).Cells(i).Value = T_grdBaseStore.CurrentRow.Cells(i).Value
        Next i
        inverse_the_face_store = 0
        storeID = Val(T_grdSelectionStore.Rows(0).Cells(21).Value & "")
        cmdViewSpectraStore.Enabled = Flag_Spectral And Val(T_grdSelectionStore.Rows(0).Cells(20).Value & "") > 0 And storeID > 0
        btnViewSpectralGrid.Enabled = cmdViewSpectraStore.Enabled
        btnAddToUserBase.Enabled = True
    End Sub

    Private Sub T_grdBaseStore_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles T_grdBaseStore.CellDoubleClick
        If e.RowIndex >= 0 Then cmdOkRecherche_Click(cmdOkRecherche, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Swaps the face values of the selected blind, as frmRechercheStore.ChargementEtRecherche.vb does.
    ''' </summary>
    Private Sub cmdInverserlesfaces_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInverserlesfaces.Click
        Dim paires(,) As Integer = {{6, 8}, {7, 9}, {11, 14}, {12, 15}, {13, 16}}
        Dim i As Integer
        Dim s As Object
        If T_grdSelectionStore.RowCount = 0 Then Exit Sub
        For i = 0 To 4
            s = T_grdSelectionStore.Rows(0).Cells(paires(i, 0)).Value
            T_grdSelectionStore.Rows(0).Cells(paires(i, 0)).Value = T_grdSelectionStore.Rows(0).Cells(paires(i, 1)).Value
            T_grdSelectionStore.Rows(0).Cells(paires(i, 1)).Value = s
        Next i
        inverse_the_face_store = 1 - inverse_the_face_store
    End Sub

    Private Sub cmdOkRecherche_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOkRecherche.Click
        Dim i As Integer
        Dim grille As DataGridView
        If T_grdSelectionStore.RowCount = 0 Then
            MsgBox(TradText224, MsgBoxStyle.Information, TradText034)
            Exit Sub
        End If
        If TypeOf CallForm Is frmXPP50 Then grille = frmRechercheStore_XPP50.T_grdSelectionStore Else grille = frmRechercheStore.T_grdSelectionStore
        grille.RowCount = 1
        For i = 0 To 26
            grille.Rows(0).Cells(i).Value = T_grdSelectionStore.Rows(0).Cells(i).Value
        Next i
        If TypeOf CallForm Is frmXPP50 Then
            frmRechercheStore_XPP50.ReturnData()
        Else
            ' If ReturnData fails, the chooser stays open and no colour or spectral state is changed.
            Try
                frmRechercheStore.ReturnData()
            Catch ex As Exception
                Return
            End Try
            ' The rest of frmRechercheStore's double-click (frmRechercheStore.ChargementEtRecherche.vb:386).
            If TypeOfStore = "Toile" Then str_StoreColor = T_grdSelectionStore.Rows(0).Cells(4).Value & ""
            If Flag_Spectral And Val(T_grdSelectionStore.Rows(0).Cells(20).Value & "") > 0 Then
                id_spectral_store = Val(T_grdSelectionStore.Rows(0).Cells(21).Value & "")
                spectral_store_index = 1
                FrmPrincipale.cmdViewSpectraStore.Enabled = True
            Else
                id_spectral_store = 0
                spectral_store_index = 0
                FrmPrincipale.cmdViewSpectraStore.Enabled = False
            End If
        End If
        ParentForm.Close()
    End Sub

    Private Sub cmdRechercheStoreAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRechercheStoreAnnuler.Click
        ParentForm.Close()
    End Sub

    Private Sub cmdViewSpectraStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdViewSpectraStore.Click
        ' Same steps as frmRechercheStore.ListeFournisseurs.vb.
        TradText406 = "Ref1"
        TradText407 = "Ref2"
        strNameTableSQL = "spectral_store"
        titleSpectra = T_grdSelectionStore.Rows(0).Cells(1).Value & " - " & T_grdSelectionStore.Rows(0).Cells(2).Value & " " & T_grdSelectionStore.Rows(0).Cells(3).Value & " (mm)"
        FrmSpectra.ID = storeID
        FrmSpectra.Text = FrmPrincipale.chkTypesDeCalculs13.Text
        flagSpectraGlobal = False
        FrmSpectra.gbxMenu.Visible = False
        FrmSpectra.Flag_Inverse = inverse_the_face_store
        FrmSpectra.Show()
    End Sub

    Private Sub btnViewSpectralGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSpectralGrid.Click
        DrawSpectral.LoadDataSpectralStoreFromDatabase(storeID, (inverse_the_face_store <> 0))
    End Sub

    ''' <summary>
    ''' Appends the catalogue line of the blind to the user base file of its maker.
    ''' </summary>
    Private Sub btnAddToUserBase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddToUserBase.Click
        If T_grdSelectionStore.RowCount = 0 Then Exit Sub
        Dim r As DataGridViewRow = T_grdSelectionStore.Rows(0)
        Dim ligne As String = IO.File.ReadAllLines(r.Cells(22).Value, System.Text.Encoding.Default)(CInt(r.Cells(26).Value) - 1)
        Dim dossier As String = PATHTEMP & "\Base Utilisateur\Stores\" & TypeOfStore & "\"
        IO.Directory.CreateDirectory(dossier)
        IO.File.AppendAllText(dossier & r.Cells(1).Value & ".vdd", ligne & vbCrLf, System.Text.Encoding.Default)
        btnAddToUserBase.Enabled = False
    End Sub

End Class
