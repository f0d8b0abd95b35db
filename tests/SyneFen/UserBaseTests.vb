' User base: the export wizard copies a user glass file, with a line of column titles, to a chosen folder; the import
' wizard brings it back into the user base without that line, and shows the error of a file it cannot read (an empty one).
Public Class UserBaseTests

    <Fact>
    Public Sub GlassFileIsExportedAndImportedBack()
        Dim profil As String = Profile.Fresh()
        Profile.MainWindow()
        Dim fichier As String = Path.Combine(profil, "Base Utilisateur", "Vitrages", "Base util2.vdd")
        Dim original() As String = File.ReadAllLines(fichier, Text.Encoding.Default)
        Dim dossier As String = Directory.CreateDirectory(Path.Combine(profil, "Export")).FullName
        ' Export: the user opens the Vitrages folder, picks the file, then the destination folder in the second step.
        Dim ex As SyneFen.frmExport_Util = SyneFen.My.MyProject.Forms.frmExport_Util
        ex.Show()
        ex.DirImport3.Path = SyneFen.Declarations.PATHTEMP & "\Base Utilisateur\Vitrages"
        ex.FilImport2.SelectedItem = "Base util2.vdd"
        Dim ex1 As SyneFen.frmExport_Util1 = SyneFen.My.MyProject.Forms.frmExport_Util1
        AddHandler ex1.Shown, Sub()
                                 ex1.dirImp_Export.Path = dossier
                                 Profile.Handler(ex1, "cmdImp_Export_1_01_Click", ex1.cmdImp_Export_1_01)
                             End Sub
        Profile.Handler(ex, "cmdImport_Export00_Click", ex.cmdImport_Export00)
        Dim exporte() As String = File.ReadAllLines(Path.Combine(dossier, "Base util2.vdd"), Text.Encoding.Default)
        Assert.Equal(original, exporte.Skip(1))
        Assert.Equal(SyneFen.tabmem1.ChargerLabelVit("") & ControlChars.Tab, exporte(0))
        File.Delete(fichier)
        ' Import: the user opens the export folder, picks the file, then the user base's Vitrages folder.
        Importer(dossier, "Base util2.vdd")

        Assert.Equal(original, File.ReadAllLines(fichier, Text.Encoding.Default).Where(Function(l) l <> ""))
    End Sub

    <Fact>
    Public Sub EmptyFileImportShowsItsErrorAndClosesTheCopy()
        Dim profil As String = Profile.Fresh()
        Profile.MainWindow()
        Dim dossier As String = Directory.CreateDirectory(Path.Combine(profil, "Export")).FullName
        File.WriteAllText(Path.Combine(dossier, "Vide.vdd"), "")
        Importer(dossier, "Vide.vdd")

        Assert.Contains("Input past end of file.", Profile.Messages)
        ' The copy read for its header is closed again: it can be opened for writing alone.
        File.Open(Path.Combine(profil, "Base Utilisateur", "Vitrages", "Vide.vdd"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Dispose()
    End Sub

    ' Import: the user opens the folder, picks the file, then the user base's Vitrages folder in the second step.
    Private Sub Importer(ByVal dossier As String, ByVal fichier As String)
        Dim im As SyneFen.frmImport_Util = SyneFen.My.MyProject.Forms.frmImport_Util
        im.Show()
        im.dirImport.Path = dossier
        im.FilImport.SelectedItem = fichier
        ' A step closed by an earlier test is only hidden (ShowDialog): a new one loads this profile's folders.
        SyneFen.My.MyProject.Forms.frmImport_Util1 = Nothing
        Dim im1 As SyneFen.frmImport_Util1 = SyneFen.My.MyProject.Forms.frmImport_Util1
        AddHandler im1.Shown, Sub()
                                 im1.dirImport2.SelectedItem = "Vitrages"
                                 Profile.Handler(im1, "cmdImport1_01_Click", im1.cmdImport1_01)
                             End Sub
        Profile.Handler(im, "cmdImport00_Click", im.cmdImport00)
    End Sub

End Class
