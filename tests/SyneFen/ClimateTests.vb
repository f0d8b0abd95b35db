' Climate conditions: a city picked on the map fills frmSelectValue; its OK runs Climato.exe and copies the fluxes
' and temperatures of Temp\Meteo.txt into the conditions grid of the main window.
Public Class ClimateTests

    <Fact>
    Public Sub CityOfTheMapGivesTheConditionsOfClimato()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Profile.Handler(f, "cmdThermiqueToDifine_Click", f.cmdThermiqueToDifine)
        Dim carte As SyneFen.frmMapWorld = SyneFen.My.MyProject.Forms.frmMapWorld
        carte.lstContinent.SelectedItem = "Europe"
        carte.lstCountry.SelectedItem = "France"
        carte.cboSearchState.SelectedItem = "Auvergne-Rhône-Alpes"
        carte.cboSearchCity.SelectedItem = "Lyon"
        Profile.Handler(carte, "btnOk_Click", carte.btnOk)
        Dim choix As SyneFen.frmSelectValue = SyneFen.My.MyProject.Forms.frmSelectValue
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

End Class
