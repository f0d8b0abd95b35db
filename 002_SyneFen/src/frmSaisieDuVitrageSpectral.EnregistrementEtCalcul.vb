' Saves a user-entered spectral glazing and runs the spectral calculation behind the glazing entry
' form. Saving checks the grid and the thickness. When Check_Glass_Exist reports no match for the
' chosen .vdd file, it takes a new ID of at least 1000000, stores the spectral rows through
' DrawSpectral, then appends one tab-separated line with that same ID to the .vdd text file, so
' the ID links the database rows to the text line. The calculation empties a temp input file, has
' DrawSpectral write the grid into it, runs Spectral_Module.exe hidden and waits for it to exit
' before calling InputEnergyLight.
Imports System.IO
Imports System.Drawing.Bitmap
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic

Imports System.Data.SQLite
Imports System.Windows.Forms.SendKeys


Partial Public Class frmSaisieDuVitrageSpectral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its text names the .vdd file under the user glazing folder; the save check and both text
    ''' writers build their path from it.
    ''' </summary>
    Public WithEvents cboFilename As System.Windows.Forms.ComboBox
    Public WithEvents lblFilename As System.Windows.Forms.Label

    ''' <summary>
    ''' Write-only: callers can set bool_FlagModuleCall through it but cannot read the value back
    ''' here.
    ''' </summary>
    WriteOnly Property Flag_Module_Call() As Boolean
        Set(ByVal value As Boolean)
            bool_FlagModuleCall = value
        End Set
    End Property

    ''' <summary>
    ''' Validates the entry, then either stores a new glazing under a fresh ID or, after a Yes/No
    ''' prompt, hands over to cmdSaisieDuVitrage06_Click; any exception is shown in a message box
    ''' instead of propagating.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim Existing_ID As Integer
        Dim Message As Integer

        Try

            ' Nothing is written unless checkInputData passes; its failure branch below picks the
            ' message from the grid's row count.
            If checkInputData() = True Then

                ' The check reads the trimmed text as a number, so " 0 ", "0.0" and "00" are refused.
                If Val(Récup_Enregistrement_Params.getNum(Microsoft.VisualBasic.Trim(cboEpaisseur.Text))) = 0 Then
                    MsgBox(TradText454)
                    Exit Sub
                End If

                ' Only the False result leads to a new record; True leads to the prompt in the
                ' Else branch.
                If Check_Glass_Exist(PATHTEMP & "\Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd") = False Then

                    ' User IDs start at 1000000: a maximum below that, such as 0 or 999, gives
                    ' 1000000, while a maximum of 1000004 gives 1000005.
                    Existing_ID = DrawSpectral.getMaxID("spectral_energy")
                    If Existing_ID < 1000000 Then
                        Existing_ID = 1000000
                    Else
                        Existing_ID = Existing_ID + 1
                    End If
                    ' The database insert runs before the text line, so if it throws, the Catch
                    ' reports it and no .vdd line is appended for that ID.
                    DrawSpectral.Insert_Spectral_Glass_User_Sql("spectral_energy", Existing_ID, dgvDesDataSpectral, rbnMicromet)

                    ' The same ID is written as the last column of the text line, tying it to the
                    ' rows just inserted.
                    Insert_Spectral_Glass_Text1(Existing_ID)
                    MsgBox(TradText310)
                Else
                    ' MessageBox.Show returns a DialogResult, stored here as Integer; vbYes has
                    ' the same value as DialogResult.Yes, so the comparison holds.
                    Message = MessageBox.Show(TradText462, textVersion, MessageBoxButtons.YesNo)
                    If Message = vbYes Then
                        cmdSaisieDuVitrage06.Focus()
                        ' Passes this click's sender and arguments straight on to the other
                        ' button's handler.
                        Call cmdSaisieDuVitrage06_Click(sender, e)
                    Else
                        Exit Sub
                    End If
                End If
            Else
                ' With fewer than 10 rows, message 440 is shown and the method then ends anyway;
                ' with 10 or more, the failure is reported with message 428.
                If dgvDesDataSpectral.RowCount < 10 Then
                    MsgBox(TradText440)
                Else
                    MsgBox(TradText428)
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Prepares the input file, runs the external module synchronously, then loads its results
    ''' through InputEnergyLight; the grid must hold more than 10 rows.
    ''' </summary>
    Private Sub btnCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcul.Click

        Dim Fich As String
        Dim ExecVDModuleFile As String
        Dim MaxEp As Double

        Try

            ' Fixed temp path that is reset on every calculation.
            Fich = PATHTEMP & "\Temp\Spectral_Energy_User_Data_Input.in"

            ' Either creates the file, disposing the returned stream so its handle is released at
            ' once, or overwrites it with a single empty line; either way no data from a previous
            ' run is left in it.
            If Not File.Exists(Fich) Then
                File.Create(Fich).Dispose()
            Else
                Using Writer = New StreamWriter(Fich, False)
                    Writer.WriteLine(String.Empty)
                End Using
            End If

            ' The module is expected beside the application's own executable.
            ExecVDModuleFile = My.Application.Info.DirectoryPath & "\Spectral_Module.exe"

            ' Strictly more than 10 rows: a grid of exactly 10 rows is refused with message 440.
            If dgvDesDataSpectral.RowCount > 10 Then

                If rbnMicromet.Checked = True Then
                    ' Only in micrometre mode: the first cell of the first row is multiplied by
                    ' 1000 and must not exceed 2500, so 2.5 gives 2500 and passes, while 2.6 gives
                    ' 2600 and is refused.
                    MaxEp = Val(Récup_Enregistrement_Params.getNum(dgvDesDataSpectral.Rows(0).Cells(0).Value))
                    If MaxEp * 1000 > 2500 Then
                        MsgBox(TradText440)
                        ' On refusal, the twelve result boxes 00 to 11 are cleared so no earlier
                        ' result stays on screen.
                        txtSaisie_Vitrage00.Text = ""
                        txtSaisie_Vitrage01.Text = ""
                        txtSaisie_Vitrage02.Text = ""
                        txtSaisie_Vitrage03.Text = ""
                        txtSaisie_Vitrage04.Text = ""
                        txtSaisie_Vitrage05.Text = ""
                        txtSaisie_Vitrage06.Text = ""
                        txtSaisie_Vitrage07.Text = ""
                        txtSaisie_Vitrage08.Text = ""
                        txtSaisie_Vitrage09.Text = ""
                        txtSaisie_Vitrage10.Text = ""
                        txtSaisie_Vitrage11.Text = ""
                        cmdBrowseDB.Focus()
                        Exit Sub
                    End If
                End If

                ' The grid and the unit choice are handed to DrawSpectral, which fills the input
                ' file before the module runs.
                DrawSpectral.writeFile_Spectral_Energy(dgvDesDataSpectral, rbnMicromet)
                ' The path is quoted so a folder name with spaces stays one argument; Wait set to
                ' True blocks until the module exits, so InputEnergyLight runs only after the
                ' module has finished.
                Call Shell(ControlChars.Quote & ExecVDModuleFile & ControlChars.Quote, AppWinStyle.Hide, True)
                InputEnergyLight()
            Else
                MsgBox(TradText440)
                cmdBrowseDB.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the largest glassid in the named table of the user SQLite database, or 0 when the
    ''' table has no rows. There is no Catch, so open or query errors reach the caller once the
    ''' Finally block has closed the connection.
    ''' </summary>
    Private Function getMax_ID_Energy(ByVal tblSpectralEnergy As String) As Integer

        Dim SQLDBSPECTRAL As String

        Dim SqlConnectSpectral As New SQLiteConnection
        Dim sqlCommSPECTRAL As SQLiteCommand

        getMax_ID_Energy = 0

        SQLDBSPECTRAL = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
        SqlConnectSpectral.ConnectionString = "Data Source=" & SQLDBSPECTRAL & ";"
        Try
            SqlConnectSpectral.Open()

            sqlCommSPECTRAL = SqlConnectSpectral.CreateCommand
            ' The table name is wrapped in double quotes with any embedded quote doubled, so a
            ' name like my"tbl becomes "my""tbl" and is read as one identifier.
            sqlCommSPECTRAL.CommandText = "SELECT max(glassid) FROM """ & Replace(tblSpectralEnergy, """", """""") & """"

            ' On an empty table max() gives NULL, which comes back as DBNull, so 0 is returned.
            Dim MaxResult As Object = sqlCommSPECTRAL.ExecuteScalar
            If MaxResult IsNot Nothing AndAlso Not IsDBNull(MaxResult) Then
                ' CInt converts the scalar, which SQLite returns as an integer object, into the
                ' Integer result.
                getMax_ID_Energy = CInt(MaxResult)
            End If
        Finally
            ' The Nothing check covers the case where Open threw before the command was created.
            If sqlCommSPECTRAL IsNot Nothing Then sqlCommSPECTRAL.Dispose()
            SqlConnectSpectral.Close()
            SqlConnectSpectral.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Appends one tab-separated glazing line ending with ID to the chosen .vdd file, but only if
    ''' that file already exists; a missing file is not created.
    ''' </summary>
    Private Sub Insert_Spectral_Glass_Text(ByVal ID As Integer)

        Dim strFile, TextToPrint As String
        Dim chiffre, chiffreMax, FreeFileNum As Short
        Dim chiffreArray() As Short
        Dim Vitrage As String
        Dim Vitrage_String() As String
        Dim Epaisseur() As Integer
        Dim fInfo As System.IO.FileInfo

        strFile = PATHTEMP & "\Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd"

        ' FreeFile supplies an unused file number for the FileOpen, PrintLine and FileClose calls
        ' below.
        FreeFileNum = FreeFile()

        fInfo = New IO.FileInfo(strFile)

        ' The composition split is used only when no thickness is selected from the list and the
        ' composition text differs from TradText081; otherwise the Else line is written.
        If cboEpaisseur.SelectedIndex = -1 And Microsoft.VisualBasic.Trim(txtComposition.Text) <> Microsoft.VisualBasic.Trim(TradText081) Then
            ReDim chiffreArray(3)

            Vitrage = txtComposition.Text
            Vitrage_String = Split(Vitrage, ".")

            ' Each numeric piece goes to the slot with the same index, so "4.16.4" gives 4, 16, 4,
            ' 0; the array has four slots.
            For chiffre = 0 To UBound(Vitrage_String)
                If IsNumeric(Vitrage_String(chiffre)) Then
                    chiffreArray(chiffre) = Vitrage_String(chiffre)
                Else
                    ' A non-numeric piece resets all four slots to thickness, 0, 0, 0, and later
                    ' pieces still overwrite their own slot: "4.x.4" gives thickness, 0, 4, 0.
                    chiffreArray(0) = Val(Récup_Enregistrement_Params.getNum(cboEpaisseur.Text))
                    chiffreArray(1) = 0
                    chiffreArray(2) = 0
                    chiffreArray(3) = 0
                End If
            Next

            If fInfo.Exists Then

                'Open the stream and append to it.
                FileOpen(FreeFileNum, strFile, OpenMode.Append, OpenAccess.ReadWrite)

                ' Column order: designation, range, thickness, four composition values, 0, boxes
                ' 07, 08, 10, 00, 01, 03, 04, 06, two zeros, manufacturer, 1, then the ID.
                PrintLine(FreeFileNum, Microsoft.VisualBasic.Trim(cboDesignation.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboGamme.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboEpaisseur.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(0).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(1).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(2).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(3).ToString) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage07.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage08.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage10.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage00.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage01.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage03.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage04.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage06.Text) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboFabricant.Text) & Strings.ChrW(9) & "1" & Strings.ChrW(9) & ID)
                FileClose(FreeFileNum)
            End If
        Else
            If fInfo.Exists Then

                'Open the stream and append to it.
                FileOpen(FreeFileNum, strFile, OpenMode.Append, OpenAccess.ReadWrite)

                ' Without a composition, the thickness text is repeated as the first composition
                ' value and the other three are 0, which keeps the column count the same.
                PrintLine(FreeFileNum, Microsoft.VisualBasic.Trim(cboDesignation.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboGamme.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboEpaisseur.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboEpaisseur.Text) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage07.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage08.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage10.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage00.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage01.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage03.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage04.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage06.Text) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboFabricant.Text) & Strings.ChrW(9) & "1" & Strings.ChrW(9) & ID)
            End If
            FileClose(FreeFileNum)
        End If

    End Sub

    ''' <summary>
    ''' Called by cmdSave_Click to add the record's line. Unlike Insert_Spectral_Glass_Text, it
    ''' ignores whether a thickness is selected, writes five composition values and creates the .vdd
    ''' file when it is missing.
    ''' </summary>
    Private Sub Insert_Spectral_Glass_Text1(ByVal ID As Integer)

        Dim strFile, TextToPrint As String
        Dim chiffre, chiffreMax, FreeFileNum As Short
        Dim chiffreArray() As Short
        Dim Vitrage As String
        Dim Vitrage_String() As String
        Dim Epaisseur() As Integer
        Dim fInfo As System.IO.FileInfo

        strFile = PATHTEMP & "\Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd"

        Dim brWrite As System.IO.StreamWriter

        FreeFileNum = FreeFile()

        fInfo = New IO.FileInfo(strFile)

        ' Only the composition text decides the branch; the selected thickness is not consulted.
        If Microsoft.VisualBasic.Trim(txtComposition.Text) <> Microsoft.VisualBasic.Trim(TradText081) Then
            ' Six slots are allocated, but only indexes 0 to 4 are reset or written.
            ReDim chiffreArray(5)

            Vitrage = txtComposition.Text
            Vitrage_String = Split(Vitrage, ".")

            For chiffre = 0 To UBound(Vitrage_String)
                If IsNumeric(Vitrage_String(chiffre)) Then
                    chiffreArray(chiffre) = Vitrage_String(chiffre)
                Else
                    ' A non-numeric piece resets slots 0 to 4; as in the other writer, later
                    ' numeric pieces still fill their own slots.
                    chiffreArray(0) = Val(Récup_Enregistrement_Params.getNum(cboEpaisseur.Text))
                    chiffreArray(1) = 0
                    chiffreArray(2) = 0
                    chiffreArray(3) = 0
                    chiffreArray(4) = 0
                End If
            Next

            If fInfo.Exists Then

                'Open the stream and append to it.
                FileOpen(FreeFileNum, strFile, OpenMode.Append, OpenAccess.ReadWrite)

                ' Five composition values take the place of four values plus a literal 0, so this
                ' line has the same number of columns as the one written by
                ' Insert_Spectral_Glass_Text.
                PrintLine(FreeFileNum, Microsoft.VisualBasic.Trim(cboDesignation.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboGamme.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboEpaisseur.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(0).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(1).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(2).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(3).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(4).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage07.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage08.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage10.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage00.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage01.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage03.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage04.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage06.Text) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboFabricant.Text) & Strings.ChrW(9) & "1" & Strings.ChrW(9) & ID)
                FileClose(FreeFileNum)
            Else
                ' When the file is missing, a StreamWriter in append mode creates it using the
                ' platform's default encoding, and Using disposes the writer after the single
                ' line.
                brWrite = New System.IO.StreamWriter(strFile, True, System.Text.Encoding.Default)
                Using brWrite

                    brWrite.WriteLine(Microsoft.VisualBasic.Trim(cboDesignation.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboGamme.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboEpaisseur.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(0).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(1).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(2).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(3).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(chiffreArray(4).ToString) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage07.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage08.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage10.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage00.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage01.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage03.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage04.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage06.Text) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboFabricant.Text) & Strings.ChrW(9) & "1" & Strings.ChrW(9) & ID)
                End Using
            End If
        Else
            If fInfo.Exists Then

                'Open the stream and append to it.
                FileOpen(FreeFileNum, strFile, OpenMode.Append, OpenAccess.ReadWrite)

                ' Same layout as the no-composition line in Insert_Spectral_Glass_Text: thickness
                ' repeated, then four zeros.
                PrintLine(FreeFileNum, Microsoft.VisualBasic.Trim(cboDesignation.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboGamme.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboEpaisseur.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboEpaisseur.Text) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage07.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage08.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage10.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage00.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage01.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage03.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage04.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage06.Text) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboFabricant.Text) & Strings.ChrW(9) & "1" & Strings.ChrW(9) & ID)
                FileClose(FreeFileNum)
            Else
                ' The missing-file case writes the same no-composition line through a new
                ' StreamWriter, which creates the file.
                brWrite = New System.IO.StreamWriter(strFile, True, System.Text.Encoding.Default)
                Using brWrite

                    brWrite.WriteLine(Microsoft.VisualBasic.Trim(cboDesignation.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboGamme.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboEpaisseur.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboEpaisseur.Text) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage07.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage08.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage10.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage00.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage01.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage03.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage04.Text) & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(txtSaisie_Vitrage06.Text) & Strings.ChrW(9) & "0" & Strings.ChrW(9) & "0" & Strings.ChrW(9) & Microsoft.VisualBasic.Trim(cboFabricant.Text) & Strings.ChrW(9) & "1" & Strings.ChrW(9) & ID)
                End Using
            End If
        End If

    End Sub

End Class
