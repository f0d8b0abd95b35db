' Fills the map-world and value-selection forms from the location linked to a department id in
' MapWorldData.db, then loads that city's temperature series into a 12-row grid. Guard flags
' decide whether to skip the sync or to consume a one-time skip. The department's id_location
' selects a tblLocation row, whose city name then selects tblData rows for France. The location
' query fills the combo boxes, coordinates and city. The temperature query fills grid columns 1 to
' 4. After the connection closes, the form reloads from the database and its thermal data.
Imports System.Data.SQLite
Imports Tao.OpenGl
Imports Tao.FreeGlut

Partial Module ConditionSpecifique

	Public Sub SynchronizeLocationAndMapworld(ByVal index As Integer)
		Dim sqliteCommand As SQLiteCommand
		Dim sqliteConnect As New SQLiteConnection
        Dim sqliteDatareader As SQLiteDataReader

        Dim strDatabasePath As String
        Dim strCity As String = ""
        Dim strCountry As String = "France"

        Dim i As Integer
		Dim idLocation As Integer

		' Nothing syncs before the first load; a pending flagSelectMapworld or flagOpenFile is
		' cleared here, so each skips only one call.
		If flagFirstLoad = False Then Exit Sub
		If flagSelectMapworld = True Then
			flagSelectMapworld = False
			Exit Sub
        ElseIf flagOpenFile = True Then
            flagOpenFile = False
            If FrmPrincipale.optThermique01.Checked = True Then Exit Sub
		End If

		' Raised before the map-world combo selections change below.
		flagSelectlocation = True

		strDatabasePath = My.Application.Info.DirectoryPath & "\" & "MapWorldData.db"

		sqliteConnect.ConnectionString = "Data Source=" & strDatabasePath & ";"
		sqliteConnect.Open()
		Try
		sqliteCommand = sqliteConnect.CreateCommand

		' The index is used as a department id, and its id_location is the key into tblLocation.
		sqliteCommand.CommandText = "SELECT id_location FROM tblDepartment WHERE id=" & _
									index.ToString
		idLocation = sqliteCommand.ExecuteScalar
		sqliteCommand.Dispose()

		sqliteCommand = sqliteConnect.CreateCommand
		sqliteCommand.CommandText = "SELECT * FROM tblLocation WHERE id=" & idLocation
		sqliteDatareader = sqliteCommand.ExecuteReader()
		' Columns are read by position. If several rows match, the last one wins, and with none,
		' strCity stays empty.
		Do While sqliteDatareader.Read()
            frmMapWorld.cboSearchState.SelectedItem = sqliteDatareader(3)
			frmMapWorld.cboSearchCity.SelectedItem = sqliteDatareader(2)
            strCity = sqliteDatareader(2)
            frmSelectValue.txtLatitude.Text = sqliteDatareader(8)
            frmSelectValue.txtLongitude.Text = sqliteDatareader(9)
            frmSelectValue.txtLatitude.Tag = sqliteDatareader(10)
            frmSelectValue.txtLongitude.Tag = sqliteDatareader(11)
		Loop
		sqliteDatareader.Close()
		sqliteCommand.Dispose()
		sqliteCommand = sqliteConnect.CreateCommand

        ' The city comes from the location row, and the country is fixed to France.
        sqliteCommand.CommandText = "SELECT * FROM tblData WHERE city=@city And Country=@country"
        sqliteCommand.Parameters.AddWithValue("@city", strCity)
        sqliteCommand.Parameters.AddWithValue("@country", strCountry)
        sqliteDatareader = sqliteCommand.ExecuteReader()
        ' Rows 0 to 11 receive the twelve values found in reader columns 8 to 19.
        frmSelectValue.dgvTempSelectValue.RowCount = 12
        Do While sqliteDatareader.Read()
            frmSelectValue.lblNameTitre.Text = sqliteDatareader(2)
            ' Column 6 names the series, so an "Average Low Temperature" row's column 8 goes to
            ' row 0, cell 2. Unmatched series are ignored.
            If sqliteDatareader(6) = "Average High Temperature" Then
                For i = 0 To 11
                    frmSelectValue.dgvTempSelectValue.Rows(i).Cells(1).Value = CInt(sqliteDatareader(i + 8))
                Next
            ElseIf sqliteDatareader(6) = "Average Low Temperature" Then
                For i = 0 To 11
                    frmSelectValue.dgvTempSelectValue.Rows(i).Cells(2).Value = CInt(sqliteDatareader(i + 8))
                Next
            ElseIf sqliteDatareader(6) = "Highest Recorded Temperature" Then
                For i = 0 To 11
                    frmSelectValue.dgvTempSelectValue.Rows(i).Cells(3).Value = CInt(sqliteDatareader(i + 8))
                Next
            ElseIf sqliteDatareader(6) = "Lowest Recorded Temperature" Then
                For i = 0 To 11
                    frmSelectValue.dgvTempSelectValue.Rows(i).Cells(4).Value = CInt(sqliteDatareader(i + 8))
                Next
            End If
        Loop
        sqliteDatareader.Close()
		sqliteCommand.Dispose()

		Finally
		' The connection is closed even if a query throws.
		sqliteConnect.Close()
		End Try

		frmSelectValue.countryCity = strCountry

        ' Runs only after countryCity is set and the connection is closed.
        frmSelectValue.LoadFromDatabase()
        frmSelectValue.LoadThermal()
    End Sub
End Module
