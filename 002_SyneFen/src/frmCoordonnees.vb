''' <summary>
''' Edits the customer contact details kept in the CLIENT section of Coordonnees.INI under
''' PATHTEMP\Init. Load fills the eleven text boxes from that file, shows the customer logo if it
''' exists and applies the translation. The save button checks the e-mail box first and, only if it
''' passes, writes every box back before closing. The licence-number box is shown disabled, yet its
''' text is still written on save. Clicking the logo hands off to the main form.
''' </summary>
Friend Class frmCoordonnees
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' File name, folder and section are set again at the start of both Load and the save handler,
    ''' so neither handler depends on the other having run first.
    ''' </summary>
    Private mName As String
    Private mPath As String
    Private mSection As String
    Private mKey As String
    Private mValue1 As String


    Private Sub CmdEnregistrer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEnregistrer.Click
        ' This local hides the field of the same name, so the INIWrite results below land here and
        ' leave the field untouched.
        Dim mValue1 As String

        ' Validation comes before any write, so a rejected address leaves the whole file
        ' unchanged. An empty box also fails the pattern, so contacts cannot be saved without an
        ' e-mail.
        If EmailAddressCheck(Coord09.Text) = False Then
            MsgBox(TradText437, MsgBoxStyle.OkOnly, textVersion)
            Coord09.Focus()
            Exit Sub
        End If

        mName = "Coordonnees.INI"
        mPath = PATHTEMP & "\Init"
        mSection = "CLIENT"

        mValue1 = INIWrite(mSection, "NomdeUtilisateur", Coord00.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "Entreprise", Coord01.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "Adresse1", Coord02.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "Adresse2", Coord03.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "CodePostal", Coord04.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "Ville", Coord05.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "Pays", Coord06.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "Tel", Coord07.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "Fax", Coord08.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "email", Coord09.Text, mPath & "\" & mName)
        mValue1 = INIWrite(mSection, "NumdeLicence", Coord10.Text, mPath & "\" & mName)

        Me.Close()

    End Sub

    Function EmailAddressCheck(ByVal emailAddress As String) As Boolean
        ' The domain needs at least two characters before its last dot, starting and ending with a
        ' letter or digit. The ending after that dot needs at least two letters, so a one-letter
        ' ending or a one-character domain fails.
        Dim pattern As String = "^[\w\.+-]+@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(emailAddress, pattern)
        If emailAddressMatch.Success Then
            EmailAddressCheck = True
        Else
            EmailAddressCheck = False
        End If
    End Function

    Private Sub CmdFermer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFermer.Click
        ' Ending the dialog keeps this instance, so Load does not run again on the next display and
        ' unsaved edits stay in the boxes. (Under Mono, Hide does not end a ShowDialog.)
        Me.DialogResult = DialogResult.Cancel
    End Sub


    Private Sub frmCoordonnees_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        mName = "Coordonnees.INI"
        mPath = PATHTEMP & "\Init"
        mSection = "CLIENT"

        mKey = "NomdeUtilisateur"
        ' The empty default means a missing file or key just leaves the box blank.
        Coord00.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "Entreprise"
        Coord01.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "Adresse1"
        Coord02.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "Adresse2"
        Coord03.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "CodePostal"
        Coord04.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "Ville"
        Coord05.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "Pays"
        Coord06.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "Tel"
        Coord07.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "Fax"
        Coord08.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "email"
        Coord09.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        mKey = "NumdeLicence"
        Coord10.Text = ReadIniFile1(mPath & "\Coordonnees.INI", "CLIENT", mKey, "")

        ' The box is disabled only after it has been filled, so the stored licence number stays
        ' visible but cannot be edited here.
        Coord10.Enabled = False

        Dim fs As System.IO.FileStream
        If System.IO.File.Exists(PATHTEMP & "\Logo_Client.jpg") = True Then
            fs = New System.IO.FileStream(PATHTEMP & "\Logo_Client.jpg", System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Using tmpLogo As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                ' Copying into a new Bitmap means the displayed picture no longer needs the
                ' stream, which is closed just after.
                Image1.Image = New System.Drawing.Bitmap(tmpLogo)
            End Using
            fs.Close()
        End If

        ' This handler covers only the translation step; errors in the reads or the logo load
        ' above are not caught by it.
        On Error GoTo L0

        ' All four known languages make the same call; any other value leaves the form's texts as
        ' designed.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        End If
        Exit Sub
L0:
        MsgBox(Err.Number & " - " & Err.Description, MsgBoxStyle.OkOnly, textVersion)

    End Sub

    Private Sub Image1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Image1.Click
        My.Forms.FrmPrincipale.Enregistrerlogo()
    End Sub
End Class
