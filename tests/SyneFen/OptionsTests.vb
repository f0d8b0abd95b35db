' Options: the company details (frmCoordonnees) and the print choice (frmOptionsImpression) are saved under [CLIENT]
' of Init\Coordonnees.INI; a logo chosen in Enregistrer logo's file dialog is registered in the profile.
Public Class OptionsTests

    <Fact>
    Public Sub CompanyDetailsAreSaved()
        Dim ini As String = Path.Combine(Profile.Fresh(), "Init", "Coordonnees.INI")
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        Dim c As SyneFen.frmCoordonnees = SyneFen.My.MyProject.Forms.frmCoordonnees
        ' The fields are filled and Enregistrer pressed inside the Shown handler, so they act on
        ' the window that the menu call below opens, while it is shown.
        AddHandler c.Shown, Sub()
                                c.Coord00.Text = "Jean Martin" : c.Coord01.Text = "Vitrerie Martin" : c.Coord05.Text = "Lyon"
                                c.Coord09.Text = "martin@example.fr"
                                ' Per the assertions, Coord00, Coord01, Coord05 and Coord09 are
                                ' saved under [CLIENT] as NomdeUtilisateur, Entreprise, Ville and
                                ' email.
                                Profile.Handler(c, "CmdEnregistrer_Click", c.CmdEnregistrer)
                            End Sub

        f.mnuCoordonnees_Click(f.mnuCoordonnees, EventArgs.Empty)

        ' No message box, so the save raised no error.
        Assert.Empty(Profile.Messages)
        Assert.Equal("Jean Martin", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "NomdeUtilisateur", "?"))
        Assert.Equal("Vitrerie Martin", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "Entreprise", "?"))
        Assert.Equal("Lyon", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "Ville", "?"))
        Assert.Equal("martin@example.fr", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "email", "?"))
    End Sub

    <Fact>
    Public Sub LogoChosenInTheFileDialogIsRegistered()
        Dim profil As String = Profile.Fresh()
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        ' A logo unlike the bundled one: a dark square on white.
        Dim logo As String = Path.Combine(profil, "Mon logo.jpg")
        ' A 64 by 64 white image with a 40 by 40 navy square, saved as JPEG, gives a file whose
        ' bytes can be told apart from the bundled logo's.
        Using b As New Drawing.Bitmap(64, 64)
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(b)
                g.Clear(Drawing.Color.White)
                g.FillRectangle(Drawing.Brushes.Navy, 8, 8, 40, 40)
            End Using
            b.Save(logo, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        ' The user types the path in the file dialog and clicks Open.
        Profile.DansLeDialogue(logo, Sub() f.mnuEnregistrerlogo_Click(f.mnuEnregistrerLogo, EventArgs.Empty))

        ' TradText154 is the message also shown after a glass is added by hand; here it follows
        ' the logo's registration.
        Assert.Contains(SyneFen.Declarations.TradText154, Profile.Messages)
        ' Enregistrer_Logo.txt in the profile root holds the chosen path; Trim allows a line end
        ' after it.
        Assert.Equal(logo, File.ReadAllText(Path.Combine(profil, "Enregistrer_Logo.txt")).Trim())
        ' The chosen file is copied byte for byte to Logo_Client.jpg in the profile root, not
        ' re-encoded.
        Assert.Equal(File.ReadAllBytes(logo), File.ReadAllBytes(Path.Combine(profil, "Logo_Client.jpg")))
    End Sub

    <Fact>
    Public Sub PrintChoiceIsSaved()
        Dim ini As String = Path.Combine(Profile.Fresh(), "Init", "Coordonnees.INI")
        Dim f As SyneFen.FrmPrincipale = Profile.MainWindow()
        f.mnuOptionImpression_Click(f.mnuOptionsImpression, EventArgs.Empty)
        Dim o As SyneFen.frmOptionsImpression = SyneFen.My.MyProject.Forms.frmOptionsImpression
        ' A click sets CheckState (under Mono, setting Checked does not raise CheckStateChanged).
        o.Chk_Choix_Impression01.CheckState = CheckState.Checked

        ' Validation shows TradText089 once and hides the options window.
        Profile.Handler(o, "Cmd_ValidationOption_Click", o.Cmd_ValidationOption)

        Assert.Equal({SyneFen.Declarations.TradText089}, Profile.Messages)
        Assert.Equal("0", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "ImpressionDetails", "?"))
        ' Only box 01 was checked, and it maps to ImpressionSynthese; each choice is stored as "1"
        ' or "0".
        Assert.Equal("1", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "ImpressionSynthese", "?"))
        Assert.Equal("0", SyneFen.ReadWriteINI.INIRead1(ini, "CLIENT", "ImpressionResultats", "?"))
        Assert.False(o.Visible)
    End Sub

End Class
