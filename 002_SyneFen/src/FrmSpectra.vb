''' <summary>
''' Shows a window that plots three spectral curves in blue, red and orange against a horizontal
''' spectral axis, with a dotted percentage grid and a legend. On load the data comes either from
''' the SQLite spectral database rows for the glass with the given ID (when flagSpectraGlobal is
''' False) or from a space-separated global result file under PATHTEMP, chosen by the light and
''' energy radio buttons. Both readers fill the shared Object arrays from index 1. Each sample
''' becomes an x value and three vertical pixel offsets inside a 300-pixel-high plot area. Every
''' paint rescales these through WSpace and HSpace, draws the curves, then draws the grid, labels,
''' title and axis captions. Resizing enforces a minimum size, places the legend box and repaints,
''' and switching radio buttons reruns the load.
''' </summary>
Public Class FrmSpectra

    ''' <summary>
    ''' Sample count for the current source: ReadFile_Sql sets it to the database row count and
    ''' ReadFile_Text to the file's line count plus one, so the drawing loops take their last index
    ''' from it differently in each mode.
    ''' </summary>
    Public numRow As Integer
    ''' <summary>
    ''' iPoint holds each sample's horizontal value (the source x divided by 5); the other three
    ''' hold vertical pixel offsets from the top of the plot area for the blue, red and orange
    ''' curves. Neither reader fills index 0.
    ''' </summary>
    Public iPoint, iPointTrans, iPointAbs, iPointRef As Object
    ''' <summary>
    ''' The same three curves kept as percentages at the same indices as the point arrays.
    ''' </summary>
    Public ArrayTemp_Trans, ArrayTemp_Abs, ArrayTemp_Ref As Object


    Private Fac_Spectra As Double
    ''' <summary>
    ''' Left margin of the plot in unscaled pixels; the plot area starts 50 pixels from the top, and
    ''' the curves span 500 pixels to the right of this margin.
    ''' </summary>
    Private LastX_Spectra As Integer = 80

    ''' <summary>
    ''' Reference plot size that the picture box is measured against, e.g. a 1004-pixel-wide box
    ''' gives WSpace = (1004 - 502) / 1004 + 1 = 1.5, and a 502-pixel box gives 1.
    ''' </summary>
    Public Pict_Spectra_Width As Integer = 502
    Public Pict_Spectra_Height As Integer = 300
    Private WSpace, HSpace As Double
    Public ID As Integer

    Private the_pen_Trans As New Pen(Color.Blue, 2)
    Private the_pen_Abs As New Pen(Color.Red, 2)
    Private the_pen_Ref As New Pen(Color.Orange, 2)

    Private fontNotice As New Font("Arial", 8, FontStyle.Regular)
    Private fontAxis As Font

    ' flagInverse is used to identify if it is the spectars of the primary or secondary face
    Private flagInverse As Byte
    ''' <summary>
    ''' Any nonzero value makes ReadFile_Sql take column 5 for the red curve and column 4 for the
    ''' orange one, instead of the reverse.
    ''' </summary>
    Public Property Flag_Inverse() As Byte
        Get
            Flag_Inverse = flagInverse
        End Get
        Set(ByVal value As Byte)
            flagInverse = value
        End Set
    End Property

    ''' <summary>
    ''' Runs at form load and again from the radio-button handlers, so each run must rebuild all the
    ''' shared arrays; flagSpectraGlobal picks the data source.
    ''' </summary>
    Private Sub FrmSpectra_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        thePen_AxisX.DashStyle = Drawing2D.DashStyle.Dot
        thePen_AxisY.DashStyle = Drawing2D.DashStyle.Dot

        txtAXisX.BackColor = Me.BackColor
        txtAXisY.BackColor = Me.BackColor
        txtAXisX.ForeColor = colorText
        txtAXisY.ForeColor = colorText


        rbnLight.Text = TradText419
        rbnEnergy.Text = TradText420

        rtbTitleSpectra.Text = titleSpectra


        If flagSpectraGlobal = False Then
            ReadFile_Sql()
        Else
            ' In global mode the caption and title come from the main form instead of
            ' titleSpectra.
            Me.Text = TradText409
            rtbTitleSpectra.Text = FrmPrincipale.Check_SpectralGlobal.Text
            ReadFile_Text()
        End If

    End Sub

    ''' <summary>
    ''' Counts one more than the number of lines, because the loop increments after the final
    ''' ReadLine returns Nothing: a 101-line file yields 102. ReadFile_Text relies on this offset
    ''' when sizing its arrays, and numRow is set as a side effect.
    ''' </summary>
    Function NumberRow(ByVal sFileName As String) As Integer
        Dim sBuffer As String = ""
        Using sr As New System.IO.StreamReader(sFileName)
            numRow = 0
            Do While Not (sBuffer Is Nothing)
                sBuffer = sr.ReadLine()
                numRow = numRow + 1
            Loop
        End Using
        NumberRow = numRow
    End Function

    ''' <summary>
    ''' Returns the largest element as an Integer, starting from 0, so an array of only negative
    ''' values returns 0; in database mode the scan includes index 0, in global mode it starts at 1.
    ''' </summary>
    Function Maxi(ByVal Array As Object, ByVal iRow As Integer) As Integer
        Dim j As Integer
        Dim Max As Integer = 0

        If flagSpectraGlobal = False Then
            For j = 0 To iRow Step 1
                If Array(j) > Max Then Max = Array(j)
            Next
        Else
            For j = 1 To iRow Step 1
                If Array(j) > Max Then Max = Array(j)
            Next
        End If

        Maxi = Max
    End Function

    ''' <summary>
    ''' Sizes every shared array to numRow + 1 so that samples land at indices 1..numRow, then
    ''' scales each row into plot coordinates.
    ''' </summary>
    Private Sub ReadFile_Sql()
        Dim i As Short
        Dim reader As System.Data.SQLite.SQLiteDataReader
        Dim ArrayOfValues(4)
        i = 1
        Dim strBuffer As String
        Dim Path_Rc As String
        strBuffer = ""

        numRow = Count_Spectral_Energy_With_ID(ID)

        ReDim iPoint(numRow)
        ReDim iPointTrans(numRow)
        ReDim iPointAbs(numRow)
        ReDim iPointRef(numRow)
        ReDim ArrayTemp_Trans(numRow)
        ReDim ArrayTemp_Abs(numRow)
        ReDim ArrayTemp_Ref(numRow)

        Dim sqlconn As New System.Data.SQLite.SQLiteConnection
        Dim sqlcomm As System.Data.SQLite.SQLiteCommand

        ' IDs below 1,000,000 are read from the database beside the application and larger ones
        ' from the user database under PATHTEMP; Count_Spectral_Energy_With_ID uses the same
        ' split, so the count and the rows come from the same file.
        If ID < 1000000 Then
            Path_Rc = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\SpectralDB\VD_Spectral.db"
        Else
            Path_Rc = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
        End If
        sqlconn.ConnectionString = "Data Source=" & Path_Rc & ";"
        sqlconn.Open()
        Try
        sqlcomm = sqlconn.CreateCommand
        ' The glass ID goes in as a parameter; only the table name is concatenated.
        sqlcomm.CommandText = "SELECT * FROM " & strNameTableSQL & " where glass_id=@glass_id"
        sqlcomm.Parameters.AddWithValue("@glass_id", ID)

        Dim BValue As Double
        Dim BValueTrans As Double
        Dim BValueAbs As Double
        Dim BValueRef As Double
        reader = sqlcomm.ExecuteReader()



        If flagInverse = 0 Then

            Do While (reader.Read())

                ' Stops writes past the arrays if the reader returns more rows than the earlier
                ' count.
                If i < numRow + 1 Then
                    ' Column 2 divided by 5 gives the x value, and columns 3–5 are multiplied by 3
                    ' so that 0–100 covers the 300-pixel height. Example: a value of 40 becomes
                    ' 120, giving a red or orange offset of 300 - 120 = 180 and a blue offset of
                    ' (120 - 301) * -1 = 181.
                    BValue = reader(2) / 5
                    BValueTrans = reader(3) * 3
                    BValueAbs = reader(4) * 3
                    BValueRef = reader(5) * 3
                    ArrayTemp_Trans(i) = reader(3)
                    ArrayTemp_Abs(i) = reader(4)
                    ArrayTemp_Ref(i) = reader(5)

                    iPoint(i) = BValue
                    iPointTrans(i) = (BValueTrans - 301) * -1
                    iPointAbs(i) = 300 - BValueAbs
                    iPointRef(i) = 300 - BValueRef

                End If
                i = i + 1
            Loop
        Else
            ' Same scaling as above, but columns 4 and 5 trade places between the red and orange
            ' curves.
            Do While (reader.Read())

                If i < numRow + 1 Then

                    BValue = reader(2) / 5
                    BValueTrans = reader(3) * 3
                    BValueAbs = reader(5) * 3
                    BValueRef = reader(4) * 3
                    ArrayTemp_Trans(i) = reader(3)
                    ArrayTemp_Abs(i) = reader(5)
                    ArrayTemp_Ref(i) = reader(4)

                    iPoint(i) = BValue
                    iPointTrans(i) = (BValueTrans - 301) * -1
                    iPointAbs(i) = 300 - BValueAbs
                    iPointRef(i) = 300 - BValueRef

                End If
                i = i + 1
            Loop
        End If

        Finally
            ' reader and sqlcomm start as Nothing, so these checks let the cleanup run even when
            ' the failure comes before CreateCommand or ExecuteReader.
            If reader IsNot Nothing Then reader.Close()
            If sqlcomm IsNot Nothing Then sqlcomm.Dispose()
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The first line is skipped as a header, and the remaining lines fill indices 1..numRow-2.
    ''' Example: a 101-line file gives numRow 102, arrays indexed 0..101, and 100 data rows at
    ''' indices 1..100.
    ''' </summary>
    Private Sub ReadFile_Text()
        Dim i, iChar As Short
        Dim j As Integer
        Dim Spectral_Array As String
        Dim ArrayOfValues(4), Array As Object
        Dim strBuffer As String = ""
        If (rbnLight.Checked = True) Then
            Spectral_Array = PATHTEMP & "\Temp\Spectral_Light_Global.OUT"
        Else
            Spectral_Array = PATHTEMP & "\Temp\Spectral_Energy_Global.OUT"
        End If

        numRow = NumberRow(Spectral_Array)

        Using fileReader As New System.IO.StreamReader(Spectral_Array)

            strBuffer = fileReader.ReadLine

            ReDim iPoint(numRow - 1)
            ReDim iPointTrans(numRow - 1)
            ReDim iPointAbs(numRow - 1)
            ReDim iPointRef(numRow - 1)
            ReDim ArrayTemp_Trans(numRow - 1)
            ReDim ArrayTemp_Abs(numRow - 1)
            ReDim ArrayTemp_Ref(numRow - 1)

            For i = 1 To (numRow - 2) Step 1
                strBuffer = fileReader.ReadLine
                ' Splitting on single spaces leaves empty tokens wherever spaces repeat; these are
                ' skipped, and at most five non-empty tokens are kept per line.
                Array = strBuffer.Split(" ")
                j = 0

                For iChar = 0 To UBound(Array) Step 1

                    If Array(iChar) <> "" And j < 5 Then
                        ' Tokens that IsNumeric rejects under the current culture have their dots
                        ' turned into commas before conversion through getNum and Val.
                        If Not IsNumeric(Array(iChar)) Then
                            Array(iChar) = Replace(Array(iChar), ".", ",")
                        End If
                        ArrayOfValues(j) = Val(getNum(Array(iChar)))

                        j = j + 1
                    End If
                Next

                If Not IsNumeric(ArrayOfValues(1)) Then
                    If ArrayOfValues(1) * 10 > 1 Then
                        ArrayOfValues(1) = Replace(ArrayOfValues(1), ".", ",")
                        ArrayOfValues(2) = Replace(ArrayOfValues(2), ".", ",")
                        ArrayOfValues(3) = Replace(ArrayOfValues(3), ".", ",")
                        ArrayOfValues(4) = Replace(ArrayOfValues(4), ".", ",")
                    End If
                End If

                Dim value_ID As Integer
                Dim value_T, value_A, value_R, value_Ref As Integer

                ' File values are fractions, so they are scaled by 300 rather than 3, and columns
                ' 2, 3 and 4 feed the blue, red and orange curves. Example: a column 0 value of
                ' 500 gives x 100, and a column 2 value of 0.4 gives 120 and a blue offset of 181.
                value_ID = ArrayOfValues(0) / 5
                value_T = ArrayOfValues(1) * 100
                value_A = ArrayOfValues(2) * 300
                value_R = ArrayOfValues(3) * 300
                value_Ref = ArrayOfValues(4) * 300

                ' The same columns kept as percentages, e.g. 0.4 becomes 40.
                ArrayTemp_Trans(i) = ArrayOfValues(2) * 100
                ArrayTemp_Abs(i) = ArrayOfValues(3) * 100
                ArrayTemp_Ref(i) = ArrayOfValues(4) * 100

                iPoint(i) = value_ID
                iPointTrans(i) = (value_A - 301) * -1
                iPointAbs(i) = 300 - value_R
                iPointRef(i) = 300 - value_Ref

            Next

        End Using

    End Sub

    ''' <summary>
    ''' Returns 0 when anything fails, since exceptions are swallowed. ReadFile_Sql then sizes its
    ''' arrays to a single element and stores no rows.
    ''' </summary>
    Function Count_Spectral_Energy_With_ID(ByVal glassSpectraID As Integer) As Integer
        Dim Path_Rc As String

        Dim sqlConnSpectral As New SQLite.SQLiteConnection
        Dim sqlcomm As SQLite.SQLiteCommand
        Count_Spectral_Energy_With_ID = 0
        Try

            If ID < 1000000 Then
                Path_Rc = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\SpectralDB\VD_Spectral.db"
            Else
                Path_Rc = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
            End If

            sqlConnSpectral.ConnectionString = "Data Source=" & Path_Rc & ";"

            sqlConnSpectral.Open()

            sqlcomm = sqlConnSpectral.CreateCommand

            sqlcomm.CommandText = "SELECT Count(glass_id) FROM " & strNameTableSQL & " where glass_id=@glass_id"
            sqlcomm.Parameters.AddWithValue("@glass_id", glassSpectraID)

            Count_Spectral_Energy_With_ID = sqlcomm.ExecuteScalar()
            sqlcomm.Dispose()
            sqlConnSpectral.Close()

        Catch ex As Exception
        End Try

    End Function

    Private Sub Draw_Trains(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Both scales are recomputed on each paint from the current picture box size;
        ' DrawGrid_Trains reuses them, so it has to run after this point.
        WSpace = (Pict_Spectra.Width - Pict_Spectra_Width) / Pict_Spectra.Width + 1

        HSpace = (Pict_Spectra.Height - Pict_Spectra_Height) / Pict_Spectra.Height + 1


        Dim i As Short
        Dim x1, x2 As Single
        Try

            If flagSpectraGlobal = False Then
                ' Clears the scaled 500-by-300 plot area so that earlier curves vanish before the
                ' redraw.
                e.Graphics.FillRectangle(brushBackground, CSng((LastX_Spectra * WSpace)), CSng((50 * HSpace)), CSng(((Pict_Spectra_Width + LastX_Spectra - 2) * WSpace)) - CSng((LastX_Spectra * WSpace)), CSng(((Pict_Spectra_Height + 50) * HSpace)) - CSng((50 * HSpace)))

                For i = 1 To (numRow - 1) Step 1

                    ' Maps x linearly so that sample 1 lands on the margin and sample numRow lands
                    ' 500 pixels right of it. Example: iPoint(1)=60, iPoint(numRow)=500 and
                    ' iPoint(i)=280 give 220 / (440 / 500) + 80 = 330 before scaling.
                    x1 = ((iPoint(i) - iPoint(1)) / ((iPoint(numRow) - iPoint(1)) / 500) + LastX_Spectra) * WSpace

                    x2 = ((iPoint(i + 1) - iPoint(1)) / ((iPoint(numRow) - iPoint(1)) / 500) + LastX_Spectra) * WSpace

                    e.Graphics.DrawLine(the_pen_Trans, x1, (iPointTrans(i) + 50) * HSpace, x2, (iPointTrans(i + 1) + 50) * HSpace)

                    e.Graphics.DrawLine(the_pen_Abs, x1, (iPointAbs(i) + 50 + 1) * HSpace, x2, (iPointAbs(i + 1) + 50 + 1) * HSpace)

                    e.Graphics.DrawLine(the_pen_Ref, x1, (iPointRef(i) + 50) * HSpace, x2, (iPointRef(i + 1) + 50) * HSpace)

                Next
            Else
                e.Graphics.FillRectangle(brushBackground, CSng((LastX_Spectra * WSpace)), CSng((50 * HSpace)), CSng(((Pict_Spectra_Width + LastX_Spectra - 2) * WSpace)) - CSng((LastX_Spectra * WSpace)), CSng(((Pict_Spectra_Height + 50) * HSpace)) - CSng((50 * HSpace)))

                ' In global mode the last filled index is numRow-2, which therefore serves as the
                ' right end of the x scale; each segment joins point i-1 to point i.
                For i = 1 To (numRow - 2) Step 1

                    ' Skips a segment when its starting point has a negative x or a blue offset
                    ' that is not positive.
                    If (iPoint(i - 1) > -1 And (iPointTrans(i - 1) > 0)) Then

                        x1 = ((iPoint(i - 1) - iPoint(1)) / ((iPoint(numRow - 2) - iPoint(1)) / 500) + LastX_Spectra) * WSpace

                        x2 = ((iPoint(i) - iPoint(1)) / ((iPoint(numRow - 2) - iPoint(1)) / 500) + LastX_Spectra) * WSpace


                        e.Graphics.DrawLine(the_pen_Trans, x1, (iPointTrans(i - 1) + 50) * HSpace, x2, (iPointTrans(i) + 50) * HSpace)
                        e.Graphics.DrawLine(the_pen_Abs, x1, (iPointAbs(i - 1) + 50 + 1) * HSpace, x2, (iPointAbs(i) + 50 + 1) * HSpace)
                        e.Graphics.DrawLine(the_pen_Ref, x1, (iPointRef(i - 1) + 50) * HSpace, x2, (iPointRef(i) + 50) * HSpace)

                    End If

                Next

            End If
            ' The grid is drawn inside the same Try, so any exception above ends this paint
            ' without it.
            DrawGrid_Trains(e)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Both branches lay out the grid, labels, caption boxes and title in the curves' scaled
    ''' coordinates; they differ only in which index counts as the last sample.
    ''' </summary>
    Private Sub DrawGrid_Trains(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim i As Integer
        Dim HInterval As Integer = Pict_Spectra_Height
        ' 300 / 10 gives 30 pixels between horizontal lines, labelled from 100 at the top down to
        ' 0 at y = 350.
        HInterval = HInterval / 10

        If (flagSpectraGlobal = False) Then


            For i = 0 To 10 Step 1
                ' CInt(502 / 5) * 5 = 500, so each grid line ends at 580, the right edge of the
                ' curves.
                e.Graphics.DrawLine(thePen_AxisX, CSng(LastX_Spectra * WSpace), CSng((HInterval * i + 50) * HSpace), CSng((CInt(Pict_Spectra_Width / 5) * 5 + LastX_Spectra) * WSpace), CSng((HInterval * i + 50) * HSpace))
                e.Graphics.DrawString(100 - i * 10, Glazing_font, brushText, (LastX_Spectra - 30) * WSpace, (HInterval * i + 45) * HSpace)
            Next

            txtAXisX.Location = New Point((LastX_Spectra - 70) * WSpace, (HInterval * 4.7) * HSpace)
            txtAXisX.ForeColor = colorText
            UpdateAxisFont()
            ' 502 / 5 = 100.4, which is stored as 100, so the vertical lines fall at 80, 180, …,
            ' 580.
            Dim WInterval As Integer = Pict_Spectra_Width / 5

            e.Graphics.DrawLine(thePen_AxisY, CSng(LastX_Spectra * WSpace), CSng(50 * HSpace), CSng(LastX_Spectra * WSpace), CSng((Pict_Spectra_Height + 50) * HSpace))
            ' Multiplying by 5 undoes the division done when reading, so the labels show source x
            ' units.
            e.Graphics.DrawString((iPoint(1)) * 5, Glazing_font, brushText, (LastX_Spectra - 10) * WSpace, (HInterval * 10 + 60) * HSpace)
            For i = 1 To 5 Step 1
                e.Graphics.DrawLine(thePen_AxisY, CSng((WInterval * i + LastX_Spectra) * WSpace), CSng(50 * HSpace), CSng((WInterval * i + LastX_Spectra) * WSpace), CSng((Pict_Spectra_Height + 50) * HSpace))
                ' Each step adds last minus first in stored units, which is one fifth of the span
                ' in source units. Example: iPoint(1)=60 and iPoint(numRow)=500 give labels 300,
                ' 740, 1180, 1620, 2060, 2500.
                e.Graphics.DrawString((i * (iPoint(numRow) - iPoint(1)) + iPoint(1) * 5), Glazing_font, brushText, (WInterval * i + LastX_Spectra - 10) * WSpace, (HInterval * 10 + 60) * HSpace)

            Next
            txtAXisY.Location = New Point((WInterval * 2 + LastX_Spectra) * WSpace, (HInterval * 10 + LastX_Spectra + 10) * HSpace)
            txtAXisY.ForeColor = colorText

            rtbTitleSpectra.Width = CSng((CSng(((Pict_Spectra_Width + LastX_Spectra - 2) * WSpace)) - CSng((LastX_Spectra * WSpace))))
            ' At scale 1 this is 50 - 1.2 * 30 - 12 = 2, putting the title just above the plot.
            rtbTitleSpectra.Location = New Point(CSng((LastX_Spectra * WSpace)), CSng(CSng(50 * HSpace - 1.2 * HInterval) - CSng((12))))

            e.Graphics.DrawLine(thePen_Coordinate, CSng(LastX_Spectra * WSpace), CSng((HInterval * 10 + 50) * HSpace), CSng((CInt(Pict_Spectra_Width / 5) * 5 + LastX_Spectra) * WSpace), CSng((HInterval * 10 + 50) * HSpace))
            e.Graphics.DrawLine(thePen_Coordinate, CSng(LastX_Spectra * WSpace), CSng(50 * HSpace), CSng(LastX_Spectra * WSpace), CSng((Pict_Spectra_Height + 50) * HSpace))
        Else

            For i = 0 To 10 Step 1
                e.Graphics.DrawLine(thePen_AxisX, CSng(LastX_Spectra * WSpace), CSng((HInterval * i + 50) * HSpace), CSng((CInt(Pict_Spectra_Width / 5) * 5 + LastX_Spectra) * WSpace), CSng((HInterval * i + 50) * HSpace))
                e.Graphics.DrawString(100 - i * 10, Glazing_font, brushText, (LastX_Spectra - 30) * WSpace, (HInterval * i + 45) * HSpace)
            Next

            txtAXisX.Location = New Point((LastX_Spectra - 70) * WSpace, (HInterval * 4.7) * HSpace)
            txtAXisX.ForeColor = colorText
            UpdateAxisFont()
            Dim WInterval As Integer = Pict_Spectra_Width / 5

            e.Graphics.DrawLine(thePen_AxisY, CSng(LastX_Spectra * WSpace), CSng(50 * HSpace), CSng(LastX_Spectra * WSpace), CSng((Pict_Spectra_Height + 50) * HSpace))
            e.Graphics.DrawString((iPoint(1) * 5), Glazing_font, brushText, (LastX_Spectra - 10) * WSpace, (HInterval * 10 + 60) * HSpace)

            For i = 1 To 5 Step 1
                e.Graphics.DrawLine(thePen_AxisY, CSng((WInterval * i + LastX_Spectra) * WSpace), CSng(50 * HSpace), CSng((WInterval * i + LastX_Spectra) * WSpace), CSng((Pict_Spectra_Height + 50) * HSpace))
                ' Same labels as the database branch, but ending at index numRow-2, the last
                ' sample that ReadFile_Text fills.
                e.Graphics.DrawString((i * (iPoint(numRow - 2) - iPoint(1)) + iPoint(1) * 5), Glazing_font, brushText, (WInterval * i + LastX_Spectra - 10) * WSpace, (HInterval * 10 + 60) * HSpace)
            Next

            txtAXisY.Location = New Point((WInterval * 2 + LastX_Spectra) * WSpace, (HInterval * 10 + LastX_Spectra + 10) * HSpace)
            txtAXisY.ForeColor = colorText

            rtbTitleSpectra.Width = CSng((CSng(((Pict_Spectra_Width + LastX_Spectra - 2) * WSpace)) - CSng((LastX_Spectra * WSpace))))
            rtbTitleSpectra.Location = New Point(CSng((LastX_Spectra * WSpace)), CSng(CSng(50 * HSpace - 1.2 * HInterval) - CSng((12))))

            e.Graphics.DrawLine(thePen_Coordinate, CSng(LastX_Spectra * WSpace), CSng((HInterval * 10 + 50) * HSpace), CSng((CInt(Pict_Spectra_Width / 5) * 5 + LastX_Spectra) * WSpace), CSng((HInterval * 10 + 50) * HSpace))
            e.Graphics.DrawLine(thePen_Coordinate, CSng(LastX_Spectra * WSpace), CSng(50 * HSpace), CSng(LastX_Spectra * WSpace), CSng((Pict_Spectra_Height + 50) * HSpace))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the bold caption font only when the scaled size or the face changes. The old font
    ''' is disposed only after both boxes hold the new one. Example: 8.25 * 1.5 = 12.375 rounds to
    ''' 12.
    ''' </summary>
    Private Sub UpdateAxisFont()
        Dim size As Integer = CInt(Me.Font.Size * HSpace)
        If fontAxis Is Nothing OrElse fontAxis.Size <> size OrElse fontAxis.Name <> Me.Font.Name Then
            Dim oldFont As Font = fontAxis
            fontAxis = New Font(Me.Font.Name, size, FontStyle.Bold)
            txtAXisX.Font = fontAxis
            txtAXisY.Font = fontAxis
            If oldFont IsNot Nothing Then oldFont.Dispose()
        End If
    End Sub

    Private Sub btnFormat_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        FormatData.Show()

    End Sub

    Private Sub FrmSpectra_paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Draw_Trains(e)

    End Sub

    Private Sub FrmSpectra_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Windows smaller than 750 by 450 snap to 768 by 483.
        If Me.Width < 750 Or Me.Height < 450 Then
            Me.Width = 768
            Me.Height = 483
        End If


        Dim Factor_Diag As Double
        Dim Diag_Frm As Double = Me.Height
        Dim Diag_Pict As Double = Me.Width
        Factor_Diag = 1.3
        Fac_Spectra = Factor_Diag * Math.Max((Diag_Frm), Diag_Pict) * 0.001

        ' WSpace is computed here as well as in the paint, because the legend is placed before the
        ' next paint.
        WSpace = (Pict_Spectra.Width - Pict_Spectra_Width) / Pict_Spectra.Width + 1
        If FrmPrincipale.Check_SpectralGlobal.Checked = True Then
            If flagSpectraGlobal = True Then
                ' If rbnEnergy was not already checked, this raises its CheckedChanged handler,
                ' which reloads the data.
                rbnEnergy.Checked = True
                gbxMenu.Visible = False
                ' The legend box sits 20 pixels right of the plot's right edge: (502 + 80 - 2) +
                ' 20 = 600 at scale 1. Every branch hides gbxMenu.
                gbxMenu.Location = New Point(CSng(((Pict_Spectra_Width + LastX_Spectra - 2) * WSpace) + 20), gbxMenu.Location.Y)
                gbxSubMenu.Location = New Point(CSng(((Pict_Spectra_Width + LastX_Spectra - 2) * WSpace) + 20), gbxMenu.Location.Y)
            Else
                gbxSubMenu.Location = New Point(CSng(((Pict_Spectra_Width + LastX_Spectra - 2) * WSpace) + 20), gbxMenu.Location.Y)
                gbxMenu.Visible = False
            End If
        Else
            gbxSubMenu.Location = New Point(CSng(((Pict_Spectra_Width + LastX_Spectra - 2) * WSpace) + 20), gbxMenu.Location.Y)
            gbxMenu.Visible = False
        End If

        ' Refresh repaints at once, so the curves follow the new size.
        Me.Refresh()
    End Sub

    Private Sub txtAxisX_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAXisX.MouseDoubleClick
        FormatData.Show()
    End Sub

    Private Sub txtAXisY_MouseDoubleClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAXisY.MouseDoubleClick
        FormatData.Show()
    End Sub

    Private Sub FrmSpectra_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Called without arguments, FileClose closes all files opened through the Visual Basic
        ' FileOpen function.
        FileClose()

    End Sub

    ''' <summary>
    ''' A switch raises CheckedChanged on both buttons, but only the newly checked one reloads, so
    ''' the data is read once. rbnLight.Checked decides which global file ReadFile_Text opens.
    ''' </summary>
    Private Sub rbnLight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnLight.CheckedChanged
        If rbnLight.Checked = True Then
            FrmSpectra_Load(sender, e)
            Me.Refresh()
        End If
    End Sub

    Private Sub rbnEnergy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnEnergy.CheckedChanged
        If rbnEnergy.Checked = True Then
            FrmSpectra_Load(sender, e)
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Draws the legend: a sample stroke in each curve's pen at the top, middle and bottom of the
    ''' group box, each followed by its caption.
    ''' </summary>
    Private Sub gbxSubMenu_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles gbxSubMenu.Paint
        e.Graphics.DrawLine(the_pen_Trans, 5, 10, 20, 10)
        e.Graphics.DrawString(TradText423, fontNotice, brushText, 20, 0)

        e.Graphics.DrawLine(the_pen_Abs, 5, CInt(gbxSubMenu.Height / 2), 20, CInt(gbxSubMenu.Height / 2))
        e.Graphics.DrawString(TradText424, fontNotice, brushText, 20, CInt(gbxSubMenu.Height / 2) - 10)

        e.Graphics.DrawLine(the_pen_Ref, 5, gbxSubMenu.Height - 10, 20, gbxSubMenu.Height - 10)
        e.Graphics.DrawString(TradText425, fontNotice, brushText, 20, gbxSubMenu.Height - 20)
    End Sub
End Class
