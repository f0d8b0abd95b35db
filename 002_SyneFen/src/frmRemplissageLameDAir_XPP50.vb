' Dialog that splits the gas filling of one slot on frmXPP50 between three gas shares and a
' remainder, kept so the four boxes total 100. The form's Tag picks the slot (0, 1 or 2), and it
' must hold that number by the time OK or Cancel is clicked. The three sliders and their text
' boxes lower each other's maximum as shares grow, and the fourth box shows what is left. OK
' validates the boxes and remembers the three shares per slot in this instance's fields, where
' Load picks them up again. It then writes a summary label and the three values into frmXPP50 and
' calls its Tranlate_Ug. Cancel blanks that slot on frmXPP50 instead.
Option Strict Off
Option Explicit On

Public Class frmRemplissageLameDAir_XPP50
	Inherits System.Windows.Forms.Form
	Dim Index As Short
	''' <summary>
	''' Running total of the shares. Each slider and key handler resets it to 0 before summing, and
	''' OK reuses it for the four-box sum, so no value carries over between handlers.
	''' </summary>
	Dim Pour_Gaz As Short
	''' <summary>
	''' Shares saved by OK for slot Tag 2, with NFirst1 marking that they exist. Load restores them
	''' only when A_index is 2.
	''' </summary>
	Dim val0 As Short, val1 As Short, val2 As Short, NFirst1 As Boolean
	''' <summary>
	''' Shares saved by OK for slot Tag 1, flagged by NFirst2 and restored by Load only when A_index
	''' is 1.
	''' </summary>
	Dim val3 As Short, val4 As Short, val5 As Short, NFirst2 As Boolean
	''' <summary>
	''' Shares saved by OK for slot Tag 0, flagged by NFirst3 and restored by Load only when A_index
	''' is 0.
	''' </summary>
	Dim val6 As Short, val7 As Short, val8 As Short, NFirst3 As Boolean


    ''' <summary>
    ''' Puts the dialog back to a 90/0/0 split with 10 left over. The caps of 10 on the second and
    ''' third sliders let each grow only into the 10 that remains.
    ''' </summary>
    Private Sub CmdRemplissageLameDAirInitialise_Click()
        ' réinitialisation

        With Me
            .TxtPourcentage00.Text = 90
            .TxtPourcentage01.Text = 0
            .TxtPourcentage02.Text = 0
            .TxtPourcentage03.Text = 10
            .Slider00.Max = 100
            .Slider01.Max = 10
            .Slider02.Max = 10
            .Slider00.Value = 90
            .Slider01.Value = 0
            .Slider02.Value = 0
        End With
    End Sub

    Private Sub cmdRemplissageLameDAirAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemplissageLameDAirAnnuler.Click
        Dim indice_Gaz As Short
        Dim i As Short
        ' Tag is the slot number on frmXPP50. Any value other than 0, 1 or 2 leaves frmXPP50
        ' untouched, so the dialog only clears its boxes and closes.
        indice_Gaz = Me.Tag
        For i = 0 To 3
            If i = 0 Then TxtPourcentage00.Text = ""
            If i = 1 Then TxtPourcentage01.Text = ""
            If i = 2 Then TxtPourcentage02.Text = ""
            If i = 3 Then TxtPourcentage03.Text = ""
        Next
        ' The slot's gas choice and summary label are set to a single space rather than left with
        ' the old split.
        Select Case indice_Gaz
            Case 0
                frmXPP50.cboGaz00.Text = " "
                frmXPP50.lblPourcentageDAire00.Text = " "
            Case 1
                frmXPP50.cboGaz01.Text = " "
                frmXPP50.lblPourcentageDAire01.Text = " "
            Case 2
                frmXPP50.cboGaz02.Text = " "
                frmXPP50.lblPourcentageDAire02.Text = " "
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restores the shares that OK saved for the slot named by A_index, then loads the translation
    ''' for the current language.
    ''' </summary>
    Private Sub frmRemplissageLameDAir_XPP50_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Each cap is 101 minus the other two shares. For example, 80/5/5 gives 10 in the
        ' remainder box and caps of 91, 16 and 16.
        If NFirst1 = True And A_index = 2 Then
            TxtPourcentage00.Text = val0
            TxtPourcentage01.Text = val1
            TxtPourcentage02.Text = val2
            TxtPourcentage03.Text = 100 - (val0 + val1 + val2)
            Slider00.Max = 101 - (val1 + val2)
            Slider01.Max = 101 - (val0 + val2)
            Slider02.Max = 101 - (val0 + val1)
            Slider00.Value = val0
            Slider01.Value = val1
            Slider02.Value = val2
        End If

        If NFirst2 = True And A_index = 1 Then
            TxtPourcentage00.Text = val3
            TxtPourcentage01.Text = val4
            TxtPourcentage02.Text = val5
            TxtPourcentage03.Text = 100 - (val3 + val4 + val5)
            Slider00.Max = 101 - (val4 + val5)
            Slider01.Max = 101 - (val3 + val5)
            Slider02.Max = 101 - (val3 + val4)
            Slider00.Value = val3
            Slider01.Value = val4
            Slider02.Value = val5
        End If

        If NFirst3 = True And A_index = 0 Then
            TxtPourcentage00.Text = val6
            TxtPourcentage01.Text = val7
            TxtPourcentage02.Text = val8
            TxtPourcentage03.Text = 100 - (val6 + val7 + val8)
            Slider00.Max = 101 - (val7 + val8)
            Slider01.Max = 101 - (val6 + val8)
            Slider02.Max = 101 - (val6 + val7)
            Slider00.Value = val6
            Slider01.Value = val7
            Slider02.Value = val8
        End If
        ' Errors from here on, including in LoadTanslation, show a message box with their number
        ' and description instead of stopping the load. The restore blocks above run before this
        ' handler is set.
        On Error GoTo Err_Renamed
        ' The four known languages all load through culture. Any other value only checks for
        ' DefaultTranslation.def beside the executable.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        Else
            If Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.def") <> Nothing Then
            End If
        End If
        ' Leaves before the handler label, so a normal load shows no message.
        Exit Sub
