Option Strict Off
Option Explicit On

''' <summary>
''' What the catalogue chooser lists: every glass (Normal), or only glasses with a spectral id
''' (GoodIntensity, asked by the glued-film workshop whose calculation needs the spectra).
''' </summary>
Public Enum TypeOfSeachEnum
    Normal = 0
    GoodIntensity = 1
End Enum

''' <summary>
''' Chooses a glass in the shipped catalogues StringPath\*.vdd (one file per maker, layout in
''' GAPS 7.4). The makers are check boxes (chkRechercheVerre), the ranges a list, the glasses a
''' grid in the T_grdBase layout of Recherche_Dans_Base_Vitrages.vb. OK sends the glass to
''' CallForm, pane or grid IndexFabriquant (MdlRetourVerre), then closes the window.
''' </summary>
Public Class uctlFormVerreTemplate

    Private m_CallForm As Form
    Public StringPath As String = ""
    Public Flag_Spectral As Boolean
    Public IndexFabriquant As Short
    Public TypeOfSeach As TypeOfSeachEnum
    Public chkRechercheVerre() As CheckBox
    Private inverse As Byte
    Private chargement As Boolean

    Public Property CallForm() As Form
        Get
            Return m_CallForm
        End Get
        Set(ByVal value As Form)
            m_CallForm = value
        End Set
    End Property

    Private Sub uctlFormVerreTemplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Captions in the chosen language, as the forms do on Load, before the caller's own texts.
        ' LoadTanslation writes to frmChooseVerre, so the control of any other form is left alone.
        If Not DesignMode And TypeOf ParentForm Is frmChooseVerre Then LoadTanslation(Me, culture)
        ' Some callers set Tag or the options just after Show, so the lists are filled once
        ' their code has run.
        If Not DesignMode Then Me.BeginInvoke(New MethodInvoker(AddressOf Charger))
    End Sub

    ''' <summary>
    ''' One check box per catalogue file. The maker named by the window's Tag is ticked alone;
    ''' with any other Tag (a pane number) all makers are ticked.
    ''' </summary>
    Private Sub Charger()
        Dim noms As New List(Of String)
        Dim f As String
        Dim i As Integer
        Dim fab As String = ""
        If ParentForm IsNot Nothing Then fab = CStr(ParentForm.Tag & "")
        f = Dir(StringPath & "*.vdd")
        Do While f <> ""
            noms.Add(IO.Path.GetFileNameWithoutExtension(f))
            f = Dir()
        Loop
        noms.Sort()
        chargement = True
        pnlFabricants.Controls.Clear()
        ReDim chkRechercheVerre(noms.Count - 1)
        For i = 0 To noms.Count - 1
            chkRechercheVerre(i) = New CheckBox
            chkRechercheVerre(i).Name = "chkRechercheVerre" & Format(i + 1, "00")
            chkRechercheVerre(i).Text = noms(i)
            chkRechercheVerre(i).AutoSize = True
            chkRechercheVerre(i).Checked = (Not noms.Contains(fab)) Or noms(i) = fab
            AddHandler chkRechercheVerre(i).CheckedChanged, AddressOf chkFabricant_CheckedChanged
            pnlFabricants.Controls.Add(chkRechercheVerre(i))
        Next i
        chargement = False
        Titles()
        RemplirGammes()
    End Sub

    ''' <summary>
    ''' The kept lines of the ticked makers: at least 21 fields, type (field 19) 1 or 2 in
    ''' spectral mode, else 0 or 1, and for GoodIntensity a spectral id (field 20).
    ''' </summary>
    Private Function Lignes() As List(Of Object())
        Dim res As New List(Of Object())
        Dim fic As String
        Dim T() As String
        Dim i, n As Integer
        If chkRechercheVerre Is Nothing Then Return res
        For i = 0 To UBound(chkRechercheVerre)
            If chkRechercheVerre(i).Checked Then
                fic = StringPath & chkRechercheVerre(i).Text & ".vdd"
                n = 0
                For Each s As String In IO.File.ReadAllLines(fic, System.Text.Encoding.Default)
                    n = n + 1
                    T = Split(s, vbTab)
                    If T.Length >= 21 Then
                        Dim typ As String = Trim(T(19))
                        If (Flag_Spectral And (typ = "1" Or typ = "2")) Or (Not Flag_Spectral And (typ = "0" Or typ = "1")) Then
                            If TypeOfSeach <> TypeOfSeachEnum.GoodIntensity Or Val(T(20)) > 0 Then
                                res.Add(New Object() {T, fic, n})
                            End If
                        End If
                    End If
                Next
            End If
        Next i
        Return res
    End Function

    Private Sub RemplirGammes()
        ListRechercheVerre.Items.Clear()
        For Each L As Object() In Lignes()
            If Not ListRechercheVerre.Items.Contains(L(0)(1)) Then ListRechercheVerre.Items.Add(L(0)(1))
        Next
        RemplirGrille()
    End Sub

    ''' <summary>
    ''' The glasses of all ranges, or of the range picked in ListRechercheVerre.
    ''' </summary>
    Private Sub RemplirGrille()
        Dim num As Integer = 0
        T_grdBase.Rows.Clear()
        For Each L As Object() In Lignes()
            If chkRechercheVerre00.Checked Or (L(0)(1) & "") = (ListRechercheVerre.SelectedItem & "") Then
                num = num + 1
                T_grdBase.Rows.Add(LigneVerre(L(0), num, L(1), L(2)))
            End If
        Next
        T_grdBase.ClearSelection()
        inverse = 0
        cmdInverserlesfaces.Enabled = False
        cmdViewSpectra.Enabled = False
        btnViewSpectralGrid.Enabled = False
        btnAddToUserBase.Enabled = False
    End Sub

    Public Sub Titles()
        Dim i As Integer
        Dim t() As String = {"N°", TradText230, TradText232, "e (mm)", "Tl", "Rl1", "Al1", "Rl2", "Al2", "Te", "Re1", "Ae1", "Emn1", "Re2", "Ae2", "Emn2", "ID", "", "", "", "Composition"}
        For i = 0 To 20
            T_grdBase.Columns(i).HeaderText = t(i)
            T_grdBase.Columns(i).Visible = (i < 16 Or i = 20)
        Next i
        T_grdBase.Columns(16).Visible = Flag_Spectral
    End Sub

    Private Sub chkFabricant_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not chargement Then RemplirGammes()
    End Sub

    Private Sub chkRechercheVerre00_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRechercheVerre00.CheckedChanged
        RemplirGrille()
    End Sub

    Private Sub ListRechercheVerre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRechercheVerre.SelectedIndexChanged
        ' Picking a range shows that range only; its handler refills the grid.
        If chkRechercheVerre00.Checked Then chkRechercheVerre00.Checked = False Else RemplirGrille()
    End Sub

    Private Sub T_grdBase_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles T_grdBase.CellClick
        If T_grdBase.CurrentRow Is Nothing Then Exit Sub
        inverse = 0
        cmdInverserlesfaces.Enabled = True
        btnAddToUserBase.Enabled = True
        cmdViewSpectra.Enabled = Flag_Spectral And Val(T_grdBase.CurrentRow.Cells(16).Value & "") > 0
        btnViewSpectralGrid.Enabled = cmdViewSpectra.Enabled
    End Sub

    Private Sub T_grdBase_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles T_grdBase.CellDoubleClick
        If e.RowIndex >= 0 Then cmdOkRecherche_Click(cmdOkRecherche, New System.EventArgs())
    End Sub

    Private Sub cmdInverserlesfaces_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInverserlesfaces.Click
        If T_grdBase.CurrentRow Is Nothing Then Exit Sub
        InverserFaces(T_grdBase.CurrentRow)
        inverse = 1 - inverse
    End Sub

    Private Sub cmdOkRecherche_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOkRecherche.Click
        If T_grdBase.CurrentRow Is Nothing OrElse T_grdBase.SelectedRows.Count = 0 Then Exit Sub
        RetourVerreBase(CallForm, IndexFabriquant, T_grdBase.CurrentRow, inverse)
        ParentForm.Close()
    End Sub

    Private Sub cmdRechercheVerreAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRechercheVerreAnnuler.Click
        ParentForm.Close()
    End Sub

    Private Sub cmdViewSpectra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdViewSpectra.Click
        ' Same steps as the main window's spectral buttons (FrmPrincipale.CalculSpectralEtSortiesChamps.vb).
        TradText406 = "Ref1"
        TradText407 = "Ref2"
        strNameTableSQL = "spectral_energy"
        flagSpectraGlobal = False
        glassID = Val(T_grdBase.CurrentRow.Cells(16).Value & "")
        FrmSpectra.ID = glassID
        FrmSpectra.Text = FrmPrincipale.chkTypesDeCalculs13.Text
        titleSpectra = T_grdBase.CurrentRow.Cells(1).Value & " - " & T_grdBase.CurrentRow.Cells(2).Value & " " & T_grdBase.CurrentRow.Cells(3).Value & " (mm)"
        FrmSpectra.gbxMenu.Visible = False
        FrmSpectra.Flag_Inverse = inverse
        FrmSpectra.Show()
    End Sub

    Private Sub btnViewSpectralGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSpectralGrid.Click
        DrawSpectral.LoadDataSpectralFromDatabase(T_grdBase.CurrentRow.Cells(16).Value & "", inverse <> 0)
    End Sub

    ''' <summary>
    ''' Appends the catalogue line of the glass to the user base file of its maker.
    ''' </summary>
    Private Sub btnAddToUserBase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddToUserBase.Click
        Dim r As DataGridViewRow = T_grdBase.CurrentRow
        If r Is Nothing Then Exit Sub
        Dim ligne As String = IO.File.ReadAllLines(r.Cells(17).Value, System.Text.Encoding.Default)(CInt(r.Cells(19).Value) - 1)
        Dim dossier As String = PATHTEMP & "\Base Utilisateur\Vitrages\"
        IO.Directory.CreateDirectory(dossier)
        IO.File.AppendAllText(dossier & r.Cells(1).Value & ".vdd", ligne & vbCrLf, System.Text.Encoding.Default)
        MsgBox(TradText310, MsgBoxStyle.Information, TradText034)
    End Sub

End Class
