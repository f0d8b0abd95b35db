' Checks the glazing percentages typed into the form on every key release and fills the
' manufacturer list from a user glazing file. Boxes 00, 01 and 04 (and 07, 08 and 10) are inputs.
' Their complements to 100 are written into 02 and 05 (and 09 and 11), so each triple named in the
' messages, such as Te + Re1 + Ae1, sums to 100. Boxes 03 and 06 are only range-checked. Choosing
' a file rebuilds cboFabricant from its tab-separated lines, with Trouver filtering out
' duplicates, and disables cmdSaisieDuVitrage03.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmSaisieDuVitrage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Te sits in both the Ae1 and Ae2 formulas, so this handler recomputes both derived boxes, 02
    ''' and 05.
    ''' </summary>
    Private Sub txtSaisie_Vitrage00_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage00.KeyUp
        ' Return is ignored, so pressing Enter never reformats or rechecks the box.
        If eventArgs.KeyCode <> Keys.Return Then
            txtSaisie_Vitrage00.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)
            ' Assigning Text moves the caret back to the start, so it is put at the end again to
            ' let typing continue naturally.
            txtSaisie_Vitrage00.SelectionStart = Len(txtSaisie_Vitrage00.Text)
            ' The numeric test is run on the text with '.' turned into ','. An empty box gives no
            ' message and goes on to the recomputation.
            If Not IsNumeric(VB.Replace(txtSaisie_Vitrage00.Text, ".", ",")) Then
                If txtSaisie_Vitrage00.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    Exit Sub
                End If
            End If


            ' Ae1 = 100 - Te - Re1. Val reads only up to the first character it cannot parse and
            ' uses '.' as the decimal point. For example, Te 85 and Re1 8 write 7 into box 02.
            txtSaisie_Vitrage02.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text)))

            txtSaisie_Vitrage05.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text)))

            ' The derived values are written before this check, so a negative result stays shown.
            ' Box 02 is tested first, so if both 02 and 05 are negative only the Re1 message
            ' appears. For example, Te 90 and Re1 15 give -5, and focus goes back to Te.
            If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage02.Text)) < 0 Then
                MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage00.Focus()
                Exit Sub
            End If

            If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage05.Text)) < 0 Then
                MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage00.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re1 only affects Ae1, so only box 02 is recomputed and checked here.
    ''' </summary>
    Private Sub txtSaisie_Vitrage01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage01.KeyUp
        If eventArgs.KeyCode <> Keys.Return Then
            txtSaisie_Vitrage01.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text)
            txtSaisie_Vitrage01.SelectionStart = Len(txtSaisie_Vitrage01.Text)
            If Not IsNumeric(VB.Replace(txtSaisie_Vitrage01.Text, ".", ",")) Then
                If txtSaisie_Vitrage01.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    Exit Sub
                End If
            End If

            txtSaisie_Vitrage02.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text)))

            If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage02.Text)) < 0 Then
                MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage01.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Box 03 has no derived partner. It only has to lie in 0 to 100 inclusive, so 100 is accepted
    ''' and 100.5 brings up the message.
    ''' </summary>
    Private Sub txtSaisie_Vitrage03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage03.KeyUp
        Dim Val_Saisie As Double

        If eventArgs.KeyCode <> Keys.Return Then
            txtSaisie_Vitrage03.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage03.Text)
            txtSaisie_Vitrage03.SelectionStart = Len(txtSaisie_Vitrage03.Text)
            If Not IsNumeric(VB.Replace(txtSaisie_Vitrage03.Text, ".", ",")) Then
                If txtSaisie_Vitrage03.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    Exit Sub
                End If
            End If

            ' Val_Saisie is read from the normalised text, the same way the range test below
            ' expects it.
            Val_Saisie = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage03.Text))

            If Val_Saisie < 0 Or Val_Saisie > 100 Then
                MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage03.Focus()
                Exit Sub
            End If

        End If
    End Sub

    ''' <summary>
    ''' Re2 only affects Ae2, so only box 05 is recomputed. The formula still reads Te from box 00.
    ''' </summary>
    Private Sub txtSaisie_Vitrage04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage04.KeyUp
        If eventArgs.KeyCode <> Keys.Return Then
            txtSaisie_Vitrage04.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text)
            txtSaisie_Vitrage04.SelectionStart = Len(txtSaisie_Vitrage04.Text)
            If Not IsNumeric(VB.Replace(txtSaisie_Vitrage04.Text, ".", ",")) Then
                If txtSaisie_Vitrage04.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    Exit Sub
                End If
            End If

            txtSaisie_Vitrage05.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text)))

            If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage05.Text)) < 0 Then
                MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage04.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same inclusive 0 to 100 check as box 03, applied to box 06.
    ''' </summary>
    Private Sub txtSaisie_Vitrage06_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage06.KeyUp
        Dim Val_Saisie As Double

        If eventArgs.KeyCode <> Keys.Return Then
            txtSaisie_Vitrage06.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage06.Text)
            txtSaisie_Vitrage06.SelectionStart = Len(txtSaisie_Vitrage06.Text)
            If Not IsNumeric(VB.Replace(txtSaisie_Vitrage06.Text, ".", ",")) Then
                If txtSaisie_Vitrage06.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    Exit Sub
                End If
            End If

            Val_Saisie = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage06.Text))

            If Val_Saisie < 0 Or Val_Saisie > 100 Then
                MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage06.Focus()
                Exit Sub
            End If

        End If
    End Sub

    ''' <summary>
    ''' Tl feeds both the Al1 and Al2 formulas, so boxes 09 and 11 are both recomputed, just as box
    ''' 00 does for Te.
    ''' </summary>
    Private Sub txtSaisie_Vitrage07_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage07.KeyUp
        If eventArgs.KeyCode <> Keys.Return Then
            txtSaisie_Vitrage07.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)
            txtSaisie_Vitrage07.SelectionStart = Len(txtSaisie_Vitrage07.Text)
            If Not IsNumeric(VB.Replace(txtSaisie_Vitrage07.Text, ".", ",")) Then
                If txtSaisie_Vitrage07.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    Exit Sub
                End If
            End If

            txtSaisie_Vitrage09.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text)))

            txtSaisie_Vitrage11.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)))

            ' The Al1 check comes before the Al2 check, so only one message shows per keystroke.
            ' Focus returns to Tl either way.
            If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage09.Text)) < 0 Then
                MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage07.Focus()
                Exit Sub
            End If

            If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage11.Text)) < 0 Then
                MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage07.Focus()
                Exit Sub
            End If

        End If
    End Sub

    ''' <summary>
    ''' Rl1 only changes Al1 (box 09), which is 100 - Tl - Rl1.
    ''' </summary>
    Private Sub txtSaisie_Vitrage08_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage08.KeyUp
        If eventArgs.KeyCode <> Keys.Return Then
            txtSaisie_Vitrage08.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text)
            txtSaisie_Vitrage08.SelectionStart = Len(txtSaisie_Vitrage08.Text)
            If Not IsNumeric(VB.Replace(txtSaisie_Vitrage08.Text, ".", ",")) Then
                If txtSaisie_Vitrage08.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    Exit Sub
                End If
            End If

            txtSaisie_Vitrage09.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text)))

            If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage09.Text)) < 0 Then
                MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage08.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rl2 only changes Al2 (box 11), which is 100 - Tl - Rl2.
    ''' </summary>
    Private Sub txtSaisie_Vitrage10_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage10.KeyUp
        If eventArgs.KeyCode <> Keys.Return Then
            txtSaisie_Vitrage10.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)
            txtSaisie_Vitrage10.SelectionStart = Len(txtSaisie_Vitrage10.Text)
            If Not IsNumeric(VB.Replace(txtSaisie_Vitrage10.Text, ".", ",")) Then
                If txtSaisie_Vitrage10.Text <> "" Then
                    MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                    Exit Sub
                End If
            End If

            txtSaisie_Vitrage11.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)))

            If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage11.Text)) < 0 Then
                MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
                txtSaisie_Vitrage10.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when chaine should not be added to cbo, either because it is empty or because
    ''' an item with the same text is already there.
    ''' </summary>
    Private Function Trouver(ByRef cbo As System.Windows.Forms.ComboBox, ByVal chaine As String) As Boolean

        Dim intCpt As Short

        Trouver = False

        ' VB treats Nothing as equal to "". A missing or empty value therefore counts as found,
        ' and the caller never adds a blank entry.
        If chaine = "" Then
            Trouver = True
            Exit Function
        End If

        ' The search is linear and compares each item's ToString exactly with chaine. It returns
        ' at the first match.
        For intCpt = 0 To cbo.Items.Count - 1
            If cbo.Items.Item(intCpt).ToString() = chaine Then
                Trouver = True
                Exit Function
            End If
        Next intCpt

    End Function

    ''' <summary>
    ''' Rebuilds the manufacturer list from the glazing file chosen in cboFilename.
    ''' </summary>
    Private Sub cboFilename_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilename.SelectedIndexChanged
        Dim Lignes1 As String
        Dim Champ As Object
        Dim txt_tmp As String
        Dim sw_id As Boolean

        ' The list is cleared first, so it holds only the current file's manufacturers. It stays
        ' empty when nothing is loaded.
        cboFabricant.Items.Clear()

        ' Index 0 and -1 (no selection) load no file.
        If cboFilename.SelectedIndex > 0 Then

            ' FreeFile hands out an unused file number. The number and the path are kept in the
            ' shared fields NumFic_util and Filename.
            NumFic_util = FreeFile()
            ' The path is PATHTEMP\Base Utilisateur\Vitrages\<selected text>.vdd.
            Filename = PATHTEMP & "\" & "Base Utilisateur" & "\" & "Vitrages" & "\" & cboFilename.Text & ".vdd"
            FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

            Do While Not EOF(NumFic_util)
                Lignes1 = LineInput(NumFic_util)
                Champ = Split(Lignes1, vbTab)
                ' Resizing to 21 elements makes sure fields 18 and 19 exist even on short lines,
                ' with the missing ones left as Nothing. For example, a 5-field line leaves field
                ' 19 as Nothing, which is neither "1" nor "0", so the line is skipped.
                ReDim Preserve Champ(20)
                txt_tmp = Champ(19)
                ' Only lines whose field 19 is exactly "1" or "0" contribute their field 18 as a
                ' manufacturer.
                sw_id = (txt_tmp = "1" Or txt_tmp = "0")
                If sw_id = True Then
                    ' Trouver keeps each manufacturer to one entry in the list and drops empty
                    ' names.
                    If Me.Trouver(cboFabricant, Champ(18)) = False Then
                        cboFabricant.Items.Add(Champ(18))
                    End If
                End If
            Loop

            ' The handle is released once every line has been read.
            FileClose(NumFic_util)

        End If

        ' This runs on every selection change, including index 0, so the button is always disabled
        ' afterwards.
        cmdSaisieDuVitrage03.Enabled = False

    End Sub

End Class
