Imports Settings = CalbeMex.My.MySettings

Public Class FormTests

    <Fact>
    Public Sub OpensWithTheSavedSettingsAndEnablesStartOnlyForAnExistingSourceFolder()
        Dim source = NewFolder()
        With Settings.Default
            .as_SourceDirectory = source
            .as_TargetDirectory = "/tmp/ziel"
            .as_FileNameFilter = "*.dwg|*.dxf"
            .as_Filter = "*teil*"
            .as_Commands = "_ZOOM;_E"
            .as_AutodeskInstallLocation = "/opt/acad.exe"
            .as_AutodeskParameters = "/nologo"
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
    Public Sub HoveringGivesTheScriptButtonsTypeListFilterAndCommandsTheirTooltips()
        Dim form = OpenForm()
        For Each control As Control In {form.btn_SaveScript, form.btn_LoadScript, form.txt_FileNameFilter, form.txt_FilterBox, form.txt_ChosenCommands}
            Raise(control, "MouseHover", EventArgs.Empty)
            Assert.NotEqual("", form.ToolTipHelper.GetToolTip(control))
        Next
        Raise(form.txt_FilterBox, "MouseEnter", EventArgs.Empty)
        PumpWhile(Function() True, 1)
        form.Close()
    End Sub

End Class
