' Lets the user select files in a folder list and file list, gathers their names into the shared
' array Tab_Fourni, stores the current folder and file name in ChemExpCour and FicExpSel, then
' opens frmExport_Util1 modally. The folder list feeds the file list through its Change event, and
' on load it starts in a folder under PATHTEMP while the form's text is translated.
Option Strict Off
Option Explicit On
Friend Class frmExport_Util
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the file list pointed at whatever folder the folder list now shows.
    ''' </summary>
    Private Sub DirImport3_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DirImport3.Change
        FilImport2.Path = DirImport3.Path
    End Sub
	
    Private Sub FilImport2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FilImport2.SelectedIndexChanged
        Dim sTamp As String

        'UPGRADE_WARNING: Upgrade a trouvé des informations de dimension dans lesquelles le FileList est utilisé avec un indice. Cliquez pour plus d'informations
        sTamp = FilImport2.Path & FilImport2.FileName

    End Sub

	
    Private Sub frmExport_Util_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        DirImport3.Path = PATHTEMP & "\Base Utilisateur\"
        ' The start folder is set before On Error is armed, so only the translation step below can
        ' jump to Err_Gest.
        On Error GoTo Err_Gest
        ' Each of the four recognised Langage values makes the same LoadTanslation call with
        ' culture, and any other value leaves the form untranslated.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        ElseIf Dir(My.Application.Info.DirectoryPath & "\" & "DefaultTranslation.def") <> "" Then
        End If
        Exit Sub
Err_Gest:
        MsgBox(Err.Number & " - " & Err.Description, , textVersion)
    End Sub

    Private Sub cmdImport_Export00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport_Export00.Click
        Dim FSO As Scripting.FileSystemObject
        Dim EtatSel As Boolean
        Dim i As Short
        Dim index As Short
        Dim Chem As Short

        FSO = New Scripting.FileSystemObject
        EtatSel = False
        index = 0

        Try

            ' A first pass only checks whether anything is selected, so the warning can be shown
            ' before Tab_Fourni is touched.
            For i = 0 To FilImport2.Items.Count - 1 Step 1
                If FilImport2.GetSelected(i) = True Then
                    EtatSel = True
                    Exit For
                End If
            Next i

            If EtatSel = True Then

                ' Resets Tab_Fourni to a single slot that the loop fills and grows, so with items
                ' 1 and 3 selected it ends with two entries at indices 0 and 1.
                ReDim Tab_Fourni(index)

                For i = 0 To FilImport2.Items.Count - 1 Step 1
                    If FilImport2.GetSelected(i) = True Then
                        index = index + 1
                        ReDim Preserve Tab_Fourni(index - 1)
                        Tab_Fourni(index - 1) = FilImport2.get_Items(i)
                    End If
                Next i


                ' The folder path and file name go into shared variables before the modal dialog
                ' is shown.
                ChemExpCour = FSO.GetFolder(FilImport2.Path).Path
                FicExpSel = FilImport2.FileName


                frmExport_Util1.ShowDialog()
            Else
                Chem = MsgBox(TradText043, MsgBoxStyle.Exclamation, TradText034)


            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdImport_Export01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport_Export01.Click
        
        Me.Close()


    End Sub

    Private Sub PctAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
       
    End Sub


    Private Sub PctOK_Click()
       

    End Sub


End Class
