' Run: the Run button writes the calculation input, runs main.exe and reads back its report.
Public Class RunTests

    <Fact>
    Public Sub RunOfTheDefaultProjectWritesTheReport()
        Dim profil As String = ProfilPret()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.Check_Table.Checked = True
        ' Besides the default types (energy, U, solar factor, light): maximum temperatures, bay solar factor,
        ' thermal breakage, stresses and deflections.
        f.chkTypesDeCalculs03.Checked = True
        f.chkTypesDeCalculs07.Checked = True
        f.chkTypesDeCalculs08.Checked = True
        f.chkTypesDeCalculs09.Checked = True
        ' A building 40 m high (Localisation page).
        f.txtLocalisation01.Text = "40"
        Profile.Messages.Clear()

        ' The Run button is on the results page, opened by the tree's results node.
        Profile.Handler(f, "Node_resultats_NodeClick", f.Node_resultats)
        Profile.Handler(f, "Button_Run_Click", f.Button_Run)

        Assert.Empty(Profile.Messages)
        Dim resultats As String = Path.Combine(profil, "Donnees_Resultats")
        Assert.True(File.Exists(Path.Combine(resultats, "Resultats_Simple.txt")))
        Assert.True(File.Exists(Path.Combine(resultats, "Donnees_et_Resultats_detail1.pdf")))
        ' U tab: the report's Ug.
        Dim ug As String = f.Label_CoefficientUVitrage.Text.Split(ControlChars.Lf)(0).Replace("Ug (W/m².K) : ", "").Trim()
        Assert.InRange(Val(ug), 0.5, 3.3)
        ' Energy tab: Te, Re and Ae of the glazing add up to 100 %.
        Dim energie() As String = f.Label_ResultEnergetiques2.Text.Split(ControlChars.Lf)
        Assert.InRange(Val(energie(0)) + Val(energie(1)) + Val(energie(2)), 99.9, 100.1)
        Assert.InRange(Val(energie(0)), 30.0, 90.0)
        ' Bay solar factor grid: the U row carries the report's Ug, g is a fraction.
        Assert.True(f.Tab_FacteurSolairedeBaie.Visible)
        Assert.Equal("Coefficient U (W/m².K)", CStr(f.Data__FacteurSolairedeBaie.Rows(3).Cells(1).Value))
        Assert.Equal(ug, CStr(f.Data__FacteurSolairedeBaie.Rows(3).Cells(2).Value))
        Assert.InRange(Val(f.Data__FacteurSolairedeBaie.Rows(0).Cells(2).Value), 0.05, 0.95)
        ' Glazing solar factor and light tabs: the same g and TL as the bay grid without blind.
        Assert.Equal("Facteur solaire g : " & CStr(f.Data__FacteurSolairedeBaie.Rows(0).Cells(2).Value), f.Label_FacteurSolaireVitrage1.Text.Split(ControlChars.Lf)(0).Trim())
        Assert.Equal(CStr(f.Data__FacteurSolairedeBaie.Rows(1).Cells(2).Value), f.Label_ResultLumineuses2.Text.Split(ControlChars.Lf)(0).Trim())
        ' Maximum temperatures: summer row, pane 1 outside face above the outdoor 30 °C.
        Assert.StartsWith("Température été", CStr(f.Resultats_Temperature.Rows(1).Cells(0).Value))
        Assert.InRange(Val(f.Resultats_Temperature.Rows(1).Cells(2).Value), 30.0, 90.0)
        ' Thermal breakage of pane 1: summer stress row.
        Assert.Equal("Eté", CStr(f.Resultats_CasseThermique1.Rows(2).Cells(1).Value))
        Assert.True(Val(f.Resultats_CasseThermique1.Rows(2).Cells(3).Value) > 0)
        ' The result list offers the report the print options ask for (details, in the default profile) and
        ' the viewer shows its PDF.
        Assert.True(f.cboResultat.Visible)
        Assert.Equal(1, f.cboResultat.Items.Count)
        Assert.Equal(0, f.cboResultat.SelectedIndex)
        Assert.Equal(Path.Combine(resultats, "Donnees_et_Resultats_detail1.pdf"), Path.GetFullPath(f.SumatraPDFControl.filePath.Replace("\", "/")))
        ' A resize of the panel fits the viewer's window to it, without a message.
        Dim viewer As New SUMATRA_PDF_FRAME
        f.pdfSumatra.Controls.Add(viewer)
        f.pdfSumatra.Size = New Drawing.Size(500, 400)
        Assert.Empty(Profile.Messages)
        Assert.Equal(f.pdfSumatra.ClientSize, viewer.Size)
        ' Stresses and deflections, current part of the wall: extreme wind (ELU) stresses pane 1, normal wind (ELS)
        ' bends it, at the region's normal pressure taken to the building's height and the site's Ks as the NV65 page
        ' takes them.
        Profile.Handler(f, "Node_resultats_Tab_NodeClick", f.Node_resultats_ContraintesetFlechesNV65)
        Assert.True(f.Data_ContraintesetflechesVN10.Visible)
        Assert.StartsWith("Vent extrême", CStr(f.Data_ContraintesetflechesVN10.Rows(0).Cells(0).Value))
        Assert.True(Val(f.Data_ContraintesetflechesVN10.Rows(0).Cells(3).Value) > 0)
        Assert.Equal("ELS", CStr(f.Data_ContraintesetflechesVN11.Rows(0).Cells(1).Value))
        Assert.True(Val(f.Data_ContraintesetflechesVN11.Rows(0).Cells(3).Value) > 0)
        Assert.Equal(Val(f.lblMecanique05.Text) * SyneFen.Neige_Et_Vent.Calcul_qH_Sur_q10() * Val(f.txtMecanique00.Text) * SyneFen.Neige_Et_Vent.Calcul_Delta(), Val(f.Data_ContraintesetflechesVN11.Rows(0).Cells(2).Value), 2)
    End Sub

    <Fact>
    Public Sub RunInputCarriesTheClimateGridAndTheDimensions()
        Dim profil As String = ProfilPret()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.Check_Table.Checked = True
        ' Specific climate conditions with a solar flux of 700; Hauteur 1800 and Largeur 1200 on the Disposition page.
        f.optThermique01.Checked = True
        f.T_MSFlexGridCondition.Rows(0).Cells(3).Value = "700"
        f.txtDisposition01.Text = "1800"
        f.txtDisposition00.Text = "1200"
        Profile.Messages.Clear()

        Profile.Handler(f, "Node_resultats_NodeClick", f.Node_resultats)
        Profile.Handler(f, "Button_Run_Click", f.Button_Run)

        Assert.Empty(Profile.Messages)
        Dim vd As String = File.ReadAllText(Path.Combine(profil, "VD.Tmp"), Text.Encoding.Default)
        Assert.Contains("""Hauteur"",1800", vd)
        Assert.Contains("""Largeur"",1200", vd)
        Dim clim() As String = File.ReadAllLines(Path.Combine(profil, "Cdt_Clim_Specifiques", "Cdt_Clim_Ut.Tmp"), Text.Encoding.Default)
        Assert.Equal(79, clim.Length)
        Assert.StartsWith("""Facteur solaire_ - _ - "",700,", clim(2))
        ' main.exe took the flux of the grid (thermal breakage report, DTU 39 rows).
        Dim rapport() As String = File.ReadAllLines(Path.Combine(profil, "Donnees_Resultats", "Resultats_Simple.txt"), Text.Encoding.Default)
        Assert.Equal("700", rapport(Array.IndexOf(rapport, "Flux solaire (W/m²)") + 1))
    End Sub

    <Fact>
    Public Sub SnowOnASlopedGlazingRaisesTheRunStresses()
        Dim profil As String = ProfilPret()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.Check_Table.Checked = True
        ' Haute-Savoie at 1000 m, the glazing inclined 30°, then Contraintes ticked last as a click does: the ticked
        ' Partie courante row follows the site and the slope, so the run gives the stress it gives below.
        f.cboLocalisation.SelectedIndex = f.cboLocalisation.Items.Cast(Of Object)().ToList().FindIndex(Function(o) CStr(o).StartsWith("74 "))
        f.txtLocalisation00.Text = "1000"
        f.txtDisposition11.Text = "30"
        Profile.Messages.Clear()
        f.chkTypesDeCalculs09.Checked = True
        Profile.Handler(f, "chkTypesDeCalculs09_Click", f.chkTypesDeCalculs09)
        Profile.Handler(f, "Node_resultats_NodeClick", f.Node_resultats)
        Profile.Handler(f, "Button_Run_Click", f.Button_Run)
        Dim dernier As Double = Val(f.Data_ContraintesetflechesVN10.Rows(0).Cells(3).Value)
        ' No snow situation ticked on the N84 page.
        f.chkMecanique06.Checked = False
        Profile.Handler(f, "Button_Run_Click", f.Button_Run)
        Dim contrainte As Double = Val(f.Data_ContraintesetflechesVN10.Rows(0).Cells(3).Value)
        Dim pression As Double = Val(f.Data_ContraintesetflechesVN11.Rows(0).Cells(2).Value)

        ' Snow on the current part of the roof: the load the page shows reaches VD.Tmp and, by its component normal
        ' to the glass, the stresses and deflections.
        f.chkMecanique06.Checked = True
        Dim neige As Double = Val(Replace(CStr(f.T_grdMecanique01.Rows(0).Cells(1).Value), " ", ""))
        Profile.Handler(f, "Button_Run_Click", f.Button_Run)

        Assert.Empty(Profile.Messages)
        Assert.Equal(dernier, Val(f.Data_ContraintesetflechesVN10.Rows(0).Cells(3).Value))
        Dim vd As String = File.ReadAllText(Path.Combine(profil, "VD.Tmp"), Text.Encoding.Default)
        Assert.Contains("""Presence neige"",#TRUE#", vd)
        Assert.Contains("""Charge de neige normale""," & neige & vbCrLf, vd)
        Assert.Equal(pression + neige * Math.Cos(Math.PI / 6), Val(f.Data_ContraintesetflechesVN11.Rows(0).Cells(2).Value), 1)
        Assert.True(Val(f.Data_ContraintesetflechesVN10.Rows(0).Cells(3).Value) > contrainte + 10)

        ' Upright, the ticked row's loads (factor 1.5 - 0.02 x 90) fall below 0: no snow, the wind alone.
        f.txtDisposition11.Text = "90"
        Profile.Handler(f, "Button_Run_Click", f.Button_Run)
        Assert.Contains("""Presence neige"",#FALSE#", File.ReadAllText(Path.Combine(profil, "VD.Tmp"), Text.Encoding.Default))
        Assert.StartsWith("Vent extrême, ", CStr(f.Data_ContraintesetflechesVN10.Rows(0).Cells(0).Value))

        ' At 70° the row's loads are still above 0, but above 60° the snow and situation pages are hidden and
        ' disabled: no snow either.
        f.txtDisposition11.Text = "70"
        Profile.Handler(f, "Button_Run_Click", f.Button_Run)
        Assert.Contains("""Presence neige"",#FALSE#", File.ReadAllText(Path.Combine(profil, "VD.Tmp"), Text.Encoding.Default))
        Assert.DoesNotContain("neige", CStr(f.Data_ContraintesetflechesVN10.Rows(0).Cells(0).Value))
    End Sub

    ' A glass added after a run, then Run stopped by its checks (no exposure ticked): the tables read the last
    ' report, written for two glasses, whose sections end before the three-glass reading does.
    <Fact>
    Public Sub RunStoppedByItsChecksAfterAGlassIsAddedReturns()
        ProfilPret()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.Check_Table.Checked = True
        ' Stresses, sealing joint and bonded joint tables.
        f.chkTypesDeCalculs09.Checked = True
        f.chkTypesDeCalculs10.Checked = True
        f.chkTypesDeCalculs11.Checked = True
        Profile.Handler(f, "Node_resultats_NodeClick", f.Node_resultats)
        Profile.Handler(f, "Button_Run_Click", f.Button_Run)
        f.cboNbVerre.SelectedIndex = f.cboNbVerre.FindStringExact("3")
        For Each c As DevComponents.DotNetBar.Controls.CheckBoxX In {f.chkThermique00, f.chkThermique01, f.chkThermique02, f.chkThermique03, f.chkThermique04, f.chkThermique05, f.chkThermique06, f.chkThermique07, f.chkThermique08}
            c.Checked = False
        Next
        Profile.Messages.Clear()

        Profile.Handler(f, "Button_Run_Click", f.Button_Run)

        Assert.Equal({SyneFen.Declarations.TradText217}, Profile.Messages)
    End Sub

    ' main.exe missing from the program folder: Run says why it shows no result.
    <Fact>
    Public Sub RunWithoutTheCalculationProgramSaysSo()
        ProfilPret()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.Check_Table.Checked = True
        Profile.Messages.Clear()
        Profile.SansProgramme("main.exe", Sub()
                                              Profile.Handler(f, "Node_resultats_NodeClick", f.Node_resultats)
                                              Profile.Handler(f, "Button_Run_Click", f.Button_Run)
                                          End Sub)

        Assert.Single(Profile.Messages)
    End Sub

    ' main.exe ends without writing its report (here a program that stops at once): Run says the report is missing.
    <Fact>
    Public Sub RunWhoseCalculationWritesNoReportSaysSo()
        Dim profil As String = ProfilPret()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.Check_Table.Checked = True
        Profile.Messages.Clear()
        Dim main As String = Path.Combine(Path.GetDirectoryName(GetType(SyneFen.FrmPrincipale).Assembly.Location), "main.exe")
        Dim pdf As String = Path.Combine(profil, "Donnees_Resultats", "Donnees_et_Resultats_detail1.pdf")
        ' Writes the report late, so that a run that would wait for it without end goes on instead.
        Dim tard As New Timer With {.Interval = 5000}
        AddHandler tard.Tick, Sub()
                                  tard.Stop()
                                  File.WriteAllText(pdf, "")
                              End Sub
        File.Move(main, main & ".kept")
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(SyneFen.FrmPrincipale).Assembly.Location), "Couple_Ver_Film.exe"), main)
        Try
            Profile.Handler(f, "Node_resultats_NodeClick", f.Node_resultats)
            tard.Start()
            Profile.Handler(f, "Button_Run_Click", f.Button_Run)
        Finally
            tard.Dispose()
            File.Delete(main)
            File.Move(main & ".kept", main)
        End Try

        Assert.Equal({SyneFen.Declarations.TradText304 & " " & SyneFen.Declarations.PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail1.pdf"}, Profile.Messages)
    End Sub

    ' Noues (valleys) on the N84 page at a 45° slope: the normal load is halved, as it is at 25°.
    <Fact>
    Public Sub ValleyRowOnA45DegreeSlopeHalvesTheNormalSnowLoad()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.txtDisposition11.Text = "45"
        f.chkTypesDeCalculs09.Checked = True
        Profile.Handler(f, "chkTypesDeCalculs09_Click", f.chkTypesDeCalculs09)

        f.chkMecanique19.Checked = True

        Dim noues As DataGridViewRow = f.T_grdMecanique01.Rows(5)
        Assert.Equal(0.5, Val(Replace(CStr(noues.Cells(0).Value), ",", ".")))
        Assert.Equal(SyneFen.Declarations.Pn_normale * 0.5, Val(Replace(CStr(noues.Cells(1).Value), " ", "")))
    End Sub

    ' Tie rods at a slope of exactly 25° fill their T row (at least 25°); at exactly 500 m they are refused (below 500 m),
    ' and so is the low-building option (above 500 m).
    <Fact>
    Public Sub TieRodsAtTheLimitsOf25DegreesAnd500Metres()
        Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.txtLocalisation00.Text = "100" : f.txtLocalisation01.Text = "0"
        f.txtDisposition11.Text = "25"
        f.chkTypesDeCalculs09.Checked = True
        Profile.Handler(f, "chkTypesDeCalculs09_Click", f.chkTypesDeCalculs09)

        f.chkMecanique07.Checked = True
        Assert.Equal(2.0, Val(f.T_grdMecanique01.Rows(1).Cells(0).Value))
        f.chkMecanique07.Checked = False
        f.txtLocalisation00.Text = "500"
        Profile.Messages.Clear()
        f.chkMecanique07.Checked = True

        Assert.Equal({SyneFen.Declarations.TradText139}, Profile.Messages)
        Assert.False(f.chkMecanique07.Checked)
        ' The low-building option needs a site above 500 m: at exactly 500 m it is refused too.
        Profile.Messages.Clear()
        f.chkMecanique00.Checked = True
        Assert.Equal({SyneFen.Declarations.TradText139}, Profile.Messages)
        Assert.False(f.chkMecanique00.Checked)
    End Sub

    ' Stands for the viewer's window in the panel (its class name is the type name here).
    Private Class SUMATRA_PDF_FRAME
        Inherits Control
    End Class

    ' A new profile with what Run first asks for (Check_Info_Image): the user's details and a logo.
    Private Function ProfilPret() As String
        Dim profil As String = Profile.Fresh()
        Dim ini As String = Path.Combine(profil, "Init", "Coordonnees.INI")
        SyneFen.ReadWriteINI.INIWrite("CLIENT", "NomdeUtilisateur", "Jean Martin", ini)
        SyneFen.ReadWriteINI.INIWrite("CLIENT", "Entreprise", "Vitrerie Martin", ini)
        SyneFen.ReadWriteINI.INIWrite("CLIENT", "email", "martin@example.fr", ini)
        File.WriteAllText(Path.Combine(profil, "Enregistrer_Logo.txt"), "")
        Return profil
    End Function

End Class
