' Languages: the language menu translates the main window and the message texts, keeps the loaded makers, and keeps the choice for the next start.
Public Class LanguageTests

    <Fact>
    Public Sub EnglishMenuTranslatesAndKeepsTheChoice()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Assert.Equal("Projet / Référence :", f.lblProjet00.Text)
        Dim francais As String = SyneFen.Declarations.TradText001

        f.mnuLangueAnglais_Click(f.mnuLangueAnglais, EventArgs.Empty)

        Assert.Equal("Project / Reference:", f.lblProjet00.Text)
        Assert.Equal("&Quit", f.mnuQuitter.Text)
        Assert.NotEqual(francais, SyneFen.Declarations.TradText001)
        Assert.Equal("Anglais", SyneFen.ReadWriteINI.INIRead1(Path.Combine(profil, "Init", "Coordonnees.INI"), "LANGUE", "LangueUtilisee", ""))
    End Sub

    ' The glass makers and the blind maker stay; the blind list's manual entry then reads English and opens the
    ' manual form (in English), not the chooser.
    <Fact>
    Public Sub EnglishMenuKeepsTheLoadedMaker()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Assert.Equal("Generique", f.cboFabricant03.Text)
        f.chkStore00.Checked = True
        f.cboStore02.SelectedIndex = 0
        f.cboStore03.SelectedItem = "TexSol"
        SyneFen.My.MyProject.Forms.frmChooseStore.Close()

        f.mnuLangueAnglais_Click(f.mnuLangueAnglais, EventArgs.Empty)

        Assert.Equal("Generique", f.cboFabricant03.Text)
        Assert.Equal("Generique", f.cboFabricant02.Text)
        Assert.Equal("TexSol", f.cboStore03.Text)
        Assert.Equal({"Manual input", "User database"}, {f.cboStore03.Items(0), f.cboStore03.Items(1)})
        f.cboStore03.SelectedIndex = 0
        Assert.Equal({"frmSaisieDuStoreToile"}, Application.OpenForms.Cast(Of Form)().Select(Function(w) w.Name).Where(Function(n) n.Contains("Store")))
        Assert.Equal("Fabric blind characteristics", SyneFen.My.MyProject.Forms.frmSaisieDuStoreToile.fraSaisieDuStore01.Text)
    End Sub

    ' The glass and blind choosers are new windows at each opening (the main window closes them first), so they
    ' translate themselves as they open.
    <Fact>
    Public Sub EnglishChoosersOpenInEnglish()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.mnuLangueAnglais_Click(f.mnuLangueAnglais, EventArgs.Empty)

        f.cboFabricant03.SelectedIndex = 2
        Dim verre As SyneFen.frmChooseVerre = SyneFen.My.MyProject.Forms.frmChooseVerre
        Assert.Equal("Search for a glass in the database", verre.ControlVerre.fraRechercheVerre.Text)
        Assert.Equal("&Cancel", verre.ControlVerre.cmdRechercheVerreAnnuler.Text)
        verre.Close()

        f.chkStore00.Checked = True
        f.cboStore02.SelectedIndex = 0
        f.cboStore03.SelectedItem = "TexSol"
        Dim store As SyneFen.frmChooseStore = SyneFen.My.MyProject.Forms.frmChooseStore
        Application.DoEvents()
        Assert.Equal("All ranges", store.ControlStore.chkRechercheStore00.Text)
        Assert.Equal("&Cancel", store.ControlStore.cmdRechercheStoreAnnuler.Text)
        store.Close()
    End Sub

End Class
