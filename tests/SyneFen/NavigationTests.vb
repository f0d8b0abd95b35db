' Main window tree: a node click shows its own panel, whatever panel was shown before.
Public Class NavigationTests

    <Fact>
    Public Sub EachStepNodeShowsItsOwnPanelAtTheFirstClick()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()

        Profile.Handler(f, "No_definition_NodeClick", f.No_definition)
        Assert.Same(f.Tap_imformation, f.TabControl_header.SelectedTab)
        Assert.True(f.TabControlPanel_imformations.Visible)

        Profile.Handler(f, "No_Thermique_NodeClick_1", f.No_Thermique)
        Assert.Same(f.Tap_exposition, f.TabControl_header.SelectedTab)

        Profile.Handler(f, "No_Vitrage_NodeClick", f.No_Vitrage)
        Assert.Same(f.Tap_Definitiondesvitrages, f.TabControl_header.SelectedTab)
        Assert.False(f.TabControlPanel_imformations.Visible)
    End Sub

    ' A gap left empty in the glazing step does not stop the installation step from opening.
    <Fact>
    Public Sub InstallationNodeOpensWithAnEmptiedGap()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.cboEpaisseurDeLame02.Text = ""

        Profile.Handler(f, "No_Disposition_Miseenoeuvre_NodeClick", f.No_Disposition_Miseenoeuvre)

        Assert.Same(f.Tap_dimensions, f.TabControl_header.SelectedTab)
    End Sub

End Class
