''' <summary>
''' Lets the user build a list of source and destination folder pairs and set related options. The
''' two path boxes keep a trailing backslash. The radio buttons rewrite a placeholder folder at the
''' end of the destination. Add joins both boxes into one list entry, which Edit later splits again
''' for frmEdit. While this form is open, frmMain is hidden and minimized, and closing this form by
''' any route ends the whole application.
''' </summary>
Public Class frmSetup
    ''' <summary>
    ''' Each box's handler checks both boxes, so editing either one normalises the other too.
    ''' Setting Text here raises TextChanged again, but on that pass the backslash is already there,
    ''' so the handler stops. A box the user empties turns straight into "\".
    ''' </summary>
    Private Sub txtSource_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSource.TextChanged
        If Microsoft.VisualBasic.Right(txtSource.Text, 1) <> "\" Then
            txtSource.Text = txtSource.Text + "\"
        End If
        If Microsoft.VisualBasic.Right(txtDestination.Text, 1) <> "\" Then
            txtDestination.Text = txtDestination.Text + "\"
        End If
    End Sub

    Private Sub txtDestination_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDestination.TextChanged
        If Microsoft.VisualBasic.Right(txtSource.Text, 1) <> "\" Then
            txtSource.Text = txtSource.Text + "\"
        End If
        If Microsoft.VisualBasic.Right(txtDestination.Text, 1) <> "\" Then
            txtDestination.Text = txtDestination.Text + "\"
        End If
    End Sub

    Private Sub cmdSave_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles cmdSave.Click
        saveSettings()
        Me.Close()
    End Sub

    Private Sub frmSetup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cursor.Show()
        frmMain.Visible = False
        frmMain.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub cmdCancel_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdBrowseSource_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdBrowseSource.Click
        If FBD.ShowDialog() <> DialogResult.OK Then Exit Sub
        If FBD.SelectedPath <> Nothing Then
            txtSource.Text = FBD.SelectedPath
        End If
    End Sub

    Private Sub cmdBrowseDestination_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdBrowseDestination.Click
        If FBD.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Checking radioNothing first runs filterText, which strips any placeholder from the old
        ' destination. The newly browsed path then starts with no placeholder folder.
        radioNothing.Checked = True
        If FBD.SelectedPath <> Nothing Then
            txtDestination.Text = FBD.SelectedPath
        End If
    End Sub

	''' <summary>
	''' End stops the process, so Save, Cancel and the title-bar close button all quit the program
	''' rather than returning to frmMain.
	''' </summary>
	Private Sub frmSetup_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        End
    End Sub


    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
		txtSource.Text = Nothing
		txtDestination.Text = Nothing
    End Sub

    Public Sub tbMove_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbMove.Scroll
		' The trackbar value is in milliseconds and is shown as seconds with decimals, e.g. 2500
		' becomes "(2.5" followed by strTimeValue and ")".
		lblMove.Text = "(" + (tbMove.Value / 1000).ToString + My.Resources.strTimeValue + ")"
    End Sub

	Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
		' The demo notice is only a message box, and the entry is still added after it.
		If frmMain.demoVersion = True Then
			MsgBox(My.Resources.strDemoVersion, MsgBoxStyle.Exclamation, Text)
		End If
		' Because of the TextChanged handlers, an emptied box holds "\" rather than "". Both
		' values are therefore treated as empty, for either box.
		If txtSource.Text = "\" Or txtDestination.Text = "" Then Exit Sub
		If txtSource.Text = "" Or txtDestination.Text = "\" Then Exit Sub
		' Entries are stored as "source, destination". The source ends in "\", so cmdEdit splits at
		' the first "\, ".
		lstDir.Items.Add(Trim(txtSource.Text) + ", " + Trim(txtDestination.Text))
	End Sub

    ''' <summary>
    ''' Rebuilds the list without the entry that was selected when the button was pressed. For
    ''' example, with A, B and C listed and B selected, the list becomes A and C. With nothing
    ''' selected, i is -1, so every entry is kept.
    ''' </summary>
    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Dim confirm As MsgBoxResult
        confirm = MsgBox(My.Resources.strConfirmRemove, MsgBoxStyle.YesNo, Text)
        Dim i As Integer
        i = lstDir.SelectedIndex
        If confirm = MsgBoxResult.Yes Then
            Dim confirmList As New ArrayList
            Dim intCtr As Integer
            Dim intShort As Integer

            For intCtr = 0 To Me.lstDir.Items.Count - 1
                ' The loop reads each item by selecting it in turn, so the original index has to
                ' be saved in i beforehand.
                lstDir.SelectedIndex = intCtr
                If lstDir.SelectedIndex <> i Then
                    confirmList.Add(Me.lstDir.SelectedItem.ToString)
                End If
            Next
            lstDir.Items.Clear()

            For intShort = 0 To confirmList.Count - 1
                lstDir.Items.Add(confirmList.Item(intShort).ToString())
            Next

        End If
    End Sub

    Private Sub cmdPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPurchase.Click
        frmpurchase.ShowDialog()
    End Sub

	Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
		Dim Items As Array
		' With no entry selected there is nothing to edit. Splitting at the first "\, " keeps a ", "
		' inside either path whole, and the source gets its "\" back.
		If lstDir.SelectedIndex = -1 Then Exit Sub
		Items = Split(lstDir.SelectedItem, "\, ", 2)
		frmEdit.loadData(Items(0) + "\", Items(1), lstDir.SelectedIndex)
		frmEdit.ShowDialog()
	End Sub
   
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Dim url As New Process
		url.StartInfo.FileName = "explorer.exe"
		url.StartInfo.Arguments = My.Resources.urlHelp
        url.Start()
    End Sub

    Private Sub cmdLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLog.Click
        loadLogViewer()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the one being checked, so
    ''' filterText runs twice per switch. This does no harm because filterText strips before it
    ''' appends.
    ''' </summary>
    Private Sub radioDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioDate.CheckedChanged
        filterText()
    End Sub

    Private Sub radioWeekday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioWeekday.CheckedChanged
        filterText()
    End Sub

    Private Sub radioMonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioMonth.CheckedChanged
        filterText()
    End Sub

    Private Sub radioNothing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioNothing.CheckedChanged
        filterText()

    End Sub

    Private Sub cmdUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpgrade.Click
        Dim url As New Process
		url.StartInfo.FileName = "explorer.exe"
		url.StartInfo.Arguments = My.Resources.urlUpgrade
        url.Start()
    End Sub

    Private Sub lstDir_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDir.DoubleClick
        ' Reuses the Edit handler, so its no-selection check applies here too.
        cmdEdit_Click(sender, System.EventArgs.Empty)
    End Sub


