Imports Settings = CalbeMex.My.MySettings

''' <summary>
''' Each test opens its own form through OpenForm and closes it at the end, and the settings saved
''' here are what the opened form shows, so every settings change comes before the OpenForm call.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub OpensWithTheSavedSettingsAndEnablesStartOnlyForAnExistingSourceFolder()
        ' NewFolder creates the folder, so the source exists and Start is expected to be enabled;
        ' the second half points the source at a missing subfolder to see both controls disabled.
        Dim source = NewFolder()
        With Settings.Default
            .as_SourceDirectory = source
            .as_TargetDirectory = "/tmp/ziel"
            .as_FileNameFilter = "*.dwg|*.dxf"
            .as_Filter = "*teil*"
            .as_Commands = "_ZOOM;_E"
            .as_AutodeskInstallLocation = "/opt/acad.exe"
            .as_AutodeskParameters = "/nologo"
            ' The restart count 3 comes back in the numeric box as the Decimal 3D.
            .as_AmountOfFilesTillAcadRestart = 3
            .Save()
        End With

        Dim form = OpenForm()
        Assert.Equal("CalbeMex", form.Text)
        Assert.Equal({"Haupt", "Einstellungen"}, form.TabControl.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
        Assert.Equal(source, form.txt_SourceDirectory.Text)
        Assert.Equal("/tmp/ziel", form.txt_TargetDirectory.Text)
        Assert.Equal("*.dwg|*.dxf", form.txt_FileNameFilter.Text)
        Assert.Equal("*teil*", form.txt_FilterBox.Text)
        Assert.Equal("_ZOOM;_E", form.txt_ChosenCommands.Text)
        Assert.Equal("/opt/acad.exe", form.txt_AcadLocation.Text)
        Assert.Equal("/nologo", form.txt_AcadParameters.Text)
        Assert.Equal(3D, form.nmbr_AcadLoops.Value)
        ' No depth is stored in the settings written here, yet the selector opens on "Alle
        ' Unterordner".
        Assert.Equal("Alle Unterordner", form.drp_FileDeepnessSelector.SelectedItem)
        Assert.True(form.btn_Start.Enabled)
        Assert.True(form.txt_ChosenCommands.Enabled)
        form.Close()

        Settings.Default.as_SourceDirectory = Path.Combine(source, "fehlt")
        Settings.Default.Save()
        form = OpenForm()
        Assert.False(form.btn_Start.Enabled)
        Assert.False(form.txt_ChosenCommands.Enabled)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheSourceBoxEnablesStartWhileItsFolderExistsAndEndsInOneBackslash()
        Dim form = OpenForm()
        form.txt_SourceDirectory.Text = NewFolder()
        Assert.True(form.btn_Start.Enabled)
        Assert.True(form.txt_ChosenCommands.Enabled)

        ' Setting Text alone is enough for the enabled state to follow the folder check, without
        ' the box being left.
        form.txt_SourceDirectory.Text = "/gibt/es/nicht"
        Assert.False(form.btn_Start.Enabled)
        Assert.False(form.txt_ChosenCommands.Enabled)

        ' Leave is raised twice to show that the trailing backslash is added only when it is
        ' missing: "/gibt/es/nicht" becomes "/gibt/es/nicht\" and stays so, even though the folder
        ' does not exist.
        Raise(form.txt_SourceDirectory, "Leave", EventArgs.Empty)
        Raise(form.txt_SourceDirectory, "Leave", EventArgs.Empty)
        Assert.Equal("/gibt/es/nicht\", form.txt_SourceDirectory.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub DateienSpeichernTogglesTheTargetControls()
        Dim form = OpenForm()
        ' Unchecking first and then checking tests both directions, whatever state the box starts
        ' in.
        form.DoSave.Checked = False
        Assert.False(form.txt_TargetDirectory.Enabled)
        Assert.False(form.btn_TargetDirectory.Enabled)
        form.DoSave.Checked = True
        Assert.True(form.txt_TargetDirectory.Enabled)
        Assert.True(form.btn_TargetDirectory.Enabled)
        form.Close()
    End Sub

    <Fact>
    Public Sub HoveringGivesTheScriptButtonsTypeListFilterAndCommandsTheirTooltips()
        Dim form = OpenForm()
        ' Hover is raised through OnMouseHover because no real pointer moves; each of the five
        ' controls must then carry a non-empty tooltip.
        For Each control As Control In {form.btn_SaveScript, form.btn_LoadScript, form.txt_FileNameFilter, form.txt_FilterBox, form.txt_ChosenCommands}
            Raise(control, "MouseHover", EventArgs.Empty)
            Assert.NotEqual("", form.ToolTipHelper.GetToolTip(control))
        Next
        ' The condition never turns False, so PumpWhile just runs the message loop for one second,
        ' and anything entering the filter box sets off is handled while the form is still open.
        Raise(form.txt_FilterBox, "MouseEnter", EventArgs.Empty)
        PumpWhile(Function() True, 1)
        form.Close()
    End Sub

    ''' <summary>
    ''' The path is set both as FileDrop and as "FileName", so the handlers find it whichever format
    ''' they read; Effect starts at None, the last argument, so a Copy seen afterwards was set by
    ''' the handler.
    ''' </summary>
    Private Shared Function Dropped(file As String) As DragEventArgs
        Dim data As New DataObject()
        data.SetData(DataFormats.FileDrop, {file})
        data.SetData("FileName", {file})
        Return New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
    End Function

    <Fact>
    Public Sub TheExecutableBoxAcceptsOnlyAnExeOrAShortcut()
        Dim form = OpenForm()
        ' The upper-case .LNK shows that the extension check ignores case.
        For Each allowed In {"/opt/acad.exe", "/opt/AutoCAD.LNK"}
            Dim enter = Dropped(allowed)
            Raise(form.txt_AcadLocation, "DragEnter", enter)
            Assert.Equal(DragDropEffects.Copy, enter.Effect)
        Next
        Dim refused = Dropped("/opt/zeichnung.dwg")
        Raise(form.txt_AcadLocation, "DragEnter", refused)
        Assert.Equal(DragDropEffects.None, refused.Effect)
        form.Close()
    End Sub

    <Fact>
    Public Sub DroppingAnExeOrAShortcutFillsLocationAndArguments()
        Dim form = OpenForm()
        ' A stale "/alt" must be cleared, since an exe dropped directly brings no arguments.
        form.txt_AcadParameters.Text = "/alt"
        Raise(form.txt_AcadLocation, "DragDrop", Dropped("/opt/Autodesk/acad.exe"))
        Assert.Equal("/opt/Autodesk/acad.exe", form.txt_AcadLocation.Text)
        Assert.Equal("", form.txt_AcadParameters.Text)

        Dim shortcut = Path.Combine(NewFolder(), "AutoCAD.lnk")
        ' The shortcut's own path differs from its target, so the location box must show the
        ' target read from the LinkInfo, and the arguments, with their quotes and space, must come
        ' through unchanged.
        File.WriteAllBytes(shortcut, ShellLink("/opt/Autodesk/acad.exe", "AutoCAD 2020", "/nologo /p ""Profil 1"""))
        Raise(form.txt_AcadLocation, "DragDrop", Dropped(shortcut))
        Assert.Equal("/opt/Autodesk/acad.exe", form.txt_AcadLocation.Text)
        Assert.Equal("/nologo /p ""Profil 1""", form.txt_AcadParameters.Text)
        form.Close()
    End Sub

    ''' <summary>A shortcut with an item ID list, a LinkInfo with the target, a name and arguments in UTF-16.</summary>
    Private Shared Function ShellLink(target As String, name As String, arguments As String) As Byte()
        ' New Byte(&H4B) holds &H4C zero bytes, the header length at which the parser starts
        ' reading; the flags go at offset &H14.
        Dim link As New List(Of Byte)(New Byte(&H4B) {})
        link(0) = &H4C
        ' &H1 adds an ID list, &H2 a LinkInfo, &H4 and &H20 the name and argument strings, and
        ' &H80 makes characters two bytes; &H8 and &H10 stay clear, so the parser reads the
        ' arguments right after the name.
        Dim flags = BitConverter.GetBytes(&H1 Or &H2 Or &H4 Or &H20 Or &H80)
        For i = 0 To 3 : link(&H14 + i) = flags(i) : Next
        ' An ID-list size of 4 followed by four zero bytes, so the parser skips 2 + 4 = 6 bytes
        ' and lands on the LinkInfo at &H52.
        link.AddRange({4, 0, 0, 0, 0, 0})
        ' &H1C zero bytes of LinkInfo header, then the target as ASCII with a closing NUL, where
        ' the parser stops reading the path.
        Dim info As New List(Of Byte)(New Byte(&H1B) {})
        info.AddRange(Text.Encoding.ASCII.GetBytes(target & vbNullChar))
        Dim infoBytes = info.ToArray()
        ' The LinkInfo's first four bytes hold its whole length, which the parser steps past; the
        ' value at &H10 is the path's offset from the LinkInfo start, here &H1C, right after the
        ' header.
        BitConverter.GetBytes(infoBytes.Length).CopyTo(infoBytes, 0)
        BitConverter.GetBytes(&H1C).CopyTo(infoBytes, &H10)
        link.AddRange(infoBytes)
        For Each value In {name, arguments}
            ' Lengths count characters, not bytes, and the parser doubles them because of &H80, so
            ' a 7-character value takes 2 + 14 bytes.
            link.AddRange(BitConverter.GetBytes(CUShort(value.Length)))
            link.AddRange(Text.Encoding.Unicode.GetBytes(value))
        Next
        Return link.ToArray()
    End Function

End Class
