' Fills the spectral glazing entry form from files and checks it before saving. A tab-separated
' text file is imported into the spectral grid, a result file fills the energy and light text
' boxes, and a glass name and producer are inserted into a user SQLite database. The combo boxes
' cascade from a chosen .vdd file: choosing a file records its path in the shared Filename, and
' the manufacturer and range handlers re-read that file to refill the next list. The range handler
' also fills arrNumLine so each designation item can be traced back to its line in the file.
Imports System.IO
Imports System.Data.SQLite

Partial Public Class frmSaisieDuVitrageSpectral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports a user-chosen text file into dgvDesDataSpectral, where each data line must hold
    ''' exactly four numeric tab-separated fields. Any malformed data line clears the grid, shows
    ''' TradText440 and aborts the import. Lines whose first field is not numeric, such as headers,
    ''' are skipped silently.
    ''' </summary>
    Private Sub cdmBrowseDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseDB.Click
        Dim openFileDialog1 As New OpenFileDialog()
        Dim Lg_Tab As Object
        Dim result As String
        Dim NumFic_Glass As Short
        Dim ligne As String
        Dim arrTlam As New ArrayList
        Dim arrGlass As New ArrayList
        Dim Dir_Path As String = My.Application.Info.DirectoryPath
        Dim Nbre_Lignes As Integer = 0

        Dim x As Int16
        Dim y As Int16
        Dim ok As Boolean
        Dim ty, tr, tt As Double
        Dim temp() As String
        Dim arrTotalDer() As String
        Dim ligneDer() As String
        Dim Er As Exception


        With openFileDialog1
            .InitialDirectory = Dir_Path
            .Filter = "(*.txt)|*.txt"
            .FilterIndex = 1
        End With

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The grid is cleared as soon as a file is chosen, so a rejected file leaves it empty
            ' rather than showing the previous data.
            dgvDesDataSpectral.Rows.Clear()
            y = 0 'Compteur de nbre de lignes
            Try
                result = openFileDialog1.FileName
                If result <> "" Then
                    NumFic_Glass = FreeFile()
                    FileOpen(NumFic_Glass, result, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                    Do While Not EOF(NumFic_Glass)
                        ligne = LineInput(NumFic_Glass)
                        If ligne <> "" Then
                            Lg_Tab = ligne.Split(Chr(9))
                            ' Dots are replaced by commas so that dot-decimal values pass
                            ' IsNumeric when the current culture uses a comma separator; the
                            ' stored text keeps its dots.
                            If IsNumeric(Replace(Lg_Tab(0), ".", ",")) Then
                                For x = 0 To UBound(Lg_Tab)

                                    ' Only numeric fields are collected, so an extra text column
                                    ' is ignored, but a fifth numeric field makes the count 5 and
                                    ' rejects the line.
                                    If IsNumeric(Replace(Lg_Tab(x), ".", ",")) Then arrGlass.Add(Lg_Tab(x))
                                Next x
                                ' arrGlass is cleared only after a line is accepted; a line with
                                ' the wrong count exits the method instead.
                                If arrGlass.Count = 4 Then

                                    If Not IsNumeric(Replace(arrGlass(0).Trim, ".", ",")) Or Not IsNumeric(Replace(arrGlass(1).Trim, ".", ",")) Or Not IsNumeric(Replace(arrGlass(2).Trim, ".", ",")) Or Not IsNumeric(Replace(arrGlass(3).Trim, ".", ",")) Then
                                        dgvDesDataSpectral.Rows.Clear()
                                        MsgBox(TradText440)
                                        cmdBrowseDB.Focus()
                                        FileClose(NumFic_Glass)
                                        Exit Sub
                                    Else
                                        y = y + 1
                                        temp = New String() {arrGlass(0), arrGlass(1), arrGlass(2), arrGlass(3)}
                                        arrTlam.Add(temp)
                                        arrGlass.Clear()
                                    End If
                                Else
                                    dgvDesDataSpectral.Rows.Clear()
                                    MsgBox(TradText440)
                                    cmdBrowseDB.Focus()
                                    FileClose(NumFic_Glass)
                                    Exit Sub
                                End If
                            End If
                        End If
                    Loop

                    FileClose(NumFic_Glass)
                    ' A file with no numeric data lines is rejected in the same way as a malformed
                    ' one.
                    If arrTlam.Count = 0 Then
                        dgvDesDataSpectral.Rows.Clear()
                        MsgBox(TradText440)
                        cmdBrowseDB.Focus()
                        Exit Sub
                    End If
                    ' Decides whether the three value columns are percentages or fractions. If any
                    ' value of 1 or more appears in any row, the file is taken as already in
                    ' percent.
                    ok = False
                    For Each ligneDer In arrTlam
                        tt = Val(Récup_Enregistrement_Params.getNum(ligneDer(1)))
                        tr = Val(Récup_Enregistrement_Params.getNum(ligneDer(2)))
                        ty = Val(Récup_Enregistrement_Params.getNum(ligneDer(3)))
                        If tt >= 1 Or tr >= 1 Or ty >= 1 Then
                            ok = True
                            Exit For
                        End If
                    Next
                    ' If every value is below 1, every value column is scaled by 100: for example
                    ' 0.5, 0.25 and 0.25 become 50, 25 and 25. Decimal points are written as
                    ' commas, the first column is left as read, and TradText482 tells the user
                    ' about the conversion.
                    If Not ok Then
                        For Each arrTotalDer In arrTlam
                            arrTotalDer(1) = Replace((Val(Récup_Enregistrement_Params.getNum(arrTotalDer(1))) * 100.0).ToString, ".", ",")
                            arrTotalDer(2) = Replace((Val(Récup_Enregistrement_Params.getNum(arrTotalDer(2))) * 100.0).ToString, ".", ",")
                            arrTotalDer(3) = Replace((Val(Récup_Enregistrement_Params.getNum(arrTotalDer(3))) * 100.0).ToString, ".", ",")

                            Me.dgvDesDataSpectral.Rows.Add(arrTotalDer)
                        Next
                        MsgBox(TradText482, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, textVersion)
                        ' Jumps over the branch that adds the rows unchanged; the label is the
                        ' very next statement.
                        GoTo Cas_particulier
                    Else
                        For Each ligneDer In arrTlam
                            Me.dgvDesDataSpectral.Rows.Add(ligneDer)
                        Next
                    End If


Cas_particulier:
                End If

                ' Leaves before the Catch, so the error message box appears only when an exception
                ' is raised.
                Exit Sub
            Catch Er
                MsgBox(Er.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads Spectral_Glass_ID_Result.out from PATHTEMP\Temp and does nothing if the file is
    ''' absent. Every line whose first field is numeric overwrites the boxes, so the last such line
    ''' wins. Such a line is expected to carry at least six tab-separated fields.
    ''' </summary>
    Private Sub InputEnergyLight()
        Dim Data(5) As Object, ligne As String
        Dim Filepath As String = PATHTEMP & "\Temp\" & "Spectral_Glass_ID_Result.out"
        Dim NumFic_Glass As Short

        If Not File.Exists(Filepath) Then Exit Sub

        NumFic_Glass = FreeFile()
        FileOpen(NumFic_Glass, Filepath, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        Do While Not EOF(NumFic_Glass)
            ligne = LineInput(NumFic_Glass)
            Data = Split(ligne, Chr(9))
            If IsNumeric(Data(0)) Then
                ' CInt rounds each read value to a whole number. Each third box is computed as the
                ' remainder to 100: for example, values of 80 and 10 give 100 - 80 - 10 = 10.
                txtSaisie_Vitrage00.Text = CInt(Data(0))
                txtSaisie_Vitrage01.Text = CInt(Data(1))
                ' The remainder is computed from the rounded text already written to the boxes, so
                ' the three boxes of a group always sum to 100.
                txtSaisie_Vitrage02.Text = CInt(100.0# - Val(txtSaisie_Vitrage00.Text) - Val(txtSaisie_Vitrage01.Text))
                txtSaisie_Vitrage04.Text = CInt(Data(2))
                txtSaisie_Vitrage05.Text = CInt(100.0# - Val(txtSaisie_Vitrage00.Text) - Val(txtSaisie_Vitrage04.Text))
                txtSaisie_Vitrage07.Text = CInt(Data(3))
                txtSaisie_Vitrage08.Text = CInt(Data(4))
                txtSaisie_Vitrage09.Text = CInt(100.0# - Val(txtSaisie_Vitrage07.Text) - Val(txtSaisie_Vitrage08.Text))
                txtSaisie_Vitrage10.Text = CInt(Data(5))
                txtSaisie_Vitrage11.Text = CInt(100.0# - Val(txtSaisie_Vitrage07.Text) - Val(txtSaisie_Vitrage10.Text))
            End If
        Loop
        FileClose(NumFic_Glass)
    End Sub


    ''' <summary>
    ''' Returns True only when every combo box and text box checked here is non-empty and the
    ''' spectral grid has more than 10 rows.
    ''' </summary>
    Private Function checkInputData() As Boolean
        If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" Or cboEpaisseur.Text = "" Then Return False

        If txtComposition.Text = "" Or txtSaisie_Vitrage00.Text = "" Or txtSaisie_Vitrage01.Text = "" Then Return False
        If txtSaisie_Vitrage02.Text = "" Or txtSaisie_Vitrage04.Text = "" Or txtSaisie_Vitrage05.Text = "" Then Return False
        If txtSaisie_Vitrage06.Text = "" Or txtSaisie_Vitrage07.Text = "" Or txtSaisie_Vitrage08.Text = "" Then Return False
        If txtSaisie_Vitrage09.Text = "" Or txtSaisie_Vitrage10.Text = "" Or txtSaisie_Vitrage11.Text = "" Then Return False
        If txtSaisie_Vitrage03.Text = "" Then Return False

        If dgvDesDataSpectral.RowCount > 10 Then Return True

        Return False
    End Function

    ''' <summary>
    ''' Adds a single spectral_energy row holding the designation and manufacturer to the user
    ''' database. Values are passed as parameters, so quotes in names do not break the SQL. The grid
    ''' data is not written by this method.
    ''' </summary>
    Private Sub InsertGlass_Sql()
        Dim cn As SQLiteConnection = New SQLiteConnection
        Dim sqliteCmd As SQLiteCommand
        Dim DbDir As String = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"

        cn.ConnectionString = "Data Source=" & DbDir & ";"
        cn.Open()
        sqliteCmd = cn.CreateCommand

        sqliteCmd.CommandText = "INSERT INTO spectral_energy(glass_name, producer) values(@glass_name, @producer)"
        sqliteCmd.Parameters.AddWithValue("@glass_name", cboDesignation.Text)
        sqliteCmd.Parameters.AddWithValue("@producer", cboFabricant.Text)

        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        cn.Close()
    End Sub

    ''' <summary>
    ''' Returns True for an empty string, so the callers never add a blank entry to a list.
    ''' Otherwise it makes an exact, case-sensitive match against each item's ToString.
    ''' </summary>
    Private Function Trouver(ByRef cbo As ComboBox, ByVal chaine As String) As Boolean
        Dim i As Short
        If chaine = "" Then
            Return True
        End If
        For i = 0 To cbo.Items.Count - 1
            If cbo.Items(i).ToString = chaine Then
                Return True
            End If
        Next i
        Return False
    End Function

    ''' <summary>
    ''' Rebuilds the manufacturer list from the chosen .vdd file. Index 0 is not treated as a file,
    ''' so choosing it leaves the list empty.
    ''' </summary>
    Private Sub cboFilename_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilename.SelectedIndexChanged
        Dim arrLine As Object
        Dim ligne As String
        Dim sData40 As String
        cboFabricant.Items.Clear()
        If cboFilename.SelectedIndex > 0 Then
            NumFic_util = FreeFile()
            Dim path As String = PATHTEMP & "\Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd"
            ' Filename is the path that the manufacturer and range handlers re-open, so it must be
            ' set here before either of them can load anything.
            Filename = path ' To save data in any other part of the software
            FileOpen(NumFic_util, path, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Do While Not EOF(NumFic_util)
                ligne = LineInput(NumFic_util)
                arrLine = Split(ligne, Chr(9))
                ' Pads each split line to 21 fields so that short lines can be indexed at 18 and
                ' 19 without error. Padded fields are Nothing, which fails the "1"/"2" test and
                ' counts as empty in Trouver.
                ReDim Preserve arrLine(20)
                sData40 = arrLine(19)
                ' Only lines whose field 19 is "1" or "2" contribute entries, and the manufacturer
                ' and range handlers apply the same filter.
                If sData40 = "1" Or sData40 = "2" Then

                    If Not Trouver(cboFabricant, arrLine(18)) Then
                        cboFabricant.Items.Add(arrLine(18))
                    End If
                End If
            Loop
            FileClose(NumFic_util)
        End If

        Me.btnDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Lists the distinct ranges (field 1) of the lines that belong to the selected manufacturer
    ''' (field 18).
    ''' </summary>
    Private Sub cboFabricant_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFabricant.SelectedIndexChanged
        Dim arrLine As Object, sData2 As String, ligne As String
        cboGamme.Items.Clear()
        If Filename <> "" AndAlso Me.cboFabricant.SelectedIndex >= 0 Then
            NumFic_util = FreeFile()
            FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Do While Not EOF(NumFic_util)
                ligne = LineInput(NumFic_util)
                arrLine = Split(ligne, Chr(9))
                ReDim Preserve arrLine(20)
                If arrLine(18) = Me.cboFabricant.SelectedItem.ToString Then
                    sData2 = arrLine(19)
                    If sData2 = "1" Or sData2 = "2" Then
                        If Not Trouver(cboGamme, arrLine(1)) Then
                            cboGamme.Items.Add(arrLine(1))
                        End If
                    End If
                End If
            Loop
            FileClose(NumFic_util)
        End If
        Me.btnDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Lists the designations (field 0) that match the selected manufacturer and range. No
    ''' duplicate check is made, so each matching line keeps its own item.
    ''' </summary>
    Private Sub cboGamme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGamme.SelectedIndexChanged
        Dim arrLine As Object, sData2 As String, ligne As String
        cboDesignation.Items.Clear()
        Dim i As Integer = 0, k As Integer = 0
        Try
            If Filename <> "" AndAlso Me.cboFabricant.SelectedIndex >= 0 AndAlso Me.cboGamme.SelectedIndex >= 0 Then
                NumFic_util = FreeFile()
                FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                'Filling indexes array
                Dim fileReader As List(Of String) = New List(Of String)(System.IO.File.ReadAllLines(Filename))
                ' arrNumLine is sized to the file's line count and filled with -1, so slots after
                ' the last match stay -1.
                ReDim arrNumLine(fileReader.Count - 1)

                For i = 0 To fileReader.Count - 1
                    arrNumLine(i) = -1
                Next i
                i = 0

                'Data scan
                Do While Not EOF(NumFic_util)
                    ligne = LineInput(NumFic_util)
                    arrLine = Split(ligne, Chr(9))
                    ReDim Preserve arrLine(20)
                    sData2 = arrLine(19)
                    If sData2 = "1" Or sData2 = "2" Then
                        If arrLine(18) = Me.cboFabricant.SelectedItem.ToString Then
                            If arrLine(1) = Me.cboGamme.SelectedItem.ToString Then
                                Me.cboDesignation.Items.Add(arrLine(0))
                                arrNumLine(k) = i
                                k += 1
                            End If
                        End If
                    End If
                    ' i counts every line read, including those filtered out, so it stays equal to
                    ' the line's position in the file.
                    i = i + 1
                Loop
                FileClose(NumFic_util)

            End If
            Me.btnDelete.Enabled = False
        Catch Ex As Exception
            ' Closes the file handle opened above before reporting the error, so a failed scan
            ' does not leave the file open.
            FileClose(NumFic_util)
            MsgBox(Ex.Message)
        End Try
    End Sub

End Class
