' Sets up a data-entry form: on load it fills a 20-entry colour table with hex strings, lists the
' base names of the .vdd files found under PATHTEMP's Base Utilisateur\Stores\Venitien folder in
' cboFilename, fills CboStore05 from CarEner_sto and copies the current control contents into the
' shared SV_ variables before calling Load_Default and the translation loader. The numeric text
' boxes work in pairs of events: KeyDown stores the text as it stood before the keystroke in the
' single shared Save_Local, and KeyUp checks the new text and puts Save_Local back when it is
' rejected. Leaving txtStore03 or txtStore04 recomputes txtStore05 and txtStore08 as 100 minus the
' other values and returns focus when a result goes negative.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System

Partial Friend Class frmSaisieDuStore
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Forwards to cmdSaisieDuStore03_Click, passing that button as sender and an empty EventArgs,
    ''' so both share one code path.
    ''' </summary>
    Private Sub PctAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Call cmdSaisieDuStore03_Click(cmdSaisieDuStore03, New System.EventArgs())
    End Sub

    Private Sub frmSaisieDuStoreVenitien_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Indices 0 to 19 are written, so array_ColorVene must have an upper bound of at least 19
        ' or the assignment throws.
        array_ColorVene(0) = "#FFFFFF"
        array_ColorVene(1) = "#FAEBD7"
        array_ColorVene(2) = "#DDDDDA"
        array_ColorVene(3) = "#D3D3D3"
        array_ColorVene(4) = "#757D70"
        array_ColorVene(5) = "#666666"
        array_ColorVene(6) = "#464646"
        array_ColorVene(7) = "#000000"
        array_ColorVene(8) = "#FFFFCC"
        array_ColorVene(9) = "#FFFF00"
        array_ColorVene(10) = "#DCFF85"
        array_ColorVene(11) = "#F26C4F"
        array_ColorVene(12) = "#FF0000"
        array_ColorVene(13) = "#980000"
        array_ColorVene(14) = "#CCFFCC"
        array_ColorVene(15) = "#90EE90"
        array_ColorVene(16) = "#006400"
        array_ColorVene(17) = "#87CEFA"
        array_ColorVene(18) = "#0000FF"
        array_ColorVene(19) = "#00008B"

        Dim pointeur As String

        '-----------------------------------------------------------------LOAD FENETRE
        pointeur = Dir(PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & "*.vdd", FileAttribute.Normal)
        ' Dir returns only the first matching file name, without its folder, or "" when nothing
        ' matches. Replace is case-sensitive by default, so a name ending in ".VDD" keeps its
        ' extension.
        pointeur = Replace(pointeur, ".vdd", "")
        cboFilename.Items.Clear()
        If pointeur <> "" Then
            cboFilename.Items.Add(pointeur)
        End If
        ' Calling Dir() with no arguments continues the search begun above and returns "" once it
        ' is exhausted, which ends the loop. The test inside keeps that final "" out of the list.
        ' Dir's search state is global, so any other Dir call made during the loop would restart
        ' the enumeration.
        Do While pointeur <> ""
            pointeur = Dir()
            pointeur = Replace(pointeur, ".vdd", "")
            If pointeur <> "" Then
                cboFilename.Items.Add(pointeur)
            End If
        Loop

        CboStore05.Items.Clear()
        ' The loop stops at UBound - 1, so the last element of CarEner_sto is not added; with
        ' UBound 5, items 0 to 4 are listed.
        For i As Integer = 0 To UBound(CarEner_sto) - 1
            CboStore05.Items.Add(CarEner_sto(i))
        Next i
        ' These values are taken before Load_Default runs, so they hold whatever the controls
        ' contain at this moment rather than anything Load_Default may set.
        SV_fab = cboFabricant.Text
        SV_gamme = cboGamme.Text
        SV_designation = cboDesignation.Text
        ' Val reads only the leading numeric part, always with "." as the decimal separator, and
        ' gives 0 for an empty string: "12.5" gives 12.5 and "" gives 0.
        SV_Ouv = Val(getNum(txtStore02.Text))

        SV_Teinte = CboStore05.Text
        ' These four are set to the string "0" instead of being read from a control.
        SV_Epaisseur = "0"
        SV_Poids = "0"
        SV_RAF = "0"
        SV_Certif = "0"
        SV_TrE = Val(getNum(txtStore03.Text))
        SV_ReE_1 = Val(getNum(txtStore04.Text))
        SV_AbE_1 = Val(getNum(txtStore05.Text))
        SV_EmnE_1 = Val(getNum(txtStore06.Text))
        SV_ReE_2 = Val(getNum(txtStore07.Text))
        SV_AbE_2 = Val(getNum(txtStore08.Text))
        SV_EmnE_2 = Val(getNum(txtStore09.Text))
        SV_TrL = Val(getNum(txtStore10.Text))
        SV_ReL_1 = Val(getNum(txtStore11.Text))
        SV_AbL_1 = Val(getNum(txtStore12.Text))
        SV_ReL_2 = Val(getNum(txtStore13.Text))
        SV_AbL_2 = Val(getNum(txtStore14.Text))

        Call Load_Default()

        ' The handler is installed only here, so an error in the steps above is raised as a normal
        ' exception, while a failure in LoadTanslation is shown with textVersion as the title and
        ' loading goes on.
        On Error GoTo Le_Traducteur

        Call MdlTranduction.LoadTanslation(Me, culture)

        Exit Sub

