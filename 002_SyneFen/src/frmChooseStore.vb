''' <summary>
''' Turns on scrolling when the form is wider or taller than the primary screen's working area, and
''' on closing reactivates the form held in ControlStore.CallForm.
''' </summary>
Public Class frmChooseStore

    Private Sub frmChooseStore_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ControlStore.CallForm.Activate()
    End Sub

    Private Sub frmChooseStore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.Size.Width > Screen.PrimaryScreen.WorkingArea.Width Or Me.Size.Height > Screen.PrimaryScreen.WorkingArea.Height Then
            Me.AutoScroll = True
        Else
            Me.AutoScroll = False
        End If
    End Sub
End Class
