' Keeps the glazing entry fields consistent as the user types, then fills the manufacturer list
' from a user glazing file. Each KeyUp handler follows the same path: it reformats its own text
' with getNum, puts the caret back at the end, and rejects non-numeric text. It then either
' recomputes a complementary field as 100 minus two others or checks a 0–100 range. Energy fields
' pair field 00 with 01 and 04 to give 02 and 05, and light fields pair 07 with 08 and 10 to give
' 09 and 11. Choosing a file in cboFilename reads it line by line and fills cboFabricant with
' distinct manufacturer names.
Partial Friend Class frmSaisieDuVitrage_XPP50
    Inherits System.Windows.Forms.Form

#Region "Déclaration des variables"

#End Region

#Region "Traitement sur KeyUp et KeyDown (Tea et Tev1)"

    ''' <summary>
    ''' Field 00 feeds both complements, so this handler rewrites fields 02 and 05, while the 01 and
    ''' 04 handlers each rewrite only one of them.
    ''' </summary>
    Private Sub txtSaisie_Vitrage00_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage00.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode

        ' Enter leaves the text untouched and raises no message, so only editing keystrokes
        ' trigger reformatting and checks.
        If KeyCode = System.Windows.Forms.Keys.Enter Then Exit Sub

        txtSaisie_Vitrage00.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)

        ' Assigning Text moves the caret, so it is put back at the end so that typing continues
        ' after the last character.
        txtSaisie_Vitrage00.SelectionStart = Len(txtSaisie_Vitrage00.Text)

        ' Dots become commas before IsNumeric, and empty text passes silently so a cleared field
        ' can be retyped; non-empty invalid text stops the handler before any complement is
        ' recomputed.
        If IsNumeric(Replace(txtSaisie_Vitrage00.Text, ".", ",")) = False Then
            If txtSaisie_Vitrage00.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                Exit Sub
            End If
        End If

        '30/01/2015
        txtSaisie_Vitrage02.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text)))
        ' The line above writes 100 - Te - Re1 into field 02, and this one writes 100 - Te - Re2
        ' into field 05; with Te 40 and Re2 35, field 05 gets 25.
        txtSaisie_Vitrage05.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text)))

        'valeur incohérente (Te + Re + Ae > 100%)
        If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage02.Text)) < 0 Then
            ' A negative complement means the pair exceeds 100, e.g. Te 70 and Re1 40 give -10.
            ' The negative value stays displayed, focus returns to field 00, and Exit Sub keeps
            ' the second check from showing another message.
            MsgBox(TradText276 + Récup_Enregistrement_Params.getCommon + "Te + Re1 + Ae1 = 100", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage00.Focus()
            Exit Sub
        End If

        'valeur incohérente (Te + Re + Ae > 100%)
        If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage05.Text)) < 0 Then
            ' Reached only when field 02 was not negative, so at most one warning appears per
            ' keystroke.
            MsgBox(TradText276 + Récup_Enregistrement_Params.getCommon + "Te + Re2 + Ae2 = 100", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage00.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Re1 appears only in the field 02 sum, so field 05 is left as it is.
    ''' </summary>
    Private Sub txtSaisie_Vitrage01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage01.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode

        If KeyCode = System.Windows.Forms.Keys.Enter Then Exit Sub

        txtSaisie_Vitrage01.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text)

        txtSaisie_Vitrage01.SelectionStart = Len(txtSaisie_Vitrage01.Text)

        If IsNumeric(Replace(txtSaisie_Vitrage01.Text, ".", ",")) = False Then
            If txtSaisie_Vitrage01.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                Exit Sub
            End If
        End If

        ' Same formula as in the field 00 handler, so whichever of the two fields is edited last
        ' sets field 02.
        txtSaisie_Vitrage02.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text)))

        'valeur incohérente (Te + Re + Ae > 100%)
        If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage02.Text)) < 0 Then
            MsgBox(TradText276 + Récup_Enregistrement_Params.getCommon + "Te + Re1 + Ae1 = 100", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage01.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Field 03 takes part in no complement; it is only checked against the range 0 to 100.
    ''' </summary>
    Private Sub txtSaisie_Vitrage03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage03.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Value As Double

        If KeyCode = System.Windows.Forms.Keys.Enter Then Exit Sub

        txtSaisie_Vitrage03.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage03.Text)

        txtSaisie_Vitrage03.SelectionStart = Len(txtSaisie_Vitrage03.Text)

        If IsNumeric(Replace(txtSaisie_Vitrage03.Text, ".", ",")) = False Then
            If txtSaisie_Vitrage03.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                Exit Sub
            End If
        End If

        ' Val reads the number after getNum has reformatted the text; text that Val cannot read
        ' gives 0, which passes the range test.
        Value = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage03.Text))

        ' Both bounds are inclusive: 0 and 100 are accepted, while 100.5 or -1 show the message
        ' and return focus to the field.
        If (Value < 0) Or (Value > 100) Then
            MsgBox(TradText489, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage03.Focus()
            Exit Sub
        End If

    End Sub
#End Region

#Region "Traitement sur KeyUp et KeyDown (Tev2)"

    ''' <summary>
    ''' Mirror of the field 01 handler for the second side, and it recomputes only field 05 from
    ''' fields 00 and 04.
    ''' </summary>
    Private Sub txtSaisie_Vitrage04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage04.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode

        If KeyCode = System.Windows.Forms.Keys.Enter Then Exit Sub

        txtSaisie_Vitrage04.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text)

        txtSaisie_Vitrage04.SelectionStart = Len(txtSaisie_Vitrage04.Text)

        If IsNumeric(Replace(txtSaisie_Vitrage04.Text, ".", ",")) = False Then
            If txtSaisie_Vitrage04.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                Exit Sub
            End If
        End If

        txtSaisie_Vitrage05.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text)))

        'valeur incohérente (Te + Re + Ae > 100%)
        If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage05.Text)) < 0 Then
            MsgBox(TradText276 + Récup_Enregistrement_Params.getCommon + "Te + Re2 + Ae2 = 100", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage04.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same range-only check as field 03, applied to field 06.
    ''' </summary>
    Private Sub txtSaisie_Vitrage06_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage06.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Value As Double

        If KeyCode = System.Windows.Forms.Keys.Enter Then Exit Sub

        txtSaisie_Vitrage06.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage06.Text)

        txtSaisie_Vitrage06.SelectionStart = Len(txtSaisie_Vitrage06.Text)

        If IsNumeric(Replace(txtSaisie_Vitrage06.Text, ".", ",")) = False Then
            If txtSaisie_Vitrage06.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                Exit Sub
            End If
        End If


        Value = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage06.Text))

        If (Value < 0) Or (Value > 100) Then
            MsgBox(TradText489, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage06.Focus()
            Exit Sub
        End If

    End Sub
#End Region

#Region "Traitement sur KeyUp et KeyDown (Tel)"

    ''' <summary>
    ''' Light-side counterpart of the field 00 handler: field 07 feeds both complements 09 and 11.
    ''' </summary>
    Private Sub txtSaisie_Vitrage07_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage07.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode

        If KeyCode = System.Windows.Forms.Keys.Enter Then Exit Sub

        txtSaisie_Vitrage07.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)

        txtSaisie_Vitrage07.SelectionStart = Len(txtSaisie_Vitrage07.Text)

        If IsNumeric(Replace(txtSaisie_Vitrage07.Text, ".", ",")) = False Then
            If txtSaisie_Vitrage07.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                Exit Sub
            End If
        End If

        '----------------------------------------04/02/2015
        txtSaisie_Vitrage09.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text)))
        ' The line above sets field 09 to 100 - Tl - Rl1, and this one sets field 11 to 100 - Tl -
        ' Rl2; with Tl 60 and Rl2 15, field 11 gets 25.
        txtSaisie_Vitrage11.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)))
        '----------------------------------------FIN

        'valeur incohérente (Tl + Rl + Al > 100%)
        If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage09.Text)) < 0 Then
            ' Focus goes back to field 07 because it was the value just changed; field 09 keeps
            ' the negative result.
            MsgBox(TradText276 + Récup_Enregistrement_Params.getCommon + "Tl + Rl1 + Al1 = 100", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage07.Focus()
            Exit Sub
        End If

        'valeur incohérente (Tl + Rl + Al > 100%)
        If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage11.Text)) < 0 Then
            MsgBox(TradText276 + Récup_Enregistrement_Params.getCommon + "Tl + Rl2 + Al2 = 100", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage07.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Rl1 enters only field 09, so field 11 is not touched here.
    ''' </summary>
    Private Sub txtSaisie_Vitrage08_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage08.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode

        If KeyCode = System.Windows.Forms.Keys.Enter Then Exit Sub

        txtSaisie_Vitrage08.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text)

        txtSaisie_Vitrage08.SelectionStart = Len(txtSaisie_Vitrage08.Text)

        If IsNumeric(Replace(txtSaisie_Vitrage08.Text, ".", ",")) = False Then
            If txtSaisie_Vitrage08.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                Exit Sub
            End If
        End If

        txtSaisie_Vitrage09.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text)))

        'valeur incohérente (Tl + Rl + Al > 100%)
        If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage09.Text)) < 0 Then
            MsgBox(TradText276 + Récup_Enregistrement_Params.getCommon + "Tl + Rl1 + Al1 = 100", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage08.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Rl2 enters only field 11, so field 09 is not touched here.
    ''' </summary>
    Private Sub txtSaisie_Vitrage10_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage10.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode

        If KeyCode = System.Windows.Forms.Keys.Enter Then Exit Sub

        txtSaisie_Vitrage10.Text = Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)

        txtSaisie_Vitrage10.SelectionStart = Len(txtSaisie_Vitrage10.Text)

        If IsNumeric(Replace(txtSaisie_Vitrage10.Text, ".", ",")) = False Then
            If txtSaisie_Vitrage10.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                Exit Sub
            End If
        End If

        txtSaisie_Vitrage11.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)))

        'valeur incohérente (Tl + Rl + Al > 100%)
        If Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage11.Text)) < 0 Then
            MsgBox(TradText276 + Récup_Enregistrement_Params.getCommon + "Tl + Rl2 + Al2 = 100", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage10.Focus()
            Exit Sub
        End If

    End Sub

#End Region

#Region "Code concernant le fichier des vitrages"


    ''' <summary>
    ''' Linear search used to avoid duplicate manufacturers. An empty string counts as found, so
    ''' blank names are never added to the list.
    ''' </summary>
    Private Function Trouver(ByRef cbo As System.Windows.Forms.ComboBox, ByVal chaine As String) As Boolean

        Dim dim1 As Short

        If chaine = "" Then Return True

        For dim1 = 0 To cbo.Items.Count - 1
            ' Compares each item's ToString with an exact = match; the first hit ends the search.
            If cbo.Items.Item(dim1).ToString = chaine Then Return True
        Next dim1

        Return False

    End Function

    Private Sub cboFilename_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilename.SelectedIndexChanged
        'Charge le fichier

        Dim str0 As String, X As Object, Champ As String

        ' on vide le fabricant precedent
        cboFabricant.Items.Clear()

        ' Index 0 is not loaded as a file; only later entries open one.
        If cboFilename.SelectedIndex > 0 Then

            ' FreeFile gives an unused file number, kept in NumFic_util for the whole read and for
            ' the close.
            NumFic_util = FreeFile()
            ' The path is kept in Filename, and the next line builds the same path again to open
            ' the file.
            Filename = PATHTEMP & "\" & "Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd"
            ' The file is opened for input, read access only, with sharing allowed, so another
            ' reader can hold it open at the same time.
            FileOpen(NumFic_util, PATHTEMP & "\" & "Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

            Do While Not EOF(NumFic_util)
                str0 = LineInput(NumFic_util)
                X = Split(str0, vbTab)
                ' Padding the split result to 21 elements makes X(18) and X(19) always
                ' addressable. On short lines the padded entries are empty, so they fail the
                ' column 19 test below; columns past index 20 are dropped.
                ReDim Preserve X(20)

                ' Only lines whose column 19 is exactly "1" or "0" contribute a manufacturer; any
                ' other value skips the line.
                Champ = X(19)

                ' Champ = Sortie_fabricant = 1, C'est un vitrage de la boite utilisateur
                If Champ = "1" Or Champ = "0" Then

                    'préparation des fabricants
                    If Trouver(cboFabricant, X(18)) = False Then
                        ' Each name is added once: three lines from the same manufacturer produce
                        ' one entry, in order of first appearance.
                        cboFabricant.Items.Add(X(18))
                    End If
                End If

            Loop

            ' Closed once all lines are read, which frees NumFic_util for the next selection.
            FileClose(NumFic_util)
        End If

        ' Disabled after every selection change, whether or not a file was loaded.
        cmdSaisieDuVitrage03.Enabled = False

    End Sub

#End Region

End Class
