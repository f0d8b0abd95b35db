' XP P50 wizard: the glazing tab computes the Ug of the panes and gaps set there (Tranlate_Ug).
Public Class XPP50Tests

    <Fact>
    Public Sub UgOfADoubleGlazing()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        Assert.True(x.Visible)
        Assert.Equal(0, x.cbo_ProtectionMobile_Possition.SelectedIndex)
        Assert.Equal(2, x.cbo_Vitrage_NombreDeVerres.SelectedIndex + 1)
        Choisir(x.cboFabricant03, "Float clair 4 mm")
        Choisir(x.cboFabricant02, "Float clair 4 mm")
        x.cboGaz02.SelectedIndex = 0
        Assert.Equal("16", x.cboEpaisseurDeLame02.Text)
        ' 4/16/4 air, no coating.
        Assert.InRange(Val(x.txt_Vitrage_CoefficientUgMoyen.Text), 2.7, 3.0)

        ' A low-e coating on face 2.
        Choisir(x.cboFabricant03, "VN Therm 1.1 4 mm")

        Assert.InRange(Val(x.txt_Vitrage_CoefficientUgMoyen.Text), 1.1, 1.6)
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' The bay's size is entered through the assistant: 1.5 x 1.2 m, 2 leaves of the fixed window's 60 mm
    ' frame and mullion give panes of 660 x 1080 mm, so Lg = 6.96 m, Ag = 1.43 m² and Af = 1.8 - 1.43 m².
    <Fact>
    Public Sub BayEnteredThroughTheAssistant()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        Profile.Handler(x, "btn_ParoiVitree_Assistant_Click", x.btn_ParoiVitree_Assistant)
        Dim a As SyneFen.frmAssistant = SyneFen.My.MyProject.Forms.frmAssistant
        a.txtHauteurBaie.Text = "1.2" : a.txtLargeurBaie.Text = "1.5" : a.txtNbVantaux.Text = "2"
        Profile.Handler(a, "cmdOk_Click", a.cmdOk)

        Assert.Equal({"1.2", "1.5", "6.96", "1.43", "0.37"}, {x.txt_ParoiVitree_Hauteur.Text, x.txt_ParoiVitree_Largeur.Text, x.txt_Vitrage_GrandeLgSomme.Text, x.txt_ParoiVitree_SurfaceDeVitrage.Text, x.txt_ParoiVitree_SurfaceMenuiserie.Text})
        Profile.Handler(x, "btn_ParoiVitree_DescriptionDuVitrage_Click", x.btn_ParoiVitree_DescriptionDuVitrage)
        Assert.Same(x.Tab_Vitrage, x.TabControlXPP50.SelectedTab)
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' With an opaque part of 300 mm and a box of 200 mm: panes of 660 x 780 mm, Ag = 1.03 m², Ap = 1.38 x 0.3 =
    ' 0.41 m², Af = 1.8 - 0.41 - 1.03 = 0.36 m², and the box above the bay Ac = 1.5 x 0.2 = 0.3 m².
    <Fact>
    Public Sub OpaquePartAndBoxEnteredThroughTheAssistant()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        x.chk_ParoiVitree_AvecPartieOpaque.Checked = True : x.chk_ParoiVitree_AvecCoffreVoletRoulant.Checked = True
        Profile.Handler(x, "btn_ParoiVitree_Assistant_Click", x.btn_ParoiVitree_Assistant)
        Dim a As SyneFen.frmAssistant = SyneFen.My.MyProject.Forms.frmAssistant
        a.txtHauteurBaie.Text = "1.2" : a.txtLargeurBaie.Text = "1.5" : a.txtNbVantaux.Text = "2"
        a.txtHauteurOpaque.Text = "300" : a.txtHauteurCoffre.Text = "200"
        Profile.Handler(a, "cmdOk_Click", a.cmdOk)

        Assert.Equal({"1.03", "0.41", "0.36", "0.3"}, {x.txt_ParoiVitree_SurfaceDeVitrage.Text, x.txt_ParoiOpaque_SurfaceOpaque.Text, x.txt_Cadre_SurfaceAfDuCadre.Text, x.txt_Coffre_SurfaceAcDuCoffre.Text})
        Profile.Handler(x, "btn_ParoiVitree_DescriptionDuVitrage_Click", x.btn_ParoiVitree_DescriptionDuVitrage)
        Assert.Same(x.Tab_Vitrage, x.TabControlXPP50.SelectedTab)
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' "Saisie manuelle" in the wizard's blind list opens the venetian entry form with its tints, and again at the
    ' next pick, once the first form is closed.
    <Fact>
    Public Sub ManualBlindEntryOpensAgainAtTheNextPick()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        x.chk_ParoiVitree_ExistenceDunStore.Checked = True
        x.cboStore02.SelectedIndex = 1
        For essai As Integer = 1 To 2
            x.cboStore03.SelectedIndex = 0
            Dim s As SyneFen.frmSaisieDuStore_XPP50 = SyneFen.My.MyProject.Forms.frmSaisieDuStore_XPP50
            Assert.True(s.Visible)
            Assert.Contains("Bleu", s.CboStore05.Items.Cast(Of String)())
            s.Close()
        Next
        x.Close()
    End Sub

    ' A study with a venetian blind, saved, then Nouveau and Ouvrir of it: the blind's maker list is usable again.
    <Fact>
    Public Sub ReopenedVenetianBlindStudyLeavesItsMakerListUsable()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        Dim fichier As String = Path.Combine(SyneFen.Declarations.PATHTEMP, "Store.fs")
        x.chk_ParoiVitree_ExistenceDunStore.Checked = True
        x.cboStore02.SelectedIndex = 1
        GetType(SyneFen.frmXPP50).GetMethod("SaveAllName_XPP50", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(x, New Object() {x, fichier, False})
        Profile.Handler(x, "Tbar02_Nouveau_Click", x.Tbar02_Nouveau)
        x.LoadAllName_XPP50(x, fichier, False)

        Assert.Equal(1, x.cboStore02.SelectedIndex)
        Assert.True(x.cboStore03.Enabled And x.chk_ProtectionMobile_CaracteristiquesMatrices.Enabled And x.txt_ProtectionMobile_DistanceAxes.Enabled)
        x.Close()
    End Sub

    ' A ventilated gap between two glasses of a 1.5 x 1.2 m bay: the ventilated-gap dialog's OK gives a Ug.
    <Fact>
    Public Sub VentilatedGapWithGlassGivesAUg()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        Profile.Handler(x, "btn_ParoiVitree_Assistant_Click", x.btn_ParoiVitree_Assistant)
        Dim a As SyneFen.frmAssistant = SyneFen.My.MyProject.Forms.frmAssistant
        a.txtHauteurBaie.Text = "1.2" : a.txtLargeurBaie.Text = "1.5"
        Profile.Handler(a, "cmdOk_Click", a.cmdOk)
        Choisir(x.cboFabricant03, "Float clair 4 mm")
        Choisir(x.cboFabricant02, "Float clair 4 mm")
        Profile.Appel(x, "cboGaz_MouseClick", x.cboGaz02, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        x.cboGaz02.SelectedIndex = 2
        Dim v As SyneFen.frmLameDAireVentile_XPP50 = SyneFen.My.MyProject.Forms.frmLameDAireVentile_XPP50

        Profile.Handler(v, "cmdOk_Click", v.cmdOk)

        Assert.InRange(Val(x.txt_Vitrage_CoefficientUgMoyen.Text), 2.0, 3.5)
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' The gap of a 1.5 x 1.2 m double glazing vented naturally with room air through 10 mm openings, the air let back
    ' into the room: its loss is counted with the flow of the gap's settled temperatures, the one the panes' balance
    ' used, so Ug is about 4.9 (not 3.2, as with the flow of a 1 K difference).
    <Fact>
    Public Sub NaturallyVentedGapLetBackIntoTheRoomCountsItsSettledFlow()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        x.txt_ParoiVitree_Hauteur.Text = "1.2" : x.txt_ParoiVitree_Largeur.Text = "1.5"
        Choisir(x.cboFabricant03, "Float clair 4 mm")
        Choisir(x.cboFabricant02, "Float clair 4 mm")
        Profile.Appel(x, "cboGaz_MouseClick", x.cboGaz02, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        x.cboGaz02.SelectedIndex = 2
        Dim v As SyneFen.frmLameDAireVentile_XPP50 = SyneFen.My.MyProject.Forms.frmLameDAireVentile_XPP50
        v.optLameDaire00.Checked = True : v.optLameDaire01.Checked = True
        v.cmbLameDaire01.SelectedIndex = 0
        v.TxtLameDaire00.Text = "10" : v.TxtLameDaire01.Text = "10" : v.TxtLameDaire02.Text = "10"

        Profile.Handler(v, "cmdOk_Click", v.cmdOk)

        Assert.InRange(Val(x.txt_Vitrage_CoefficientUgMoyen.Text), 4.6, 5.2)
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' Air picked in a gap's list, then Nouveau: no gas dialog opens and the gaps hold the default gas again.
    <Fact>
    Public Sub NewStudyAfterAGasPickOpensNoGasDialog()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        Profile.Appel(x, "cboGaz_MouseClick", x.cboGaz02, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        x.cboGaz02.SelectedIndex = 0

        Profile.Handler(x, "Tbar02_Nouveau_Click", x.Tbar02_Nouveau)

        Assert.False(SyneFen.My.MyProject.Forms.frmRemplissageLameDAir_XPP50.Visible)
        Assert.Equal({1, 1, 1}, {x.cboGaz00.SelectedIndex, x.cboGaz01.SelectedIndex, x.cboGaz02.SelectedIndex})
        x.Close()
    End Sub

    ' A venetian blind of a maker's catalogue (white slats at 45 degrees) passes the blind step, with the whole
    ' blind's values in the blind grids.
    <Fact>
    Public Sub CatalogueVenetianBlindPassesTheBlindStep()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        x.chk_ParoiVitree_ExistenceDunStore.Checked = True : x.chk_ParoiVitree_AvecCoffreVoletRoulant.Checked = True
        x.cboStore02.SelectedIndex = 1
        x.cboStore03.SelectedItem = "LamelPro"
        Dim c As SyneFen.frmChooseStore = SyneFen.My.MyProject.Forms.frmChooseStore
        Application.DoEvents()
        c.ControlStore.T_grdBaseStore.CurrentCell = c.ControlStore.T_grdBaseStore.Rows(0).Cells(3)
        c.ControlStore.GetType().GetMethod("T_grdBaseStore_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c.ControlStore, New Object() {c.ControlStore.T_grdBaseStore, New DataGridViewCellEventArgs(3, 0)})
        Profile.Handler(c.ControlStore, "cmdOkRecherche_Click", c.ControlStore.cmdOkRecherche)

        Profile.Handler(x, "btn_ProtectionMobile_Suite_Click", x.btn_ProtectionMobile_Suite)

        Assert.Same(x.Tab_Coffre, x.TabControlXPP50.SelectedTab)
        Assert.Equal({"41.1", "27.7", "31.2", "80"}, {x.T_grdCarEnerg_Store.Rows(0).Cells(0).Value, x.T_grdCarEnerg_Store.Rows(0).Cells(1).Value, x.T_grdCarEnerg_Store.Rows(0).Cells(2).Value, x.T_grdCarEnerg_Store.Rows(0).Cells(3).Value})
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' A Psi typed by hand, then the link taken from the table: Psi is the table's (PVC frame, first spacer, first
    ' air type: 0.06), not the typed one.
    <Fact>
    Public Sub PsiTakenFromTheTableReplacesTheTypedOne()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        x.cbo_Cadre_Liaison.SelectedIndex = 0
        x.txt_Cadre_Psi.Text = "0.5"

        x.cbo_Cadre_Liaison.SelectedIndex = 1

        Assert.Equal("0.06", x.txt_Cadre_Psi.Text)
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' The gas-fill dialog with its krypton box cleared: OK takes it as 0% and writes argon 90% to the gap.
    <Fact>
    Public Sub GasFillWithAClearedBoxIsTakenAsZero()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        x.cboGaz02.SelectedIndex = 0
        Profile.Appel(x, "cboGaz_MouseClick", x.cboGaz02, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        x.cboGaz02.SelectedIndex = 1
        Dim g As SyneFen.frmRemplissageLameDAir_XPP50 = SyneFen.My.MyProject.Forms.frmRemplissageLameDAir_XPP50
        Assert.True(g.Visible)
        g.TxtPourcentage01.Text = ""

        Profile.Handler(g, "cmdRemplissageLameDAirOk_Click", g.cmdRemplissageLameDAirOk)

        Assert.False(g.Visible)
        Assert.Equal({90.0, 0.0}, {x.val02_Argon, x.val02_Krypton})
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' Up of the opaque part calculated from its layers: the total resistance keeps layer 2 while layer 1's box is
    ' emptied.
    <Fact>
    Public Sub WallLayerEmptiedLeavesTheOtherLayerInTheTotal()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        x.chk_ParoiOpaque_UpCalculer.Checked = True
        Dim p As SyneFen.frmPanComplexe_XPP50 = SyneFen.My.MyProject.Forms.frmPanComplexe_XPP50
        Profile.DeuxCouches(p)

        p.txtEpaisseur00.Text = ""

        Assert.Equal("1.00", p.txtRTotale.Text)
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' A study's two-line description, saved and opened twice (Ouvrir then Enregistrer): its lines stay as typed.
    <Fact>
    Public Sub DescriptionKeepsItsLinesThroughOpenAndSaveAgain()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        Dim fichier As String = Path.Combine(SyneFen.Declarations.PATHTEMP, "Description.fs")
        Dim description As String = "Double vitrage" & Environment.NewLine & "salle de bain"
        x.txtInformations02.Text = description
        For fois As Integer = 1 To 2
            If File.Exists(fichier) Then File.Delete(fichier)
            GetType(SyneFen.frmXPP50).GetMethod("SaveAllName_XPP50", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(x, New Object() {x, fichier, False})
            Profile.Handler(x, "Tbar02_Nouveau_Click", x.Tbar02_Nouveau)
            x.LoadAllName_XPP50(x, fichier, False)
        Next

        Assert.Equal(description, x.txtInformations02.Text)
        Assert.Empty(Profile.Messages)
        x.Close()
    End Sub

    ' A user base of one glazing: a glass of a later range added, then that glazing edited (light transmission 85):
    ' its line in the file takes the edit, not the added glass.
    <Fact>
    Public Sub UserGlassAddedThenAnotherEditedKeepsTheEditedLine()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        Dim fichier As String = Path.Combine(SyneFen.Declarations.PATHTEMP, "Base Utilisateur", "Vitrages", "Base util2.vdd")
        File.WriteAllLines(fichier, File.ReadAllLines(fichier).Where(Function(l) l.StartsWith("Float clair 5 mm")).ToArray())
        x.cboFabricant02.SelectedIndex = x.cboFabricant02.Items.IndexOf(SyneFen.Declarations.TradText009)
        Dim s As SyneFen.frmSaisieDuVitrage_XPP50 = SyneFen.My.MyProject.Forms.frmSaisieDuVitrage_XPP50
        Assert.True(s.Visible)
        s.cboFilename.SelectedItem = "Base util2"
        For Each verre As String() In {New String() {"Zeta", "Zeta 4 mm", "4", "01"}, New String() {"Float clair", "Float clair 5 mm", "5", "06"}}
            s.cboFabricant.Text = "Utilisateur" : s.cboGamme.Text = verre(0) : s.cboDesignation.Text = verre(1)
            s.cboEpaisseur.Text = verre(2) : s.txtComposition.Text = SyneFen.Declarations.TradText081
            For Each c As String In {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11"}
                s.Controls.Find("txtSaisie_Vitrage" & c, True)(0).Text = If(c = "07", "85", "8")
            Next
            Profile.Handler(s, "cmdSaisieDuVitrage" & verre(3) & "_Click", s.Controls.Find("cmdSaisieDuVitrage" & verre(3), True)(0))
        Next

        Dim lignes As String() = File.ReadAllLines(fichier)
        Dim ligne As String() = lignes(0).Split(vbTab(0))
        Assert.Equal({"Float clair 5 mm", "5", "85"}, {ligne(0), ligne(2), ligne(8)})
        Assert.Equal({2, 0}, {lignes.Length, lignes(1).IndexOf("Zeta 4 mm" & vbTab)})
        x.Close()
    End Sub

    ' A user base whose first line is blank, then its glazing edited: the edit says why the file was not written
    ' instead of nothing.
    <Fact>
    Public Sub UserGlassEditOfAFileWithAShortLineSaysWhy()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        Dim fichier As String = Path.Combine(SyneFen.Declarations.PATHTEMP, "Base Utilisateur", "Vitrages", "Base util2.vdd")
        File.WriteAllLines(fichier, {""}.Concat(File.ReadAllLines(fichier).Where(Function(l) l.StartsWith("Float clair 5 mm"))).ToArray())
        x.cboFabricant02.SelectedIndex = x.cboFabricant02.Items.IndexOf(SyneFen.Declarations.TradText009)
        Dim s As SyneFen.frmSaisieDuVitrage_XPP50 = SyneFen.My.MyProject.Forms.frmSaisieDuVitrage_XPP50
        s.cboFilename.SelectedItem = "Base util2"
        s.cboFabricant.Text = "Utilisateur" : s.cboGamme.Text = "Float clair" : s.cboDesignation.Text = "Float clair 5 mm"
        s.cboEpaisseur.Text = "5" : s.txtComposition.Text = SyneFen.Declarations.TradText081
        For Each c As String In {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11"}
            s.Controls.Find("txtSaisie_Vitrage" & c, True)(0).Text = "8"
        Next
        Profile.Messages.Clear()

        Profile.Handler(s, "cmdSaisieDuVitrage06_Click", s.cmdSaisieDuVitrage06)

        Assert.NotEqual(SyneFen.Declarations.TradText154, Assert.Single(Profile.Messages))
        x.Close()
    End Sub

    ' Gap 02 saved as breathing, then put back to air, and gap 01 of a triple glazing made ventilated: its dialog
    ' opens on plain natural ventilation, not on the other gap's breathing choice.
    <Fact>
    Public Sub VentilatedGapOpensWithoutTheBreathingChoiceOfAnotherGap()
        Dim x As SyneFen.frmXPP50 = Ouvrir()
        Dim choix = Sub(gaz As ComboBox, index As Integer)
                        Profile.Appel(x, "cboGaz_MouseClick", gaz, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                        gaz.SelectedIndex = index
                    End Sub
        choix(x.cboGaz02, 2)
        Dim v As SyneFen.frmLameDAireVentile_XPP50 = SyneFen.My.MyProject.Forms.frmLameDAireVentile_XPP50
        v.optLameDaire02.Checked = True
        Profile.Handler(v, "cmdOk_Click", v.cmdOk)
        choix(x.cboGaz02, 0)
        x.cbo_Vitrage_NombreDeVerres.SelectedIndex = 2

        choix(x.cboGaz01, 2)

        v = SyneFen.My.MyProject.Forms.frmLameDAireVentile_XPP50
        Assert.True(v.Visible)
        Assert.True(v.optLameDaire01.Checked)
        Assert.False(v.optLameDaire02.Checked)
        x.Close()
    End Sub

    ' Opens the wizard from the main window's menu (Outils › XP P50) in a new profile.
    Private Function Ouvrir() As SyneFen.frmXPP50
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Profile.Handler(f, "mnuSolarFactorXP50_Click", f.mnuSolarFactorXP50)
        Return SyneFen.My.MyProject.Forms.frmXPP50
    End Function

    ' Picks a glass of a maker's catalogue for a pane, as the user does in the pane's list and the chooser.
    Private Sub Choisir(ByVal liste As ComboBox, ByVal nom As String)
        Dim fabricant As String = nom.Split(" "c)(0)
        liste.SelectedIndex = If(fabricant = "Float", liste.Items.IndexOf("Generique"), liste.Items.IndexOf("VitroNord"))
        Profile.ChoisirVerre(SyneFen.My.MyProject.Forms.frmChooseVerre.ControlVerre, nom)
    End Sub

End Class
