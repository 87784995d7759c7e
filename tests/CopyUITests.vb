' The copy rules and error paths of the screen saver's copy control (valvaLia.FileIO.CopyUI).
<TestFixture>
Public Class CopyUITests

    ''' <summary>
    ''' Set only by OnStatusUpdate, which a stopped copy never raises.
    ''' </summary>
    Private ended As Boolean

    Private Function startCopy(ByVal source As String, ByVal destination As String, Optional ByVal overwrite As Boolean = False) As valvaLia.FileIO.CopyUI
        Dim copy As New valvaLia.FileIO.CopyUI With {.FileSource = source + "\", .FileDestination = destination + "\", .Overwrite = overwrite}
        ended = False
        ' The handler is attached before CopyFull, so an early end is not missed.
        AddHandler copy.OnStatusUpdate, Sub() ended = True
        copy.CopyFull()
        Return copy
    End Function

    ''' <summary>
    ''' Waits for OnStatusUpdate, so use it only for copies that are not stopped.
    ''' </summary>
    Private Function copyAll(ByVal source As String, ByVal destination As String, Optional ByVal overwrite As Boolean = False) As valvaLia.FileIO.CopyUI
        Dim copy As valvaLia.FileIO.CopyUI = startCopy(source, destination, overwrite)
        WaitUntil(Function() ended)
        Return copy
    End Function

    <Test>
    Public Sub AnExistingFileIsReplacedOnlyWhenTheSourceIsNewerOrOverwriteIsSet()
        Dim source As String = FolderWith("older.txt", "newer.txt")
        Dim destination As String = FolderWith("older.txt", "newer.txt")
        ' The source's older.txt is a day old, while the destination's copy is rewritten now, so
        ' that copy is kept. The destination's newer.txt is two days old, so the source's file
        ' replaces it, which makes one file copied.
        File.SetLastWriteTime(Path.Combine(source, "older.txt"), Date.Now.AddDays(-1))
        File.SetLastWriteTime(Path.Combine(destination, "newer.txt"), Date.Now.AddDays(-2))
        File.WriteAllText(Path.Combine(destination, "older.txt"), "kept")

        Dim copy As valvaLia.FileIO.CopyUI = copyAll(source, destination)
        Assert.That(copy.Status, [Is].EqualTo(valvaLia.FileIO.CopyUI.CopyStatus.operationFinished))
        Assert.That(copy.FilesCopied, [Is].EqualTo(1))
        Assert.That(File.ReadAllText(Path.Combine(destination, "older.txt")), [Is].EqualTo("kept"))

        ' With Overwrite set, both files are replaced, so older.txt gets the source's contents
        ' back.
        copyAll(source, destination, True)
        Assert.That(File.ReadAllText(Path.Combine(destination, "older.txt")), [Is].EqualTo("older.txt"))
    End Sub

    <Test>
    Public Sub AMissingSourceFolderIsAnErrorThatTheLogKeeps()
        Dim log As String = Path.Combine(NewFolder(), "valvaLia.log")
        ' The earlier content shows that SaveLog appends rather than replaces.
        File.WriteAllText(log, "earlier run" + vbLf)

        ' The missing folder is logged as an error, and the copy ends with error_Occured.
        Dim copy As valvaLia.FileIO.CopyUI = copyAll(NewFolder() + "/missing", NewFolder())
        copy.SaveLog(log)

        Assert.That(copy.Status, [Is].EqualTo(valvaLia.FileIO.CopyUI.CopyStatus.error_Occured))
        Assert.That(copy.HasErrors, [Is].True)
        Assert.That(File.ReadAllText(log), Does.StartWith("earlier run").And.Contain("Error: Source folder not found"))
    End Sub

    <Test>
    Public Sub AFileThatCannotBeCopiedIsAnErrorAndTheOthersAreStillCopied()
        Dim source As String = FolderWith("a.txt", "b.txt")
        Dim destination As String = NewFolder()
        ' Folders where a.txt would go.
        Directory.CreateDirectory(Path.Combine(destination, "a.txt", "a.txt"))

        ' File.Copy onto a folder path fails; the error is logged and b.txt is still copied.
        Dim copy As valvaLia.FileIO.CopyUI = copyAll(source, destination)

        Assert.That(copy.Status, [Is].EqualTo(valvaLia.FileIO.CopyUI.CopyStatus.error_Occured))
        Assert.That(File.ReadAllText(Path.Combine(destination, "b.txt")), [Is].EqualTo("b.txt"))
    End Sub

    <Test>
    Public Sub StopCopyStopsARunningCopyAndLogsWhy()
        ' Enough files that the copy is still running when StopCopy is called.
        Dim source As String = FolderWith(Enumerable.Range(1, 300).Select(Function(i) i.ToString + ".txt").ToArray())
        Dim destination As String = NewFolder()
        Dim log As String = Path.Combine(NewFolder(), "valvaLia.log")

        Dim copy As valvaLia.FileIO.CopyUI = startCopy(source, destination)
        copy.StopCopy("KeyPress")
        Pump(500)
        copy.SaveLog(log)

        Assert.That(copy.Status, [Is].Not.EqualTo(valvaLia.FileIO.CopyUI.CopyStatus.operationInProgress))
        ' After StopCopy, copyEnded returns early, so OnStatusUpdate is never raised.
        Assert.That(ended, [Is].False)
        Assert.That(Directory.GetFiles(destination).Length, [Is].LessThan(300))
        Assert.That(File.ReadAllText(log), Does.Contain("Copy stopped: KeyPress"))
    End Sub

End Class
