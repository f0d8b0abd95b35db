' Projects: the main window saved to a project file (SaveAllName, as Save does) and read back (LoadAllName, as Open does).
Public Class ProjectTests

    <Fact>
    Public Sub SavedProjectIsReadBackIntoTheMainWindow()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim fichier As String = Path.Combine(profil, "Document SyneFen", "Essai.sv")
        Dim description As String = "Double vitrage" & Environment.NewLine & "salle de bain"
        f.txtInformations00.Text = "Projet Martin"
        f.txtInformations02.Text = description
        f.cboGaz02.SelectedIndex = 0
        SyneFen.MdlEnCours.SaveAllName(f, fichier, False)

        f.txtInformations00.Text = "autre"
        f.txtInformations02.Text = ""
        f.cboGaz02.SelectedIndex = -1
        Profile.Messages.Clear()
        SyneFen.MdlEnCours.LoadAllName(f, fichier, False)

        Assert.Empty(Profile.Messages)
        Assert.Equal("Projet Martin", f.txtInformations00.Text)
        Assert.Equal(description, f.txtInformations02.Text)
        ' Its key ends with a space ("cboGaz02.SelectedIndex ") in both routines.
        Assert.Equal(0, f.cboGaz02.SelectedIndex)
    End Sub

End Class
