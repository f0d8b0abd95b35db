' Splash form shown while the application starts. On load it sets the culture, may fill in default
' version strings, stores the OS name in OSVersion, makes sure the temp bug-report folder and
' files exist, and starts Timer1. Each Timer1 tick moves ProgressBar2 forward by one step. When
' the bar reaches its Maximum, the timer stops, FrmPrincipale is recoloured and shown, and this
' form hides. Resize keeps the bar and Image1 in proportion to the form, and closing the form
' stops the timer so that no later tick can open the main form.
Imports Ressources

Friend Class FrmPatienter
	Inherits System.Windows.Forms.Form
    Public Sub FrmPatienter_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Setting en-US makes culture-aware formatting in the application use a period as the
        ' decimal separator, whatever the machine's regional settings are.
        System.Windows.Forms.Application.CurrentCulture = New System.Globalization.CultureInfo("en-US")

        ' Both version fields get fixed values only when numberVersion still equals the literal
        ' "$VerShort$"; any other value is left as it is.
        If numberVersion = "$VerShort$" Then
            numberVersion = "5.2"
            textVersion = "VD5.2"
        End If
        ' Starting at 0 with a step of 1, the bar reaches Maximum after exactly Maximum ticks, and
        ' that sets how long this form stays visible.
        ProgressBar2.Step = 1
        ProgressBar2.Value = 0
        Timer1.Enabled = True

        GetOSVersion()

        Try

            Dim fichier As System.IO.FileInfo
            Dim repTemp As String

            repTemp = System.IO.Path.GetTempPath & "\vdbugreport\"

            Dim fname As String = repTemp & "UnhandledExceptionLog.txt"

            fichier = New System.IO.FileInfo(fname)
            ' Only the presence of the log file is tested. If it is missing, the folder and both
            ' empty files are created, and each Close releases the stream that File.Create
            ' returns.
            If fichier.Exists Then
            Else
                System.IO.Directory.CreateDirectory(System.IO.Path.GetTempPath & "\vdbugreport")
                System.IO.File.Create(System.IO.Path.GetTempPath & "\vdbugreport\UnhandledException.PNG").Close()
                System.IO.File.Create(System.IO.Path.GetTempPath & "\vdbugreport\UnhandledExceptionLog.txt").Close()
            End If

            If Langage = "Français" Then
                If Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.fr", vbNormal) <> vbNullString Then
                    Exit Sub
                End If

            ElseIf Langage = "Anglais" Then
                If Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.en", vbNormal) <> vbNullString Then
                    Exit Sub
                End If

            ElseIf Langage = "Allemand" Then

                If Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.de", vbNormal) <> vbNullString Then
                    Exit Sub
                End If

            ElseIf Langage = "Espagnol" Then
                If Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.sp", vbNormal) <> vbNullString Then
                    Exit Sub
                End If
            Else
                If Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.def", vbNormal) <> vbNullString Then
                End If

            End If

        Catch ex As Exception
        End Try

    End Sub
	Private Sub FrmPatienter_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        With ProgressBar2
            ' For an 800x600 form the bar is 400 wide at x 200 and y 500 + 20 = 520, so it is half
            ' the width, centred, near the bottom; the Double results are converted to Integer
            ' implicitly.
            .Width = Me.Width / 8 * 4
            .Height = 16
            .Location = New System.Drawing.Point(Me.Width / 8 * 2, Me.Height / 6 * 5 + (Me.Height / 30))
        End With

        With Image1
            .Width = Me.Width / 6 * 4
            .Height = Me.Height / 6 * 4

            ' For an 800x600 form the image is 533x400 at (133, 80): two thirds of each dimension,
            ' raised by one thirtieth of the height.
            .Location = New System.Drawing.Point(Me.Width / 6, Me.Height / 6 - (Me.Height / 30))
        End With

    End Sub
	Private Sub FrmPatienter_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar2.PerformStep()
        If ProgressBar2.Value >= ProgressBar2.Maximum Then
            Timer1.Enabled = False
            FrmPrincipale.frmPrincipale_ChangeColor()
            FrmPrincipale.Show()
            Me.Hide()
        End If
    End Sub

    Public Function GetOSVersion() As String
        Try

            Dim m_OSVersion As String = My.Computer.Info.OSFullName

            ' Searches are case-insensitive: "x64" is tested first, then "XP", "Vista" and "7" in
            ' that order, so the first match wins and anything else gives "Unknown".
            If InStr(1, m_OSVersion, "x64", CompareMethod.Text) > 0 Then

                If InStr(1, m_OSVersion, "XP", CompareMethod.Text) > 0 Then
                    OSVersion = "WinXP64"
                ElseIf InStr(1, m_OSVersion, "Vista", CompareMethod.Text) > 0 Then
                    OSVersion = "WinVista"
                ElseIf InStr(1, m_OSVersion, "7", CompareMethod.Text) > 0 Then
                    'Win7x
                    OSVersion = "Win764"
                Else
                    OSVersion = "Unknown"
                End If
            Else

                If InStr(1, m_OSVersion, "XP", CompareMethod.Text) > 0 Then
                    OSVersion = "WinXP"
                ElseIf InStr(1, m_OSVersion, "Vista", CompareMethod.Text) > 0 Then
                    OSVersion = "WinVista"
                ElseIf InStr(1, m_OSVersion, "7", CompareMethod.Text) > 0 Then
                    'Win7x
                    OSVersion = "Win7"
                Else
                    OSVersion = "Unknown"
                End If
            End If

            ' The result is also kept in the shared OSVersion; if anything throws, the exception
            ' is dropped and the function returns Nothing.
            Return OSVersion

        Catch ex2 As Exception

        End Try
    End Function
End Class
