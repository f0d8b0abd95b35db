' Connects a drive selector, a directory list and a file list, so that choosing a drive moves the
' directory list to that drive and a directory change passes the new path to the file list's
' FileName. On load, the form's text is translated when the language setting is recognized.
Imports SyneFen.MdlTranduction
Imports SyneFen.Declarations
Friend Class frmDirectory
	Inherits System.Windows.Forms.Form

    Private Sub DirCond_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DirCond.Change
        FileCond.FileName = DirCond.Path
    End Sub

    Private Sub DriveCond_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DriveCond.SelectedIndexChanged
        DirCond.Path = DriveCond.Drive
    End Sub

    Private Sub frmDirectory_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        ' Each of the four recognized Langage values makes the same translation call with the
        ' current culture; any other value only checks whether DefaultTranslation.def is next to
        ' the application.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        ElseIf Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.def", FileAttribute.Normal) = vbNullString Then

        End If

        Exit Sub

ErrorHandler: 'Sub general error handler.
        MsgBox(Err.Number & " - " & Err.Description, , textVersion)

    End Sub

    Private Sub Command1_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1_01.Click

    End Sub
End Class
