' Fills the multi-layer obstacle panel when it loads. It reads a tab-separated list for the
' current Langage, puts the text before each tab into all five layer combo boxes, and keeps the
' text after the tab in the shared conduc array. It then restores the layers saved for the
' obstacle chosen by O_tag from one of six shared two-dimensional arrays, or resets that
' obstacle's layer count to one when O_first shows nothing was saved. For each restored layer it
' sets the count box and calls UpDown1_ValueChanged before writing that layer's fields, so that
' handler has already run with the saved count. Finally the form is passed to LoadTanslation, and
' errors in that step are reported in a message box.
Partial Friend Class frmPanComplexe_XPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per form load. It reads Langage, O_tag, O_first, nbCouches and six layer arrays,
    ''' none of which are declared here, and writes nbCouches and conduc back.
    ''' </summary>
    Private Sub frmPanComplexe_XPP50_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Starts empty, and only the four Langage values tested below give it a path, each inside
        ' a Langages folder next to the executable.
        Dim Nom_Fichier As String = ""
        ' The title comes from a text value held outside this form and is set before the file is
        ' read.
        Me.Text = TradText336

        ' French uses the unsuffixed file name, while the other three add _EN, _DE or _ES. Every
        ' path also contains the Langage value itself as a folder name.
        If Langage = "Français" Then
            Nom_Fichier = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_Conduc.txt"
        ElseIf Langage = "Anglais" Then
            Nom_Fichier = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_Conduc_EN.txt"
        ElseIf Langage = "Allemand" Then
            Nom_Fichier = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_Conduc_DE.txt"
        ElseIf Langage = "Espagnol" Then
            Nom_Fichier = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\" & "Obst_Conduc_ES.txt"
        End If

        Dim hfic As Object
        Dim buff As String
        Dim encore As Short
        Dim deb, fin As Short

        ' FreeFile returns an unused file number for the legacy VB file functions. The same number
        ' must be passed to FileOpen, EOF, LineInput and FileClose.
        hfic = FreeFile()

        encore = 0

        ' Both arrays start with one element. The loop grows them one step ahead of the data, so
        ' the last slot is left unused.
        Dim obst(encore) As String
        ' conduc is not declared in this method, so this resets an array that outlives the Load
        ' handler and keeps the values read below for the rest of the form.
        ReDim conduc(encore)

        ' Opens the file read-only with shared access, so other readers of the same file are not
        ' locked out while the list loads.
        FileOpen(hfic, Nom_Fichier, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Do While Not EOF(hfic)
            encore = encore + 1
            ' After n lines both arrays hold n + 1 elements, with data in indexes 0 to n - 1.
            ' Preserve keeps what earlier passes stored.
            ReDim Preserve obst(encore), conduc(encore)
            buff = LineInput(hfic)
            deb = 1
            ' Gives the 1-based position of the first tab, as the VB string functions count. Each
            ' line is expected to contain at least one.
            fin = InStr(buff, Chr(9))
            If fin = 0 Then FileClose(hfic)
            ' Takes the text before the first tab. For the line abc<tab>1.5, fin is 4 and
            ' Mid(buff, 1, 3) gives abc.
            obst(encore - 1) = Mid(buff, deb, fin - deb)
            deb = fin
            fin = InStr(deb + 1, buff, Chr(9))
            ' Keeps everything after the first tab, including any later tabs. For the same line,
            ' deb is 4 and Len is 7, so Right keeps 3 characters: 1.5.
            conduc(encore - 1) = Strings.Right(buff, Len(buff) - deb)
        Loop
        ' Reached once EOF is true, so the file number is released before any controls are filled.
        FileClose(hfic)

        Dim i As Short
        Dim j As Object
        ' Each of the five layer combo boxes gets its own full copy of the name list, in file
        ' order.
        For i = 0 To 4
            ' Subtracting 1 from UBound skips the spare last slot. Three lines read give UBound 3
            ' and indexes 0 to 2, and an empty file gives 0 To -1, which adds nothing.
            For j = 0 To UBound(obst) - 1
                If i = 0 Then
                    CboNatureObstacle00.Items.Add(obst(j))
                ElseIf i = 1 Then
                    CboNatureObstacle01.Items.Add(obst(j))
                ElseIf i = 2 Then
                    CboNatureObstacle02.Items.Add(obst(j))
                ElseIf i = 3 Then
                    CboNatureObstacle03.Items.Add(obst(j))
                ElseIf i = 4 Then
                    CboNatureObstacle04.Items.Add(obst(j))
                End If
            Next j
        Next i

        Dim k As Short
        ' The range check comes first and AndAlso skips O_first(O_tag) when O_tag is outside 0 to
        ' 5, so no out-of-range index is read. The spinner is set only when layers were saved for
        ' this obstacle.
        If O_tag >= 0 And O_tag <= 5 AndAlso O_first(O_tag) Then UpDown1.Value = nbCouches(O_tag)
        ' O_tag picks the array the layers come from: 0 is O_allege, 1 is O_sup, 2 is O_inter, 3
        ' is O_inf, 4 is O_Poteau and 5 is O_RefCloison. Any other value restores nothing and
        ' leaves nbCouches untouched. Every branch has the same shape.
        If O_tag = 0 Then
            ' Each branch tests its own O_first entry again, because the check above only decides
            ' whether the spinner gets a value.
            If O_first(0) Then
                ' Runs one pass per saved layer. Row k holds the combo text in column 0, then the
                ' txtLambda, txtEpaisseur and txtResistObstacle values in columns 1 to 3. A count
                ' of 0 runs no pass, and layers above index 4 match no branch and are skipped.
                For k = 0 To nbCouches(O_tag) - 1
                    If k = 0 Then
                        ' On every pass the count box is written and UpDown1_ValueChanged is
                        ' called directly, so that handler has run with the saved count before
                        ' this layer's four fields are filled.
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_allege(k, 0)
                        txtLambda00.Text = O_allege(k, 1)
                        txtEpaisseur00.Text = O_allege(k, 2)
                        txtResistObstacle00.Text = O_allege(k, 3)
                    ElseIf k = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_allege(k, 0)
                        txtLambda01.Text = O_allege(k, 1)
                        txtEpaisseur01.Text = O_allege(k, 2)
                        txtResistObstacle01.Text = O_allege(k, 3)
                    ElseIf k = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_allege(k, 0)
                        txtLambda02.Text = O_allege(k, 1)
                        txtEpaisseur02.Text = O_allege(k, 2)
                        txtResistObstacle02.Text = O_allege(k, 3)
                    ElseIf k = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_allege(k, 0)
                        txtLambda03.Text = O_allege(k, 1)
                        txtEpaisseur03.Text = O_allege(k, 2)
                        txtResistObstacle03.Text = O_allege(k, 3)
                    ElseIf k = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_allege(k, 0)
                        txtLambda04.Text = O_allege(k, 1)
                        txtEpaisseur04.Text = O_allege(k, 2)
                        txtResistObstacle04.Text = O_allege(k, 3)
                    End If

                Next k
            Else

                ' When nothing has been saved for this obstacle, its layer count starts at one and
                ' the layer fields are left as they are.
                nbCouches(O_tag) = 1

            End If
        ElseIf O_tag = 1 Then
            ' Index 1 restores from O_sup in the same row and column layout as the branch above.
            If O_first(1) Then
                For k = 0 To nbCouches(O_tag) - 1
                    If k = 0 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_sup(k, 0)
                        txtLambda00.Text = O_sup(k, 1)
                        txtEpaisseur00.Text = O_sup(k, 2)
                        txtResistObstacle00.Text = O_sup(k, 3)
                    ElseIf k = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_sup(k, 0)
                        txtLambda01.Text = O_sup(k, 1)
                        txtEpaisseur01.Text = O_sup(k, 2)
                        txtResistObstacle01.Text = O_sup(k, 3)
                    ElseIf k = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_sup(k, 0)
                        txtLambda02.Text = O_sup(k, 1)
                        txtEpaisseur02.Text = O_sup(k, 2)
                        txtResistObstacle02.Text = O_sup(k, 3)
                    ElseIf k = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_sup(k, 0)
                        txtLambda03.Text = O_sup(k, 1)
                        txtEpaisseur03.Text = O_sup(k, 2)
                        txtResistObstacle03.Text = O_sup(k, 3)
                    ElseIf k = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_sup(k, 0)
                        txtLambda04.Text = O_sup(k, 1)
                        txtEpaisseur04.Text = O_sup(k, 2)
                        txtResistObstacle04.Text = O_sup(k, 3)
                    End If

                Next k
            Else

                nbCouches(O_tag) = 1

            End If
        ElseIf O_tag = 2 Then
            ' Index 2 reads O_inter with the same layout, filling rows 00 to 04 from array rows 0
            ' to 4.
            If O_first(2) Then
                For k = 0 To nbCouches(O_tag) - 1
                    If k = 0 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_inter(k, 0)
                        txtLambda00.Text = O_inter(k, 1)
                        txtEpaisseur00.Text = O_inter(k, 2)
                        txtResistObstacle00.Text = O_inter(k, 3)
                    ElseIf k = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_inter(k, 0)
                        txtLambda01.Text = O_inter(k, 1)
                        txtEpaisseur01.Text = O_inter(k, 2)
                        txtResistObstacle01.Text = O_inter(k, 3)
                    ElseIf k = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_inter(k, 0)
                        txtLambda02.Text = O_inter(k, 1)
                        txtEpaisseur02.Text = O_inter(k, 2)
                        txtResistObstacle02.Text = O_inter(k, 3)
                    ElseIf k = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_inter(k, 0)
                        txtLambda03.Text = O_inter(k, 1)
                        txtEpaisseur03.Text = O_inter(k, 2)
                        txtResistObstacle03.Text = O_inter(k, 3)
                    ElseIf k = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_inter(k, 0)
                        txtLambda04.Text = O_inter(k, 1)
                        txtEpaisseur04.Text = O_inter(k, 2)
                        txtResistObstacle04.Text = O_inter(k, 3)
                    End If

                Next k
            Else

                nbCouches(O_tag) = 1

            End If
        ElseIf O_tag = 3 Then
            ' Index 3 reads O_inf, with the count box and handler call repeated before each row as
            ' in the other branches.
            If O_first(3) Then
                For k = 0 To nbCouches(O_tag) - 1
                    If k = 0 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_inf(k, 0)
                        txtLambda00.Text = O_inf(k, 1)
                        txtEpaisseur00.Text = O_inf(k, 2)
                        txtResistObstacle00.Text = O_inf(k, 3)
                    ElseIf k = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_inf(k, 0)
                        txtLambda01.Text = O_inf(k, 1)
                        txtEpaisseur01.Text = O_inf(k, 2)
                        txtResistObstacle01.Text = O_inf(k, 3)
                    ElseIf k = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_inf(k, 0)
                        txtLambda02.Text = O_inf(k, 1)
                        txtEpaisseur02.Text = O_inf(k, 2)
                        txtResistObstacle02.Text = O_inf(k, 3)
                    ElseIf k = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_inf(k, 0)
                        txtLambda03.Text = O_inf(k, 1)
                        txtEpaisseur03.Text = O_inf(k, 2)
                        txtResistObstacle03.Text = O_inf(k, 3)
                    ElseIf k = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_inf(k, 0)
                        txtLambda04.Text = O_inf(k, 1)
                        txtEpaisseur04.Text = O_inf(k, 2)
                        txtResistObstacle04.Text = O_inf(k, 3)
                    End If

                Next k
            Else

                nbCouches(O_tag) = 1

            End If
        ElseIf O_tag = 4 Then
            ' Index 4 reads O_Poteau, and its else branch resets nbCouches(4) to one like the
            ' others.
            If O_first(4) Then
                For k = 0 To nbCouches(O_tag) - 1
                    If k = 0 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_Poteau(k, 0)
                        txtLambda00.Text = O_Poteau(k, 1)
                        txtEpaisseur00.Text = O_Poteau(k, 2)
                        txtResistObstacle00.Text = O_Poteau(k, 3)
                    ElseIf k = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_Poteau(k, 0)
                        txtLambda01.Text = O_Poteau(k, 1)
                        txtEpaisseur01.Text = O_Poteau(k, 2)
                        txtResistObstacle01.Text = O_Poteau(k, 3)
                    ElseIf k = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_Poteau(k, 0)
                        txtLambda02.Text = O_Poteau(k, 1)
                        txtEpaisseur02.Text = O_Poteau(k, 2)
                        txtResistObstacle02.Text = O_Poteau(k, 3)
                    ElseIf k = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_Poteau(k, 0)
                        txtLambda03.Text = O_Poteau(k, 1)
                        txtEpaisseur03.Text = O_Poteau(k, 2)
                        txtResistObstacle03.Text = O_Poteau(k, 3)
                    ElseIf k = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_Poteau(k, 0)
                        txtLambda04.Text = O_Poteau(k, 1)
                        txtEpaisseur04.Text = O_Poteau(k, 2)
                        txtResistObstacle04.Text = O_Poteau(k, 3)
                    End If

                Next k
            Else

                nbCouches(O_tag) = 1

            End If
        ElseIf O_tag = 5 Then
            ' Index 5 is the last one handled and matches the upper bound of the range check
            ' before the spinner assignment.
            If O_first(5) Then
                For k = 0 To nbCouches(O_tag) - 1
                    If k = 0 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle00.Text = O_RefCloison(k, 0)
                        txtLambda00.Text = O_RefCloison(k, 1)
                        txtEpaisseur00.Text = O_RefCloison(k, 2)
                        txtResistObstacle00.Text = O_RefCloison(k, 3)
                    ElseIf k = 1 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle01.Text = O_RefCloison(k, 0)
                        txtLambda01.Text = O_RefCloison(k, 1)
                        txtEpaisseur01.Text = O_RefCloison(k, 2)
                        txtResistObstacle01.Text = O_RefCloison(k, 3)
                    ElseIf k = 2 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle02.Text = O_RefCloison(k, 0)
                        txtLambda02.Text = O_RefCloison(k, 1)
                        txtEpaisseur02.Text = O_RefCloison(k, 2)
                        txtResistObstacle02.Text = O_RefCloison(k, 3)
                    ElseIf k = 3 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle03.Text = O_RefCloison(k, 0)
                        txtLambda03.Text = O_RefCloison(k, 1)
                        txtEpaisseur03.Text = O_RefCloison(k, 2)
                        txtResistObstacle03.Text = O_RefCloison(k, 3)
                    ElseIf k = 4 Then
                        txtNbCouches.Text = nbCouches(O_tag)
                        UpDown1_ValueChanged(UpDown1, New System.EventArgs())
                        CboNatureObstacle04.Text = O_RefCloison(k, 0)
                        txtLambda04.Text = O_RefCloison(k, 1)
                        txtEpaisseur04.Text = O_RefCloison(k, 2)
                        txtResistObstacle04.Text = O_RefCloison(k, 3)
                    End If
                Next k

            Else
                ' Resets only this obstacle's count, so counts saved for the other five indexes
                ' are untouched.
                nbCouches(O_tag) = 1
            End If
        End If


        ' The handler is active only from here on, so it covers the translation step below but not
        ' the file reading or the layer restore above.
        On Error GoTo ErrorHandler
        ' All four languages make the same call with culture. The branches only limit translation
        ' to these four Langage values, and any other value leaves the form untranslated.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        End If
        ' Stops normal completion from running into the error handler below.
        Exit Sub
ErrorHandler:
        ' Shows the error number and description in one OK-only box, then the method ends with the
        ' controls as already filled.
        MsgBox(Err.Number & " - " & Err.Description, MsgBoxStyle.OkOnly, "XP P50-777")

    End Sub

End Class
