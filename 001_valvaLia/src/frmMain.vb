Public Class frmMain

    Dim isActive As Boolean = False   'used by MouseMove event to determine if it is the initial activation
    Dim mouseLocation As Point        'Store the location the cursors was at when screen saver opened.
    Public demoVersion As Boolean = True
    Public startPath As String = My.Application.Info.DirectoryPath


    Private Sub timerMove_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerMove.Tick

        moveObject(Me, panel)

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Relative paths resolve from the program folder; a failure here is ignored.
        Try : ChDir(My.Application.Info.DirectoryPath) : Catch ex As Exception : End Try


        DoubleBuffered = True

        If checkDemo() = False Then demoVersion = False

        If demoVersion = True Then
            checkRegistration()
            initDemo()
        End If

        'Restore settings
        loadSettings()

        ' Only the first two characters are compared, so "/S" and "/c:" followed by a window
        ' handle also match.
        Select Case Strings.Left(LCase(Trim(Command())), 2)
            Case "/s"   'show screen saver
                hideCursor()
                loadGUI()
                Keyboard.HookKeyboard()
                clearStatistics()
                launchBackup(0)

            Case "/c"   'show setup
                frmSetup.ShowDialog()
                Me.Close()

            Case "/p"   'previews not supported
                End
            Case "/a"   'active
                'Show screen saver
                hideCursor()
                loadGUI()
                Keyboard.HookKeyboard()
                clearStatistics()
                launchBackup(0)

            Case Else   'if no arguments, setup is opened.
                frmSetup.ShowDialog()
                Me.Close()
        End Select

    End Sub

    Public Sub launchBackup(ByVal index As Integer)

        ' With no entries there is nothing to copy, and the screen saver just shows.
        If frmSetup.lstDir.Items.Count = 0 Then Exit Sub

        ' SelectedIndex records which entry is being copied; UI_OnStatusUpdate reads it to pick
        ' the next entry or detect the last one.
        frmSetup.lstDir.SelectedIndex = index

        ' Each list item holds "source, destination", the source ending in "\"; split at the first
        ' "\, ", element 0 is the source without that "\" and element 1 the destination.
        Dim splitStr As Array = Split(frmSetup.lstDir.SelectedItem, "\, ", 2)

        Dim strDestination As String = splitStr(1).ToString

        ' Month and day carry no leading zero, so folder names made from %date% do not sort by
        ' date.
        strDestination = Replace(strDestination, "%date%", String.Concat(Date.Now.Month.ToString, "-", Date.Now.Day.ToString, "-", Date.Now.Year.ToString))

        strDestination = Replace(strDestination, "%weekday%", Date.Today.DayOfWeek.ToString)

        strDestination = Replace(strDestination, "%month%", returnMonth(Date.Today.Month))

        Try

            ' Operation numbers are 1-based, one per list entry.
            If demoVersion = False Then UI.Operation = frmSetup.lstDir.SelectedIndex + 1 'Get operation

            UI.FileSource = splitStr(0).ToString + "\"

            UI.FileDestination = strDestination

            UI.Overwrite = frmSetup.chkOverWrite.Checked

            UI.CopyFull()

            UI.Visible = True

        Catch ex As Exception

        End Try

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Cancelling keeps the form up while the copy is stopped, the log is saved and the message
        ' box is shown; the End below then ends the process anyway.
        e.Cancel = True 'delay closing of form.

        'remove keyboard hooks
        Keyboard.UnhookKeyboard()

        'if we are in the process of copying, abort
        If UI.Status = CopyUI.CopyStatus.operationInProgress Then UI.StopCopy("Shutdown")

        If frmSetup.chkGenerateLog.Checked Then UI.SaveLog(frmSetup.txtLog.Text)

        If UI.HasErrors Then
            showCursors()
            If MsgBox(My.Resources.strErrorLog, MsgBoxStyle.YesNo, "LORRELIA") = MsgBoxResult.Yes Then loadLogViewer()
        End If

        End

    End Sub

    Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove


        If isActive = False Then
            'Just store the mouse's current location
            mouseLocation = Control.MousePosition

            'And set this to true so the next time the event is fired,
            'it will actually check for movement
            isActive = True
        Else
            'Check to see if the mouse's current position is within 10
            'pixels of the where the form originally was when the user
            'moved the mouse


            If Math.Abs(Control.MousePosition.X - mouseLocation.X) > 10 OrElse Math.Abs(Control.MousePosition.Y - mouseLocation.Y) > 10 Then

                'Get out!

                'if we are in the process of copying, abort
                If UI.Status = CopyUI.CopyStatus.operationInProgress Then UI.StopCopy("MouseMove")

                ' Closing runs frmMain_FormClosing, which saves the log and ends the program.
                Me.Close()
            End If

        End If

    End Sub

    Private Sub frmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        'if we are in the process of copying, abort
        If UI.Status = CopyUI.CopyStatus.operationInProgress Then UI.StopCopy("KeyPress")

        'Close the form
        Me.Close()

    End Sub

    Private Sub timerFade_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerFade.Tick

        Try
            Opacity += 0.05
            If Opacity = 1 Then timerFade.Enabled = False
        Catch
            'this is done to fix a known problem where the max value of Opacity is really 0.99
            'runs into a problem where it stops looping at 1.04999999...
            Opacity = 1
            timerFade.Enabled = False
        End Try

    End Sub

    Private Sub UI_OnStatusUpdate() Handles UI.OnStatusUpdate

        ' In demo mode finished operations never chain, so only the first entry runs and no
        ' statistics are saved.
        If demoVersion = True Then Exit Sub

        'if fileDirectory copy has been finished
        If UI.Status = CopyUI.CopyStatus.operationFinished Then
            'save statistics
            saveStatistics()

            'if we just finished performing the last operation
            If frmSetup.lstDir.SelectedIndex = frmSetup.lstDir.Items.Count - 1 Then
                UI.updateStatus("All operations have been completed!")
                'Begin timer to launch the selected screensaver
                If frmSetup.chkSS.Checked Then
                    ' The trackbar value is used directly as milliseconds; Timer.Interval rejects
                    ' zero.
                    timerLaunch.Interval = frmSetup.tbLaunchTime.Value
                    timerLaunch.Enabled = True
                End If
            Else
                'start next copy operation
                launchBackup(frmSetup.lstDir.SelectedIndex + 1)
            End If

            'if error has been encountered
        ElseIf UI.Status = CopyUI.CopyStatus.error_Occured Then
            'save statistics
            saveStatistics()

            ' An error still moves on to the next entry, so one failed copy does not stop the ones
            ' after it.
            If frmSetup.lstDir.SelectedIndex = frmSetup.lstDir.Items.Count - 1 Then
                UI.updateStatus("All operations have been completed!")
                'begin timer to launch the selected screensaver
                If frmSetup.chkSS.Checked Then 'Launch screensaver
                    timerLaunch.Interval = frmSetup.tbLaunchTime.Value
                    timerLaunch.Enabled = True
                End If
            Else
                launchBackup(frmSetup.lstDir.SelectedIndex + 1)
            End If
        End If

    End Sub

    Private Sub timerLaunch_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerLaunch.Tick

        ' Disabled first so a failed launch is not retried on every tick.
        timerLaunch.Enabled = False

        'Execute screen saver
        Try
            ' Waits for the launched screen saver to exit before closing this one.
            Shell(frmSetup.cmbSS.SelectedItem.ToString & " /s", AppWinStyle.NormalFocus, True)
            Me.Close()
        Catch ex As Exception
            UI.updateStatus("The "".scr"" specified could not be executed!")
        End Try


    End Sub
End Class
