Imports DevComponents.DotNetBar
Imports SyneFen.Declarations

Public Class frmSelectValue
    Inherits System.Windows.Forms.Form

    Public latitude As Double
    Public altitude As Double
    ''' <summary>
    ''' Shown after the title in the main form's location label. When it equals the text France, the
    ''' OK path selects a location in FrmPrincipale.cboLocalisation instead of checking
    ''' chkLocalisation.
    ''' </summary>
    Public countryCity As String
    ''' <summary>
    ''' Text holding a 1-based position in FrmPrincipale.cboLocalisation. It is parsed only on the
    ''' France path, where "3" selects index 2, and text that is not an integer throws there.
    ''' </summary>
    Public indexLocation As String

    ''' <summary>
    ''' Order matters here. The temperature grid is read for Tmax, Tmin and Amplitude before the
    ''' list defaults are set, and the two exchange files are made to exist before any later step
    ''' opens them.
    ''' </summary>
    Private Sub frmSelectValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MdlTranduction.LoadTanslation(Me, culture)
        ' Disabled for the lifetime of this form. frmSelectValue_FormClosing turns it back on
        ' whichever way the form is closed, and btnCancel_Click does so as well.
        frmMapWorld.crobPictureBox.Enabled = (False)
        load_Value_Tmax_Tmin()
        load_Value_Amplitude()
        load_dgvTempSelectValue()
        ' Index 1 is the default for both lists. Since the file gets SelectedIndex + 1, these
        ' defaults are written to Climato.txt as code 2.
        cboClimate.SelectedIndex = 1
        cboZoneUrbaine.SelectedIndex = 1
        ' Altitude and height start from the values already on the main form, and OK copies them
        ' back, so confirming without edits leaves them as they were.
        txtAltitude.Text = FrmPrincipale.txtLocalisation00.Text
        txtHauteur.Text = FrmPrincipale.txtLocalisation01.Text
        Dim path1 As String = PATHTEMP & "\Temp\Climato.txt"
        Dim path2 As String = PATHTEMP & "\Temp\Meteo.txt"
        Dim b01 As System.IO.FileInfo
        b01 = New System.IO.FileInfo(path1)
        Dim b02 As System.IO.FileInfo
        b02 = New System.IO.FileInfo(path2)
        Dim Fichier As Short
        Fichier = FreeFile()   ' Numéro de fichier.

        ' An empty file is created only when none exists, so data left from an earlier run is
        ' kept. Close releases the stream returned by File.Create, which would otherwise hold the
        ' file open against the later FileOpen calls.
        If b01.Exists = False Then
            System.IO.File.Create(path1).Close()
            FileClose(Fichier)
        End If


        Fichier = FreeFile()
        ' Meteo.txt must exist because readFileMateo opens it in Input mode, which throws on a
        ' missing file. An empty file simply gives no data rows.
        If b02.Exists = False Then
            System.IO.File.Create(path2).Close()
            FileClose(Fichier)
        End If
    End Sub

