' Fills a chain of dependent combo boxes from a tab-separated user file and, once a full selection
' is made, copies that record's fields into the form's store inputs. A save button then validates
' the inputs and either adds a new record or offers to run the update handler. Picking a file
' lists manufacturers, a manufacturer lists ranges, and a range lists designations. Each step
' rereads the whole file from the path kept in file_Name, which the file handler sets and the
' later handlers require to be non-empty. Only lines whose column 18 is "0" or "1" are used
' throughout, and each reading handler takes a fresh file number from FreeFile into the shared
' NumFic_util.
Partial Public Class frmSaisieDuStoreToile_XPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears all three dependent lists before rebuilding the manufacturer list, so no range or
    ''' designation from a previously chosen file survives.
    ''' </summary>
    Private Sub cboFilename_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilename.SelectedIndexChanged
        Dim liste_FAB As Object
        Dim Line_Input As String
        Dim cle_search As String
        NumFic_util = FreeFile()
        Dim chaine As String
        cboDesignation.Items.Clear()
        cboGamme.Items.Clear()
        cboFabricant.Items.Clear()
        chaine = PATHTEMP + "\Base Utilisateur\Stores\Toile\" + cboFilename.Text + ".vdd"
        ' Stored so the range, designation and detail handlers reopen this same file without
        ' rebuilding the path.
        file_Name = chaine
        FileOpen(NumFic_util, chaine, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        While Not EOF(NumFic_util)
            Line_Input = LineInput(NumFic_util)
            liste_FAB = Split(Line_Input, Chr(9))
            ' Pads or truncates each line to 20 fields (indexes 0 to 19), so index 18 never
            ' throws. For example, a line with 5 fields gets indexes 5 to 19 as Nothing, so its
            ' column 18 matches neither "0" nor "1" and the line is skipped.
            ReDim Preserve liste_FAB(19)

            cle_search = liste_FAB(18)

            If cle_search = "1" Or cle_search = "0" Then
                ' The name is added only when Trouver returns False for it, so each manufacturer
                ' is listed once however many lines carry it.
                If Not Trouver(cboFabricant, (liste_FAB(0))) Then
                    cboFabricant.Items.Add((liste_FAB(0)))
                End If
            End If

        End While
        FileClose(NumFic_util)
    End Sub

    ''' <summary>
    ''' Rebuilds the range list from column 1 of the lines whose column 0 equals the chosen
    ''' manufacturer. The guard also covers the call that follows the list being cleared, when
    ''' nothing is selected.
    ''' </summary>
    Private Sub cboFabricant_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFabricant.SelectedIndexChanged
        Dim liste_FAB As Object
        Dim Line_Input As String
        Dim cle_search As String
        cboDesignation.Items.Clear()
        cboGamme.Items.Clear()
        If file_Name = "" OrElse cboFabricant.SelectedItem Is Nothing Then Exit Sub
        NumFic_util = FreeFile()
        FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        While Not EOF(NumFic_util)
            Line_Input = LineInput(NumFic_util)
            liste_FAB = Split(Line_Input, Chr(9))
            ReDim Preserve liste_FAB(19)
            If liste_FAB(0) = cboFabricant.SelectedItem.ToString Then
                cle_search = liste_FAB(18)
                If cle_search = "1" Or cle_search = "0" Then
                    If Not Trouver(cboGamme, (liste_FAB(1))) Then
                        cboGamme.Items.Add((liste_FAB(1)))
                    End If
                End If
            End If
        End While
        FileClose(NumFic_util)
    End Sub

    ''' <summary>
    ''' Same scan as for ranges, but the lines must match both the manufacturer (column 0) and the
    ''' range (column 1), and column 2 is collected into the designation list.
    ''' </summary>
    Private Sub cboGamme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGamme.SelectedIndexChanged
        Dim liste_FAB As Object
        Dim Line_Input As String
        Dim cle_search As String

        cboDesignation.Items.Clear()
        Try
            If file_Name = "" OrElse cboFabricant.SelectedItem Is Nothing OrElse cboGamme.SelectedItem Is Nothing Then Exit Sub
            NumFic_util = FreeFile()
            FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While Not EOF(NumFic_util)
                Line_Input = LineInput(NumFic_util)
                liste_FAB = Split(Line_Input, Chr(9))
                ReDim Preserve liste_FAB(19)
                cle_search = liste_FAB(18)
                If cle_search = "0" Or cle_search = "1" Then
                    If liste_FAB(0) = cboFabricant.SelectedItem.ToString Then
                        If liste_FAB(1) = cboGamme.SelectedItem.ToString Then
                            If Not Trouver(cboDesignation, (liste_FAB(2))) Then
                                cboDesignation.Items.Add(liste_FAB(2))
                            End If
                        End If
                    End If
                End If
            End While
            FileClose(NumFic_util)
        Catch ex As Exception
            ' The file number is closed here as well, so a read error does not leave it open for
            ' the next handler.
            FileClose(NumFic_util)
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "XP P50-777")
        End Try
    End Sub

    ''' <summary>
    ''' Scans for the first line matching manufacturer, range and designation, copies its columns
    ''' into the form, and stops at that first match.
    ''' </summary>
    Private Sub cboDesignation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDesignation.SelectedIndexChanged
        Dim liste_FAB As Object
        Dim Line_Input As String
        Dim cle_search As String
        Dim i As Integer
        Try
            If file_Name = "" OrElse cboFabricant.SelectedItem Is Nothing OrElse cboGamme.SelectedItem Is Nothing OrElse cboDesignation.SelectedItem Is Nothing Then Exit Sub
            NumFic_util = FreeFile()
            FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While Not EOF(NumFic_util)
                Line_Input = LineInput(NumFic_util)
                liste_FAB = Split(Line_Input, Chr(9))
                ReDim Preserve liste_FAB(19)
                cle_search = liste_FAB(18)
                If cle_search = "0" Or cle_search = "1" Then
                    If liste_FAB(0) = cboFabricant.SelectedItem.ToString Then
                        If liste_FAB(1) = cboGamme.SelectedItem.ToString Then
                            If liste_FAB(2) = cboDesignation.SelectedItem.ToString Then
                                With Me
                                    CboStore05.Text = liste_FAB(3).Trim ''MOUV
                                    Text1_01.Text = liste_FAB(12).Trim ''Dessin
                                    Text1_02.Text = liste_FAB(13).Trim
                                    txtStore02.Text = liste_FAB(14).Trim 'Référence
                                    Text1_03.Text = liste_FAB(15).Trim '' dessin
                                    txtStore03.Text = liste_FAB(4).Trim '' Vue
                                    txtStore04.Text = liste_FAB(5).Trim '' Vitrage
                                    ' Derived as 100 minus the two percentages, with Val giving 0
                                    ' for text it cannot read. For example, 20 and 30 give 100 -
                                    ' 20 - 30 = 50.
                                    txtStore05.Text = (100 - Val(getNum(txtStore03.Text))) - Val(getNum(txtStore04.Text))
                                    txtStore06.Text = liste_FAB(6).Trim '' ''Absence
                                    txtStore07.Text = liste_FAB(7).Trim '' ''Présence
                                    txtStore08.Text = (100 - Val(getNum(txtStore03.Text))) - Val(getNum(txtStore07.Text))
                                    txtStore09.Text = liste_FAB(8).Trim '' ''Absence_maille
                                    txtStore10.Text = liste_FAB(9).Trim '' ''Présence_maille
                                    txtStore11.Text = liste_FAB(10).Trim '' ''Vue_maille
                                    txtStore12.Text = (100 - Val(getNum(txtStore10.Text))) - Val(getNum(txtStore11.Text))
                                    txtStore13.Text = liste_FAB(11).Trim '' ''Vitrage_maille
                                    txtStore14.Text = (100 - Val(getNum(txtStore10.Text))) - Val(getNum(txtStore13.Text))
                                    ' Appending "" turns a missing column into "", so Val returns
                                    ' 0 and the index 0 entry is selected.
                                    If Val(liste_FAB(16) & "") = 1 Then
                                        ComboCertif.SelectedIndex = 1
                                    Else
                                        ComboCertif.SelectedIndex = 0
                                    End If
                                    ' Column 17 is searched in array_ColorVene, and the position
                                    ' found is used directly as the CboStore05 index. If nothing
                                    ' matches, the text taken from column 3 stays.
                                    For i = 0 To array_ColorVene.Length - 1
                                        Dim str_search As String = array_ColorVene(i)
                                        If str_search = liste_FAB(17).Trim Then
                                            CboStore05.SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With
                                ' Closed here because Exit Sub skips the FileClose after the loop.
                                FileClose(NumFic_util)
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End While
            FileClose(NumFic_util)
        Catch ex As Exception
            FileClose(NumFic_util)
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "XP P50-777")
        End Try
    End Sub

    ''' <summary>
    ''' The save handler rejects a Text1_01 of "0" before any validation. Otherwise checkInputData
    ''' decides the path: 1 saves, 2 shows one message, and any other value shows another.
    ''' </summary>
    Private Sub cmdSaisieDuStore00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore00.Click

        If Trim(Me.Text1_01.Text) = "0" Then
            MsgBox(TradText454, MsgBoxStyle.OkOnly, "XP P50-777")
            Exit Sub
        End If
        Try

            If checkInputData() = 1 Then
                Dim filename_chk As String = PATHTEMP + "\Base Utilisateur\Stores\Toile\" + cboFilename.Text + ".vdd"
                ' When the record already exists, the user is asked whether to update it. On Yes,
                ' the handler for cmdSaisieDuStore02 runs with the same event arguments. When the
                ' record does not exist, Insert_Spectral_Glass_User_Text is called with 0 and a
                ' confirmation is shown.
                If Check_Store_Exist(filename_chk) Then
                    Dim reponse As Integer = MessageBox.Show(TradText469, "XP P50-777", MessageBoxButtons.YesNo)
                    If reponse = MsgBoxResult.Yes Then

                        cmdSaisieDuStore02.Focus()
                        cmdSaisieDuStore02_Click(eventSender, eventArgs)

                    End If

                Else
                    Insert_Spectral_Glass_User_Text(0)
                    MsgBox(TradText275, MsgBoxStyle.OkOnly, "XP P50-777")

                End If
                Exit Sub
            ElseIf checkInputData() = 2 Then
                MsgBox(TradText428, MsgBoxStyle.OkOnly, "XP P50-777")
                Exit Sub
            Else
                MsgBox(TradText440, MsgBoxStyle.OkOnly, "XP P50-777")
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "XP P50-777")
        End Try

    End Sub

End Class
