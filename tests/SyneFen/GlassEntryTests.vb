' Glass entry by hand (frmSaisieDuVitrage, opened by "user defined" in a pane's maker list): Add writes the glass to
' a user file, OK puts it in the pane of the main window.
Public Class GlassEntryTests

    <Fact>
    Public Sub TypedGlassIsAddedToTheUserBaseAndPutInThePane()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.cboFabricant03.SelectedIndex = 0
        Dim s As SyneFen.frmSaisieDuVitrage = SyneFen.My.MyProject.Forms.frmSaisieDuVitrage
        s.cboFilename.SelectedItem = "Base util2"
        s.cboFabricant.Text = "Verrerie Test" : s.cboGamme.Text = "Clair" : s.cboDesignation.Text = "Clair main 8"
        s.cboEpaisseur.SelectedItem = "8"
        ' Te, Re1, Ae1, Emn1, Re2, Ae2, Emn2, Tl, Rl1, Al1, Rl2, Al2
        Dim v() As String = {"76", "7", "17", "84", "7", "17", "84", "87", "8", "5", "8", "5"}
        Dim boites() As TextBox = {s.txtSaisie_Vitrage00, s.txtSaisie_Vitrage01, s.txtSaisie_Vitrage02, s.txtSaisie_Vitrage03, s.txtSaisie_Vitrage04, s.txtSaisie_Vitrage05, s.txtSaisie_Vitrage06, s.txtSaisie_Vitrage07, s.txtSaisie_Vitrage08, s.txtSaisie_Vitrage09, s.txtSaisie_Vitrage10, s.txtSaisie_Vitrage11}
        For i As Integer = 0 To 11 : boites(i).Text = v(i) : Next
        Profile.Messages.Clear()

        Profile.Handler(s, "cmdSaisieDuVitrage01_Click", s.cmdSaisieDuVitrage01)
        Profile.Handler(s, "cmdSaisieDuVitrage04_Click", s.cmdSaisieDuVitrage04)

        Assert.Equal({SyneFen.Declarations.TradText154}, Profile.Messages)
        Dim ligne() As String = File.ReadAllLines(Path.Combine(profil, "Base Utilisateur", "Vitrages", "Base util2.vdd"), Text.Encoding.Default).Last().Split(ControlChars.Tab)
        Assert.Equal({"Clair main 8", "Clair", "8", "87", "76", "Verrerie Test"}, {ligne(0), ligne(1), ligne(2), ligne(8), ligne(11), ligne(18)})
        Assert.Equal("Clair main 8", f.lblDesignation03.Text)
        Assert.Equal("76", CStr(f.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value))
        Assert.Equal("87", CStr(f.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value))
    End Sub

    ' The user glass folder gone while the entry windows are open: Add, in the glass entry window and in its XP P50
    ' twin, shows why the glass was not saved instead of nothing.
    <Fact>
    Public Sub GlassAddWithoutUserFolderSaysWhy()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.cboFabricant03.SelectedIndex = 0
        Profile.Handler(f, "mnuSolarFactorXP50_Click", f.mnuSolarFactorXP50)
        Dim x As SyneFen.frmXPP50 = SyneFen.My.MyProject.Forms.frmXPP50
        x.cboFabricant02.SelectedIndex = x.cboFabricant02.Items.IndexOf(SyneFen.Declarations.TradText009)
        Dim fenetres() As Form = {SyneFen.My.MyProject.Forms.frmSaisieDuVitrage, SyneFen.My.MyProject.Forms.frmSaisieDuVitrage_XPP50}
        For Each s As Form In fenetres
            Dim c = Function(nom As String) s.Controls.Find(nom, True)(0)
            CType(c("cboFilename"), ComboBox).SelectedItem = "Base util2"
            c("cboFabricant").Text = "Verrerie Test" : c("cboGamme").Text = "Clair" : c("cboDesignation").Text = "Clair 8" : c("cboEpaisseur").Text = "8"
            For i As Integer = 0 To 11 : c("txtSaisie_Vitrage" & i.ToString("00")).Text = "8" : Next
        Next
        Directory.Delete(Path.Combine(profil, "Base Utilisateur", "Vitrages"), True)

        For Each s As Form In fenetres
            Profile.Messages.Clear()
            Profile.Handler(s, "cmdSaisieDuVitrage01_Click", s.Controls.Find("cmdSaisieDuVitrage01", True)(0))
            Assert.Contains("Base util2.vdd", Assert.Single(Profile.Messages))
        Next
        x.Close()
    End Sub

    ' With no user glass file (the last glass deleted takes the file with it), the entry window still offers the
    ' glass workshop.
    <Fact>
    Public Sub GlassEntryWithoutUserFileOffersTheWorkshop()
        Dim profil As String = Profile.Fresh()
        File.Delete(Path.Combine(profil, "Base Utilisateur", "Vitrages", "Base util2.vdd"))
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.cboFabricant03.SelectedIndex = 0
        Dim s As SyneFen.frmSaisieDuVitrage = SyneFen.My.MyProject.Forms.frmSaisieDuVitrage
        Assert.True(s.cmdSaisieDuVitrage00.Visible)
        s.Close()
    End Sub

    ' Laminated glass (first thickness entry): two 4 mm panes with two 0.38 interlayers give 8.76 mm, and OK puts
    ' that thickness, not a rounded one, in the entry window.
    <Fact>
    Public Sub LaminateThicknessKeepsItsFraction()
        Dim s As SyneFen.frmSaisieDuVitrage = Nothing
        Dim d As SyneFen.frmDefinitionFeuillete = FeuilleteCalcule(s)
        Profile.Handler(d, "cmdDefinitionFeuilleteOk_Click", d.cmdDefinitionFeuilleteOk)

        Assert.Equal(8.76, Val(s.cboEpaisseur.Text.Replace(",", ".")))
        Assert.Equal("4.4", s.txtComposition.Text)
        s.Close()
    End Sub

    ' A pane changed after Calcul: OK sends the total of the panes it sends, 4 + 6 + 0.76 = 10.76, not the 8.76 shown
    ' by the earlier Calcul.
    <Fact>
    Public Sub LaminateOkAfterPaneChangeSendsItsTotal()
        Dim s As SyneFen.frmSaisieDuVitrage = Nothing
        Dim d As SyneFen.frmDefinitionFeuillete = FeuilleteCalcule(s)
        d.cboEpaisseurVitrageFeuillete01.Text = "6"
        Profile.Handler(d, "cmdDefinitionFeuilleteOk_Click", d.cmdDefinitionFeuilleteOk)

        Assert.Equal(10.76, Val(s.cboEpaisseur.Text.Replace(",", ".")))
        Assert.Equal("4.6", s.txtComposition.Text)
        s.Close()
    End Sub

    ' Opens the laminate definition from the main window's first glass entry (first thickness entry), with two 4 mm
    ' panes and two interlayers, and presses Calcul.
    Private Function FeuilleteCalcule(ByRef s As SyneFen.frmSaisieDuVitrage) As SyneFen.frmDefinitionFeuillete
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.cboFabricant03.SelectedIndex = 0
        s = SyneFen.My.MyProject.Forms.frmSaisieDuVitrage
        s.cboEpaisseur.SelectedIndex = 0
        Dim d As SyneFen.frmDefinitionFeuillete = SyneFen.My.MyProject.Forms.frmDefinitionFeuillete
        d.cboNb_Glaces.Text = "2"
        d.cboEpaisseurVitrageFeuillete00.Text = "4" : d.cboEpaisseurVitrageFeuillete01.Text = "4"
        d.txtNb_Epaisseur00.Text = "2"
        Profile.Handler(d, "Command1_Click", d.Command1)
        Return d
    End Function

End Class