Le_Traducteur:
        MsgBox(Err.Number & " - " & Err.Description, , textVersion)

    End Sub

    Private Sub PctOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Call cmdSaisieDuStore01_Click(cmdSaisieDuStore01, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Returns True for an empty chaine without searching; otherwise it compares each item's
    ''' ToString exactly and case-sensitively. With items "A" and "B", "b" gives False. The Short
    ''' index overflows past 32767 items.
    ''' </summary>
    Private Function Trouver(ByRef cbo As ComboBox, ByVal chaine As String) As Boolean
        Dim i As Short

        Trouver = False

        If chaine = "" Then
            Trouver = True
            Exit Function
        End If
        For i = 0 To cbo.Items.Count - 1
            If cbo.Items(i).ToString() = chaine Then
                Trouver = True
                Exit Function
            End If
        Next i
    End Function

    ''' <summary>
    ''' Unlike the handlers below, this one has no Handles clause and saves cboDesignation.Text
    ''' rather than a text box's own text.
    ''' </summary>
    Private Sub txtStore01_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Save_Local = cboDesignation.Text
    End Sub


    ''' <summary>
    ''' KeyDown fires before the keystroke changes the text, so Save_Local holds the previous value
    ''' for the matching KeyUp to restore. One variable serves every field, which works because only
    ''' the focused box receives key events.
    ''' </summary>
    Private Sub txtStore02_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore02.KeyDown
        Save_Local = txtStore02.Text
    End Sub
    Private Sub txtStore03_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore03.KeyDown
        Save_Local = txtStore03.Text
    End Sub
    Private Sub txtStore04_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore04.KeyDown
        Save_Local = txtStore04.Text
    End Sub
    Private Sub txtStore05_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore05.KeyDown
        Save_Local = txtStore05.Text
    End Sub
    Private Sub txtStore06_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore06.KeyDown
        Save_Local = txtStore06.Text
    End Sub
    Private Sub txtStore07_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore07.KeyDown
        Save_Local = txtStore07.Text
    End Sub
    Private Sub txtStore08_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore08.KeyDown
        Save_Local = txtStore08.Text
    End Sub
    Private Sub txtStore09_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore09.KeyDown
        Save_Local = txtStore09.Text
    End Sub
    Private Sub txtStore10_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore10.KeyDown
        Save_Local = txtStore10.Text
    End Sub
    Private Sub txtStore11_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore11.KeyDown
        Save_Local = txtStore11.Text
    End Sub
    Private Sub txtStore12_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore12.KeyDown
        Save_Local = txtStore12.Text
    End Sub
    Private Sub txtStore13_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore13.KeyDown
        Save_Local = txtStore13.Text
    End Sub
    Private Sub txtStore14_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore14.KeyDown
        Save_Local = txtStore14.Text
    End Sub

    ''' <summary>
    ''' Empty text is accepted as is. A single character must match Like "[0-9]" or it is reverted
    ''' without a message. Longer text goes through getNum and is then tested by IsNumeric with "."
    ''' replaced by ",". For example, "12.5" is tested as "12,5". A non-empty failure shows
    ''' TradText007 and reverts. Text that getNum empties stays empty with no message.
    ''' </summary>
    Private Sub txtStore02_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore02.KeyUp
        Select Case Len(txtStore02.Text)
            Case 0
                Exit Sub
            Case 1
                If Not txtStore02.Text Like "[0-9]" Then
                    txtStore02.Text = Save_Local
                End If
            Case Else
                txtStore02.Text = getNum(txtStore02.Text)
                If Not IsNumeric(Replace(txtStore02.Text, ".", ",")) Then
                    If txtStore02.Text <> "" Then
                        MsgBox(TradText007, , TradText008)
                        txtStore02.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rule as txtStore02_KeyUp. txtStore05, 08, 12 and 14 have a KeyDown handler but no
    ''' KeyUp, so their typing is never checked.
    ''' </summary>
    Private Sub txtStore03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore03.KeyUp
        Select Case Len(txtStore03.Text)
            Case 0
                Exit Sub
            Case 1
                If Not txtStore03.Text Like "[0-9]" Then
                    txtStore03.Text = Save_Local
                End If
            Case Else
                txtStore03.Text = getNum(txtStore03.Text)
                If Not IsNumeric(Replace(txtStore03.Text, ".", ",")) Then
                    If txtStore03.Text <> "" Then
                        MsgBox(TradText007, , TradText008)
                        txtStore03.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    Private Sub txtStore04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore04.KeyUp
        Select Case Len(txtStore04.Text)
            Case 0
                Exit Sub
            Case 1
                If Not txtStore04.Text Like "[0-9]" Then
                    txtStore04.Text = Save_Local
                End If
            Case Else
                txtStore04.Text = getNum(txtStore04.Text)
                If Not IsNumeric(Replace(txtStore04.Text, ".", ",")) Then
                    If txtStore04.Text <> "" Then
                        MsgBox(TradText007, , TradText008)
                        txtStore04.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rule as txtStore02_KeyUp; it restores the value saved by txtStore06_KeyDown.
    ''' </summary>
    Private Sub txtStore06_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore06.KeyUp
        Select Case Len(txtStore06.Text)
            Case 0
                Exit Sub
            Case 1
                If Not txtStore06.Text Like "[0-9]" Then
                    txtStore06.Text = Save_Local
                End If
            Case Else
                txtStore06.Text = getNum(txtStore06.Text)
                If Not IsNumeric(Replace(txtStore06.Text, ".", ",")) Then
                    If txtStore06.Text <> "" Then
                        MsgBox(TradText007, , TradText008)
                        txtStore06.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    Private Sub txtStore07_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore07.KeyUp
        Select Case Len(txtStore07.Text)
            Case 0
                Exit Sub
            Case 1
                If Not txtStore07.Text Like "[0-9]" Then
                    txtStore07.Text = Save_Local
                End If
            Case Else
                txtStore07.Text = getNum(txtStore07.Text)
                If Not IsNumeric(Replace(txtStore07.Text, ".", ",")) Then
                    If txtStore07.Text <> "" Then
                        MsgBox(TradText007, , TradText008)
                        txtStore07.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same rule as txtStore02_KeyUp, applied to txtStore09.
    ''' </summary>
    Private Sub txtStore09_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore09.KeyUp
        Select Case Len(txtStore09.Text)
            Case 0
                Exit Sub
            Case 1
                If Not txtStore09.Text Like "[0-9]" Then
                    txtStore09.Text = Save_Local
                End If
            Case Else
                txtStore09.Text = getNum(txtStore09.Text)
                If Not IsNumeric(Replace(txtStore09.Text, ".", ",")) Then
                    If txtStore09.Text <> "" Then
                        MsgBox(TradText007, , TradText008)
                        txtStore09.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    Private Sub txtStore10_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore10.KeyUp
        Select Case Len(txtStore10.Text)
            Case 0
                Exit Sub
            Case 1
                If Not txtStore10.Text Like "[0-9]" Then
                    txtStore10.Text = Save_Local
                End If
            Case Else
                txtStore10.Text = getNum(txtStore10.Text)
                If Not IsNumeric(Replace(txtStore10.Text, ".", ",")) Then
                    If txtStore10.Text <> "" Then
                        MsgBox(TradText007, , TradText008)
                        txtStore10.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rule as txtStore02_KeyUp, applied to txtStore11.
    ''' </summary>
    Private Sub txtStore11_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore11.KeyUp
        Select Case Len(txtStore11.Text)
            Case 0
                Exit Sub
            Case 1
                If Not txtStore11.Text Like "[0-9]" Then
                    txtStore11.Text = Save_Local
                End If
            Case Else
                txtStore11.Text = getNum(txtStore11.Text)
                If Not IsNumeric(Replace(txtStore11.Text, ".", ",")) Then
                    If txtStore11.Text <> "" Then
                        MsgBox(TradText007, , TradText008)
                        txtStore11.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same rule as txtStore02_KeyUp, applied to txtStore13.
    ''' </summary>
    Private Sub txtStore13_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore13.KeyUp
        Select Case Len(txtStore13.Text)
            Case 0
                Exit Sub
            Case 1
                If Not txtStore13.Text Like "[0-9]" Then
                    txtStore13.Text = Save_Local
                End If
            Case Else
                txtStore13.Text = getNum(txtStore13.Text)
                If Not IsNumeric(Replace(txtStore13.Text, ".", ",")) Then
                    If txtStore13.Text <> "" Then
                        MsgBox(TradText007, , TradText008)
                        txtStore13.Text = Save_Local
                    End If
                End If
        End Select
    End Sub


    ''' <summary>
    ''' txtStore03 feeds both totals: 05 = 100 - 03 - 04 and 08 = 100 - 03 - 07. Under Option Strict
    ''' Off the Double result is passed to getNum as is. With 03 = 40, 04 = 25 and 07 = 70, 05
    ''' becomes 35 and 08 becomes -10, which triggers the second message.
    ''' </summary>
    Private Sub txtStore03_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore03.Leave
        txtStore05.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore04.Text)))
        txtStore08.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore07.Text)))
        ' Both fields are written before either check, so a negative result stays on screen. When
        ' both are negative, only the first message appears, because of Exit Sub.
        If Val(getNum(txtStore05.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", , TradText030)
            ' Focus goes back to txtStore03, so the user must correct it before moving on; leaving
            ' it again repeats the calculation.
            txtStore03.Focus()
            Exit Sub
        End If
        If Val(getNum(txtStore08.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", , TradText030)
            txtStore03.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Only txtStore05 is recomputed here, because txtStore08 does not depend on txtStore04. With
    ''' 03 = 30 and 04 = 80, 05 becomes -10, the message appears and focus returns to txtStore04.
    ''' </summary>
    Private Sub txtStore04_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore04.Leave
        ' ************************
        ' * Calcul automatique Tot
        ' ************************
        txtStore05.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore04.Text)))
        If Val(getNum(txtStore05.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", , TradText030)
            txtStore04.Focus()
            Exit Sub
        End If
    End Sub
End Class
