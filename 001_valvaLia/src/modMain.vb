Module modMain

    ' Settings are kept under this name; the Log Viewer reads the same ones.
    Private Const appName As String = "valvaLia"

    ' Files copied in this run of the screen saver, summed over its entries.
    Private runFileCount As Integer = 0

    Public Sub moveObject(ByVal form As Form, ByVal panel As Panel)
        ' A random place where the panel stays wholly inside the form.
        panel.Left = CInt(Int(Rnd() * (Math.Max(form.ClientSize.Width - panel.Width, 0) + 1)))
        panel.Top = CInt(Int(Rnd() * (Math.Max(form.ClientSize.Height - panel.Height, 0) + 1)))
    End Sub

#Region "Licence"
    Public Function checkDemo() As Boolean
        ' Demo mode lasts while this copy is not registered with the seller's purchase service.
        Return Not Registration.PurchaseService.IsRegistered()
    End Function

    Public Sub checkRegistration()
        ' An unregistered copy offers the Purchase button on setup's Support tab.
        If checkDemo() Then
            frmSetup.cmdPurchase.Visible = True
            frmSetup.cmdPurchase.Enabled = True
        End If
    End Sub

    Public Sub initDemo()
        ' The demo labels take the place of the registered logo on the screen saver.
        frmMain.lblDemo.Visible = True
        frmMain.lbldemo2.Visible = True
        frmMain.pbReg.Visible = False
    End Sub
#End Region

#Region "Settings"
    Public Sub loadSettings()
        ' Each control keeps its designer value where nothing is stored.
        With frmSetup
            .lstDir.Items.Clear()
            For i As Integer = 0 To CInt(GetSetting(appName, "Paths", "Count", "0")) - 1
                .lstDir.Items.Add(GetSetting(appName, "Paths", "Item" + i.ToString, ""))
            Next
            .chkOverWrite.Checked = CBool(GetSetting(appName, "Options", "Overwrite", .chkOverWrite.Checked.ToString))
            .chkGenerateLog.Checked = CBool(GetSetting(appName, "Options", "GenerateLog", .chkGenerateLog.Checked.ToString))
            .txtLog.Text = GetSetting(appName, "DataSettings", "LogPath", .txtLog.Text)
            .tbMove.Value = CInt(GetSetting(appName, "Display", "MoveRate", .tbMove.Value.ToString))
            .chkSS.Checked = CBool(GetSetting(appName, "Display", "RunScreenSaver", .chkSS.Checked.ToString))
            .cmbSS.SelectedIndex = CInt(GetSetting(appName, "Display", "ScreenSaver", .cmbSS.SelectedIndex.ToString))
            .tbLaunchTime.Value = CInt(GetSetting(appName, "Display", "LaunchTime", .tbLaunchTime.Value.ToString))
            ' The labels show the loaded values.
            .tbMove_Scroll(Nothing, EventArgs.Empty)
            .tbLaunchTime_Scroll(Nothing, EventArgs.Empty)
        End With
    End Sub

    Public Sub saveSettings()
        With frmSetup
            SaveSetting(appName, "Paths", "Count", .lstDir.Items.Count.ToString)
            For i As Integer = 0 To .lstDir.Items.Count - 1
                SaveSetting(appName, "Paths", "Item" + i.ToString, .lstDir.Items(i).ToString)
            Next
            SaveSetting(appName, "Options", "Overwrite", .chkOverWrite.Checked.ToString)
            SaveSetting(appName, "Options", "GenerateLog", .chkGenerateLog.Checked.ToString)
            SaveSetting(appName, "DataSettings", "LogPath", .txtLog.Text)
            SaveSetting(appName, "Display", "MoveRate", .tbMove.Value.ToString)
            SaveSetting(appName, "Display", "RunScreenSaver", .chkSS.Checked.ToString)
            SaveSetting(appName, "Display", "ScreenSaver", .cmbSS.SelectedIndex.ToString)
            SaveSetting(appName, "Display", "LaunchTime", .tbLaunchTime.Value.ToString)
        End With
    End Sub
#End Region

#Region "Screen saver"
    Public Sub hideCursor()
        Cursor.Hide()
    End Sub

    Public Sub showCursors()
        Cursor.Show()
    End Sub

    Public Sub loadGUI()
        ' Shows the panel, moves it every movement-rate milliseconds and fades the window in.
        Randomize()
        frmMain.panel.Visible = True
        frmMain.timerMove.Interval = frmSetup.tbMove.Value
        frmMain.timerFade.Enabled = True
    End Sub

    Public Sub clearStatistics()
        runFileCount = 0
    End Sub

    Public Sub saveStatistics()
        ' What the Log Viewer shows of the last backup.
        runFileCount += frmMain.UI.FilesCopied
        SaveSetting(appName, "Statistics", "FileCount", runFileCount.ToString)
        SaveSetting(appName, "Statistics", "LastDate", Date.Now.ToShortDateString)
        SaveSetting(appName, "Statistics", "LastTime", Date.Now.ToShortTimeString)
    End Sub

    Public Function returnMonth(ByVal month As Integer) As String
        Return MonthName(month)
    End Function

    Public Sub loadLogViewer()
        ' Started from, and in, the program's folder, where the log and the Report add-on lie.
        Dim viewer As New ProcessStartInfo(Path.Combine(frmMain.startPath, "valvaLiaLogViewer.exe"))
        viewer.WorkingDirectory = frmMain.startPath
        Process.Start(viewer)
    End Sub
#End Region

End Module
