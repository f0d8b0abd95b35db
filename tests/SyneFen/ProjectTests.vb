' Projects: the main window saved to a project file (SaveAllName, as Save does) and read back (LoadAllName, as Open does);
' a recent project reopened from the File menu, then saved; a venetian blind project reopened without its blind forms; the glazing and its sketch in the main window, and the bay sketch with a zero height; a project with an obstacle reopened with its presence ticked; a save that cannot write its file says so.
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

    ' A project with specific thermal conditions, saved by SaveAs and read back by Ouvrir_Fichier: its city goes
    ' back to the city label, pane 2's glass keeps its designation, and pane 1's energy and light values keep their
    ' decimals.
    <Fact>
    Public Sub ThermalProjectIsReadBackWithItsCityAndGlassValues()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim fichier As String = Path.Combine(profil, "VD.Tmp")
        f.optThermique01.Checked = True
        f.lblCityCountry.Text = "Lyon - France"
        Dim verre As String = f.lblDesignation01.Text
        f.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value = "7.5"
        f.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value = "7.5"
        SyneFen.LectureEcriture.SaveAs(fichier)

        f.lblCityCountry.Text = ""
        SyneFen.LectureEcriture.Ouvrir_Fichier(fichier)

        Assert.Equal({"Lyon - France", verre, "7.5", "7.5"}, {f.lblCityCountry.Text, f.lblDesignation01.Text, CStr(f.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value), CStr(f.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value)})
    End Sub

    <Fact>
    Public Sub RecentProjectReopenedIsTheOneEnregistrerWrites()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim a As String = Path.Combine(profil, "Document SyneFen", "villa_dupont.sv")
        Dim b As String = Path.Combine(profil, "Document SyneFen", "projet_b.sv")
        SyneFen.MdlEnCours.SaveAllName(f, a, False)
        SyneFen.MdlEnCours.SaveAllName(f, b, False)
        ' Project A was opened last (Ouvrir keeps its path); B is the first recent file.
        SyneFen.Declarations.sPathSave = a
        f.GetType().GetMethod("Write_File_Log", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {SyneFen.Declarations.PATHTEMP & "\Temp\FileOpen_Log.txt", b})
        f.Load_Menu_File_Opened()

        Profile.Handler(f, "mnuFichier1_Click", f.mnuFichier1)
        f.txtInformations00.Text = "Projet B"
        f.mnuEnregistrer_Click(f.mnuEnregistrer, EventArgs.Empty)

        Assert.Contains("txtInformations00.Text=Projet B", File.ReadAllText(b))
        Assert.DoesNotContain("Projet B", File.ReadAllText(a))
    End Sub

    <Fact>
    Public Sub EnregistrerThatCannotWriteSaysSo()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        SyneFen.Declarations.sPathSave = Path.Combine(profil, "Absent", "projet.sv")
        f.mnuEnregistrer_Click(f.mnuEnregistrer, EventArgs.Empty)
        Assert.Contains(SyneFen.Declarations.TradText153, Profile.Messages)

        ' The default file too, where a folder stands in its place.
        Profile.Messages.Clear()
        Dim defaut As String = Path.Combine(profil, "DefaultFiles", "Default_user.sv")
        File.Delete(defaut)
        Directory.CreateDirectory(defaut)
        f.mnuEnregistrerfichierpardefaut_Click(f.mnuEnregistrerFichierparDefaut, EventArgs.Empty)
        Assert.Equal({SyneFen.Declarations.TradText153}, Profile.Messages)
    End Sub

    <Fact>
    Public Sub GlassChosenForPane3GivesTheNewTotalAndHeader()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.cboNbVerre.Text = "3"
        f.cboGaz01.SelectedIndex = 0
        f.cboEpaisseurDeLame01.Text = "12"
        f.cboFabricant01.SelectedIndex = 2
        Profile.ChoisirVerre(SyneFen.My.MyProject.Forms.frmChooseVerre.ControlVerre, "Float clair 6 mm")

        ' 4 + 16 + 4 + 12 + 6
        Assert.Equal("42", f.lblEpaisseurTotal.Text)
        Assert.EndsWith("4 + 12 + Float clair 6 mm 6", f.txtInformations01.Text)
    End Sub

    <Fact>
    Public Sub VenetianBlindProjectReopensWithItsSlatsAndNoBlindForm()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim fichier As String = Path.Combine(profil, "Document SyneFen", "Store.sv")
        f.chkStore00.Checked = True
        f.cboStore02.SelectedIndex = 1
        f.cboStore03.SelectedIndex = 2
        SyneFen.My.MyProject.Forms.frmChooseStore.Close()
        ' Tint "Autre": the slat form, filled and confirmed.
        f.cboStore05.SelectedIndex = 0
        Dim lames As SyneFen.frmSaisieStoVeniVert = SyneFen.My.MyProject.Forms.frmSaisieStoVeniVert
        lames.Te_Sto_Veni_Vert.Text = "5" : lames.Re1_Sto_Veni_Vert.Text = "55" : lames.Emn1_Sto_Veni_Vert.Text = "85"
        Profile.Handler(lames, "Command1_Click", lames.Command1)
        SyneFen.MdlEnCours.SaveAllName(f, fichier, False)

        f = Profile.MainWindow()
        SyneFen.MdlEnCours.LoadAllName(f, fichier, False)

        Dim ouvertes = Application.OpenForms.Cast(Of Form)().Select(Function(w) w.Name)
        Assert.DoesNotContain("frmChooseStore", ouvertes)
        Assert.DoesNotContain("frmSaisieStoVeniVert", ouvertes)
        Assert.Equal({"5", "55", "40", "85"}, f.T_grdCarEnergVenitVert.Rows(0).Cells.Cast(Of DataGridViewCell)().Take(4).Select(Function(c) CStr(c.Value)).ToArray())
    End Sub

    ' A new project in a fresh profile, its sketch opened (View 2D).
    Private Function NewProjectWithItsSketch() As SyneFen.FrmPrincipale
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Profile.Handler(f, "mnuVue2D_Click", f.mnuVue2D)
        Application.DoEvents()
        Return f
    End Function

    ' The sketch as it is drawn now.
    Private Function Sketch() As Drawing.Bitmap
        Dim croquis As PictureBox = SyneFen.My.MyProject.Forms.frmCompositionVitrage.PictComp
        Dim image As New Drawing.Bitmap(croquis.Width, croquis.Height)
        croquis.DrawToBitmap(image, New Drawing.Rectangle(0, 0, image.Width, image.Height))
        Return image
    End Function

    <Fact>
    Public Sub ShippedDefaultProjectDrawsTheSketch()
        NewProjectWithItsSketch()
        Dim noir As Boolean = False
        Using image As Drawing.Bitmap = Sketch()
            ' The panes have black edges; a paint that fails leaves the white background alone.
            For x As Integer = 0 To image.Width - 1 Step 2
                For y As Integer = 0 To image.Height - 1 Step 2
                    If image.GetPixel(x, y).ToArgb() = Drawing.Color.Black.ToArgb() Then noir = True
                Next
            Next
        End Using
        Assert.True(noir)
    End Sub

    <Fact>
    Public Sub BaySketchWithAZeroHeightStillDrawsItsEdges()
        Dim f As SyneFen.FrmPrincipale = NewProjectWithItsSketch()
        ' A height of 0 typed and left: the sketch turns to the bay and is redrawn.
        f.txtDisposition01.Text = "0"
        Profile.Handler(f, "txtDisposition01_Leave", f.txtDisposition01)
        Application.DoEvents()
        Dim bord As Integer = SyneFen.Declarations.Border_color.ToArgb()
        Dim trait As Integer = 0
        Using image As Drawing.Bitmap = Sketch()
            ' The bay's edges, drawn last, lie on one line 1000 mm long; text strokes are far shorter.
            For y As Integer = 0 To image.Height - 1
                Dim suite As Integer = 0
                For x As Integer = 0 To image.Width - 1
                    If image.GetPixel(x, y).ToArgb() = bord Then suite += 1 Else suite = 0
                    trait = Math.Max(trait, suite)
                Next
            Next
        End Using
        Assert.InRange(trait, 40, Integer.MaxValue)
    End Sub

    <Fact>
    Public Sub ObstacleProjectReopensWithItsPresenceTicked()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim fichier As String = Path.Combine(profil, "Document SyneFen", "Obstacle.sv")
        ' Thermal breakage (08), whose change runs Controle_saisie; type 02 of the default project rules obstacles out.
        f.chkTypesDeCalculs02.Checked = False
        f.chkTypesDeCalculs08.Checked = True
        f.ChkPresence_Obst.Checked = True
        SyneFen.MdlEnCours.SaveAllName(f, fichier, False)

        f = Profile.MainWindow()
        SyneFen.MdlEnCours.LoadAllName(f, fichier, False)

        Assert.True(f.ChkPresence_Obst.Checked)
    End Sub

    ' A sill distance larger than the lateral space is typed digit by digit ("1" is below 30); the check waits until
    ' the box is left.
    <Fact>
    Public Sub SillDistanceLargerThanTheLateralSpaceCanBeTyped()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.chkTypesDeCalculs02.Checked = False
        f.chkTypesDeCalculs08.Checked = True
        Profile.Handler(f, "No_Obstade_AllegeOpaque_NodeClick", f.No_Obstade_AllegeOpaque)
        f.ChkPresence_Obst.Checked = True
        f.txtEspace_LatAllege.Text = "30"
        Assert.True(f.txtDistanceAllege.Focus())
        For Each saisie As String In {"1", "12", "120"}
            f.txtDistanceAllege.Text = saisie
        Next
        Application.DoEvents()

        Assert.Equal("120", f.txtDistanceAllege.Text)
        Assert.Empty(Profile.Messages)
    End Sub

End Class
