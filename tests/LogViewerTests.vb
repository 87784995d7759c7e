' The Log Viewer (002_valvaLiaLogViewer), through its main form as the program shows it.
<TestFixture>
Public Class LogViewerTests

    Private log As String

    <SetUp>
    Public Sub BeginTest()
        Reset()
        ' Each test gets its own log file, named through the LogPath setting that the viewer and
        ' the FTP add-on read.
        log = Path.Combine(NewFolder(), "valvaLia.log")
        SaveSetting("valvaLia", "DataSettings", "LogPath", log)
    End Sub

    <TearDown>
    Public Sub EndTest()
        ' Closing disposes the default instance, and My.Forms creates a new one at the next
        ' access, so every test loads the form afresh.
        viewer.Close()
        Reset()
    End Sub

    Private ReadOnly Property viewer() As valvaLia.LogViewer.frmMain
        Get
            Return valvaLia.LogViewer.My.MyProject.Forms.frmMain
        End Get
    End Property

    <Test>
    Public Sub OpensTheLogScrolledToItsEndWithTheLastBackupsStatistics()
        File.WriteAllText(log, "first" + vbLf + "last" + vbLf)
        SaveSetting("valvaLia", "Statistics", "FileCount", "12")
        SaveSetting("valvaLia", "Statistics", "LastDate", "12/16/2026")
        SaveSetting("valvaLia", "Statistics", "LastTime", "02:00")

        viewer.Show()

        ' The file's trailing line feed does not show in the text.
        Assert.That(viewer.RTB.Text, [Is].EqualTo("first" + vbLf + "last"))
        ' A caret at the end means the box is scrolled to its last line.
        Assert.That(viewer.RTB.SelectionStart, [Is].EqualTo(viewer.RTB.TextLength))
        ' These are the statistics that saveStatistics writes after a backup.
        Assert.That(viewer.lblCount.Text, [Is].EqualTo("12 file(s) backed up..."))
        Assert.That(viewer.lblTime.Text, [Is].EqualTo("At 02:00"))
        Assert.That(viewer.lblDate.Text, [Is].EqualTo("On 12/16/2026"))
    End Sub

    <Test>
    Public Sub WithoutALogItWarnsAndStillOpens()
        Dim warnings As List(Of String) = Answer({"OK"})

        viewer.Show()

        ' Exactly one warning box, titled Log Viewer, is answered.
        Assert.That(warnings, [Is].EqualTo({"Log Viewer"}))
        Assert.That(viewer.Visible, [Is].True)
        Assert.That({viewer.lblCount.Text, viewer.lblTime.Text, viewer.lblDate.Text}, [Is].All.EqualTo("<unavailable>"))
    End Sub

    <Test>
    Public Sub RefreshLogReloadsTheFile()
        File.WriteAllText(log, "first" + vbLf)
        viewer.Show()
        File.AppendAllText(log, "second" + vbLf)

        ' lblOpen reloads the file, so the appended line shows.
        Click(viewer.lblOpen)

        Assert.That(viewer.RTB.Text, [Is].EqualTo("first" + vbLf + "second"))
    End Sub

    <Test>
    Public Sub SaveLogAsWritesTheLogToTheChosenFile()
        File.WriteAllText(log, "saved" + vbLf)
        Dim target As String = Path.Combine(NewFolder(), "copy.txt")
        viewer.Show()
        ' The file name is preset, so the answered dialog saves there.
        viewer.SFD.FileName = target

        Answer({"Save"})
        Click(viewer.lblSave)

        Assert.That(File.ReadAllText(target), [Is].EqualTo("saved"))

        ' A cancelled save leaves the file that the last one wrote.
        viewer.RTB.Text = "changed"
        Answer({"Cancel"})
        Click(viewer.lblSave)
        Assert.That(File.ReadAllText(target), [Is].EqualTo("saved"))
    End Sub

    <Test>
    Public Sub ClearLogLeavesOneLogClearedLine()
        File.WriteAllText(log, "first" + vbLf + "second" + vbLf)
        viewer.Show()

        Click(viewer.lblClear)

        ' The old lines are gone; only the Log Cleared line remains, and the box shows it too.
        Assert.That(File.ReadAllLines(log), [Has].Length.EqualTo(1).And.All.StartsWith("Log Cleared: "))
        Assert.That(viewer.RTB.Text, Does.StartWith("Log Cleared: "))
    End Sub

    <Test>
    Public Sub PrintLogHandsTheFileToNotepad()
        File.WriteAllText(log, "printed" + vbLf)
        Dim printed As String = FakeProgram("notepad.exe")
        viewer.Show()

        Click(viewer.lblPrint)

        ' Printing starts another process, so the test waits for the file that process writes; its
        ' last field must be the log's path.
        WaitUntil(Function() File.Exists(printed))
        Assert.That(File.ReadAllText(printed).Trim, Does.EndWith("|" + log))
    End Sub

    <Test>
    Public Sub SendReportUploadsTheLogByFtpAfterYesWhenTheAddOnIsThere()
        File.WriteAllText(log, "reported" + vbLf)
        Dim received As String = NewFolder()
        ' Binding port 0 lets the system pick a free port, which is released at once for the FTP
        ' server.
        Dim port As Integer = freePort()
        SaveSetting("valvaLia", "Report", "Server", "ftp://127.0.0.1:" + port.ToString + "/")
        ' pyftpdlib serves the received folder with write access on that port, the one the Report
        ' Server setting above points at.
        Dim server As Process = Process.Start("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " + port.ToString + " -w -d '" + received + "'")
        Try
            ' The upload is tried only once the server accepts connections.
            WaitUntil(Function() listening(port))
            ' The Reporting frame shows only when the add-on is in the working directory, here the
            ' test directory.
            ChDir(TestContext.CurrentContext.TestDirectory)
            viewer.Show()
            Assert.That(viewer.TaskFrame3.Visible, [Is].True)

            ' Yes confirms the send and OK dismisses SendFile's success box; both carry the
            ' Reporting Service title.
            Dim answered As List(Of String) = Answer({"Yes", "OK"})
            Click(viewer.cmdSendReport)

            Assert.That(answered, [Is].EqualTo({"Reporting Service", "Reporting Service"}))
            ' Exactly one file arrives, holding the log byte for byte.
            Assert.That(File.ReadAllText(Directory.GetFiles(received).Single), [Is].EqualTo("reported" + vbLf))
        Finally
            ' This is in Finally, so the server does not outlive a failed assertion.
            server.Kill()
        End Try

        ' Without the add-on in the working directory the Reporting frame stays hidden.
        viewer.Close()
        ' An empty folder as working directory holds no add-on.
        ChDir(NewFolder())
        viewer.Show()
        Assert.That(viewer.TaskFrame3.Visible, [Is].False)
    End Sub

    Private Function freePort() As Integer
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    ''' <summary>
    ''' A refused connection throws SocketException, which means the server is not listening yet.
    ''' </summary>
    Private Function listening(ByVal port As Integer) As Boolean
        Try
            Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                Return True
            End Using
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
    End Function

End Class
