Imports System.Data.SQLite
Imports System.IO
Imports System.Text
Imports SyneFen.Récup_Enregistrement_Params

Module DrawSpectral
    ''' <summary>
    ''' Design width of the plot in pixels. Curve x values are spread from LastX_Spectra up to this
    ''' value, and the grid's horizontal lines stop 17 pixels short of it.
    ''' </summary>
    Public Pict_Spectra_Width As Integer = 500
    ''' <summary>
    ''' Draw_Trains overwrites this with 360 on every paint before HSpace compares the panel height
    ''' with it.
    ''' </summary>
    Public Pict_Spectra_Height As Integer = 389
    ''' <summary>
    ''' Pen for the iPointTrans curve and its legend swatch. The next two pens play the same role
    ''' for iPointAbs and iPointRef, and all three are 2 pixels wide.
    ''' </summary>
    Dim the_pen_Trans As New System.Drawing.Pen(Color.Blue, 2)
    Dim the_pen_Abs As New System.Drawing.Pen(Color.Red, 2)
    Dim the_pen_Ref As New System.Drawing.Pen(Color.Orange, 2)

    ''' <summary>
    ''' Added to the panel height before DrawGrid_Trains divides the plot into ten bands, so raising
    ''' it spreads the horizontal grid lines further apart.
    ''' </summary>
    Public heso As Short = 0

    ''' <summary>
    ''' Left margin in pixels. The first spectral point, the vertical axis and the legend swatches
    ''' all start at this x.
    ''' </summary>
    Dim LastX_Spectra As Integer = 45
    Dim Fac_Spectra As Double
    ''' <summary>
    ''' Stretch factors that Draw_Trains sets from the panel size and DrawGrid_Trains reuses, so the
    ''' grid must be drawn after them within the same paint.
    ''' </summary>
    Dim WSpace As Double
    Dim HSpace As Double
    ''' <summary>
    ''' Legend captions use this 8-point font; the axis labels use Glazing_font.
    ''' </summary>
    Dim fontNotice As New Font("Arial", 8, FontStyle.Regular)
    '----------------------------------------------------------------------
    'Declare variables for spectral
    '----------------------------------------------------------------------
    Public numRow As Integer
    ''' <summary>
    ''' Object arrays sized 0..numRow by the readers. Slot 0 is never filled, so it stays Nothing
    ''' and plotting starts at index 1. iPoint holds x values (first column divided by 5.5); the
    ''' other three hold screen y values, where a larger data value gives a smaller y.
    ''' </summary>
    Public iPoint As Object
    Public iPointTrans As Object
    Public iPointAbs As Object
    Public iPointRef As Object
    ''' <summary>
    ''' Unscaled values read alongside the plotted ones, indexed like iPoint.
    ''' </summary>
    Public ArrayTemp_Trans As Object
    Public ArrayTemp_Abs As Object
    Public ArrayTemp_Ref As Object
    '------------------------------------
    Public flagInverse_Module As Byte
    ''' <summary>
    ''' Loads every row of strNameTable for glassID into the shared point arrays. It first sizes
    ''' them from Count_Spectral_Energy_With_ID, so numRow matches the row count that Draw_Trains
    ''' later walks.
    ''' </summary>
    Public Sub ReadFile_Sql(ByVal strNameTable As String, ByVal glassID As Integer)
        Dim temp(4) As Object
        ' i starts at 1, so the nth row read fills index n and index 0 stays Nothing.
        Dim i As Short = 1
        Dim Geo, Trans, Abs, Ref As Double
        Dim str_FileContent As String = ""
        Dim path As String
        ' A failed count returns 0. That sizes every array to a single Nothing slot, and
        ' Draw_Trains then skips drawing because numRow is below 10.
        numRow = Count_Spectral_Energy_With_ID(strNameTable, glassID)

        ReDim iPoint(numRow)
        ReDim iPointTrans(numRow)
        ReDim iPointAbs(numRow)
        ReDim iPointRef(numRow)
        ReDim ArrayTemp_Trans(numRow)
        ReDim ArrayTemp_Abs(numRow)
        ReDim ArrayTemp_Ref(numRow)
        Dim mySQLiteCommand As SQLiteCommand
        Dim myConnection As New SQLiteConnection

        'Open the db
        If (glassID < 1000000) Then

            ' Ids below 1000000 read the database in the application folder and all others read
            ' the user database under PATHTEMP. The same split is repeated by the other readers in
            ' this module.
            path = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\SpectralDB\VD_Spectral.db"

        Else
            path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"

        End If

        myConnection.ConnectionString = "Data Source=" & path & ";"
        ' Opened outside the Try, so a failure to open propagates without reaching the Finally.
        ' Once the connection is open, the Finally closes it even when the query or a conversion
        ' throws. No exception is caught here, and the command's Dispose is skipped when one is
        ' thrown.
        myConnection.Open()
        Try
        ' DEBUT LECTURE ENREGISTREMENT
        mySQLiteCommand = myConnection.CreateCommand()
        ' Columns are read by position. Column 2 is the x value, column 3 feeds iPointTrans, and
        ' columns 4 and 5 feed iPointAbs and iPointRef in the order set by flagInverse_Module.
        mySQLiteCommand.CommandText = "SELECT * FROM " & strNameTable & " where glass_id=" & glassID
        Using mySQLiteDataReader As SQLiteDataReader = mySQLiteCommand.ExecuteReader()
        If flagInverse_Module = 0 Then
            While mySQLiteDataReader.Read()
                ' Guards against more rows arriving than were counted, which would index past the
                ' arrays. Any extra rows are read and ignored.
                If (i < numRow + 1) Then
                    ' Worked example: column 2 = 550 gives Geo 100. Column 3 = 50 gives Trans 150
                    ' and iPointTrans = 301 - 150 = 151. Columns 4 and 5 = 50 give iPointAbs 150
                    ' and iPointRef 151. A value of 0 lands at y 300 or 301 and a value of 100
                    ' near y 0, so the curve rises with the value.
                    Geo = mySQLiteDataReader(2) / 5.5   ' geo
                    Trans = mySQLiteDataReader(3) * 3
                    Abs = mySQLiteDataReader(4) * 3
                    Ref = mySQLiteDataReader(5) * 3

                    ArrayTemp_Trans(i) = mySQLiteDataReader(3) ' Trans
                    ArrayTemp_Abs(i) = mySQLiteDataReader(4)
                    ArrayTemp_Ref(i) = mySQLiteDataReader(5)

                    iPoint(i) = Geo
                    iPointTrans(i) = (Trans - 301) * (-1)
                    iPointAbs(i) = 300 - Abs
                    iPointRef(i) = 300 - Ref + 1

                End If
                i = i + 1

            End While

        Else
            ' Same as the branch above, except that columns 4 and 5 trade places in both the
            ' scaled points and ArrayTemp_Abs/ArrayTemp_Ref.
            While mySQLiteDataReader.Read()
                If (i < numRow + 1) Then
                    Geo = mySQLiteDataReader(2) / 5.5   ' geo
                    Trans = mySQLiteDataReader(3) * 3
                    Abs = mySQLiteDataReader(5) * 3
                    Ref = mySQLiteDataReader(4) * 3

                    ArrayTemp_Trans(i) = mySQLiteDataReader(3) ' Trans
                    ArrayTemp_Abs(i) = mySQLiteDataReader(5)
                    ArrayTemp_Ref(i) = mySQLiteDataReader(4)


                    iPoint(i) = Geo
                    iPointTrans(i) = (Trans - 301) * (-1)
                    iPointAbs(i) = 300 - Abs
                    iPointRef(i) = 300 - Ref + 1

                End If
                i = i + 1

            End While
        End If

        End Using
        ' FIN LECTURE ENREGISTREMENT
        ' Dispose of the command and connection.
        mySQLiteCommand.Dispose()
        Finally
            myConnection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Fills the same shared arrays as ReadFile_Sql, but from a space-separated text file whose
    ''' first line is a header. This gives Draw_Trains a second source.
    ''' </summary>
    Public Sub ReadFile_Text(ByVal FileName As String)
        Dim Temp As Object
        Dim TempValue(4) As Object
        Dim i As Short
        Dim k As Integer
        Dim Num As Integer
        Dim Geo, Trans, Abs, Ref As Integer
        Dim j As Short
        Dim str_FileContent As String = ""
        ' NumberRow counts every line including the header and also writes numRow itself. The
        ' value is assigned again here and trimmed by the cleanup loop below.
        numRow = NumberRow(FileName)
        Using inFile As StreamReader = New StreamReader(FileName)
            ' Discards the header line.
            str_FileContent = inFile.ReadLine()


            ReDim iPoint(numRow)
            ReDim iPointTrans(numRow)
            ReDim iPointAbs(numRow)
            ReDim iPointRef(numRow)
            ReDim ArrayTemp_Trans(numRow)
            ReDim ArrayTemp_Abs(numRow)
            ReDim ArrayTemp_Ref(numRow)

            For i = 1 To numRow - 2
                str_FileContent = inFile.ReadLine()
                ' Splitting on a single space produces empty tokens for runs of spaces. Those are
                ' skipped below, and only the first five non-empty tokens are kept, in order.
                Temp = str_FileContent.Split(" ")

                k = 0
                For j = 0 To UBound(Temp)
                    If (Temp(j) <> "" And k < 5) Then
                        ' Tokens that IsNumeric rejects have their dots turned into commas before
                        ' conversion.
                        If Not IsNumeric(Temp(j)) Then
                            Temp(j) = Replace(Temp(j), ".", ",")
                        End If
                        ' TempValue is declared outside the row loop. A line with fewer than five
                        ' tokens therefore keeps the previous line's values in the slots it does
                        ' not fill.
                        TempValue(k) = Val(Récup_Enregistrement_Params.getNum(Temp(j)))

                        k = k + 1
                    End If
                Next j

                If Not IsNumeric(TempValue(1)) Then
                    If (TempValue(1) * 10 > 1) Then
                        TempValue(1) = Replace(TempValue(1), ".", ",")
                        TempValue(2) = Replace(TempValue(2), ".", ",")
                        TempValue(3) = Replace(TempValue(3), ".", ",")
                        TempValue(4) = Replace(TempValue(4), ".", ",")

                    End If
                End If

                ' Geo and the scaled values are Integers, so results are rounded. A first token of
                ' 553 gives 553 / 5.5 = 100.54..., stored as 101.
                Geo = TempValue(0) / 5.5   ' geo
                Trans = TempValue(1) * 100
                Abs = TempValue(2) * 3
                Ref = TempValue(3) * 3
                Num = TempValue(4) * 3

                ArrayTemp_Trans(i) = TempValue(2) ' Trans
                ArrayTemp_Abs(i) = TempValue(3)
                ArrayTemp_Ref(i) = TempValue(4)


                iPoint(i) = Geo
                ' The third token feeds iPointTrans: 33.4 becomes Abs = 100 after rounding and a y
                ' of 201. The fourth and fifth tokens feed the other two curves the same way, with
                ' 300 and 301 as bases.
                iPointTrans(i) = (Abs - 301) * (-1)
                iPointAbs(i) = 300 - Ref
                iPointRef(i) = 300 - Num + 1

            Next i
            'nettoie tableau
            For i = 0 To numRow
                ' Counts the slots left Nothing and shrinks numRow by that many. The For bound is
                ' fixed when the loop starts, so the shrinking does not shorten the loop. Index 0
                ' and the last two indices are never filled above, so a 100-line file ends with
                ' numRow 97.
                If iPoint(i) Is Nothing Then
                    numRow = numRow - 1
                End If
            Next i
        End Using
    End Sub
    'count line in a file
    Public Function NumberRow(ByVal sFileName As String) As Integer
        ' Starts as an empty string rather than Nothing, so the loop body runs at least once.
        Dim str_FileLine As String = ""
        Using inFile As StreamReader = New StreamReader(sFileName)

            ' Writes the shared numRow as a side effect, so any code reading numRow afterwards
            ' sees the raw line count.
            numRow = 0

            While str_FileLine IsNot Nothing
                str_FileLine = inFile.ReadLine()
                ' The counter also advances for the final ReadLine that returns Nothing, and the
                ' subtraction below undoes that. A three-line file counts 4 and returns 3; an
                ' empty file returns 0.
                numRow = numRow + 1
            End While
            numRow = numRow - 1
        End Using
        Return numRow
    End Function
    ''' <summary>
    ''' Returns how many rows of strNameTable carry the given id, picking the database with the same
    ''' id threshold as ReadFile_Sql.
    ''' </summary>
    Public Function Count_Spectral_Energy_With_ID(ByVal strNameTable As String, ByVal glassSpectraID As Integer) As Integer
        Dim mySQLiteCommand As SQLiteCommand
        Dim myConnection As New SQLiteConnection
        Count_Spectral_Energy_With_ID = 0
        Dim path As String
        Try
            'Open the db
            If (glassSpectraID < 1000000) Then
                path = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\SpectralDB\VD_Spectral.db"

            Else

                path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"

            End If
            myConnection.ConnectionString = "Data Source=" & path & ";"
            myConnection.Open()

            mySQLiteCommand = myConnection.CreateCommand()
            mySQLiteCommand.CommandText = "SELECT Count(glass_id) FROM " & strNameTable & " where glass_id=" & glassSpectraID
            ' ExecuteScalar returns the count as an Object, which is converted to Integer on
            ' assignment.
            Count_Spectral_Energy_With_ID = mySQLiteCommand.ExecuteScalar

            ' Dispose of the command and connection.
            mySQLiteCommand.Dispose()
            myConnection.Close()

        Catch ex As Exception
        End Try
        ' Any failure, such as a missing database file or table, is swallowed and leaves the
        ' result at 0.
        Return Count_Spectral_Energy_With_ID

    End Function
    ''' <summary>
    ''' Returns the highest glass_id in the given table of the user database only, so AddFile_Text
    ''' can take the next id.
    ''' </summary>
    Public Function getMaxID(ByVal tblTableGlass As String) As Integer
        Dim mySQLiteCommand As SQLiteCommand
        Dim path As String
        Dim myConnection As New SQLiteConnection
        getMaxID = 0
        Try
            'Open the db
            path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
            myConnection.ConnectionString = "Data Source=" & path & ";"
            myConnection.Open()

            mySQLiteCommand = myConnection.CreateCommand()
            mySQLiteCommand.CommandText = "SELECT max(glass_id) FROM " & tblTableGlass
            ' On an empty table max() yields a database null, which cannot convert to Integer. The
            ' exception is caught and 0 is returned, so AddFile_Text then uses id 1.
            getMaxID = mySQLiteCommand.ExecuteScalar

            ' Dispose of the command and connection.
            mySQLiteCommand.Dispose()
            myConnection.Close()

        Catch ex As Exception
        End Try
        Return getMaxID

    End Function
    ''' <summary>
    ''' Parses a header-plus-data text file the same way as ReadFile_Text. Each line is inserted
    ''' into spectral_energy of the user database under a new id one above the current maximum.
    ''' </summary>
    Public Sub AddFile_Text(ByVal FileName As String)
        Dim Lamda, Transmission, Abs1, Refl1 As Object
        Dim Temp As Object
        Dim TempValue(4) As Object
        Dim i As Short
        Dim j As Short
        Dim k As Integer
        Dim str_FileContent As String = ""
        Dim ID As Integer = 0
        numRow = NumberRow(FileName)
        Using inFile As StreamReader = New StreamReader(FileName)
            str_FileContent = inFile.ReadLine()

            ' Computed once, before any insert, so every line of this file shares the same id.
            ID = getMaxID("spectral_energy") + 1

            ReDim Lamda(numRow)
            ReDim Transmission(numRow)
            ReDim Abs1(numRow)
            ReDim Refl1(numRow)

            i = 0
            k = 0
            ' Unlike ReadFile_Text, this reads numRow - 1 lines, which is every line after the
            ' header.
            For i = 1 To numRow - 1
                str_FileContent = inFile.ReadLine()
                Temp = str_FileContent.Split(" ")

                k = 0
                For j = 0 To UBound(Temp)
                    If (Temp(j) <> "" And k < 5) Then
                        If Not IsNumeric(Temp(j)) Then
                            Temp(j) = Replace(Temp(j), ".", ",")
                        End If
                        TempValue(k) = Val(Récup_Enregistrement_Params.getNum(Temp(j)))

                        k = k + 1
                    End If
                Next j
                If Not IsNumeric(TempValue(1)) Then
                    If (TempValue(1) * 10 > 1) Then
                        TempValue(1) = Replace(TempValue(1), ".", ",")
                        TempValue(2) = Replace(TempValue(2), ".", ",")
                        TempValue(3) = Replace(TempValue(3), ".", ",")
                        TempValue(4) = Replace(TempValue(4), ".", ",")

                    End If
                End If

                ' The second token is skipped. Tokens 1, 3, 4 and 5 become lamda,
                ' transmission_energy, reflection_energy_face1 and reflection_energy_face2.
                Lamda(i) = TempValue(0)
                Transmission(i) = TempValue(2)
                Abs1(i) = TempValue(3)
                Refl1(i) = TempValue(4)

            Next i

            Dim myConnection As New SQLiteConnection

            Dim mySQLiteCommand As SQLiteCommand
            Dim path As String = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
            myConnection.ConnectionString = "Data Source=" & path & ";"
            myConnection.Open()
            ' DEBUT LECTURE ENREGISTREMENT
            mySQLiteCommand = myConnection.CreateCommand()

            ' Index 0 is never used, and index numRow is never filled by the loop above.
            For i = 1 To UBound(Lamda)
                ' Only entries whose first value exceeds 10 are written, so lines that parsed to 0
                ' are dropped here.
                If (Lamda(i) > 10) Then
                    ' Values are concatenated into the statement as quoted text, so their decimal
                    ' separator follows the current culture's Double-to-string conversion. No
                    ' transaction is opened, so each insert is committed on its own.
                    mySQLiteCommand.CommandText = "INSERT INTO spectral_energy(glass_id, lamda, transmission_energy,reflection_energy_face1,reflection_energy_face2) values(" & ID & ",'" & Lamda(i) & "','" & Transmission(i) & "','" & Abs1(i) & "','" & Refl1(i) & "')"
                    mySQLiteCommand.ExecuteNonQuery()
                End If
            Next

            ' Dispose of the command and connection.
            mySQLiteCommand.Dispose()
            myConnection.Close()

        End Using
    End Sub
    ''' <summary>
    ''' Plots the three curves from the shared point arrays into Pict_Spectra, then draws the grid
    ''' and legend. ReadFile_Sql or ReadFile_Text must have filled the arrays and numRow first.
    ''' </summary>
    Public Sub Draw_Trains(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal Pict_Spectra As Panel, ID As Integer)
        ' With fewer than 10 points nothing is drawn at all, not even the grid.
        If (numRow < 10) Then
            Return
        End If

        Pict_Spectra_Height = 360
        ' A panel 620 wide gives (600 - 500) / 600 + 1 ≈ 1.167, and a panel exactly 520 wide gives
        ' 1. HSpace for a 400-high panel is (400 - 360) / 400 + 1 = 1.1.
        WSpace = ((Pict_Spectra.Width - 20) - Pict_Spectra_Width) / (Pict_Spectra.Width - 20) + 1
        HSpace = (Pict_Spectra.Height - Pict_Spectra_Height) / (Pict_Spectra.Height) + 1
        Dim i As Short
        Dim x1 As Single
        Dim x2 As Single

        ' A negative ID skips the curves but still draws the grid. The grid still reads iPoint(1)
        ' and iPoint(numRow) for its labels.
        If ID > -1 Then
            For i = 0 To numRow - 1


                ' Index 0 is always Nothing, so the first segment drawn runs from point 1 to point
                ' 2, and the last one ends at index numRow.
                If iPoint(i) IsNot Nothing Then

                    ' Linear mapping that puts iPoint(1) at LastX_Spectra and iPoint(numRow) at
                    ' Pict_Spectra_Width. With iPoint(1) = 60 and iPoint(numRow) = 460, a point at
                    ' 260 gives 200 / (400 / 455) + 45 = 272.5 before scaling by WSpace.
                    x1 = ((iPoint(i) - iPoint(1)) / ((iPoint(numRow) - iPoint(1)) / (Pict_Spectra_Width - 45)) + LastX_Spectra) * WSpace

                    x2 = ((iPoint(i + 1) - iPoint(1)) / ((iPoint(numRow) - iPoint(1)) / (Pict_Spectra_Width - 45)) + LastX_Spectra) * WSpace


                    ' x is already scaled by WSpace and y is scaled by HSpace here. Each call
                    ' draws one segment of one curve.
                    e.Graphics.DrawLine(the_pen_Trans, CType(x1, Single), CType(iPointTrans(i) * HSpace, Single), CType(x2, Single), CType(iPointTrans(i + 1) * HSpace, Single))
                    e.Graphics.DrawLine(the_pen_Abs, CType(x1, Single), CType(iPointAbs(i) * HSpace, Single), CType(x2, Single), CType(iPointAbs(i + 1) * HSpace, Single))
                    e.Graphics.DrawLine(the_pen_Ref, CType(x1, Single), CType(iPointRef(i) * HSpace, Single), CType(x2, Single), CType(iPointRef(i + 1) * HSpace, Single))


                End If

            Next i
        End If
        ' Drawn after the curves, so grid lines and axes paint over them.
        DrawGrid_Trains(e, Pict_Spectra)

    End Sub
    ''' <summary>
    ''' Draws ten horizontal bands labelled 100 down to 10, six vertical lines labelled in
    ''' first-column units, then the legend and both axes. It depends on WSpace set by Draw_Trains
    ''' in the same paint.
    ''' </summary>
    Private Sub DrawGrid_Trains(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal Pict_Spectra As Panel)

        ' Changes the dash style of the shared axis pens, and the change persists for any other
        ' code drawing with them.
        thePen_AxisX.DashStyle = Drawing2D.DashStyle.Dot
        thePen_AxisY.DashStyle = Drawing2D.DashStyle.Dot
        Dim h As Integer
        ' A 400-high panel with heso 0 gives 330. Because h is an Integer, the division below
        ' rounds this to 33 pixels per band.
        h = Pict_Spectra.Height + heso - 70
        h = h / 10
        ' The top line sits at y 3 and carries the label 100. The horizontal lines run from
        ' LastX_Spectra to 483 and are not scaled by WSpace, while their labels are.
        e.Graphics.DrawLine(thePen_AxisX, CType(LastX_Spectra, Single), CType(3, Single), CType(Pict_Spectra_Width - 17, Single), CType(3, Single))
        e.Graphics.DrawString("100", Glazing_font, brushText, CType((LastX_Spectra - 28) * WSpace, Single), CType(0.5, Single))
        Dim k As Integer
        For k = 1 To 9
            e.Graphics.DrawLine(thePen_AxisX, CType(LastX_Spectra, Single), CType(k * h + 3, Single), CType(Pict_Spectra_Width - 17, Single), CType(k * h + 3, Single))
            ' Band k sits at k*h + 3 and is labelled 100 - 10k. The bottom edge at h*10 + 3 is the
            ' zero line drawn at the end by the coordinate pen.
            e.Graphics.DrawString((100 - k * 10), Glazing_font, brushText, CType((LastX_Spectra - 25) * WSpace, Single), CType(k * h - 5, Single))
        Next k
        'vertical 0-500
        Dim wpostion As Integer
        ' Spacing between vertical lines: (484 - 45) / 5 = 87.8, which CInt rounds to 88, plus 3
        ' gives 91 pixels.
        wpostion = CInt((484 - LastX_Spectra) / 5) + 3
        e.Graphics.DrawLine(thePen_AxisY, CType(LastX_Spectra * WSpace, Single), CType(h * 10 + 3, Single), CType(LastX_Spectra * WSpace, Single), CType(h * 0 + 3, Single))

        ' Multiplying by 5.5 undoes the division applied when reading, so the left label shows the
        ' original first-column value.
        e.Graphics.DrawString(iPoint(1) * 5.5, Glazing_font, brushText, CType((LastX_Spectra - 10) * WSpace, Single), CType(h * 10 + 5, Single))
        For k = 1 To 5
            e.Graphics.DrawLine(thePen_AxisY, CType((wpostion * k + LastX_Spectra) * WSpace, Single), CType(h * 10 + 3, Single), CType((wpostion * k + LastX_Spectra) * WSpace, Single), CType(h * 0 + 3, Single))
            ' Labels step by 1.1 times the iPoint span, and five steps make 5.5, so the fifth
            ' label equals iPoint(numRow) * 5.5. With iPoint(1) = 60 and iPoint(numRow) = 460 the
            ' labels read 330, 770, 1210, 1650, 2090 and 2530.
            e.Graphics.DrawString((k * (iPoint(numRow) - iPoint(1)) * 1.1) + (iPoint(1) * 5.5), Glazing_font, brushText, CType(wpostion * k * WSpace + 30, Single), CType(h * 10 + 5, Single))
        Next k
        ' Draws the fifth vertical line again, at the same place the loop's last pass drew it.
        e.Graphics.DrawLine(thePen_AxisY, CType((wpostion * 5 + LastX_Spectra) * WSpace, Single), CType(h * 10 + 3, Single), CType((wpostion * 5 + LastX_Spectra) * WSpace, Single), CType(h * 0 + 3, Single))

        'LEGEND: 
        e.Graphics.DrawLine(the_pen_Trans, CType(LastX_Spectra, Single), CType(h * 10.9, Single), CType(LastX_Spectra + 15, Single), CType(h * 10.9, Single))
        ' Legend rows sit below the plot at 10.9, 11.4 and 11.9 band heights. Each swatch uses its
        ' curve's pen, with its caption 0.3 band higher and 20 pixels to the right.
        e.Graphics.DrawString(TradText423, fontNotice, brushText, CType(LastX_Spectra + 20, Single), CType(h * 10.6, Single))

        e.Graphics.DrawLine(the_pen_Abs, CType(LastX_Spectra, Single), CType(h * 11.4, Single), CType(LastX_Spectra + 15, Single), CType(h * 11.4, Single))
        e.Graphics.DrawString(TradText424, fontNotice, brushText, CType(LastX_Spectra + 20, Single), CType(h * 11.1, Single))

        e.Graphics.DrawLine(the_pen_Ref, CType(LastX_Spectra, Single), CType(h * 11.9, Single), CType(LastX_Spectra + 15, Single), CType(h * 11.9, Single))
        e.Graphics.DrawString(TradText425, fontNotice, brushText, CType(LastX_Spectra + 20, Single), CType(h * 11.6, Single))

        'END LEGEND
        e.Graphics.DrawString("(%)", Glazing_font, brushText, CType(0, Single), CType(h * 4.3 + 4, Single))
        ' Placed on the first legend row, 200 pixels right of the left margin.
        e.Graphics.DrawString(TradText429, Glazing_font, brushText, CType(LastX_Spectra + 200, Single), CType(h * 10.6 + 4, Single))


        ' The coordinate pen draws the zero line and the left axis last, over the dotted grid.
        e.Graphics.DrawLine(thePen_Coordinate, CType(LastX_Spectra * WSpace, Single), CType(h * 10 + 3, Single), CType(Pict_Spectra_Width - 16.5, Single), CType(h * 10 + 3, Single))
        e.Graphics.DrawLine(thePen_Coordinate, CType(LastX_Spectra * WSpace, Single), CType(h * 10 + 3, Single), CType(LastX_Spectra * WSpace, Single), CType(h * 0 + 3, Single))
    End Sub
    ''' <summary>
    ''' Parses a header-plus-data text file the same way as AddFile_Text. The values, rounded to two
    ''' decimals, go into the grid of frmDataSpectral, and that form is then shown. Does nothing
    ''' when the file does not exist.
    ''' </summary>
    Public Sub LoadDataSpectral(ByVal fileName As String)
        Dim Lamda, Transmission, Abs1, Refl1 As Object
        Dim Temp As Object
        Dim TempValue(4) As Object
        Dim i As Short
        Dim j As Short
        Dim k As Integer
        Dim str_FileContent As String = ""

        If File.Exists(fileName) Then
            ' Also overwrites the shared numRow that Draw_Trains reads.
            numRow = NumberRow(fileName)
            Using inFile As StreamReader = New StreamReader(fileName)
                str_FileContent = inFile.ReadLine()

                ReDim Lamda(numRow)
                ReDim Transmission(numRow)
                ReDim Abs1(numRow)
                ReDim Refl1(numRow)

                i = 0
                k = 0
                For i = 1 To numRow - 1
                    str_FileContent = inFile.ReadLine()
                    Temp = str_FileContent.Split(" ")

                    k = 0
                    For j = 0 To UBound(Temp)
                        If (Temp(j) <> "" And k < 5) Then
                            If Not IsNumeric(Temp(j)) Then
                                Temp(j) = Replace(Temp(j), ".", ",")
                            End If
                            TempValue(k) = Val(Récup_Enregistrement_Params.getNum(Temp(j)))

                            k = k + 1
                        End If
                    Next j
                    If Not IsNumeric(TempValue(1)) Then
                        If (TempValue(1) * 10 > 1) Then
                            TempValue(1) = Replace(TempValue(1), ".", ",")
                            TempValue(2) = Replace(TempValue(2), ".", ",")
                            TempValue(3) = Replace(TempValue(3), ".", ",")
                            TempValue(4) = Replace(TempValue(4), ".", ",")

                        End If
                    End If

                    Lamda(i) = TempValue(0)
                    Transmission(i) = TempValue(2)
                    Abs1(i) = TempValue(3)
                    Refl1(i) = TempValue(4)

                Next i
                With frmDataSpectral
                    ' UBound(Lamda) is numRow, so the grid gets one row per line after the header.
                    ' Grid row i - 1 shows file line i + 1.
                    .dgvDataSpectral.RowCount = UBound(Lamda) - 1
                    For i = 1 To UBound(Lamda) - 1

                        ' Rows whose first value is 10 or less are left blank rather than removed.
                        If (Lamda(i) > 10) Then


                            .dgvDataSpectral.Rows(i - 1).Cells(0).Value = Math.Round(Lamda(i), 2)
                            .dgvDataSpectral.Rows(i - 1).Cells(1).Value = Math.Round(Transmission(i), 2)
                            .dgvDataSpectral.Rows(i - 1).Cells(2).Value = Math.Round(Abs1(i), 2)
                            .dgvDataSpectral.Rows(i - 1).Cells(3).Value = Math.Round(Refl1(i), 2)

                        End If
                    Next
                End With

            End Using
            frmDataSpectral.Show()
        End If

    End Sub
    ''' <summary>
    ''' Same parsing and grid filling as LoadDataSpectral, but into dgvDesDataSpectral on
    ''' frmSaisieDuVitrageSpectral, and no form is shown.
    ''' </summary>
    Public Sub LoadDataSpectral1(ByVal fileName As String)
        Dim Lamda, Transmission, Abs1, Refl1 As Object
        Dim Temp As Object
        Dim TempValue(4) As Object
        Dim i As Short
        Dim j As Short
        Dim k As Integer
        Dim str_FileContent As String = ""

        If File.Exists(fileName) Then
            numRow = NumberRow(fileName)
            Using inFile As StreamReader = New StreamReader(fileName)
                str_FileContent = inFile.ReadLine()

                ReDim Lamda(numRow)
                ReDim Transmission(numRow)
                ReDim Abs1(numRow)
                ReDim Refl1(numRow)

                i = 0
                k = 0
                For i = 1 To numRow - 1
                    str_FileContent = inFile.ReadLine()
                    Temp = str_FileContent.Split(" ")

                    k = 0
                    For j = 0 To UBound(Temp)
                        If (Temp(j) <> "" And k < 5) Then
                            If Not IsNumeric(Temp(j)) Then
                                Temp(j) = Replace(Temp(j), ".", ",")
                            End If
                            TempValue(k) = Val(Récup_Enregistrement_Params.getNum(Temp(j)))

                            k = k + 1
                        End If
                    Next j
                    If Not IsNumeric(TempValue(1)) Then
                        If (TempValue(1) * 10 > 1) Then
                            TempValue(1) = Replace(TempValue(1), ".", ",")
                            TempValue(2) = Replace(TempValue(2), ".", ",")
                            TempValue(3) = Replace(TempValue(3), ".", ",")
                            TempValue(4) = Replace(TempValue(4), ".", ",")

                        End If
                    End If

                    Lamda(i) = TempValue(0)
                    Transmission(i) = TempValue(2)
                    Abs1(i) = TempValue(3)
                    Refl1(i) = TempValue(4)

                Next i
                With frmSaisieDuVitrageSpectral
                    .dgvDesDataSpectral.RowCount = UBound(Lamda) - 1
                    For i = 1 To UBound(Lamda) - 1

                        If (Lamda(i) > 10) Then


                            .dgvDesDataSpectral.Rows(i - 1).Cells(0).Value = Math.Round(Lamda(i), 2)
                            .dgvDesDataSpectral.Rows(i - 1).Cells(1).Value = Math.Round(Transmission(i), 2)
                            .dgvDesDataSpectral.Rows(i - 1).Cells(2).Value = Math.Round(Abs1(i), 2)
                            .dgvDesDataSpectral.Rows(i - 1).Cells(3).Value = Math.Round(Refl1(i), 2)

                        End If
                    Next
                End With

            End Using
        End If

    End Sub
    ''' <summary>
    ''' Returns False as soon as any spectral_energy row for the id has columns 4 and 5 more than 1
    ''' apart, for example 12.5 and 14. Returns True when every row is within 1 or when the id has
    ''' no rows.
    ''' </summary>
    Public Function checkSpectralID(ByVal glass_id As Long) As Boolean
        Dim mySQLiteCommand As SQLiteCommand
        Dim myConnection As New SQLiteConnection
        Dim path As String

        If (glass_id < 1000000) Then
            path = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\SpectralDB\VD_Spectral.db"
        Else
            path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
        End If

        'Open the db

        myConnection.ConnectionString = "Data Source=" & path & ";"
        myConnection.Open()
        Try
        ' DEBUT LECTURE ENREGISTREMENT
        mySQLiteCommand = myConnection.CreateCommand()
        mySQLiteCommand.CommandText = "select * from spectral_energy where glass_id=" & glass_id

        Using mySQLiteDataReader As SQLiteDataReader = mySQLiteCommand.ExecuteReader()

        While mySQLiteDataReader.Read()
            If Math.Abs(mySQLiteDataReader(4) - mySQLiteDataReader(5)) > 1 Then
                ' Returning from inside the Using and Try still disposes the reader and runs the
                ' Finally that closes the connection.
                Return False
            End If
        End While
        End Using

        Return True
        Finally
            myConnection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Deletes every spectral_energy row for the id, always in the user database whatever the id's
    ''' value.
    ''' </summary>
    Public Sub Delete_Spectral_User_ID(ByVal ID As Integer)
        Dim mySQLiteCommand As SQLiteCommand
        Dim myConnection As New SQLiteConnection
        Dim path As String

        path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"

        'Open the db
        myConnection.ConnectionString = "Data Source=" & path & ";"
        myConnection.Open()
        mySQLiteCommand = myConnection.CreateCommand()

        mySQLiteCommand.CommandText = "DELETE FROM spectral_energy WHERE glass_id=" & ID
        mySQLiteCommand.ExecuteNonQuery()
        mySQLiteCommand.Dispose()
        myConnection.Close()
    End Sub

    ' <summary>
    ' Kiem tra du lieu nhap vao
    ' </summary>
    Public Function Check_dgvDesDataSpectral_InputData(ByRef arrRow As ArrayList, ByRef rbnMicromet As RadioButton) As Boolean
        ' Validates rows shaped like those from GetDataFromClipboard. Line feeds are stripped from
        ' the cells in place, so the caller's lists are changed even when False is returned.
        Dim byteArray() As Byte
        Dim unicode As New UnicodeEncoding
        Dim ascii As New ASCIIEncoding
        ' A clipboard without text reaches here as Nothing and fails validation.
        If arrRow Is Nothing Then
            Return False
        End If
        'Kiem tra tung dong
        For i As Integer = 0 To arrRow.Count - 1
            Dim item As List(Of String) = arrRow.Item(i)
            'Lay ma Ascii
            For j As Integer = 0 To item.Count - 1
                ' ASCII encoding gives one byte per character, so byteArray(x) lines up with
                ' str(x). Byte 10 is a line feed.
                byteArray = ascii.GetBytes(item.Item(j))
                Dim str As String = item.Item(j)
                For x As Integer = 0 To str.Length - 1
                    If byteArray(x) = 10 Then
                        str = str.Remove(x, 1)
                    End If
                Next
                item.Item(j) = str
            Next
            ' A data row needs exactly four cells, in the order lamda, T, R1, R2.
            If item.Count = 4 Then
                Dim lamda As Double
                Dim T As Double
                Dim R1 As Double
                Dim R2 As Double

                'Kiem tra tung o cell, han che tinh trong rong
                'Check dữ liệu đầu vào của spectral data nếu có ký tự phải trở về False để không lưu dữ liệu xuống sql
                For x As Integer = 0 To item.Count - 1
                    ' Any of the four cells being empty or non-numeric rejects the whole set of
                    ' rows.
                    If item.Item(x) = "" Or Not IsNumeric(item.Item(x)) Then
                        Return False
                    End If
                Next
                ' When rbnMicromet is checked the first cell is multiplied by 1000, so 0,5 becomes
                ' 500. Otherwise it is converted as is with the current culture.
                If rbnMicromet.Checked = True Then
                    lamda = Val(Récup_Enregistrement_Params.getNum(item.Item(0))) * 1000
                Else
                    lamda = Convert.ToDouble(item.Item(0))
                End If
                T = Val(Récup_Enregistrement_Params.getNum(item.Item(1)))

                R1 = Val(Récup_Enregistrement_Params.getNum(item.Item(2)))

                R2 = Val(Récup_Enregistrement_Params.getNum(item.Item(3)))

                Dim sumT_R1 As Double = T + R1
                Dim sumT_R2 As Double = T + R2

                ' Accepted rows have lamda from 300 to 2500, non-negative T, R1 and R2, and T + R1
                ' and T + R2 of at most 1. For example, T 0.6 with R1 0.5 sums to 1.1 and fails.
                ' T, R1 and R2 are not rescaled here in either mode.
                If lamda < 300 Or lamda > 2500 Or T < 0 Or R1 < 0 Or R2 < 0 Or sumT_R1 < 0 Or sumT_R1 > 1 Or sumT_R2 < 0 Or sumT_R2 > 1 Then
                    Return False
                End If
            ElseIf item.Count = 1 Then
                ' A single-cell row passes only when the cell is empty after line-feed stripping,
                ' which lets a trailing blank line through.
                If item.Item(0) <> "" Then
                    Return False
                End If
            Else
                ' Rows with two, three, five or more cells, or with none at all, fail.
                Return False
            End If
        Next

        Return True
    End Function
    ' <summary>
    ' Lấy dũ liệu từ clipboard
    ' </summary>
    Public Function GetDataFromClipboard() As ArrayList
        ' Returns Nothing when the clipboard holds no text.
        If Clipboard.ContainsText Then
            Dim strRows() As String
            Dim strText As String = String.Empty

            strText = Clipboard.GetText
            Dim arrRow As New ArrayList
            strRows = strText.Split(vbCrLf)
            For Each row As String In strRows
                ' Every dot becomes a comma before IsNumeric and getNum see the values.
                row = row.Replace(".", ",")
                Dim list As New List(Of String)
                ' A row containing any tab is split on tabs only; otherwise it is split on single
                ' spaces. Empty cells are dropped either way, so runs of separators collapse.
                If row.Contains(vbTab) Then
                    Dim cell() As String = row.Split(vbTab)
                    For col As Integer = 0 To cell.Length - 1
                        If cell(col) <> "" Then
                            list.Add(cell(col))

                        End If

                    Next
                    ' Each row is added even when its list ends up empty, and an empty list fails
                    ' validation.
                    arrRow.Add(list)

                Else
                    Dim cell() As String = row.Split(" ")
                    For col As Integer = 0 To cell.Length - 1
                        If cell(col) <> "" Then
                            list.Add(cell(col))
                        End If
                    Next
                    arrRow.Add(list)
                End If
            Next
            Return arrRow
        End If
        Return Nothing
    End Function
    ' <summary>
    ' Ghi tep temp Chua spectral - energy
    ' </summary>
    Public Sub writeFile_Spectral_Energy(ByRef dgvDesDataSpectral As DataGridView, ByRef rbnMicromet As RadioButton)
        ' Writes the grid's four columns to a tab-separated file under PATHTEMP\Temp. Opening for
        ' Output replaces any earlier content.
        Dim path As String = PATHTEMP & "\Temp\Spectral_Energy_User_Data_Input.in"
        Dim row As Integer

        'Store spectral datagridview to file
        Dim filenumber As Short = FreeFile()
        FileOpen(filenumber, path, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)

        For row = 0 To dgvDesDataSpectral.RowCount - 1

            Dim lamda As Double
            Dim R1 As Double
            Dim R2 As Double
            Dim T As Double


            ' The cell value goes through getNum and is assigned back to the cell unchanged; Val
            ' then converts the getNum result.
            Dim dataCellLamda As DataGridViewCell = dgvDesDataSpectral.Rows(row).Cells(0)
            Dim valueCellLamda As Object = dataCellLamda.Value
            Dim strLamda As Object = getNum(valueCellLamda)

            dataCellLamda.Value = valueCellLamda
            lamda = Val(strLamda)

            Dim dataCellT As DataGridViewCell = dgvDesDataSpectral.Rows(row).Cells(1)
            Dim valueCellT As Object = dataCellT.Value
            Dim strT As Object = getNum(valueCellT)
            dataCellT.Value = valueCellT
            T = Val(strT)

            Dim dataCellR1 As DataGridViewCell = dgvDesDataSpectral.Rows(row).Cells(2)
            Dim valueCellR1 As Object = dataCellR1.Value
            Dim strR1 As Object = getNum(valueCellR1)
            dataCellR1.Value = valueCellR1
            R1 = Val(strR1)

            Dim dataCellR2 As DataGridViewCell = dgvDesDataSpectral.Rows(row).Cells(3)
            Dim valueCellR2 As Object = dataCellR2.Value
            Dim strR2 As Object = getNum(valueCellR2)
            dataCellR2.Value = valueCellR2
            R2 = Val(strR2)

            ' When rbnMicromet is checked, lamda is multiplied by 1000 and T, R1 and R2 by 100, so
            ' 0,5 and 0,8 become 500 and 80. Otherwise all four values are written as entered.
            If rbnMicromet.Checked Then
                lamda = lamda * 1000
                T = T * 100
                R1 = R1 * 100
                R2 = R2 * 100

            End If

            ' Commas in T, R1 and R2 become dots, so those columns use a dot whatever the culture.
            ' Lamda is written with its default string conversion.
            PrintLine(filenumber, _
                lamda & vbTab & _
                Replace(T, ",", ".") & vbTab & _
                Replace(R1, ",", ".") & vbTab & _
                Replace(R2, ",", "."))

        Next
        FileClose(filenumber)
    End Sub
    ''' <summary>
    ''' Inserts one row per grid line into the given table of the user database, all under the
    ''' supplied ID. It uses the same cell conversions and rbnMicromet scaling as
    ''' writeFile_Spectral_Energy.
    ''' </summary>
    Public Sub Insert_Spectral_Glass_User_Sql(ByVal tblTableSpectral As String, ByVal ID As Integer, ByRef dgvDesDataSpectral As DataGridView, ByRef rbnMicromet As RadioButton)
        Dim path As String
        Dim row As Integer
        Dim mySQLiteCommand As SQLiteCommand
        Dim myConnection As New SQLiteConnection

        path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"

        myConnection.ConnectionString = "Data Source=" & path & ";"
        myConnection.Open()

        ' All inserts share one transaction that is committed after the loop. An exception midway
        ' therefore leaves nothing from this call committed.
        Dim mySQLiteTransaction As SQLiteTransaction = myConnection.BeginTransaction()

        mySQLiteCommand = myConnection.CreateCommand()

        ' No row is skipped here, unlike the lamda filter in AddFile_Text.
        For row = 0 To dgvDesDataSpectral.RowCount - 1


            Dim lamda As Double
            Dim R1 As Double
            Dim R2 As Double
            Dim T As Double


            Dim dataCellLamda As DataGridViewCell = dgvDesDataSpectral.Rows(row).Cells(0)
            Dim valueCellLamda As Object = dataCellLamda.Value
            Dim strLamda As Object = getNum(valueCellLamda)

            dataCellLamda.Value = valueCellLamda
            lamda = Val(strLamda)

            Dim dataCellT As DataGridViewCell = dgvDesDataSpectral.Rows(row).Cells(1)
            Dim valueCellT As Object = dataCellT.Value
            Dim strT As Object = getNum(valueCellT)
            dataCellT.Value = valueCellT
            T = Val(strT)

            Dim dataCellR1 As DataGridViewCell = dgvDesDataSpectral.Rows(row).Cells(2)
            Dim valueCellR1 As Object = dataCellR1.Value
            Dim strR1 As Object = getNum(valueCellR1)
            dataCellR1.Value = valueCellR1
            R1 = Val(strR1)

            Dim dataCellR2 As DataGridViewCell = dgvDesDataSpectral.Rows(row).Cells(3)
            Dim valueCellR2 As Object = dataCellR2.Value
            Dim strR2 As Object = getNum(valueCellR2)
            dataCellR2.Value = valueCellR2
            R2 = Val(strR2)

            If rbnMicromet.Checked Then
                lamda = lamda * 1000
                T = T * 100
                R1 = R1 * 100
                R2 = R2 * 100

            End If


            ' Values are embedded as quoted text. T, R1 and R2 use dots, while lamda keeps
            ' whatever separator its string conversion gives.
            mySQLiteCommand.CommandText = "INSERT INTO " & tblTableSpectral & "(glass_id, lamda, transmission_energy,reflection_energy_face1,reflection_energy_face2) values(" & _
            ID & ",'" & lamda & "','" & Replace(T, ",", ".") & "','" & _
            Replace(R1, ",", ".") & "','" & Replace(R2, ",", ".") & "')"

            mySQLiteCommand.ExecuteNonQuery()

        Next
        mySQLiteTransaction.Commit()
        mySQLiteCommand.Dispose()
        myConnection.Close()

    End Sub
    ''' <summary>
    ''' Deletes every spectral_store row for the id in the user database.
    ''' </summary>
    Public Sub Delete_Spectral_User_Store_ID(ByVal ID As Integer)
        Dim mySQLiteCommand As SQLiteCommand
        Dim myConnection As New SQLiteConnection
        Dim path As String

        path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"

        'Open the db
        myConnection.ConnectionString = "Data Source=" & path & ";"
        myConnection.Open()
        mySQLiteCommand = myConnection.CreateCommand()

        mySQLiteCommand.CommandText = "DELETE FROM spectral_store WHERE glass_id=" & ID
        mySQLiteCommand.ExecuteNonQuery()
        mySQLiteCommand.Dispose()
        myConnection.Close()
    End Sub

    '<Summary>
    ' Load du lieu spectral tu database
    '</Summary>
    ' idGlass: thí dụ copy từ idGlass này qua
    Public Sub LoadDataSpectralFromDatabase(ByVal idGlass As String, ByVal flagInverse As Boolean)
        ' Clears frmDataSpectral's grid and fills it with columns 2 to 5 of every row for idGlass
        ' from the table named by strNameTableSQL, then shows the form. Any failure, including a
        ' non-numeric idGlass in CInt, ends in a message box and the form is not shown.
        Try
            frmDataSpectral.dgvDataSpectral.Rows.Clear()

            Dim path As String

            'Open the db
            Dim myConnection As New SQLiteConnection
            If CInt(idGlass) < 1000000 Then
                path = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\SpectralDB\VD_Spectral.db"
            Else
                path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
            End If
            myConnection.ConnectionString = "Data Source=" & path & ";"
            myConnection.Open()
            ' The inner Try closes the connection whatever happens while reading, and the outer
            ' Catch reports the error.
            Try
            Dim mySQLiteCommand As SQLiteCommand = myConnection.CreateCommand()
            mySQLiteCommand.CommandText = "SELECT * FROM " & strNameTableSQL & " where glass_id=" & idGlass
            Using mySQLiteDataReader As SQLiteDataReader = mySQLiteCommand.ExecuteReader()
            Dim arr As String()
            While mySQLiteDataReader.Read
                ' flagInverse swaps the last two columns. Commas become dots in every cell.
                If flagInverse Then
                    arr = New String() {mySQLiteDataReader(2).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(3).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(5).ToString.Replace(",", "."), _
                                        mySQLiteDataReader(4).ToString.Replace(",", ".") _
                                    }

                Else
                    arr = New String() {mySQLiteDataReader(2).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(3).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(4).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(5).ToString.Replace(",", ".") _
                                    }

                End If
                frmDataSpectral.dgvDataSpectral.Rows.Add(arr)
            End While
            End Using


            'Dispose of the command and connection.
            mySQLiteCommand.Dispose()
            Finally
                myConnection.Close()
            End Try
            frmDataSpectral.Show()
        Catch ex As Exception
            MsgBox("An exception occurred:" & vbCrLf & ex.Message)
        End Try
    End Sub
    '<Summary>
    ' Load du lieu spectral tu database
    '</Summary>
    ' idStore: thí dụ copy từ idStore này qua
    Public Sub LoadDataSpectralStoreFromDatabase(ByVal idStore As String, ByVal flagInverse As Boolean)
        ' Same flow as LoadDataSpectralFromDatabase, but reads spectral_store by idStore.
        Try
            frmDataSpectral.dgvDataSpectral.Rows.Clear()

            Dim path As String

            'Open the db
            Dim myConnection As New SQLiteConnection
            If CInt(idStore) < 1000000 Then
                path = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\SpectralDB\VD_Spectral.db"
            Else
                path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
            End If
            myConnection.ConnectionString = "Data Source=" & path & ";"
            myConnection.Open()
            Try
            Dim mySQLiteCommand As SQLiteCommand = myConnection.CreateCommand()
            mySQLiteCommand.CommandText = "SELECT * FROM spectral_store where glass_id=" & idStore
            Using mySQLiteDataReader As SQLiteDataReader = mySQLiteCommand.ExecuteReader()
            Dim arr As String()
            While mySQLiteDataReader.Read
                If flagInverse Then
                    arr = New String() {mySQLiteDataReader(2).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(3).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(5).ToString.Replace(",", "."), _
                                        mySQLiteDataReader(4).ToString.Replace(",", ".") _
                                    }

                Else
                    arr = New String() {mySQLiteDataReader(2).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(3).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(4).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(5).ToString.Replace(",", ".") _
                                    }

                End If
                frmDataSpectral.dgvDataSpectral.Rows.Add(arr)
            End While
            End Using


            'Dispose of the command and connection.
            mySQLiteCommand.Dispose()
            Finally
                myConnection.Close()
            End Try
            frmDataSpectral.Show()
        Catch ex As Exception
            MsgBox("An exception occurred:" & vbCrLf & ex.Message)
        End Try
    End Sub
    '<Summary>
    ' Load du lieu spectral tu database
    '</Summary>
    ' idGlass: thí dụ copy từ idGlass này qua
    Public Sub LoadDataSpectral2(ByVal idGlass As String, ByVal flagInverse As Boolean)
        ' Same flow as LoadDataSpectralFromDatabase, but fills dgvDesDataSpectral on
        ' frmSaisieDuVitrageSpectral and shows no form.
        Try
            frmSaisieDuVitrageSpectral.dgvDesDataSpectral.Rows.Clear()

            Dim path As String

            'Open the db
            Dim myConnection As New SQLiteConnection
            If CInt(idGlass) < 1000000 Then
                path = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\SpectralDB\VD_Spectral.db"
            Else
                path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
            End If
            myConnection.ConnectionString = "Data Source=" & path & ";"
            myConnection.Open()
            Try
            Dim mySQLiteCommand As SQLiteCommand = myConnection.CreateCommand()
            mySQLiteCommand.CommandText = "SELECT * FROM " & strNameTableSQL & " where glass_id=" & idGlass
            Using mySQLiteDataReader As SQLiteDataReader = mySQLiteCommand.ExecuteReader()
            Dim arr As String()
            While mySQLiteDataReader.Read
                If flagInverse Then
                    arr = New String() {mySQLiteDataReader(2).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(3).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(5).ToString.Replace(",", "."), _
                                        mySQLiteDataReader(4).ToString.Replace(",", ".") _
                                    }

                Else
                    arr = New String() {mySQLiteDataReader(2).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(3).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(4).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(5).ToString.Replace(",", ".") _
                                    }

                End If
                frmSaisieDuVitrageSpectral.dgvDesDataSpectral.Rows.Add(arr)
            End While
            End Using


            'Dispose of the command and connection.
            mySQLiteCommand.Dispose()
            Finally
                myConnection.Close()
            End Try

        Catch ex As Exception
            MsgBox("An exception occurred:" & vbCrLf & ex.Message)
        End Try
    End Sub
    '<Summary>
    ' Load du lieu spectral tu database
    '</Summary>
    ' idStore: thí dụ copy từ idStore này qua
    Public Sub LoadDataSpectral3(ByVal idStore As String, ByVal flagInverse As Boolean)
        ' Reads spectral_store like LoadDataSpectralStoreFromDatabase, but fills
        ' dgvDesDataSpectral on frmSaisieDuStoreToile and shows no form.
        Try
            frmSaisieDuStoreToile.dgvDesDataSpectral.Rows.Clear()

            Dim path As String

            'Open the db
            Dim myConnection As New SQLiteConnection
            If CInt(idStore) < 1000000 Then
                path = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\SpectralDB\VD_Spectral.db"
            Else
                path = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
            End If
            myConnection.ConnectionString = "Data Source=" & path & ";"
            myConnection.Open()
            Try
            Dim mySQLiteCommand As SQLiteCommand = myConnection.CreateCommand()
            mySQLiteCommand.CommandText = "SELECT * FROM spectral_store where glass_id=" & idStore
            Using mySQLiteDataReader As SQLiteDataReader = mySQLiteCommand.ExecuteReader()
            Dim arr As String()
            While mySQLiteDataReader.Read
                If flagInverse Then
                    arr = New String() {mySQLiteDataReader(2).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(3).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(5).ToString.Replace(",", "."), _
                                        mySQLiteDataReader(4).ToString.Replace(",", ".") _
                                    }

                Else
                    arr = New String() {mySQLiteDataReader(2).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(3).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(4).ToString.Replace(",", "."), _
                                       mySQLiteDataReader(5).ToString.Replace(",", ".") _
                                    }

                End If
                frmSaisieDuStoreToile.dgvDesDataSpectral.Rows.Add(arr)
            End While
            End Using


            'Dispose of the command and connection.
            mySQLiteCommand.Dispose()
            Finally
                myConnection.Close()
            End Try

        Catch ex As Exception
            MsgBox("An exception occurred:" & vbCrLf & ex.Message)
        End Try
    End Sub


End Module
