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

End Class
