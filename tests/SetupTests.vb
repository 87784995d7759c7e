' The screen saver's setup dialog (001_valvaLia), through its own forms and module.
<TestFixture>
Public Class SetupTests

    <SetUp>
    Public Sub BeginTest()
        Reset()
    End Sub

    <TearDown>
    Public Sub EndTest()
        Reset()
    End Sub

    <Test>
    Public Sub SetupOpensWithTheStoredSettings()
        ' Stores a value for each setting that loadSettings reads, each one different from the
        ' defaults checked in the next test.
        SaveSetting("valvaLia", "Paths", "Count", "1")
        SaveSetting("valvaLia", "Paths", "Item0", "/a\, /b\")
        SaveSetting("valvaLia", "Options", "Overwrite", "True")
        SaveSetting("valvaLia", "Options", "GenerateLog", "False")
        SaveSetting("valvaLia", "DataSettings", "LogPath", "other.log")
        SaveSetting("valvaLia", "Display", "MoveRate", "8000")
        SaveSetting("valvaLia", "Display", "RunScreenSaver", "True")
        SaveSetting("valvaLia", "Display", "ScreenSaver", "1")
        SaveSetting("valvaLia", "Display", "LaunchTime", "3000")

        ' Reads the stored settings into the setup form that the Setup property reaches.
        valvaLia.modMain.loadSettings()

        With Setup
            Assert.That(.lstDir.Items.Cast(Of String), [Is].EqualTo({"/a\, /b\"}))
            Assert.That(.chkOverWrite.Checked, [Is].True)
            Assert.That(.chkGenerateLog.Checked, [Is].False)
            Assert.That(.txtLog.Text, [Is].EqualTo("other.log"))
            ' MoveRate is in milliseconds, so 8000 shows as 8 seconds.
            Assert.That(.lblMove.Text, [Is].EqualTo("(8 Seconds)"))
            Assert.That(.cmbSS.Enabled, [Is].True)
            ' ScreenSaver stores the combo box index, and index 1 is sspictures.scr.
            Assert.That(.cmbSS.SelectedItem, [Is].EqualTo("sspictures.scr"))
            ' A LaunchTime of 3000 milliseconds shows as 3 seconds.
            Assert.That(.lblLaunchTime.Text, [Is].EqualTo("After 3 seconds:"))
        End With
    End Sub

    <Test>
    Public Sub WithNothingStoredSetupKeepsItsDefaults()
        ' Reset deleted every stored setting, so loadSettings finds nothing to apply.
        valvaLia.modMain.loadSettings()

        With Setup
            Assert.That(.lstDir.Items.Count, [Is].EqualTo(0))
            Assert.That(.chkGenerateLog.Checked, [Is].True)
            Assert.That(.txtLog.Text, [Is].EqualTo("valvaLia.log"))
            ' 5 seconds is the move rate shown when none is stored.
            Assert.That(.lblMove.Text, [Is].EqualTo("(5 Seconds)"))
            Assert.That(.cmbSS.Enabled, [Is].False)
        End With
    End Sub

    <Test>
    Public Sub AddPutsTheBrowsedFoldersAndTheAppendOptionInTheList()
        Dim source As String = NewFolder()
        Dim destination As String = NewFolder()

        ' Both browse buttons use the same folder dialog, so its selected path is set before each
        ' click, and Answer clicks OK when the dialog opens.
        Setup.FBD.SelectedPath = source
        Answer({"OK"})
        Click(Setup.cmdBrowseSource)
        Setup.FBD.SelectedPath = destination
        Answer({"OK"})
        Click(Setup.cmdBrowseDestination)
        ' The chosen folder comes back with a trailing backslash.
        Assert.That(Setup.txtSource.Text, [Is].EqualTo(source + "\"))

        ' Each option rewrites the destination's token folder in turn: %date%, %weekday%, none and
        ' %month%; choosing none drops the token but keeps the trailing backslash.
        Setup.radioDate.Checked = True
        Assert.That(Setup.txtDestination.Text, [Is].EqualTo(destination + "\%date%\"))
        Setup.radioWeekday.Checked = True
        Assert.That(Setup.txtDestination.Text, [Is].EqualTo(destination + "\%weekday%\"))
        Setup.radioNothing.Checked = True
        Assert.That(Setup.txtDestination.Text, [Is].EqualTo(destination + "\"))
        ' The month option is chosen last so the cancelled browses below can show that it
        ' survives.
        Setup.radioMonth.Checked = True
        ' A cancelled browse keeps both boxes and the option.
        Answer({"Cancel"})
        Click(Setup.cmdBrowseSource)
        Answer({"Cancel"})
        Click(Setup.cmdBrowseDestination)
        Assert.That(Setup.txtSource.Text + " " + Setup.txtDestination.Text, [Is].EqualTo(source + "\ " + destination + "\%month%\"))

        ' In demo mode the notice shows first.
        Dim notices As List(Of String) = Answer({"OK"})
        Click(Setup.cmdAdd)

        ' Only one dialog, titled like the setup form, is answered before the entry is added.
        Assert.That(notices, [Is].EqualTo({Setup.Text}))
        ' An added entry is the source and the destination joined by a comma and a space, the same
        ' form the list uses throughout.
        Assert.That(Setup.lstDir.Items.Cast(Of String), [Is].EqualTo({source + "\, " + destination + "\%month%\"}))
    End Sub

    <Test>
    Public Sub AnEmptyBoxBlocksTheAdd()
        ' Without demo mode no notice appears, so no Answer is needed and neither click waits on a
        ' dialog.
        Saver.demoVersion = False
        Setup.txtSource.Text = "/a"
        ' Here the destination box holds no folder.
        Click(Setup.cmdAdd)
        Setup.txtDestination.Text = "/b"
        Setup.txtSource.Text = ""
        ' Here the source box has been emptied.
        Click(Setup.cmdAdd)

        Assert.That(Setup.lstDir.Items.Count, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub ClearEmptiesBothBoxes()
        Setup.txtSource.Text = "/a"
        Setup.txtDestination.Text = "/b"

        Click(Setup.cmdClear)

        ' A cleared box holds the "\" that its TextChanged handler appends.
        Assert.That(Setup.txtSource.Text, [Is].EqualTo("\"))
        Assert.That(Setup.txtDestination.Text, [Is].EqualTo("\"))
    End Sub

    <Test>
    Public Sub RemoveTakesOutTheSelectedEntryOnlyAfterYes()
        ' Three entries with the middle one selected show that only the selected entry is removed.
        Setup.lstDir.Items.AddRange({"/0\, /x\", "/1\, /x\", "/2\, /x\"})
        Setup.lstDir.SelectedIndex = 1
        ' Remove asks for confirmation, and No leaves the list as it was.
        Answer({"No"})
        Click(Setup.cmdRemove)
        Assert.That(Setup.lstDir.Items.Count, [Is].EqualTo(3))

        ' The middle entry is selected again so the Yes answer applies to it.
        Setup.lstDir.SelectedIndex = 1
        Answer({"Yes"})
        Click(Setup.cmdRemove)

        Assert.That(Setup.lstDir.Items.Cast(Of String), [Is].EqualTo({"/0\, /x\", "/2\, /x\"}))
    End Sub

    <Test>
    Public Sub EditReplacesOnlyThatEntryOnSaveAndKeepsItOnCancel()
        ' The middle entry carries the %date% token so the option that the edit dialog loads can
        ' be checked.
        Setup.lstDir.Items.AddRange({"/0\, /x\", "/1\, /y\%date%\", "/2\, /x\"})
        Setup.lstDir.SelectedIndex = 1
        Dim loaded As String = Nothing
        ' The action runs on the edit dialog before Save is clicked, recording what the dialog
        ' loaded and then switching to the month option.
        Answer({"Save"}, Sub(dialog)
                             Dim edit As valvaLia.frmedit = dialog
                             loaded = edit.txtSource.Text + " " + edit.txtDestination.Text
                             edit.radioMonth.Checked = True
                         End Sub)
        Click(Setup.cmdEdit)

        ' The dialog split the entry at the comma and space into its two boxes.
        Assert.That(loaded, [Is].EqualTo("/1\ /y\%date%\"))
        ' Save replaced only index 1, whose token is now %month%.
        Assert.That(Setup.lstDir.Items.Cast(Of String), [Is].EqualTo({"/0\, /x\", "/1\, /y\%month%\", "/2\, /x\"}))

        ' A double-click edits too.
        Setup.lstDir.SelectedIndex = 0
        ' Cancelling after a change of option must leave entry 0 unchanged.
        Answer({"Cancel"}, Sub(dialog) CType(dialog, valvaLia.frmedit).radioDate.Checked = True)
        ' Invokes the list's OnDoubleClick directly, as a user's double-click would raise it.
        Click(Setup.lstDir, "OnDoubleClick")

        Assert.That(Setup.lstDir.Items(0), [Is].EqualTo("/0\, /x\"))

        ' With no entry selected, Edit does nothing.
        Setup.lstDir.SelectedIndex = -1
        ' No Answer is queued here, so a dialog shown by this click would keep the test from going
        ' on.
        Click(Setup.cmdEdit)

        ' In the edit dialog too, a cancelled browse keeps the folders and the option.
        Dim editor As valvaLia.frmedit = valvaLia.My.MyProject.Forms.frmedit
        editor.loadData("/1\", "/y\%date%\", 1)
        Answer({"Cancel"})
        Click(editor.cmdBrowseSource)
        Answer({"Cancel"})
        Click(editor.cmdBrowseDestination)
        Assert.That(editor.txtSource.Text + " " + editor.txtDestination.Text, [Is].EqualTo("/1\ /y\%date%\"))
    End Sub

    <Test>
    Public Sub AdvancedLabelsFollowTheirTrackbarsAndTheScreenSaverChoiceFollowsItsBox()
        ' Setting Value alone does not raise Scroll, so OnScroll is invoked to run the handlers
        ' that rewrite the labels.
        Setup.tbMove.Value = 12000
        Click(Setup.tbMove, "OnScroll")
        Setup.tbLaunchTime.Value = 30000
        Click(Setup.tbLaunchTime, "OnScroll")
        ' 12000 and 30000 milliseconds show as 12 and 30 seconds.
        Assert.That(Setup.lblMove.Text, [Is].EqualTo("(12 Seconds)"))
        Assert.That(Setup.lblLaunchTime.Text, [Is].EqualTo("After 30 seconds:"))

        ' Checking the box enables both the screen saver list and its launch-time trackbar, and
        ' clearing it disables both.
        Setup.chkSS.Checked = True
        Assert.That(Setup.cmbSS.Enabled And Setup.tbLaunchTime.Enabled, [Is].True)
        Setup.chkSS.Checked = False
        Assert.That(Setup.cmbSS.Enabled Or Setup.tbLaunchTime.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub SaveKeepsEverySettingForTheNextStartAndCancelLeavesThem()
        With Setup
            ' Every setting gets a non-default value, so each value read back shows that it was
            ' saved.
            .lstDir.Items.AddRange({"/0\, /x\", "/1\, /y\"})
            .chkOverWrite.Checked = True
            .chkGenerateLog.Checked = False
            .txtLog.Text = "saved.log"
            .tbMove.Value = 2000
            .chkSS.Checked = True
            .cmbSS.SelectedIndex = 0
            .tbLaunchTime.Value = 7000
        End With
        ' Save stores the settings, and loading them back into the same form then shows that they
        ' persist.
        Click(Setup.cmdSave)

        valvaLia.modMain.loadSettings()
        With Setup
            Assert.That(.lstDir.Items.Cast(Of String), [Is].EqualTo({"/0\, /x\", "/1\, /y\"}))
            Assert.That(.chkOverWrite.Checked And Not .chkGenerateLog.Checked And .chkSS.Checked, [Is].True)
            Assert.That(.txtLog.Text, [Is].EqualTo("saved.log"))
            Assert.That(.tbMove.Value, [Is].EqualTo(2000))
            Assert.That(.cmbSS.SelectedIndex, [Is].EqualTo(0))
            Assert.That(.tbLaunchTime.Value, [Is].EqualTo(7000))
            ' These changes come after the save and are then dropped by Cancel.
            .lstDir.Items.Clear()
            .txtLog.Text = "cancelled.log"
        End With
        Click(Setup.cmdCancel)

        ' Reloading brings back the two saved entries and saved.log, so Cancel stored nothing.
        valvaLia.modMain.loadSettings()
        Assert.That(Setup.lstDir.Items.Count, [Is].EqualTo(2))
        Assert.That(Setup.txtLog.Text, [Is].EqualTo("saved.log"))
    End Sub

    <Test>
    Public Sub AboutOpensTheAboutBox()
        Dim version As String = Nothing
        ' The action reads the version label before OK closes the about box.
        Dim titles As List(Of String) = Answer({"OK"}, Sub(dialog) version = CType(dialog, valvaLia.frmAbout).lblVersion.Text)

        Click(Setup.cmdAbout)

        Assert.That(titles.Single, Does.StartWith("About"))
        Assert.That(version, Does.StartWith("Version "))
    End Sub

    <Test>
    Public Sub ViewLogStartsTheLogViewerInTheProgramFolder()
        ' The fake log viewer sits in the folder set as startPath, the folder where the program
        ' looks for it.
        Dim folder As String = NewFolder()
        Dim output As String = FakeProgram("valvaLiaLogViewer.exe", folder)
        Saver.startPath = folder

        Click(Setup.cmdLog)

        WaitUntil(Function() File.Exists(output))
        ' The fake writes "$PWD|$*", so the folder followed by a bare bar means it ran in
        ' startPath with no arguments.
        Assert.That(File.ReadAllText(output).Trim, [Is].EqualTo(folder + "|"))
    End Sub

    <Test>
    Public Sub HelpAndUpgradeOpenTheirAddressesThroughExplorer()
        ' The fake explorer.exe on PATH appends one line per run, so each click adds a line.
        Dim output As String = FakeProgram("explorer.exe")

        Click(Setup.cmdHelp)
        WaitUntil(Function() File.Exists(output))
        Click(Setup.cmdUpgrade)
        ' Waits for the second line before reading, since the two runs are separate processes.
        WaitUntil(Function() File.ReadAllLines(output).Length = 2)

        Dim lines As String() = File.ReadAllLines(output)
        ' Each line ends with the resource address passed as the argument, the help address first
        ' and the upgrade address second.
        Assert.That(lines(0), Does.EndWith("|" + valvaLia.My.Resources.urlHelp))
        Assert.That(lines(1), Does.EndWith("|" + valvaLia.My.Resources.urlUpgrade))
    End Sub

    <Test>
    Public Sub PurchaseOpensThePurchaseDialog()
        ' The purchase dialog is answered with its Close button, and only one dialog is expected.
        Dim titles As List(Of String) = Answer({"Close"})

        Click(Setup.cmdPurchase)

        Assert.That(titles, [Is].EqualTo({"Purchase"}))
    End Sub

    <Test>
    Public Sub DemoModeLastsUntilTheCopyIsRegistered()
        ' Reset left the copy unregistered, so checkDemo reports demo mode.
        Assert.That(valvaLia.modMain.checkDemo(), [Is].True)
        valvaLia.modMain.checkRegistration()
        ' initDemo applies demo mode to the forms: the purchase button and both demo labels show,
        ' and pbReg stays hidden.
        valvaLia.modMain.initDemo()
        ' Shown reads each control's Visible after detaching it from its form, since the forms are
        ' never shown.
        Assert.That(Shown(Setup.cmdPurchase) And Setup.cmdPurchase.Enabled, [Is].True)
        Assert.That(Shown(Saver.lblDemo) And Shown(Saver.lbldemo2) And Not Shown(Saver.pbReg), [Is].True)

        ' Fresh forms and settings come before registering, so the check below sees only the
        ' effect of registration.
        Reset()
        Registration.PurchaseService.registered = True
        Assert.That(valvaLia.modMain.checkDemo(), [Is].False)
        valvaLia.modMain.checkRegistration()
        ' Once the copy is registered, checkRegistration hides the purchase button.
        Assert.That(Shown(Setup.cmdPurchase), [Is].False)
    End Sub

    <Test>
    Public Sub PreviewEndsAtOnce()
        ' /p runs the program in preview mode, as a separate process under mono.
        Dim program As Process = Process.Start("mono", "'" + Path.Combine(TestContext.CurrentContext.TestDirectory, "valvaLia.exe") + "' /p")

        ' Preview must end on its own within 30 seconds, with exit code 0.
        Assert.That(program.WaitForExit(30000), [Is].True)
        Assert.That(program.ExitCode, [Is].EqualTo(0))
    End Sub

End Class
