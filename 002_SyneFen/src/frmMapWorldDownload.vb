Partial Public Class frmMapWorldDownload

#Region " Variables "

    Private WithEvents Downloader As WebFileDownloader
    Private count_Timer As Integer = 0
    Private sLocation As String = System.IO.Path.GetTempPath & "VD_Weather_Database.exe"
    Private sLink As String = "http://updates.example/files/Mapworld/VD_Weather_Database.exe"

#End Region

#Region " Methods "

    Friend Shared Sub Main()
        ' The language texts are set as SyneFen's start sets them, from the user's profile.
        PATHTEMP = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\SyneFen\v" & numberVersion & "\Profile"
        Call My.MyApplication.Langue_Utilisateur()
        Application.EnableVisualStyles()
        Application.DoEvents()
        ' Shown modal: its loop ends once the form is hidden on closing. Application.Run's loop under Mono waits for the
        ' quit that the closing posts, which the DoEvents of the progress handler takes when the form is closed during
        ' a download, leaving the program running with no window.
        Call New frmMapWorldDownload().ShowDialog()
        Application.Exit()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = TradText444
        btnClose.Text = TradText445

        Me.LabelProgress.Text = String.Empty

        Timer1.Interval = 500
        Timer1.Enabled = True

        Me.Downloader = New WebFileDownloader
        Me.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        count_Timer += 1
        If count_Timer = 1 Then
            DownLoad()
            Timer1.Enabled = False

        End If
    End Sub

    Private Sub DownLoad()

        Try


            Me.Downloader.DownloadFileWithProgress(Me.sLink, Me.sLocation)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Downloader_FileDownloadSizeObtained(ByVal lFileSize As Long) Handles Downloader.FileDownloadSizeObtained

        Me.ProgressBar1.Value = 0
        Me.ProgressBar1.Maximum = Convert.ToInt32(lFileSize)

    End Sub

    Private Sub Downloader_FileDownloadComplete() Handles Downloader.FileDownloadComplete

        Me.ProgressBar1.Value = Me.ProgressBar1.Minimum

        MessageBox.Show(TradText448)

        ' Started before the form closes: under Mono a message box shown once the main form has closed (that of a file
        ' that can't be started) is dismissed at once, and the program stays with no window.
        Process.Start(Me.sLocation)
        Me.Close()

    End Sub

    Private Sub Downloader_FileDownloadFailed(ByVal ex As System.Exception) Handles Downloader.FileDownloadFailed

        MessageBox.Show(TradText449)

    End Sub

    Private Sub Downloader_AmountDownloadChanged(ByVal lNewProgress As Long) Handles Downloader.AmountDownloadedChanged

        Me.ProgressBar1.Value = Convert.ToInt32(lNewProgress)

        Me.LabelProgress.Text = WebFileDownloader.FormatFileSize(lNewProgress) & "/ " & WebFileDownloader.FormatFileSize(Me.ProgressBar1.Maximum)

        Application.DoEvents()

    End Sub

#End Region

    Private Sub frmMapWorldDownload_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Me.Downloader.BoolCancelDownload = True
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnClose_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Downloader.BoolCancelDownload = True

        Me.Close()
    End Sub
End Class
