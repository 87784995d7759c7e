' The screen saver run (001_valvaLia): frmMain and its copy control as the program joins them.
<TestFixture>
Public Class ScreenSaverTests

    <SetUp>
    Public Sub BeginTest()
        Reset()
    End Sub

    <TearDown>
    Public Sub EndTest()
        Reset()
    End Sub

    <Test>
    Public Sub ScreenSaverCopiesTheFirstEntryWithTheTokensReplacedAndMovesItsPanel()
        ' With no entries there is nothing to start.
        Saver.launchBackup(0)

        ' The source holds one file at the top and one in a subfolder, so the copy must recreate
        ' subfolders; FolderWith writes each file's own name as its content.
        Dim source As String = FolderWith("a.txt", "sub/b.txt")
        Dim destination As String = NewFolder()
        ' Each list entry is a source and a destination joined by a comma and a space; this
        ' destination uses the date, weekday and month tokens, which the copy replaces.
        Setup.lstDir.Items.Add(source + "\, " + destination + "\%date%\%weekday%\%month%\")
        Setup.lstDir.Items.Add(source + "\, " + destination + "\second\")
        ' The trackbar value is in milliseconds and is expected back as the move timer's interval
        ' below.
        Setup.tbMove.Value = 2000
        Dim ended As Integer = 0
        ' The test treats the first status update as the end of the run.
        AddHandler Saver.UI.OnStatusUpdate, Sub() ended += 1

        valvaLia.modMain.loadGUI()
        Saver.launchBackup(0)
        WaitUntil(Function() ended = 1)
        ' Gives the forms half a second to handle what the run queued before the timers are read.
        Pump(500)

        Dim today As Date = Date.Today
        ' The %date% token becomes month, day and year joined by hyphens with no zero padding,
        ' %weekday% the DayOfWeek name and %month% the name from MonthName, each as a nested
        ' folder.
        Dim copied As String = Path.Combine(destination, today.Month.ToString + "-" + today.Day.ToString + "-" + today.Year.ToString, today.DayOfWeek.ToString, MonthName(today.Month))
        ' The subfolder file arriving with its own name as content shows that the copy kept both
        ' the folder structure and the file contents.
        Assert.That(File.ReadAllText(Path.Combine(copied, "sub", "b.txt")), [Is].EqualTo("sub/b.txt"))
        Assert.That(File.Exists(Path.Combine(copied, "a.txt")), [Is].True)
        ' In demo mode only the first entry runs and no statistics are saved.
        Assert.That(Directory.Exists(Path.Combine(destination, "second")), [Is].False)
        ' GetSetting returns the given default when no value is stored, so "none" means FileCount
        ' was never written.
        Assert.That(GetSetting("valvaLia", "Statistics", "FileCount", "none"), [Is].EqualTo("none"))

        Assert.That(Saver.timerMove.Interval, [Is].EqualTo(2000))
        ' And evaluates both sides, and Shown detaches the status UI from its form to read whether
        ' it is set to show.
        Assert.That(Saver.timerFade.Enabled And Shown(Saver.UI), [Is].True)
        ' A fixed client size gives the bounds that each move must keep the panel within.
        Saver.ClientSize = New Size(800, 600)
        ' Fifty moves check the bound over repeated calls rather than a single placement.
        For i As Integer = 1 To 50
            valvaLia.modMain.moveObject(Saver, Saver.panel)
            Assert.That(New Rectangle(Point.Empty, Saver.ClientSize).Contains(Saver.panel.Bounds), [Is].True)
        Next
    End Sub

    <Test>
    Public Sub RegisteredRunCopiesEveryEntryPastAnErrorThenStartsTheChosenScreenSaver()
        ' Both registration and demoVersion are set so the run takes the full path: every entry,
        ' with statistics saved.
        Registration.PurchaseService.registered = True
        Dim saver As valvaLia.frmMain = Ui.Saver
        saver.demoVersion = False
        Dim source As String = FolderWith("a.txt", "b.txt")
        Dim destination As String = NewFolder()
        ' Appending "missing" to the source names a folder that does not exist, so the first entry
        ' fails while the second can still copy.
        Setup.lstDir.Items.Add(source + "missing\, " + destination + "\first\")
        Setup.lstDir.Items.Add(source + "\, " + destination + "\second\")
        Setup.chkSS.Checked = True
        ' Index 0 selects the screen saver faked below; SetupTests shows that index 1 is
        ' sspictures.scr.
        Setup.cmbSS.SelectedIndex = 0
        ' Launch time is in milliseconds, kept short so the wait below is brief.
        Setup.tbLaunchTime.Value = 1000
        ' The fake ssstars.scr on PATH writes its working folder and arguments, so its output file
        ' appearing shows that the program started it.
        Dim launched As String = FakeProgram("ssstars.scr")
        Dim completed As String = Nothing
        AddHandler saver.UI.OnStatusUpdate, Sub() completed = saver.UI.lblStatus.Text

        ' Statistics start cleared so FileCount reflects only this run.
        valvaLia.modMain.clearStatistics()
        saver.launchBackup(0)
        WaitUntil(Function() File.Exists(launched))

        Assert.That(completed, [Is].EqualTo("All operations have been completed!"))
        ' The fake writes "$PWD|$*", so an ending of "|/s" means /s was the whole argument list.
        Assert.That(File.ReadAllText(launched).Trim, Does.EndWith("|/s"))
        ' Both files of the second entry arrived even though the first entry failed.
        Assert.That(Directory.GetFiles(Path.Combine(destination, "second")).Length, [Is].EqualTo(2))
        Assert.That(saver.UI.HasErrors And saver.UI.Operation = 2, [Is].True)
        ' Only the two files of the working entry are counted.
        Assert.That(GetSetting("valvaLia", "Statistics", "FileCount"), [Is].EqualTo("2"))
        ' LastDate is stored in the current culture's short date form.
        Assert.That(GetSetting("valvaLia", "Statistics", "LastDate"), [Is].EqualTo(Date.Now.ToShortDateString))
    End Sub

    <Test>
    Public Sub AKeyPressSavesTheLogAndAfterErrorsOffersTheLogViewer()
        ' The log goes to a fresh folder, so its contents come only from this run.
        Dim log As String = Path.Combine(NewFolder(), "run.log")
        SaveSetting("valvaLia", "Paths", "Count", "1")
        ' A single stored entry whose source is missing makes the run log an error.
        SaveSetting("valvaLia", "Paths", "Item0", "/missing\, " + NewFolder() + "\")
        SaveSetting("valvaLia", "DataSettings", "LogPath", log)
        ' The panel stays where the designer put it, clear of the window's corner.
        SaveSetting("valvaLia", "Display", "MoveRate", "20000")
        ' Runs the built program under mono with /s, the screen saver mode, in its own process,
        ' which Finally ends if it is still running.
        Dim program As Process = Process.Start("mono", "'" + Path.Combine(TestContext.CurrentContext.TestDirectory, "valvaLia.exe") + "' /s")
        Try
            ' X sends the keys to the window under the pointer: the screen saver's own corner.
            Dim corner As Point = Nothing
            ' Polls until xdotool finds a visible window, choosing the largest one that is not at
            ' the origin and aiming five pixels inside its top-left corner.
            WaitUntil(Function()
                          Dim largest As Integer = 0
                          For Each id As String In output("xdotool", "search --onlyvisible --name """"").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                              ' getwindowgeometry --shell prints KEY=value lines, which are turned
                              ' here into a dictionary of integers keyed by names such as X, WIDTH
                              ' and HEIGHT.
                              Dim geometry As Dictionary(Of String, Integer) = output("xdotool", "getwindowgeometry --shell " + id).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).ToDictionary(Function(line) line.Split("="c)(0), Function(line) CInt(line.Split("="c)(1)))
                              ' A window whose X and Y add up to zero sits at the origin and is
                              ' skipped.
                              If geometry("X") + geometry("Y") > 0 AndAlso geometry("WIDTH") * geometry("HEIGHT") > largest Then
                                  largest = geometry("WIDTH") * geometry("HEIGHT")
                                  corner = New Point(geometry("X") + 5, geometry("Y") + 5)
                              End If
                          Next
                          Return largest > 0
                      End Function)
            ' Waits another second so the window is ready for input before the key arrives.
            Threading.Thread.Sleep(1000)
            ' Moves the pointer into the window and presses x; the key ends the screen saver,
            ' which writes the log and, after the error, asks about the viewer.
            output("xdotool", "mousemove " + corner.X.ToString + " " + corner.Y.ToString + " key x")
            ' Return answers Yes to the question whether to view the log.
            Threading.Thread.Sleep(3000)
            output("xdotool", "key Return")

            ' Allows up to 20 seconds for the program to exit after the answer.
            Assert.That(program.WaitForExit(20000), [Is].True)
            Assert.That(File.ReadAllText(log), Does.Contain("Error: Source folder not found: /missing\"))
            ' pgrep prints the ids of matching processes, so any output shows that the log viewer
            ' started.
            Assert.That(output("pgrep", "-f valvaLiaLogViewer.exe"), [Is].Not.Empty)
        Finally
            ' Cleanup runs even when an assertion fails, so no screen saver or viewer outlives the
            ' test.
            If Not program.HasExited Then program.Kill()
            output("pkill", "-f valvaLiaLogViewer.exe")
        End Try
    End Sub

    ''' <summary>
    ''' Runs a command and returns its standard output; reading to the end before WaitForExit keeps
    ''' a full output pipe from stalling the child process.
    ''' </summary>
    Private Function output(ByVal program As String, ByVal arguments As String) As String
        Dim run As New Process
        run.StartInfo = New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        run.Start()
        Dim text As String = run.StandardOutput.ReadToEnd()
        run.WaitForExit()
        Return text
    End Function

End Class
