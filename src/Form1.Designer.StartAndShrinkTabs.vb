Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(6, 443)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(281, 57)
        Me.GroupBox1.TabIndex = 210
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Latest:"
        Me.GroupBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 184
        Me.Label3.Text = "OS:"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(78, 18)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(191, 13)
        Me.TextBox2.TabIndex = 178
        Me.ToolTip1.SetToolTip(Me.TextBox2, "Latest OS for your device")
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(78, 37)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(191, 13)
        Me.TextBox3.TabIndex = 180
        Me.ToolTip1.SetToolTip(Me.TextBox3, "Latest BBHybrid for your device")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 185
        Me.Label4.Text = "BBHybrid:"
        '
        'StartTools
        '
        Me.StartTools.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StartTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartTools.Font = New System.Drawing.Font("Cooper Black", 15.0!)
        Me.StartTools.Location = New System.Drawing.Point(319, 258)
        Me.StartTools.Name = "StartTools"
        Me.StartTools.Size = New System.Drawing.Size(205, 47)
        Me.StartTools.TabIndex = 209
        Me.StartTools.Text = "Phone Tools"
        Me.ToolTip1.SetToolTip(Me.StartTools, "Go To Phone Tools")
        Me.StartTools.UseVisualStyleBackColor = True
        '
        'StartOTA
        '
        Me.StartOTA.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StartOTA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartOTA.Font = New System.Drawing.Font("Cooper Black", 15.0!)
        Me.StartOTA.Location = New System.Drawing.Point(319, 154)
        Me.StartOTA.Name = "StartOTA"
        Me.StartOTA.Size = New System.Drawing.Size(205, 47)
        Me.StartOTA.TabIndex = 208
        Me.StartOTA.Text = "OTA Downloader"
        Me.ToolTip1.SetToolTip(Me.StartOTA, "Go To OTA Downloader")
        Me.StartOTA.UseVisualStyleBackColor = True
        '
        'StartBaH
        '
        Me.StartBaH.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StartBaH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartBaH.Font = New System.Drawing.Font("Cooper Black", 15.0!)
        Me.StartBaH.Location = New System.Drawing.Point(319, 206)
        Me.StartBaH.Name = "StartBaH"
        Me.StartBaH.Size = New System.Drawing.Size(205, 47)
        Me.StartBaH.TabIndex = 207
        Me.StartBaH.Text = "Build-A-Hybrid"
        Me.ToolTip1.SetToolTip(Me.StartBaH, "Go To Build-A-Hybrid")
        Me.StartBaH.UseVisualStyleBackColor = True
        '
        'StartOther
        '
        Me.StartOther.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StartOther.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartOther.Font = New System.Drawing.Font("Cooper Black", 16.0!)
        Me.StartOther.Location = New System.Drawing.Point(319, 310)
        Me.StartOther.Name = "StartOther"
        Me.StartOther.Size = New System.Drawing.Size(205, 47)
        Me.StartOther.TabIndex = 205
        Me.StartOther.Text = "Other"
        Me.ToolTip1.SetToolTip(Me.StartOther, "Go To Other")
        Me.StartOther.UseVisualStyleBackColor = True
        '
        'StartCAJ
        '
        Me.StartCAJ.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StartCAJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartCAJ.Font = New System.Drawing.Font("Cooper Black", 16.0!)
        Me.StartCAJ.Location = New System.Drawing.Point(319, 102)
        Me.StartCAJ.Name = "StartCAJ"
        Me.StartCAJ.Size = New System.Drawing.Size(205, 47)
        Me.StartCAJ.TabIndex = 204
        Me.StartCAJ.Text = "Create-A-JAD"
        Me.ToolTip1.SetToolTip(Me.StartCAJ, "Go To Create-A-JAD")
        Me.StartCAJ.UseVisualStyleBackColor = True
        '
        'WWYLTD
        '
        Me.WWYLTD.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.WWYLTD.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.WWYLTD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WWYLTD.Font = New System.Drawing.Font("Cooper Black", 12.0!)
        Me.WWYLTD.Location = New System.Drawing.Point(309, 25)
        Me.WWYLTD.Name = "WWYLTD"
        Me.WWYLTD.Size = New System.Drawing.Size(225, 19)
        Me.WWYLTD.TabIndex = 203
        Me.WWYLTD.Text = "What would you like to do:"
        '
        'StartShrink
        '
        Me.StartShrink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StartShrink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartShrink.Font = New System.Drawing.Font("Cooper Black", 16.0!)
        Me.StartShrink.Location = New System.Drawing.Point(319, 50)
        Me.StartShrink.Name = "StartShrink"
        Me.StartShrink.Size = New System.Drawing.Size(205, 47)
        Me.StartShrink.TabIndex = 202
        Me.StartShrink.Text = "Shrink-A-OS"
        Me.ToolTip1.SetToolTip(Me.StartShrink, "Go To Shrink-A-OS")
        Me.StartShrink.UseVisualStyleBackColor = True
        '
        'Donation
        '
        Me.Donation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Donation.Image = CType(resources.GetObject("Donation.Image"), System.Drawing.Image)
        Me.Donation.Location = New System.Drawing.Point(373, 362)
        Me.Donation.Name = "Donation"
        Me.Donation.Size = New System.Drawing.Size(92, 47)
        Me.Donation.TabIndex = 205
        Me.Donation.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Donation, "Donate if you'd like!")
        '
        'WelsaZaLogoButton
        '
        Me.WelsaZaLogoButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WelsaZaLogoButton.Image = CType(resources.GetObject("WelsaZaLogoButton.Image"), System.Drawing.Image)
        Me.WelsaZaLogoButton.Location = New System.Drawing.Point(742, 458)
        Me.WelsaZaLogoButton.Name = "WelsaZaLogoButton"
        Me.WelsaZaLogoButton.Size = New System.Drawing.Size(101, 42)
        Me.WelsaZaLogoButton.TabIndex = 206
        Me.WelsaZaLogoButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WelsaZaLogoButton, "osbuilds.example")
        '
        'ShrinkTab
        '
        Me.ShrinkTab.BackColor = System.Drawing.SystemColors.Control
        Me.ShrinkTab.Controls.Add(Me.CustomShrink)
        Me.ShrinkTab.Controls.Add(Me.CustomGroupBox)
        Me.ShrinkTab.Controls.Add(Me.LinkLabel1)
        Me.ShrinkTab.Controls.Add(Me.LiveShrinkInfo)
        Me.ShrinkTab.Controls.Add(Me.SelectBox)
        Me.ShrinkTab.Controls.Add(Me.DefaultsBox)
        Me.ShrinkTab.Controls.Add(Me.SettingsBox)
        Me.ShrinkTab.Controls.Add(Me.DefFontsBox)
        Me.ShrinkTab.Controls.Add(Me.LiveShrink)
        Me.ShrinkTab.Controls.Add(Me.Advanced)
        Me.ShrinkTab.Controls.Add(Me.TweetShrink)
        Me.ShrinkTab.Controls.Add(Me.EngGroupBox)
        Me.ShrinkTab.Controls.Add(Me.Loader1)
        Me.ShrinkTab.Controls.Add(Me.IMGroupBox)
        Me.ShrinkTab.Controls.Add(Me.LangGroupBox)
        Me.ShrinkTab.Controls.Add(Me.AppGroupBox)
        Me.ShrinkTab.Controls.Add(Me.GamesGroupBox)
        Me.ShrinkTab.Controls.Add(Me.SelectShrinkOptionsText)
        Me.ShrinkTab.Controls.Add(Me.Putitback)
        Me.ShrinkTab.Controls.Add(Me.ShrinkInfoBox)
        Me.ShrinkTab.Controls.Add(Me.ShrinkProgressBar)
        Me.ShrinkTab.Controls.Add(Me.Shrink)
        Me.ShrinkTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShrinkTab.Location = New System.Drawing.Point(4, 22)
        Me.ShrinkTab.Name = "ShrinkTab"
        Me.ShrinkTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ShrinkTab.Size = New System.Drawing.Size(843, 527)
        Me.ShrinkTab.TabIndex = 0
        Me.ShrinkTab.Text = "Shrink-A-OS"
        Me.ToolTip1.SetToolTip(Me.ShrinkTab, "For all your OS shrinking needs!")
        '
        'CustomShrink
        '
        Me.CustomShrink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CustomShrink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CustomShrink.Font = New System.Drawing.Font("Cooper Black", 12.0!)
        Me.CustomShrink.Location = New System.Drawing.Point(549, 465)
        Me.CustomShrink.Name = "CustomShrink"
        Me.CustomShrink.Size = New System.Drawing.Size(151, 27)
        Me.CustomShrink.TabIndex = 219
        Me.CustomShrink.Text = "Custom Shrink"
        Me.ToolTip1.SetToolTip(Me.CustomShrink, "Tweet Shrink Results")
        Me.CustomShrink.UseVisualStyleBackColor = True
        '
        'CustomGroupBox
        '
        Me.CustomGroupBox.Controls.Add(Me.CustomShrinkBox)
        Me.CustomGroupBox.Controls.Add(Me.CustomShrinkOK)
        Me.CustomGroupBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.CustomGroupBox.Location = New System.Drawing.Point(306, 123)
        Me.CustomGroupBox.Name = "CustomGroupBox"
        Me.CustomGroupBox.Size = New System.Drawing.Size(261, 240)
        Me.CustomGroupBox.TabIndex = 214
        Me.CustomGroupBox.TabStop = False
        Me.CustomGroupBox.Text = "Custom Shrink:"
        Me.CustomGroupBox.Visible = False
        '
        'CustomShrinkBox
        '
        Me.CustomShrinkBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomShrinkBox.Location = New System.Drawing.Point(6, 18)
        Me.CustomShrinkBox.Name = "CustomShrinkBox"
        Me.CustomShrinkBox.Size = New System.Drawing.Size(248, 189)
        Me.CustomShrinkBox.TabIndex = 217
        Me.CustomShrinkBox.Text = "Enter your custom shrinking items, seperated by line. Example: net_rim_bb_*"
        Me.ToolTip1.SetToolTip(Me.CustomShrinkBox, "Enter your custom shrinking items, seperated by line. ")
        '
        'CustomShrinkOK
        '
        Me.CustomShrinkOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CustomShrinkOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CustomShrinkOK.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.CustomShrinkOK.Location = New System.Drawing.Point(7, 209)
        Me.CustomShrinkOK.Name = "CustomShrinkOK"
        Me.CustomShrinkOK.Size = New System.Drawing.Size(246, 27)
        Me.CustomShrinkOK.TabIndex = 218
        Me.CustomShrinkOK.Text = "Use Custom Shrink Settings"
        Me.ToolTip1.SetToolTip(Me.CustomShrinkOK, "Select all options above (Ctrl + A)")
        Me.CustomShrinkOK.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(798, 483)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(33, 13)
        Me.LinkLabel1.TabIndex = 216
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Help"
        '
        'LiveShrinkInfo
        '
        Me.LiveShrinkInfo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.LiveShrinkInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveShrinkInfo.Font = New System.Drawing.Font("Cooper Black", 12.5!)
        Me.LiveShrinkInfo.Location = New System.Drawing.Point(528, 465)
        Me.LiveShrinkInfo.Name = "LiveShrinkInfo"
        Me.LiveShrinkInfo.Size = New System.Drawing.Size(19, 27)
        Me.LiveShrinkInfo.TabIndex = 215
        Me.LiveShrinkInfo.Text = "?"
        Me.ToolTip1.SetToolTip(Me.LiveShrinkInfo, "Live Shrink Help")
        Me.LiveShrinkInfo.UseVisualStyleBackColor = True
        '
        'SelectBox
        '
        Me.SelectBox.Controls.Add(Me.SelectAll)
        Me.SelectBox.Controls.Add(Me.SelectNone)
        Me.SelectBox.Location = New System.Drawing.Point(14, 409)
        Me.SelectBox.Name = "SelectBox"
        Me.SelectBox.Size = New System.Drawing.Size(121, 44)
        Me.SelectBox.TabIndex = 214
        Me.SelectBox.TabStop = False
        Me.SelectBox.Text = "Select:"
        '
        'SelectAll
        '
        Me.SelectAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelectAll.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.SelectAll.Location = New System.Drawing.Point(5, 12)
        Me.SelectAll.Name = "SelectAll"
        Me.SelectAll.Size = New System.Drawing.Size(56, 27)
        Me.SelectAll.TabIndex = 188
        Me.SelectAll.Text = "All"
        Me.ToolTip1.SetToolTip(Me.SelectAll, "Select all options above (Ctrl + A)")
        Me.SelectAll.UseVisualStyleBackColor = True
        '
        'SelectNone
        '
        Me.SelectNone.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SelectNone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelectNone.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.SelectNone.Location = New System.Drawing.Point(61, 12)
        Me.SelectNone.Name = "SelectNone"
        Me.SelectNone.Size = New System.Drawing.Size(56, 27)
        Me.SelectNone.TabIndex = 189
        Me.SelectNone.Text = "None"
        Me.ToolTip1.SetToolTip(Me.SelectNone, "Deselect all options above (Ctrl + Del)")
        Me.SelectNone.UseVisualStyleBackColor = True
        '
        'DefaultsBox
        '
        Me.DefaultsBox.Controls.Add(Me.Music)
        Me.DefaultsBox.Controls.Add(Me.RemoveDefaults)
        Me.DefaultsBox.Controls.Add(Me.Backgrounds)
        Me.DefaultsBox.Controls.Add(Me.Ringtones)
        Me.DefaultsBox.Controls.Add(Me.Themes)
        Me.DefaultsBox.Controls.Add(Me.Videos)
        Me.DefaultsBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.DefaultsBox.Location = New System.Drawing.Point(565, 256)
        Me.DefaultsBox.Name = "DefaultsBox"
        Me.DefaultsBox.Size = New System.Drawing.Size(107, 126)
        Me.DefaultsBox.TabIndex = 213
        Me.DefaultsBox.TabStop = False
        Me.DefaultsBox.Text = "Defaults:"
        '
        'Music
        '
        Me.Music.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Music.AutoSize = True
        Me.Music.Checked = My.MySettings.Default.Music
        Me.Music.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Music", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Music.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Music.Location = New System.Drawing.Point(7, 51)
        Me.Music.Name = "Music"
        Me.Music.Size = New System.Drawing.Size(54, 17)
        Me.Music.TabIndex = 68
        Me.Music.Text = "Music"
        Me.ToolTip1.SetToolTip(Me.Music, "Default Music")
        Me.Music.UseVisualStyleBackColor = True
        '
        'RemoveDefaults
        '
        Me.RemoveDefaults.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.RemoveDefaults.AutoSize = True
        Me.RemoveDefaults.Checked = My.MySettings.Default.RemoveDefaults
        Me.RemoveDefaults.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RemoveDefaults", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RemoveDefaults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveDefaults.Location = New System.Drawing.Point(7, 17)
        Me.RemoveDefaults.Name = "RemoveDefaults"
        Me.RemoveDefaults.Size = New System.Drawing.Size(79, 17)
        Me.RemoveDefaults.TabIndex = 16
        Me.RemoveDefaults.Text = "Shrink all"
        Me.ToolTip1.SetToolTip(Me.RemoveDefaults, "Shrink all defaults")
        Me.RemoveDefaults.UseVisualStyleBackColor = True
        '
        'Backgrounds
        '
        Me.Backgrounds.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Backgrounds.AutoSize = True
        Me.Backgrounds.Checked = My.MySettings.Default.DBG
        Me.Backgrounds.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DBG", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Backgrounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Backgrounds.Location = New System.Drawing.Point(7, 34)
        Me.Backgrounds.Name = "Backgrounds"
        Me.Backgrounds.Size = New System.Drawing.Size(89, 17)
        Me.Backgrounds.TabIndex = 24
        Me.Backgrounds.Text = "Backgrounds"
        Me.ToolTip1.SetToolTip(Me.Backgrounds, "Default Backgrounds")
        Me.Backgrounds.UseVisualStyleBackColor = True
        '
        'Ringtones
        '
        Me.Ringtones.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Ringtones.AutoSize = True
        Me.Ringtones.Checked = My.MySettings.Default.DRT
        Me.Ringtones.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DRT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Ringtones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ringtones.Location = New System.Drawing.Point(7, 68)
        Me.Ringtones.Name = "Ringtones"
        Me.Ringtones.Size = New System.Drawing.Size(74, 17)
        Me.Ringtones.TabIndex = 59
        Me.Ringtones.Text = "Ringtones"
        Me.ToolTip1.SetToolTip(Me.Ringtones, "Default Ringtones")
        Me.Ringtones.UseVisualStyleBackColor = True
        '
        'Themes
        '
        Me.Themes.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Themes.AutoSize = True
        Me.Themes.Checked = My.MySettings.Default.DT
        Me.Themes.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Themes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Themes.Location = New System.Drawing.Point(7, 85)
        Me.Themes.Name = "Themes"
        Me.Themes.Size = New System.Drawing.Size(64, 17)
        Me.Themes.TabIndex = 63
        Me.Themes.Text = "Themes"
        Me.ToolTip1.SetToolTip(Me.Themes, "Default Themes")
        Me.Themes.UseVisualStyleBackColor = True
        '
        'Videos
        '
        Me.Videos.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Videos.AutoSize = True
        Me.Videos.Checked = My.MySettings.Default.DV
        Me.Videos.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DV", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Videos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Videos.Location = New System.Drawing.Point(7, 102)
        Me.Videos.Name = "Videos"
        Me.Videos.Size = New System.Drawing.Size(58, 17)
        Me.Videos.TabIndex = 67
        Me.Videos.Text = "Videos"
        Me.ToolTip1.SetToolTip(Me.Videos, "Default Videos including the tutorial videos")
        Me.Videos.UseVisualStyleBackColor = True
        '
        'SettingsBox
        '
        Me.SettingsBox.Controls.Add(Me.LoadShrink)
        Me.SettingsBox.Controls.Add(Me.SaveShrink)
        Me.SettingsBox.Location = New System.Drawing.Point(14, 456)
        Me.SettingsBox.Name = "SettingsBox"
        Me.SettingsBox.Size = New System.Drawing.Size(121, 44)
        Me.SettingsBox.TabIndex = 212
        Me.SettingsBox.TabStop = False
        Me.SettingsBox.Text = "Settings:"
        '
        'LoadShrink
        '
        Me.LoadShrink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.LoadShrink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LoadShrink.Font = New System.Drawing.Font("Cooper Black", 12.0!)
        Me.LoadShrink.Location = New System.Drawing.Point(5, 13)
        Me.LoadShrink.Name = "LoadShrink"
        Me.LoadShrink.Size = New System.Drawing.Size(56, 27)
        Me.LoadShrink.TabIndex = 207
        Me.LoadShrink.Text = "Load"
        Me.ToolTip1.SetToolTip(Me.LoadShrink, "Load settings from ShrinkSettings.ini")
        Me.LoadShrink.UseVisualStyleBackColor = True
        '
        'SaveShrink
        '
        Me.SaveShrink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SaveShrink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveShrink.Font = New System.Drawing.Font("Cooper Black", 12.0!)
        Me.SaveShrink.Location = New System.Drawing.Point(61, 13)
        Me.SaveShrink.Name = "SaveShrink"
        Me.SaveShrink.Size = New System.Drawing.Size(56, 27)
        Me.SaveShrink.TabIndex = 206
        Me.SaveShrink.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.SaveShrink, "Save settings from ShrinkSettings.ini")
        Me.SaveShrink.UseVisualStyleBackColor = True
        '
        'DefFontsBox
        '
        Me.DefFontsBox.Controls.Add(Me.JapaneseFont)
        Me.DefFontsBox.Controls.Add(Me.Indic)
        Me.DefFontsBox.Controls.Add(Me.ArabicFont)
        Me.DefFontsBox.Controls.Add(Me.Arial)
        Me.DefFontsBox.Controls.Add(Me.Georgia)
        Me.DefFontsBox.Controls.Add(Me.Tahoma)
        Me.DefFontsBox.Controls.Add(Me.RemoveFonts)
        Me.DefFontsBox.Controls.Add(Me.Courier)
        Me.DefFontsBox.Controls.Add(Me.Misc)
        Me.DefFontsBox.Controls.Add(Me.Times)
        Me.DefFontsBox.Controls.Add(Me.European)
        Me.DefFontsBox.Controls.Add(Me.Verdana)
        Me.DefFontsBox.Controls.Add(Me.Trebuchet)
        Me.DefFontsBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.DefFontsBox.Location = New System.Drawing.Point(565, 16)
        Me.DefFontsBox.Name = "DefFontsBox"
        Me.DefFontsBox.Size = New System.Drawing.Size(107, 240)
        Me.DefFontsBox.TabIndex = 211
        Me.DefFontsBox.TabStop = False
        Me.DefFontsBox.Text = "Fonts:"
        '
        'JapaneseFont
        '
        Me.JapaneseFont.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.JapaneseFont.AutoSize = True
        Me.JapaneseFont.Checked = My.MySettings.Default.JapaneseFont
        Me.JapaneseFont.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "JapaneseFont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JapaneseFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JapaneseFont.Location = New System.Drawing.Point(6, 136)
        Me.JapaneseFont.Name = "JapaneseFont"
        Me.JapaneseFont.Size = New System.Drawing.Size(72, 17)
        Me.JapaneseFont.TabIndex = 23
        Me.JapaneseFont.Text = "Japanese"
        Me.JapaneseFont.UseVisualStyleBackColor = True
        '
        'Indic
        '
        Me.Indic.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Indic.AutoSize = True
        Me.Indic.Checked = My.MySettings.Default.Indic
        Me.Indic.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Indic", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Indic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Indic.Location = New System.Drawing.Point(6, 119)
        Me.Indic.Name = "Indic"
        Me.Indic.Size = New System.Drawing.Size(49, 17)
        Me.Indic.TabIndex = 22
        Me.Indic.Text = "Indic"
        Me.Indic.UseVisualStyleBackColor = True
        '
        'ArabicFont
        '
        Me.ArabicFont.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.ArabicFont.AutoSize = True
        Me.ArabicFont.Checked = My.MySettings.Default.Arabic
        Me.ArabicFont.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Arabic", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArabicFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArabicFont.Location = New System.Drawing.Point(6, 34)
        Me.ArabicFont.Name = "ArabicFont"
        Me.ArabicFont.Size = New System.Drawing.Size(56, 17)
        Me.ArabicFont.TabIndex = 21
        Me.ArabicFont.Text = "Arabic"
        Me.ArabicFont.UseVisualStyleBackColor = True
        '
        'Arial
        '
        Me.Arial.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Arial.AutoSize = True
        Me.Arial.Checked = My.MySettings.Default.Arial
        Me.Arial.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Arial", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Arial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arial.Location = New System.Drawing.Point(6, 51)
        Me.Arial.Name = "Arial"
        Me.Arial.Size = New System.Drawing.Size(46, 17)
        Me.Arial.TabIndex = 20
        Me.Arial.Text = "Arial"
        Me.Arial.UseVisualStyleBackColor = True
        '
        'Georgia
        '
        Me.Georgia.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Georgia.AutoSize = True
        Me.Georgia.Checked = My.MySettings.Default.Georgia
        Me.Georgia.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Georgia", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Georgia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Georgia.Location = New System.Drawing.Point(6, 102)
        Me.Georgia.Name = "Georgia"
        Me.Georgia.Size = New System.Drawing.Size(63, 17)
        Me.Georgia.TabIndex = 19
        Me.Georgia.Text = "Georgia"
        Me.Georgia.UseVisualStyleBackColor = True
        '
        'Tahoma
        '
        Me.Tahoma.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Tahoma.AutoSize = True
        Me.Tahoma.Checked = My.MySettings.Default.Tahoma
        Me.Tahoma.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Tahoma", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Tahoma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tahoma.Location = New System.Drawing.Point(6, 170)
        Me.Tahoma.Name = "Tahoma"
        Me.Tahoma.Size = New System.Drawing.Size(65, 17)
        Me.Tahoma.TabIndex = 17
        Me.Tahoma.Text = "Tahoma"
        Me.Tahoma.UseVisualStyleBackColor = True
        '
        'RemoveFonts
        '
        Me.RemoveFonts.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.RemoveFonts.AutoSize = True
        Me.RemoveFonts.Checked = My.MySettings.Default.RemoveFonts
        Me.RemoveFonts.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RemoveFonts", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RemoveFonts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveFonts.Location = New System.Drawing.Point(6, 17)
        Me.RemoveFonts.Name = "RemoveFonts"
        Me.RemoveFonts.Size = New System.Drawing.Size(79, 17)
        Me.RemoveFonts.TabIndex = 16
        Me.RemoveFonts.Text = "Shrink all"
        Me.ToolTip1.SetToolTip(Me.RemoveFonts, "Shrink all fonts")
        Me.RemoveFonts.UseVisualStyleBackColor = True
        '
        'Courier
        '
        Me.Courier.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Courier.AutoSize = True
        Me.Courier.Checked = My.MySettings.Default.Courier
        Me.Courier.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Courier", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Courier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Courier.Location = New System.Drawing.Point(6, 68)
        Me.Courier.Name = "Courier"
        Me.Courier.Size = New System.Drawing.Size(59, 17)
        Me.Courier.TabIndex = 15
        Me.Courier.Text = "Courier"
        Me.Courier.UseVisualStyleBackColor = True
        '
        'Misc
        '
        Me.Misc.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Misc.AutoSize = True
        Me.Misc.Checked = My.MySettings.Default.Misc
        Me.Misc.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Misc", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Misc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Misc.Location = New System.Drawing.Point(6, 153)
        Me.Misc.Name = "Misc"
        Me.Misc.Size = New System.Drawing.Size(51, 17)
        Me.Misc.TabIndex = 14
        Me.Misc.Text = "Misc."
        Me.Misc.UseVisualStyleBackColor = True
        '
        'Times
        '
        Me.Times.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Times.AutoSize = True
        Me.Times.Checked = My.MySettings.Default.Times
        Me.Times.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Times", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Times.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Times.Location = New System.Drawing.Point(6, 187)
        Me.Times.Name = "Times"
        Me.Times.Size = New System.Drawing.Size(54, 17)
        Me.Times.TabIndex = 9
        Me.Times.Text = "Times"
        Me.Times.UseVisualStyleBackColor = True
        '
        'European
        '
        Me.European.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.European.AutoSize = True
        Me.European.Checked = My.MySettings.Default.European
        Me.European.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "European", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.European.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.European.Location = New System.Drawing.Point(6, 85)
        Me.European.Name = "European"
        Me.European.Size = New System.Drawing.Size(94, 17)
        Me.European.TabIndex = 13
        Me.European.Text = "European SFF"
        Me.European.UseVisualStyleBackColor = True
        '
        'Verdana
        '
        Me.Verdana.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Verdana.AutoSize = True
        Me.Verdana.Checked = My.MySettings.Default.Verdana
        Me.Verdana.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Verdana", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Verdana.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Verdana.Location = New System.Drawing.Point(6, 221)
        Me.Verdana.Name = "Verdana"
        Me.Verdana.Size = New System.Drawing.Size(66, 17)
        Me.Verdana.TabIndex = 11
        Me.Verdana.Text = "Verdana"
        Me.Verdana.UseVisualStyleBackColor = True
        '
        'Trebuchet
        '
        Me.Trebuchet.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Trebuchet.AutoSize = True
        Me.Trebuchet.Checked = My.MySettings.Default.Trebuchet
        Me.Trebuchet.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Trebuchet", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Trebuchet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trebuchet.Location = New System.Drawing.Point(6, 204)
        Me.Trebuchet.Name = "Trebuchet"
        Me.Trebuchet.Size = New System.Drawing.Size(75, 17)
        Me.Trebuchet.TabIndex = 10
        Me.Trebuchet.Text = "Trebuchet"
        Me.Trebuchet.UseVisualStyleBackColor = True
        '
        'LiveShrink
        '
        Me.LiveShrink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.LiveShrink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveShrink.Font = New System.Drawing.Font("Cooper Black", 12.5!)
        Me.LiveShrink.Location = New System.Drawing.Point(345, 465)
        Me.LiveShrink.Name = "LiveShrink"
        Me.LiveShrink.Size = New System.Drawing.Size(184, 27)
        Me.LiveShrink.TabIndex = 210
        Me.LiveShrink.Text = "Shrink My OS Live!"
        Me.ToolTip1.SetToolTip(Me.LiveShrink, "Shrink your OS live - plug in  your device and shrink!")
        Me.LiveShrink.UseVisualStyleBackColor = True
        '
        'Advanced
        '
        Me.Advanced.Controls.Add(Me.DefaultDMTree)
        Me.Advanced.Controls.Add(Me.AccessOptions)
        Me.Advanced.Controls.Add(Me.OTTCamera)
        Me.Advanced.Controls.Add(Me.OTTVideoCamera)
        Me.Advanced.Controls.Add(Me.OTTBluetooth)
        Me.Advanced.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.Advanced.Location = New System.Drawing.Point(677, 277)
        Me.Advanced.Name = "Advanced"
        Me.Advanced.Size = New System.Drawing.Size(127, 105)
        Me.Advanced.TabIndex = 197
        Me.Advanced.TabStop = False
        Me.Advanced.Text = "Advanced:"
        Me.Advanced.Visible = False
        '
        'DefaultDMTree
        '
        Me.DefaultDMTree.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.DefaultDMTree.AutoSize = True
        Me.DefaultDMTree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultDMTree.Location = New System.Drawing.Point(7, 69)
        Me.DefaultDMTree.Name = "DefaultDMTree"
        Me.DefaultDMTree.Size = New System.Drawing.Size(123, 17)
        Me.DefaultDMTree.TabIndex = 22
        Me.DefaultDMTree.Text = "Default 102DM Tree"
        Me.ToolTip1.SetToolTip(Me.DefaultDMTree, "Default 102DM Tree")
        Me.DefaultDMTree.UseVisualStyleBackColor = True
        '
        'AccessOptions
        '
        Me.AccessOptions.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.AccessOptions.AutoSize = True
        Me.AccessOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccessOptions.Location = New System.Drawing.Point(7, 18)
        Me.AccessOptions.Name = "AccessOptions"
        Me.AccessOptions.Size = New System.Drawing.Size(122, 17)
        Me.AccessOptions.TabIndex = 21
        Me.AccessOptions.Text = "Accessibility Options"
        Me.ToolTip1.SetToolTip(Me.AccessOptions, "Accessibility Options")
        Me.AccessOptions.UseVisualStyleBackColor = True
        '
        'OTTCamera
        '
        Me.OTTCamera.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.OTTCamera.AutoSize = True
        Me.OTTCamera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTTCamera.Location = New System.Drawing.Point(7, 35)
        Me.OTTCamera.Name = "OTTCamera"
        Me.OTTCamera.Size = New System.Drawing.Size(62, 17)
        Me.OTTCamera.TabIndex = 20
        Me.OTTCamera.Text = "Camera"
        Me.ToolTip1.SetToolTip(Me.OTTCamera, "Camera")
        Me.OTTCamera.UseVisualStyleBackColor = True
        '
        'OTTVideoCamera
        '
        Me.OTTVideoCamera.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.OTTVideoCamera.AutoSize = True
        Me.OTTVideoCamera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTTVideoCamera.Location = New System.Drawing.Point(7, 86)
        Me.OTTVideoCamera.Name = "OTTVideoCamera"
        Me.OTTVideoCamera.Size = New System.Drawing.Size(92, 17)
        Me.OTTVideoCamera.TabIndex = 13
        Me.OTTVideoCamera.Text = "Video Camera"
        Me.ToolTip1.SetToolTip(Me.OTTVideoCamera, "Video Camera")
        Me.OTTVideoCamera.UseVisualStyleBackColor = True
        '
        'OTTBluetooth
        '
        Me.OTTBluetooth.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.OTTBluetooth.AutoSize = True
        Me.OTTBluetooth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTTBluetooth.Location = New System.Drawing.Point(7, 52)
        Me.OTTBluetooth.Name = "OTTBluetooth"
        Me.OTTBluetooth.Size = New System.Drawing.Size(71, 17)
        Me.OTTBluetooth.TabIndex = 8
        Me.OTTBluetooth.Text = "Bluetooth"
        Me.ToolTip1.SetToolTip(Me.OTTBluetooth, "Bluetooth")
        Me.OTTBluetooth.UseVisualStyleBackColor = True
        '
        'TweetShrink
        '
        Me.TweetShrink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.TweetShrink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TweetShrink.Font = New System.Drawing.Font("Cooper Black", 12.0!)
        Me.TweetShrink.Location = New System.Drawing.Point(143, 465)
        Me.TweetShrink.Name = "TweetShrink"
        Me.TweetShrink.Size = New System.Drawing.Size(201, 27)
        Me.TweetShrink.TabIndex = 209
        Me.TweetShrink.Text = "Tweet Shrink Results"
        Me.ToolTip1.SetToolTip(Me.TweetShrink, "Tweet Shrink Results")
        Me.TweetShrink.UseVisualStyleBackColor = True
        '
        'EngGroupBox
        '
        Me.EngGroupBox.Controls.Add(Me.Medical)
        Me.EngGroupBox.Controls.Add(Me.Financial)
        Me.EngGroupBox.Controls.Add(Me.CheckBox5)
        Me.EngGroupBox.Controls.Add(Me.CheckBox9)
        Me.EngGroupBox.Controls.Add(Me.Legal)
        Me.EngGroupBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.EngGroupBox.Location = New System.Drawing.Point(313, 210)
        Me.EngGroupBox.Name = "EngGroupBox"
        Me.EngGroupBox.Size = New System.Drawing.Size(248, 44)
        Me.EngGroupBox.TabIndex = 208
        Me.EngGroupBox.TabStop = False
        Me.EngGroupBox.Text = "Additional Language Terms"
        '
        'Medical
        '
        Me.Medical.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Medical.AutoSize = True
        Me.Medical.Checked = My.MySettings.Default.Medical
        Me.Medical.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Medical", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Medical.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Medical.Location = New System.Drawing.Point(162, 21)
        Me.Medical.Name = "Medical"
        Me.Medical.Size = New System.Drawing.Size(63, 17)
        Me.Medical.TabIndex = 18
        Me.Medical.Text = "Medical"
        Me.Medical.UseVisualStyleBackColor = True
        '
        'Financial
        '
        Me.Financial.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Financial.AutoSize = True
        Me.Financial.Checked = My.MySettings.Default.Financial
        Me.Financial.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Financial", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Financial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Financial.Location = New System.Drawing.Point(5, 21)
        Me.Financial.Name = "Financial"
        Me.Financial.Size = New System.Drawing.Size(68, 17)
        Me.Financial.TabIndex = 17
        Me.Financial.Text = "Financial"
        Me.Financial.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = My.MySettings.Default.BBM
        Me.CheckBox5.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "BBM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(6, 56)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox5.TabIndex = 15
        Me.CheckBox5.Text = "BB Messenger"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = My.MySettings.Default.Facebook
        Me.CheckBox9.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Facebook", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.Location = New System.Drawing.Point(6, 75)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox9.TabIndex = 13
        Me.CheckBox9.Text = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Legal
        '
        Me.Legal.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Legal.AutoSize = True
        Me.Legal.Checked = My.MySettings.Default.Legal
        Me.Legal.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Legal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Legal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Legal.Location = New System.Drawing.Point(86, 22)
        Me.Legal.Name = "Legal"
        Me.Legal.Size = New System.Drawing.Size(52, 17)
        Me.Legal.TabIndex = 8
        Me.Legal.Text = "Legal"
        Me.Legal.UseVisualStyleBackColor = True
        '
        'Loader1
        '
        Me.Loader1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Loader1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Loader1.Font = New System.Drawing.Font("Cooper Black", 16.0!)
        Me.Loader1.Location = New System.Drawing.Point(145, 404)
        Me.Loader1.Name = "Loader1"
        Me.Loader1.Size = New System.Drawing.Size(199, 34)
        Me.Loader1.TabIndex = 205
        Me.Loader1.Text = "Launch Loader"
        Me.ToolTip1.SetToolTip(Me.Loader1, "Launch Loader")
        Me.Loader1.UseVisualStyleBackColor = True
        '
        'IMGroupBox
        '
        Me.IMGroupBox.Controls.Add(Me.Feeds)
        Me.IMGroupBox.Controls.Add(Me.MySpace)
        Me.IMGroupBox.Controls.Add(Me.Fetion)
        Me.IMGroupBox.Controls.Add(Me.Twitter)
        Me.IMGroupBox.Controls.Add(Me.Gmail)
        Me.IMGroupBox.Controls.Add(Me.RemoveIM)
        Me.IMGroupBox.Controls.Add(Me.BBM)
        Me.IMGroupBox.Controls.Add(Me.Yahoo)
        Me.IMGroupBox.Controls.Add(Me.Flickr)
        Me.IMGroupBox.Controls.Add(Me.Google)
        Me.IMGroupBox.Controls.Add(Me.Facebook)
        Me.IMGroupBox.Controls.Add(Me.MSN)
        Me.IMGroupBox.Controls.Add(Me.ICQ)
        Me.IMGroupBox.Controls.Add(Me.AIM)
        Me.IMGroupBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.IMGroupBox.Location = New System.Drawing.Point(677, 16)
        Me.IMGroupBox.Name = "IMGroupBox"
        Me.IMGroupBox.Size = New System.Drawing.Size(129, 260)
        Me.IMGroupBox.TabIndex = 196
        Me.IMGroupBox.TabStop = False
        Me.IMGroupBox.Text = "IM/Social Apps:"
        '
        'Feeds
        '
        Me.Feeds.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Feeds.AutoSize = True
        Me.Feeds.Checked = My.MySettings.Default.Feeds
        Me.Feeds.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Feeds", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Feeds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Feeds.Location = New System.Drawing.Point(6, 204)
        Me.Feeds.Name = "Feeds"
        Me.Feeds.Size = New System.Drawing.Size(87, 17)
        Me.Feeds.TabIndex = 21
        Me.Feeds.Text = "Social Feeds"
        Me.ToolTip1.SetToolTip(Me.Feeds, "Social Feeds")
        Me.Feeds.UseVisualStyleBackColor = True
        '
        'MySpace
        '
        Me.MySpace.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.MySpace.AutoSize = True
        Me.MySpace.Checked = My.MySettings.Default.MySpace
        Me.MySpace.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MySpace", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MySpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MySpace.Location = New System.Drawing.Point(6, 187)
        Me.MySpace.Name = "MySpace"
        Me.MySpace.Size = New System.Drawing.Size(71, 17)
        Me.MySpace.TabIndex = 20
        Me.MySpace.Text = "MySpace"
        Me.ToolTip1.SetToolTip(Me.MySpace, "MySpace")
        Me.MySpace.UseVisualStyleBackColor = True
        '
        'Fetion
        '
        Me.Fetion.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Fetion.AutoSize = True
        Me.Fetion.Checked = My.MySettings.Default.Fetion
        Me.Fetion.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Fetion", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Fetion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fetion.Location = New System.Drawing.Point(6, 85)
        Me.Fetion.Name = "Fetion"
        Me.Fetion.Size = New System.Drawing.Size(55, 17)
        Me.Fetion.TabIndex = 19
        Me.Fetion.Text = "Fetion"
        Me.ToolTip1.SetToolTip(Me.Fetion, "Fetion")
        Me.Fetion.UseVisualStyleBackColor = True
        '
        'Twitter
        '
        Me.Twitter.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Twitter.AutoSize = True
        Me.Twitter.Checked = My.MySettings.Default.Twitter
        Me.Twitter.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Twitter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Twitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Twitter.Location = New System.Drawing.Point(6, 221)
    End Sub
End Class
