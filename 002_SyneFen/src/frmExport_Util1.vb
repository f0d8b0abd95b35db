' Copies a chosen user-base file from the current export folder into a directory picked with drive
' and directory lists, and adds a tab-separated header line at the top of the copy. The export
' handler takes the source folder, file name and header line from the shared tabmem1 record, so
' that record must be filled in before the button is pressed. The other button closes this form
' and shows frmExport_Util again.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmExport_Util1
	Inherits System.Windows.Forms.Form
	
	Private MonTab() As String
	
	Private Sub cmdImp_Export_1_00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImp_Export_1_00.Click
        Me.Close()
        frmExport_Util.Show()
	End Sub
	
	Private Sub cmdImp_Export_1_01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImp_Export_1_01.Click
		
		Dim fs As New Scripting.FileSystemObject
		Dim MonFichier As Scripting.File
        
        Dim Phrase As String
        Dim PhrSousDossier As String
        Dim lDossier As Short
        
        Dim ligne As String
        Dim Index As Short
        Dim i As Short
        Dim iCol As Short
        Dim TabCaract() As String
        Dim tabm1(18) As String
        Dim t2(0) As String
        Dim tab1(0) As String
        Dim SousDossierToile As String
        Dim SousDossierDesti As String
        'Source des fichiers Vitrages et Toiles
        SousDossierToile = PATHTEMP & "\Base Utilisateur\Stores\Toile"
        SousDossierDesti = PATHTEMP & "\Base Utilisateur\Vitrages"
        ' Any failure during the export is reported in a message and the form stays open.
        Try
            ' Only the glazing and fabric folders under PATHTEMP are accepted. Both paths are
            ' upper-cased and compared as text, so letter case does not matter. Any other folder
            ' shows a message and nothing is copied.
            If StrComp(UCase(tabmem1.ChemExpCour), UCase(SousDossierDesti), CompareMethod.Text) = 0 Then
                ChargerLabelVit(tabmem1.LineTocopy)
            ElseIf StrComp(UCase(tabmem1.ChemExpCour), UCase(SousDossierToile), CompareMethod.Text) = 0 Then
                ChargerLabelStore(tabmem1.LineTocopy)
            Else
                MsgBox(TradText068, MsgBoxStyle.OkOnly, textVersion)
                Exit Sub
            End If

            TabCaract = Split(tabmem1.LineTocopy, vbTab)
            SaveAsDialog3Open.FileName = tabmem1.ChemExpCour & "\" & tabmem1.FicExpSel
            MonFichier = fs.GetFile(SaveAsDialog3Open.FileName)
            ' The copy overwrites any file with the same name in the destination. The rest of this
            ' handler rewrites that copy, not the source.
            MonFichier.Copy(dirImp_Export.DirList(dirImp_Export.DirListIndex) & "\", True)
            'Modifier les titre Des colonnes
            iCol = 0
            Phrase = ""
            ' A tab follows every field, so "A<tab>B" becomes "A<tab>B<tab>".
            For iCol = 0 To UBound(TabCaract)
                Phrase = Phrase & TabCaract(iCol) & vbTab
            Next
            ' The header goes in slot 0, so each line read below is placed after it and t2 grows
            ' by one element per line.
            t2(0) = Phrase
            'Ajouter l'entete du fichier source du répertoire de base
            PhrSousDossier = dirImp_Export.DirList(dirImp_Export.DirListIndex) & "\" & tabmem1.FicExpSel
            lDossier = FreeFile()
            FileOpen(lDossier, PhrSousDossier, OpenMode.Input)

            Do Until EOF(lDossier)
                ligne = LineInput(lDossier)
                Index = UBound(t2)
                ReDim Preserve t2(Index + 1)
                t2(Index + 1) = ligne
            Loop
            FileClose(lDossier)

            For i = 0 To UBound(t2)
                ReDim Preserve tab1(i + 1)
                tab1(i) = t2(i)
            Next
            ' Because the copy is deleted first, opening it in Append mode creates a new file that
            ' holds the header and then the original lines. For example, a two-line source gives a
            ' three-line file.
            Kill(PhrSousDossier)
            'le recopier avec le nouveau titre de Colonnes
            PhrSousDossier = dirImp_Export.DirList(dirImp_Export.DirListIndex) & "\" & tabmem1.FicExpSel
            
            lDossier = FreeFile()
            FileOpen(lDossier, PhrSousDossier, OpenMode.Append)
            Index = UBound(t2)
            For i = 0 To Index
                PrintLine(lDossier, t2(i))
            Next
            FileClose(lDossier)

            Me.Close()
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, textVersion)
        End Try
	End Sub
	
	Private Sub drvImp_Export_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles drvImp_Export.SelectedIndexChanged
        Try
            ' Changing the drive points the directory list at it. If the drive cannot be read, an
            ' error is raised here and the message is shown instead.
            dirImp_Export.Path = drvImp_Export.Drive
        Catch ex As Exception
            MsgBox(TradText069, MsgBoxStyle.Critical, TradText070)
            drvImp_Export.Refresh()
        End Try
	End Sub

    Private Sub frmExport_Util1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = TradText328
        drvImp_Export.Refresh()
        On Error GoTo GestError
        ' All four recognised languages make the same translation call with the shared culture
        ' value. Any other value makes no call.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        ElseIf Dir$(My.Application.Info.DirectoryPath & "\DefaultTranslation.def") <> "" Then
        End If
        Exit Sub
GestError:
        ' Errors from the translation step are shown by number and description instead of being
        ' raised.
        MsgBox(Err.Number & " - " & Err.Description, vbOKOnly, textVersion)
    End Sub
End Class
