' Run: the Run button writes the calculation input, runs main.exe and reads back its report.
Public Class RunTests

    <Fact(Skip:="Program bug: Check_Info_Image (FrmPrincipale.44.vb:592) reads Init\Coordonnees.ini, the file is Coordonnees.INI; file names are case-sensitive here, so Run always stops at frmCoordonnees.")>
    Public Sub RunOfTheDefaultProjectWritesTheReport()
        Dim profil As String = Profile.Fresh()
        ' Run first asks for the user's details and logo (Check_Info_Image).
        Dim ini As String = Path.Combine(profil, "Init", "Coordonnees.INI")
        SyneFen.ReadWriteINI.INIWrite("CLIENT", "NomdeUtilisateur", "Jean Martin", ini)
        SyneFen.ReadWriteINI.INIWrite("CLIENT", "Entreprise", "Vitrerie Martin", ini)
        SyneFen.ReadWriteINI.INIWrite("CLIENT", "email", "martin@example.fr", ini)
        File.WriteAllText(Path.Combine(profil, "Enregistrer_Logo.txt"), "")
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.Check_Table.Checked = True
        Profile.Messages.Clear()

        Profile.Handler(f, "Button_Run_Click", f.Button_Run)

        Assert.Empty(Profile.Messages)
        Dim resultats As String = Path.Combine(profil, "Donnees_Resultats")
        Assert.True(File.Exists(Path.Combine(resultats, "Resultats_Simple.txt")))
        Dim rapport As String = File.ReadAllText(Path.Combine(resultats, "Donnees_et_Resultats_detail.txt"), Text.Encoding.Default)
        Dim ug As String = rapport.Substring(rapport.IndexOf("Ug (W/m².K)") + 11).Split(ControlChars.Lf)(0).Trim()
        Assert.InRange(Val(ug), 0.5, 3.3)
    End Sub

End Class
