Public Class Form1


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Get every folder (root for every vitrage version)

        'Get every .exe in these folders and run them 



        Dim Root As Object
        Dim Dirc, exe_vg, fn, attr, langue, temp_final As String

        Dim file As Short
        Dim t() As String


        ' If this folder is missing, GetDirectories throws outside any Try and loading stops.
        Root = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SyneFen"

        For Each Dirc In System.IO.Directory.GetDirectories(Root)

            'Get the .ini file
            fn = Dirc & "\Profile\Init\Coordonnees.INI"

            'Get the .exe file
            exe_vg = Dirc & "\Profile\Init\InfoVD.exe"

            Try
                If System.IO.File.Exists(exe_vg) Then
                    ' Shell returns without waiting for the tool to exit, so the INI read below
                    ' can run before the tool has finished.
                    Shell("""" & exe_vg & """", AppWinStyle.Hide)
                Else
                    ' A version without InfoVD.exe is skipped, even if its INI file exists.
                    Continue For
                End If
            Catch es As Exception
                MessageBox.Show(es.ToString, "Licence SyneFen", MessageBoxButtons.OK)
            End Try

            'Get from the .ini file the key value 
            Try
                If System.IO.File.Exists(fn) Then
                    file = FreeFile()
                    ' The file is there
                    FileOpen(file, fn, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                    attr = "TELDERO"
                    langue = "AffichageMessage"
                    ' The version label is the last three characters of the folder name, so a
                    ' folder named "Ver123" gives "123".
                    temp_final = "SyneFen " & Strings.Right(Dirc, 3) & vbTab & ReadIniFile1(fn, attr, langue, "")
                    t = temp_final.Split(vbTab)
                    DataGridView1.Rows.Add(t)
                    FileClose(file)
                Else
                    ' The file is not there
                    Continue For
                End If

            Catch e2 As Exception
                MessageBox.Show(e2.ToString, "Licence SyneFen", MessageBoxButtons.OK)
            End Try

        Next
    End Sub

    Public Function ReadIniFile1(ByVal strIniFile As String, ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String

        'Function returns a string (Section,Key)

        Dim intLenght As Short, strResult As String

        ' The API writes into this 255-character buffer. A longer value is cut to 254 characters,
        ' because nSize counts the terminator.
        strResult = Space(255) 'space will be filled with the result

        intLenght = GetPrivateProfileString(strSection, strKey, strDefault, strResult, 255, strIniFile)


        ' The return value counts only the characters copied, so this drops the leftover padding.
        strResult = Microsoft.VisualBasic.Left(strResult, intLenght) 'only what's needed (if no value (Null) is passed then empty string will be returned)

        If strResult = "Vrai" Then
            strResult = "True"
        ElseIf strResult = "Faux" Then
            strResult = "False"
        End If

        Return strResult

    End Function

End Class
