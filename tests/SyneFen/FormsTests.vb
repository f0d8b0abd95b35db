' Forms opened from their callers: ventilated gap, world map, edge-length assistant, user glass search,
' roller-shutter entry, catalogue blind chooser and wall layers, each reached and confirmed as a user does.
Public Class FormsTests

    <Fact>
    Public Sub VentilatedGapWritesTheMainGlobalsAndIsSaved()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' The click handler runs first, as a user's click comes before the pick; index 2 then
        ' opens the ventilated gap dialog, which the next assertion finds visible. Appel is the
        ' Profile module's helper, reached without its module name.
        Appel(f, "cboGaz02_MouseClick", f.cboGaz02, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        f.cboGaz02.SelectedIndex = 2
        Dim v As SyneFen.frmLameDAireVentile = SyneFen.My.MyProject.Forms.frmLameDAireVentile
        Assert.True(v.Visible)
        v.optLameDaire00.Checked = True
        v.TxtLameDaire03.Text = "12"
        v.TxtLameDaire04.Text = "20"

        ' OK must hide the dialog and leave its choice in the globals (LV_Forcee, the forced flow
        ' of 12 in LV_Tab_ForDebit(0)) and in the gap's label text.
        Profile.Handler(v, "cmdOk_Click", v.cmdOk)

        Assert.False(v.Visible)
        Assert.True(SyneFen.Récup_Enregistrement_Params.LV_Forcee)
        Assert.Equal(12.0, SyneFen.Récup_Enregistrement_Params.LV_Tab_ForDebit(0))
        Assert.EndsWith("12 m³/h, 20°C,ext", f.lblPourcentageDAire02.Text)
        Dim fichier As String = Path.Combine(profil, "Document SyneFen", "Ventile.sv")
        ' Saving and reading the VitVEntil key back checks that the flow of 12 reaches the project
        ' file, not only the global.
        SyneFen.MdlEnCours.SaveAllName(f, fichier, False)
        Assert.Equal("12", SyneFen.MdlEnCours.ReadIniFile1(fichier, "VitVEntil", "LV_Tab_ForDebit", ""))
        ' An empty list means the watch closed no message box or other modal window anywhere in
        ' the test.
        Assert.Empty(Profile.Messages)
    End Sub

    ' Gap 02 saved as breathing, then put back to air, and gap 01 of a triple glazing made ventilated: its dialog
    ' opens on plain natural ventilation, not on the other gap's breathing choice.
    <Fact>
    Public Sub VentilatedGapOpensWithoutTheBreathingChoiceOfAnotherGap()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' Helper for one gap's gas box: the mouse click, then the pick. Index 2 makes the gap
        ' ventilated and opens its dialog; index 0 puts it back to air.
        Dim choix = Sub(gaz As ComboBox, index As Integer)
                        Appel(f, gaz.Name & "_MouseClick", gaz, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                        gaz.SelectedIndex = index
                    End Sub
        choix(f.cboGaz02, 2)
        Dim v As SyneFen.frmLameDAireVentile = SyneFen.My.MyProject.Forms.frmLameDAireVentile
        ' The breathing choice, saved by OK below; the test checks that gap 01's dialog does not
        ' inherit it.
        v.optLameDaire02.Checked = True
        Profile.Handler(v, "cmdOk_Click", v.cmdOk)
        choix(f.cboGaz02, 0)
        ' Three panes give a second gap, so cboGaz01 has a gap to act on.
        f.cboNbVerre.Text = "3"

        choix(f.cboGaz01, 2)

        ' Read again from the default instance instead of reusing v, so the assertions look at the
        ' dialog that is open now.
        v = SyneFen.My.MyProject.Forms.frmLameDAireVentile
        Assert.True(v.Visible)
        Assert.True(v.optLameDaire01.Checked)
        Assert.False(v.optLameDaire02.Checked)
    End Sub

    <Fact>
    Public Sub CityChosenOnTheWorldMapFillsTheClimate()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' This button opens the world map; the OK below opens frmSelectValue for the chosen city.
        Profile.Handler(f, "cmdThermiqueToDifine_Click", f.cmdThermiqueToDifine)
        Dim m As SyneFen.frmMapWorld = SyneFen.My.MyProject.Forms.frmMapWorld
        Assert.True(m.Visible)
        m.lstContinent.SelectedItem = "Europe"
        m.lstCountry.SelectedItem = "France"
        m.cboSearchState.SelectedItem = "Île-de-France"
        m.cboSearchCity.SelectedItem = "Paris"

        Profile.Handler(m, "btnOk_Click", m.btnOk)

        Dim s As SyneFen.frmSelectValue = SyneFen.My.MyProject.Forms.frmSelectValue
        Assert.True(s.Visible)
        ' Values the dialog fills for Paris: its latitude text, location index "75" and two cells
        ' of its temperature grid.
        Assert.Equal("48°51'N", s.txtLatitude.Text)
        Assert.Equal("75", s.indexLocation)
        Assert.Equal(7, CInt(s.dgvTempSelectValue.Rows(0).Cells(1).Value))
        Assert.Equal(-24, CInt(s.dgvTempSelectValue.Rows(11).Cells(4).Value))
        ' Cancel closes the city dialog; the map's picture box must be enabled again afterwards.
        Profile.Handler(s, "btnCancel_Click", s.btnCancel)
        Assert.True(m.crobPictureBox.Enabled)
        Assert.Empty(Profile.Messages)
    End Sub

    <Fact>
    Public Sub AssistantGivesTheEdgeLengthOfTheGlazing()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Profile.Handler(f, "mnuSolarFactorXP50_Click", f.mnuSolarFactorXP50)
        Dim x As SyneFen.frmXPP50 = SyneFen.My.MyProject.Forms.frmXPP50
        x.chk_ParoiVitree_AvecPartieOpaque.Checked = False
        x.txt_ParoiVitree_Largeur.Text = "1.5"
        x.txt_ParoiVitree_Hauteur.Text = "1.2"
        ' A casement window: 2 leaves, frame 110 mm, mullion 130 mm.
        x.cbo_ParoiVitree_TypeDeParoiVitree.SelectedIndex = 1
        ' Worked example: each of the 2 leaves shows (1500 − 2×110 − 130) / 2 = 575 mm of glass by
        ' 1200 − 2×110 = 980 mm, a perimeter of 2 × (575 + 980) = 3110 mm; both leaves give 6220
        ' mm, shown as 6.22 m.
        Assert.Equal("6.22", x.txt_Vitrage_GrandeLgSomme.Text)
        ' Zeroed so that only the assistant's OK can bring 6.22 back; without this, the later
        ' assertion would pass even if the assistant wrote nothing.
        x.txt_Vitrage_GrandeLgSomme.Text = "0"

        Profile.Handler(x, "btn_ParoiVitree_Assistant_Click", x.btn_ParoiVitree_Assistant)
        Dim a As SyneFen.frmAssistant = SyneFen.My.MyProject.Forms.frmAssistant
        Assert.True(a.Visible)
        Profile.Handler(a, "cmdOk_Click", a.cmdOk)

        Assert.False(a.Visible)
        Assert.Equal("6.22", x.txt_Vitrage_GrandeLgSomme.Text)
        x.Close()
        Assert.Empty(Profile.Messages)
    End Sub

    <Fact>
    Public Sub GlassOfTheUserBaseFillsPane1()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.cboFabricant03.SelectedIndex = 1
        Dim r As SyneFen.frmRechercheVerre = SyneFen.My.MyProject.Forms.frmRechercheVerre
        Assert.True(r.Visible)
        ' The base shipped in the profile; its glass marked 1 is offered with and without spectral data.
        r.ListRechercheBase.SelectedItem = "Base util2"
        Profile.Handler(r, "ListRechercheBase_Click", r.ListRechercheBase)
        r.ListRechercheFournisseur.SelectedItem = "Utilisateur"
        Profile.Handler(r, "ListRechercheFournisseur_Click", r.ListRechercheFournisseur)
        ' The row is found by its designation in column 2, not by position, so row order in the
        ' base does not matter.
        Dim ligne As DataGridViewRow = r.T_grdBase.Rows.Cast(Of DataGridViewRow)().First(Function(l) CStr(l.Cells(2).Value) = "Float extra-clair 6 mm")
        r.T_grdBase.CurrentCell = ligne.Cells(2)
        ' CurrentCell is set first, as a user's click does, and then the cell-click handler runs
        ' with the same column and row.
        Appel(r, "T_grdBase_CellClick", r.T_grdBase, New DataGridViewCellEventArgs(2, ligne.Index))

        Profile.Handler(r, "cmdOkRecherche_Click", r.cmdOkRecherche)

        Assert.False(r.Visible)
        ' The main window marks a glass from the user base as Util and copies its designation and
        ' thickness.
        Assert.Equal("Util", f.lblTypeRech03.Text)
        Assert.Equal("Float extra-clair 6 mm", f.lblDesignation03.Text)
        Assert.Equal("6", f.lblEpaisseurDeVerre03.Text)
        Assert.Empty(Profile.Messages)
    End Sub

    <Fact>
    Public Sub RollerShutterEnteredInXPP50()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Profile.Handler(f, "mnuSolarFactorXP50_Click", f.mnuSolarFactorXP50)
        Dim x As SyneFen.frmXPP50 = SyneFen.My.MyProject.Forms.frmXPP50
        ' Index 2 with the TradText480 entry opens the roller-shutter entry form instead of a
        ' blind.
        x.cboStore02.SelectedIndex = 2
        x.cboStore03.SelectedItem = SyneFen.Declarations.TradText480
        Dim v As SyneFen.frmSaisieStoVolet_XPP50 = SyneFen.My.MyProject.Forms.frmSaisieStoVolet_XPP50
        Assert.True(v.Visible)
        ' The first maker, range and designation of the user file Mes_volets; OK must copy its
        ' name and its energy values to the XP P50 window.
        v.cboFilename.SelectedItem = "Mes_volets"
        v.cboFabricant.SelectedIndex = 0
        v.cboGamme.SelectedIndex = 0
        v.cboDesignation.SelectedIndex = 0

        ' The form is frmSaisieDuStoreVolet_XPP50 under another name; its handlers are in that class.
        Appel(v, "cmdSaisieDuStore01_Click", v.cmdSaisieDuStore01, EventArgs.Empty)

        Assert.False(v.Visible)
        Assert.Equal("Volet PVC blanc", x.txtStore04.Text)
        Assert.Equal(60.0, CDbl(x.T_grdCarEnerg_Store.Rows(0).Cells(1).Value))
        x.Close()
        Assert.Empty(Profile.Messages)
    End Sub

    <Fact>
    Public Sub BlindOfTheCatalogueFillsTheMainWindow()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' The blind box is checked before its type is picked; index 0 is the fabric type.
        f.chkStore00.Checked = True
        f.cboStore02.SelectedIndex = 0

        ' Fills the main window from the catalogue; the designation box must then show the chosen
        ' fabric.
        ChoisirTexSol(f)

        Assert.Equal("Screen 5% gris", f.txtStore04.Text)
        Assert.Empty(Profile.Messages)
    End Sub

    ' Nouveau leaves the blind type to the user: Toile picked first in the new project shows in its box, and the
    ' catalogue fabric keeps its own values (not the venetian formula's).
    <Fact>
    Public Sub FabricPickedFirstInANewProjectKeepsTheCatalogueValues()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' The venetian type is set before Nouveau, so the test shows that the new project does not
        ' keep it.
        f.cboStore02.SelectedIndex = 1
        Profile.Handler(f, "mnuNouveau_Click", f.mnuNouveau)
        f.chkStore00.Checked = True
        f.cboStore02.SelectedIndex = 0
        Assert.Equal(SyneFen.Declarations.TradText180, f.cboStore02.Text)

        ChoisirTexSol(f)

        ' The grids hold TexSol's own catalogue figures, not values worked out by the venetian
        ' formula.
        Assert.Equal({"10", "25", "65", "88", "25", "65", "88"}, f.T_grdCarEnerg_Store.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(g) CStr(g.Value)).ToArray())
        Assert.Equal({"7", "20", "73", "20", "73"}, f.T_grdCarLum_Store.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(g) CStr(g.Value)).ToArray())
    End Sub

    ' Layers of the sill's wall: the total resistance keeps the other layers while one layer's box is emptied.
    <Fact>
    Public Sub WallLayerEmptiedLeavesTheOtherLayersInTheTotal()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' Opens the layers window of obstacle 00; DeuxCouches then sets two layers and checks the
        ' total of 1.24.
        Profile.Handler(f, "cmdModifier_Resis_Term_Obstacle00_Click", f.cmdModifier_Resis_Term_Obstacle00)
        Dim p As SyneFen.frmPanComplexe = SyneFen.My.MyProject.Forms.frmPanComplexe
        Profile.DeuxCouches(p)

        ' Emptying the second layer's thickness drops only its 1.00, so 1.24 − 1.00 leaves 0.24.
        p.txtEpaisseur01.Text = ""

        Assert.Equal("0.24", p.txtRTotale.Text)
        Assert.Empty(Profile.Messages)
    End Sub

    ' Picks TexSol in the blind's maker list, then its "Screen 5% gris" in the chooser that opens, and presses its OK.
    Private Sub ChoisirTexSol(ByVal f As SyneFen.FrmPrincipale)
        f.cboStore03.SelectedItem = "TexSol"
        Dim c As SyneFen.frmChooseStore = SyneFen.My.MyProject.Forms.frmChooseStore
        Assert.True(c.Visible)
        ' Lets the chooser fill its grid before the test reads its rows.
        Application.DoEvents()
        Dim grille As DataGridView = c.ControlStore.T_grdBaseStore
        ' Row 1, column 3 of the TexSol grid; the caller's assertion expects "Screen 5% gris" once
        ' OK has run.
        grille.CurrentCell = grille.Rows(1).Cells(3)
        Appel(c.ControlStore, "T_grdBaseStore_CellClick", grille, New DataGridViewCellEventArgs(3, 1))
        Profile.Handler(c.ControlStore, "cmdOkRecherche_Click", c.ControlStore.cmdOkRecherche)
        ' OK hides the chooser after passing the blind to the main window.
        Assert.False(c.Visible)
    End Sub

End Class
