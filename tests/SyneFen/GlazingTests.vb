' Glazing: a glass picked in the catalogue chooser fills pane 1 ("Verre 1", the 03 controls) of the main window, and one
' with spectral data enables the pane's "Vue spectrale" button; "Mixte" chosen in a gap's gas combo opens the gas-fill dialog, whose Ok writes the mix to the gap.
Public Class GlazingTests

    <Fact>
    Public Sub GlassPickedInTheCatalogueFillsPane1()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' The maker lists hold the catalogue names alone, not their paths.
        For Each c As ComboBox In {f.cboFabricant00, f.cboFabricant01, f.cboFabricant02, f.cboFabricant03}
            Assert.Subset(New HashSet(Of String)(c.Items.Cast(Of Object)().Select(Function(o) CStr(o))), New HashSet(Of String)({"Generique", "VitroNord", "Solaverre"}))
        Next
        f.cboFabricant03.SelectedIndex = 2
        Dim choix As SyneFen.frmChooseVerre = SyneFen.My.MyProject.Forms.frmChooseVerre
        Assert.True(choix.Visible)
        Profile.ChoisirVerre(choix.ControlVerre, "Float clair 6 mm")

        Assert.False(choix.Visible)
        Assert.Equal("Float clair 6 mm", f.lblDesignation03.Text)
        Assert.Equal("6", f.lblEpaisseurDeVerre03.Text)
        Assert.Equal("79", CStr(f.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value))
        Assert.Equal(102, CInt(SyneFen.Declarations.glassID_Spectral03))
    End Sub

    <Fact>
    Public Sub GlassWithSpectralDataPickedEnablesItsPanesSpectralButton()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Assert.False(f.btnSpectral03.Enabled)
        f.cboFabricant03.SelectedIndex = 2
        ' Float clair 4 mm has spectral data (id 101).
        Profile.ChoisirVerre(SyneFen.My.MyProject.Forms.frmChooseVerre.ControlVerre, "Float clair 4 mm")

        Assert.True(f.btnSpectral03.Enabled)
    End Sub

    <Fact>
    Public Sub GlassPickedUnderAnotherMakerNamesThatMakerInItsPane()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' The chooser opened under Generique lists Generique alone; Solaverre is ticked there.
        f.cboFabricant03.SelectedIndex = f.cboFabricant03.Items.IndexOf("Generique")
        Dim choix As SyneFen.frmChooseVerre = SyneFen.My.MyProject.Forms.frmChooseVerre
        Application.DoEvents()
        choix.ControlVerre.chkRechercheVerre.First(Function(c) c.Text = "Solaverre").Checked = True
        Profile.ChoisirVerre(choix.ControlVerre, "Teinte gris 6 mm")

        Assert.Equal("Solaverre", f.cboFabricant03.Text)
        Assert.Equal(SyneFen.Declarations.TradText081, f.txtComposition03.Text)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(w) TypeOf w Is SyneFen.frmChooseVerre)
    End Sub

    <Fact>
    Public Sub MixedGasChosenInTheGapComboOpensTheGasFillDialog()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' A click on the combo of the double glazing's gap: Mono raises MouseDown (never MouseClick), then the pick.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.cboGaz02, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 10, 5, 0)})
        f.cboGaz02.SelectedIndex = 1

        Dim gaz As SyneFen.frmRemplissageLameDAir = SyneFen.My.MyProject.Forms.frmRemplissageLameDAir
        Assert.True(gaz.Visible)
        Assert.Equal(2, CInt(gaz.Tag))
    End Sub

    <Fact>
    Public Sub GasMixWithAClearedBoxIsWrittenToTheGapAtOk()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.cboGaz02, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 10, 5, 0)})
        f.cboGaz02.SelectedIndex = 1
        Dim gaz As SyneFen.frmRemplissageLameDAir = SyneFen.My.MyProject.Forms.frmRemplissageLameDAir
        ' The user empties the krypton box (90% argon and 10% air stay), then presses Ok.
        gaz.TxtPourcentage01.Text = ""

        Profile.Handler(gaz, "cmdRemplissageLameDAirOk_Click", gaz.cmdRemplissageLameDAirOk)

        Assert.Equal(SyneFen.Declarations.TradText266 & " 90%  - " & SyneFen.Declarations.TradText269 & " 10%", f.lblPourcentageDAire02.Text)
    End Sub

End Class
