' Licence gate: the glass workshop entries stay greyed without a licence key.
Public Class LicenceTests

    <Fact>
    Public Sub WithoutKeyTheWorkshopStaysGreyed()
        Dim profil As String = Profile.Fresh()
        ' The fresh profile has no [TELDERO] AffichageMessage value, so the read falls back to the
        ' empty default and the window starts keyless.
        Assert.Equal("", SyneFen.ReadWriteINI.INIRead1(Path.Combine(profil, "Init", "Coordonnees.INI"), "TELDERO", "AffichageMessage", ""))
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim atelier As Control() = {f.Check_Modifierlepaisseur_dunverreconnu, f.Check_Modifierlepaisseurdesverres_dunfeuillete, f.Check_Utiliser, f.Check_collerunecouche, f.Check_Remplacer}
        For Each c As Control In atelier
            ' All five boxes are enabled first, so the check proves Grisage_Clef greys them
            ' itself.
            c.Enabled = True
        Next
        f.Grisage_Clef()
        For Each c As Control In atelier
            Assert.False(c.Enabled, c.Name)
        Next
    End Sub

End Class
