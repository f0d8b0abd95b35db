' Lets the user pick one of two check boxes that are kept mutually exclusive, then either calls
' FrmPrincipale.Creer_Mail and closes, or just closes. On load the first box starts checked and,
' for four recognised Langage values, the form's text is loaded through LoadTanslation; any error
' raised there is shown in a message box.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class FrmChoixMessagerie

    ''' <summary>
    ''' Keeps exactly one box checked. Checking box 1 unchecks box 2, whose handler then sets box 1
    ''' to Checked, the state it already has, so no further event fires and the bounce stops.
    ''' </summary>
    Private Sub CheckChoixMessagerie1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckChoixMessagerie1.CheckStateChanged
        If CheckChoixMessagerie1.CheckState = System.Windows.Forms.CheckState.Checked Then
            CheckChoixMessagerie2.CheckState = System.Windows.Forms.CheckState.Unchecked
        ElseIf CheckChoixMessagerie1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            CheckChoixMessagerie2.CheckState = System.Windows.Forms.CheckState.Checked
        End If
    End Sub

    Private Sub CheckChoixMessagerie2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckChoixMessagerie2.CheckStateChanged
        If CheckChoixMessagerie2.CheckState = System.Windows.Forms.CheckState.Checked Then
            CheckChoixMessagerie1.CheckState = System.Windows.Forms.CheckState.Unchecked
        ElseIf CheckChoixMessagerie2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            CheckChoixMessagerie1.CheckState = System.Windows.Forms.CheckState.Checked
        End If
    End Sub

    ''' <summary>
    ''' Creer_Mail runs while this dialog is still open.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        FrmPrincipale.Creer_Mail()
        Me.Close()
        Me.Hide()
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
        Me.Hide()
    End Sub

    Private Sub FrmChoixMessagerie_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' These run before On Error, so a failure here is not caught by the handler below.
        CheckChoixMessagerie1.CheckState = System.Windows.Forms.CheckState.Checked
        CheckChoixMessagerie2.CheckState = System.Windows.Forms.CheckState.Unchecked

        'traductions
        On Error GoTo doNothing

        ' Each listed language makes the same call; any other Langage value skips translation and
        ' keeps the designed text.
        If Langage = "Français" Then LoadTanslation(Me, culture) : Exit Sub
        If Langage = "Anglais" Then LoadTanslation(Me, culture) : Exit Sub
        If Langage = "Allemand" Then LoadTanslation(Me, culture) : Exit Sub
        If Langage = "Espagnol" Then LoadTanslation(Me, culture) : Exit Sub

        Exit Sub

doNothing:
        MsgBox(Err.Number & " - " & Err.Description, MsgBoxStyle.OkOnly, textVersion)
    End Sub

End Class
