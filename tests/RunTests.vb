Imports Settings = CalbeMex.My.MySettings

''' <summary>
''' xUnit builds a new instance for each test, so each test gets its own empty source and target
''' folders, while the Logs folder beside the test assembly is shared by all tests.
''' </summary>
Public Class RunTests
    ''' <summary>
    ''' Script holds an empty line and a whitespace-only line; Sent is what SaveAs appends after the
    ''' file content for it: the semicolon turned into a carriage return, both blank lines gone, and
    ''' each command ended by a line feed.
    ''' </summary>
    Private Const Script = "_ZOOM;_E" & vbLf & vbLf & "  " & vbLf & "_QSAVE"
    Private Const Sent = "_ZOOM" & vbCr & "_E" & vbLf & "_QSAVE" & vbLf
    Private ReadOnly tSource As String = NewFolder()
    Private ReadOnly tTarget As String = NewFolder()
    Private ReadOnly tLogs As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Logs")

    Private Function PrepareForm(depth As Integer, doSave As Boolean) As BulkFileEditing
        ' Of the five files, the type filter drops teil.txt and the name filter "*teil*" drops
        ' anders.dwg, leaving three when subfolders are searched and two, teil1.dwg and teil2.dxf,
        ' for the top folder alone.
        Directory.CreateDirectory(Path.Combine(tSource, "unter"))
        For Each name In {"teil1.dwg", "teil2.dxf", "anders.dwg", "teil.txt", "unter/teil3.dwg"}
            File.WriteAllText(Path.Combine(tSource, name), "Inhalt " & name & vbLf)
        Next
        With Settings.Default
            .as_SourceDirectory = tSource
            .as_TargetDirectory = tTarget
            .as_FileNameFilter = "*.dwg|*.dxf"
            .as_Filter = "*teil*"
            .as_Commands = Script
            ' The acad.exe beside the test assembly exits at once; the run then works through the
            ' object that CreateObject returns.
            .as_AutodeskInstallLocation = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "acad.exe")
            .as_AutodeskParameters = "/nologo"
            ' With a restart after every 2 files, the three-file run restarts AutoCAD exactly
            ' once, as the log check expects.
            .as_AmountOfFilesTillAcadRestart = 2
            .Save()
        End With
        Dim form = OpenForm()
        ' Index 0 searches the top folder only and index 1 all subfolders, as the two tests' file
        ' counts show.
        form.drp_FileDeepnessSelector.SelectedIndex = depth
        form.DoSave.Checked = doSave
        Return form
    End Function

    ''' <summary>Clicks Start, which gathers the files and meets the licence check, then does what its True branch does.</summary>
    Private Shared Sub StartBehindTheLicenceCheck(form As BulkFileEditing)
        ' The click gathers the files into tFiles, but ISH_isregistered always returns False, so
        ' the worker is not started and the next lines set up the run by hand.
        form.btn_Start.PerformClick()
        ' The commands are copied into tCommands before RunWorkerAsync, Maximum gives the 3/3
        ' count, and tAsyncDoWork True lets the worker go on instead of holding as it does on
        ' Pause.
        SetField(form, "tCommands", form.txt_ChosenCommands.Text)
        form.ProgressBar.Maximum = CType(GetField(form, "tFiles"), List(Of FileInfo)).Count
        SetField(form, "tAsyncDoWork", True)
        form.AcadWorker.RunWorkerAsync()
    End Sub

    Private Function Saved() As String()
        ' Paths are made relative to the target and sorted, so the result can be compared with a
        ' fixed array.
        Return Directory.GetFiles(tTarget, "*", SearchOption.AllDirectories).Select(Function(f) f.Substring(tTarget.Length + 1)).OrderBy(Function(f) f).ToArray()
    End Function

    Private Function LogFiles() As String()
        ' Before any run the Logs folder may not exist, and that counts as no logs.
        Return If(Directory.Exists(tLogs), Directory.GetFiles(tLogs, "BFE-log-*.log"), {})
    End Function

    Private Function NewestLog() As String
        ' Last throws when there is no log, so this is called only after a run.
        Return File.ReadAllText(LogFiles().OrderBy(Function(f) File.GetLastWriteTime(f)).Last())
    End Function

    <Fact>
    Public Sub StartGathersTheFilesButTheLicenceCheckRefusesTheRun()
        Dim logsBefore = LogFiles().Length
        Dim form = PrepareForm(1, True)
        form.btn_Start.PerformClick()
        ' The condition never turns False, so the loop pumps for one second, long enough for a
        ' started worker to show as busy.
        PumpWhile(Function() True, 1)

        Assert.Equal(3, CType(GetField(form, "tFiles"), List(Of FileInfo)).Count)
        Assert.False(form.txt_SourceDirectory.Enabled)
        Assert.False(form.AcadWorker.IsBusy)
        Assert.Empty(Saved())
        Assert.Equal(logsBefore, LogFiles().Length)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheRunSavesEachTakenFileMirroredWithItsCommandsLogsItAndWritesTheScriptBackOnClosing()
        Dim form = PrepareForm(1, True)
        StartBehindTheLicenceCheck(form)
        ' The 60-second default caps the wait if the worker hangs.
        PumpWhile(Function() form.AcadWorker.IsBusy)

        Assert.Equal({"teil1.dwg", "teil2.dxf", "unter/teil3.dwg"}, Saved())
        Assert.Equal("Inhalt unter/teil3.dwg" & vbLf & Sent, File.ReadAllText(Path.Combine(tTarget, "unter", "teil3.dwg")))
        Assert.Equal("Fertig!", form.ProgressName.Text)
        Assert.Equal("3/3", form.ProgressCount.Text)
        Dim log = NewestLog()
        Assert.Contains("Acad Starting", log)
        ' Splitting on the carriage return leaves a line feed at the front of later pieces, which
        ' EndsWith does not mind.
        Assert.Single(log.Split(vbCr).Where(Function(l) l.EndsWith("Acad Restarting")))
        Assert.Contains("Total Time", log)

        ' A second batch with a file fewer: after the run, Pause and then Fortsetzen (Start) gather the files again.
        File.Delete(Path.Combine(tSource, "teil2.dxf"))
        ' Pause on a finished run, then Start again, gathers the files anew, so the deleted
        ' teil2.dxf brings the count down to 2/2.
        form.btn_Stop.PerformClick()
        StartBehindTheLicenceCheck(form)
        PumpWhile(Function() form.AcadWorker.IsBusy)
        Assert.Equal("2/2", form.ProgressCount.Text)
        log = NewestLog()
        ' The newest log names its start once, so the second run does not add a second start line
        ' to the first run's log.
        Assert.Single(log.Split(vbCr).Where(Function(l) l.EndsWith("Logging Started")))

        ' The edit is lost on closing: the box and the saved setting both hold Script again, the
        ' commands the run was started with.
        form.txt_ChosenCommands.Text = "geändert"
        form.Close()
        Assert.Equal(Script, form.txt_ChosenCommands.Text)
        Settings.Default.Reload()
        Assert.Equal(Script, Settings.Default.as_Commands)
    End Sub

    <Fact>
    Public Sub OnlyTheTopFolderAndNothingSavedWithoutDateienSpeichern()
        ' Depth 0 with saving off still works through teil1.dwg and teil2.dxf, but nothing reaches
        ' the target.
        Dim form = PrepareForm(0, False)
        StartBehindTheLicenceCheck(form)
        PumpWhile(Function() form.AcadWorker.IsBusy)

        Assert.Equal("2/2", form.ProgressCount.Text)
        Assert.Empty(Saved())
        form.Close()
    End Sub

    <Fact>
    Public Sub PauseHoldsTheWorkerUntilItIsResumed()
        Dim form = PrepareForm(1, True)
        StartBehindTheLicenceCheck(form)
        ' Pausing straight after the start holds the worker: two seconds later it is still busy,
        ' nothing is saved and Start reads Fortsetzen.
        form.btn_Stop.PerformClick()
        PumpWhile(Function() True, 2)

        Assert.True(form.AcadWorker.IsBusy)
        Assert.Empty(Saved())
        Assert.Equal("Fortsetzen", form.btn_Start.Text)

        form.btn_Start.PerformClick()
        ' The resume click meets the licence check again and does not set tAsyncDoWork, so setting
        ' it here lets the held worker go on through all three files.
        SetField(form, "tAsyncDoWork", True)
        PumpWhile(Function() form.AcadWorker.IsBusy)
        Assert.Equal(3, Saved().Length)
        form.Close()
    End Sub

End Class