#Region "Filter Text"
    ''' <summary>
    ''' Removes every known placeholder folder, then appends the one for the checked radio button.
    ''' For example, "D:\Backup\%date%\" switched to weekday becomes "D:\Backup\" and then
    ''' "D:\Backup\%weekday%\". The trailing backslash kept by the TextChanged handlers makes the
    ''' placeholder its own folder level.
    ''' </summary>
    Private Sub filterText()
        txtDestination.Text = Replace(txtDestination.Text, "%date%\", "")
        txtDestination.Text = Replace(txtDestination.Text, "%weekday%\", "")
        txtDestination.Text = Replace(txtDestination.Text, "%month%\", "")

        ' An empty destination gets no placeholder appended.
        If txtDestination.Text = "" Then Exit Sub

        If radioDate.Checked Then
            txtDestination.Text = txtDestination.Text + "%date%\"
        End If

        If radioWeekday.Checked Then
            txtDestination.Text = txtDestination.Text + "%weekday%\"
        End If

        If radioMonth.Checked Then
            txtDestination.Text = txtDestination.Text + "%month%\"
        End If

    End Sub
#End Region

    Private Sub chkSS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSS.CheckedChanged
        ' The screensaver combo and the launch-time trackbar can only be changed while chkSS is
        ' ticked.
        cmbSS.Enabled = chkSS.Checked
        tbLaunchTime.Enabled = chkSS.Checked

    End Sub

    Public Sub tbLaunchTime_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLaunchTime.Scroll

        ' Converts milliseconds to whole seconds. Convert.ToInt32 rounds halves to the even
        ' number, so 2500 shows as 2 and 3500 shows as 4.
        lblLaunchTime.Text = "After " + Convert.ToString(Convert.ToInt32((tbLaunchTime.Value / 1000))) + " seconds:"
    End Sub
End Class
