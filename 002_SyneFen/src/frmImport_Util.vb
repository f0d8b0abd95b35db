' Chains drive, folder and file lists through their change events so the user can pick a file to
' import. The import button takes the first selected file, stores its name in FichSelect, its
' folder in ChemCour and its full path in Récup_Enregistrement_Params.NomFic_Import, then opens
' frmImport_Util1 modally. With nothing selected, it shows a warning instead.
Option Strict Off
Option Explicit On
Friend Class frmImport_Util
    Inherits System.Windows.Forms.Form
   
    Private Sub cmdImport00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport00.Click
        Dim FSO As Scripting.FileSystemObject
        Dim EtatSel As Boolean
        Dim i As Short

        FSO = New Scripting.FileSystemObject
        EtatSel = False
        Try


            ' The loop stops at the first selected item, so only one file is taken even when
            ' several are selected.
            For i = 0 To FilImport.Items.Count - 1 Step 1
                If FilImport.GetSelected(i) = True Then
                    EtatSel = True
                    'UPGRADE_WARNING: Upgrade a trouvé des informations de dimension dans lesquelles le FileList est utilisé avec un indice. Cliquez pour plus d'informations
                    FichSelect = FilImport.FileName
                    ChemCour = FSO.GetFolder(FilImport.Path).Path
                    Exit For
                End If
            Next i

            If EtatSel = True Then
                Dim FicDBSeul As String

                ' The path joins the folder shown by the file list and the selected file name, so
                ' "C:\Data" and "base.mdb" give "C:\Data\base.mdb".
                FicDBSeul = System.IO.Path.Combine(FilImport.Path, CStr(FilImport.get_Items(FilImport.SelectedIndex)))

                ' The full path is stored before the modal dialog opens.
                Récup_Enregistrement_Params.NomFic_Import = FicDBSeul
                frmImport_Util1.ShowDialog()

            Else
                Dim Chem As Short

                ' Shows the translated no-selection warning, and the import goes no further.
                Chem = MsgBox(TradText071, MsgBoxStyle.Exclamation, TradText034)


            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, TradText034)
        End Try


    End Sub

    Private Sub cmdImport01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport01.Click
        Me.Close()


    End Sub

    Private Sub drvImport_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles drvImport.SelectedIndexChanged
        Try
            ' Moving to a new drive points the folder list at it, and dirImport_Change then passes
            ' the new folder on to the file list.
            dirImport.Path = drvImport.Drive

            ' The form's text is reloaded with the same call for each of the four recognised
            ' Langage values.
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
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, TradText034)
            ' If the drive cannot be opened, the drive list is set back from the folder list's
            ' path, which returns the selection to the drive still in use.
            drvImport.Drive = dirImport.Path
        End Try
    End Sub

    Private Sub dirImport_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dirImport.Change
        Try
            FilImport.Path = dirImport.Path
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PctAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' The cancel picture reuses the close button's handler.
        cmdImport01_Click(cmdImport01, New System.EventArgs())
        
    End Sub

    Private Sub frmImport_Util_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
