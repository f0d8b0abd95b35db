' Start of SyneFen: the user profile, the globals, the language read back, and the main window.
Public Class StartTests

    <Fact>
    Public Sub StartLaysOutTheProfileAndSetsTheGlobals()
        Dim profil As String = Profile.Fresh()
        Assert.True(File.Exists(Path.Combine(profil, "Init", "Coordonnees.INI")))
        Assert.True(File.Exists(Path.Combine(profil, "DefaultFiles", "Default_user.sv")))
        Assert.EndsWith("SyneFen\v5.2\Profile", SyneFen.Declarations.PATHTEMP)
        Assert.Equal("Français", SyneFen.Declarations.Langage)
        Assert.Equal("fr-FR", SyneFen.Declarations.culture.Name)
        Assert.False(String.IsNullOrEmpty(SyneFen.Declarations.TradText001))
    End Sub

    <Fact>
    Public Sub TheSavedLanguageIsReadBackAtTheNextStart()
        Profile.Fresh()
        SyneFen.ReadWriteINI.INIWrite("LANGUE", "LangueUtilisee", "Anglais", SyneFen.Declarations.PATHTEMP & "\Init\Coordonnees.INI")
        Profile.Start()
        Assert.Equal("Anglais", SyneFen.Declarations.Langage)
        Assert.Equal("en-US", SyneFen.Declarations.culture.Name)
        ' The main window's default project, saved in French, leaves the language as it is.
        Assert.Equal("Project / Reference:", Profile.MainWindow().lblProjet00.Text)
        Assert.Equal("Anglais", SyneFen.Declarations.Langage)
    End Sub

    <Fact>
    Public Sub TheMainWindowOpensOnTheDefaultProjectWithNoMessage()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Assert.Empty(Profile.Messages)
        Assert.Equal(96, f.cboLocalisation.Items.Count)
    End Sub

End Class
