' Glass workshop: the thickness change (frmModifEpaisseurVerre) runs Modif_Ep_Mono.exe and the glass assembly
' (frmGlassAssembly) runs Glass_assembly.exe; each shows the new glass.
Public Class WorkshopTests

    <Fact>
    Public Sub ThicknessChangeGivesTheNewGlass()
        Profile.Fresh()
        Profile.MainWindow()
        Dim m As SyneFen.frmModifEpaisseurVerre = SyneFen.My.MyProject.Forms.frmModifEpaisseurVerre
        m.Show()
        m.cboFabricant03.SelectedIndex = 2
        Profile.ChoisirVerre(SyneFen.My.MyProject.Forms.frmChooseVerre.ControlVerre, "Float clair 6 mm")
        m.TXTVerreFilm00.Text = "Float clair 8 mm"
        m.TXTVerreFilm01.Text = "8"
        Profile.Messages.Clear()

        Profile.Handler(m, "cmdVerreFilm04_Click", m.cmdVerreFilm04)

        Assert.Empty(Profile.Messages)
        Assert.Equal("79", CStr(m.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value))
        ' Te of the 8 mm glass (the catalogue has 76).
        Assert.InRange(Val(m.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value), 74, 78)
        m.Close()
    End Sub

    ' Glass entry by hand, Suivant to the workshop: after the thickness change, Ok puts the new glass into the entry
    ' window, which the calculation had closed.
    <Fact>
    Public Sub ThicknessChangeOkFillsTheGlassEntry()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.cboFabricant03.SelectedIndex = 0
        Dim s As SyneFen.frmSaisieDuVitrage = SyneFen.My.MyProject.Forms.frmSaisieDuVitrage
        Profile.Handler(s, "cmdSaisieDuVitrage00_Click", s.cmdSaisieDuVitrage00)
        f.Check_Modifierlepaisseur_dunverreconnu.Checked = True
        Dim m As SyneFen.frmModifEpaisseurVerre = SyneFen.My.MyProject.Forms.frmModifEpaisseurVerre
        m.cboFabricant03.SelectedIndex = 2
        Profile.ChoisirVerre(SyneFen.My.MyProject.Forms.frmChooseVerre.ControlVerre, "Float clair 6 mm")
        m.TXTVerreFilm00.Text = "Float clair 8 mm"
        m.TXTVerreFilm01.Text = "8"
        Profile.Handler(m, "cmdVerreFilm04_Click", m.cmdVerreFilm04)
        Dim te As String = CStr(m.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value)

        Profile.Handler(m, "cmdVerreFilm02_Click", m.cmdVerreFilm02)

        s = SyneFen.My.MyProject.Forms.frmSaisieDuVitrage
        Assert.True(s.Visible)
        Assert.Equal({"Float clair 8 mm", "8", te}, {s.cboDesignation.Text, s.cboEpaisseur.Text, s.txtSaisie_Vitrage00.Text})
        s.Close()
    End Sub

    <Fact>
    Public Sub AssemblyOfTwoGlassesAndAPvbGivesTheLaminate()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.Check_GlassAssembly.Checked = True
        Dim a As SyneFen.frmGlassAssembly = SyneFen.My.MyProject.Forms.frmGlassAssembly
        Assert.Equal(3, CInt(a.cboNbVerre.Value))
        Choisir(a, 0, "Generique", "Float clair 6 mm")
        Choisir(a, 1, "Intercalaire", "PVB clair 0.76")
        Choisir(a, 2, "Generique", "Float clair 6 mm")
        a.TXTVerreFilm00.Text = "Feuillete 66.2"
        Profile.Messages.Clear()

        Profile.Handler(a, "cmdVerreFilm04_Click", a.cmdVerreFilm04)

        Assert.Empty(Profile.Messages)
        Assert.Equal("Feuillete 66.2", CStr(a.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value))
        ' Te of the laminate, below the 79 of one 6 mm glass.
        Assert.InRange(Val(a.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value), 45, 75)
        a.Close()
    End Sub

    ' Picks a glass or interlayer of a maker file for layer n, as the user does in the layer's list and its chooser.
    Private Sub Choisir(ByVal a As SyneFen.frmGlassAssembly, ByVal n As Integer, ByVal fichier As String, ByVal nom As String)
        a.cboVerre_Film(n).SelectedIndex = a.cboVerre_Film(n).Items.IndexOf(fichier)
        Profile.ChoisirVerre(SyneFen.My.MyProject.Forms.frmRechercheVerre_GlassAssembly.ControlVerre, nom)
        Assert.Equal(nom, a.lblDesignation(n).Text)
    End Sub

End Class
