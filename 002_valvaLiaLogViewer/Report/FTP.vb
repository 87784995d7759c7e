' The Log Viewer's reporting add-on: sends the log file to the reporting server by FTP.
Public Class FTP

    ' Uploads the log file that the settings name (as the Log Viewer opens it) to the server that
    ' the settings name, this machine when none is stored, and tells the user whether it was sent.
    Public Shared Sub SendFile()
        Dim logPath As String = GetSetting("valvaLia", "DataSettings", "LogPath", "valvaLia.log")
        Dim server As String = GetSetting("valvaLia", "Report", "Server", "ftp://127.0.0.1:2121/")
        Dim remoteName As String = Environment.MachineName + "-" + Format(Date.Now, "yyyyMMdd-HHmmss") + "-" + Path.GetFileName(logPath)

        Try
            Dim data As Byte() = File.ReadAllBytes(logPath)
            Dim request As FtpWebRequest = WebRequest.Create(server.TrimEnd("/"c) + "/" + remoteName)
            request.Method = WebRequestMethods.Ftp.UploadFile
            request.Credentials = New NetworkCredential("anonymous", "valvaLia@")
            Using stream As Stream = request.GetRequestStream()
                stream.Write(data, 0, data.Length)
            End Using
            request.GetResponse().Close()
            MsgBox("The log file has been sent.", MsgBoxStyle.Information, "Reporting Service")
        Catch ex As Exception
            MsgBox("The log file could not be sent: " + ex.Message, MsgBoxStyle.Exclamation, "Reporting Service")
        End Try
    End Sub
End Class
