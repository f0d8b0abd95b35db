' Blind entry by hand (the first entry of the blind's library list): Add of frmSaisieDuStore (venetian) and of
' frmSaisieDuStoreToile (fabric) appends the blind to a user file; OK fills the main window's blind grids.
Public Class BlindEntryTests

    <Fact>
    Public Sub TypedVenetianBlindIsAddedToTheUserBase()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.chkStore00.Checked = True
        f.cboStore02.SelectedIndex = 1
        f.cboStore03.SelectedIndex = 0
        Dim s As SyneFen.frmSaisieDuStore = SyneFen.My.MyProject.Forms.frmSaisieDuStore
        s.cboFilename.SelectedItem = "Mes_stores"
        s.cboFabricant.Text = "Stores Test" : s.cboGamme.Text = "Alu" : s.cboDesignation.Text = "Lame 25 blanche"
        s.CboStore05.SelectedIndex = 1
        Dim v() As String = {"10", "8", "60", "32", "85", "60", "32", "85", "6", "62", "32", "62", "32"}
        Dim boites() As TextBox = {s.txtStore02, s.txtStore03, s.txtStore04, s.txtStore05, s.txtStore06, s.txtStore07, s.txtStore08, s.txtStore09, s.txtStore10, s.txtStore11, s.txtStore12, s.txtStore13, s.txtStore14}
        For i As Integer = 0 To 12 : boites(i).Text = v(i) : Next
        Profile.Messages.Clear()

        Profile.Handler(s, "cmdSaisieDuStore00_Click", s.cmdSaisieDuStore00)

        Assert.Equal({SyneFen.Declarations.TradText275}, Profile.Messages)
        Dim ligne() As String = File.ReadAllLines(Path.Combine(profil, "Base Utilisateur", "Stores", "Venitien", "Mes_stores.vdd"), Text.Encoding.Default).Last().Split(ControlChars.Tab)
        Assert.Equal({"Stores Test", "Alu", "Lame 25 blanche", "8", "60", "6", "10"}, {ligne(0), ligne(1), ligne(2), ligne(4), ligne(5), ligne(9), ligne(14)})

        ' OK puts the blind's values in the main window's grids, and the calculation input carries them.
        Profile.Handler(s, "cmdSaisieDuStore01_Click", s.cmdSaisieDuStore01)
        Assert.Equal({"8", "60", "32", "85", "60", "32", "85"}, f.T_grdCarEnerg_Store.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray())
        Assert.Equal({"6", "62", "32", "62", "32"}, f.T_grdCarLum_Store.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray())
        Dim entree As String = Path.Combine(profil, "VD.Tmp")
        SyneFen.LectureEcriture.SaveAs(entree)
        Assert.Contains("""Energie store"",8,60,32,85,60,32,85", File.ReadAllLines(entree, Text.Encoding.Default))
    End Sub

    <Fact>
    Public Sub TypedFabricBlindIsAddedToTheUserBase()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()

        AjouterToile(f)

        Assert.Equal({SyneFen.Declarations.TradText275}, Profile.Messages)
        Dim ligne() As String = File.ReadAllLines(Path.Combine(profil, "Base Utilisateur", "Stores", "Toile", "Mes_stores.vdd"), Text.Encoding.Default).Last().Split(ControlChars.Tab)
        Assert.Equal({"Toiles Test", "Screen", "Screen 5 gris", "12", "10", "0.6", "5", "0", "0"}, {ligne(0), ligne(1), ligne(2), ligne(4), ligne(9), ligne(12), ligne(14), ligne(18), ligne(19)})
    End Sub

    ' Picking one maker of the user file, then another, lists only the second maker's ranges.
    <Fact>
    Public Sub FabricRangesFollowTheChosenMaker()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        AjouterToile(f)
        f.cboStore03.SelectedIndex = 0
        Dim s As SyneFen.frmSaisieDuStoreToile = SyneFen.My.MyProject.Forms.frmSaisieDuStoreToile
        s.cboFilename.SelectedItem = "Mes_stores"

        s.cboFabricant.SelectedItem = "Utilisateur"
        s.cboFabricant.SelectedItem = "Toiles Test"

        Assert.Equal({"Screen"}, s.cboGamme.Items.Cast(Of Object)().Select(Function(g) CStr(g)).ToArray())
    End Sub

    ' Spectral fabric entry: picking the user file's blind while its spectral base is gone tells the user.
    <Fact>
    Public Sub FabricBlindWhoseSpectralBaseIsGoneSaysSo()
        Dim profil As String = Profile.Fresh()
        Dim s As SyneFen.frmSaisieDuStoreToile = ToileSpectrale(Profile.MainWindow())
        File.Delete(Path.Combine(profil, "Base Utilisateur", "Vitrages", "SpectralDB", "VD_Spectral_User.db"))
        s.cboFilename.SelectedItem = "Mes_stores"
        s.cboFabricant.SelectedItem = "Utilisateur"
        s.cboGamme.SelectedItem = "Screen 10%"
        Profile.Messages.Clear()

        s.cboDesignation.SelectedItem = "Screen 10% beige"

        Assert.Single(Profile.Messages)
    End Sub

    ' Spectral fabric entry: Calcul with Spectral_Module.exe missing from the program folder tells the user.
    <Fact>
    Public Sub FabricCalculationWithoutTheSpectralProgramSaysSo()
        Profile.Fresh()
        Dim s As SyneFen.frmSaisieDuStoreToile = ToileSpectrale(Profile.MainWindow())
        For l As Integer = 300 To 2500 Step 200
            s.dgvDesDataSpectral.Rows.Add(CStr(l), "80", "8", "9")
        Next
        Profile.Messages.Clear()
        Profile.SansProgramme("Spectral_Module.exe", Sub() Profile.Handler(s, "btnCalcul_Click", s.btnCalcul))

        Assert.Single(Profile.Messages)
    End Sub

    ' Spectral fabric entry: a spectral file written with decimal points loads into the grid under a
    ' comma-decimal culture (fr-FR) too, as read and without a message.
    <Fact>
    Public Sub DotDecimalSpectralFileLoadsUnderACommaCulture()
        Dim profil As String = Profile.Fresh()
        Dim s As SyneFen.frmSaisieDuStoreToile = ToileSpectrale(Profile.MainWindow())
        Dim fichier As String = Path.Combine(profil, "Toile.txt")
        File.WriteAllLines(fichier, Enumerable.Range(0, 12).Select(Function(i) (300 + 200 * i) & vbTab & "42.5" & vbTab & "8.25" & vbTab & "9.5"))
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Try
            Profile.DansLeDialogue(fichier, Sub() Profile.Handler(s, "cdmBrowseDB_Click", s.cdmBrowseDB))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        Assert.Empty(Profile.Messages)
        Assert.Equal({"300", "42.5", "8.25", "9.5"}, s.dgvDesDataSpectral.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray())
        Assert.Equal("2500", CStr(s.dgvDesDataSpectral.Rows(11).Cells(0).Value))
    End Sub

    ' Opens the fabric entry form of the main window with the blind's spectral box checked.
    Private Function ToileSpectrale(ByVal f As SyneFen.FrmPrincipale) As SyneFen.frmSaisieDuStoreToile
        f.chkTypesDeCalculs13.Checked = True
        f.chkStore00.Checked = True
        f.chkSpectralStore.Checked = True
        f.cboStore02.SelectedIndex = 0
        f.cboStore03.SelectedIndex = 0
        Dim s As SyneFen.frmSaisieDuStoreToile = SyneFen.My.MyProject.Forms.frmSaisieDuStoreToile
        Assert.True(s.btnCalcul.Enabled)
        Return s
    End Function

    ' Opens the fabric entry form of the main window (the blind's first list entry) and adds the Toiles Test
    ' blind to the user file Mes_stores with its Add button.
    Private Sub AjouterToile(ByVal f As SyneFen.FrmPrincipale)
        f.chkStore00.Checked = True
        f.cboStore02.SelectedIndex = 0
        f.cboStore03.SelectedIndex = 0
        Dim s As SyneFen.frmSaisieDuStoreToile = SyneFen.My.MyProject.Forms.frmSaisieDuStoreToile
        s.cboFilename.SelectedItem = "Mes_stores"
        s.cboFabricant.Text = "Toiles Test" : s.cboGamme.Text = "Screen" : s.cboDesignation.Text = "Screen 5 gris"
        s.CboStore05.SelectedIndex = 2 : s.ComboCertif.SelectedIndex = 0
        Dim v() As String = {"0.6", "420", "5", "M1", "12", "30", "85", "28", "85", "10", "29", "27"}
        Dim boites() As TextBox = {s.Text1_01, s.Text1_02, s.txtStore02, s.Text1_03, s.txtStore03, s.txtStore04, s.txtStore06, s.txtStore07, s.txtStore09, s.txtStore10, s.txtStore11, s.txtStore13}
        For i As Integer = 0 To 11 : boites(i).Text = v(i) : Next
        Profile.Messages.Clear()
        Profile.Handler(s, "cmdSaisieDuStore00_Click", s.cmdSaisieDuStore00)
    End Sub

    ' A peripheral space (top) typed while the blind-glazing distance is still empty stays as typed
    ' when its box is left.
    <Fact>
    Public Sub PeripheralSpaceTypedBeforeTheBlindDistanceIsKept()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Profile.Handler(f, "No_Store_NodeClick", f.No_Store)
        f.chkStore00.Checked = True
        f.txtStore00.Text = ""
        Assert.True(f.txtStore00.Focus())
        Assert.True(f.txtStore01.Focus())
        f.txtStore01.Text = "500"
        Assert.True(f.txtStore02.Focus())
        Application.DoEvents()

        Assert.Equal("500", f.txtStore01.Text)
        Assert.False(f.lblStore26.Visible)
    End Sub

    ' Delete in the blind search before a blind is picked in its grid: the user is told why nothing was deleted.
    <Fact>
    Public Sub BlindSearchDeleteWithoutABlindSaysSo()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.chkStore00.Checked = True
        f.cboStore02.SelectedIndex = 0
        Dim r As SyneFen.frmRechercheStore = SyneFen.My.MyProject.Forms.frmRechercheStore
        r.Show()
        Profile.Messages.Clear()

        Profile.Handler(r, "btnDeleteStore_Click", r.btnDeleteStore)

        Assert.Single(Profile.Messages)
        r.Close()
    End Sub

    ' XP P50 blind search: deleting one blind of a user file leaves the other blinds' lines as they were, accents
    ' included.
    <Fact>
    Public Sub DeletingABlindKeepsTheOtherLinesAccents()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim fichier As String = Path.Combine(profil, "Base Utilisateur", "Stores", "Toile", "Mes_stores.vdd")
        Dim ligne As String = File.ReadAllLines(fichier, Text.Encoding.Default)(0).Replace("Screen 10% beige", "Screen 10% cr" & ChrW(232) & "me")
        File.AppendAllText(fichier, ligne & vbCrLf, Text.Encoding.Default)
        Profile.Handler(f, "mnuSolarFactorXP50_Click", f.mnuSolarFactorXP50)
        Dim x As SyneFen.frmXPP50 = SyneFen.My.MyProject.Forms.frmXPP50
        x.chk_ParoiVitree_ExistenceDunStore.Checked = True
        x.cboStore02.SelectedIndex = 0
        Dim r As SyneFen.frmRechercheStore_XPP50 = SyneFen.My.MyProject.Forms.frmRechercheStore_XPP50
        r.Show()
        r.ListRechercheBase.SelectedItem = "Mes_stores"
        Profile.Handler(r, "ListRechercheBase_Click", r.ListRechercheBase)
        r.listRechercheFournisseur.SelectedItem = "Utilisateur"
        Profile.Handler(r, "listRechercheFournisseur_Click", r.listRechercheFournisseur)
        r.T_grdBaseStore.CurrentCell = r.T_grdBaseStore.Rows(0).Cells(1)
        Profile.Messages.Clear()

        Profile.Handler(r, "btnDeleteStore_Click", r.btnDeleteStore)

        Assert.Equal({SyneFen.Declarations.TradText471}, Profile.Messages)
        Assert.Equal({ligne}, File.ReadAllLines(fichier, Text.Encoding.Default))
        r.Close()
        x.Close()
    End Sub

End Class
