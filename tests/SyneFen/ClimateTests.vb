' Climate conditions: a city picked on the map fills frmSelectValue; its OK runs Climato.exe and copies the fluxes
' and temperatures of Temp\Meteo.txt into the conditions grid of the main window. The snow loads follow the department
' and the canton chosen on the Localisation page.
Public Class ClimateTests

    <Fact>
    Public Sub CityOfTheMapGivesTheConditionsOfClimato()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim choix As SyneFen.frmSelectValue = Lyon(f)
        Assert.Equal("45.76", choix.txtLatitude.Tag.ToString().Replace(",", "."))
        Profile.Messages.Clear()

        choix.btnOk_Click(choix.btnOk, EventArgs.Empty)

        Assert.Empty(Profile.Messages)
        ' First data line of Flux_1 (north, spring): number, flux, temperature, diffuse flux, night temperature.
        Dim meteo() As String = File.ReadAllLines(Path.Combine(profil, "Temp", "Meteo.txt"))(1).Split(","c)
        Assert.InRange(Val(meteo(1)), 50, 1200)
        Assert.Equal(meteo(1), CStr(f.T_MSFlexGridCondition.Rows(5).Cells(3).Value))
        Assert.Equal(meteo(2), CStr(f.T_MSFlexGridCondition.Rows(5).Cells(6).Value))
        Assert.Equal(meteo(4), CStr(f.T_MSFlexGridCondition.Rows(5).Cells(8).Value))
        Assert.Equal("Lyon - Auvergne-Rhône-Alpes - France", f.lblCityCountry.Text)
    End Sub

    <Fact>
    Public Sub TheCityDialogReadsADecimalWithADotOrACommaWhateverTheCulture()
        ' The start sets en-US, where "45,5" gave 455; under Mono the thread keeps the user's culture (LANG),
        ' where "45.5" and an altitude of 35.5 threw.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim profil As String = Profile.Fresh()
            Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
            Dim choix As SyneFen.frmSelectValue = Lyon(f)
            For Each saisie In {"en-US 45,5", "fr-FR 45.5"}
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(saisie.Split(" "c)(0))
                choix.dgvTempSelectValue.Rows(0).Cells(3).Value = saisie.Split(" "c)(1)
                Profile.Handler(choix, "btnValidate_Click", choix.btnValidate)
                Assert.Equal(45.5, CDbl(choix.txtTmax.Text))
            Next
            choix.txtAltitude.Text = "35.5"
            choix.btnOk_Click(choix.btnOk, EventArgs.Empty)
            Assert.Contains("""Altitude"",35.5", File.ReadAllLines(Path.Combine(profil, "Temp", "Climato.txt")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub SnowLoadsFollowTheDepartmentAndTheCanton()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim departement = Sub(no As String) f.cboLocalisation.SelectedIndex = f.cboLocalisation.Items.Cast(Of Object)().ToList().FindIndex(Function(o) CStr(o).StartsWith(no & " "))
        Dim charges = Function() New String() {f.txtLocalisation02.Text, f.Charge_neige_base00.Text, f.Charge_neige_base01.Text, f.Charge_neige_base02.Text, f.Charge_neige_base04.Text}
        ' Isère: its last canton (C2) is taken, then the other cantons (C1) are clicked. The site is below 200 m.
        departement("38")
        Assert.Equal({"C2", "550", "900", "1080", "1350"}, charges())
        Profile.Handler(f, "OptLocalisation1_04_Click", f.OptLocalisation1_04)
        Assert.Equal({"C1", "550", "900", "0", "0"}, charges())
        ' Paris is zone A1 as a whole.
        departement("75")
        Assert.Equal({"A1", "350", "600", "0", "0"}, charges())
    End Sub

    <Fact>
    Public Sub SpecificConditionsGiveTheNorthWestTheFluxesOfTheNorthEast()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()

        f.optThermique01.Checked = True

        ' Permanent thermal breakage: north-west spring, summer and autumn as north-east (353, 621, 353 W/m²).
        Dim flux = Function(premier As Integer) Enumerable.Range(premier, 3).Select(Function(i) CStr(f.T_MSFlexGridCondition.Rows(i).Cells(3).Value)).ToArray()
        Assert.Equal(flux(49), flux(73))
    End Sub

    ' Lyon picked on the map opened from the Thermique page, as the user does; gives the city dialog it opens.
    Private Function Lyon(ByVal f As SyneFen.FrmPrincipale) As SyneFen.frmSelectValue
        Profile.Handler(f, "cmdThermiqueToDifine_Click", f.cmdThermiqueToDifine)
        Dim carte As SyneFen.frmMapWorld = SyneFen.My.MyProject.Forms.frmMapWorld
        carte.lstContinent.SelectedItem = "Europe"
        carte.lstCountry.SelectedItem = "France"
        carte.cboSearchState.SelectedItem = "Auvergne-Rhône-Alpes"
        carte.cboSearchCity.SelectedItem = "Lyon"
        Profile.Handler(carte, "btnOk_Click", carte.btnOk)
        Return SyneFen.My.MyProject.Forms.frmSelectValue
    End Function

End Class
