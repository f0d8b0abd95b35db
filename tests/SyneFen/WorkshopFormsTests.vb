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

    ' Glass + film: the clear glass is the form's default (Te 87, 3 mm); the film glass and the support are picked. The
    ' stand-in moves the film onto the support: Te 79 x 83 / 87. Each new thickness is e1 - e2 + e4: 4 - 3 + 6 here.
    <Fact>
    Public Sub GlassAndFilmCalculationFillsTheNewGlass()
        Dim w As SyneFen.frmCoupleVerreFilmColle = Lancer(SyneFen.My.MyProject.Forms.frmCoupleVerreFilmColle, "Float clair 4 mm", Nothing)
        Assert.Equal({"Float clair 6 mm", "7", "75.37"}, {CStr(w.grdVitrageInitEnrg05.Rows(0).Cells(0).Value), CStr(w.grdVitrageInitEnrg05.Rows(0).Cells(1).Value), CStr(w.grdVitrageInitEnrg05.Rows(0).Cells(2).Value)})
        Assert.True(w.cmdVerreFilm05.Enabled)
        w.Close()
    End Sub

    ' Known coating: coated glass and its glass are the same, so the new support keeps its own Te (and 4 - 4 + 6 mm).
    <Fact>
    Public Sub KnownCoatingCalculationFillsTheNewGlass()
        Dim w As SyneFen.frmCoupleVerreFilmCoucheConnue = Lancer(SyneFen.My.MyProject.Forms.frmCoupleVerreFilmCoucheConnue, "Float clair 4 mm", "Float clair 4 mm")
        Assert.Equal({"Float clair 6 mm", "6", "79"}, {CStr(w.T_grdVitrageInitEnrg05.Rows(0).Cells(0).Value), CStr(w.T_grdVitrageInitEnrg05.Rows(0).Cells(1).Value), CStr(w.T_grdVitrageInitEnrg05.Rows(0).Cells(2).Value)})
        Assert.True(w.cmdVerreFilm05.Enabled)
        w.Close()
    End Sub

    ' Glass replaced in a laminate: the 44.2 laminate (8.8 mm) with a 4 mm glass replaced by 6 mm is 10.8 mm thick;
    ' its Te is 79 x 72 / 83.
    <Fact>
    Public Sub GlassReplacementCalculationFillsTheNewLaminate()
        Dim w As SyneFen.frmCoupleVerreFilmRemplacerVerre = Lancer(SyneFen.My.MyProject.Forms.frmCoupleVerreFilmRemplacerVerre, "Feuillete 44.2 clair", "Float clair 4 mm")
        Assert.Equal({"Float clair 6 mm", "10.8", "68.53"}, {CStr(w.T_grdVitrageInitEnrg05.Rows(0).Cells(0).Value), CStr(w.T_grdVitrageInitEnrg05.Rows(0).Cells(1).Value), CStr(w.T_grdVitrageInitEnrg05.Rows(0).Cells(2).Value)})
        Assert.True(w.cmdVerreFilm05.Enabled)
        w.Close()
    End Sub

    ' The faces ticked and the coating on the new support reach each engine's input: first the forms' defaults (Face 1,
    ' no coating), then Face 2 for the film, coating or glass taken out, and a coating on the new support.
    <Fact>
    Public Sub FaceChoicesReachTheEngineInput()
        Dim c As SyneFen.frmCoupleVerreFilmColle = Lancer(SyneFen.My.MyProject.Forms.frmCoupleVerreFilmColle, "Float clair 4 mm", Nothing)
        Assert.Equal("1,1,#FALSE#,0", Entree("Couple_Verre_Film.in", "Position_film_initiale", 4))
        c.OptVerreFilm01.Checked = True
        c.CbExistCouche.SelectedIndex = 1
        c.OptVerreFilm03.Checked = True
        Profile.Handler(c, "cmdVerreFilm04_Click", c.cmdVerreFilm04)
        ' Coating on face 2 of the new support: the film goes on face 1 (OptVerreFilm07).
        Assert.Equal("2,1,#TRUE#,2", Entree("Couple_Verre_Film.in", "Position_film_initiale", 4))
        c.Close()

        Dim k As SyneFen.frmCoupleVerreFilmCoucheConnue = Lancer(SyneFen.My.MyProject.Forms.frmCoupleVerreFilmCoucheConnue, "Float clair 4 mm", "Float clair 4 mm")
        Assert.Equal("1,1", Entree("Collage_couche.in", "Position_couche_initiale", 2))
        k.OptVerreFilm01.Checked = True
        k.OptVerreFilm03.Checked = True
        Profile.Handler(k, "cmdVerreFilm04_Click", k.cmdVerreFilm04)
        Assert.Equal("2,2", Entree("Collage_couche.in", "Position_couche_initiale", 2))
        k.Close()

        Dim r As SyneFen.frmCoupleVerreFilmRemplacerVerre = Lancer(SyneFen.My.MyProject.Forms.frmCoupleVerreFilmRemplacerVerre, "Float clair 4 mm", "Float clair 4 mm")
        Assert.Equal("1,1,#FALSE#,0", Entree("Nouv_Feuil_chgt_verre.in", "Position_verre_extrait_cons_initiale", 4))
        r.OptVerreFilm01.Checked = True
        r.CbExistCouche.SelectedIndex = 1
        Profile.Handler(r, "cmdVerreFilm04_Click", r.cmdVerreFilm04)
        ' Glass kept on face 2, coating on face 1 of the new support: the kept glass goes on face 2 (OptVerreFilm11).
        Assert.Equal("2,2,#TRUE#,1", Entree("Nouv_Feuil_chgt_verre.in", "Position_verre_extrait_cons_initiale", 4))
        r.Close()
    End Sub

    ' The values of n records of an engine input, from the one with this label on, joined by commas. No record may hold
    ' "#ERROR 448#" (what Mono writes for an empty item, such as the name of a glass not given).
    Private Function Entree(ByVal fichier As String, ByVal label As String, ByVal n As Integer) As String
        Dim lignes() As String = File.ReadAllLines(Path.Combine(profil, "Temp", fichier), Text.Encoding.Default)
        Assert.DoesNotContain(lignes, Function(l) l.Contains("#ERROR"))
        Dim i As Integer = Array.FindIndex(lignes, Function(l) l.StartsWith("""" & label & """,", StringComparison.Ordinal))
        Return String.Join(",", lignes.Skip(i).Take(n).Select(Function(l) l.Substring(l.IndexOf(","c) + 1)))
    End Function

    ' Opens a glass and film form, picks the glasses of grids 03 and 02 (Nothing: keep the form's) and
    ' "Float clair 6 mm" in grid 01, then clicks Lancer calcul.
    Private profil As String
    Private Function Lancer(ByVal w As Form, ByVal verre03 As String, ByVal verre02 As String) As Form
        profil = Profile.Fresh()
        Profile.MainWindow()
        w.Show()
        For Each p In {({"cboFabricant03", verre03}), ({"cboFabricant02", verre02}), ({"cboFabricant01", "Float clair 6 mm"})}
            If p(1) Is Nothing Then Continue For
            CType(w.Controls.Find(p(0), True)(0), ComboBox).SelectedIndex = 2
            Choisir(p(1))
        Next
        Profile.Messages.Clear()
        Profile.Handler(w, "cmdVerreFilm04_Click", w.Controls.Find("cmdVerreFilm04", True)(0))
        Assert.Empty(Profile.Messages)
        Return w
    End Function

    ' Picks a glass in the catalogue chooser a maker list opened, as the user does.
    Private Sub Choisir(ByVal nom As String)
        Profile.ChoisirVerre(SyneFen.My.MyProject.Forms.frmChooseVerre.ControlVerre, nom)
    End Sub

End Class
