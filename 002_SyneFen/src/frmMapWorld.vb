Imports System.Data.SQLite

''' <summary>
''' Choice of a city for the climatic conditions, from {app}\MapWorldData.db: continent, country,
''' state and city lists, and a plain map (latitude/longitude grid) where each city is a point that
''' can be clicked. OK or a click fills frmSelectValue for the city the way
''' SynchronizeLocationAndMapworld does, and shows it. frmSelectValue disables crobPictureBox while
''' it is open and saves the four list indices in SaveMapWorldData, which Load selects again.
''' </summary>
Partial Public Class frmMapWorld

    ''' <summary>
    ''' Every location: id, country, city, state, continent, latitude_dec, longitude_dec.
    ''' </summary>
    Dim tblLocation As New DataTable
    ''' <summary>
    ''' Map view in degrees: the whole world, or the cities of the selected continent.
    ''' </summary>
    Dim lonMin As Double = -180, lonMax As Double = 180, latMin As Double = -90, latMax As Double = 90

    Private Function ConnectionString() As String
        ConnectionString = "Data Source=" & My.Application.Info.DirectoryPath & "\MapWorldData.db;"
    End Function

    ''' <summary>
    ''' True when the row's column holds the selected text; nothing selected matches no row.
    ''' </summary>
    Private Function Same(ByVal r As DataRow, ByVal col As String, ByVal v As Object) As Boolean
        Same = v IsNot Nothing AndAlso CStr(r(col)) = CStr(v)
    End Function

    Private Sub frmMapWorld_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTanslation(Me, culture)

        Using sqliteConnect As New SQLiteConnection(ConnectionString())
            sqliteConnect.Open()
            Dim sqliteAdapter As New SQLiteDataAdapter("SELECT id, country, city, state, continent, latitude_dec, longitude_dec FROM tblLocation ORDER BY continent, country, state, city", sqliteConnect)
            tblLocation.Clear()
            sqliteAdapter.Fill(tblLocation)
        End Using

        lstContinent.Items.Clear()
        For Each r As DataRow In tblLocation.Rows
            If Not lstContinent.Items.Contains(CStr(r("continent"))) Then lstContinent.Items.Add(CStr(r("continent")))
        Next

        ' The last choice confirmed in frmSelectValue is selected again; each selection fills the
        ' next list.
        If SaveMapWorldData(0) = 1 Then
            If SaveMapWorldData(1) < lstContinent.Items.Count Then lstContinent.SelectedIndex = SaveMapWorldData(1)
            If SaveMapWorldData(2) < lstCountry.Items.Count Then lstCountry.SelectedIndex = SaveMapWorldData(2)
            If SaveMapWorldData(3) < cboSearchState.Items.Count Then cboSearchState.SelectedIndex = SaveMapWorldData(3)
            If SaveMapWorldData(4) < cboSearchCity.Items.Count Then cboSearchCity.SelectedIndex = SaveMapWorldData(4)
        End If
    End Sub

    Private Sub lstContinent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstContinent.SelectedIndexChanged
        lstCountry.Items.Clear()
        For Each r As DataRow In tblLocation.Rows
            If Same(r, "continent", lstContinent.SelectedItem) And Not lstCountry.Items.Contains(CStr(r("country"))) Then lstCountry.Items.Add(CStr(r("country")))
        Next
        Set_View()
    End Sub

    Private Sub lstCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCountry.SelectedIndexChanged
        cboSearchState.Items.Clear()
        cboSearchCity.Items.Clear()
        For Each r As DataRow In tblLocation.Rows
            If Same(r, "country", lstCountry.SelectedItem) And Not cboSearchState.Items.Contains(CStr(r("state"))) Then cboSearchState.Items.Add(CStr(r("state")))
        Next
        crobPictureBox.Invalidate()
    End Sub

    Private Sub cboSearchState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearchState.SelectedIndexChanged
        cboSearchCity.Items.Clear()
        For Each r As DataRow In tblLocation.Rows
            If Same(r, "country", lstCountry.SelectedItem) And Same(r, "state", cboSearchState.SelectedItem) Then cboSearchCity.Items.Add(CStr(r("city")))
        Next
        crobPictureBox.Invalidate()
    End Sub

    Private Sub cboSearchCity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearchCity.SelectedIndexChanged
        crobPictureBox.Invalidate()
    End Sub

    ''' <summary>
    ''' Whole world with no continent; otherwise the continent's cities with a 10° margin, widened
    ''' to the 2:1 shape of the map.
    ''' </summary>
    Private Sub Set_View()
        lonMin = -180 : lonMax = 180 : latMin = -90 : latMax = 90
        If lstContinent.SelectedIndex >= 0 Then
            lonMin = 180 : lonMax = -180 : latMin = 90 : latMax = -90
            For Each r As DataRow In tblLocation.Rows
                If Same(r, "continent", lstContinent.SelectedItem) Then
                    lonMin = Math.Min(lonMin, r("longitude_dec") - 10) : lonMax = Math.Max(lonMax, r("longitude_dec") + 10)
                    latMin = Math.Min(latMin, r("latitude_dec") - 10) : latMax = Math.Max(latMax, r("latitude_dec") + 10)
                End If
            Next
            Dim centre As Double
            If lonMax - lonMin < 2 * (latMax - latMin) Then
                centre = (lonMin + lonMax) / 2
                lonMin = centre - (latMax - latMin) : lonMax = centre + (latMax - latMin)
            Else
                centre = (latMin + latMax) / 2
                latMin = centre - (lonMax - lonMin) / 4 : latMax = centre + (lonMax - lonMin) / 4
            End If
        End If
        crobPictureBox.Invalidate()
    End Sub

    Private Function MapPoint(ByVal r As DataRow) As PointF
        MapPoint = New PointF(CSng((r("longitude_dec") - lonMin) / (lonMax - lonMin) * crobPictureBox.ClientSize.Width), _
                              CSng((latMax - r("latitude_dec")) / (latMax - latMin) * crobPictureBox.ClientSize.Height))
    End Function

    ''' <summary>
    ''' Grid every 30° (5° when zoomed on a continent), equator in darker grey, cities as red points;
    ''' the cities of the selected country in blue and the selected city larger, with its name.
    ''' </summary>
    Private Sub crobPictureBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles crobPictureBox.Paint
        Dim g As Graphics = e.Graphics
        Dim w As Single = crobPictureBox.ClientSize.Width
        Dim h As Single = crobPictureBox.ClientSize.Height
        Dim pas As Double = IIf(lonMax - lonMin > 90, 30, 5)
        Dim d As Double
        Dim x, y As Single
        d = Math.Ceiling(lonMin / pas) * pas
        Do While d <= lonMax
            x = CSng((d - lonMin) / (lonMax - lonMin) * w)
            g.DrawLine(Pens.LightGray, x, 0, x, h)
            d = d + pas
        Loop
        d = Math.Ceiling(latMin / pas) * pas
        Do While d <= latMax
            y = CSng((latMax - d) / (latMax - latMin) * h)
            If d = 0 Then
                g.DrawLine(Pens.Gray, 0, y, w, y)
            Else
                g.DrawLine(Pens.LightGray, 0, y, w, y)
            End If
            d = d + pas
        Loop

        Dim p As PointF
        For Each r As DataRow In tblLocation.Rows
            p = MapPoint(r)
            If Same(r, "country", lstCountry.SelectedItem) And Same(r, "state", cboSearchState.SelectedItem) And Same(r, "city", cboSearchCity.SelectedItem) Then
                g.FillEllipse(Brushes.Blue, p.X - 5, p.Y - 5, 10, 10)
                g.DrawString(CStr(r("city")), Me.Font, Brushes.Black, p.X + 6, p.Y - 6)
            ElseIf Same(r, "country", lstCountry.SelectedItem) Then
                g.FillEllipse(Brushes.Blue, p.X - 3, p.Y - 3, 6, 6)
            Else
                g.FillEllipse(Brushes.Red, p.X - 3, p.Y - 3, 6, 6)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A click within 8 pixels of a city selects it in the four lists and opens frmSelectValue.
    ''' </summary>
    Private Sub crobPictureBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles crobPictureBox.MouseClick
        Dim p As PointF
        Dim dist As Double
        Dim best As Double = 8
        Dim choix As DataRow = Nothing
        For Each r As DataRow In tblLocation.Rows
            p = MapPoint(r)
            dist = Math.Sqrt((p.X - e.X) ^ 2 + (p.Y - e.Y) ^ 2)
            If dist <= best Then
                best = dist
                choix = r
            End If
        Next
        If choix Is Nothing Then Exit Sub
        lstContinent.SelectedItem = CStr(choix("continent"))
        lstCountry.SelectedItem = CStr(choix("country"))
        cboSearchState.SelectedItem = CStr(choix("state"))
        cboSearchCity.SelectedItem = CStr(choix("city"))
        Open_SelectValue()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Open_SelectValue()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills frmSelectValue for the selected city: latitude and longitude (text, and decimal in the
    ''' Tags), elevation in txtAltitude.Tag, the department number of the main window's list in
    ''' indexLocation (a city with no department gets the last entry, "Hors France"), the title and
    ''' the twelve months of the four temperature series.
    ''' </summary>
    Private Sub Open_SelectValue()
        If cboSearchCity.SelectedIndex < 0 Then Exit Sub
        Dim strCountry As String = lstCountry.SelectedItem
        Dim strState As String = cboSearchState.SelectedItem
        Dim strCity As String = cboSearchCity.SelectedItem
        Dim idDepartment As Object = Nothing
        Dim i As Integer
        Dim sqliteCommand As SQLiteCommand
        Dim sqliteDatareader As SQLiteDataReader

        Using sqliteConnect As New SQLiteConnection(ConnectionString())
            sqliteConnect.Open()

            sqliteCommand = sqliteConnect.CreateCommand
            sqliteCommand.CommandText = "SELECT * FROM tblLocation WHERE country=@country AND state=@state AND city=@city"
            sqliteCommand.Parameters.AddWithValue("@country", strCountry)
            sqliteCommand.Parameters.AddWithValue("@state", strState)
            sqliteCommand.Parameters.AddWithValue("@city", strCity)
            sqliteDatareader = sqliteCommand.ExecuteReader()
            If sqliteDatareader.Read() Then
                ' The city's own department (none outside France).
                idDepartment = sqliteDatareader(12)
                frmSelectValue.txtAltitude.Tag = sqliteDatareader(5)
                frmSelectValue.txtLatitude.Text = sqliteDatareader(8)
                frmSelectValue.txtLongitude.Text = sqliteDatareader(9)
                frmSelectValue.txtLatitude.Tag = sqliteDatareader(10)
                frmSelectValue.txtLongitude.Tag = sqliteDatareader(11)
            End If
            sqliteDatareader.Close()

            If idDepartment Is Nothing OrElse IsDBNull(idDepartment) Then
                frmSelectValue.indexLocation = CStr(FrmPrincipale.cboLocalisation.Items.Count)
            Else
                frmSelectValue.indexLocation = CStr(idDepartment)
            End If

            ' Twelve rows, one per month; column 1 to 4 take the four series.
            frmSelectValue.dgvTempSelectValue.AllowUserToAddRows = False
            frmSelectValue.dgvTempSelectValue.Rows.Clear()
            frmSelectValue.dgvTempSelectValue.RowCount = 12
            frmSelectValue.lblNameTitre.Text = strCity & " - " & strState
            sqliteCommand = sqliteConnect.CreateCommand
            sqliteCommand.CommandText = "SELECT * FROM tblData WHERE city=@city AND Country=@country"
            sqliteCommand.Parameters.AddWithValue("@city", strCity)
            sqliteCommand.Parameters.AddWithValue("@country", strCountry)
            sqliteDatareader = sqliteCommand.ExecuteReader()
            Dim col As Integer
            Do While sqliteDatareader.Read()
                frmSelectValue.lblNameTitre.Text = sqliteDatareader(2)
                Select Case CStr(sqliteDatareader(6))
                    Case "Average High Temperature" : col = 1
                    Case "Average Low Temperature" : col = 2
                    Case "Highest Recorded Temperature" : col = 3
                    Case "Lowest Recorded Temperature" : col = 4
                    Case Else : col = 0
                End Select
                If col > 0 Then
                    For i = 0 To 11
                        frmSelectValue.dgvTempSelectValue.Rows(i).Cells(col).Value = CInt(sqliteDatareader(i + 8))
                    Next
                End If
            Loop
            sqliteDatareader.Close()
        End Using

        frmSelectValue.countryCity = strCountry
        ' Load runs on the first Show only; LoadFromDatabase recomputes for a dialog already open.
        frmSelectValue.Show()
        frmSelectValue.LoadFromDatabase()
        frmSelectValue.Activate()
    End Sub

End Class
