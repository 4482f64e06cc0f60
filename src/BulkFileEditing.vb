' Runs a batch of drawing edits through a background worker, driven by a Windows Forms dialog.
' StartProcess locks the inputs, gathers files from the source folder and drops those that fail
' the name filters. It then starts AcadWorker, which opens each file through AppManager, sends the
' command lines, can save the file under the target folder, and closes it. The UI thread and the
' worker share form fields: tFiles, tCommands, tCurrProgress, tCurrFileName and the pause flag
' tAsyncDoWork. Log lines are buffered in tLogData and written to a timestamped file under the
' application folder when the batch ends, or when the form closes.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Threading
Imports ISH.RegUpdate.Registration

''' <summary>
''' The fields are shared by the UI thread and AcadWorker. StartProcess fills tFiles and tCommands
''' before the worker runs, and the worker resets tFiles once it finishes.
''' </summary>
Public Class BulkFileEditing


#Region "Variables"
    ''' <summary>
    ''' The UserState values passed to ReportProgress. Only NewFile updates the display.
    ''' </summary>
    Public Enum ProgressReport
        NewFile
        NewCommand
    End Enum

    Private ReadOnly SOFTWARECHOICES() As String = {"AutoCAD 2019", "AutoCAD 2020"}
    ''' <summary>
    ''' An index into SOFTWARECHOICES, so the second entry is selected on load.
    ''' </summary>
    Private Const SOFTWAREDEFAULT = 1
    Private ReadOnly SCRIPTSFOLDER As String = (Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\BFE_Scripts")
    ''' <summary>
    ''' A relative folder name, resolved against the application's base directory by GetFolderPath.
    ''' </summary>
    Private Const LOGFOLDER = "Logs"
    Private Const LOGFILENAME = "BFE-log-"


    Private tIsAllowedToStart As Boolean = False
    Private tCurrentPID As Integer = 0
    Private tAcadProcesses() As Process

    Private tSoftwareChoice As String = Nothing
    Private tWaitingForAcadBootup As Boolean = False
    Private tAcadUsable As Boolean = False

    Private tAsyncHasBeenStarted As Boolean = False
    ''' <summary>
    ''' The pause flag. StopInterop clears it and StartProcess sets it again. The worker spins in
    ''' its While loops while it is False.
    ''' </summary>
    Private tAsyncDoWork = True

    Private tCurrFileName As String = Nothing
    Private tCurrProgress As Integer = 0
    ''' <summary>
    ''' A sentinel put into tCurrFileName after the last file, so that UpdateProgressName shows the
    ''' finished text instead of a path.
    ''' </summary>
    Private tDoneCodewort As String = "D"
    Private tProgressString As String = ""

    Private tFiles As New List(Of FileInfo)
    Private tCommands As String = Nothing

    Private testfile As String = Nothing
    ''' <summary>
    ''' Captured on the UI thread in Load, so that DoWork can read controls through Send.
    ''' </summary>
    Private tContext As SynchronizationContext

    Private tLogData As New StringBuilder
    Private tLogFullPath As String = Nothing
    Private tStartTime As Date
#End Region

    Private Sub BulkFileEditing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Settings.Reload()
        btn_Stop.Enabled = False
        btn_Start.Enabled = False
        ' Start stays disabled until the source folder text names an existing directory.
        CheckIfSrcExistsAndUpdateUiAccordingly()

        SoftwareChooser.Items.Clear()
        SoftwareChooser.Items.AddRange(SOFTWARECHOICES)
        SoftwareChooser.SelectedIndex = SOFTWAREDEFAULT

        ' The item "Alle Unterordner" stands at the index of SearchOption.AllDirectories.
        drp_FileDeepnessSelector.SelectedIndex = SearchOption.AllDirectories

        LoadScriptDialog.InitialDirectory = SCRIPTSFOLDER
        SaveScriptDialog.InitialDirectory = SCRIPTSFOLDER
        tContext = SynchronizationContext.Current
    End Sub

#Region "AcadWorker"


    Private Sub AcadWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles AcadWorker.DoWork
        If tFiles.Count > 0 Then
            Dim AppMngr As New AppManager
            ' A new batch counts and logs from the start.
            tCurrProgress = 0
            tLogData.Clear()
            tStartTime = Now
            ' The file name carries the batch start time to the second, so runs started in
            ' different seconds log to different files.
            tLogFullPath = (GetFolderPath(LOGFOLDER) & "\" & LOGFILENAME & Format(tStartTime, "yyyyMMdd-HHmmss") & ".log")
            CreateFolderIfNotExists(LOGFOLDER)
            ' Creates the log file empty at once. The buffered text is appended only at the end of
            ' the batch or in FormClosing, which checks the file's line count.
            System.IO.File.Create(tLogFullPath).Dispose()
            LogAThing("Logging Started", False)

            ' The controls belong to the UI thread, so they are read there, through the context
            ' captured in Load. They stay locked while the run lasts.
            Dim saveFiles As Boolean, sourceDirectory As String = Nothing, targetDirectory As String = Nothing
            ' Send blocks until the delegate has run on the UI thread, so the three locals are set
            ' before the loop reads them.
            tContext.Send(Sub()
                              saveFiles = DoSave.Checked
                              sourceDirectory = txt_SourceDirectory.Text
                              targetDirectory = txt_TargetDirectory.Text
                          End Sub, Nothing)

            Dim cyc As Integer = 0
            For Each file As FileInfo In tFiles
                tCurrFileName = file.FullName

                ' Starts AppManager before the first file and again every
                ' as_AmountOfFilesTillAcadRestart files. With a setting of 10, GetAcad runs at cyc
                ' 0, 10, 20 and so on.
                If cyc = 0 OrElse (cyc Mod My.Settings.as_AmountOfFilesTillAcadRestart = 0) Then
                    If cyc = 0 Then
                        LogAThing("Acad Starting", True)
                    Else
                        LogAThing("Acad Restarting", True)
                    End If

                    tWaitingForAcadBootup = True
                    AppMngr.GetAcad(My.Settings.as_AutodeskInstallLocation, My.Settings.as_AutodeskParameters)
                    tWaitingForAcadBootup = False
                    LogAThing("Acad Started", True)
                End If

                AppMngr.OpenFile(file.FullName)
                AcadCommandStuff(AppMngr)

                ' Holds the worker here after the commands of a file while Stop is in effect.
                ' Pressing Start again sets the flag and lets the save and close go on.
                While Not tAsyncDoWork
                End While

                If saveFiles Then
                    Dim dirname = file.DirectoryName
                    ' Works only because AddBackSlashToPathsIfNeeded ended both folders with "\".
                    ' Source "C:\Src\", file "C:\Src\a\b.dwg" and target "D:\Out\" give "a\b.dwg"
                    ' and then "D:\Out\a\b.dwg".
                    Dim relativePath = file.FullName.Remove(0, sourceDirectory.Length)
                    Dim resultingpath = (targetDirectory & relativePath)
                    ' Path.Combine returns an absolute second argument unchanged, so GetFolderPath
                    ' leaves this full directory path as it is and does not put it under the base
                    ' directory.
                    CreateFolderIfNotExists(Path.GetDirectoryName(resultingpath))
                    AppMngr.SaveFileAs(resultingpath)
                    LogAThing("File Saved", True)
                End If

                AppMngr.CloseFile()
                LogAThing("File Closed", True)
                tCurrProgress += 1

                cyc += 1
            Next

            Dim totalTime As TimeSpan = Now.Subtract(tStartTime)
            LogAThing("Total Time: " & totalTime.ToString, True)

            tCurrFileName = tDoneCodewort
            ' With tCurrFileName set to the sentinel, this report makes the UI show the finished
            ' text and the final progress count.
            AcadWorker.ReportProgress(0, ProgressReport.NewFile)

            ' The whole buffered log is written in one append, after the timing entry.
            File.AppendAllText(tLogFullPath, tLogData.ToString)
        End If

        tCurrentPID = 0
        ' An empty list, so that the next Start gathers the files of a new batch.
        tFiles = New List(Of FileInfo)

    End Sub

    Private Sub AcadWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles AcadWorker.ProgressChanged
        ' Runs on the UI thread. NewCommand reports are received but change nothing on screen.
        Select Case e.UserState
            Case ProgressReport.NewCommand
            Case ProgressReport.NewFile
                UpdateProgressName()
            Case Else

        End Select

    End Sub

#End Region

#Region "ButtonsAndContextMenus"


    Private Sub btn_Start_Click(sender As Object, e As EventArgs) Handles btn_Start.Click
        ' Persists the current settings before the run, because the worker reads its restart
        ' interval and the install location from My.Settings.
        My.Settings.Save()
        StartProcess()
    End Sub

    Private Sub btn_Stop_Click(sender As Object, e As EventArgs) Handles btn_Stop.Click
        StopInterop()
    End Sub

    ''' <summary>
    ''' Copies the selection into tSoftwareChoice whenever it runs.
    ''' </summary>
    Private Sub SoftwareChooser_SelectedIndexChanged(sender As Object, e As EventArgs)
        tSoftwareChoice = SoftwareChooser.SelectedItem
    End Sub

#End Region

#Region "Starter"
    Private Sub StartProcess()
        AddBackSlashToPathsIfNeeded()
        If DoSave.Checked Then
            'this aint saving unless the directory existis m8y8
            CreateFolderIfNotExists(txt_TargetDirectory.Text)
        End If

        'start gui changes
        btn_SourceDirectory.Enabled = False
        btn_TargetDirectory.Enabled = False
        btn_LoadScript.Enabled = False
        btn_AutodeskLocation.Enabled = False

        txt_SourceDirectory.Enabled = False
        txt_TargetDirectory.Enabled = False
        txt_FileNameFilter.Enabled = False
        txt_FilterBox.Enabled = False
        txt_ChosenCommands.Enabled = False
        txt_AcadLocation.Enabled = False
        txt_AcadParameters.Enabled = False

        drp_FileDeepnessSelector.Enabled = False
        nmbr_AcadLoops.Enabled = False

        CloseEnable()
        'end gui changes

        'start filegathering stuff
        Dim dirInfo As New DirectoryInfo(txt_SourceDirectory.Text)
        ' The dropdown index is passed on as a SearchOption, so index 0 means the top folder only
        ' and index 1 means all subfolders.
        Dim fileDeepness As Integer = drp_FileDeepnessSelector.SelectedIndex

        Dim extensionList As String() = txt_FileNameFilter.Text.Split("|")
        ' Files are gathered only when the list is empty. When Start resumes after Stop, the batch
        ' keeps its existing list, because DoWork resets tFiles only at the end.
        If tFiles.Count = 0 Then
            For Each extension In extensionList
                Dim files = dirInfo.EnumerateFiles(extension, fileDeepness).ToArray
                tFiles.AddRange(files)
            Next
        End If

        Dim filterFiles = txt_FilterBox.Text.Split("|")
        Dim indicesToRemove As New List(Of Integer)
        If txt_FilterBox.Text <> String.Empty Then
            'remove files/directories that should not be worked on
            For Each file In tFiles
                For Each pattern In filterFiles
                    ' A file is marked as soon as it fails one pattern, so it must match every
                    ' pattern to stay. With "*Beispiel*|*Mustermann*", only names containing both
                    ' words remain. Both sides are lowercased, so the match ignores case.
                    If IO.Path.GetFileNameWithoutExtension(file.Name).ToLower Like pattern.ToLower = False Then
                        indicesToRemove.Add(tFiles.IndexOf(file))
                        Exit For
                    End If
                Next
            Next
        End If

        Dim removedCount As Integer = 0
        ' Indices were collected in ascending order. Each removal shifts the rest down by one, so
        ' removedCount compensates: [1, 3] becomes RemoveAt(1) and then RemoveAt(2).
        For Each index In indicesToRemove
            tFiles.RemoveAt(index - removedCount)
            removedCount += 1
        Next

        Dim fil As New FileInfo(System.Reflection.Assembly.GetExecutingAssembly().Location)

        ' Only when this registration check returns True are the commands captured and the worker
        ' started.
        If Registration.ISH_isregistered("CalbeMex", "5931", "2", fil.LastWriteTime.ToString("yyyyMMdd"), False, True, "", False) = True Then
            tCommands = txt_ChosenCommands.Text

            ProgressBar.Minimum = 0
            ProgressBar.Maximum = tFiles.Count
            ProgressCount.Text = "0/" & ProgressBar.Maximum
            ProgressName.Visible = True
            ProgressBar.Visible = True
            ProgressCount.Visible = True


            ' When resuming, the worker is still busy inside its pause loop. Setting the flag
            ' releases it, and RunWorkerAsync is skipped because IsBusy is True.
            tAsyncDoWork = True
            If AcadWorker.IsBusy = False Then
                AcadWorker.RunWorkerAsync()
            End If
            tAsyncHasBeenStarted = True
        End If
    End Sub

    ''' <summary>
    ''' Pauses the run and does not end it. The worker stops at the next flag check, which comes
    ''' after the current command or after a file's commands, and Start is relabelled so it can
    ''' resume.
    ''' </summary>
    Private Sub StopInterop()
        'stops the things running async and makes them sit in the corner until they are resumed/restarted
        btn_Start.Text = "Fortsetzen"
        btn_Start.Enabled = True
        btn_Stop.Enabled = False
        tAsyncDoWork = False
    End Sub

#End Region

#Region "UIEvents"

    Private Sub SourceDirectory_Click(sender As Object, e As EventArgs) Handles btn_SourceDirectory.Click
        Dim dialogRes = FolderBrowserDialog.ShowDialog()
        If dialogRes = DialogResult.OK Then
            txt_SourceDirectory.Text = FolderBrowserDialog.SelectedPath
        Else
        End If
    End Sub

    Private Sub SourceFileDirectoryTB_TextChanged(sender As Object, e As EventArgs) Handles txt_SourceDirectory.TextChanged
        'tb shows src folder selected
        CheckIfSrcExistsAndUpdateUiAccordingly()
    End Sub

    Private Sub TargetDirectory_Click(sender As Object, e As EventArgs) Handles btn_TargetDirectory.Click
        Dim dialogRes = FolderBrowserDialog.ShowDialog()
        If dialogRes = DialogResult.OK Then
            txt_TargetDirectory.Text = FolderBrowserDialog.SelectedPath
        Else
        End If
    End Sub


    Private Sub TargetDirectoryTB_TextChanged(sender As Object, e As EventArgs) Handles txt_TargetDirectory.TextChanged
        CheckIfSrcExistsAndUpdateUiAccordingly()
    End Sub


    Private Sub AutodeskLocationBTN_Click(sender As Object, e As EventArgs) Handles btn_AutodeskLocation.Click
        Dim dialogRes = AutodeskLocator.ShowDialog()
        If dialogRes = DialogResult.OK Then
            txt_AcadLocation.Text = AutodeskLocator.FileName
        Else
        End If

    End Sub

    ''' <summary>
    ''' The target controls are usable only while saving is switched on.
    ''' </summary>
    Private Sub DoSave_CheckedChanged(sender As Object, e As EventArgs) Handles DoSave.CheckedChanged
        Select Case DoSave.Checked
            Case True
                btn_TargetDirectory.Enabled = True
                txt_TargetDirectory.Enabled = True
            Case False
                btn_TargetDirectory.Enabled = False
                txt_TargetDirectory.Enabled = False
        End Select
    End Sub

#End Region

#Region "Enablers"

    Private Sub StartEnable()
        btn_Start.Enabled = True
        btn_Stop.Enabled = False
        SoftwareChooser.Enabled = True
        txt_ChosenCommands.Enabled = True
        DoSave.Enabled = True
    End Sub

    ''' <summary>
    ''' The counterpart of StartEnable: Start is locked and Stop is offered, as during a run or when
    ''' no source folder exists.
    ''' </summary>
    Private Sub CloseEnable()
        btn_Stop.Enabled = True
        btn_Start.Enabled = False
        SoftwareChooser.Enabled = False
        txt_ChosenCommands.Enabled = False
        DoSave.Enabled = False
    End Sub

#End Region

#Region "ProgressUpdate"

    Private Sub UpdateProgressName()
        Dim progressText As String

        If tCurrFileName = tDoneCodewort Then
            progressText = "Fertig!"
        Else
            ' Length − 1 keeps the source folder's trailing "\". Source "C:\Src\" (7 characters)
            ' and file "C:\Src\a\b.dwg" display "...\a\b.dwg".
            progressText = "Datei in Bearbeitung: ..." & tCurrFileName.Remove(0, txt_SourceDirectory.Text.Length - 1)
        End If

        ProgressName.Text = progressText
        UpdateProgressBar()
    End Sub

    Private Sub UpdateProgressBar()
        ProgressBar.Value = tCurrProgress
        ProgressCount.Text = ProgressBar.Value & "/" & ProgressBar.Maximum
    End Sub


#End Region

#Region "Checks"

    ''' <summary>
    ''' Only the source folder decides whether Start is enabled, even when the target text is what
    ''' changed.
    ''' </summary>
    Private Sub CheckIfSrcExistsAndUpdateUiAccordingly()
        If Directory.Exists(txt_SourceDirectory.Text) Then
            tIsAllowedToStart = True
            StartEnable()
        Else
            tIsAllowedToStart = False
            CloseEnable()
        End If
    End Sub

#End Region

#Region "SaveLoadScript"

    Private Sub SaveScript_Click(sender As Object, e As EventArgs) Handles btn_SaveScript.Click
        SaveScript()
    End Sub

    Private Sub LoadScript_Click(sender As Object, e As EventArgs) Handles btn_LoadScript.Click
        LoadScript()
    End Sub

    Private Sub SaveScript()
        Dim script As String = ""
        ' Once a run has started, the saved script is the command text captured at Start, not
        ' whatever the box now holds.
        If tAsyncHasBeenStarted = True Then
            script = tCommands
        Else
            script = txt_ChosenCommands.Text
        End If


        CreateFolderIfNotExists(SCRIPTSFOLDER)
        Dim dialogRes As DialogResult = SaveScriptDialog.ShowDialog
        If dialogRes = DialogResult.OK Then
            Dim filePath = SaveScriptDialog.FileName
            ' The dialog's FileName is a full path, so Path.Combine yields that path and the file
            ' can land outside SCRIPTSFOLDER.
            Dim totalFilePath = Path.Combine(SCRIPTSFOLDER, filePath)
            ' Create followed by Dispose leaves an empty file, so an existing script is replaced
            ' rather than appended to.
            System.IO.File.Create(totalFilePath).Dispose()
            System.IO.File.AppendAllText(totalFilePath, script)
        End If
    End Sub

    Private Sub LoadScript()
        Dim script As String = Nothing

        CreateFolderIfNotExists(SCRIPTSFOLDER)
        Dim dialogRes As DialogResult = LoadScriptDialog.ShowDialog
        If dialogRes = DialogResult.OK Then
            script = My.Computer.FileSystem.ReadAllText(LoadScriptDialog.FileName)
            ' Appends the loaded script to the current commands. A newline is inserted only when
            ' the last line of the box is not already empty, so scripts never run together on one
            ' line.
            If txt_ChosenCommands.Text.Length = 0 Then
                txt_ChosenCommands.Text = script
            ElseIf txt_ChosenCommands.Lines.Last.Length = 0 Then
                txt_ChosenCommands.Text = txt_ChosenCommands.Text & script
            Else
                txt_ChosenCommands.Text = txt_ChosenCommands.Text & vbLf & script
            End If
        End If
    End Sub

#End Region

#Region "Logging"


    Public Sub CreateFolderIfNotExists(ByRef tFolderName As String)
        Dim targetFolder = GetFolderPath(tFolderName)
        If Directory.Exists(targetFolder) = False Then
            Directory.CreateDirectory(targetFolder)
        End If
    End Sub

    Public Function GetFolderPath(ByRef tFolderName As String) As String
        Return System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, tFolderName)
    End Function

    ''' <summary>
    ''' When tNewLine is True, the entry is prefixed with a carriage return, so entries are
    ''' separated by vbCr. The first entry of a batch is logged with False, so the file does not
    ''' start with an empty line.
    ''' </summary>
    Public Sub LogAThing(ByRef tText As String, Optional ByRef tNewLine As Boolean = True)
        'time|text
        'ergo
        '1230 loadfile

        Dim prevtext As String = vbCr

        If Not tNewLine Then
            prevtext = String.Empty
        End If
        Dim timeStamp As String = Format(Now(), "HH:mm:ss")
        tLogData.Append(prevtext & timeStamp & " " & tText)
    End Sub

#End Region

#Region "Command"

    Private Sub AcadCommandStuff(ByVal AppMngr As AppManager)
        AcadWorker.ReportProgress(0, ProgressReport.NewFile)

        LogAThing("Loaded File: " & tCurrFileName)

        ' In Visual Basic, comparing a string with Nothing also matches an empty string, so an
        ' empty command box sends no commands.
        If tCommands <> Nothing Then
            Dim cList = tCommands.Split(vbLf)

            For Each Line In cList
                ' Lines are split on vbLf. A line holding only the carriage return left by a CRLF
                ' line ending trims to empty and is skipped.
                If Line.Trim <> String.Empty Then
                    AcadWorker.ReportProgress(0, ProgressReport.NewCommand)

                    ' Each ";" becomes a carriage return, as the tooltip asks users to write.
                    ' "_ZOOM;_E;" is sent as "_ZOOM", CR, "_E", CR.
                    AppMngr.Command(Line.Replace(";", vbCr))

                    LogAThing("Command Executed: " & Line)

                    ' Pauses between commands while Stop is in effect.
                    While tAsyncDoWork = False
                    End While
                Else

                End If
            Next
        Else
        End If
    End Sub


#End Region

#Region "On_Closing"

    Private Sub BulkFileEditing_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Puts the commands of the last run back into the box before the settings are saved.
        If Not tCommands Is Nothing Then
            Me.txt_ChosenCommands.Text = tCommands
        End If

        My.Settings.Save()

        Try
            ' A file with fewer than two lines has not received the end-of-batch log, so the
            ' current buffer is dumped now. If no batch ran, tLogFullPath is Nothing, and the
            ' exception is swallowed by the empty Catch.
            If File.ReadAllLines(tLogFullPath).Count < 2 Then
                'no data was written to the log file 
                'dump log data to file
                File.AppendAllText(tLogFullPath, tLogData.ToString)
            Else
            End If
        Catch ex As Exception
        End Try

    End Sub


#End Region

#Region "Filechecks"

    Private Sub SourceDirectoryTB_Leave(sender As Object, e As EventArgs) Handles txt_SourceDirectory.Leave
        AddBackSlashToPathsIfNeeded()
    End Sub

    Private Sub AutodeskLocationTB_DragEnter(sender As Object, e As DragEventArgs) Handles txt_AcadLocation.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Takes the first dropped file name. Only .lnk and .exe files show the copy cursor.
            Dim file = e.Data.GetData("FileName")(0)
            Dim allowedFileExtensions() As String = {".lnk", ".exe"}
            If allowedFileExtensions.Any(Function(tElem) tElem = IO.Path.GetExtension(file).ToLower) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub

    Private Sub AutodeskLocationTB_DragDrop(sender As Object, e As DragEventArgs) Handles txt_AcadLocation.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim MyFiles() As String
            Dim tLocation As String = String.Empty
            Dim tArguments As String = String.Empty

            ' Assign the files to an array.
            MyFiles = e.Data.GetData(DataFormats.FileDrop)

            Dim file = e.Data.GetData("FileName")(0)
            ' A shortcut is resolved through WScript.Shell into its target and its arguments. An
            ' .exe gives its full path with no arguments, and any other extension clears both
            ' boxes.
            Select Case Path.GetExtension(file).ToLower
                Case ".lnk"
                    Dim wsh = CreateObject("WScript.Shell")
                    tLocation = wsh.CreateShortcut(MyFiles.FirstOrDefault).TargetPath
                    tArguments = wsh.CreateShortcut(MyFiles.FirstOrDefault).Arguments


                Case ".exe"
                    tLocation = IO.Path.GetFullPath(file)

                Case Else

            End Select

            txt_AcadLocation.Text = tLocation
            txt_AcadParameters.Text = tArguments
        End If


    End Sub

#End Region

    ''' <summary>
    ''' Ends non-empty folder paths with "\". "C:\Src" becomes "C:\Src\", which the relative-path
    ''' step in DoWork and UpdateProgressName rely on.
    ''' </summary>
    Public Sub AddBackSlashToPathsIfNeeded()
        If txt_SourceDirectory.Text <> String.Empty Then
            If txt_SourceDirectory.Text.Last <> "\" Then
                txt_SourceDirectory.Text = txt_SourceDirectory.Text + "\"
            End If
        End If

        If txt_TargetDirectory.Text <> String.Empty Then
            If txt_TargetDirectory.Text.Last <> "\" Then
                txt_TargetDirectory.Text = txt_TargetDirectory.Text + "\"
            End If
        End If
    End Sub

    Private Sub SaveScriptButton_MouseHover(sender As Object, e As EventArgs) Handles btn_SaveScript.MouseHover
        ToolTipHelper.SetToolTip(btn_SaveScript, "Script Speichern")
    End Sub

    Private Sub LoadScriptButton_MouseHover(sender As Object, e As EventArgs) Handles btn_LoadScript.MouseHover
        ToolTipHelper.SetToolTip(btn_LoadScript, "Script Laden")
    End Sub


    Private Sub txt_FileNameFilter_MouseHover(sender As Object, e As EventArgs) Handles txt_FileNameFilter.MouseHover
        ' Describes the "|"-separated extension list that StartProcess splits to enumerate files.
        ToolTipHelper.SetToolTip(txt_FileNameFilter, "Multiple Dateiendungen mit ""|"" trennen; z.B: *.dwg|*.dxf")
    End Sub

    Private Sub txt_FilterBox_MouseHover(sender As Object, e As EventArgs) Handles txt_FilterBox.MouseHover

        ToolTipHelper.SetToolTip(txt_FilterBox, "Multiple Filter mit ""|"" trennen; z.B: *Beispiel*|*Mustermann*")
    End Sub

    Private Sub txt_ChosenCommands_MouseHover(sender As Object, e As EventArgs) Handles txt_ChosenCommands.MouseHover
        ToolTipHelper.SetToolTip(txt_ChosenCommands, "statt Leerzeichen und Enter-Tasten bitte das Symbol "";"" schreiben")
    End Sub

    Private Sub Btn_help_Click(sender As Object, e As EventArgs) Handles btn_help.Click

    End Sub

    Private Sub txt_AcadParameters_TextChanged(sender As Object, e As EventArgs) Handles txt_AcadParameters.TextChanged

    End Sub

End Class
