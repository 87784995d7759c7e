Namespace FileIO

    ' Copies a source folder tree into a destination folder in the background, shows what it is
    ' doing and keeps a log of the run.
    Public Class CopyUI

        ''' <summary>
        ''' Status is error_Occured only after a copy that logged an error ends on its own; StopCopy
        ''' always leaves operationFinished.
        ''' </summary>
        Public Enum CopyStatus
            operationFinished
            operationInProgress
            error_Occured
        End Enum

        ' Raised on the form's thread when a copy ends, unless it was stopped.
        Public Event OnStatusUpdate()

        Private source As String
        Private destination As String
        Private overwriteFiles As Boolean
        Private operationNumber As Integer
        Private copyStatusValue As CopyStatus = CopyStatus.operationFinished
        ''' <summary>
        ''' runErrors is never cleared here, so HasErrors stays true for later copies by the same
        ''' instance; copyErrors is reset by each CopyFull.
        ''' </summary>
        Private runErrors As Boolean = False
        Private copyErrors As Boolean = False
        ''' <summary>
        ''' Read by the copy thread before each file and each subfolder; it also makes copyEnded do
        ''' nothing.
        ''' </summary>
        Private stopRequested As Boolean = False
        Private copiedCount As Integer = 0
        Private doneCount As Integer = 0
        ''' <summary>
        ''' totalCount is counted over the whole tree before any copying; doneCount counts every
        ''' file visited, whether copied, skipped or failed.
        ''' </summary>
        Private totalCount As Integer = 0
        Private copyThread As Threading.Thread
        ''' <summary>
        ''' Written by both threads, so every access goes through SyncLock on this builder.
        ''' </summary>
        Private log As New System.Text.StringBuilder
        ' Created on the form's thread, so the copy thread can hand work back to it.
        Private context As New WindowsFormsSynchronizationContext

        Public Property FileSource() As String
            Get
                Return source
            End Get
            Set(ByVal value As String)
                source = value
            End Set
        End Property

        Public Property FileDestination() As String
            Get
                Return destination
            End Get
            Set(ByVal value As String)
                destination = value
            End Set
        End Property

        ' Replace existing files even when they are not older than the source.
        Public Property Overwrite() As Boolean
            Get
                Return overwriteFiles
            End Get
            Set(ByVal value As Boolean)
                overwriteFiles = value
            End Set
        End Property

        ' The entry's 1-based number, shown and logged.
        Public Property Operation() As Integer
            Get
                Return operationNumber
            End Get
            Set(ByVal value As Integer)
                operationNumber = value
            End Set
        End Property

        Public ReadOnly Property Status() As CopyStatus
            Get
                Return copyStatusValue
            End Get
        End Property

        ' Whether any copy of this run met an error.
        Public ReadOnly Property HasErrors() As Boolean
            Get
                Return runErrors
            End Get
        End Property

        ' Files copied by the last copy.
        Public ReadOnly Property FilesCopied() As Integer
            Get
                Return copiedCount
            End Get
        End Property

        ''' <summary>
        ''' Returns at once and leaves the work to a background thread. It touches form controls, so
        ''' call it on the form's thread; the end is reported through OnStatusUpdate.
        ''' </summary>
        Public Sub CopyFull()
            stopRequested = False
            copyErrors = False
            copiedCount = 0
            doneCount = 0
            totalCount = 0
            copyStatusValue = CopyStatus.operationInProgress
            Dim text As String = "Operation " + operationNumber.ToString + ": copying " + source + " to " + destination
            writeLog(text)
            updateStatus(text)
            pbProgress.Value = 0
            copyThread = New Threading.Thread(AddressOf copyWork)
            copyThread.IsBackground = True
            copyThread.Start()
        End Sub

        ''' <summary>
        ''' Join waits until the copy thread leaves its current file. The copyEnded that the thread
        ''' still posts then returns early, so OnStatusUpdate is not raised. Post does not wait for
        ''' the form's thread, so the Join cannot deadlock with it.
        ''' </summary>
        Public Sub StopCopy(ByVal reason As String)
            stopRequested = True
            If copyThread IsNot Nothing Then copyThread.Join()
            copyStatusValue = CopyStatus.operationFinished
            Dim text As String = "Copy stopped: " + reason
            writeLog(text)
            updateStatus(text)
        End Sub

        ' Appends this run's log to the file.
        Public Sub SaveLog(ByVal path As String)
            ' The builder is not cleared, so saving twice writes the same lines twice; what the
            ' file already holds is kept.
            SyncLock log
                File.AppendAllText(path, log.ToString)
            End SyncLock
        End Sub

        Public Sub updateStatus(ByVal text As String)
            lblStatus.Text = text
        End Sub

        ''' <summary>
        ''' Runs on the copy thread. An exception from listing or creating a folder is logged and
        ''' ends the whole copy; copyEnded is posted in every case.
        ''' </summary>
        Private Sub copyWork()
            Try
                If Directory.Exists(source) Then
                    totalCount = Directory.GetFiles(source, "*", SearchOption.AllDirectories).Length
                    copyFolder(source, destination)
                Else
                    logError("Source folder not found: " + source)
                End If
            Catch ex As Exception
                logError(ex.Message)
            End Try
            context.Post(AddressOf copyEnded, Nothing)
        End Sub

        ''' <summary>
        ''' Copies this folder's files, then recurses depth-first into its subfolders, creating each
        ''' destination folder even when it stays empty. A failed file is logged and skipped.
        ''' </summary>
        Private Sub copyFolder(ByVal sourceFolder As String, ByVal destinationFolder As String)
            Directory.CreateDirectory(destinationFolder)
            For Each sourceFile As String In Directory.GetFiles(sourceFolder)
                ' Exit Sub leaves only this level, but each caller checks the flag again before
                ' its next subfolder.
                If stopRequested Then Exit Sub
                Dim target As String = Path.Combine(destinationFolder, Path.GetFileName(sourceFile))
                Try
                    ' An existing file is kept unless Overwrite is set or the source is newer.
                    If overwriteFiles OrElse Not File.Exists(target) OrElse File.GetLastWriteTimeUtc(sourceFile) > File.GetLastWriteTimeUtc(target) Then
                        ' True is needed because the target may already exist here, for example
                        ' when the source is a day newer.
                        File.Copy(sourceFile, target, True)
                        copiedCount += 1
                        writeLog("Copied " + sourceFile + " to " + target)
                    End If
                Catch ex As Exception
                    logError("Could not copy " + sourceFile + ": " + ex.Message)
                End Try
                doneCount += 1
                ' The path is handed to showProgress as its state.
                context.Post(AddressOf showProgress, sourceFile)
            Next
            For Each folder As String In Directory.GetDirectories(sourceFolder)
                If stopRequested Then Exit Sub
                copyFolder(folder, Path.Combine(destinationFolder, Path.GetFileName(folder)))
            Next
        End Sub

        ''' <summary>
        ''' Maximum is set before Value and kept at least 1, so a totalCount of 0 still gives a
        ''' valid bar. Value is clamped in case files added after counting push doneCount past
        ''' totalCount.
        ''' </summary>
        Private Sub showProgress(ByVal state As Object)
            pbProgress.Maximum = Math.Max(totalCount, 1)
            pbProgress.Value = Math.Min(doneCount, pbProgress.Maximum)
            lblFile.Text = doneCount.ToString + " of " + totalCount.ToString + ": " + state.ToString
        End Sub

        Private Sub copyEnded(ByVal state As Object)
            If stopRequested Then Exit Sub
            ' For example, entry 2 with 3 files copied and one failure logs "Operation 2 ended: 3
            ' file(s) copied, with errors" and has status error_Occured.
            copyStatusValue = If(copyErrors, CopyStatus.error_Occured, CopyStatus.operationFinished)
            Dim text As String = "Operation " + operationNumber.ToString + " ended: " + copiedCount.ToString + " file(s) copied" + If(copyErrors, ", with errors", "")
            writeLog(text)
            updateStatus(text)
            RaiseEvent OnStatusUpdate()
        End Sub

        Private Sub logError(ByVal text As String)
            copyErrors = True
            runErrors = True
            writeLog("Error: " + text)
        End Sub

        Private Sub writeLog(ByVal text As String)
            SyncLock log
                log.AppendLine(Date.Now.ToString + "  " + text)
            End SyncLock
        End Sub

    End Class

End Namespace
