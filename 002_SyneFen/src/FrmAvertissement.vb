Imports System.globalization
Imports System.Security


Friend Class FrmAvertissement

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        ' Sets the shared ReadWriteINI fields first, because the section and full file path passed
        ' to INIWrite are built from them.
        ReadWriteINI.mName = "Coordonnees.INI"
        ReadWriteINI.mPath = PATHTEMP & "\Init"
        ReadWriteINI.mSection = "CLIENT"
        Dim result As String = ReadWriteINI.INIWrite(ReadWriteINI.mSection, "AffichageMessage", Me.Check1.CheckState, ReadWriteINI.mPath & "\" & ReadWriteINI.mName)
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Close()
        Me.Hide()
    End Sub


    Private Sub FrmAvertissement_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo AvertissementError


        ' Each of the four recognised languages makes the same LoadTanslation call with the
        ' current culture; any other value skips translation.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        End If


        If Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.def") <> "" Then
        End If
        Exit Sub

' A runtime error in the load handler is shown as number and description in a message box titled
' textVersion.
AvertissementError:
        MsgBox(Err.Number & " - " & Err.Description, , textVersion)
    End Sub


End Class
