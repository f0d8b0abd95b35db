' Validates and recalculates the numeric fields of a fabric-blind entry form, saves one record to
' a user file, tracks a chosen colour and copies or pastes rows of the spectral data grid through
' the clipboard. The six KeyUp handlers check each keystroke in their field and put back
' Save_Local when the text is not a number. The Leave handlers derive the third term of each
' 100-total from the two typed terms and send focus back when it goes negative. EnregisterBaseUtil
' writes the ST_ values, which this form does not set, and FileExist looks for a saved file of the
' same name under the same folder. Pasting replaces the selected grid rows only when
' Check_dgvDesDataSpectral_InputData accepts the clipboard list.
Partial Friend Class frmSaisieDuStoreToile
    Inherits System.Windows.Forms.Form


    Private Sub txtStore06_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore06.KeyUp
        ' An empty field is left alone so that the user can clear it and start again.
        Select Case Len(txtStore06.Text)
            Case 0
            Case 1
                ' A single character must be one digit: "5" stays, while "a" or "." makes the
                ' field revert to Save_Local.
                If txtStore06.Text Like "[0-9]" = False Then
                    txtStore06.Text = Save_Local
                End If
            Case Else
                ' From two characters on, the text is first rewritten by getNum, and the check
                ' below runs on that result rather than on what was typed.
                txtStore06.Text = getNum(txtStore06.Text)
                ' Periods become commas before IsNumeric, so "12.5" is tested as "12,5", which
                ' IsNumeric accepts when the culture uses a comma as its decimal separator.
                If IsNumeric(Replace(txtStore06.Text, ".", ",")) = False Then
                    ' An empty result from getNum is accepted without a message, as in Case 0.
                    If txtStore06.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore06.Text = Save_Local
                    End If
                End If
        End Select

    End Sub
    Private Sub txtStore07_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore07.KeyUp
        Select Case Len(txtStore07.Text)
            Case 0
            Case 1
                If txtStore07.Text Like "[0-9]" = False Then
                    txtStore07.Text = Save_Local
                End If
            Case Else
                txtStore07.Text = getNum(txtStore07.Text)
                If IsNumeric(Replace(txtStore07.Text, ".", ",")) = False Then
                    If txtStore07.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore07.Text = Save_Local
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Same digit check as txtStore06, applied to this field.
    ''' </summary>
    Private Sub txtStore09_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore09.KeyUp
        Select Case Len(txtStore09.Text)
            Case 0
            Case 1
                If txtStore09.Text Like "[0-9]" = False Then
                    txtStore09.Text = Save_Local
                End If
            Case Else
                txtStore09.Text = getNum(txtStore09.Text)
                If IsNumeric(Replace(txtStore09.Text, ".", ",")) = False Then
                    If txtStore09.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore09.Text = Save_Local
                    End If
                End If
        End Select

    End Sub
    Private Sub txtStore10_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore10.KeyUp
        Select Case Len(txtStore10.Text)
            Case 0
            Case 1
                If txtStore10.Text Like "[0-9]" = False Then
                    txtStore10.Text = Save_Local
                End If
            Case Else
                txtStore10.Text = getNum(txtStore10.Text)
                If IsNumeric(Replace(txtStore10.Text, ".", ",")) = False Then
                    If txtStore10.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore10.Text = Save_Local
                    End If
                End If
        End Select

    End Sub
    Private Sub txtStore11_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore11.KeyUp
        Select Case Len(txtStore11.Text)
            Case 0
            Case 1
                If txtStore11.Text Like "[0-9]" = False Then
                    txtStore11.Text = Save_Local
                End If
            Case Else
                txtStore11.Text = getNum(txtStore11.Text)
                If IsNumeric(Replace(txtStore11.Text, ".", ",")) = False Then
                    If txtStore11.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore11.Text = Save_Local
                    End If
                End If
        End Select

    End Sub
    Private Sub txtStore13_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore13.KeyUp
        Select Case Len(txtStore13.Text)
            Case 0
            Case 1
                If txtStore13.Text Like "[0-9]" = False Then
                    txtStore13.Text = Save_Local
                End If
            Case Else
                txtStore13.Text = getNum(txtStore13.Text)
                If IsNumeric(Replace(txtStore13.Text, ".", ",")) = False Then
                    If txtStore13.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore13.Text = Save_Local
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Both sums share the value typed here, so leaving it recomputes both derived fields: with 30
    ''' here, 50 in txtStore04 and 60 in txtStore07, txtStore05 becomes 20 and txtStore08 becomes
    ''' 10.
    ''' </summary>
    Private Sub txtStore03_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore03.Leave
        ' Val reads only a period as the decimal point and stops at the first character it cannot
        ' read, so the sum uses whatever leading number getNum leaves in each field.
        txtStore05.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore04.Text)))
        txtStore08.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore07.Text)))
        ' A negative remainder means the two typed terms exceed 100: 30 and 80 give -10, which
        ' shows the message and puts focus back here.
        If Val(getNum(txtStore05.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore03.Focus()
            ' Exit Sub means at most one message is shown per Leave, even when both remainders are
            ' negative.
            Exit Sub
        End If
        If Val(getNum(txtStore08.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore03.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Recomputes only the first sum, since this field takes part in no other.
    ''' </summary>
    Private Sub txtStore04_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore04.Leave
        txtStore05.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore04.Text)))
        If Val(getNum(txtStore05.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore04.Focus()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Recomputes only the second sum, which shares its first term with txtStore03.
    ''' </summary>
    Private Sub txtStore07_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore07.Leave
        txtStore08.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore07.Text)))
        If Val(getNum(txtStore08.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore07.Focus()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' The second group repeats the same pattern: this field is shared by both sums and yields
    ''' txtStore12 and txtStore14.
    ''' </summary>
    Private Sub txtStore10_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore10.Leave
        txtStore12.Text = getNum(100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore11.Text)))
        txtStore14.Text = getNum(100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore13.Text)))
        If Val(getNum(txtStore12.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore10.Focus()
            Exit Sub
        End If
        If Val(getNum(txtStore14.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore10.Focus()
            Exit Sub
        End If

    End Sub
    Private Sub txtStore11_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore11.Leave
        txtStore12.Text = getNum(100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore11.Text)))
        If Val(getNum(txtStore12.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore11.Focus()
            Exit Sub
        End If

    End Sub
    Private Sub txtStore13_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore13.Leave
        txtStore14.Text = getNum(100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore13.Text)))
        If Val(getNum(txtStore14.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore13.Focus()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Adds the current ST_ values as one record to the file named after the combo box text.
    ''' </summary>
    Public Sub EnregisterBaseUtil()
        Dim filenum As Short
        ' FreeFile gives a file number not already open, so this write does not collide with other
        ' open files.
        filenum = FreeFile()
        ' Append mode creates the file when it is missing and otherwise adds to its end, so
        ' existing records are kept.
        FileOpen(filenum, PATHTEMP & "\Base Utilisateur\Stores\Toile\" & Me.cboFilename.Text & ".vdd", OpenMode.Append)
        ' Seventeen values are joined by tabs, and the trailing vbCrLf ends the record because
        ' Print does not add a line break itself.
        Print(filenum, ST_fab & vbTab & ST_gamme & vbTab & ST_designation & vbTab & ST_Teinte & vbTab & ST_TrE & vbTab & ST_ReE_1 & vbTab & ST_EmnE_1 & vbTab & ST_ReE_2 & vbTab & ST_EmnE_2 & vbTab & ST_TrL & vbTab & ST_ReL_1 & vbTab & ST_ReL_2 & vbTab & ST_Epaisseur & vbTab & ST_Poids & vbTab & ST_Ouv & vbTab & ST_RAF & vbTab & ST_Certif & vbCrLf)
        FileClose(filenum)

    End Sub
    ''' <summary>
    ''' Returns True only when a name in the folder equals the given name plus ".vdd"; when nothing
    ''' matches, the function's default False is returned.
    ''' </summary>
    Public Function FileExist(ByRef Filename As String) As Boolean
        Dim TmpName As Object
        Dim AxFilename As String

        ' The first Dir call sets the pattern, and each later Dir() with no argument returns the
        ' next match until it returns an empty string.
        TmpName = Dir(PATHTEMP & "\Base Utilisateur\Stores\Toile\*.vdd")
        AxFilename = Filename & ".vdd"
        Do While TmpName <> ""
            ' The comparison is against the bare file name, because Dir returns names without the
            ' folder path.
            If TmpName = AxFilename Then
                FileExist = True
                Exit Do
            End If
            TmpName = Dir()
        Loop

    End Function
    ''' <summary>
    ''' Each of the twenty list positions, 0 to 19, maps to a fixed hex colour string stored in
    ''' SV_hexColor.
    ''' </summary>
    Private Sub cboStore05_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboStore05.SelectedIndexChanged

        Select Case CboStore05.SelectedIndex
            Case 0
                SV_hexColor = "#FFFFFF"
            Case 1
                SV_hexColor = "#FAEBD7"
            Case 2
                SV_hexColor = "#DDDDDA"
            Case 3
                SV_hexColor = "#D3D3D3"
            Case 4
                SV_hexColor = "#757D70"
            Case 5
                SV_hexColor = "#666666"
            Case 6
                SV_hexColor = "#464646"
            Case 7
                SV_hexColor = "#000000"
            Case 8
                SV_hexColor = "#FFFFCC"
            Case 9
                SV_hexColor = "#FFFF00"
            Case 10
                SV_hexColor = "#DCFF85"
            Case 11
                SV_hexColor = "#F26C4F"
            Case 12
                SV_hexColor = "#FF0000"
            Case 13
                SV_hexColor = "#980000"
            Case 14
                SV_hexColor = "#CCFFCC"
            Case 15
                SV_hexColor = "#90EE90"
            Case 16
                SV_hexColor = "#006400"
            Case 17
                SV_hexColor = "#87CEFA"
            Case 18
                SV_hexColor = "#0000FF"
            Case 19
                SV_hexColor = "#00008B"
            ' Any other index, including -1 when nothing is selected, falls back to the same white
            ' as index 0.
            Case Else
                SV_hexColor = "#FFFFFF"
        End Select

    End Sub

    Private Sub mnuCopyGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyGrid.Click

        ' The clipboard is cleared first, so when no cells are selected it stays empty rather than
        ' keeping older content.
        Clipboard.Clear()
        Dim theData As New DataObject
        ' GetClipboardContent builds the data from the grid's selected cells and returns Nothing
        ' when there are none.
        theData = dgvDesDataSpectral.GetClipboardContent
        If Not theData Is Nothing Then
            Clipboard.SetDataObject(theData)
        End If

    End Sub
    Private Sub mnuPasteGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPasteGrid.Click

        Dim MyList2 As New ArrayList()
        ' Each item of the returned list is read below as a List(Of String) holding one line of
        ' clipboard cells.
        MyList2 = GetDataFromClipboard()
        ' The list is checked against the grid format and the rbnMicromet choice before any row is
        ' touched, so rejected data leaves the grid unchanged.
        If Check_dgvDesDataSpectral_InputData(MyList2, Me.rbnMicromet) = True Then

            Dim ILine, ICol As Integer
            Dim MyDatagridviewRow As DataGridViewRow
            Dim myline As List(Of String)
            Dim mycreatedRow() As String
            ILine = 0

            ' Without selected rows, ILine stays 0 and the pasted lines go to the top of the grid,
            ' ahead of the existing rows.
            If dgvDesDataSpectral.SelectedRows.Count > 0 Then
                ' Retrieving the first Index from selected rows 
                ILine = dgvDesDataSpectral.SelectedRows(0).Index
                'remove all rows selected
                For Each MyDatagridviewRow In dgvDesDataSpectral.SelectedRows

                    ' The lowest index among the selected rows becomes the insertion point, so the
                    ' new lines take the place of the removed block.
                    If ILine > MyDatagridviewRow.Index Then
                        ILine = MyDatagridviewRow.Index
                    End If
                    dgvDesDataSpectral.Rows.Remove(MyDatagridviewRow)

                Next
            End If
            'fill new Rows
            For ICol = 0 To MyList2.Count - 1
                myline = MyList2.Item(ICol)
                ' Only lines with exactly four cells become rows, and other lines are skipped
                ' without a message.
                If myline.Count = 4 Then

                    mycreatedRow = New String() {(myline.Item(0)), (myline.Item(1)), (myline.Item(2)), (myline.Item(3))}
                    ' Inserting at ILine and then adding one keeps clipboard order: with rows 3
                    ' and 5 selected and three lines pasted, both rows are removed and the new
                    ' rows take positions 3, 4 and 5.
                    dgvDesDataSpectral.Rows.Insert(ILine, mycreatedRow)
                    ILine += 1
                End If
            Next

            ' The list is emptied once every line has been handled.
            MyList2.Clear()
        Else
            ' Shown when the check fails; this text is fixed in the code rather than taken from
            ' the TradText strings used elsewhere.
            MessageBox.Show("Data on the Clipboard is not the same format as the Table", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If


    End Sub

End Class
