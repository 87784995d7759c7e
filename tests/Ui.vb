<Assembly: Apartment(Threading.ApartmentState.STA)>

' Drives the programs' forms from a test as a user would: clicks, answers dialogs and waits.
Module Ui

    Private answering As New List(Of Timer)

    ' The screen saver's forms, as the program itself reaches them.
    Public ReadOnly Property Setup() As valvaLia.frmSetup
        Get
            Return valvaLia.My.MyProject.Forms.frmSetup
        End Get
    End Property

    Public ReadOnly Property Saver() As valvaLia.frmMain
        Get
            Return valvaLia.My.MyProject.Forms.frmMain
        End Get
    End Property

    ' Fresh forms, no stored settings and an unregistered copy for each test.
    Public Sub Reset()
        For Each timer As Timer In answering
            timer.Stop()
        Next
        answering.Clear()
        With valvaLia.My.MyProject.Forms
            .frmSetup = Nothing
            .frmMain = Nothing
            .frmedit = Nothing
        End With
        valvaLia.LogViewer.My.MyProject.Forms.frmMain = Nothing
        Try
            DeleteSetting("valvaLia")
        Catch ex As ArgumentException
        End Try
        Registration.PurchaseService.registered = False
        ' Closed windows go once their messages are handled.
        Pump(100)
    End Sub

    ' Raises the control's event as a user's click does, without showing its form: closing a shown
    ' setup or screen saver form would end the test run through its End.
    Public Sub Click(ByVal target As Control, Optional ByVal handler As String = "OnClick")
        target.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ' Answers the dialogs that show next, in turn, each by clicking the button with that text,
    ' after running first on that dialog where given. Returns the titles of the dialogs answered.
    Public Function Answer(ByVal buttons() As String, Optional ByVal first As Action(Of Form) = Nothing) As List(Of String)
        Dim titles As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       Dim button As Button = findButton(dialog, buttons(titles.Count))
                                       If button IsNot Nothing AndAlso dialog.Visible Then
                                           titles.Add(dialog.Text)
                                           If titles.Count = buttons.Length Then timer.Stop()
                                           If first IsNot Nothing Then first(dialog)
                                           button.PerformClick()
                                           Exit Sub
                                       End If
                                   Next
                               End Sub
        answering.Add(timer)
        timer.Start()
        Return titles
    End Function

    Private Function findButton(ByVal parent As Control, ByVal text As String) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text.Replace("&", "") = text Then Return child
            Dim found As Button = findButton(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' Whether the control is set to show, read with it off its form, which the tests never show.
    Public Function Shown(ByVal target As Control) As Boolean
        target.Parent = Nothing
        Return target.Visible
    End Function

    Public Sub WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        While Not condition()
            If Date.Now > deadline Then Assert.Fail("Timed out waiting")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' Lets the forms handle what is queued for this long.
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim deadline As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "valvaLiaTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ' A folder holding files named as given, each containing its own name.
    Public Function FolderWith(ByVal ParamArray names() As String) As String
        Dim folder As String = NewFolder()
        For Each name As String In names
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(folder, name)))
            File.WriteAllText(Path.Combine(folder, name), name)
        Next
        Return folder
    End Function

    ' A program named as given, in a folder put first on PATH, that writes the folder it runs in
    ' and its arguments to the file returned.
    Public Function FakeProgram(ByVal name As String, Optional ByVal folder As String = Nothing) As String
        If folder Is Nothing Then folder = NewFolder()
        Dim output As String = Path.Combine(folder, name + ".out")
        File.WriteAllText(Path.Combine(folder, name), "#!/bin/sh" + vbLf + "echo ""$PWD|$*"" >> '" + output + "'" + vbLf)
        Process.Start("chmod", "+x '" + Path.Combine(folder, name) + "'").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder + ":" + Environment.GetEnvironmentVariable("PATH"))
        Return output
    End Function

End Module
