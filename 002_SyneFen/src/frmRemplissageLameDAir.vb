' Edits the gas mix of one air gap as three percentages, each with its own slider, plus a fourth
' box that holds whatever is left to reach 100. Me.Tag picks which gap of FrmPrincipale (0, 1 or
' 2) is being edited. Ok writes a text summary of the mix to that gap's label and redraws the
' composition, while Cancel blanks that gap's combo and label. Each slider scroll or key-up in the
' first three boxes recomputes the slider maxima from the other two boxes and refreshes the fourth
' box. Ok also stores the three values for the gap in fields, and Load puts them back when
' Récup_Enregistrement_Params.A_index names the same gap.
Option Strict Off
Option Explicit On
Friend Class frmRemplissageLameDAir
	Inherits System.Windows.Forms.Form
	
	Dim Index As Short 'index pour le gaz selectionné
	
	''' <summary>
	''' Running total shared by the slider, key-up and Ok handlers; each handler resets or reassigns
	''' it before summing, so nothing carries over between events.
	''' </summary>
	Dim Pour_Gaz As Short
	
	''' <summary>
	''' val0..val2 hold boxes 0..2 as saved by Ok when Tag is 2; Load restores them when A_index is
	''' 2.
	''' </summary>
	Dim val0 As Short
	Dim val1 As Short
	Dim val2 As Short
	''' <summary>
	''' Set by Ok for Tag 2; until it is True, Load leaves the boxes for that gap as designed.
	''' </summary>
	Dim NFirst1 As Boolean
	
	''' <summary>
	''' val3..val5 are the Tag 1 copy of the three boxes, restored by Load when A_index is 1.
	''' </summary>
	Dim val3 As Short
	Dim val4 As Short
	Dim val5 As Short
	''' <summary>
	''' Set by Ok for Tag 1, and gates the A_index 1 restore in Load.
	''' </summary>
	Dim NFirst2 As Boolean
	
	''' <summary>
	''' val6..val8 are the Tag 0 copy of the three boxes, restored by Load when A_index is 0.
	''' </summary>
	Dim val6 As Short
	Dim val7 As Short
	Dim val8 As Short
	''' <summary>
	''' Set by Ok for Tag 0, and gates the A_index 0 restore in Load.
	''' </summary>
	Dim NFirst3 As Boolean
	
	
	''' <summary>
	''' Puts in the default mix of 90/0/0 with 10 left over. Slider01 and Slider02 get a maximum of
	''' 10, which is 100 minus the 90 in box 0, so neither can exceed the remainder. It takes no
	''' arguments and has no Handles clause.
	''' </summary>
	Private Sub CmdRemplissageLameDAirInitialise_Click()

		TxtPourcentage00.Text = CStr(90)
		TxtPourcentage01.Text = CStr(0)
		TxtPourcentage02.Text = CStr(0)
		TxtPourcentage03.Text = CStr(10)
		Me.Slider00.Max = 100
		Me.Slider01.Max = 10
		Me.Slider02.Max = 10
		Me.Slider00.Value = 90
		Me.Slider01.Value = 0
		Me.Slider02.Value = 0
		
	End Sub
	
	
    ''' <summary>
    ''' Clears all four boxes, then blanks the combo and label of the gap named by Tag on the main
    ''' form with a single space, and closes without touching the saved val fields.
    ''' </summary>
    Private Sub cmdRemplissageLameDAirAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemplissageLameDAirAnnuler.Click
        Dim X As Short
        Dim Indexch As Short

        ' Tag must convert to a number. A value other than 0, 1 or 2 clears only this form's
        ' boxes.
        Indexch = CShort(Me.Tag)
        For X = 0 To 3
            Select Case X
                Case 0
                    Me.TxtPourcentage00.Text = ""
                Case 1
                    Me.TxtPourcentage01.Text = ""
                Case 2
                    Me.TxtPourcentage02.Text = ""
                Case 3
                    Me.TxtPourcentage03.Text = ""
            End Select
        Next X

        Select Case Indexch
            Case 0
                FrmPrincipale.cboGaz00.Text = " "
                FrmPrincipale.lblPourcentageDAire00.Text = " "
            Case 1
                FrmPrincipale.cboGaz01.Text = " "
                FrmPrincipale.lblPourcentageDAire01.Text = " "
            Case 2
                FrmPrincipale.cboGaz02.Text = " "
                FrmPrincipale.lblPourcentageDAire02.Text = " "
        End Select

        Me.Close()
    End Sub
	
    ''' <summary>
    ''' Restores the last mix saved by Ok for the gap that A_index names, then loads the translated
    ''' texts. Because the three blocks test different A_index values, at most one of them runs.
    ''' </summary>
    Private Sub frmRemplissageLameDAir_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If NFirst1 = True Then
            If Récup_Enregistrement_Params.A_index = 2 Then
                TxtPourcentage00.Text = CStr(val0)
                TxtPourcentage01.Text = CStr(val1)
                TxtPourcentage02.Text = CStr(val2)
                TxtPourcentage03.Text = CStr(100 - (val0 + val1 + val2))
                ' Each maximum is 101 minus the other two saved values and is set before Value,
                ' since a TrackBar rejects a Value above its Maximum. For example, a saved 90/0/0
                ' gives maxima of 101, 11 and 11, with 10 in box 3.
                Me.Slider00.Max = 101 - (val1 + val2)
                Me.Slider01.Max = 101 - (val0 + val2)
                Me.Slider02.Max = 101 - (val0 + val1)
                Me.Slider00.Value = CShort(val0)
                Me.Slider01.Value = CShort(val1)
                Me.Slider02.Value = CShort(val2)
            End If
        End If
        ' Same restore as above, for the Tag 1 values.
        If NFirst2 = True Then
            If Récup_Enregistrement_Params.A_index = 1 Then
                TxtPourcentage00.Text = CStr(val3)
                TxtPourcentage01.Text = CStr(val4)
                TxtPourcentage02.Text = CStr(val5)
                TxtPourcentage03.Text = CStr(100 - (val3 + val4 + val5))
                Me.Slider00.Max = 101 - (val4 + val5)
                Me.Slider01.Max = 101 - (val3 + val5)
                Me.Slider02.Max = 101 - (val3 + val4)
                Me.Slider00.Value = CShort(val3)
                Me.Slider01.Value = CShort(val4)
                Me.Slider02.Value = CShort(val5)
            End If
        End If
        ' Same restore as above, for the Tag 0 values.
        If NFirst3 = True Then
            If Récup_Enregistrement_Params.A_index = 0 Then
                TxtPourcentage00.Text = CStr(val6)
                TxtPourcentage01.Text = CStr(val7)
                TxtPourcentage02.Text = CStr(val8)
                TxtPourcentage03.Text = CStr(100 - (val6 + val7 + val8))
                Me.Slider00.Max = 101 - (val7 + val8)
                Me.Slider01.Max = 101 - (val6 + val8)
                Me.Slider02.Max = 101 - (val6 + val7)
                Me.Slider00.Value = CShort(val6)
                Me.Slider01.Value = CShort(val7)
                Me.Slider02.Value = CShort(val8)
            End If
        End If
        'Translation

        On Error GoTo errorTraduction
        ' Each of the four recognised languages loads this form's texts for Declarations.culture.
        ' Any error from here on goes to errorTraduction.
        If Langage = "Français" Then
            LoadTanslation(Me, Declarations.culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, Declarations.culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, Declarations.culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, Declarations.culture)
        Else
            If Dir(My.Application.Info.DirectoryPath & "\" & "DefaultTranslation.def") <> "" Then
            End If
        End If

        ' Leaves before the error label so that a normal load does not show the message box.
        Exit Sub
errorTraduction:
        ' Shows the error number and description, with Declarations.textVersion as the title.
        MsgBox(Err.Number & " - " & Err.Description, , Declarations.textVersion)
    End Sub

    ''' <summary>
    ''' Saves the three values for the gap in Tag, checks that the four boxes total 0..100, builds a
    ''' label text from the non-zero boxes, writes it to the gap's label on the main form, redraws
    ''' and closes.
    ''' </summary>
    Private Sub cmdRemplissageLameDAirOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemplissageLameDAirOk.Click


        Dim Ind As Short
        Dim sLameDAir As String


        ' The fields and the NFirst flag are written before the total check below, so an Ok that
        ' beeps and stays open has still replaced the values that Load will restore.
        If CDbl(Me.Tag) = 2 Then
            ' Val reads an empty box as 0, as the key-up handlers do, so a cleared box counts as
            ' 0%.
            val0 = CShort(Val(Me.TxtPourcentage00.Text))
            val1 = CShort(Val(Me.TxtPourcentage01.Text))
            val2 = CShort(Val(Me.TxtPourcentage02.Text))
            NFirst1 = True
        End If
        If CDbl(Me.Tag) = 1 Then
            val3 = CShort(Val(Me.TxtPourcentage00.Text))
            val4 = CShort(Val(Me.TxtPourcentage01.Text))
            val5 = CShort(Val(Me.TxtPourcentage02.Text))
            NFirst2 = True
        End If
        If CDbl(Me.Tag) = 0 Then
            val6 = CShort(Val(Me.TxtPourcentage00.Text))
            val7 = CShort(Val(Me.TxtPourcentage01.Text))
            val8 = CShort(Val(Me.TxtPourcentage02.Text))
            NFirst3 = True
        End If


        ' Adds all four boxes, the remainder included. A total outside 0..100 beeps and keeps the
        ' form open.
        Pour_Gaz = CShort(Val(Me.TxtPourcentage00.Text)) + CShort(Val(Me.TxtPourcentage01.Text)) + CShort(Val(Me.TxtPourcentage02.Text)) + CShort(Val(Me.TxtPourcentage03.Text))
        If Pour_Gaz < 0 Or Pour_Gaz > 100 Then
            Beep()
            Exit Sub
        End If
        ' The inner Select uses the same Ind as the outer one, so box n takes only inner case n:
        ' box 0 uses TradText266, box 1 TradText267, box 2 TradText268 and box 3 TradText269.
        For Ind = 0 To 3

            Select Case Ind
                Case 0
                    ' Boxes whose value is 0 add nothing to the label.
                    If Val(Me.TxtPourcentage00.Text) <> 0 Then
                        Select Case Ind
                            Case 0
                                ' Box 0 starts the string by assignment. A later box appends "  -
                                ' " only when the string is not empty, so 90/0/0/10 gives
                                ' TradText266 " 90%  - " TradText269 " 10%".
                                sLameDAir = TradText266 & " " & TxtPourcentage00.Text & "%"
                            Case 1
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText267 & " " & TxtPourcentage00.Text & "%"
                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText267 & " " & TxtPourcentage00.Text & "%"

                                End If
                            Case 2
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText268 & " " & TxtPourcentage00.Text & "%"
                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText005 & " " & TxtPourcentage00.Text & "%"

                                End If
                            Case 3
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText269 & " " & TxtPourcentage00.Text & "%"
                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText269 & " " & TxtPourcentage00.Text & "%"

                                End If
                        End Select
                    End If
                Case 1
                    ' Box 1 appends under TradText267, or starts the string if box 0 was 0.
                    If Val(Me.TxtPourcentage01.Text) <> 0 Then
                        Select Case Ind
                            Case 0
                                sLameDAir = TradText266 & " " & TxtPourcentage01.Text & "%"
                            Case 1
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText267 & " " & TxtPourcentage01.Text & "%"

                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText267 & " " & TxtPourcentage01.Text & "%"

                                End If
                            Case 2
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText268 & " " & TxtPourcentage01.Text & "%"
                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText005 & " " & TxtPourcentage01.Text & "%"

                                End If
                            Case 3
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText269 & " " & TxtPourcentage01.Text & "%"
                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText269 & " " & TxtPourcentage01.Text & "%"

                                End If
                        End Select
                    End If
                Case 2
                    ' Box 2 appends under TradText268, with the same empty-string rule.
                    If Val(Me.TxtPourcentage02.Text) <> 0 Then
                        Select Case Ind
                            Case 0
                                sLameDAir = TradText266 & " " & TxtPourcentage02.Text & "%"
                            Case 1
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText267 & " " & TxtPourcentage02.Text & "%"

                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText267 & " " & TxtPourcentage02.Text & "%"

                                End If
                            Case 2
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText268 & " " & TxtPourcentage02.Text & "%"
                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText268 & " " & TxtPourcentage02.Text & "%"

                                End If
                            Case 3
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText269 & " " & TxtPourcentage02.Text & "%"
                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText269 & " " & TxtPourcentage02.Text & "%"

                                End If
                        End Select
                    End If
                Case 3
                    If CDbl(Me.TxtPourcentage03.Text) <> 0 Then
                        Select Case Ind
                            Case 0
                                sLameDAir = TradText266 & " " & TxtPourcentage03.Text & "%"
                            Case 1
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText267 & " " & TxtPourcentage03.Text & "%"

                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText267 & " " & TxtPourcentage03.Text & "%"

                                End If
                            Case 2
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText268 & " " & TxtPourcentage03.Text & "%"
                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText005 & " " & TxtPourcentage03.Text & "%"

                                End If
                            Case 3
                                If sLameDAir = "" Then

                                    sLameDAir = sLameDAir & TradText269 & " " & TxtPourcentage03.Text & "%"
                                Else
                                    sLameDAir = sLameDAir & "  - " & TradText269 & " " & TxtPourcentage03.Text & "%"

                                End If
                        End Select
                    End If
            End Select
        Next Ind

        ' Tag is compared with 0, 1 and 2. Any other value leaves every main-form label unchanged.
        Select Case Me.Tag
            Case 0
                FrmPrincipale.lblPourcentageDAire00.Text = sLameDAir
            Case 1
                FrmPrincipale.lblPourcentageDAire01.Text = sLameDAir
            Case 2
                FrmPrincipale.lblPourcentageDAire02.Text = sLameDAir
        End Select
        ' Confirming a gas mix clears D_LameDaireVentile in the shared params before the redraw.
        Récup_Enregistrement_Params.D_LameDaireVentile = False
        ' The drawing of the composition shows the mix just written.
        FrmPrincipale.Draw_frmCompositionVitrage_Virtage()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Has no Handles clause and forwards to the Cancel handler, so both clear and close in the
    ''' same way.
    ''' </summary>
    Private Sub PctAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Call cmdRemplissageLameDAirAnnuler_Click(cmdRemplissageLameDAirAnnuler, New System.EventArgs())
    End Sub
	
	
    ''' <summary>
    ''' When the slider moves, box 0 takes the slider value and box 3 becomes 100 minus the three
    ''' boxes, floored at 0.
    ''' </summary>
    Private Sub Slider00_scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
  Handles Slider00.Scroll

        Dim Ind, Ind1 As Short
        Dim Cpt As Short
        Pour_Gaz = 0
        Cpt = 1
        Ind1 = 2
        ' Ind is the sum of the two other boxes. When they already make 100 there is no room, so
        ' the scroll only beeps.
        Ind = Val(Me.TxtPourcentage01.Text) + Val(Me.TxtPourcentage02.Text)
        If Ind = 100 Then
            Beep()
            Exit Sub
        Else
            ' The other sliders' maxima are computed from box 0 as it stood before this scroll
            ' writes the new value.
            Me.Slider00.Max = 100 - Ind
            If Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage02.Text) < 100 Then
                Me.Slider01.Max = 100 - Val(Me.TxtPourcentage00.Text) - Val(Me.TxtPourcentage02.Text)
            End If
            If Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage01.Text) < 100 Then
                Me.Slider02.Max = 100 - Val(Me.TxtPourcentage00.Text) - Val(Me.TxtPourcentage01.Text)
            End If


            ' Example: with box 1 at 20 and box 2 at 30, Slider00.Max becomes 50, and a value of
            ' 40 gives a total of 90, so box 3 shows 10.
            Me.TxtPourcentage00.Text = CStr(Slider00.Value)
            For Ind = 0 To 2
                Select Case Ind
                    Case 0
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage00.Text)
                    Case 1
                        Pour_Gaz = CShort(Pour_Gaz) + Val(Me.TxtPourcentage01.Text)
                    Case 2
                        Pour_Gaz = CShort(Pour_Gaz) + Val(Me.TxtPourcentage02.Text)
                End Select
            Next Ind
            ' A total of 100 or more shows 0 rather than a negative remainder.
            If Pour_Gaz < 100 Then
                Me.TxtPourcentage03.Text = CStr(100 - Pour_Gaz)
            Else
                Me.TxtPourcentage03.Text = "0"
            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the Slider00 handler for box 1: its own maximum is 100 minus boxes 0 and 2, and
    ''' box 3 gets the remainder.
    ''' </summary>
    Private Sub Slider01_scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
 Handles Slider01.Scroll

        Dim Ind, Ind1 As Short
        Dim Cpt As Short
        Pour_Gaz = 0
        Cpt = 2
        Ind1 = 0
        Ind = Val(Me.TxtPourcentage02.Text) + Val(Me.TxtPourcentage00.Text)
        If Ind = 100 Then
            Beep()
            Exit Sub
        Else
            ' The other two maxima are again based on box 1's value before this scroll.
            Me.Slider01.Max = 100 - Ind
            If Val(Me.TxtPourcentage01.Text) + Val(Me.TxtPourcentage02.Text) < 100 Then
                Me.Slider00.Max = 100 - Val(Me.TxtPourcentage01.Text) - Val(Me.TxtPourcentage02.Text)
            End If
            If Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage01.Text) < 100 Then
                Me.Slider02.Max = 100 - Val(Me.TxtPourcentage00.Text) - Val(Me.TxtPourcentage01.Text)
            End If


            Me.TxtPourcentage01.Text = CStr(Slider01.Value)
            For Ind = 0 To 2
                Select Case Ind
                    Case 0
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage00.Text)
                    Case 1
                        Pour_Gaz = CShort(Pour_Gaz) + Val(Me.TxtPourcentage01.Text)
                    Case 2
                        Pour_Gaz = CShort(Pour_Gaz) + Val(Me.TxtPourcentage02.Text)
                End Select
            Next Ind
            If Pour_Gaz < 100 Then
                Me.TxtPourcentage03.Text = CStr(100 - Pour_Gaz)
            Else
                Me.TxtPourcentage03.Text = "0"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the Slider00 handler for box 2: its own maximum is 100 minus boxes 0 and 1, and
    ''' box 3 gets the remainder.
    ''' </summary>
    Private Sub Slider02_scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
Handles Slider02.Scroll
        Dim Ind, Ind1 As Short
        Dim Cpt As Short
        Pour_Gaz = 0
        Cpt = 0
        Ind1 = 1
        Ind = Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage01.Text)
        If Ind = 100 Then
            Beep()
            Exit Sub
        Else
            ' The other two maxima are again based on box 2's value before this scroll.
            Me.Slider02.Max = 100 - Ind
            If Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage02.Text) < 100 Then
                Me.Slider01.Max = 100 - Val(Me.TxtPourcentage00.Text) - Val(Me.TxtPourcentage02.Text)
            End If
            If Val(Me.TxtPourcentage02.Text) + Val(Me.TxtPourcentage01.Text) < 100 Then
                Me.Slider00.Max = 100 - Val(Me.TxtPourcentage02.Text) - Val(Me.TxtPourcentage01.Text)
            End If


            Me.TxtPourcentage02.Text = CStr(Slider02.Value)
            For Ind = 0 To 2
                Select Case Ind
                    Case 0
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage00.Text)
                    Case 1
                        Pour_Gaz = CShort(Pour_Gaz) + Val(Me.TxtPourcentage01.Text)
                    Case 2
                        Pour_Gaz = CShort(Pour_Gaz) + Val(Me.TxtPourcentage02.Text)
                End Select
            Next Ind
            If Pour_Gaz < 100 Then
                Me.TxtPourcentage03.Text = CStr(100 - Pour_Gaz)
            Else
                Me.TxtPourcentage03.Text = "0"
            End If
        End If


    End Sub

    ''' <summary>
    ''' Cleans the typed text, then limits box 0 to what boxes 1 and 2 leave, moves Slider00 to
    ''' match and refreshes box 3.
    ''' </summary>
    Private Sub TxtPourcentage00_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtPourcentage00.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Ind, Ind1 As Short
        ' The text goes through getNum, then the part after the first dot is dropped, so "12.5"
        ' becomes "12".
        Me.TxtPourcentage00.Text = Récup_Enregistrement_Params.getNum(Me.TxtPourcentage00.Text)


        'To avoid double dots:
        Me.TxtPourcentage00.Text = Me.TxtPourcentage00.Text.Split(".")(0)


        ' Setting Text moves the caret, so it is put back at the end for further typing.
        Me.TxtPourcentage00.SelectionStart = Len(Me.TxtPourcentage00.Text)

        ' Text that is still not numeric after dots become commas shows TradText007, titled
        ' TradText008. The handler then continues with Val of that text.
        If Not IsNumeric(Replace(Me.TxtPourcentage00.Text, ".", ",")) AndAlso Me.TxtPourcentage00.Text <> "" Then

            Dim Res As MsgBoxResult
            Res = MsgBox(TradText007, MsgBoxStyle.DefaultButton1, TradText008)
        End If

        Pour_Gaz = 0
        ' Val gives 0 for an empty box, so a cleared box counts as 0% here, as in the slider
        ' and Ok handlers.
        Ind = Val(Me.TxtPourcentage01.Text) + Val(Me.TxtPourcentage02.Text)
        ' When boxes 1 and 2 already make 100 or more, box 0 is forced to 0 and nothing else is
        ' updated.
        If Ind >= 100 Then
            Beep()
            Me.TxtPourcentage00.Text = 0
            Exit Sub
        ElseIf Ind = 100 Then
            Me.TxtPourcentage02.Text = 0
        Else
            ' Example: boxes 1 and 2 at 30 and 20 with 40 typed give Slider00.Max 50, Slider01.Max
            ' 40 and Slider02.Max 30. The Slider01 and Slider02 maxima use the typed value before
            ' any clamp.
            Me.Slider00.Max = 100 - Ind
            If Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage02.Text) < 100 Then
                Me.Slider01.Max = 100 - Val(Me.TxtPourcentage00.Text) - Val(Me.TxtPourcentage02.Text)
            End If
            If Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage01.Text) < 100 Then
                Me.Slider02.Max = 100 - Val(Me.TxtPourcentage00.Text) - Val(Me.TxtPourcentage01.Text)

            End If
            ' A value above the slider's maximum is cut to it, so typing 70 in the example above
            ' leaves 50.
            If Val(Me.TxtPourcentage00.Text) > Slider00.Max Then
                Me.TxtPourcentage00.Text = CStr(Slider00.Max)
            End If
            ' The slider follows the clamped text, which keeps Value within the maximum just set.
            Me.Slider00.Value = Val(Me.TxtPourcentage00.Text)
            For Ind1 = 0 To 2
                Select Case Ind1
                    Case 0
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage00.Text)
                    Case 1
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage01.Text)
                    Case 2
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage02.Text)
                End Select
            Next Ind1
            ' Box 3 gets 100 minus the three boxes, or 0 when they reach 100; the example gives
            ' 10.
            If Pour_Gaz < 100 Then
                Me.TxtPourcentage03.Text = CStr(100 - Pour_Gaz)
            Else
                Me.TxtPourcentage03.Text = "0"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same sequence as the box 0 handler, for box 1: clean, bound by boxes 0 and 2, clamp to
    ''' Slider01.Max, sync the slider and refresh box 3.
    ''' </summary>
    Private Sub TxtPourcentage01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtPourcentage01.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        Dim Ind, Ind1 As Short
        Me.TxtPourcentage01.Text = Récup_Enregistrement_Params.getNum(Me.TxtPourcentage01.Text)

        'To avoid double dots:
        Me.TxtPourcentage01.Text = Me.TxtPourcentage01.Text.Split(".")(0)

        Me.TxtPourcentage01.SelectionStart = Len(Me.TxtPourcentage01.Text)

        If Not IsNumeric(Replace(Me.TxtPourcentage01.Text, ".", ",")) AndAlso Me.TxtPourcentage01.Text <> "" Then

            Dim Res As MsgBoxResult
            Res = MsgBox(TradText007, MsgBoxStyle.DefaultButton1, TradText008)

        End If

        Pour_Gaz = 0
        Ind = Val(Me.TxtPourcentage02.Text) + Val(Me.TxtPourcentage00.Text)
        ' When boxes 0 and 2 make 100 or more, box 1 is forced to 0 and nothing else is updated.
        If Ind >= 100 Then
            Beep()
            Me.TxtPourcentage01.Text = 0
            Exit Sub
        ElseIf Ind = 100 Then
            Me.TxtPourcentage02.Text = 0
        Else
            Me.Slider01.Max = 100 - Ind
            If Val(Me.TxtPourcentage01.Text) + Val(Me.TxtPourcentage02.Text) < 100 Then
                Me.Slider00.Max = 100 - Val(Me.TxtPourcentage01.Text) - Val(Me.TxtPourcentage02.Text)
            End If
            If Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage01.Text) < 100 Then
                Me.Slider02.Max = 100 - Val(Me.TxtPourcentage00.Text) - Val(Me.TxtPourcentage01.Text)

            End If
            ' Clamp to the new Slider01.Max before it is copied into the slider.
            If Val(Me.TxtPourcentage01.Text) > Slider01.Max Then
                Me.TxtPourcentage01.Text = CStr(Slider01.Max)
            End If
            Me.Slider01.Value = Val(Me.TxtPourcentage01.Text)
            For Ind1 = 0 To 2
                Select Case Ind1
                    Case 0
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage00.Text)
                    Case 1
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage01.Text)
                    Case 2
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage02.Text)
                End Select
            Next Ind1
            If Pour_Gaz < 100 Then
                Me.TxtPourcentage03.Text = CStr(100 - Pour_Gaz)
            Else
                Me.TxtPourcentage03.Text = "0"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same sequence for box 2, bounded by boxes 0 and 1.
    ''' </summary>
    Private Sub TxtPourcentage02_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtPourcentage02.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        Dim Ind, Ind1 As Short
        Me.TxtPourcentage02.Text = Récup_Enregistrement_Params.getNum(Me.TxtPourcentage02.Text)

        'To avoid double dots:
        Me.TxtPourcentage02.Text = Me.TxtPourcentage02.Text.Split(".")(0)


        Me.TxtPourcentage02.SelectionStart = Len(Me.TxtPourcentage02.Text)

        If Not IsNumeric(Replace(Me.TxtPourcentage02.Text, ".", ",")) AndAlso Me.TxtPourcentage02.Text <> "" Then
            Dim Res As MsgBoxResult
            Res = MsgBox(TradText007, MsgBoxStyle.DefaultButton1, TradText008)
        End If
        Pour_Gaz = 0
        Ind = Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage01.Text)
        ' Here only a total strictly above 100 beeps.
        If Ind > 100 Then
            Beep()
            Me.TxtPourcentage02.Text = 0
            Exit Sub
        ElseIf Ind = 100 Then
            ' When boxes 0 and 1 make exactly 100, box 2 is set to 0 without a beep, and the
            ' sliders and box 3 are left as they are.
            Me.TxtPourcentage02.Text = 0
        Else
            Me.Slider02.Max = 100 - Ind
            If Val(Me.TxtPourcentage00.Text) + Val(Me.TxtPourcentage02.Text) < 100 Then
                Me.Slider01.Max = 100 - Val(Me.TxtPourcentage00.Text) - Val(Me.TxtPourcentage02.Text)
            End If
            If Val(Me.TxtPourcentage01.Text) + Val(Me.TxtPourcentage02.Text) < 100 Then
                Me.Slider00.Max = 100 - Val(Me.TxtPourcentage01.Text) - Val(Me.TxtPourcentage02.Text)

            End If
            ' Clamp to the new Slider02.Max before it is copied into the slider.
            If Val(Me.TxtPourcentage02.Text) > Slider02.Max Then
                Me.TxtPourcentage02.Text = CStr(Slider02.Max)
            End If
            Me.Slider02.Value = Val(Me.TxtPourcentage02.Text)
            For Ind1 = 0 To 2
                Select Case Ind1
                    Case 0
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage00.Text)
                    Case 1
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage01.Text)
                    Case 2
                        Pour_Gaz = Pour_Gaz + Val(Me.TxtPourcentage02.Text)
                End Select
            Next Ind1
            If Pour_Gaz < 100 Then
                Me.TxtPourcentage03.Text = CStr(100 - Pour_Gaz)
            Else
                Me.TxtPourcentage03.Text = "0"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Box 3 only gets the getNum cleanup, the caret move and the numeric warning. It keeps any dot
    ''' and does not change the sliders or the other boxes, so Ok's 0..100 total check is what
    ''' bounds an edited remainder.
    ''' </summary>
    Private Sub TxtPourcentage03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtPourcentage03.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000


        Me.TxtPourcentage03.Text = Récup_Enregistrement_Params.getNum(Me.TxtPourcentage03.Text)
        Me.TxtPourcentage03.SelectionStart = Len(Me.TxtPourcentage03.Text)

        If Not IsNumeric(Replace(Me.TxtPourcentage03.Text, ".", ",")) AndAlso Me.TxtPourcentage03.Text <> "" Then
            Dim Res As MsgBoxResult
            Res = MsgBox(TradText007, MsgBoxStyle.DefaultButton1, TradText008)
        End If

    End Sub
End Class