#Region "Calculation climatic condition"

    ''' <summary>
    ''' Scans every grid row, keeping the largest column 3 value as Tmax and the smallest column 4
    ''' value as Tmin. The start values 0 and 100 act as bounds: if every column 3 value is below 0,
    ''' Tmax stays 0, and if every column 4 value is above 100, Tmin stays 100. Cell values are
    ''' converted straight to Double, so an empty cell counts as 0 and can pull Tmin down to 0,
    ''' while text that is not a number throws. Example: column 3 holding 28, 31 and 25 gives Tmax
    ''' 31.
    ''' </summary>
    Private Sub load_Value_Tmax_Tmin()
        Dim row As Integer
        Dim col As Integer
        Dim Tmax As Double = 0
        Dim Tmin As Double = 100
        Dim saveValue As Double

        ' Every row of the grid takes part, not only the first twelve.
        For row = 0 To dgvTempSelectValue.RowCount - 1     ' Numéro de ligne
            'Tmax
            For col = 0 To 11      ' Numéro de colonne
                saveValue = dgvTempSelectValue.Rows(row).Cells(3).Value
                If saveValue > Tmax Then Tmax = saveValue
            Next

            'Tmin
            For col = 0 To 11      ' Numéro de colonne
                saveValue = dgvTempSelectValue.Rows(row).Cells(4).Value
                If saveValue < Tmin Then Tmin = saveValue
            Next
        Next

        ' The doubles reach the boxes through implicit string conversion, which formats them in
        ' the current culture.
        txtTmax.Text = Tmax
        txtTmin.Text = Tmin

    End Sub


    ''' <summary>
    ''' Run from btnValidate after the user edits the grid. It first checks columns 1 to 4 of every
    ''' row and recomputes only when all of them pass. A single bad cell therefore leaves Tmax, Tmin
    ''' and Amplitude as they were and shows a message instead. Unlike load_Value_Tmax_Tmin, values
    ''' are converted through getNum and Val, so text typed with either decimal separator is read as
    ''' a number.
    ''' </summary>
    Private Sub Calculation_Value_Tmax_Tmin()
        Dim row As Integer
        Dim col As Integer
        Dim Tmax As Double = 0
        Dim Tmin As Double = 100
        Dim valueIsNum As String
        Dim flagForTemp As Boolean

        flagForTemp = True
        For row = 0 To dgvTempSelectValue.RowCount - 1     ' Numéro de ligne
            For col = 0 To 4      ' Numéro de colonne
                valueIsNum = dgvTempSelectValue.Rows(row).Cells(col).Value
            Next
        Next

        For row = 0 To dgvTempSelectValue.RowCount - 1     ' Numéro de ligne
            ' An empty cell is accepted; only text that is present but not numeric clears the
            ' flag. Dots are turned into commas before IsNumeric, so a decimal typed with a dot is
            ' judged like one typed with a comma.
            If dgvTempSelectValue.Rows(row).Cells(1).Value Is Nothing Then

            ElseIf Not IsNumeric(Replace(dgvTempSelectValue.Rows(row).Cells(1).Value, ".", ",")) Then
                flagForTemp = False
            End If
            If dgvTempSelectValue.Rows(row).Cells(2).Value Is Nothing Then

            ElseIf Not IsNumeric(Replace(dgvTempSelectValue.Rows(row).Cells(2).Value, ".", ",")) Then
                flagForTemp = False
            End If

            If dgvTempSelectValue.Rows(row).Cells(3).Value Is Nothing Then

            ElseIf Not IsNumeric(Replace(dgvTempSelectValue.Rows(row).Cells(3).Value, ".", ",")) Then
                flagForTemp = False
            End If
            If dgvTempSelectValue.Rows(row).Cells(4).Value Is Nothing Then

            ElseIf Not IsNumeric(Replace(dgvTempSelectValue.Rows(row).Cells(4).Value, ".", ",")) Then
                flagForTemp = False
            End If
        Next

        ' Same scan as load_Value_Tmax_Tmin, with the same 0 and 100 start bounds. Example: column
        ' 3 entries 30.5 and 32 give Tmax 32, and column 4 entries 4 and -2 give Tmin -2.
        If flagForTemp = True Then
            For row = 0 To dgvTempSelectValue.RowCount - 1     ' Numéro de ligne
                'Tmax
                For col = 0 To 11      ' Numéro de colonne
                    Dim saveValue As Double
                    saveValue = Val(Récup_Enregistrement_Params.getNum(dgvTempSelectValue.Rows(row).Cells(3).Value))
                    If saveValue > Tmax Then Tmax = saveValue
                Next

                'Tmin
                For col = 0 To 11      ' Numéro de colonne
                    Dim saveValueMin As Double
                    saveValueMin = Val(Récup_Enregistrement_Params.getNum(dgvTempSelectValue.Rows(row).Cells(4).Value))
                    If saveValueMin < Tmin Then Tmin = saveValueMin
                Next
            Next

            txtTmax.Text = Tmax
            txtTmin.Text = Tmin

            ' Amplitude reads columns 1 and 2, which were checked above, so it is refreshed
            ' together with Tmax and Tmin.
            load_Value_Amplitude()
        Else
            MsgBox("Please check input data!")
        End If

    End Sub
    ''' <summary>
    ''' Amplitude is the largest monthly difference between column 1 and column 2 over the first
    ''' twelve rows, so the grid must hold at least twelve rows or the row index throws. Because
    ''' Amplitude starts at 0, months where column 2 exceeds column 1 never raise it, and the result
    ''' is never negative. Example: January 10 and 4 gives 6, July 25 and 14 gives 11, so Amplitude
    ''' is 11.
    ''' </summary>
    Private Sub load_Value_Amplitude()
        Dim Amplitude As Double
        Dim Temp_Moyenne As Double
        Dim Temp_Mini_Moyenne As Double
        Dim arrayTemp_Moyenne(11) As Double
        Dim arrayTemp_Mini_Moyenne(11) As Double
        Dim arrayEcart(11) As Double

        For i = 0 To 11
            arrayTemp_Moyenne(i) = Val(Récup_Enregistrement_Params.getNum(dgvTempSelectValue.Rows(i).Cells(1).Value))
            arrayTemp_Moyenne(i) = arrayTemp_Moyenne(i)
        Next

        For i = 0 To 11
            arrayTemp_Mini_Moyenne(i) = Val(Récup_Enregistrement_Params.getNum(dgvTempSelectValue.Rows(i).Cells(2).Value))
            arrayTemp_Mini_Moyenne(i) = arrayTemp_Mini_Moyenne(i)
            arrayEcart(i) = arrayTemp_Moyenne(i) - arrayTemp_Mini_Moyenne(i)
        Next

        For i = 0 To 11
            arrayEcart(i) = arrayTemp_Moyenne(i) - arrayTemp_Mini_Moyenne(i)
            If Amplitude < arrayEcart(i) Then Amplitude = arrayEcart(i)
        Next
        ' CInt rounds to the nearest integer, with halves going to the even neighbour: a
        ' difference of 10.5 shows as 10 and 11.5 as 12.
        txtAmplitude.Text = CInt(Amplitude)
    End Sub

    ''' <summary>
    ''' Writes the translated month names into column 0 of rows 0 to 11 and sets the column heading.
    ''' The first twelve rows must already exist, and the temperature columns are not touched.
    ''' </summary>
    Private Sub load_dgvTempSelectValue()
        Dim arrayTemp_High(11) As Double
        Dim arrayTemp_Low(11) As Double
        Dim arrayRecorded_High_Temp(11) As Double
        Dim arrayRecorded_Low_Temp(11) As Double

        For i = 0 To 11
            dgvTempSelectValue.Rows(i).Cells(0).Value = frmSelectvalue_ArrayMonth(i)
        Next
        dgvTempSelectValue.Columns(0).HeaderText = frmSelectvalue_Month
    End Sub

