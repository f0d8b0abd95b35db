' Keeps the txtStore entry group on the main form consistent. Clicking, typing in or leaving any
' of the watched boxes enables txtStore01 to txtStore03 and lblStore04 to lblStore06, so the
' dependent inputs open as soon as the user works in this group. The Leave handlers enforce one
' rule: txtStore01, txtStore02 and txtStore03 may not exceed txtStore00. A value over that bound
' is replaced by txtStore00's value, and lblStore26 shows the TradText221 warning. txtStore00 is
' checked against all three when it is left, while each of the other three is checked alone when
' it is left. The only state is the text held by the controls themselves.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports SyneFen.Declarations
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Clicking txtStore10 enables the group the same way typing does. Every handler repeats the
    ''' enabling, so no box has to be used first.
    ''' </summary>
    Private Sub txtStore10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore10.Click
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
    End Sub

    ''' <summary>
    ''' Clicking txtStore12 has the same effect as clicking txtStore10.
    ''' </summary>
    Private Sub txtStore12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore12.Click
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
    End Sub

    Private Sub txtStore00_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStore00.KeyPress
        ' KeyAscii holds the key as a character code and is written back to KeyChar below. A code
        ' of 0, a null character, marks the key Handled so the box discards it.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Same pattern as txtStore00_KeyPress. Typing in any box only enables the group and never
    ''' filters the character by value.
    ''' </summary>
    Private Sub txtStore01_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStore01.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub txtStore02_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStore02.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub txtStore03_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStore03.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub txtStore04_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStore04.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub txtStore05_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStore05.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtStore10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStore10.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Its Handles clause binds this handler to txtStore12.KeyPress, so typing in txtStore12
    ''' enables the group just as typing in txtStore10 does.
    ''' </summary>
    Private Sub txtStore11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtStore12.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Runs when focus leaves txtStore00, the bound that the three entries must not exceed.
    ''' </summary>
    Private Sub txtStore00_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore00.Leave
        Dim warning As String = TradText221
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True
        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True
        ' checkInputTextbox runs before the comparisons, so they read whatever text it leaves in
        ' the box.
        checkInputTextbox(txtStore00)
        ' A zero, empty or non-numeric txtStore00 skips every check, leaving the warning label as
        ' it was and the three entries untouched. IsNumeric tests the raw text, not the getNum
        ' result.
        If Val(getNum(txtStore00.Text)) <> 0 And IsNumeric(txtStore00.Text) Then
            ' The warning shows if any one of the three exceeds the bound. Example: with 00=40,
            ' 01=55, 02=30 and 03=60, the warning is shown.
            If Val(getNum(txtStore00.Text)) < Val(getNum(txtStore01.Text)) Or Val(getNum(txtStore00.Text)) < Val(getNum(txtStore02.Text)) Or Val(getNum(txtStore00.Text)) < Val(getNum(txtStore03.Text)) Then
                lblStore26.Visible = True
                lblStore26.Text = warning
            Else
                lblStore26.Visible = False
                lblStore26.Text = ""
            End If
            ' Each entry is clamped on its own. In the example above, 01 and 03 become getNum of
            ' 40 and 02 stays 30.
            If Val(getNum(txtStore00.Text)) < Val(getNum(txtStore01.Text)) Then
                txtStore01.Text = getNum(txtStore00.Text)
            End If
            If Val(getNum(txtStore00.Text)) < Val(getNum(txtStore02.Text)) Then
                txtStore02.Text = getNum(txtStore00.Text)
            End If
            If Val(getNum(txtStore00.Text)) < Val(getNum(txtStore03.Text)) Then
                txtStore03.Text = getNum(txtStore00.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving txtStore01 clamps only this field against txtStore00. The label is cleared whenever
    ''' this field is within the bound, even if txtStore02 or txtStore03 still exceeds it.
    ''' </summary>
    Private Sub txtStore01_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore01.Leave
        Dim warning As String = TradText221
        checkInputTextbox(txtStore01)
        ' While txtStore00, the blind-glazing distance, reads as 0 (empty), the entry here is kept
        ' as typed; it is checked when txtStore00 is entered.
        If Val(getNum(txtStore00.Text)) > 0 AndAlso Val(getNum(txtStore00.Text)) < Val(getNum(txtStore01.Text)) Then
            ' The clamped value comes from getNum of txtStore00, so the field ends equal to the
            ' bound. For example, 00=40 with 01=55 leaves 01 at 40.
            txtStore01.Text = getNum(txtStore00.Text)
            lblStore26.Visible = True
            lblStore26.Text = warning
        Else
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule as txtStore01_Leave, applied to txtStore02. It uses the same shared label, so
    ''' leaving this box can hide a warning raised by another one.
    ''' </summary>
    Private Sub txtStore02_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore02.Leave
        Dim warning As String = TradText221
        checkInputTextbox(txtStore02)
        If Val(getNum(txtStore00.Text)) > 0 AndAlso Val(getNum(txtStore00.Text)) < Val(getNum(txtStore02.Text)) Then
            txtStore02.Text = getNum(txtStore00.Text)
            lblStore26.Visible = True
            lblStore26.Text = warning
        Else
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Same rule for txtStore03. Here any positive bound allows clamping, whereas txtStore00_Leave
    ''' also requires its raw text to pass IsNumeric.
    ''' </summary>
    Private Sub txtStore03_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore03.Leave
        Dim warning As String = TradText221
        checkInputTextbox(txtStore03)
        ' AndAlso skips the second comparison when the bound is 0. Then the else branch clears the
        ' warning, so an empty txtStore00 never shows it from this box.
        If Val(getNum(txtStore00.Text)) > 0 AndAlso Val(getNum(txtStore00.Text)) < Val(getNum(txtStore03.Text)) Then
            txtStore03.Text = getNum(txtStore00.Text)
            lblStore26.Visible = True
            lblStore26.Text = warning
        Else
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If
    End Sub

End Class
