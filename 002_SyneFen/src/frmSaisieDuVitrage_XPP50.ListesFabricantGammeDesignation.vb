' Drives a three-step glazing picker from the tab-separated text file named by Filename: choosing
' a manufacturer fills cboGamme, choosing a range fills cboDesignation, and choosing a designation
' copies that file row into the thickness, composition and percentage fields. Each handler reopens
' and rescans the whole file, keeping only rows whose column 19 is "0" or "1", and compares column
' 18 with the manufacturer, column 1 with the range and column 0 with the designation. The range
' handler records in arrNumLine the file line index of each designation it lists, and the
' designation handler needs those entries to find the right row, so selections must be made in
' that order. cmdSaisieDuVitrage03 is enabled only once a designation row has been loaded.
Partial Class frmSaisieDuVitrage_XPP50
    Inherits System.Windows.Forms.Form

    Private Sub cboFabricant_SelectedIndexChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cboFabricant.SelectedIndexChanged

        Dim Lectureligne As String
        Dim Election As Object
        Dim typeSelect As String

        cboGamme.Items.Clear()

        If Filename <> "" Then

            ' The file is opened shared and read-only on a fresh file number from FreeFile, kept
            ' in NumFic_util and closed after the scan; when Filename is empty the range list
            ' simply stays cleared.
            NumFic_util = FreeFile()
            FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared, -1)

            While Not (EOF(NumFic_util))

                Lectureligne = LineInput(NumFic_util)
                Election = Split(Lectureligne, vbTab)
                ' Pads or cuts the split fields to indices 0 to 20 so the reads of columns 18 and
                ' 19 stay in range on lines with fewer tabs.
                ReDim Preserve Election(20)

                If Election(18) = cboFabricant.SelectedItem.ToString Then
                    typeSelect = Election(19)
                    If typeSelect = "1" Or typeSelect = "0" Then
                        ' A range is added only when Trouver returns False for it, so a range
                        ' shared by several rows of the manufacturer is listed in order of first
                        ' appearance.
                        If Not Trouver(cboGamme, Election(1)) Then cboGamme.Items.Add(Election(1))
                    End If
                End If

            End While

            FileClose(NumFic_util)
        End If


        ' A new manufacturer disables the next step until a designation row has been loaded again.
        cmdSaisieDuVitrage03.Enabled = False

    End Sub

    Private Sub cboGamme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGamme.SelectedIndexChanged

        Dim Election As Object
        Dim i_line As Integer
        Dim Lectureligne As String
        Dim typeSelect As String

        Dim nbline As Integer
        Dim nblCommons As Integer
        nbline = 0
        nblCommons = 0

        cboDesignation.Items.Clear()

        Try

            If Filename <> "" Then

                NumFic_util = FreeFile()
                FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared, -1)

                Dim lines As List(Of String) = _
                    New List(Of String)(System.IO.File.ReadAllLines(Filename))
                ' The file is read a second time only to size the arrays; ReDim takes lines.Count
                ' as the upper bound, giving one slot per line plus one.
                ReDim arrNumLine(lines.Count)
                ReDim arrSelectNumLine(lines.Count)

                '************
                For i_line = 0 To lines.Count - 1
                    ' -1 marks an unused slot, which can never equal a line index, since those
                    ' start at 0.
                    arrNumLine(i_line) = -1
                    arrSelectNumLine(i_line) = 0
                Next
                '*************

                While Not (EOF(NumFic_util))

                    Lectureligne = LineInput(NumFic_util)
                    Election = Split(Lectureligne, vbTab)
                    ReDim Preserve Election(20)

                    typeSelect = Election(19)
                    If typeSelect = "0" Or typeSelect = "1" Then

                        If Election(18) = cboFabricant.SelectedItem.ToString Then
                            If Election(1) = cboGamme.SelectedItem.ToString Then
                                cboDesignation.Items.Add(Election(0))
                                arrNumLine(nblCommons) = nbline
                                nblCommons = nblCommons + 1
                            End If
                        End If
                    End If
                    ' Counted for every line, filtered or not, so the value is the file line index
                    ' that the designation handler compares against.
                    nbline = nbline + 1

                End While

                FileClose(NumFic_util)
            End If

            cmdSaisieDuVitrage03.Enabled = False

        Catch ex As Exception
            ' Any exception during the scan closes the file and is dropped with no message,
            ' leaving cboDesignation with whatever was added before the failure.
            FileClose(NumFic_util)


        End Try

    End Sub

    Private Sub cboDesignation_SelectedIndexChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cboDesignation.SelectedIndexChanged

        Dim Election As Object
        Dim i_line As Integer
        Dim Lectureligne As String
        Dim typeSelect As String
        Dim NameDest As String

        Dim nbline As Integer
        Dim nblCommons As Integer
        nbline = 0
        nblCommons = 0

        Try

            If Filename <> "" Then

                NumFic_util = FreeFile()
                FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared, -1)

                Dim lines As List(Of String) = _
                    New List(Of String)(System.IO.File.ReadAllLines(Filename))
                ' Clears the selection marks set by an earlier designation choice before the
                ' rescan.
                For i_line = 0 To UBound(arrSelectNumLine) - 1
                    arrSelectNumLine(i_line) = 0
                Next

                While Not (EOF(NumFic_util))

                    Lectureligne = LineInput(NumFic_util)
                    Election = Split(Lectureligne, vbTab)
                    ReDim Preserve Election(20)

                    typeSelect = Election(19)

                    If typeSelect = "0" Or typeSelect = "1" Then
                        If Election(18) = cboFabricant.SelectedItem.ToString Then
                            If Election(1) = cboGamme.SelectedItem.ToString Then
                                If Election(0) = cboDesignation.SelectedItem.ToString Then
                                    If (arrNumLine(cboDesignation.SelectedIndex) = nbline) Then
                                        cboEpaisseur.Text = Election(2)
                                        ' Affichage composition vitrage KE*LE écrit dans ce format
                                        'Designation	Gamme	
                                        '0                               1           
                                        'Fabricant	Colonne1	Colonne2	Colonne3	
                                        '18              2           3           4           
                                        'FichierSource	Typo groupe	
                                        '2                               19
                                        NameDest = Election(3)

                                        ' Column 3 always starts the composition, and columns 4 to
                                        ' 7 are appended with dots in turn until the first one
                                        ' equal to "0"; for example 4, 16, 4, 0, 12 gives
                                        ' "4.16.4", column 7 being skipped because column 6 ended
                                        ' the chain.
                                        If (Election(4).ToString.Trim <> "0") Then
                                            NameDest = NameDest & "." & Election(4)

                                            If (Election(5).ToString.Trim <> "0") Then
                                                NameDest = NameDest & "." & Election(5)

                                                If (Election(6).ToString.Trim <> "0") Then
                                                    NameDest = NameDest & "." & Election(6)

                                                    If (Election(7).ToString.Trim <> "0") Then
                                                        NameDest = NameDest & "." & Election(7)
                                                    End If
                                                End If
                                            End If
                                        End If

                                        txtComposition.Text = NameDest

                                        txtSaisie_Vitrage00.Text = Election(11)
                                        txtSaisie_Vitrage01.Text = Election(12)
                                        ' Derived fields hold what remains of 100 after two
                                        ' inputs, taken through Val on getNum's result; for
                                        ' example 80 in txtSaisie_Vitrage00 and 12 in
                                        ' txtSaisie_Vitrage01 give 100 - 80 - 12 = 8.
                                        txtSaisie_Vitrage02.Text = Récup_Enregistrement_Params.getNum((100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text))) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text)))

                                        txtSaisie_Vitrage03.Text = Election(13)
                                        txtSaisie_Vitrage04.Text = Election(14)
                                        ' This remainder pairs txtSaisie_Vitrage00 with
                                        ' txtSaisie_Vitrage04, not with 03.
                                        txtSaisie_Vitrage05.Text = Récup_Enregistrement_Params.getNum((100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text))) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text)))
                                        txtSaisie_Vitrage06.Text = Election(15)

                                        txtSaisie_Vitrage07.Text = Election(8)
                                        txtSaisie_Vitrage08.Text = Election(9)
                                        ' These two remainders are based on txtSaisie_Vitrage07,
                                        ' with 08 and then 10 as the second term.
                                        txtSaisie_Vitrage09.Text = Récup_Enregistrement_Params.getNum((100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text))) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text)))
                                        txtSaisie_Vitrage10.Text = Election(10)
                                        txtSaisie_Vitrage11.Text = Récup_Enregistrement_Params.getNum((100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text))) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)))

                                        arrSelectNumLine(cboDesignation.SelectedIndex) = True

                                        ' Only a fully matched row enables the next command; this
                                        ' handler never disables it itself, so it keeps the state
                                        ' left by the earlier steps when no row matches.
                                        cmdSaisieDuVitrage03.Enabled = True

                                    End If

                                    nblCommons = nblCommons + 1

                                End If
                            End If
                        End If
                    End If

                    nbline = nbline + 1
                End While

                FileClose(NumFic_util)
            End If

        Catch ex As Exception
            ' As in the range handler, a failure closes the file and is dropped, so the fields may
            ' be partly filled.
            FileClose(NumFic_util)

        End Try

    End Sub
    Private Sub cboEpaisseur_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
         cboEpaisseur.KeyUp

        ' Checked on every key release: any non-empty text that IsNumeric rejects shows
        ' TradText007 with TradText008 as the title and empties the box, while an empty box is
        ' accepted.
        If Not IsNumeric(cboEpaisseur.Text) AndAlso cboEpaisseur.Text <> "" Then
            MsgBox(TradText007, , TradText008)
            cboEpaisseur.Text = ""
        End If


    End Sub

End Class