#End Region

    ''' <summary>
    ''' Re-enables the map picture box and closes without writing any file or changing the main
    ''' form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        frmMapWorld.crobPictureBox.Enabled = (True)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rechecks the edited grid and refreshes Tmax, Tmin and Amplitude. It writes nothing, so OK
    ''' still has to be pressed to run the calculation.
    ''' </summary>
    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        Calculation_Value_Tmax_Tmin()
    End Sub

    Public Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Climato.txt takes the altitude as a number: an empty or wrong box is refused as
        ' checkInputTextbox refuses a wrong value, before anything is changed or written.
        If Not IsNumeric(Replace(txtAltitude.Text, ".", ",")) Then
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            txtAltitude.Focus()
            Exit Sub
        End If
        ' The main form is updated before Climato.txt is written. A later failure while writing or
        ' running Climato.exe therefore leaves these labels and boxes already changed.
        FrmPrincipale.lblConditionCountry.Show()
        ' The label reads the title, a dash and countryCity, so an unset countryCity leaves only
        ' the title and the dash.
        FrmPrincipale.lblCityCountry.Text = lblNameTitre.Text & " - " & countryCity
        FrmPrincipale.lblCityCountry.Show()
        ' Altitude and height go back to the main form as typed, not as converted numbers.
        FrmPrincipale.txtLocalisation00.Text = txtAltitude.Text
        FrmPrincipale.txtLocalisation01.Text = txtHauteur.Text

        ' Any location other than France only checks chkLocalisation. For France,
        ' flagSelectMapworld is raised, the thermal option is chosen and cboLocalisation gets
        ' indexLocation minus one, so indexLocation must hold an integer within the range of that
        ' list.
        If countryCity <> "France" Then
            FrmPrincipale.chkLocalisation.CheckState = (CheckState.Checked)
        Else
            ConditionSpecifique.flagSelectMapworld = (True)
            FrmPrincipale.chkLocalisation.CheckState = (CheckState.Unchecked)
            FrmPrincipale.optThermique01.CheckState = (CheckState.Checked)
            FrmPrincipale.cboLocalisation.SelectedIndex = (Integer.Parse(indexLocation) - 1)
        End If

        'save Value in txt file
        Dim FichierNum As Short
        Dim path As String
        Dim fichierExe As String
        'close previous file
        FichierNum = FreeFile()   ' Numéro de fichier.
        FileClose(FichierNum)
        path = PATHTEMP & "\Temp\Climato.txt"
        'Open new file
        FileOpen(FichierNum, path, OpenMode.Output)
        WriteLine(FichierNum, "Titre", lblNameTitre.Text)
        ' The form never sets Latitude here from the Tag, so the opener must set it. A Nothing Tag
        ' writes 0, and text that is not numeric throws. Altitude is taken from the box, as at
        ' the second writer below.
        WriteLine(FichierNum, "Latitude", CDbl(txtLatitude.Tag))
        WriteLine(FichierNum, "Altitude", Val(Récup_Enregistrement_Params.getNum(txtAltitude.Text)))
        ' Combo positions are written 1-based. A list with no selection has SelectedIndex -1 and
        ' writes 0.
        WriteLine(FichierNum, "Climat", cboClimate.SelectedIndex + 1)
        WriteLine(FichierNum, "Zone urbane", cboZoneUrbaine.SelectedIndex + 1)
        ' Val reads the leading number of the box text and gives 0 for an empty box.
        WriteLine(FichierNum, "Tmax", Val(txtTmax.Text))
        WriteLine(FichierNum, "Tmin", Val(txtTmin.Text))
        WriteLine(FichierNum, "Inclin", Val(txtInclin.Text))
        WriteLine(FichierNum, "Albedo", Val(txtAlbedo.Text))
        WriteLine(FichierNum, "Amplitude", Val(txtAmplitude.Text))
        ' Closing here flushes the written data before Climato.exe runs.
        FileClose(FichierNum)


        'execute calculation with Climato.exe
        fichierExe = My.Application.Info.DirectoryPath + "\Climato.exe"
        ' With Wait set to True, this thread is blocked until Climato.exe exits, which is what
        ' lets readFileMateo read Meteo.txt right after. The executable is looked for in the
        ' application folder, and a missing one makes Shell throw.
        Shell(fichierExe, AppWinStyle.NormalFocus, True)
        readFileMateo()

        'save data 
        SaveMapWorldData(0) = 1
        SaveMapWorldData(1) = frmMapWorld.lstContinent.SelectedIndex
        SaveMapWorldData(2) = frmMapWorld.lstCountry.SelectedIndex
        SaveMapWorldData(3) = frmMapWorld.cboSearchState.SelectedIndex
        SaveMapWorldData(4) = frmMapWorld.cboSearchCity.SelectedIndex

        ' frmMapWorld closes first; closing this form then fires FormClosing, which sets
        ' crobPictureBox back to enabled.
        frmMapWorld.Close()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Resets column 3 of rows 0 to 4 to fixed values, then reads Meteo.txt line by line. A line
    ''' containing Flux_1, Flux_2 or Flux_3 sets the current section, which lasts until the next
    ''' marker, and lines seen before any marker are skipped. In any section, a line whose first
    ''' comma field is numeric is a data row: its fields 1, 2 and 4 go to columns 3, 6 and 8 of the
    ''' next grid row, starting at row 5. The three sections are handled the same way, so their rows
    ''' follow one another with no gap.
    ''' </summary>
    Private Sub readFileMateo()
        Dim meteoTxtToopen As String
        Dim Line As String
        Dim NewLine, Line01 As Object
        Dim flux As Short
        'Initialize Line
        Dim ligne As Short = 5

        ' Rows 0 to 4 are never written from the file, since ligne starts at 5, so column 3 of
        ' these rows keeps these fixed values.
        FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(3).Value = "750"
        FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(3).Value = "0"
        FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(3).Value = "792"
        FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(3).Value = "500"
        FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(3).Value = "300"

        meteoTxtToopen = PATHTEMP & "\Temp\Meteo.txt"
        Dim Fichier01 As Short
        Fichier01 = FreeFile()   ' Numéro de fichier.

        ' Opened shared for reading. The file was made to exist on load, and an empty file ends
        ' the loop at once, leaving only the fixed rows.
        FileOpen(Fichier01, meteoTxtToopen, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)   ' ouvrir le fichier en lecture.

        Do While Not EOF(Fichier01)
            Line = LineInput(Fichier01)
            ' Split keeps empty fields, so a line such as 2,,5,,7 still has five fields and writes
            ' empty text into column 6.
            NewLine = Split(Line, ",")
            If Line.Contains("Flux_1") Then
                flux = 1
            ElseIf Line.Contains("Flux_2") Then
                flux = 2
            ElseIf Line.Contains("Flux_3") Then
                flux = 3
            End If

            If flux = 1 And IsNumeric(NewLine(0)) Then
                FrmPrincipale.T_MSFlexGridCondition.Rows(ligne).Cells(3).Value = NewLine(1)
                FrmPrincipale.T_MSFlexGridCondition.Rows(ligne).Cells(6).Value = NewLine(2)
                FrmPrincipale.T_MSFlexGridCondition.Rows(ligne).Cells(8).Value = NewLine(4)
                ligne += 1
            ElseIf flux = 2 And IsNumeric(NewLine(0)) Then
                FrmPrincipale.T_MSFlexGridCondition.Rows(ligne).Cells(3).Value = NewLine(1)
                FrmPrincipale.T_MSFlexGridCondition.Rows(ligne).Cells(6).Value = NewLine(2)
                FrmPrincipale.T_MSFlexGridCondition.Rows(ligne).Cells(8).Value = NewLine(4)
                ligne += 1
            ElseIf flux = 3 And IsNumeric(NewLine(0)) Then
                FrmPrincipale.T_MSFlexGridCondition.Rows(ligne).Cells(3).Value = NewLine(1)
                FrmPrincipale.T_MSFlexGridCondition.Rows(ligne).Cells(6).Value = NewLine(2)
                FrmPrincipale.T_MSFlexGridCondition.Rows(ligne).Cells(8).Value = NewLine(4)
                ligne += 1
            End If
        Loop
        ' Must follow the loop, because SetCondSpecTi reads the column 6 values just loaded from
        ' the file.
        SetCondSpecTi()
        'fermer le fichier Meteo.
        FileClose(Fichier01)
    End Sub

    ''' <summary>
    ''' Runs for each close of the form, including after OK and Cancel, so the map picture box is
    ''' enabled again.
    ''' </summary>
    Private Sub frmSelectValue_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        frmMapWorld.crobPictureBox.Enabled = (True)
    End Sub


    '============== Show data view==============================
    Dim boolShowDataView As Boolean
    ''' <summary>
    ''' Toggles between a collapsed and an expanded layout. Expanding shows the grid at y 240, moves
    ''' OK and Cancel below it to y 388, grows the form to 450 pixels high and enables Validate.
    ''' Collapsing hides the grid, moves the buttons up to 240 and shrinks the form to 300, so
    ''' Validate can be pressed only while the grid is visible. The field starts False, so the first
    ''' click expands. The button image is flipped by 180 degrees on each click, and two clicks
    ''' bring it back to its first orientation.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        If boolShowDataView = (False) Then
            btnValidate.Enabled = (True)
            btnOk.Location = New System.Drawing.Point(btnOk.Location.X, 388)
            btnCancel.Location = New System.Drawing.Point(btnCancel.Location.X, 388)
            dgvTempSelectValue.Location = New System.Drawing.Point(dgvTempSelectValue.Location.X, 240)
            dgvTempSelectValue.Visible = (True)
            Me.Size = (New System.Drawing.Size(Me.Width, 450))
            boolShowDataView = (True)
            btnShow.BackgroundImage.RotateFlip(RotateFlipType.Rotate180FlipNone)
            btnShow.Refresh()
        Else
            btnValidate.Enabled = (False)
            btnOk.Location = New System.Drawing.Point(btnOk.Location.X, 240)
            btnCancel.Location = New System.Drawing.Point(btnCancel.Location.X, 240)
            dgvTempSelectValue.Location = New System.Drawing.Point(dgvTempSelectValue.Location.X, 275)
            dgvTempSelectValue.Visible = (False)
            Me.Size = (New System.Drawing.Size(Me.Width, 300))
            boolShowDataView = (False)
            btnShow.BackgroundImage.RotateFlip(RotateFlipType.Rotate180FlipNone)
            btnShow.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Rewrites column 7 of T_MSFlexGridCondition for rows 0 to 76 from the orientation of the wall
    ''' or roof and from flagLocauxClimatises. Rows from 5 on form groups of four (5 to 8, 9 to 12,
    ''' up to 73 to 76). The second row of each group gets the special value, while the other three
    ''' get 20. Rows 5 to 40 and rows 41 to 76 follow slightly different rules, described below.
    ''' </summary>
    Private Sub SetCondSpecTi()
        Dim OrientSudi As Double, i As Short
        Dim IndexCombo As Short

        ' For the first disposition, the box holds an angle in degrees. For the second, it holds a
        ' slope in percent, turned into degrees with atan(p/100) and rounded to one decimal: 100
        ' gives 45 and 50 gives 26.6. Any other selection leaves OrientSudi at 0.
        If FrmPrincipale.cboDisposition00.SelectedIndex = 0 Then             '"Façades"
            OrientSudi = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition11.Text))
        ElseIf FrmPrincipale.cboDisposition00.SelectedIndex = 1 Then         '"Toitures"
            OrientSudi = System.Math.Round(System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition11.Text)) / 100) * 180 / Math.PI, 1)
        End If

        ' Folds the angle into the range from 0 to below 180, so -150 becomes 150 and 270 becomes
        ' 90. The 60 to 120 tests below then pick the band around 90 degrees.
        OrientSudi = Math.Abs(OrientSudi) Mod 180
        '----------Réécriture des mêmes conditions (dpenent de l'orientation Sud et lieu climatisé oui/non)------
        FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(7).Value = "25"
        FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(7).Value = "20"
        FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(7).Value = "20"
        FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(7).Value = "25"
        FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(7).Value = "20"
        ' With flagLocauxClimatises set, the second row of each group in rows 5 to 40 gets 25 when
        ' OrientSudi lies from 60 to 120 inclusive, and 30 otherwise.
        If flagLocauxClimatises = True Then
            If OrientSudi >= 60 And OrientSudi <= 120 Then
                FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(7).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(7).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(7).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(7).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(7).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(7).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(7).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(7).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(7).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(7).Value = "20"
            Else
                FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(7).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(7).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(7).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(7).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(7).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(7).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(7).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(7).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(7).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(7).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(7).Value = "20"
            End If
        Else
            ' Without the flag, the second row of each group copies its own column 6 value when
            ' that reads 35 or less, keeping the text as written, and otherwise gets 35. Example:
            ' 28.4 stays 28.4, and 38 becomes 35.
            FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(7).Value = "20"
        End If

        ' Outside the 60 to 120 band, each group in rows 5 to 40 is tied to its second row. That
        ' row is raised to at least 5, and the first, third and fourth rows are lowered to it when
        ' higher. Example: a group holding 20, 3, 20, 20 becomes 5, 5, 5, 5, while with the
        ' climatised value 30 the 20s stay. Inside the band, rows 5 to 40 keep what was set above.
        If OrientSudi < 60 Or OrientSudi > 120 Then
            ' i takes 5, 9, up to 37, so i + 3 reaches row 40 at most and each of the nine groups
            ' of rows 5 to 40 is visited once.
            For i = 5 To 40 Step 4
                If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(i + 1).Cells(7).Value)) < 5 Then FrmPrincipale.T_MSFlexGridCondition.Rows(i + 1).Cells(7).Value = "5"

                If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(7).Value)) > Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(i + 1).Cells(7).Value)) Then
                    FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(7).Value = FrmPrincipale.T_MSFlexGridCondition.Rows(i + 1).Cells(7).Value
                End If
                If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(i + 2).Cells(7).Value)) > Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(i + 1).Cells(7).Value)) Then
                    FrmPrincipale.T_MSFlexGridCondition.Rows(i + 2).Cells(7).Value = FrmPrincipale.T_MSFlexGridCondition.Rows(i + 1).Cells(7).Value
                End If
                If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(i + 3).Cells(7).Value)) > Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(i + 1).Cells(7).Value)) Then
                    FrmPrincipale.T_MSFlexGridCondition.Rows(i + 3).Cells(7).Value = FrmPrincipale.T_MSFlexGridCondition.Rows(i + 1).Cells(7).Value
                End If
            Next
        End If

        ''--------equateur---------
        If OrientSudi >= 60 And OrientSudi <= 120 Then
            ' For rows 41 to 76 the band test comes first. Inside 60 to 120, the second rows get
            ' 25 whatever flagLocauxClimatises is; outside it they get 30 when the flag is set,
            ' and otherwise the column 6 value capped at 35. So with the flag cleared and
            ' OrientSudi at 90, rows 6 to 38 carry capped column 6 values while rows 42 to 74
            ' carry 25.
            FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(7).Value = "25"
            FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(7).Value = "25"
            FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(7).Value = "25"
            FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(7).Value = "25"
            FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(7).Value = "25"
            FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(7).Value = "25"
            FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(7).Value = "25"
            FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(7).Value = "25"
            FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(7).Value = "25"
            FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(7).Value = "20"
        ElseIf flagLocauxClimatises Then
            FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(7).Value = "30"
            FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(7).Value = "30"
            FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(7).Value = "30"
            FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(7).Value = "30"
            FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(7).Value = "30"
            FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(7).Value = "30"
            FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(7).Value = "30"
            FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(7).Value = "30"
            FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(7).Value = "30"
            FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(7).Value = "20"
        Else
            FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(6).Value, "35")
            FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(7).Value = "20"
            FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(7).Value = "20"
        End If

        '-----------------Test de validité des données-------------------------------
        For i = 42 To 74 Step 4  '42, 46, ..74
            ' Rows 42, 46 and so on up to 74 are raised to at least 5, whichever branch set them.
            ' Unlike rows 5 to 40, the other rows of these groups are not lowered to match.
            If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(7).Value)) < 5 Then FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(7).Value = "5"
        Next
    End Sub

    Private Sub txtAltitude_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAltitude.Leave
        ' Checks the box each time focus leaves it. btnOk_Click still runs its own numeric test on
        ' the altitude before writing.
        Récup_Enregistrement_Params.checkInputTextbox(txtAltitude)
    End Sub

    Private Sub txtHauteur_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHauteur.Leave
        ' The height value is not written to Climato.txt; it is only copied back to
        ' FrmPrincipale.txtLocalisation01 on OK.
        Récup_Enregistrement_Params.checkInputTextbox(txtHauteur)
    End Sub

    ''' <summary>
    ''' Repeats the load steps of frmSelectValue_Load, without the translation and without disabling
    ''' the map picture box, and is public so code outside the form can run them. The grid must
    ''' already hold twelve rows, as the amplitude and month steps index rows 0 to 11.
    ''' </summary>
    Public Sub LoadFromDatabase()
        load_Value_Tmax_Tmin()
        load_Value_Amplitude()
        load_dgvTempSelectValue()
        cboClimate.SelectedIndex = 1
        cboZoneUrbaine.SelectedIndex = 1
        txtAltitude.Text = FrmPrincipale.txtLocalisation00.Text
        txtHauteur.Text = FrmPrincipale.txtLocalisation01.Text
        '================================================
        Dim path1 As String = PATHTEMP & "\Temp\Climato.txt"
        Dim path2 As String = PATHTEMP & "\Temp\Meteo.txt"
        Dim b01 As System.IO.FileInfo
        b01 = New System.IO.FileInfo(path1)
        Dim b02 As System.IO.FileInfo
        b02 = New System.IO.FileInfo(path2)
        Dim Fichier As Short
        Fichier = FreeFile()   ' Numéro de fichier.

        ' As on load, an existing file is left as it is, and only a missing one is created empty.
        If b01.Exists = False Then
            System.IO.File.Create(path1).Close()
            FileClose(Fichier)
        End If

        Fichier = FreeFile()
        If b02.Exists = False Then
            System.IO.File.Create(path2).Close()
            FileClose(Fichier)
        End If
    End Sub

    ''' <summary>
    ''' Runs the same write, Climato.exe and readFileMateo sequence as btnOk_Click. It does so
    ''' without the altitude test, without the France handling of chkLocalisation and
    ''' cboLocalisation, without storing SaveMapWorldData and without closing any form. An altitude
    ''' box that is not numeric is not refused here; its text goes straight through getNum and Val.
    ''' </summary>
    Public Sub LoadThermal()
        FrmPrincipale.lblConditionCountry.Show()
        FrmPrincipale.lblCityCountry.Text = lblNameTitre.Text & " - " & countryCity
        FrmPrincipale.lblCityCountry.Show()
        FrmPrincipale.txtLocalisation00.Text = txtAltitude.Text
        FrmPrincipale.txtLocalisation01.Text = txtHauteur.Text
        'save Value in txt file
        Dim FichierNum As Short
        Dim path As String
        Dim fichierExe As String
        'close previous file
        FichierNum = FreeFile()   ' Numéro de fichier.
        FileClose(FichierNum)
        path = PATHTEMP & "\Temp\Climato.txt"
        'Open new file
        FileOpen(FichierNum, path, OpenMode.Output)
        WriteLine(FichierNum, "Titre", lblNameTitre.Text)
        WriteLine(FichierNum, "Latitude", CDbl(txtLatitude.Tag))
        ' As in btnOk_Click, Altitude comes from the box text, with a dot or a comma whatever the
        ' culture. An empty text is written as 0.
        WriteLine(FichierNum, "Altitude", Val(Récup_Enregistrement_Params.getNum(txtAltitude.Text)))
        WriteLine(FichierNum, "Climat", cboClimate.SelectedIndex + 1)
        WriteLine(FichierNum, "Zone urbane", cboZoneUrbaine.SelectedIndex + 1)
        WriteLine(FichierNum, "Tmax", Val(txtTmax.Text))
        WriteLine(FichierNum, "Tmin", Val(txtTmin.Text))
        WriteLine(FichierNum, "Inclin", Val(txtInclin.Text))
        WriteLine(FichierNum, "Albedo", Val(txtAlbedo.Text))
        WriteLine(FichierNum, "Amplitude", Val(txtAmplitude.Text))
        FileClose(FichierNum)
        'execute calculation with Climato.exe
        fichierExe = My.Application.Info.DirectoryPath + "\Climato.exe"
        ' As with OK, this waits for Climato.exe to exit before readFileMateo opens Meteo.txt.
        Shell(fichierExe, AppWinStyle.NormalFocus, True)
        readFileMateo()
    End Sub
End Class
