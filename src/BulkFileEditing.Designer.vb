<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BulkFileEditing
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TabControl As TabControl
    Friend WithEvents TabPageMain As TabPage
    Friend WithEvents txt_FileNameFilter As TextBox
    Friend WithEvents ProgressBar As ProgressBar
    Friend WithEvents DoSave As CheckBox
    Friend WithEvents btn_LoadScript As Button
    Friend WithEvents btn_SaveScript As Button
    Friend WithEvents ProgressName As Label
    Friend WithEvents txt_TargetDirectory As TextBox
    Friend WithEvents btn_TargetDirectory As Button
    Friend WithEvents txt_ChosenCommands As RichTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents drp_FileDeepnessSelector As ComboBox
    Friend WithEvents btn_SourceDirectory As Button
    Friend WithEvents btn_Stop As Button
    Friend WithEvents btn_Start As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_SourceDirectory As TextBox
    Friend WithEvents TabPageSettings As TabPage
    Friend WithEvents txt_AcadLocation As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents LoadScriptDialog As OpenFileDialog
    Friend WithEvents SaveScriptDialog As SaveFileDialog
    Friend WithEvents FolderBrowserDialog As FolderBrowserDialog
    Friend WithEvents TimerBoi As Timer
    Friend WithEvents AcadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents txt_AcadParameters As TextBox
    Friend WithEvents btn_help As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BulkFileEditing))
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPageMain = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_FilterBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ProgressCount = New System.Windows.Forms.Label()
        Me.txt_FileNameFilter = New System.Windows.Forms.TextBox()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.DoSave = New System.Windows.Forms.CheckBox()
        Me.btn_LoadScript = New System.Windows.Forms.Button()
        Me.btn_SaveScript = New System.Windows.Forms.Button()
        Me.ProgressName = New System.Windows.Forms.Label()
        Me.txt_TargetDirectory = New System.Windows.Forms.TextBox()
        Me.btn_TargetDirectory = New System.Windows.Forms.Button()
        Me.txt_ChosenCommands = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.drp_FileDeepnessSelector = New System.Windows.Forms.ComboBox()
        Me.btn_SourceDirectory = New System.Windows.Forms.Button()
        Me.btn_Stop = New System.Windows.Forms.Button()
        Me.btn_Start = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_SourceDirectory = New System.Windows.Forms.TextBox()
        Me.TabPageSettings = New System.Windows.Forms.TabPage()
        Me.nmbr_AcadLoops = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btn_AutodeskLocation = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_help = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SoftwareChooser = New System.Windows.Forms.ComboBox()
        Me.txt_AcadParameters = New System.Windows.Forms.TextBox()
        Me.txt_AcadLocation = New System.Windows.Forms.TextBox()
        Me.LoadScriptDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveScriptDialog = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.TimerBoi = New System.Windows.Forms.Timer(Me.components)
        Me.AcadWorker = New System.ComponentModel.BackgroundWorker()
        Me.AutodeskLocator = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTipHelper = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl.SuspendLayout()
        Me.TabPageMain.SuspendLayout()
        Me.TabPageSettings.SuspendLayout()
        CType(Me.nmbr_AcadLoops, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Controls.Add(Me.TabPageMain)
        Me.TabControl.Controls.Add(Me.TabPageSettings)
        Me.TabControl.Location = New System.Drawing.Point(12, 12)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(622, 497)
        Me.TabControl.TabIndex = 0
        '
        'TabPageMain
        '
        Me.TabPageMain.Controls.Add(Me.Label12)
        Me.TabPageMain.Controls.Add(Me.txt_FilterBox)
        Me.TabPageMain.Controls.Add(Me.Label10)
        Me.TabPageMain.Controls.Add(Me.Label9)
        Me.TabPageMain.Controls.Add(Me.Label8)
        Me.TabPageMain.Controls.Add(Me.ProgressCount)
        Me.TabPageMain.Controls.Add(Me.txt_FileNameFilter)
        Me.TabPageMain.Controls.Add(Me.ProgressBar)
        Me.TabPageMain.Controls.Add(Me.DoSave)
        Me.TabPageMain.Controls.Add(Me.btn_LoadScript)
        Me.TabPageMain.Controls.Add(Me.btn_SaveScript)
        Me.TabPageMain.Controls.Add(Me.ProgressName)
        Me.TabPageMain.Controls.Add(Me.txt_TargetDirectory)
        Me.TabPageMain.Controls.Add(Me.btn_TargetDirectory)
        Me.TabPageMain.Controls.Add(Me.txt_ChosenCommands)
        Me.TabPageMain.Controls.Add(Me.Label2)
        Me.TabPageMain.Controls.Add(Me.drp_FileDeepnessSelector)
        Me.TabPageMain.Controls.Add(Me.btn_SourceDirectory)
        Me.TabPageMain.Controls.Add(Me.btn_Stop)
        Me.TabPageMain.Controls.Add(Me.btn_Start)
        Me.TabPageMain.Controls.Add(Me.Label3)
        Me.TabPageMain.Controls.Add(Me.txt_SourceDirectory)
        Me.TabPageMain.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMain.Name = "TabPageMain"
        Me.TabPageMain.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMain.Size = New System.Drawing.Size(614, 471)
        Me.TabPageMain.TabIndex = 0
        Me.TabPageMain.Text = "Haupt"
        Me.TabPageMain.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Filter:"
        '
        'txt_FilterBox
        '
        Me.txt_FilterBox.AcceptsReturn = True
        Me.txt_FilterBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FilterBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "as_Filter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_FilterBox.Location = New System.Drawing.Point(41, 48)
        Me.txt_FilterBox.Name = "txt_FilterBox"
        Me.txt_FilterBox.Size = New System.Drawing.Size(567, 20)
        Me.txt_FilterBox.TabIndex = 59
        Me.txt_FilterBox.Text = My.MySettings.Default.as_Filter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(376, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 58
        Me.Label10.Text = "Dateitypen:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 73)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = "Zielordner:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Quellordner:"
        '
        'ProgressCount
        '
        Me.ProgressCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressCount.AutoSize = True
        Me.ProgressCount.Location = New System.Drawing.Point(6, 426)
        Me.ProgressCount.Name = "ProgressCount"
        Me.ProgressCount.Size = New System.Drawing.Size(24, 13)
        Me.ProgressCount.TabIndex = 55
        Me.ProgressCount.Text = "0/0"
        Me.ProgressCount.Visible = False
        '
        'txt_FileNameFilter
        '
        Me.txt_FileNameFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FileNameFilter.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "as_FileNameFilter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_FileNameFilter.Location = New System.Drawing.Point(443, 27)
        Me.txt_FileNameFilter.Name = "txt_FileNameFilter"
        Me.txt_FileNameFilter.Size = New System.Drawing.Size(165, 20)
        Me.txt_FileNameFilter.TabIndex = 54
        Me.txt_FileNameFilter.Text = My.MySettings.Default.as_FileNameFilter
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(6, 442)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(602, 23)
        Me.ProgressBar.TabIndex = 45
        Me.ProgressBar.Visible = False
        '
        'DoSave
        '
        Me.DoSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DoSave.AutoSize = True
        Me.DoSave.Checked = True
        Me.DoSave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DoSave.Location = New System.Drawing.Point(494, 91)
        Me.DoSave.Name = "DoSave"
        Me.DoSave.Size = New System.Drawing.Size(114, 17)
        Me.DoSave.TabIndex = 53
        Me.DoSave.Text = "Dateien Speichern"
        Me.DoSave.UseVisualStyleBackColor = True
        '
        'btn_LoadScript
        '
        Me.btn_LoadScript.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_LoadScript.Image = CType(resources.GetObject("btn_LoadScript.Image"), System.Drawing.Image)
        Me.btn_LoadScript.Location = New System.Drawing.Point(6, 385)
        Me.btn_LoadScript.Name = "btn_LoadScript"
        Me.btn_LoadScript.Size = New System.Drawing.Size(30, 33)
        Me.btn_LoadScript.TabIndex = 49
        Me.btn_LoadScript.UseVisualStyleBackColor = True
        '
        'btn_SaveScript
        '
        Me.btn_SaveScript.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_SaveScript.Image = CType(resources.GetObject("btn_SaveScript.Image"), System.Drawing.Image)
        Me.btn_SaveScript.Location = New System.Drawing.Point(42, 385)
        Me.btn_SaveScript.Name = "btn_SaveScript"
        Me.btn_SaveScript.Size = New System.Drawing.Size(30, 33)
        Me.btn_SaveScript.TabIndex = 48
        Me.btn_SaveScript.UseVisualStyleBackColor = True
        '
        'ProgressName
        '
        Me.ProgressName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressName.AutoSize = True
        Me.ProgressName.Location = New System.Drawing.Point(99, 426)
        Me.ProgressName.Name = "ProgressName"
        Me.ProgressName.Size = New System.Drawing.Size(106, 13)
        Me.ProgressName.TabIndex = 46
        Me.ProgressName.Text = "Datei in Bearbeitung:"
        Me.ProgressName.Visible = False
        '
        'txt_TargetDirectory
        '
        Me.txt_TargetDirectory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TargetDirectory.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "as_TargetDirectory", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_TargetDirectory.Location = New System.Drawing.Point(66, 69)
        Me.txt_TargetDirectory.Name = "txt_TargetDirectory"
        Me.txt_TargetDirectory.Size = New System.Drawing.Size(512, 20)
        Me.txt_TargetDirectory.TabIndex = 44
        Me.txt_TargetDirectory.Text = My.MySettings.Default.as_TargetDirectory
        '
        'btn_TargetDirectory
        '
        Me.btn_TargetDirectory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_TargetDirectory.Enabled = False
        Me.btn_TargetDirectory.Location = New System.Drawing.Point(584, 69)
        Me.btn_TargetDirectory.Name = "btn_TargetDirectory"
        Me.btn_TargetDirectory.Size = New System.Drawing.Size(24, 20)
        Me.btn_TargetDirectory.TabIndex = 43
        Me.btn_TargetDirectory.Text = "..."
        Me.btn_TargetDirectory.UseVisualStyleBackColor = True
        '
        'txt_ChosenCommands
        '
        Me.txt_ChosenCommands.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ChosenCommands.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "as_Commands", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_ChosenCommands.DetectUrls = False
        Me.txt_ChosenCommands.Location = New System.Drawing.Point(6, 108)
        Me.txt_ChosenCommands.Name = "txt_ChosenCommands"
        Me.txt_ChosenCommands.Size = New System.Drawing.Size(602, 269)
        Me.txt_ChosenCommands.TabIndex = 41
        Me.txt_ChosenCommands.Text = My.MySettings.Default.as_Commands
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Tiefen-Auswahl für Quell-Ordner:"
        '
        'drp_FileDeepnessSelector
        '
        Me.drp_FileDeepnessSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_FileDeepnessSelector.FormattingEnabled = True
        Me.drp_FileDeepnessSelector.Items.AddRange(New Object() {"Nur ausgewählter Ordner", "Alle Unterordner"})
        Me.drp_FileDeepnessSelector.Location = New System.Drawing.Point(169, 27)
        Me.drp_FileDeepnessSelector.Name = "drp_FileDeepnessSelector"
        Me.drp_FileDeepnessSelector.Size = New System.Drawing.Size(201, 21)
        Me.drp_FileDeepnessSelector.TabIndex = 39
        '
        'btn_SourceDirectory
        '
        Me.btn_SourceDirectory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SourceDirectory.Location = New System.Drawing.Point(584, 6)
        Me.btn_SourceDirectory.Name = "btn_SourceDirectory"
        Me.btn_SourceDirectory.Size = New System.Drawing.Size(24, 20)
        Me.btn_SourceDirectory.TabIndex = 37
        Me.btn_SourceDirectory.Text = "..."
        Me.btn_SourceDirectory.UseVisualStyleBackColor = True
        '
        'btn_Stop
        '
        Me.btn_Stop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Stop.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Stop.Location = New System.Drawing.Point(374, 383)
        Me.btn_Stop.Name = "btn_Stop"
        Me.btn_Stop.Size = New System.Drawing.Size(114, 33)
        Me.btn_Stop.TabIndex = 34
        Me.btn_Stop.Text = "Pause"
        Me.btn_Stop.UseVisualStyleBackColor = True
        '
        'btn_Start
        '
        Me.btn_Start.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Start.Location = New System.Drawing.Point(494, 383)
        Me.btn_Start.Name = "btn_Start"
        Me.btn_Start.Size = New System.Drawing.Size(114, 33)
        Me.btn_Start.TabIndex = 33
        Me.btn_Start.Text = "Start"
        Me.btn_Start.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Commands:"
        '
        'txt_SourceDirectory
        '
        Me.txt_SourceDirectory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_SourceDirectory.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "as_SourceDirectory", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_SourceDirectory.Location = New System.Drawing.Point(73, 7)
        Me.txt_SourceDirectory.Name = "txt_SourceDirectory"
        Me.txt_SourceDirectory.Size = New System.Drawing.Size(505, 20)
        Me.txt_SourceDirectory.TabIndex = 38
        Me.txt_SourceDirectory.Text = My.MySettings.Default.as_SourceDirectory
        '
        'TabPageSettings
        '
        Me.TabPageSettings.Controls.Add(Me.nmbr_AcadLoops)
        Me.TabPageSettings.Controls.Add(Me.Label11)
        Me.TabPageSettings.Controls.Add(Me.btn_AutodeskLocation)
        Me.TabPageSettings.Controls.Add(Me.Label7)
        Me.TabPageSettings.Controls.Add(Me.Label6)
        Me.TabPageSettings.Controls.Add(Me.Label5)
        Me.TabPageSettings.Controls.Add(Me.Label1)
        Me.TabPageSettings.Controls.Add(Me.btn_help)
        Me.TabPageSettings.Controls.Add(Me.Label4)
        Me.TabPageSettings.Controls.Add(Me.SoftwareChooser)
        Me.TabPageSettings.Controls.Add(Me.txt_AcadParameters)
        Me.TabPageSettings.Controls.Add(Me.txt_AcadLocation)
        Me.TabPageSettings.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSettings.Name = "TabPageSettings"
        Me.TabPageSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSettings.Size = New System.Drawing.Size(614, 471)
        Me.TabPageSettings.TabIndex = 1
        Me.TabPageSettings.Text = "Einstellungen"
        Me.TabPageSettings.UseVisualStyleBackColor = True
        '
        'nmbr_AcadLoops
        '
        Me.nmbr_AcadLoops.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "as_AmountOfFilesTillAcadRestart", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nmbr_AcadLoops.Location = New System.Drawing.Point(3, 97)
        Me.nmbr_AcadLoops.Name = "nmbr_AcadLoops"
        Me.nmbr_AcadLoops.Size = New System.Drawing.Size(64, 20)
        Me.nmbr_AcadLoops.TabIndex = 65
        Me.nmbr_AcadLoops.Value = My.MySettings.Default.as_AmountOfFilesTillAcadRestart
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(190, 13)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "Durchläufe bis Acad neu gestartet wird"
        '
        'btn_AutodeskLocation
        '
        Me.btn_AutodeskLocation.Location = New System.Drawing.Point(457, 17)
        Me.btn_AutodeskLocation.Name = "btn_AutodeskLocation"
        Me.btn_AutodeskLocation.Size = New System.Drawing.Size(24, 23)
        Me.btn_AutodeskLocation.TabIndex = 62
        Me.btn_AutodeskLocation.Text = "..."
        Me.btn_AutodeskLocation.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(634, 350)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 13)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Dev-Tipp: Sind Disabled ↓"
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Argumente:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(127, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(293, 13)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Tipp: Verknüpfung kann hier drauf ↓ Drag'n'Dropped werden"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(653, 380)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Software-Auswahl:"
        Me.Label1.Visible = False
        '
        'btn_help
        '
        Me.btn_help.Enabled = False
        Me.btn_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_help.Location = New System.Drawing.Point(3, 387)
        Me.btn_help.Name = "btn_help"
        Me.btn_help.Size = New System.Drawing.Size(198, 50)
        Me.btn_help.TabIndex = 56
        Me.btn_help.Text = "README"
        Me.btn_help.UseVisualStyleBackColor = True
        Me.btn_help.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Autodesk-executable:"
        '
        'SoftwareChooser
        '
        Me.SoftwareChooser.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoftwareChooser.DataBindings.Add(New System.Windows.Forms.Binding("Name", My.MySettings.Default, "as_SoftwareChoice", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SoftwareChooser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SoftwareChooser.Enabled = False
        Me.SoftwareChooser.FormattingEnabled = True
        Me.SoftwareChooser.Location = New System.Drawing.Point(653, 396)
        Me.SoftwareChooser.Name = My.MySettings.Default.as_SoftwareChoice
        Me.SoftwareChooser.Size = New System.Drawing.Size(198, 21)
        Me.SoftwareChooser.TabIndex = 57
        Me.SoftwareChooser.Visible = False
        '
        'txt_AcadParameters
        '
        Me.txt_AcadParameters.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "as_AutodeskParameters", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_AcadParameters.Location = New System.Drawing.Point(3, 58)
        Me.txt_AcadParameters.Name = "txt_AcadParameters"
        Me.txt_AcadParameters.Size = New System.Drawing.Size(448, 20)
        Me.txt_AcadParameters.TabIndex = 55
        Me.txt_AcadParameters.Text = My.MySettings.Default.as_AutodeskParameters
        '
        'txt_AcadLocation
        '
        Me.txt_AcadLocation.AllowDrop = True
        Me.txt_AcadLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "as_AutodeskInstallLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_AcadLocation.Location = New System.Drawing.Point(3, 19)
        Me.txt_AcadLocation.Name = "txt_AcadLocation"
        Me.txt_AcadLocation.Size = New System.Drawing.Size(448, 20)
        Me.txt_AcadLocation.TabIndex = 55
        Me.txt_AcadLocation.Text = My.MySettings.Default.as_AutodeskInstallLocation
        '
        'LoadScriptDialog
        '
        Me.LoadScriptDialog.DefaultExt = "script"
        Me.LoadScriptDialog.Filter = "Script files|*.dra|All files|*.*"
        Me.LoadScriptDialog.Multiselect = True
        '
        'SaveScriptDialog
        '
        Me.SaveScriptDialog.DefaultExt = "script"
        Me.SaveScriptDialog.Filter = "Script files|*.dra|All files|*.*"
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'TimerBoi
        '
        Me.TimerBoi.Enabled = True
        Me.TimerBoi.Interval = 10
        '
        'AcadWorker
        '
        Me.AcadWorker.WorkerReportsProgress = True
        Me.AcadWorker.WorkerSupportsCancellation = True
        '
        'AutodeskLocator
        '
        Me.AutodeskLocator.InitialDirectory = "C:\Program Files\Autodesk\"
        '
        'ToolTipHelper
        '
        Me.ToolTipHelper.AutomaticDelay = 50
        Me.ToolTipHelper.AutoPopDelay = 5000
        Me.ToolTipHelper.InitialDelay = 50
        Me.ToolTipHelper.ReshowDelay = 10
        Me.ToolTipHelper.ShowAlways = True
        '
        'BulkFileEditing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 517)
        Me.Controls.Add(Me.TabControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BulkFileEditing"
        Me.Text = "CalbeMex"
        Me.TabControl.ResumeLayout(False)
        Me.TabPageMain.ResumeLayout(False)
        Me.TabPageMain.PerformLayout()
        Me.TabPageSettings.ResumeLayout(False)
        Me.TabPageSettings.PerformLayout()
        CType(Me.nmbr_AcadLoops, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents SoftwareChooser As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents AutodeskLocator As OpenFileDialog
    Friend WithEvents ProgressCount As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btn_AutodeskLocation As Button
    Friend WithEvents ToolTipHelper As ToolTip
    Friend WithEvents Label11 As Label
    Friend WithEvents nmbr_AcadLoops As NumericUpDown
    Friend WithEvents Label12 As Label
    Friend WithEvents txt_FilterBox As TextBox
End Class
