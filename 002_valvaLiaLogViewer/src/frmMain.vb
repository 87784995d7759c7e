' Shows a plain-text log in a rich text box and lets the user reload, save a copy of, clear, print
' or send it. The shared fileName field is set once from the per-user settings on load, and the
' reload, clear and print handlers all use it. Load also fills the backup statistics labels and
' hides a task panel when the report library file is not in the working directory.
Imports System.IO
Public Class frmMain
    Public fileName As String = Nothing

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Without a stored path, the bare file name resolves against the current working
        ' directory.
        fileName = GetSetting("valvaLia", "DataSettings", "LogPath", "valvaLia.log")

        Try
            ' A failed load only warns, so the statistics below are still shown.
            RTB.LoadFile(fileName, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MessageBox.Show(My.Resources.exNoLog, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try


        If Not File.Exists("valvaLia.Report.dll") Then
            Me.TaskFrame3.Visible = False
        Else
            Me.TaskFrame3.Visible = True
        End If

        ' Missing settings come back as -1 or "-1", which marks the value as unavailable.
        Dim iCount As Integer = CInt(GetSetting("valvaLia", "Statistics", "FileCount", CStr(-1)))
        Dim sLastDate As String = GetSetting("valvaLia", "Statistics", "LastDate", "-1")
        Dim sLastTime As String = GetSetting("valvaLia", "Statistics", "LastTime", "-1")

        lblTime.Text = "At " + sLastTime
        lblDate.Text = "On " + sLastDate
        lblCount.Text = iCount.ToString + " file(s) backed up..."

        ' The label is filled first and then replaced if the value is missing, so a missing time
        ' shows "<unavailable>" rather than "At -1".
        If sLastTime = "-1" Then
            lblTime.Text = "<unavailable>"
        End If
        If sLastDate = "-1" Then
            lblDate.Text = "<unavailable>"
        End If
        If iCount = -1 Then
            lblCount.Text = "<unavailable>"
        End If

        ' Set a blank so it scrolls to the bottom of the file
        RTB.AppendText("")
        ' Putting the caret at the end of the text before scrolling brings the last log lines into
        ' view.
        RTB.SelectionStart = Len(RTB.Text)
        RTB.ScrollToCaret()
        RTB.Select()

    End Sub

    Private Sub lblSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSave.Click
        ' Get the file name and path. A cancel writes nothing, though an earlier save left FileName set.
        If SFD.ShowDialog() <> DialogResult.OK Then Exit Sub

        If Not SFD.FileName = Nothing Then
            Try
                ' This writes the box's current contents, which may differ from the file if it
                ' changed since the last reload.
                RTB.SaveFile(SFD.FileName, RichTextBoxStreamType.PlainText)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub

    Private Sub lblOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOpen.Click

        ' Reload the file
        Try
            ' Re-reading the file picks up lines written since the form loaded.
            RTB.LoadFile(fileName, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MessageBox.Show(My.Resources.exNoLog, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub lblClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClear.Click
        ' Clear the file using VB standard Commands

        Try
            ' Output mode truncates the file, so the old log is lost before the new line is
            ' written.
            FileOpen(1, fileName, OpenMode.Output)
            ' After a clear, the file holds this single line: the prefix plus the local date and
            ' time.
            PrintLine(1, "Log Cleared: " + Date.Now.ToString)
            FileClose(1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' Re-Load the file
        Try
            ' The reload runs even if the write failed, so the box still shows what is on disk.
            RTB.LoadFile(fileName, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MessageBox.Show(My.Resources.exNoLog, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub lblPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPrint.Click
        ' Send it to notepad for printing
        ' I know I could use the invisible web bowser thing, but with a word 
        ' wrapping textbox and all, this works better for now

        Try
            Dim Process As New Process
            With Process
                .StartInfo.FileName = "notepad.exe"
                ' Notepad opens the file on disk, not the box's text.
                .StartInfo.Arguments = fileName
                .StartInfo.WindowStyle = ProcessWindowStyle.Normal
                .Start()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub cmdSendReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSendReport.Click
        Dim iResult As Integer = MsgBox("Note: you are about to send your log file to Northwind Tools for analysis." + vbNewLine +
                                        "Are you sure you wish to continue?", MsgBoxStyle.YesNo, "Reporting Service")

        ' Nothing from this form is passed to SendFile.
        If iResult = vbYes Then
            valvaLia.Report.FTP.SendFile()
        End If
    End Sub
End Class
