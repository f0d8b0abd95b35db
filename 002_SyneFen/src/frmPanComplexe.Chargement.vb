' Builds the layer editor of frmPanComplexe when the form loads. First it reads a tab-separated
' list for the current Langage and copies the part before the first tab into five combo boxes, one
' per row. The part after the tab goes into the shared conduc array at the same index. Then, if
' O_first(O_tag) is set, it refills up to five rows from whichever of six two-dimensional arrays
' O_tag selects, calling UpDown1_ValueChanged before each row. Finally it applies the translation.
' Option Strict Off is what lets numeric and Object values be assigned to Text properties without
' explicit conversion.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmPanComplexe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load does its work in a fixed order: it fills the combo lists before restoring saved rows,
    ''' then translates the form. Only the translation step is covered by the GestionErreur handler.
    ''' It reads the shared values Langage, O_tag, O_first, nbCouches and culture, and the per-tag
    ''' arrays. It writes conduc, and nbCouches(O_tag) when the tag has no saved state.
    ''' </summary>
    Private Sub frmPanComplexe_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' lecture des listes
        Dim chemin As String = ""
        ' The caption comes from the shared TradText336 string, not from the language file read
        ' below.
        Me.Text = TradText336
        ' Only four Langage values pick a file, all in the Langages folder next to the executable.
        ' French uses the file with no suffix, and the others use _EN, _DE or _ES. With any other
        ' value chemin stays empty.
        If Langage = "Français" Then
            chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Conduc.txt"
        ElseIf Langage = "Anglais" Then
            chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Conduc_EN.txt"
        ElseIf Langage = "Allemand" Then
            chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Conduc_DE.txt"
        ElseIf Langage = "Espagnol" Then
            chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Conduc_ES.txt"
        End If

        Dim NatureObstacles(), chaine_Obstacle As String
        Dim numerator As Object, i As Short
        Dim nObstacle As Object, tForm, p, k As Short
        ' FreeFile returns a file number that is not in use, so this read does not clash with
        ' other files the program may have open.
        numerator = FreeFile()
        k = 0
        ' Both arrays start with a single slot at index 0. Each line read grows them by one but is
        ' stored at k - 1, so after n lines they hold n + 1 slots and the last slot is always left
        ' empty.
        ReDim NatureObstacles(k)
        ReDim conduc(k)
        ' The file is opened read-only and shared, so another open handle on the same list does
        ' not block it.
        FileOpen(numerator, chemin, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Do While EOF(numerator) = False
            k = k + 1
            ' ReDim Preserve keeps the entries already parsed while adding the slot for this line.
            ' NatureObstacles and conduc are grown together so their indexes stay aligned.
            ReDim Preserve NatureObstacles(k)
            ReDim Preserve conduc(k)
            chaine_Obstacle = LineInput(numerator)
            p = 1

            ' Each line must contain a tab, and the name is everything before the first one. For
            ' example, with "Brique" + tab + "0.84" the tab is at position 7, so Mid(line, 1, 6)
            ' gives "Brique".
            tForm = InStr(chaine_Obstacle, vbTab)
            NatureObstacles(k - 1) = Mid(chaine_Obstacle, p, tForm - p)
            p = tForm
            tForm = InStr(p + 1, chaine_Obstacle, vbTab)
            ' conduc receives everything after the first tab, including any further tabs. With the
            ' same example, Len is 11 and p is 7, so Right(line, 4) gives "0.84".
            conduc(k - 1) = VB.Right(chaine_Obstacle, Len(chaine_Obstacle) - p)

        Loop
        ' The file is closed before any control is touched, so the file number is freed even
        ' though rows are filled afterwards.
        FileClose(numerator)

        ' The same list goes into each of the five row combos, in file order. So item n of any
        ' combo lines up with conduc(n), as long as the combos start empty.
        For i = 0 To 4
            ' Stopping at UBound - 1 leaves out the trailing empty slot created by the initial
            ' ReDim. For a three-line file, UBound is 3 and indexes 0 to 2 are added.
            For nObstacle = 0 To UBound(NatureObstacles) - 1
                If i = 0 Then
                    Me.CboNatureObstacle00.Items.Add(NatureObstacles(nObstacle))
                ElseIf i = 1 Then
                    Me.CboNatureObstacle01.Items.Add(NatureObstacles(nObstacle))
                ElseIf i = 2 Then
                    Me.CboNatureObstacle02.Items.Add(NatureObstacles(nObstacle))
                ElseIf i = 3 Then
                    Me.CboNatureObstacle03.Items.Add(NatureObstacles(nObstacle))
                ElseIf i = 4 Then
                    Me.CboNatureObstacle04.Items.Add(NatureObstacles(nObstacle))
                End If
            Next
        Next

        ' The range test comes before AndAlso, so O_first is only indexed when O_tag is between 0
        ' and 5. UpDown1 is set to the saved count before any row is refilled. No other code in
        ' this file sets UpDown1.Value.
        If O_tag >= 0 And O_tag <= 5 AndAlso O_first(O_tag) Then UpDown1.Value = nbCouches(O_tag)
        ' Each value of O_tag from 0 to 5 chooses one source array: O_allege, O_sup, O_inter,
        ' O_inf, O_Poteau and O_RefCloison in turn. Every branch has the same shape. An O_tag
        ' outside 0 to 5 matches no branch and leaves both the rows and nbCouches untouched.
        If O_tag = 0 Then
            If O_first(0) = True Then
                ' The loop runs nbCouches(O_tag) times. Index i picks the row of controls with
                ' suffix 00 to 04, so a count of 0 fills nothing, and rows with index above 4
                ' match no branch and are not shown.
                For i = 0 To nbCouches(O_tag) - 1
                    If i = 0 Then

                        ' UpDown1 already holds the restored count, which the handler copies to
                        ' txtNbCouches. This order is repeated for every row.
                        txtNbCouches.Text = nbCouches(O_tag)
                        ' The ValueChanged handler is called directly rather than raised through
                        ' the control, so it runs on every row even when UpDown1.Value did not
                        ' change.
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        ' Row i of the source array maps its columns to this row's controls:
                        ' column 0 to the combo text, 1 to txtLambda, 2 to txtEpaisseur and 3 to
                        ' txtResistObstacle. Setting Text on the combo also accepts a name that is
                        ' not in its list.
                        CboNatureObstacle00.Text = O_allege(i, 0)
                        txtLambda00.Text = O_allege(i, 1)
                        txtEpaisseur00.Text = O_allege(i, 2)
                        txtResistObstacle00.Text = O_allege(i, 3)
                    ElseIf i = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_allege(i, 0)
                        txtLambda01.Text = O_allege(i, 1)
                        txtEpaisseur01.Text = O_allege(i, 2)
                        txtResistObstacle01.Text = O_allege(i, 3)
                    ElseIf i = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_allege(i, 0)
                        txtLambda02.Text = O_allege(i, 1)
                        txtEpaisseur02.Text = O_allege(i, 2)
                        txtResistObstacle02.Text = O_allege(i, 3)
                    ElseIf i = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_allege(i, 0)
                        txtLambda03.Text = O_allege(i, 1)
                        txtEpaisseur03.Text = O_allege(i, 2)
                        txtResistObstacle03.Text = O_allege(i, 3)
                    ElseIf i = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_allege(i, 0)
                        txtLambda04.Text = O_allege(i, 1)
                        txtEpaisseur04.Text = O_allege(i, 2)
                        txtResistObstacle04.Text = O_allege(i, 3)
                    End If
                Next i
            Else
                ' When O_first(O_tag) is False, nothing is restored and the count for this tag is
                ' set to 1. UpDown1 and txtNbCouches are not changed here.
                nbCouches(O_tag) = 1
            End If
        ElseIf O_tag = 1 Then
            ' Same restore sequence as the O_tag 0 branch, but reading rows from O_sup.
            If O_first(1) = True Then
                For i = 0 To nbCouches(O_tag) - 1
                    If i = 0 Then

                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_sup(i, 0)
                        txtLambda00.Text = O_sup(i, 1)
                        txtEpaisseur00.Text = O_sup(i, 2)
                        txtResistObstacle00.Text = O_sup(i, 3)
                    ElseIf i = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_sup(i, 0)
                        txtLambda01.Text = O_sup(i, 1)
                        txtEpaisseur01.Text = O_sup(i, 2)
                        txtResistObstacle01.Text = O_sup(i, 3)
                    ElseIf i = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_sup(i, 0)
                        txtLambda02.Text = O_sup(i, 1)
                        txtEpaisseur02.Text = O_sup(i, 2)
                        txtResistObstacle02.Text = O_sup(i, 3)
                    ElseIf i = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_sup(i, 0)
                        txtLambda03.Text = O_sup(i, 1)
                        txtEpaisseur03.Text = O_sup(i, 2)
                        txtResistObstacle03.Text = O_sup(i, 3)
                    ElseIf i = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_sup(i, 0)
                        txtLambda04.Text = O_sup(i, 1)
                        txtEpaisseur04.Text = O_sup(i, 2)
                        txtResistObstacle04.Text = O_sup(i, 3)
                    End If
                Next i
            Else
                nbCouches(O_tag) = 1
            End If
        ElseIf O_tag = 2 Then
            ' Same restore sequence, reading rows from O_inter. Only the spacing differs from the
            ' branches above.
            If O_first(2) = True Then
                For i = 0 To nbCouches(O_tag) - 1
                    If i = 0 Then

                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_inter(i, 0)
                        txtLambda00.Text = O_inter(i, 1)
                        txtEpaisseur00.Text = O_inter(i, 2)
                        txtResistObstacle00.Text = O_inter(i, 3)
                    ElseIf i = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_inter(i, 0)
                        txtLambda01.Text = O_inter(i, 1)
                        txtEpaisseur01.Text = O_inter(i, 2)
                        txtResistObstacle01.Text = O_inter(i, 3)
                    ElseIf i = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_inter(i, 0)
                        txtLambda02.Text = O_inter(i, 1)
                        txtEpaisseur02.Text = O_inter(i, 2)
                        txtResistObstacle02.Text = O_inter(i, 3)
                    ElseIf i = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_inter(i, 0)
                        txtLambda03.Text = O_inter(i, 1)
                        txtEpaisseur03.Text = O_inter(i, 2)
                        txtResistObstacle03.Text = O_inter(i, 3)
                    ElseIf i = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_inter(i, 0)
                        txtLambda04.Text = O_inter(i, 1)
                        txtEpaisseur04.Text = O_inter(i, 2)
                        txtResistObstacle04.Text = O_inter(i, 3)
                    End If
                Next i
            Else
                nbCouches(O_tag) = 1
            End If
        ElseIf O_tag = 3 Then
            ' Same restore sequence, reading rows from O_inf.
            If O_first(3) = True Then
                For i = 0 To nbCouches(O_tag) - 1
                    If i = 0 Then

                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_inf(i, 0)
                        txtLambda00.Text = O_inf(i, 1)
                        txtEpaisseur00.Text = O_inf(i, 2)
                        txtResistObstacle00.Text = O_inf(i, 3)
                    ElseIf i = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_inf(i, 0)
                        txtLambda01.Text = O_inf(i, 1)
                        txtEpaisseur01.Text = O_inf(i, 2)
                        txtResistObstacle01.Text = O_inf(i, 3)
                    ElseIf i = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_inf(i, 0)
                        txtLambda02.Text = O_inf(i, 1)
                        txtEpaisseur02.Text = O_inf(i, 2)
                        txtResistObstacle02.Text = O_inf(i, 3)
                    ElseIf i = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_inf(i, 0)
                        txtLambda03.Text = O_inf(i, 1)
                        txtEpaisseur03.Text = O_inf(i, 2)
                        txtResistObstacle03.Text = O_inf(i, 3)
                    ElseIf i = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_inf(i, 0)
                        txtLambda04.Text = O_inf(i, 1)
                        txtEpaisseur04.Text = O_inf(i, 2)
                        txtResistObstacle04.Text = O_inf(i, 3)
                    End If
                Next i
            Else
                nbCouches(O_tag) = 1
            End If
        ElseIf O_tag = 4 Then
            ' Same restore sequence, reading rows from O_Poteau.
            If O_first(4) = True Then
                For i = 0 To nbCouches(O_tag) - 1
                    If i = 0 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_Poteau(i, 0)
                        txtLambda00.Text = O_Poteau(i, 1)
                        txtEpaisseur00.Text = O_Poteau(i, 2)
                        txtResistObstacle00.Text = O_Poteau(i, 3)
                    ElseIf i = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_Poteau(i, 0)
                        txtLambda01.Text = O_Poteau(i, 1)
                        txtEpaisseur01.Text = O_Poteau(i, 2)
                        txtResistObstacle01.Text = O_Poteau(i, 3)
                    ElseIf i = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_Poteau(i, 0)
                        txtLambda02.Text = O_Poteau(i, 1)
                        txtEpaisseur02.Text = O_Poteau(i, 2)
                        txtResistObstacle02.Text = O_Poteau(i, 3)
                    ElseIf i = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_Poteau(i, 0)
                        txtLambda03.Text = O_Poteau(i, 1)
                        txtEpaisseur03.Text = O_Poteau(i, 2)
                        txtResistObstacle03.Text = O_Poteau(i, 3)
                    ElseIf i = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_Poteau(i, 0)
                        txtLambda04.Text = O_Poteau(i, 1)
                        txtEpaisseur04.Text = O_Poteau(i, 2)
                        txtResistObstacle04.Text = O_Poteau(i, 3)
                    End If
                Next i
            Else
                nbCouches(O_tag) = 1
            End If
        ElseIf O_tag = 5 Then
            ' Same restore sequence, reading rows from O_RefCloison. This is the last tag value
            ' with a branch.
            If O_first(5) = True Then
                For i = 0 To nbCouches(O_tag) - 1
                    If i = 0 Then

                        txtNbCouches.Text = nbCouches(O_tag)
                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_RefCloison(i, 0)
                        txtLambda00.Text = O_RefCloison(i, 1)
                        txtEpaisseur00.Text = O_RefCloison(i, 2)
                        txtResistObstacle00.Text = O_RefCloison(i, 3)
                    ElseIf i = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_RefCloison(i, 0)
                        txtLambda01.Text = O_RefCloison(i, 1)
                        txtEpaisseur01.Text = O_RefCloison(i, 2)
                        txtResistObstacle01.Text = O_RefCloison(i, 3)
                    ElseIf i = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_RefCloison(i, 0)
                        txtLambda02.Text = O_RefCloison(i, 1)
                        txtEpaisseur02.Text = O_RefCloison(i, 2)
                        txtResistObstacle02.Text = O_RefCloison(i, 3)
                    ElseIf i = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_RefCloison(i, 0)
                        txtLambda03.Text = O_RefCloison(i, 1)
                        txtEpaisseur03.Text = O_RefCloison(i, 2)
                        txtResistObstacle03.Text = O_RefCloison(i, 3)
                    ElseIf i = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)

                        Me.UpDown1_ValueChanged(Me.UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_RefCloison(i, 0)
                        txtLambda04.Text = O_RefCloison(i, 1)
                        txtEpaisseur04.Text = O_RefCloison(i, 2)
                        txtResistObstacle04.Text = O_RefCloison(i, 3)
                    End If
                Next i
            Else
                nbCouches(O_tag) = 1
            End If
        End If
        ' From here on, a run-time error jumps to GestionErreur. Errors raised by the file reading
        ' and row filling above are not routed there.
        On Error GoTo GestionErreur
        ' All four recognised languages make the identical LoadTanslation call with the shared
        ' culture value. Any other Langage skips translation, and the form keeps its designer text
        ' apart from the caption set above.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        End If
        ' Exit Sub keeps the normal path from falling through into the error label.
        Exit Sub
GestionErreur:
        ' The error number and description are shown in one message box titled with textVersion,
        ' and the handler then ends. Controls filled before the error keep their values.
        MsgBox(CStr(Err.Number) & " - " & Err.Description, , textVersion)
    End Sub
    ''' <summary>
    ''' Cancelling from the picture control forwards to cmdAnnuler_Click, passing cmdAnnuler as the
    ''' sender. That handler therefore sees the same sender as when the button itself is clicked. No
    ''' Handles clause is attached in this file.
    ''' </summary>
    Private Sub PctAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Call cmdAnnuler_Click(cmdAnnuler, New System.EventArgs())
    End Sub
End Class
