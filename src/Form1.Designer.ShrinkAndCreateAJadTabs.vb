Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'CityID
        '
        Me.CityID.Text = "CityID"
        Me.ToolTip1.SetToolTip(Me.CityID, "CityID - Provides the City and State of incoming calls")
        Me.CityID.UseVisualStyleBackColor = True
        '
        'VVM
        '
        Me.VVM.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.VVM.AutoSize = True
        Me.VVM.Checked = Global.AlviVex.My.MySettings.Default.VVM
        Me.VVM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "VVM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VVM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VVM.Location = New System.Drawing.Point(129, 272)
        Me.VVM.Name = "VVM"
        Me.VVM.Size = New System.Drawing.Size(106, 17)
        Me.VVM.TabIndex = 68
        Me.VVM.Text = "Visual Voice Mail"
        Me.ToolTip1.SetToolTip(Me.VVM, "Visual Voice Mail")
        Me.VVM.UseVisualStyleBackColor = True
        '
        'SMime
        '
        Me.SMime.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.SMime.AutoSize = True
        Me.SMime.Checked = Global.AlviVex.My.MySettings.Default.SMIME
        Me.SMime.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "SMIME", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SMime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SMime.Location = New System.Drawing.Point(129, 136)
        Me.SMime.Name = "SMime"
        Me.SMime.Size = New System.Drawing.Size(106, 17)
        Me.SMime.TabIndex = 62
        Me.SMime.Text = "S/MIME Support"
        Me.ToolTip1.SetToolTip(Me.SMime, "S/MIME Support")
        Me.SMime.UseVisualStyleBackColor = True
        '
        'BBMaps
        '
        Me.BBMaps.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.BBMaps.AutoSize = True
        Me.BBMaps.Checked = Global.AlviVex.My.MySettings.Default.BBMaps
        Me.BBMaps.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "BBMaps", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BBMaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BBMaps.Location = New System.Drawing.Point(6, 102)
        Me.BBMaps.Name = "BBMaps"
        Me.BBMaps.Size = New System.Drawing.Size(105, 17)
        Me.BBMaps.TabIndex = 60
        Me.BBMaps.Text = "Blackberry Maps"
        Me.ToolTip1.SetToolTip(Me.BBMaps, "Blackberry Maps - Mapping Application for BlackBerry")
        Me.BBMaps.UseVisualStyleBackColor = True
        '
        'Vcast
        '
        Me.Vcast.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Vcast.AutoSize = True
        Me.Vcast.Checked = Global.AlviVex.My.MySettings.Default.VCRhap
        Me.Vcast.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "VCRhap", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Vcast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vcast.Location = New System.Drawing.Point(129, 238)
        Me.Vcast.Name = "Vcast"
        Me.Vcast.Size = New System.Drawing.Size(112, 17)
        Me.Vcast.TabIndex = 57
        Me.Vcast.Text = "VCAST Rhapsody"
        Me.ToolTip1.SetToolTip(Me.Vcast, "VCAST Rhapsody")
        Me.Vcast.UseVisualStyleBackColor = True
        '
        'EventLog
        '
        Me.EventLog.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.EventLog.AutoSize = True
        Me.EventLog.Checked = Global.AlviVex.My.MySettings.Default.EventLogViewer
        Me.EventLog.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "EventLogViewer", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EventLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLog.Location = New System.Drawing.Point(6, 221)
        Me.EventLog.Name = "EventLog"
        Me.EventLog.Size = New System.Drawing.Size(110, 17)
        Me.EventLog.TabIndex = 56
        Me.EventLog.Text = "Event Log Viewer"
        Me.ToolTip1.SetToolTip(Me.EventLog, "Event Log Viewer")
        Me.EventLog.UseVisualStyleBackColor = True
        '
        'SimCard
        '
        Me.SimCard.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.SimCard.AutoSize = True
        Me.SimCard.Checked = Global.AlviVex.My.MySettings.Default.SIMC
        Me.SimCard.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "SIMC", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SimCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimCard.Location = New System.Drawing.Point(129, 85)
        Me.SimCard.Name = "SimCard"
        Me.SimCard.Size = New System.Drawing.Size(126, 17)
        Me.SimCard.TabIndex = 56
        Me.SimCard.Text = "SIM Card Capabilities"
        Me.ToolTip1.SetToolTip(Me.SimCard, "SIM Card Capabilities")
        Me.SimCard.UseVisualStyleBackColor = True
        '
        'VZNav
        '
        Me.VZNav.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.VZNav.AutoSize = True
        Me.VZNav.Checked = Global.AlviVex.My.MySettings.Default.VZNav
        Me.VZNav.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "VZNav", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VZNav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VZNav.Location = New System.Drawing.Point(129, 340)
        Me.VZNav.Name = "VZNav"
        Me.VZNav.Size = New System.Drawing.Size(86, 17)
        Me.VZNav.TabIndex = 38
        Me.VZNav.Text = "VZNavigator"
        Me.ToolTip1.SetToolTip(Me.VZNav, "VZNavigator")
        Me.VZNav.UseVisualStyleBackColor = True
        '
        'VNR
        '
        Me.VNR.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.VNR.AutoSize = True
        Me.VNR.Checked = Global.AlviVex.My.MySettings.Default.VNR
        Me.VNR.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "VNR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VNR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VNR.Location = New System.Drawing.Point(129, 323)
        Me.VNR.Name = "VNR"
        Me.VNR.Size = New System.Drawing.Size(131, 17)
        Me.VNR.TabIndex = 36
        Me.VNR.Text = "Voice Notes Recorder"
        Me.ToolTip1.SetToolTip(Me.VNR, "Voice Notes Recorder")
        Me.VNR.UseVisualStyleBackColor = True
        '
        'VAD
        '
        Me.VAD.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.VAD.AutoSize = True
        Me.VAD.Checked = Global.AlviVex.My.MySettings.Default.VAD
        Me.VAD.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "VAD", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VAD.Location = New System.Drawing.Point(129, 306)
        Me.VAD.Name = "VAD"
        Me.VAD.Size = New System.Drawing.Size(136, 17)
        Me.VAD.TabIndex = 35
        Me.VAD.Text = "Voice Activated Dialing"
        Me.ToolTip1.SetToolTip(Me.VAD, "Voice Activated Dialing")
        Me.VAD.UseVisualStyleBackColor = True
        '
        'Vodafone
        '
        Me.Vodafone.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Vodafone.AutoSize = True
        Me.Vodafone.Checked = Global.AlviVex.My.MySettings.Default.VodaMusic
        Me.Vodafone.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "VodaMusic", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Vodafone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vodafone.Location = New System.Drawing.Point(129, 289)
        Me.Vodafone.Name = "Vodafone"
        Me.Vodafone.Size = New System.Drawing.Size(125, 17)
        Me.Vodafone.TabIndex = 34
        Me.Vodafone.Text = "Vodafone Music App"
        Me.ToolTip1.SetToolTip(Me.Vodafone, "Vodafone Music App")
        Me.Vodafone.UseVisualStyleBackColor = True
        '
        'TTY
        '
        Me.TTY.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.TTY.AutoSize = True
        Me.TTY.Checked = Global.AlviVex.My.MySettings.Default.TTY
        Me.TTY.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "TTY", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTY.Location = New System.Drawing.Point(129, 204)
        Me.TTY.Name = "TTY"
        Me.TTY.Size = New System.Drawing.Size(136, 17)
        Me.TTY.TabIndex = 40
        Me.TTY.Text = "TTY (Hearing-Impaired)"
        Me.ToolTip1.SetToolTip(Me.TTY, "TTY (Hearing-Impaired)")
        Me.TTY.UseVisualStyleBackColor = True
        '
        'SetupWiz
        '
        Me.SetupWiz.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.SetupWiz.AutoSize = True
        Me.SetupWiz.Checked = Global.AlviVex.My.MySettings.Default.SetupWiz
        Me.SetupWiz.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "SetupWiz", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SetupWiz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetupWiz.Location = New System.Drawing.Point(129, 68)
        Me.SetupWiz.Name = "SetupWiz"
        Me.SetupWiz.Size = New System.Drawing.Size(90, 17)
        Me.SetupWiz.TabIndex = 29
        Me.SetupWiz.Text = "Setup Wizard"
        Me.ToolTip1.SetToolTip(Me.SetupWiz, "Setup Wizard")
        Me.SetupWiz.UseVisualStyleBackColor = True
        '
        'HelpFiles
        '
        Me.HelpFiles.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.HelpFiles.AutoSize = True
        Me.HelpFiles.Checked = Global.AlviVex.My.MySettings.Default.HelpFiles
        Me.HelpFiles.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "HelpFiles", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HelpFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpFiles.Location = New System.Drawing.Point(6, 238)
        Me.HelpFiles.Name = "HelpFiles"
        Me.HelpFiles.Size = New System.Drawing.Size(72, 17)
        Me.HelpFiles.TabIndex = 26
        Me.HelpFiles.Text = "Help Files"
        Me.ToolTip1.SetToolTip(Me.HelpFiles, "Help Files")
        Me.HelpFiles.UseVisualStyleBackColor = True
        '
        'AppCenter
        '
        Me.AppCenter.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.AppCenter.AutoSize = True
        Me.AppCenter.Checked = Global.AlviVex.My.MySettings.Default.AppCtr
        Me.AppCenter.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "AppCtr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AppCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppCenter.Location = New System.Drawing.Point(6, 51)
        Me.AppCenter.Name = "AppCenter"
        Me.AppCenter.Size = New System.Drawing.Size(115, 17)
        Me.AppCenter.TabIndex = 33
        Me.AppCenter.Text = "Application  Center"
        Me.ToolTip1.SetToolTip(Me.AppCenter, "Application Center")
        Me.AppCenter.UseVisualStyleBackColor = True
        '
        'OTAUpgrade
        '
        Me.OTAUpgrade.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.OTAUpgrade.AutoSize = True
        Me.OTAUpgrade.Checked = Global.AlviVex.My.MySettings.Default.OTAUG
        Me.OTAUpgrade.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "OTAUG", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OTAUpgrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTAUpgrade.Location = New System.Drawing.Point(129, 17)
        Me.OTAUpgrade.Name = "OTAUpgrade"
        Me.OTAUpgrade.Size = New System.Drawing.Size(92, 17)
        Me.OTAUpgrade.TabIndex = 27
        Me.OTAUpgrade.Text = "OTA Upgrade"
        Me.ToolTip1.SetToolTip(Me.OTAUpgrade, "OTA Upgrade")
        Me.OTAUpgrade.UseVisualStyleBackColor = True
        '
        'PassApps
        '
        Me.PassApps.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.PassApps.AutoSize = True
        Me.PassApps.Checked = Global.AlviVex.My.MySettings.Default.PassKW
        Me.PassApps.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "PassKW", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PassApps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PassApps.Location = New System.Drawing.Point(129, 51)
        Me.PassApps.Name = "PassApps"
        Me.PassApps.Size = New System.Drawing.Size(147, 17)
        Me.PassApps.TabIndex = 28
        Me.PassApps.Text = "Password Keeper/Wizard"
        Me.ToolTip1.SetToolTip(Me.PassApps, "Password Keeper/Wizard")
        Me.PassApps.UseVisualStyleBackColor = True
        '
        'WordToGo
        '
        Me.WordToGo.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.WordToGo.AutoSize = True
        Me.WordToGo.Checked = Global.AlviVex.My.MySettings.Default.Word2Go
        Me.WordToGo.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Word2Go", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.WordToGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WordToGo.Location = New System.Drawing.Point(27, 187)
        Me.WordToGo.Name = "WordToGo"
        Me.WordToGo.Size = New System.Drawing.Size(79, 17)
        Me.WordToGo.TabIndex = 23
        Me.WordToGo.Text = "WordToGo"
        Me.ToolTip1.SetToolTip(Me.WordToGo, "WordToGo")
        Me.WordToGo.UseVisualStyleBackColor = True
        '
        'RemoveDocsToGo
        '
        Me.RemoveDocsToGo.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.RemoveDocsToGo.AutoSize = True
        Me.RemoveDocsToGo.Checked = Global.AlviVex.My.MySettings.Default.Docs2Go
        Me.RemoveDocsToGo.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Docs2Go", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RemoveDocsToGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveDocsToGo.Location = New System.Drawing.Point(6, 136)
        Me.RemoveDocsToGo.Name = "RemoveDocsToGo"
        Me.RemoveDocsToGo.Size = New System.Drawing.Size(86, 17)
        Me.RemoveDocsToGo.TabIndex = 20
        Me.RemoveDocsToGo.Text = "DocsToGo"
        Me.ToolTip1.SetToolTip(Me.RemoveDocsToGo, "Documents To Go - View and edit native Microsoft Office files and attachments")
        Me.RemoveDocsToGo.UseVisualStyleBackColor = True
        '
        'SheetToGo
        '
        Me.SheetToGo.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.SheetToGo.AutoSize = True
        Me.SheetToGo.Checked = Global.AlviVex.My.MySettings.Default.Sheet2Go
        Me.SheetToGo.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Sheet2Go", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SheetToGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SheetToGo.Location = New System.Drawing.Point(27, 153)
        Me.SheetToGo.Name = "SheetToGo"
        Me.SheetToGo.Size = New System.Drawing.Size(81, 17)
        Me.SheetToGo.TabIndex = 21
        Me.SheetToGo.Text = "SheetToGo"
        Me.ToolTip1.SetToolTip(Me.SheetToGo, "SheetToGo")
        Me.SheetToGo.UseVisualStyleBackColor = True
        '
        'SlideshowsToGo
        '
        Me.SlideshowsToGo.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.SlideshowsToGo.AutoSize = True
        Me.SlideshowsToGo.Checked = Global.AlviVex.My.MySettings.Default.Slide2Go
        Me.SlideshowsToGo.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Slide2Go", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SlideshowsToGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlideshowsToGo.Location = New System.Drawing.Point(27, 170)
        Me.SlideshowsToGo.Name = "SlideshowsToGo"
        Me.SlideshowsToGo.Size = New System.Drawing.Size(101, 17)
        Me.SlideshowsToGo.TabIndex = 22
        Me.SlideshowsToGo.Text = "SlideshowToGo"
        Me.ToolTip1.SetToolTip(Me.SlideshowsToGo, "SlideshowToGo")
        Me.SlideshowsToGo.UseVisualStyleBackColor = True
        '
        'GamesGroupBox
        '
        Me.GamesGroupBox.Controls.Add(Me.TheSims)
        Me.GamesGroupBox.Controls.Add(Me.Tetris)
        Me.GamesGroupBox.Controls.Add(Me.Peggle)
        Me.GamesGroupBox.Controls.Add(Me.Monoply)
        Me.GamesGroupBox.Controls.Add(Me.Bejeweled)
        Me.GamesGroupBox.Controls.Add(Me.BlockBreaker)
        Me.GamesGroupBox.Controls.Add(Me.RemoveGames)
        Me.GamesGroupBox.Controls.Add(Me.WordMole)
        Me.GamesGroupBox.Controls.Add(Me.Brickbreaker)
        Me.GamesGroupBox.Controls.Add(Me.Sudoku)
        Me.GamesGroupBox.Controls.Add(Me.Texas)
        Me.GamesGroupBox.Controls.Add(Me.Klondike)
        Me.GamesGroupBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.GamesGroupBox.Location = New System.Drawing.Point(313, 256)
        Me.GamesGroupBox.Name = "GamesGroupBox"
        Me.GamesGroupBox.Size = New System.Drawing.Size(248, 126)
        Me.GamesGroupBox.TabIndex = 198
        Me.GamesGroupBox.TabStop = False
        Me.GamesGroupBox.Text = "Games:"
        '
        'TheSims
        '
        Me.TheSims.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.TheSims.AutoSize = True
        Me.TheSims.Checked = Global.AlviVex.My.MySettings.Default.Sims
        Me.TheSims.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Sims", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TheSims.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TheSims.Location = New System.Drawing.Point(119, 85)
        Me.TheSims.Name = "TheSims"
        Me.TheSims.Size = New System.Drawing.Size(79, 17)
        Me.TheSims.TabIndex = 72
        Me.TheSims.Text = "The Sims 3"
        Me.TheSims.UseVisualStyleBackColor = True
        '
        'Tetris
        '
        Me.Tetris.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Tetris.AutoSize = True
        Me.Tetris.Checked = Global.AlviVex.My.MySettings.Default.Tetris
        Me.Tetris.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Tetris", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Tetris.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tetris.Location = New System.Drawing.Point(119, 51)
        Me.Tetris.Name = "Tetris"
        Me.Tetris.Size = New System.Drawing.Size(52, 17)
        Me.Tetris.TabIndex = 71
        Me.Tetris.Text = "Tetris"
        Me.Tetris.UseVisualStyleBackColor = True
        '
        'Peggle
        '
        Me.Peggle.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Peggle.AutoSize = True
        Me.Peggle.Checked = Global.AlviVex.My.MySettings.Default.Peggle
        Me.Peggle.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Peggle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Peggle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Peggle.Location = New System.Drawing.Point(119, 17)
        Me.Peggle.Name = "Peggle"
        Me.Peggle.Size = New System.Drawing.Size(59, 17)
        Me.Peggle.TabIndex = 70
        Me.Peggle.Text = "Peggle"
        Me.Peggle.UseVisualStyleBackColor = True
        '
        'Monoply
        '
        Me.Monoply.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Monoply.AutoSize = True
        Me.Monoply.Checked = Global.AlviVex.My.MySettings.Default.Monopoly
        Me.Monoply.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Monopoly", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Monoply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Monoply.Location = New System.Drawing.Point(6, 102)
        Me.Monoply.Name = "Monoply"
        Me.Monoply.Size = New System.Drawing.Size(72, 17)
        Me.Monoply.TabIndex = 69
        Me.Monoply.Text = "Monopoly"
        Me.Monoply.UseVisualStyleBackColor = True
        '
        'Bejeweled
        '
        Me.Bejeweled.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Bejeweled.AutoSize = True
        Me.Bejeweled.Checked = Global.AlviVex.My.MySettings.Default.Bejeweled
        Me.Bejeweled.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Bejeweled", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Bejeweled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bejeweled.Location = New System.Drawing.Point(6, 51)
        Me.Bejeweled.Name = "Bejeweled"
        Me.Bejeweled.Size = New System.Drawing.Size(103, 17)
        Me.Bejeweled.TabIndex = 68
        Me.Bejeweled.Text = "Bejeweled Twist"
        Me.Bejeweled.UseVisualStyleBackColor = True
        '
        'BlockBreaker
        '
        Me.BlockBreaker.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.BlockBreaker.AutoSize = True
        Me.BlockBreaker.Checked = Global.AlviVex.My.MySettings.Default.BlockBreaker
        Me.BlockBreaker.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "BlockBreaker", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BlockBreaker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlockBreaker.Location = New System.Drawing.Point(6, 34)
        Me.BlockBreaker.Name = "BlockBreaker"
        Me.BlockBreaker.Size = New System.Drawing.Size(102, 17)
        Me.BlockBreaker.TabIndex = 67
        Me.BlockBreaker.Text = "Block Breaker 2"
        Me.BlockBreaker.UseVisualStyleBackColor = True
        '
        'RemoveGames
        '
        Me.RemoveGames.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.RemoveGames.AutoSize = True
        Me.RemoveGames.Checked = Global.AlviVex.My.MySettings.Default.RemoveGames
        Me.RemoveGames.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "RemoveGames", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RemoveGames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveGames.Location = New System.Drawing.Point(6, 17)
        Me.RemoveGames.Name = "RemoveGames"
        Me.RemoveGames.Size = New System.Drawing.Size(80, 17)
        Me.RemoveGames.TabIndex = 17
        Me.RemoveGames.Text = "Shrink All"
        Me.ToolTip1.SetToolTip(Me.RemoveGames, "Shrink all games")
        Me.RemoveGames.UseVisualStyleBackColor = True
        '
        'WordMole
        '
        Me.WordMole.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.WordMole.AutoSize = True
        Me.WordMole.Checked = Global.AlviVex.My.MySettings.Default.WordMole
        Me.WordMole.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "WordMole", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.WordMole.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WordMole.Location = New System.Drawing.Point(119, 102)
        Me.WordMole.Name = "WordMole"
        Me.WordMole.Size = New System.Drawing.Size(78, 17)
        Me.WordMole.TabIndex = 19
        Me.WordMole.Text = "Word Mole"
        Me.WordMole.UseVisualStyleBackColor = True
        '
        'Brickbreaker
        '
        Me.Brickbreaker.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Brickbreaker.AutoSize = True
        Me.Brickbreaker.Checked = Global.AlviVex.My.MySettings.Default.BrickBreaker
        Me.Brickbreaker.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "BrickBreaker", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Brickbreaker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Brickbreaker.Location = New System.Drawing.Point(6, 68)
        Me.Brickbreaker.Name = "Brickbreaker"
        Me.Brickbreaker.Size = New System.Drawing.Size(86, 17)
        Me.Brickbreaker.TabIndex = 18
        Me.Brickbreaker.Text = "Brickbreaker"
        Me.Brickbreaker.UseVisualStyleBackColor = True
        '
        'Sudoku
        '
        Me.Sudoku.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Sudoku.AutoSize = True
        Me.Sudoku.Checked = Global.AlviVex.My.MySettings.Default.Sudoku
        Me.Sudoku.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Sudoku", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Sudoku.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sudoku.Location = New System.Drawing.Point(119, 34)
        Me.Sudoku.Name = "Sudoku"
        Me.Sudoku.Size = New System.Drawing.Size(63, 17)
        Me.Sudoku.TabIndex = 65
        Me.Sudoku.Text = "Sudoku"
        Me.Sudoku.UseVisualStyleBackColor = True
        '
        'Texas
        '
        Me.Texas.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Texas.AutoSize = True
        Me.Texas.Checked = Global.AlviVex.My.MySettings.Default.Texas
        Me.Texas.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Texas", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Texas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Texas.Location = New System.Drawing.Point(119, 68)
        Me.Texas.Name = "Texas"
        Me.Texas.Size = New System.Drawing.Size(100, 17)
        Me.Texas.TabIndex = 64
        Me.Texas.Text = "Texas Hold 'Em"
        Me.Texas.UseVisualStyleBackColor = True
        '
        'Klondike
        '
        Me.Klondike.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Klondike.AutoSize = True
        Me.Klondike.Checked = Global.AlviVex.My.MySettings.Default.Klondike
        Me.Klondike.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "Klondike", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Klondike.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Klondike.Location = New System.Drawing.Point(6, 85)
        Me.Klondike.Name = "Klondike"
        Me.Klondike.Size = New System.Drawing.Size(67, 17)
        Me.Klondike.TabIndex = 66
        Me.Klondike.Text = "Klondike"
        Me.Klondike.UseVisualStyleBackColor = True
        '
        'SelectShrinkOptionsText
        '
        Me.SelectShrinkOptionsText.BackColor = System.Drawing.SystemColors.Control
        Me.SelectShrinkOptionsText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SelectShrinkOptionsText.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.SelectShrinkOptionsText.Location = New System.Drawing.Point(182, 2)
        Me.SelectShrinkOptionsText.Multiline = False
        Me.SelectShrinkOptionsText.Name = "SelectShrinkOptionsText"
        Me.SelectShrinkOptionsText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.SelectShrinkOptionsText.Size = New System.Drawing.Size(479, 25)
        Me.SelectShrinkOptionsText.TabIndex = 202
        Me.SelectShrinkOptionsText.Text = "Select options you would like to remove from your current OS install:"
        '
        'Putitback
        '
        Me.Putitback.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Putitback.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Putitback.Font = New System.Drawing.Font("Cooper Black", 15.75!)
        Me.Putitback.Location = New System.Drawing.Point(549, 404)
        Me.Putitback.Name = "Putitback"
        Me.Putitback.Size = New System.Drawing.Size(151, 34)
        Me.Putitback.TabIndex = 201
        Me.Putitback.Text = "Put It Back!"
        Me.ToolTip1.SetToolTip(Me.Putitback, "Put It Back!")
        Me.Putitback.UseVisualStyleBackColor = True
        '
        'ShrinkInfoBox
        '
        Me.ShrinkInfoBox.Controls.Add(Me.Label5)
        Me.ShrinkInfoBox.Controls.Add(Me.BeforeFiles)
        Me.ShrinkInfoBox.Controls.Add(Me.AfterFiles)
        Me.ShrinkInfoBox.Controls.Add(Me.Label6)
        Me.ShrinkInfoBox.Controls.Add(Me.ShrinkTotal)
        Me.ShrinkInfoBox.Controls.Add(Me.Label1)
        Me.ShrinkInfoBox.Controls.Add(Me.Before)
        Me.ShrinkInfoBox.Controls.Add(Me.JavaSize)
        Me.ShrinkInfoBox.Controls.Add(Me.JavaSizeShrunk)
        Me.ShrinkInfoBox.Controls.Add(Me.After)
        Me.ShrinkInfoBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.ShrinkInfoBox.Location = New System.Drawing.Point(703, 386)
        Me.ShrinkInfoBox.Name = "ShrinkInfoBox"
        Me.ShrinkInfoBox.Size = New System.Drawing.Size(134, 94)
        Me.ShrinkInfoBox.TabIndex = 204
        Me.ShrinkInfoBox.TabStop = False
        Me.ShrinkInfoBox.Text = "Shrink Info:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 190
        Me.Label5.Text = "Files:"
        '
        'BeforeFiles
        '
        Me.BeforeFiles.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BeforeFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BeforeFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeforeFiles.Location = New System.Drawing.Point(62, 33)
        Me.BeforeFiles.Name = "BeforeFiles"
        Me.BeforeFiles.Size = New System.Drawing.Size(63, 13)
        Me.BeforeFiles.TabIndex = 188
        Me.ToolTip1.SetToolTip(Me.BeforeFiles, "Total Java size before shrinking")
        '
        'AfterFiles
        '
        Me.AfterFiles.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.AfterFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AfterFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AfterFiles.Location = New System.Drawing.Point(62, 63)
        Me.AfterFiles.Name = "AfterFiles"
        Me.AfterFiles.Size = New System.Drawing.Size(63, 13)
        Me.AfterFiles.TabIndex = 189
        Me.ToolTip1.SetToolTip(Me.AfterFiles, "Total Java size after shrinking")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 191
        Me.Label6.Text = "Files:"
        '
        'ShrinkTotal
        '
        Me.ShrinkTotal.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ShrinkTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ShrinkTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShrinkTotal.Location = New System.Drawing.Point(59, 77)
        Me.ShrinkTotal.Name = "ShrinkTotal"
        Me.ShrinkTotal.Size = New System.Drawing.Size(73, 13)
        Me.ShrinkTotal.TabIndex = 186
        Me.ToolTip1.SetToolTip(Me.ShrinkTotal, "Total Java size change")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 187
        Me.Label1.Text = "Total:"
        '
        'Before
        '
        Me.Before.AutoSize = True
        Me.Before.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Before.Location = New System.Drawing.Point(6, 18)
        Me.Before.Name = "Before"
        Me.Before.Size = New System.Drawing.Size(48, 13)
        Me.Before.TabIndex = 184
        Me.Before.Text = "Before:"
        '
        'JavaSize
        '
        Me.JavaSize.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.JavaSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.JavaSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JavaSize.Location = New System.Drawing.Point(59, 19)
        Me.JavaSize.Name = "JavaSize"
        Me.JavaSize.Size = New System.Drawing.Size(63, 13)
        Me.JavaSize.TabIndex = 178
        Me.ToolTip1.SetToolTip(Me.JavaSize, "Total Java size before shrinking")
        '
        'JavaSizeShrunk
        '
        Me.JavaSizeShrunk.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.JavaSizeShrunk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.JavaSizeShrunk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JavaSizeShrunk.Location = New System.Drawing.Point(62, 48)
        Me.JavaSizeShrunk.Name = "JavaSizeShrunk"
        Me.JavaSizeShrunk.Size = New System.Drawing.Size(63, 13)
        Me.JavaSizeShrunk.TabIndex = 180
        Me.ToolTip1.SetToolTip(Me.JavaSizeShrunk, "Total Java size after shrinking")
        '
        'After
        '
        Me.After.AutoSize = True
        Me.After.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.After.Location = New System.Drawing.Point(9, 48)
        Me.After.Name = "After"
        Me.After.Size = New System.Drawing.Size(38, 13)
        Me.After.TabIndex = 185
        Me.After.Text = "After:"
        '
        'ShrinkProgressBar
        '
        Me.ShrinkProgressBar.Location = New System.Drawing.Point(145, 442)
        Me.ShrinkProgressBar.MarqueeAnimationSpeed = 75
        Me.ShrinkProgressBar.Name = "ShrinkProgressBar"
        Me.ShrinkProgressBar.Size = New System.Drawing.Size(555, 18)
        Me.ShrinkProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ShrinkProgressBar.TabIndex = 200
        '
        'Shrink
        '
        Me.Shrink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Shrink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Shrink.Font = New System.Drawing.Font("Cooper Black", 16.0!)
        Me.Shrink.Location = New System.Drawing.Point(345, 404)
        Me.Shrink.Name = "Shrink"
        Me.Shrink.Size = New System.Drawing.Size(202, 34)
        Me.Shrink.TabIndex = 192
        Me.Shrink.Text = "Shrink My OS!"
        Me.ToolTip1.SetToolTip(Me.Shrink, "Shrink your OS!")
        Me.Shrink.UseVisualStyleBackColor = True
        '
        'CaJTab
        '
        Me.CaJTab.BackColor = System.Drawing.SystemColors.Control
        Me.CaJTab.Controls.Add(Me.SizeBox)
        Me.CaJTab.Controls.Add(Me.CaJBrowse)
        Me.CaJTab.Controls.Add(Me.CreateSuccessful)
        Me.CaJTab.Controls.Add(Me.LinkLabel2)
        Me.CaJTab.Controls.Add(Me.ClearGroupBox)
        Me.CaJTab.Controls.Add(Me.OptionsGroupBox)
        Me.CaJTab.Controls.Add(Me.AfterCAJGroupBox)
        Me.CaJTab.Controls.Add(Me.Browse1)
        Me.CaJTab.Controls.Add(Me.SaveTo)
        Me.CaJTab.Controls.Add(Me.CaJSaveTo)
        Me.CaJTab.Controls.Add(Me.FileType)
        Me.CaJTab.Controls.Add(Me.FileText)
        Me.CaJTab.Controls.Add(Me.FileName)
        Me.CaJTab.Controls.Add(Me.Create)
        Me.CaJTab.Controls.Add(Me.FilePathBox)
        Me.CaJTab.Controls.Add(Me.DragCOD)
        Me.CaJTab.Controls.Add(Me.FileCount)
        Me.CaJTab.Controls.Add(Me.Description)
        Me.CaJTab.Controls.Add(Me.DescText)
        Me.CaJTab.Controls.Add(Me.FileBox)
        Me.CaJTab.Controls.Add(Me.FileTitle)
        Me.CaJTab.Controls.Add(Me.VendorText)
        Me.CaJTab.Controls.Add(Me.VersionText)
        Me.CaJTab.Controls.Add(Me.AppText)
        Me.CaJTab.Controls.Add(Me.Vendor)
        Me.CaJTab.Controls.Add(Me.CaJVersion)
        Me.CaJTab.Controls.Add(Me.AppName)
        Me.CaJTab.Controls.Add(Me.Alx2Jadbox)
        Me.CaJTab.Location = New System.Drawing.Point(4, 22)
        Me.CaJTab.Name = "CaJTab"
        Me.CaJTab.Padding = New System.Windows.Forms.Padding(3)
        Me.CaJTab.Size = New System.Drawing.Size(843, 527)
        Me.CaJTab.TabIndex = 1
        Me.CaJTab.Text = "Create-A-JAD"
        Me.ToolTip1.SetToolTip(Me.CaJTab, "For all your OS install creating needs!")
        '
        'CaJBrowse
        '
        Me.CaJBrowse.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.CaJBrowse.Location = New System.Drawing.Point(670, 290)
        Me.CaJBrowse.Name = "CaJBrowse"
        Me.CaJBrowse.Size = New System.Drawing.Size(69, 27)
        Me.CaJBrowse.TabIndex = 211
        Me.CaJBrowse.Text = "Browse"
        Me.CaJBrowse.UseVisualStyleBackColor = True
        '
        'CreateSuccessful
        '
        Me.CreateSuccessful.AutoSize = True
        Me.CreateSuccessful.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CreateSuccessful.Location = New System.Drawing.Point(354, 474)
        Me.CreateSuccessful.Name = "CreateSuccessful"
        Me.CreateSuccessful.Size = New System.Drawing.Size(125, 17)
        Me.CreateSuccessful.TabIndex = 232
        Me.CreateSuccessful.Text = "CreateSuccessful"
        Me.CreateSuccessful.UseVisualStyleBackColor = True
        Me.CreateSuccessful.Visible = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(798, 483)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(33, 13)
        Me.LinkLabel2.TabIndex = 217
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Help"
        '
        'ClearGroupBox
        '
        Me.ClearGroupBox.Controls.Add(Me.NameBox)
        Me.ClearGroupBox.Controls.Add(Me.VersionBox)
        Me.ClearGroupBox.Controls.Add(Me.DescBox)
        Me.ClearGroupBox.Controls.Add(Me.VendorBox)
        Me.ClearGroupBox.Controls.Add(Me.FilesBox)
        Me.ClearGroupBox.Controls.Add(Me.FileNameClear)
        Me.ClearGroupBox.Controls.Add(Me.Clear)
        Me.ClearGroupBox.Controls.Add(Me.ClearAll)
        Me.ClearGroupBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.ClearGroupBox.Location = New System.Drawing.Point(427, 319)
        Me.ClearGroupBox.Name = "ClearGroupBox"
        Me.ClearGroupBox.Size = New System.Drawing.Size(312, 99)
        Me.ClearGroupBox.TabIndex = 200
        Me.ClearGroupBox.TabStop = False
        Me.ClearGroupBox.Text = "Clear:"
        '
        'NameBox
        '
        Me.NameBox.AutoSize = True
        Me.NameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NameBox.Location = New System.Drawing.Point(6, 21)
        Me.NameBox.Name = "NameBox"
        Me.NameBox.Size = New System.Drawing.Size(125, 17)
        Me.NameBox.TabIndex = 113
        Me.NameBox.Text = "Application Name"
        Me.NameBox.UseVisualStyleBackColor = True
        '
        'VersionBox
        '
        Me.VersionBox.AutoSize = True
        Me.VersionBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.VersionBox.Location = New System.Drawing.Point(134, 21)
        Me.VersionBox.Name = "VersionBox"
        Me.VersionBox.Size = New System.Drawing.Size(68, 17)
        Me.VersionBox.TabIndex = 114
        Me.VersionBox.Text = "Version"
        Me.VersionBox.UseVisualStyleBackColor = True
        '
        'DescBox
        '
        Me.DescBox.AutoSize = True
        Me.DescBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DescBox.Location = New System.Drawing.Point(6, 44)
        Me.DescBox.Name = "DescBox"
        Me.DescBox.Size = New System.Drawing.Size(90, 17)
        Me.DescBox.TabIndex = 115
        Me.DescBox.Text = "Description"
        Me.DescBox.UseVisualStyleBackColor = True
        '
        'VendorBox
        '
        Me.VendorBox.AutoSize = True
        Me.VendorBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.VendorBox.Location = New System.Drawing.Point(134, 44)
        Me.VendorBox.Name = "VendorBox"
        Me.VendorBox.Size = New System.Drawing.Size(66, 17)
        Me.VendorBox.TabIndex = 116
        Me.VendorBox.Text = "Vendor"
        Me.VendorBox.UseVisualStyleBackColor = True
        '
        'FilesBox
        '
        Me.FilesBox.AutoSize = True
        Me.FilesBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FilesBox.Location = New System.Drawing.Point(214, 21)
        Me.FilesBox.Name = "FilesBox"
        Me.FilesBox.Size = New System.Drawing.Size(52, 17)
        Me.FilesBox.TabIndex = 117
        Me.FilesBox.Text = "Files"
        Me.FilesBox.UseVisualStyleBackColor = True
        '
        'FileNameClear
        '
        Me.FileNameClear.AutoSize = True
        Me.FileNameClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FileNameClear.Location = New System.Drawing.Point(214, 44)
        Me.FileNameClear.Name = "FileNameClear"
        Me.FileNameClear.Size = New System.Drawing.Size(82, 17)
        Me.FileNameClear.TabIndex = 118
        Me.FileNameClear.Text = "File Name"
        Me.FileNameClear.UseVisualStyleBackColor = True
        '
        'Clear
        '
        Me.Clear.Font = New System.Drawing.Font("Cooper Black", 11.0!)
        Me.Clear.Location = New System.Drawing.Point(59, 67)
        Me.Clear.Name = "Clear"
        Me.Clear.Size = New System.Drawing.Size(90, 27)
        Me.Clear.TabIndex = 112
        Me.Clear.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.Clear, "Clear selected app information")
        Me.Clear.UseVisualStyleBackColor = True
        '
        'ClearAll
        '
        Me.ClearAll.Font = New System.Drawing.Font("Cooper Black", 11.0!)
        Me.ClearAll.Location = New System.Drawing.Point(155, 67)
        Me.ClearAll.Name = "ClearAll"
        Me.ClearAll.Size = New System.Drawing.Size(90, 27)
        Me.ClearAll.TabIndex = 111
        Me.ClearAll.Text = "Clear All"
        Me.ToolTip1.SetToolTip(Me.ClearAll, "Clear all app information")
        Me.ClearAll.UseVisualStyleBackColor = True
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.Save2Shrink)
        Me.OptionsGroupBox.Controls.Add(Me.MoveToDir)
        Me.OptionsGroupBox.Controls.Add(Me.JavaBox)
        Me.OptionsGroupBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(105, 279)
        Me.OptionsGroupBox.Name = "OptionsGroupBox"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(228, 86)
        Me.OptionsGroupBox.TabIndex = 200
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = "Options:"
        '
        'Save2Shrink
        '
        Me.Save2Shrink.AutoSize = True
        Me.Save2Shrink.Checked = Global.AlviVex.My.MySettings.Default.SaveToShrink
        Me.Save2Shrink.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "SaveToShrink", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Save2Shrink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save2Shrink.Location = New System.Drawing.Point(6, 21)
        Me.Save2Shrink.Name = "Save2Shrink"
        Me.Save2Shrink.Size = New System.Drawing.Size(185, 17)
        Me.Save2Shrink.TabIndex = 131
        Me.Save2Shrink.Text = "Use OS Install Folder above"
        Me.Save2Shrink.UseVisualStyleBackColor = True
        '
        'MoveToDir
        '
        Me.MoveToDir.AutoSize = True
        Me.MoveToDir.Checked = Global.AlviVex.My.MySettings.Default.MoveToDir
        Me.MoveToDir.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.AlviVex.My.MySettings.Default, "MoveToDir", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MoveToDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoveToDir.Location = New System.Drawing.Point(6, 44)
        Me.MoveToDir.Name = "MoveToDir"
        Me.MoveToDir.Size = New System.Drawing.Size(220, 17)
        Me.MoveToDir.TabIndex = 130
        Me.MoveToDir.Text = "Move COD Files to Save To folder"
        Me.MoveToDir.UseVisualStyleBackColor = True
        '
        'JavaBox
        '
        Me.JavaBox.AutoSize = True
        Me.JavaBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JavaBox.Location = New System.Drawing.Point(6, 66)
        Me.JavaBox.Name = "JavaBox"
        Me.JavaBox.Size = New System.Drawing.Size(199, 17)
        Me.JavaBox.TabIndex = 121
        Me.JavaBox.Text = "COD Files will be in Java (.alx)"
        Me.JavaBox.UseVisualStyleBackColor = True
        Me.JavaBox.Visible = False
        '
        'AfterCAJGroupBox
        '
        Me.AfterCAJGroupBox.Controls.Add(Me.TweetOTA)
        Me.AfterCAJGroupBox.Controls.Add(Me.ZipIt)
        Me.AfterCAJGroupBox.Controls.Add(Me.UploadIt)
        Me.AfterCAJGroupBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.AfterCAJGroupBox.Location = New System.Drawing.Point(104, 371)
        Me.AfterCAJGroupBox.Name = "AfterCAJGroupBox"
        Me.AfterCAJGroupBox.Size = New System.Drawing.Size(150, 76)
        Me.AfterCAJGroupBox.TabIndex = 199
        Me.AfterCAJGroupBox.TabStop = False
        Me.AfterCAJGroupBox.Text = "After Completion:"
        '
        'TweetOTA
        '
        Me.TweetOTA.AutoSize = True
        Me.TweetOTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TweetOTA.Location = New System.Drawing.Point(7, 37)
        Me.TweetOTA.Name = "TweetOTA"
        Me.TweetOTA.Size = New System.Drawing.Size(73, 17)
        Me.TweetOTA.TabIndex = 135
        Me.TweetOTA.Text = "Tweet It"
        Me.TweetOTA.UseVisualStyleBackColor = True
        '
        'ZipIt
        '
        Me.ZipIt.AutoSize = True
        Me.ZipIt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZipIt.Location = New System.Drawing.Point(7, 56)
    End Sub

End Class
