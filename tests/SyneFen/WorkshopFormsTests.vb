' Glass workshop forms of the Outils tab: the laminate thickness change (frmModifEpaisseurVerreFeuil) runs
' Modif_Ep_Feuil_Sym.exe and shows the new laminate; the glass and film forms take the glasses picked in their lists.
Public Class WorkshopFormsTests

    <Fact>
    Public Sub LaminateThicknessChangeGivesTheNewLaminate()
        Profile.Fresh()
        Profile.MainWindow()
        Dim m As SyneFen.frmModifEpaisseurVerreFeuil = SyneFen.My.MyProject.Forms.frmModifEpaisseurVerreFeuil
        m.Show()
        m.cboFabricant02.SelectedIndex = 2
        Choisir("Float clair 4 mm")
        m.cboFabricant03.SelectedIndex = 2
        Choisir("Feuillete 44.2 clair")
        m.TXTVerreFilm00.Text = "Float clair 6 mm" : m.TXTVerreFilm01.Text = "6" : m.TXTVerreFilm02.Text = "Feuillete 66.2"
        Profile.Messages.Clear()

        Profile.Handler(m, "cmdVerreFilm04_Click", m.cmdVerreFilm04)

        Assert.Empty(Profile.Messages)
        Assert.Equal("Feuillete 66.2", CStr(m.T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value))
        ' Two glasses of 4 mm become 6 mm: 8.8 + 2 x 2.
        Assert.Equal(12.8, Val(m.T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value))
        Assert.True(m.cmdVerreFilm05.Enabled)
        m.Close()
    End Sub

    <Fact>
    Public Sub GlassAndFilmFormsTakeThePickedGlass()
        Profile.Fresh()
        Profile.MainWindow()
        For Each w As Form In New Form() {SyneFen.My.MyProject.Forms.frmCoupleVerreFilmColle, SyneFen.My.MyProject.Forms.frmCoupleVerreFilmCoucheConnue, SyneFen.My.MyProject.Forms.frmCoupleVerreFilmRemplacerVerre}
            w.Show()
            CType(w.Controls.Find("cboFabricant01", True)(0), ComboBox).SelectedIndex = 2
            Choisir("Float clair 6 mm")
            Dim ene As DataGridView = w.Controls.Find("T_grdCarEne_Vitrages01", True)(0)
            Dim lum As DataGridView = w.Controls.Find("T_grdCarLum_Vitrages01", True)(0)
            ' Designation, thickness, Te and Tl of the catalogue line.
            Assert.Equal({"Float clair 6 mm", "6", "79", "89"}, {CStr(ene.Rows(0).Cells(0).Value), CStr(ene.Rows(0).Cells(1).Value), CStr(ene.Rows(0).Cells(2).Value), CStr(lum.Rows(0).Cells(0).Value)})
            w.Close()
        Next
        Assert.Empty(Profile.Messages)
    End Sub

    ' Picks a glass in the catalogue chooser a maker list opened, as the user does.
    Private Sub Choisir(ByVal nom As String)
        Dim choix As SyneFen.frmChooseVerre = SyneFen.My.MyProject.Forms.frmChooseVerre
        Application.DoEvents()
        Dim grille As DataGridView = choix.ControlVerre.T_grdBase
        grille.CurrentCell = grille.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(2).Value) = nom).Cells(2)
        Profile.Handler(choix.ControlVerre, "cmdOkRecherche_Click", choix.ControlVerre.cmdOkRecherche)
    End Sub

End Class
