' INI files, where the program keeps its settings (Coordonnees.INI, Verres.INI, projects).
Public Class IniTests

    <Fact>
    Public Sub WrittenValueIsReadBackAndMissingKeyGivesTheDefault()
        Dim profil As String = Profile.Fresh()
        Dim ini As String = Path.Combine(profil, "Init", "Essai.INI")
        SyneFen.ReadWriteINI.INIWrite("CLIENT", "Ville", "Saint-Étienne", ini)
        SyneFen.ReadWriteINI.INIWrite("CLIENT", "Pays", "France", ini)
        ' Ville is written a second time, and the read below expects "Lyon", so a repeated write
        ' replaces the key's value in place.
        SyneFen.ReadWriteINI.INIWrite("CLIENT", "Ville", "Lyon", ini)
        Assert.Equal("Lyon", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "Ville", "?"))
        Assert.Equal("France", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "Pays", "?"))
        ' A missing key and an existing key under another section both give back the default
        ' passed last.
        Assert.Equal("?", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "Tel", "?"))
        Assert.Equal("?", SyneFen.ReadWriteINI.INIRead1(ini, "LANGUE", "Ville", "?"))
    End Sub

End Class
