Imports System.IO
Imports System.Net

''' <summary>
''' Downloads one file over HTTP for frmMapWorldDownload. The download runs on the caller's thread
''' and raises its events between blocks, so the form's handlers can update the progress bar and
''' call DoEvents. Setting BoolCancelDownload stops it after the current block.
''' </summary>
Public Class WebFileDownloader

    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)
    Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)
    Public Event FileDownloadComplete()
    Public Event FileDownloadFailed(ByVal ex As Exception)

    Public BoolCancelDownload As Boolean = False

    Public Function DownloadFileWithProgress(ByVal URL As String, ByVal Location As String) As Boolean
        Dim FS As FileStream = Nothing
        Dim Response As WebResponse = Nothing
        Try
            BoolCancelDownload = False
            Dim Request As HttpWebRequest = CType(WebRequest.Create(URL), HttpWebRequest)
            Response = Request.GetResponse()
            ' ContentLength is -1 when the server does not send it.
            RaiseEvent FileDownloadSizeObtained(Response.ContentLength)

            Dim dataStream As Stream = Response.GetResponseStream()
            FS = New FileStream(Location, FileMode.Create, FileAccess.Write)
            Dim buffer(8191) As Byte
            Dim iRead As Integer
            Dim iTotal As Long = 0
            Do
                iRead = dataStream.Read(buffer, 0, buffer.Length)
                If iRead <= 0 Then Exit Do
                FS.Write(buffer, 0, iRead)
                iTotal += iRead
                RaiseEvent AmountDownloadedChanged(iTotal)
                If BoolCancelDownload Then Exit Do
            Loop
            FS.Close() : FS = Nothing
            Response.Close() : Response = Nothing

            ' A cancelled download leaves no partial file and raises no completion.
            If BoolCancelDownload Then
                File.Delete(Location)
                Return False
            End If
        Catch ex As Exception
            If FS IsNot Nothing Then FS.Close()
            If Response IsNot Nothing Then Response.Close()
            RaiseEvent FileDownloadFailed(ex)
            Return False
        End Try
        ' Outside the Try: an error in a handler of the completion does not report the finished download as failed.
        RaiseEvent FileDownloadComplete()
        Return True
    End Function

    ''' <summary>
    ''' For example 512 gives "512 B", 1536 gives "1.50 KB" and 3145728 gives "3.00 MB".
    ''' </summary>
    Public Shared Function FormatFileSize(ByVal Size As Long) As String
        If Size < 1024 Then
            Return Size & " B"
        ElseIf Size < 1024L * 1024 Then
            Return (Size / 1024).ToString("0.00", Globalization.CultureInfo.InvariantCulture) & " KB"
        ElseIf Size < 1024L * 1024 * 1024 Then
            Return (Size / 1024 / 1024).ToString("0.00", Globalization.CultureInfo.InvariantCulture) & " MB"
        Else
            Return (Size / 1024 / 1024 / 1024).ToString("0.00", Globalization.CultureInfo.InvariantCulture) & " GB"
        End If
    End Function

End Class
