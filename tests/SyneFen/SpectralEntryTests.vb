' Spectral glass entry (frmSaisieDuVitrageSpectral): the calculation runs Spectral_Module.exe on the typed spectrum
' and shows its energy and light values; Add writes the glass to a user file and its spectrum to VD_Spectral_User.db.
Public Class SpectralEntryTests

    <Fact>
    Public Sub TypedSpectrumIsCalculatedAndAdded()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.chkTypesDeCalculs13.Checked = True
        f.cboFabricant03.SelectedIndex = 0
        Dim s As SyneFen.frmSaisieDuVitrageSpectral = SyneFen.My.MyProject.Forms.frmSaisieDuVitrageSpectral
        ' A flat spectrum from 300 to 2500 nm: T 80 %, R1 8 %, R2 9 %.
        For l As Integer = 300 To 2500 Step 200
            s.dgvDesDataSpectral.Rows.Add(CStr(l), "80", "8", "9")
        Next
        Profile.Handler(s, "btnCalcul_Click", s.btnCalcul)
        Assert.Equal("80", s.txtSaisie_Vitrage00.Text)
        Assert.Equal("8", s.txtSaisie_Vitrage01.Text)
        Assert.Equal("80", s.txtSaisie_Vitrage07.Text)
        s.cboFilename.SelectedIndex = s.cboFilename.Items.IndexOf("Base util2")
        s.cboFabricant.Text = "Verrerie Test" : s.cboGamme.Text = "Clair" : s.cboDesignation.Text = "Clair spectral 6"
        s.cboEpaisseur.SelectedItem = "6"
        s.txtSaisie_Vitrage03.Text = "0.84" : s.txtSaisie_Vitrage06.Text = "0.84"
        ' A thickness typed as 0.0 is zero: Add refuses it and saves nothing.
        s.cboEpaisseur.Text = "0.0"
        Profile.Messages.Clear()
        Profile.Handler(s, "cmdSave_Click", s.cmdSave)
        Assert.Equal({SyneFen.Declarations.TradText454}, Profile.Messages)
        s.cboEpaisseur.Text = "6"
        Profile.Messages.Clear()

        Profile.Handler(s, "cmdSave_Click", s.cmdSave)

        Assert.Equal({SyneFen.Declarations.TradText310}, Profile.Messages)
        ' The user base already holds glass 1000001, so the new one is 1000002.
        Dim ligne() As String = File.ReadAllLines(Path.Combine(profil, "Base Utilisateur", "Vitrages", "Base util2.vdd"), Text.Encoding.Default).Last().Split(ControlChars.Tab)
        Assert.Equal({"Clair spectral 6", "Clair", "6", "80", "1000002"}, {ligne(0), ligne(1), ligne(2), ligne(11), ligne(20)})
        Assert.Equal(12, SyneFen.DrawSpectral.Count_Spectral_Energy_With_ID("spectral_energy", 1000002))
    End Sub

End Class
