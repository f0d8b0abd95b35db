' The licence viewer lists the licence key of every installed version of SyneFen.
Public Class Form1Tests

    <Fact>
    Public Sub ListsTheKeyOfEachVersionFolder()
        ' A new folder named with a GUID under the temp path, so no version folders from an
        ' earlier run are found.
        Dim home As String = Path.Combine(Path.GetTempPath(), "lv_" & Guid.NewGuid().ToString("N"))
        Dim root As String = Path.Combine(home, "SyneFen")
        For Each version As String In {"v5.1", "v5.2"}
            Dim init As String = Path.Combine(root, version, "Profile", "Init")
            Directory.CreateDirectory(init)
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "InfoVD.exe"), Path.Combine(init, "InfoVD.exe"))
            ' The [TELDERO] AffichageMessage value is the key the grid is expected to show for
            ' that version.
            File.WriteAllText(Path.Combine(init, "Coordonnees.INI"), "[TELDERO]" & vbCrLf & "AffichageMessage=KEY-" & version & vbCrLf)
        Next
        ' A version folder without InfoVD.exe is skipped.
        Directory.CreateDirectory(Path.Combine(root, "v4.0", "Profile", "Init"))
        File.WriteAllText(Path.Combine(root, "v4.0", "Profile", "Init", "Coordonnees.INI"), "[TELDERO]" & vbCrLf & "AffichageMessage=OLD" & vbCrLf)
        ' This points the form at the temporary tree, so it reads only the three version folders
        ' made above.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        Dim frm As New Licence_Vitrage.Form1()
        frm.Show()
        Dim rows As New List(Of String)
        For Each row As DataGridViewRow In frm.DataGridView1.Rows
            rows.Add(row.Cells(0).Value & "=" & row.Cells(1).Value)
        Next
        frm.Close()
        ' Sorting makes the check independent of listing order. The expected rows show "v5.1"
        ' becoming "SyneFen 5.1" and the v4.0 folder left out.
        rows.Sort()
        Assert.Equal({"SyneFen 5.1=KEY-v5.1", "SyneFen 5.2=KEY-v5.2"}, rows.ToArray())
    End Sub

End Class
