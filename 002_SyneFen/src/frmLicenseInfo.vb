' Lists one grid row per SyneFen profile folder found under the user's roaming application data,
' pairing a version label with the AffichageMessage value from section TELDERO of that folder's
' Profile\Init\Coordonnees.INI. The grid is then resized to fit its rows.
Imports System.IO

Public Class frmLicenseInfo

    '   -----------------------------------------------------------------------------------------------------------------
    Private Sub frmLicenseInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadTanslation(Me, culture)

        'LICENSE

        Dim strLicense As String
        ' Any exception ends the scan silently, but rows already added stay and the resize below
        ' still runs.
        Try
            strLicense = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\SyneFen"

            ' With no SyneFen folder the grid keeps no rows and shrinks to its header.
            If Directory.Exists(strLicense) Then
                Dim folders As String() = Directory.GetDirectories(strLicense)
                Dim strFicIniNewRoom As String
                For Each folder As String In folders
                    strFicIniNewRoom = folder + "\Profile\Init\" & "Coordonnees.INI"
                    If File.Exists(strFicIniNewRoom) Then
                        Dim nfile As Short = FreeFile()
                        FileOpen(nfile, strFicIniNewRoom, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                        Dim St_Rubrique, st_Cle, St_Valeur As String
                        St_Rubrique = "TELDERO"
                        st_Cle = "AffichageMessage"
                        ' Mid skips the first character of the folder name, so a folder "V5" shows
                        ' as "SyneFen 5". The tab splits version and key into the two
                        ' grid cells.
                        St_Valeur = "SyneFen " + Mid(IO.Path.GetFileName(folder), 2) + vbTab + ReadIniFile1(strFicIniNewRoom, St_Rubrique, st_Cle, "")
                        Dim longTab() As String = St_Valeur.Split(CChar(vbTab))
                        gridLicense.Rows.Add(longTab)
                        FileClose(nfile)
                    End If
                Next
            End If
        Catch ex As Exception

        End Try

        ' Height is header plus one row height per row plus 2 × ratioDPI, width unchanged: header
        ' 23, rows 22, three rows, ratioDPI 1.5 gives 23 + 66 + 3 = 92.
        gridLicense.Size = New Size(gridLicense.Width, CInt(gridLicense.ColumnHeadersHeight + gridLicense.RowTemplate.Height * gridLicense.RowCount + 2 * ratioDPI))


    End Sub

    '   -----------------------------------------------------------------------------------------------------------------
End Class
