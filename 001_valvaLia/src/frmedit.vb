''' <summary>
''' Edits one source and destination folder pair from the list in frmSetup. loadData must be called
''' first: it fills both text boxes, stores the row index and checks the radio button that matches
''' the placeholder found in the destination. The TextChanged handlers keep both paths ending in a
''' backslash. Each radio handler calls filterText, which strips any placeholder segment and appends
''' the one for the checked button. Saving rebuilds the setup list, replacing the stored row with
''' "source, destination" text.
''' </summary>
Public Class frmedit
    ''' <summary>
    ''' Stays -1 until loadData runs, and no list row matches -1 in cmdSave_Click, so every row
    ''' would then be copied unchanged.
    ''' </summary>
    Dim indexnum As Integer = -1
    Public Sub loadData(ByVal source As String, ByVal destination As String, ByVal index As Integer)
        txtSource.Text = source
        txtDestination.Text = destination
        indexnum = index
        ' Setting Checked raises CheckedChanged, so filterText runs from here and may move the
        ' matching placeholder segment to the end of the destination.
        If txtDestination.Text.Contains("%date%") Or txtDestination.Text.Contains("%weekday%") Or txtDestination.Text.Contains("%month%") Then
            If txtDestination.Text.Contains("%date%") Then
                radioDate.Checked = True
            End If
            If txtDestination.Text.Contains("%weekday%") Then
                radioWeekday.Checked = True
            End If
            If txtDestination.Text.Contains("%month%") Then
                radioMonth.Checked = True
            End If
        Else
            radioNothing.Checked = True
        End If

    End Sub

    Private Sub txtDestination_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDestination.TextChanged
        ' Any edit to either box fixes both paths. Appending the backslash changes Text again and
        ' re-enters this handler once, and that second pass stops because the backslash is now
        ' there. For example, "C:\data" becomes "C:\data\", and a cleared box becomes "\".
        If Microsoft.VisualBasic.Strings.Right(txtSource.Text, 1) <> "\" Then
            txtSource.Text = txtSource.Text & "\"
        End If
        If Microsoft.VisualBasic.Strings.Right(txtDestination.Text, 1) <> "\" Then
            txtDestination.Text = txtDestination.Text & "\"
        End If
    End Sub

    Private Sub txtSource_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSource.TextChanged
        If Microsoft.VisualBasic.Strings.Right(txtSource.Text, 1) <> "\" Then
            txtSource.Text = txtSource.Text & "\"
        End If
        If Microsoft.VisualBasic.Strings.Right(txtDestination.Text, 1) <> "\" Then
            txtDestination.Text = txtDestination.Text & "\"
        End If
    End Sub

    Private Sub cmdBrowseSource_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrowseSource.Click
        ' Cancelling the dialog leaves the path unchanged.
        If FBD.ShowDialog() <> DialogResult.OK Then Exit Sub
        If Not FBD.SelectedPath = Nothing Then
            txtSource.Text = FBD.SelectedPath
        End If
    End Sub

    Private Sub cmdBrowseDestination_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrowseDestination.Click
        If FBD.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Checking radioNothing runs filterText before the new path is set, so the chosen folder
        ' starts with no placeholder.
        radioNothing.Checked = True
        If Not FBD.SelectedPath = Nothing Then
            txtDestination.Text = FBD.SelectedPath
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' A cleared box turns into "\" because of the TextChanged handlers, so these two checks
        ' treat either "" or "\" as an empty source or destination.
        If txtSource.Text = "\" Or txtDestination.Text = "" Then
            Return
        End If
        If txtSource.Text = "" Or txtDestination.Text = "\" Then
            Return
        End If
        Dim arrayList As New ArrayList
        ' Selecting each index in turn makes SelectedItem return that row. The edited row is
        ' replaced, for example with "C:\a\, D:\b\%date%\".
        For index As Integer = 0 To frmSetup.lstDir.Items.Count - 1
            frmSetup.lstDir.SelectedIndex = index
            If frmSetup.lstDir.SelectedIndex <> indexnum Then
                arrayList.Add(frmSetup.lstDir.SelectedItem.ToString)
            Else
                arrayList.Add(Trim(txtSource.Text) & ", " & Trim(txtDestination.Text))
            End If
        Next
        ' The list is refilled from the copy in the same order.
        frmSetup.lstDir.Items.Clear()
        For index As Integer = 0 To arrayList.Count - 1
            frmSetup.lstDir.Items.Add(arrayList(index).ToString)
        Next
        Me.Close()
    End Sub

    Private Sub radioDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioDate.CheckedChanged
        filterText()
    End Sub

    Private Sub radioWeekday_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioWeekday.CheckedChanged
        filterText()
    End Sub

    Private Sub radioMonth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioMonth.CheckedChanged
        filterText()
    End Sub

    Private Sub radioNothing_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioNothing.CheckedChanged
        filterText()
    End Sub
    Private Sub filterText()
        ' Each placeholder is removed together with its trailing backslash, so "D:\b\%month%\"
        ' becomes "D:\b\". Then the segment for each checked button is appended. An empty
        ' destination returns early, so a placeholder is never added on its own.
        txtDestination.Text = Replace(txtDestination.Text, "%date%\", "")
        txtDestination.Text = Replace(txtDestination.Text, "%weekday%\", "")
        txtDestination.Text = Replace(txtDestination.Text, "%month%\", "")
        If txtDestination.Text = "" Then
            Return
        End If
        If radioDate.Checked = True Then
            txtDestination.Text = txtDestination.Text & "%date%\"
        End If
        If radioWeekday.Checked = True Then
            txtDestination.Text = txtDestination.Text & "%weekday%\"
        End If
        If radioMonth.Checked = True Then
            txtDestination.Text = txtDestination.Text & "%month%\"
        End If
    End Sub
End Class