Err_Renamed:
        MsgBox(Err.Number & " - " & Err.Description, , "XP P50-777")

    End Sub

    ''' <summary>
    ''' Checks the four boxes, remembers the shares for this slot, and when the total is valid,
    ''' writes the split into frmXPP50 and closes.
    ''' </summary>
    Private Sub cmdRemplissageLameDAirOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemplissageLameDAirOk.Click
        Dim Message1 As String
        ' An empty box counts as 0%, as while typing.
        If TxtPourcentage00.Text = "" Then TxtPourcentage00.Text = "0"
        If TxtPourcentage01.Text = "" Then TxtPourcentage01.Text = "0"
        If TxtPourcentage02.Text = "" Then TxtPourcentage02.Text = "0"
        ' A non-numeric box, the remainder box included, keeps the dialog open with only a beep,
        ' and nothing is saved.
        If Not IsNumeric(TxtPourcentage00.Text) Or Not IsNumeric(TxtPourcentage01.Text) Or Not IsNumeric(TxtPourcentage02.Text) Or Not IsNumeric(TxtPourcentage03.Text) Then
            Beep()
            Exit Sub
        End If
        ' The shares are stored per slot before the total is checked below. A split whose total is
        ' then refused is still what the next Load restores for that slot.
        If CDbl(Me.Tag) = 2 Then
            ' An empty box was set to 0 and any other non-numeric box refused above with a beep,
            ' so CShort can read each box.
            val0 = CShort(TxtPourcentage00.Text)
            val1 = CShort(TxtPourcentage01.Text)
            val2 = CShort(TxtPourcentage02.Text)
            NFirst1 = True
        End If
        If CDbl(Me.Tag) = 1 Then
            val3 = CShort(TxtPourcentage00.Text)
            val4 = CShort(TxtPourcentage01.Text)
            val5 = CShort(TxtPourcentage02.Text)
            NFirst2 = True
        End If
        If CDbl(Me.Tag) = 0 Then
            val6 = CShort(TxtPourcentage00.Text)
            val7 = CShort(TxtPourcentage01.Text)
            val8 = CShort(TxtPourcentage02.Text)
            NFirst3 = True
        End If
        ' Sum of all four boxes. A split such as 80+5+5+10 = 100 passes, while a total above 100
        ' beeps and keeps the dialog open.
        Pour_Gaz = CShort(TxtPourcentage00.Text) + CShort(TxtPourcentage01.Text) + CShort(TxtPourcentage02.Text) + CShort(TxtPourcentage03.Text)
        If Pour_Gaz < 0 Or Pour_Gaz > 100 Then
            Beep()
        Else
            Dim indice_Gaz As Short
			' For each index only the If for that box can fire, and inside it only the Case equal
			' to the index runs. Boxes holding 0 are skipped, and every later share is joined with
			' "  - ". For example, 80/0/5/15 builds TradText266 80%, then TradText268 5%, then
			' TradText269 15%. If all four boxes are 0, the message stays empty.
			For indice_Gaz = 0 To 3
                If indice_Gaz = 0 AndAlso CDbl(TxtPourcentage00.Text) <> 0 Then
                    Select Case indice_Gaz
                        Case 0 : Message1 = TradText266 & " " & TxtPourcentage00.Text & "%"
                        Case 1 : If Message1 = "" Then Message1 = Message1 & TradText267 & " " & TxtPourcentage00.Text & "%" Else Message1 = Message1 & "  - " & TradText267 & " " & TxtPourcentage00.Text & "%"
                        Case 2 : If Message1 = "" Then Message1 = Message1 & TradText268 & " " & TxtPourcentage00.Text & "%" Else Message1 = Message1 & "  - " & TradText005 & " " & TxtPourcentage00.Text & "%"
                        Case 3 : If Message1 = "" Then Message1 = Message1 & TradText269 & " " & TxtPourcentage00.Text & "%" Else Message1 = Message1 & "  - " & TradText269 & " " & TxtPourcentage00.Text & "%"
                    End Select
                End If
                If indice_Gaz = 1 AndAlso CDbl(TxtPourcentage01.Text) <> 0 Then
                    Select Case indice_Gaz
                        Case 0 : Message1 = TradText266 & " " & TxtPourcentage01.Text & "%"
                        Case 1 : If Message1 = "" Then Message1 = Message1 & TradText267 & " " & TxtPourcentage01.Text & "%" Else Message1 = Message1 & "  - " & TradText267 & " " & TxtPourcentage01.Text & "%"
                        Case 2 : If Message1 = "" Then Message1 = Message1 & TradText268 & " " & TxtPourcentage01.Text & "%" Else Message1 = Message1 & "  - " & TradText005 & " " & TxtPourcentage01.Text & "%"
                        Case 3 : If Message1 = "" Then Message1 = Message1 & TradText269 & " " & TxtPourcentage01.Text & "%" Else Message1 = Message1 & "  - " & TradText269 & " " & TxtPourcentage01.Text & "%"
                    End Select
                End If
                If indice_Gaz = 2 AndAlso CDbl(TxtPourcentage02.Text) <> 0 Then
                    Select Case indice_Gaz
                        Case 0 : Message1 = TradText266 & " " & TxtPourcentage02.Text & "%"
                        Case 1 : If Message1 = "" Then Message1 = Message1 & TradText267 & " " & TxtPourcentage02.Text & "%" Else Message1 = Message1 & "  - " & TradText267 & " " & TxtPourcentage02.Text & "%"
                        Case 2 : If Message1 = "" Then Message1 = Message1 & TradText268 & " " & TxtPourcentage02.Text & "%" Else Message1 = Message1 & "  - " & TradText268 & " " & TxtPourcentage02.Text & "%"
                        Case 3 : If Message1 = "" Then Message1 = Message1 & TradText269 & " " & TxtPourcentage02.Text & "%" Else Message1 = Message1 & "  - " & TradText269 & " " & TxtPourcentage02.Text & "%"
                    End Select
                End If
                If indice_Gaz = 3 AndAlso CDbl(TxtPourcentage03.Text) <> 0 Then
                    Select Case indice_Gaz
                        Case 0 : Message1 = TradText266 & " " & TxtPourcentage03.Text & "%"
                        Case 1 : If Message1 = "" Then Message1 = Message1 & TradText267 & " " & TxtPourcentage03.Text & "%" Else Message1 = Message1 & "  - " & TradText267 & " " & TxtPourcentage03.Text & "%"
                        Case 2 : If Message1 = "" Then Message1 = Message1 & TradText268 & " " & TxtPourcentage03.Text & "%" Else Message1 = Message1 & "  - " & TradText005 & " " & TxtPourcentage03.Text & "%"
                        Case 3 : If Message1 = "" Then Message1 = Message1 & TradText269 & " " & TxtPourcentage03.Text & "%" Else Message1 = Message1 & "  - " & TradText269 & " " & TxtPourcentage03.Text & "%"
                    End Select
                End If
            Next

            ' The label gets the built message, and frmXPP50's three fields take Val of the three
            ' share boxes. The remainder is not stored there.
            Select Case Me.Tag
                Case 0 : frmXPP50.lblPourcentageDAire00.Text = Message1 : frmXPP50.val00_Argon = Val(TxtPourcentage00.Text) : frmXPP50.val00_Krypton = Val(TxtPourcentage01.Text) : frmXPP50.val00_Xenon = Val(TxtPourcentage02.Text)
                Case 1 : frmXPP50.lblPourcentageDAire01.Text = Message1 : frmXPP50.val01_Argon = Val(TxtPourcentage00.Text) : frmXPP50.val01_Krypton = Val(TxtPourcentage01.Text) : frmXPP50.val01_Xenon = Val(TxtPourcentage02.Text)
                Case 2 : frmXPP50.lblPourcentageDAire02.Text = Message1 : frmXPP50.val02_Argon = Val(TxtPourcentage00.Text) : frmXPP50.val02_Krypton = Val(TxtPourcentage01.Text) : frmXPP50.val02_Xenon = Val(TxtPourcentage02.Text)
            End Select
            ' Called only after the new values are in frmXPP50's fields, so it sees this split.
            frmXPP50.Tranlate_Ug()
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Forwards to the Cancel handler with the Cancel button as sender, so both routes clear and
    ''' close the same way.
    ''' </summary>
    Private Sub PctAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cmdRemplissageLameDAirAnnuler_Click(cmdRemplissageLameDAirAnnuler, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Moves the first share to the slider position and recomputes the remainder. For example, with
    ''' boxes 01 and 02 at 5 each, the cap is 90, and dragging to 70 leaves 20 in box 03.
    ''' </summary>
    Private Sub Slider00_scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Slider00.Scroll

        ' selon le changement de part du 1er gaz , ajuster les 2 autres
        ' on ajuste ok le 1er gaz et on réajuste les deux autres gaz
        Pour_Gaz = 0
        Dim som_gaz As Short
        Dim i As Short
        Dim ist_Gaz As Short
        ist_Gaz = 1
        Dim Der_Gaz As Short
        Der_Gaz = 2

        som_gaz = CShort(TxtPourcentage01.Text) + CShort(TxtPourcentage02.Text)

        ' si les deux gaz sont = 100 on revient a la valeur precedente
        If som_gaz = 100 Then
            Beep()
        Else

            ' The slider's own cap is whatever the other two shares leave free.
            Slider00.Max = 100 - som_gaz

            ' These caps for the other two sliders are taken from box 00 before it is updated to
            ' the slider position below, so they reflect its previous value.
            If CShort(TxtPourcentage00.Text) + CShort(TxtPourcentage02.Text) < 100 Then Slider01.Max = 100 - CShort(TxtPourcentage00.Text) - CShort(TxtPourcentage02.Text)
            If CShort(TxtPourcentage00.Text) + CShort(TxtPourcentage01.Text) < 100 Then Slider02.Max = 100 - CShort(TxtPourcentage00.Text) - CShort(TxtPourcentage01.Text)

            ' The text box follows the slider here, while the key handlers do the reverse.
            TxtPourcentage00.Text = Slider00.Value

            For i = 0 To 2
                If i = 0 Then Pour_Gaz = Pour_Gaz + CShort(TxtPourcentage00.Text)
                If i = 1 Then Pour_Gaz = Pour_Gaz + CShort(TxtPourcentage01.Text)
                If i = 2 Then Pour_Gaz = Pour_Gaz + CShort(TxtPourcentage02.Text)
            Next

            ' The remainder is floored at 0 rather than shown as a negative share.
            If Pour_Gaz < 100 Then TxtPourcentage03.Text = 100 - Pour_Gaz Else TxtPourcentage03.Text = 0

        End If
    End Sub


    ''' <summary>
    ''' Same steps as Slider00_scroll with the roles moved. Boxes 00 and 02 bound Slider01, the
    ''' other caps use box 01's previous value, and box 03 again takes the remainder.
    ''' </summary>
    Private Sub Slider01_scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Slider01.Scroll

		Dim som_gaz As Short
		Dim i As Short
		Dim ist_Gaz As Short
		ist_Gaz = 2
		Pour_Gaz = 0
		Dim Der_Gaz As Short
		Der_Gaz = 0

		som_gaz = CShort(TxtPourcentage02.Text) + CShort(TxtPourcentage00.Text)

		' si les deux gaz sont = 100 on revient a la valeur precedente
		If som_gaz = 100 Then
			Beep()
		Else

			Slider01.Max = 100 - som_gaz


            If (CShort(TxtPourcentage01.Text) + CShort(TxtPourcentage02.Text)) < 100 Then Slider00.Max = 100 - CShort(TxtPourcentage01.Text) - CShort(TxtPourcentage02.Text)
            If (CShort(TxtPourcentage00.Text) + CShort(TxtPourcentage01.Text)) < 100 Then Slider02.Max = 100 - CShort(TxtPourcentage00.Text) - CShort(TxtPourcentage01.Text)

			TxtPourcentage01.Text = Slider01.Value

			For i = 0 To 2
                If i = 0 Then Pour_Gaz = Pour_Gaz + CShort(TxtPourcentage00.Text)
                If i = 1 Then Pour_Gaz = Pour_Gaz + CShort(TxtPourcentage01.Text)
                If i = 2 Then Pour_Gaz = Pour_Gaz + CShort(TxtPourcentage02.Text)
			Next

			If Pour_Gaz < 100 Then TxtPourcentage03.Text = 100 - Pour_Gaz Else TxtPourcentage03.Text = 0

		End If

    End Sub

    ''' <summary>
    ''' Same steps as Slider00_scroll for the third share. Boxes 00 and 01 bound Slider02, and the
    ''' remainder box is recomputed from all three shares.
    ''' </summary>
    Private Sub Slider02_scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Slider02.Scroll

		Dim som_gaz As Short
		Dim i As Short
		Pour_Gaz = 0
		Dim ist_Gaz As Short
		ist_Gaz = 0
		Dim Der_Gaz As Short
		Der_Gaz = 1

		som_gaz = CShort(TxtPourcentage00.Text) + CShort(TxtPourcentage01.Text)

		' si les deux gaz sont = 100 on revient a la valeur precedente
		If som_gaz = 100 Then
			Beep()
		Else

			Slider02.Max = 100 - som_gaz


            If (CShort(TxtPourcentage00.Text) + CShort(TxtPourcentage02.Text)) < 100 Then Slider01.Max = 100 - CShort(TxtPourcentage00.Text) - CShort(TxtPourcentage02.Text)
            If (CShort(TxtPourcentage02.Text) + CShort(TxtPourcentage01.Text)) < 100 Then Slider00.Max = 100 - CShort(TxtPourcentage02.Text) - CShort(TxtPourcentage01.Text)

			TxtPourcentage02.Text = Slider02.Value

			For i = 0 To 2
                If i = 0 Then Pour_Gaz = Pour_Gaz + CShort(TxtPourcentage00.Text)
                If i = 1 Then Pour_Gaz = Pour_Gaz + CShort(TxtPourcentage01.Text)
                If i = 2 Then Pour_Gaz = Pour_Gaz + CShort(TxtPourcentage02.Text)
			Next

			If Pour_Gaz < 100 Then TxtPourcentage03.Text = 100 - Pour_Gaz Else TxtPourcentage03.Text = 0

		End If

    End Sub


    ''' <summary>
    ''' Runs after each key in box 00. It filters the text, then caps the share against the other
    ''' two, moves the slider to match and refreshes the remainder.
    ''' </summary>
    Private Sub TxtPourcentage00_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtPourcentage00.KeyUp

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' The box text is replaced by what Récup_Enregistrement_Params.getNum returns for it.
        TxtPourcentage00.Text = Récup_Enregistrement_Params.getNum(TxtPourcentage00.Text)
        ' Setting Text puts the caret back at the start, so it is moved to the end to let typing
        ' continue.
        TxtPourcentage00.SelectionStart = Len(TxtPourcentage00.Text)
        ' The check accepts either decimal separator, and an empty box is not reported. The text
        ' is used below whatever the outcome.
        If IsNumeric(Replace(TxtPourcentage00.Text, ".", ",")) = False AndAlso Not TxtPourcentage00.Text = "" Then
            MsgBox(TradText007, , TradText008)
        End If

		Dim som_gaz As Short
		Dim i As Short
		Pour_Gaz = 0

        ' Val reads an empty box as 0, so a cleared neighbour counts as a 0% share.
        som_gaz = Val(TxtPourcentage01.Text) + Val(TxtPourcentage02.Text)

        ' si les deux gaz sont = 100 on revient a la valeur precedente
        If som_gaz >= 100 Then
            Beep()
            TxtPourcentage00.Text = 0
        ElseIf som_gaz = 100 Then
            TxtPourcentage02.Text = 0
        Else
            ' Worked case: with 30 in box 01 and 20 in box 02, the cap is 50. Typing 70 is cut to
            ' 50, the slider moves to 50, and box 03 becomes 0.
            Slider00.Max = 100 - som_gaz

            If Val(TxtPourcentage00.Text) + Val(TxtPourcentage02.Text) < 100 Then Slider01.Max = 100 - Val(TxtPourcentage00.Text) - Val(TxtPourcentage02.Text)
            If Val(TxtPourcentage00.Text) + Val(TxtPourcentage01.Text) < 100 Then Slider02.Max = 100 - Val(TxtPourcentage00.Text) - Val(TxtPourcentage01.Text)
            ' si le gaz est hors securité 
            If Val(TxtPourcentage00.Text) > Slider00.Max Then TxtPourcentage00.Text = Slider00.Max
            ' remettre le slider en securité 
            Slider00.Value = Val(TxtPourcentage00.Text)

            ' Total of the three shares after the clamp, used only to fill the remainder box.
            For i = 0 To 2
                If i = 0 Then Pour_Gaz = Pour_Gaz + Val(TxtPourcentage00.Text)
                If i = 1 Then Pour_Gaz = Pour_Gaz + Val(TxtPourcentage01.Text)
                If i = 2 Then Pour_Gaz = Pour_Gaz + Val(TxtPourcentage02.Text)
            Next

            ' The remainder is floored at 0.
            If Pour_Gaz < 100 Then TxtPourcentage03.Text = 100 - Pour_Gaz Else TxtPourcentage03.Text = 0

        End If

    End Sub
    ''' <summary>
    ''' Same steps as the box 00 handler for the second share. Boxes 00 and 02 bound it, and
    ''' Slider01 is set only after the typed value is clamped to its cap.
    ''' </summary>
    Private Sub TxtPourcentage01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtPourcentage01.KeyUp

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000


        TxtPourcentage01.Text = Récup_Enregistrement_Params.getNum(TxtPourcentage01.Text)

        TxtPourcentage01.SelectionStart = Len(TxtPourcentage01.Text)


        If IsNumeric(Replace(TxtPourcentage01.Text, ".", ",")) = False AndAlso Not TxtPourcentage01.Text = "" Then
            MsgBox(TradText007, , TradText008)
        End If

		Dim som_gaz As Short
		Dim i As Short
		Pour_Gaz = 0

        som_gaz = Val(TxtPourcentage02.Text) + Val(TxtPourcentage00.Text)

        ' si les deux gaz sont = 100 on revient a la valeur precedente
        If som_gaz >= 100 Then
            Beep()
            ' The second share is zeroed because boxes 00 and 02 already take the whole 100.
            TxtPourcentage01.Text = 0
        ElseIf som_gaz = 100 Then
            TxtPourcentage02.Text = 0
        Else

            ' The free room left by the other two becomes Slider01's cap, and the typed value is
            ' checked against it below.
            Slider01.Max = 100 - som_gaz


            If Val(TxtPourcentage01.Text) + Val(TxtPourcentage02.Text) < 100 Then Slider00.Max = 100 - Val(TxtPourcentage01.Text) - Val(TxtPourcentage02.Text)
            If Val(TxtPourcentage00.Text) + Val(TxtPourcentage01.Text) < 100 Then Slider02.Max = 100 - Val(TxtPourcentage00.Text) - Val(TxtPourcentage01.Text)
            ' si le gaz est hors securité 
            If Val(TxtPourcentage01.Text) > Slider01.Max Then TxtPourcentage01.Text = Slider01.Max
            ' remettre le slider en securité 
            Slider01.Value = Val(TxtPourcentage01.Text)

            For i = 0 To 2
                If i = 0 Then Pour_Gaz = Pour_Gaz + Val(TxtPourcentage00.Text)
                If i = 1 Then Pour_Gaz = Pour_Gaz + Val(TxtPourcentage01.Text)
                If i = 2 Then Pour_Gaz = Pour_Gaz + Val(TxtPourcentage02.Text)
            Next

            If Pour_Gaz < 100 Then TxtPourcentage03.Text = 100 - Pour_Gaz Else TxtPourcentage03.Text = 0

        End If

    End Sub
    ''' <summary>
    ''' Same steps as the box 00 handler for the third share, bounded by boxes 00 and 01.
    ''' </summary>
    Private Sub TxtPourcentage02_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtPourcentage02.KeyUp

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000


        TxtPourcentage02.Text = Récup_Enregistrement_Params.getNum(TxtPourcentage02.Text)

        TxtPourcentage02.SelectionStart = Len(TxtPourcentage02.Text)


        If IsNumeric(Replace(TxtPourcentage02.Text, ".", ",")) = False AndAlso Not TxtPourcentage02.Text = "" Then
            MsgBox(TradText007, , TradText008)
        End If

		Dim som_gaz As Short
		Dim i As Short
		Pour_Gaz = 0

        som_gaz = Val(TxtPourcentage00.Text) + Val(TxtPourcentage01.Text)

        ' si les deux gaz sont = 100 on revient a la valeur precedente
        If som_gaz > 100 Then
            ' Above 100, the user is warned with a beep. At exactly 100, the next branch zeroes
            ' the box without a sound.
            Beep()
            TxtPourcentage02.Text = 0
        ElseIf som_gaz = 100 Then
            TxtPourcentage02.Text = 0
        Else

            ' The free room left by boxes 00 and 01 becomes Slider02's cap before the typed value
            ' is clamped to it.
            Slider02.Max = 100 - som_gaz

            If (Val(TxtPourcentage00.Text) + Val(TxtPourcentage02.Text)) < 100 Then Slider01.Max = 100 - Val(TxtPourcentage00.Text) - Val(TxtPourcentage02.Text)
            If (Val(TxtPourcentage01.Text) + Val(TxtPourcentage02.Text)) < 100 Then Slider00.Max = 100 - Val(TxtPourcentage01.Text) - Val(TxtPourcentage02.Text)
            ' si le gaz est hors securité 
            If Val(TxtPourcentage02.Text) > Slider02.Max Then TxtPourcentage02.Text = Slider02.Max
            ' remettre le slider en securité 
            Slider02.Value = Val(TxtPourcentage02.Text)

            For i = 0 To 2
                If i = 0 Then Pour_Gaz = Pour_Gaz + Val(TxtPourcentage00.Text)
                If i = 1 Then Pour_Gaz = Pour_Gaz + Val(TxtPourcentage01.Text)
                If i = 2 Then Pour_Gaz = Pour_Gaz + Val(TxtPourcentage02.Text)
            Next

            If Pour_Gaz < 100 Then TxtPourcentage03.Text = 100 - Pour_Gaz Else TxtPourcentage03.Text = 0

        End If
    End Sub
    ''' <summary>
    ''' Only filters and checks the remainder box. Typing here moves no slider and changes no other
    ''' box, but OK still adds this box into the total it checks.
    ''' </summary>
    Private Sub TxtPourcentage03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtPourcentage03.KeyUp

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        TxtPourcentage03.Text = Récup_Enregistrement_Params.getNum(TxtPourcentage03.Text)
        TxtPourcentage03.SelectionStart = Len(TxtPourcentage03.Text)

        If IsNumeric(Replace(TxtPourcentage03.Text, ".", ",")) = False AndAlso Not TxtPourcentage03.Text = "" Then
            MsgBox(TradText007, , TradText008)
        End If

    End Sub
End Class
