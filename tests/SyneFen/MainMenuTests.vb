' Main window menus: recent projects in the File menu, the 2D and 3D sketches, licence information and the Modules
' and Update tools.
Public Class MainMenuTests

    <Fact>
    Public Sub OpenedProjectsAreListedAndReopenedFromTheFileMenu()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim a As String = Path.Combine(profil, "Document SyneFen", "Martin.sv")
        Dim b As String = Path.Combine(profil, "Document SyneFen", "Durand.sv")
        For Each nom As String In {a, b}
            f.txtInformations00.Text = Path.GetFileNameWithoutExtension(nom)
            ' Each project is saved and then loaded, so its file exists and the window holds it
            ' before its path is logged.
            SyneFen.MdlEnCours.SaveAllName(f, nom, False)
            ' What Open does with the file its dialog gave (FrmPrincipale.NouveauOuvrirQuitter.vb:238-250).
            SyneFen.MdlEnCours.LoadAllName(f, nom, True)
            ' Write_File_Log is private, hence reflection; it records the path in FileOpen_Log.txt
            ' under PATHTEMP, and Load_Menu_File_Opened then rebuilds the File menu entries from
            ' that log.
            f.GetType().GetMethod("Write_File_Log", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {SyneFen.Declarations.PATHTEMP & "\Temp\FileOpen_Log.txt", nom})
            f.Load_Menu_File_Opened()
        Next
        ' The path logged last comes first: b, then a; with only two entries the third slot stays
        ' hidden.
        Assert.Equal({b, a}, {f.mnuFichier1.Text, f.mnuFichier2.Text})
        Assert.False(f.mnuFichier3.Visible)
        Profile.Messages.Clear()

        Profile.Handler(f, "mnuFichier2_Click", f.mnuFichier2)

        ' Reopening from the menu raises no message box.
        Assert.Empty(Profile.Messages)
        Assert.Equal("Martin", f.txtInformations00.Text)
        ' Tag holds each entry's path; the reopened project a now leads the list.
        Assert.Equal({a, b}, {f.mnuFichier1.Tag, f.mnuFichier2.Tag})
    End Sub

    <Fact>
    Public Sub SketchViewsOpenInTheMainWindow()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Profile.Messages.Clear()

        Profile.Handler(f, "mnuVue2D_Click", f.mnuVue2D)
        ' DoEvents lets the window finish showing before Visible is read.
        Application.DoEvents()
        Assert.True(SyneFen.My.MyProject.Forms.frmCompositionVitrage.Visible)
        ' Both sketches open as MDI children of the main window.
        Assert.Same(f, SyneFen.My.MyProject.Forms.frmCompositionVitrage.MdiParent)
        Profile.Handler(f, "mnuVue3D_Click", f.mnuVue3D)
        Application.DoEvents()

        Assert.True(SyneFen.My.MyProject.Forms.frmCompositionVitrage3D.Visible)
        Assert.Same(f, SyneFen.My.MyProject.Forms.frmCompositionVitrage3D.MdiParent)
        Assert.Empty(Profile.Messages)
    End Sub

    <Fact>
    Public Sub LicenceInformationShowsNoKeyAndTheToolsWriteNone()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim ini As String = Path.Combine(profil, "Init", "Coordonnees.INI")
        ' The INI bytes are taken before the three handlers run, so the final comparison shows
        ' none of them wrote to it.
        Dim avant() As Byte = File.ReadAllBytes(ini)
        Profile.Messages.Clear()

        Profile.Handler(f, "mnuAproposeLicence_Click", f.mnuAproposeLicence)
        Profile.Handler(f, "mnuGestiondesmodules_Click", f.mnuGestiondesModules)
        Profile.Handler(f, "mnuMiseajour_Click", f.mnuMiseaJour)
        ' InfoVD.exe and updater.exe are started without a wait.
        Threading.Thread.Sleep(3000)

        ' One row for the profile's version folder (v5.2), with an empty key: the profile has no [TELDERO] key.
        Dim grille As DataGridView = SyneFen.My.MyProject.Forms.frmLicenseInfo.gridLicense
        Assert.Equal(1, grille.RowCount)
        Assert.Equal({"SyneFen 5.2", ""}, {CStr(grille.Rows(0).Cells(0).Value), CStr(grille.Rows(0).Cells(1).Value)})
        ' None of the three handlers shows a message box.
        Assert.Empty(Profile.Messages)
        Assert.Equal(avant, File.ReadAllBytes(ini))
    End Sub

End Class
