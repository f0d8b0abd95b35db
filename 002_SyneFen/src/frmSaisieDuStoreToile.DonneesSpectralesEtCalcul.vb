' Fills and processes the spectral data grid of the store fabric form, taking rows from a
' clipboard paste, a tab-separated text file or an SQLite query keyed by glass id. The calculation
' handler resets an input file, has writeFile_Spectral_Energy write the grid to it, runs
' Spectral_Module.exe and waits for it, then reads that tool's output file into the txtStore
' boxes. Some boxes are derived as 100 minus two others. The grid dgvDesDataSpectral, the txtStore
' boxes and the PATHTEMP folder are shared by these methods. Check_Store_Exist sets id_Glass_Store
' and spec_Store when it finds a matching line.
Imports System.Collections.Generic
Imports System.IO
Imports System.Data.SQLite
Imports DevComponents.DotNetBar


Partial Friend Class frmSaisieDuStoreToile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows from GetDataFromClipboard must pass Check_dgvDesDataSpectral_InputData, which also
    ''' receives rbnMicromet, before any row is inserted. Otherwise the user gets a warning and the
    ''' grid is unchanged.
    ''' </summary>
    Private Sub mnuInsertGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertGrid.Click
        '******************************************************
        'Get the Clipboard, Parse the Text
        'Add the Rows
        '******************************************************

        'Place the Rows here
        Dim RowArray As New ArrayList

        ' The ArrayList created above is replaced by the one GetDataFromClipboard returns.
        RowArray = GetDataFromClipboard()

        'Check the data
        If Check_dgvDesDataSpectral_InputData(RowArray, rbnMicromet) = True Then

            Dim li_NewRow As Integer = 0

            ' With no selected rows, li_NewRow stays 0 and the paste goes to the top. Otherwise it
            ' starts after the current row and moves past the highest selected index. For example,
            ' current row 2 with rows 2 to 5 selected gives an insertion point of 6.
            If dgvDesDataSpectral.SelectedRows.Count > 0 Then

                'Add their Data at the clicked Row and below
                li_NewRow = dgvDesDataSpectral.CurrentRow.Index + 1

                'Find the end of the Selected Rows
                For Each dtgrRow As DataGridViewRow In dgvDesDataSpectral.SelectedRows

                    If li_NewRow <= dtgrRow.Index Then li_NewRow = dtgrRow.Index + 1
                Next
            End If

            For liIndex As Integer = 0 To RowArray.Count - 1
                Dim DesLine As List(Of String)
                DesLine = RowArray(liIndex)
                ' Only lines with exactly four fields are inserted. Other lines are skipped
                ' without a message.
                If DesLine.Count = 4 Then
                    Dim liNewArray(3) As String
                    'take the desired items
                    liNewArray(0) = DesLine(0)
                    liNewArray(1) = DesLine(1)
                    liNewArray(2) = DesLine(2)
                    liNewArray(3) = DesLine(3)
                    dgvDesDataSpectral.Rows.Insert(li_NewRow, liNewArray)
                    ' Advancing the insertion point after each insert keeps the pasted rows in
                    ' clipboard order.
                    li_NewRow = li_NewRow + 1
                End If
            Next

            RowArray.Clear()

        Else
            'Msg User to copy the Excel Sheet from Grid
            MessageBox.Show("Data on the Clipboard is not the same format as the Table", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub dgvDesDataSpectral_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvDesDataSpectral.MouseClick
        '****************************************************
        'Paste from Clipboard Using right mouse click
        '****************************************************

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Control.MousePosition is in screen coordinates, which is what the context menu's
            ' Show overload takes here.
            mnuCopyPaste.Show(Control.MousePosition)
        End If

    End Sub

    ''' <summary>
    ''' Reads the tab-separated result file of the spectral tool into the txtStore boxes. If the
    ''' file is absent it returns at once and leaves the boxes untouched.
    ''' </summary>
    Private Sub InputEnergyLight()
        Dim NomFic As String = PATHTEMP + "\Temp\Spectral_Glass_ID_Result.out"

        'teste l'existence du fichier
        If Not (System.IO.File.Exists(NomFic)) Then

            Exit Sub
        End If

        Dim Ligne As String
        Dim NumFic As Short = FreeFile()

        FileOpen(NumFic, NomFic, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        Dim Tabswin(5) As Object
        ' Every line whose first field is numeric overwrites the same boxes, so the last such line
        ' in the file decides what is shown.
        Do While Not EOF(NumFic)
            'Study of the SpectralGlass
            Ligne = LineInput(NumFic) ' lit une ligne series de données séparer par un espace
            Tabswin = Split(Ligne, vbTab)

            If IsNumeric(Tabswin(0)) Then
                ' Each field is converted to Integer, so fractions are rounded before display. A
                ' line with fewer than six fields throws, and the exception reaches the Catch in
                ' btnCalcul_Click.
                txtStore03.Text = CType(Tabswin(0), Integer)
                txtStore04.Text = CType(Tabswin(1), Integer)
                txtStore07.Text = CType(Tabswin(2), Integer)
                txtStore10.Text = CType(Tabswin(3), Integer)
                txtStore11.Text = CType(Tabswin(4), Integer)
                txtStore13.Text = CType(Tabswin(5), Integer)

                ' Each derived box is 100 minus two read values. For example, txtStore03 = 40 and
                ' txtStore04 = 25 give txtStore05 = 35. txtStore08 uses 03 and 07, txtStore12 uses
                ' 10 and 11, and txtStore14 uses 10 and 13.
                txtStore05.Text = 100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore04.Text))
                txtStore08.Text = 100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore07.Text))

                txtStore12.Text = 100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore11.Text))
                txtStore14.Text = 100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore13.Text))

            End If

        Loop

        FileClose(NumFic)

    End Sub

    Private Sub btnCalcul_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalcul.Click


        Try

            ' A missing input file is created empty, and an existing one is overwritten with a
            ' single blank line, so earlier contents never remain before the grid is written.
            Dim NomFic As String = PATHTEMP + "\Temp\Spectral_Energy_User_Data_Input.in"
            'teste l'existence du fichier
            If Not (System.IO.File.Exists(NomFic)) Then

                System.IO.File.Create(NomFic).Dispose()
            Else
                Using fichierOuvert As StreamWriter = New StreamWriter(NomFic, False)
                    fichierOuvert.WriteLine(String.Empty)
                End Using

            End If

            Dim Cam3d As String = My.Application.Info.DirectoryPath + "\Spectral_Module.exe"

            ' More than 10 grid rows are required. With 10 or fewer rows, TradText440 is shown and
            ' nothing runs.
            If Me.dgvDesDataSpectral.RowCount > 10 Then
                If rbnMicromet.Checked Then
                    ' When rbnMicromet is checked, the first cell of the first row is multiplied
                    ' by 1000 and compared to 2500. For example, 2.6 gives 2600, which is rejected
                    ' and clears all twelve result boxes before returning.
                    Dim value As Double = Val(getNum(Me.dgvDesDataSpectral.Rows(0).Cells(0).Value))
                    If value * 1000 > 2500 Then
                        MsgBox(TradText440)
                        txtStore03.Text = ""
                        txtStore04.Text = ""
                        txtStore05.Text = ""
                        txtStore06.Text = ""
                        txtStore07.Text = ""
                        txtStore08.Text = ""
                        txtStore09.Text = ""
                        txtStore10.Text = ""
                        txtStore11.Text = ""
                        txtStore12.Text = ""
                        txtStore13.Text = ""
                        txtStore14.Text = ""

                        cdmBrowseDB.Focus()
                        Exit Sub
                    End If
                End If
                Call writeFile_Spectral_Energy(dgvDesDataSpectral, rbnMicromet)
                ' Shell starts the tool with a hidden window and waits for it to exit. The quotes
                ' keep a path with spaces as one command.
                Call Shell(Chr(34) + Cam3d + Chr(34), 0, True)
                Call InputEnergyLight()

            Else
                MsgBox(TradText440)
                cdmBrowseDB.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            ' Any exception, such as Shell failing to find the executable, is shown to the user
            ' instead of propagating.
            MsgBox(ex.Message, MsgBoxStyle.Critical, textVersion)
        End Try

    End Sub

    ''' <summary>
    ''' Loads a tab-separated .txt file into the grid. Every kept row needs exactly four numeric
    ''' fields. Values given as fractions are converted to percentages before display.
    ''' </summary>
    Private Sub cdmBrowseDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cdmBrowseDB.Click
        '************************************************
        'Open your File
        'Checking its NumericData and add it in 
        'dgvDesDataSpectral
        '************************************************

        Dim FBox As New OpenFileDialog
        Dim li_Énergie As New ArrayList
        Dim SpectralArray As New ArrayList
        Dim strFilename As String
        Dim strbuffer As String
        Dim PATHAPPLI As String = My.Application.Info.DirectoryPath
        Dim compteur As Integer = 0
        Dim dataArray As Object
        Dim longueurdonnéeNoValid As Short
        Dim datacnt3dArray() As String
        Dim valeurEnergieValideArray() As String

        With FBox

            .InitialDirectory = PATHAPPLI
            .Filter = "(*.txt)|*.txt"
            .FilterIndex = 1

        End With

        '**************ouvre la boite de dialogue des fichiers .txt
        If FBox.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The grid is cleared as soon as a file is chosen, so any aborted load leaves it
            ' empty.
            dgvDesDataSpectral.Rows.Clear()
            Dim compteurLingneValide As Short = 0

            ' Exceptions inside this block are caught and discarded, so a failed read ends the
            ' load without a message.
            Try
                strFilename = FBox.FileName
                If strFilename <> "" Then


                    Dim numfic As Short = FreeFile()
                    FileOpen(numfic, strFilename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                    dgvDesDataSpectral.Rows.Clear()

                    Do While Not EOF(numfic)
                        strbuffer = LineInput(numfic) 'lit une ligne série de données séparer par un espace

                        If strbuffer <> "" Then
                            dataArray = strbuffer.Split(vbTab)

                            '*************Inject a valid numeric value in the datagridview
                            If Val(getNum(dataArray(0))) > 0 Then
                                For longueurdonnéeNoValid = 0 To UBound(dataArray) Step 1
                                    ' Fields are tested after replacing '.' with ','. Non-numeric
                                    ' fields are dropped, so only the numeric fields are counted.
                                    If IsNumeric(Replace(dataArray(longueurdonnéeNoValid), ".", ",")) Then
                                        li_Énergie.Add(dataArray(longueurdonnéeNoValid))
                                    End If
                                Next

                                ' Any line that passes the first-field test but has a
                                ' numeric-field count other than four aborts the whole load. The
                                ' grid is cleared, TradText440 is shown and the file is closed.
                                If li_Énergie.Count = 4 Then

                                    If Not IsNumeric(Replace((li_Énergie(0)).Trim, ".", ",")) Or _
                                        Not IsNumeric(Replace((li_Énergie(1)).Trim, ".", ",")) Or _
                                        Not IsNumeric(Replace((li_Énergie(2)).Trim, ".", ",")) Or _
                                        Not IsNumeric(Replace((li_Énergie(3)).Trim, ".", ",")) Then

                                        dgvDesDataSpectral.Rows.Clear()
                                        MsgBox(TradText440)
                                        cdmBrowseDB.Focus()
                                        FileClose(numfic)
                                        Exit Sub
                                    End If
                                    compteurLingneValide = compteurLingneValide + 1

                                    ' A fresh array is built per row because li_Énergie is cleared
                                    ' and reused for the next line.
                                    Dim strArraytemp(3) As String
                                    strArraytemp(0) = CType(li_Énergie(0), String)
                                    strArraytemp(1) = CType(li_Énergie(1), String)
                                    strArraytemp(2) = CType(li_Énergie(2), String)
                                    strArraytemp(3) = CType(li_Énergie(3), String)

                                    valeurEnergieValideArray = strArraytemp
                                    SpectralArray.Add(valeurEnergieValideArray)

                                    li_Énergie.Clear()

                                Else
                                    dgvDesDataSpectral.Rows.Clear()
                                    MsgBox(TradText440)
                                    cdmBrowseDB.Focus()
                                    FileClose(numfic)
                                    Exit Sub
                                End If

                            End If

                        End If

                    Loop
                    FileClose(numfic)

                    ' A file with no usable line is treated like a bad one: empty grid and
                    ' TradText440.
                    If SpectralArray.Count = 0 Then
                        dgvDesDataSpectral.Rows.Clear()
                        MsgBox(TradText440)
                        cdmBrowseDB.Focus()
                        Exit Sub
                    End If


                    Dim Value_Percent_Super_1 As Boolean = False
                    Dim percentage1 As Double
                    Dim percentage2 As Double
                    Dim percentage3 As Double

                    ' The file is taken as percentages if any value in columns 1 to 3 of any row
                    ' is 1 or more. Only when all such values are below 1 are they treated as
                    ' fractions.
                    For Each datacnt3dArray In SpectralArray
                        percentage1 = Val(getNum(datacnt3dArray(1)))
                        percentage2 = Val(getNum(datacnt3dArray(2)))
                        percentage3 = Val(getNum(datacnt3dArray(3)))
                        If (percentage1 >= 1) Or (percentage2 >= 1) Or (percentage3 >= 1) Then
                            Value_Percent_Super_1 = True
                            Exit For
                        End If
                    Next

                    If Value_Percent_Super_1 = False Then
                        For Each datacnt3dArray In SpectralArray
                            ' Fractions are scaled by 100 and written with a comma decimal
                            ' separator. For example, 0.125 becomes "12,5". TradText482 then tells
                            ' the user about the conversion.
                            datacnt3dArray(1) = Replace((Val(getNum(datacnt3dArray(1))) * 100).ToString, ".", ",")
                            datacnt3dArray(2) = Replace((Val(getNum(datacnt3dArray(2))) * 100).ToString, ".", ",")
                            datacnt3dArray(3) = Replace((Val(getNum(datacnt3dArray(3))) * 100).ToString, ".", ",")
                            dgvDesDataSpectral.Rows.Add(datacnt3dArray)
                        Next
                        MsgBox(TradText482, , textVersion)
                    Else
                        For Each datacnt3dArray In SpectralArray
                            dgvDesDataSpectral.Rows.Add(datacnt3dArray)
                        Next
                    End If


                End If

            Catch ex As Exception

            End Try


        End If

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the spectral_store rows of one glass_id from the user
    ''' database under PATHTEMP. The four selected columns map to the grid columns in order. There
    ''' is no ORDER BY, so rows appear in the order SQLite returns them.
    ''' </summary>
    Private Sub Input_dgvDesDataSpectral_From_ID(ByVal ID As Integer)
        Dim myConnection As New SQLiteConnection()
        Dim myDataReader As SQLiteDataReader
        Dim myCommand As SQLiteCommand
        Dim Nomfic As String = PATHTEMP + "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
        myConnection.ConnectionString = "Data Source=" + Nomfic + ";"
        myConnection.Open()
        myCommand = myConnection.CreateCommand()
        myCommand.CommandText = "SELECT lamda,transmission_energy,reflection_energy_face1,reflection_energy_face2 FROM spectral_store where glass_id=@glass_id"
        ' The id is passed as a parameter, not concatenated into the SQL text.
        myCommand.Parameters.AddWithValue("@glass_id", ID)
        myDataReader = myCommand.ExecuteReader()
        dgvDesDataSpectral.Rows.Clear()
        While myDataReader.Read()

            Dim strArraytemp(3) As String
            ' Each column value is converted to String so the row can be added as a string array,
            ' like the file and clipboard paths do.
            strArraytemp(0) = CType(myDataReader(0), String)
            strArraytemp(1) = CType(myDataReader(1), String)
            strArraytemp(2) = CType(myDataReader(2), String)
            strArraytemp(3) = CType(myDataReader(3), String)
            Dim ValuePercentagePower As String() = strArraytemp
            dgvDesDataSpectral.Rows.Add(ValuePercentagePower)
        End While
        myCommand.Dispose()
        myConnection.Close()
    End Sub

    ''' <summary>
    ''' After every key release, the text is passed through getNum and written back. The caret is
    ''' then moved to the end, because assigning Text resets its position.
    ''' </summary>
    Private Sub Text1_01_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1_01.KeyUp
        Text1_01.Text = getNum(Text1_01.Text)
        Text1_01.SelectionStart = Len(Text1_01.Text)
        ' An empty box is allowed. Any other text that is not numeric after replacing '.' with ','
        ' triggers TradText007.
        If Not IsNumeric(Replace(Text1_01.Text, ".", ",")) AndAlso (Text1_01.Text <> "") Then
            MsgBox(TradText007)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Blanks every entry box and result box, clears the two combo selections (index -1 means no
    ''' item) and empties the grid.
    ''' </summary>
    Private Sub Load_Default()

        Text1_01.Text = ""
        Text1_02.Text = ""
        txtStore02.Text = ""
        Text1_03.Text = ""
        txtStore03.Text = ""
        txtStore04.Text = ""
        txtStore05.Text = ""
        txtStore06.Text = ""
        txtStore07.Text = ""
        txtStore08.Text = ""
        txtStore09.Text = ""
        txtStore10.Text = ""
        txtStore11.Text = ""
        txtStore12.Text = ""
        txtStore13.Text = ""
        txtStore14.Text = ""
        ComboCertif.SelectedIndex = -1
        CboStore05.SelectedIndex = -1

        dgvDesDataSpectral.Rows.Clear()

    End Sub

    ''' <summary>
    ''' Scans a tab-separated file for a line whose first three fields equal the trimmed
    ''' manufacturer, range and designation combo texts. On the first match it sets id_Glass_Store
    ''' from field 19 and spec_Store from field 18, then returns True. A missing file, no match or
    ''' an exception gives False.
    ''' </summary>
    Private Function Check_Store_Exist(ByVal path As String) As Boolean
        If Not File.Exists(path) Then
            Return False
        End If
        Dim glass_fabricant As String = cboFabricant.Text
        Dim glass_gamme As String = cboGamme.Text
        Dim glass_designation As String = cboDesignation.Text
        Dim num As Short = FreeFile()
        Try
            FileOpen(num, path, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            While Not EOF(num)
                Dim Tabswin(22) As Object
                Dim Ligne As String ' série de données séparer par un espace
                Ligne = LineInput(num) ' lit une ligne
                Tabswin = Split(Ligne, vbTab)
                ' Resizing to 20 elements pads short lines with Nothing so fields 18 and 19 can be
                ' indexed. A line with fewer than three fields makes the comparison throw, which
                ' ends the scan with False.
                ReDim Preserve Tabswin(19)
                If ((glass_fabricant.Trim) = Tabswin(0).Trim) And ((glass_gamme.Trim) = Tabswin(1).Trim) And ((glass_designation.Trim) = Tabswin(2).Trim) Then
                    id_Glass_Store = Tabswin(19)
                    spec_Store = Tabswin(18)
                    FileClose(num)
                    Return True
                End If
            End While
            FileClose(num)
        Catch ex As Exception
            ' The error path closes the file number too, so it is released on every exit.
            FileClose(num)
            Return False
        End Try
        Return False
    End Function


End Class
