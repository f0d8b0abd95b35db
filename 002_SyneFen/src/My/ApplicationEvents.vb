Namespace My

    Partial Friend Class MyApplication

        ' Sets the globals that the forms read before any menu sets them, lays out the user
        ' profile from the default one on the first start, and reads the saved language back.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            PATHTEMP = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\SyneFen\v" & numberVersion & "\Profile"
            If Not System.IO.Directory.Exists(PATHTEMP) Then
                My.Computer.FileSystem.CopyDirectory(My.Application.Info.DirectoryPath & "\DefaultProfile", PATHTEMP)
            End If
            Bool64bit = System.Environment.Is64BitOperatingSystem
            ratioDPI = getDPI() / 96
            Call Langue_Utilisateur()
        End Sub

        ' Reads the user's language back from the profile (PATHTEMP) and sets the texts; the download program's
        ' start (frmMapWorldDownload.Main) calls it too.
        Friend Shared Sub Langue_Utilisateur()
            Langage = INIRead1(PATHTEMP & "\Init\Coordonnees.INI", "LANGUE", "LangueUtilisee", "Français")
            Select Case Langage
                Case "Anglais" : Declarations.culture = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
                Case "Allemand" : Declarations.culture = System.Globalization.CultureInfo.CreateSpecificCulture("de-DE")
                Case "Espagnol" : Declarations.culture = System.Globalization.CultureInfo.CreateSpecificCulture("es-ES")
                Case Else
                    Langage = "Français"
                    Declarations.culture = System.Globalization.CultureInfo.CreateSpecificCulture("fr-FR")
            End Select
            Call Traduction_Divers(Declarations.culture)
        End Sub

    End Class

End Namespace
