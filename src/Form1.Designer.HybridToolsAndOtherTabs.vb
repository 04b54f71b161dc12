Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PLBox.Location = New System.Drawing.Point(6, 144)
        Me.PLBox.Name = "PLBox"
        Me.PLBox.Size = New System.Drawing.Size(203, 53)
        Me.PLBox.TabIndex = 260
        Me.PLBox.TabStop = False
        Me.PLBox.Text = "Process Launcher"
        '
        'PLauncher
        '
        Me.PLauncher.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.PLauncher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PLauncher.DropDownWidth = 225
        Me.PLauncher.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLauncher.FormattingEnabled = True
        Me.PLauncher.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.PLauncher.Location = New System.Drawing.Point(7, 22)
        Me.PLauncher.Name = "PLauncher"
        Me.PLauncher.Size = New System.Drawing.Size(190, 21)
        Me.PLauncher.TabIndex = 208
        '
        'KeyboardBox
        '
        Me.KeyboardBox.Controls.Add(Me.Keyboard)
        Me.KeyboardBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.KeyboardBox.Location = New System.Drawing.Point(424, 144)
        Me.KeyboardBox.Name = "KeyboardBox"
        Me.KeyboardBox.Size = New System.Drawing.Size(203, 53)
        Me.KeyboardBox.TabIndex = 211
        Me.KeyboardBox.TabStop = False
        Me.KeyboardBox.Text = "Virtual Keyboard"
        Me.KeyboardBox.Visible = False
        '
        'Keyboard
        '
        Me.Keyboard.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.Keyboard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Keyboard.DropDownWidth = 225
        Me.Keyboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Keyboard.FormattingEnabled = True
        Me.Keyboard.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.323", "5.0.0.327", "5.0.0.328", "5.0.0.341", "5.0.0.402", "5.0.0.419", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.451", "5.0.0.484"})
        Me.Keyboard.Location = New System.Drawing.Point(6, 21)
        Me.Keyboard.Name = "Keyboard"
        Me.Keyboard.Size = New System.Drawing.Size(189, 21)
        Me.Keyboard.TabIndex = 208
        '
        'FontsBox
        '
        Me.FontsBox.Controls.Add(Me.Fonts)
        Me.FontsBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.FontsBox.Location = New System.Drawing.Point(6, 76)
        Me.FontsBox.Name = "FontsBox"
        Me.FontsBox.Size = New System.Drawing.Size(203, 53)
        Me.FontsBox.TabIndex = 209
        Me.FontsBox.TabStop = False
        Me.FontsBox.Text = "Fonts"
        '
        'Fonts
        '
        Me.Fonts.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.Fonts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fonts.DropDownWidth = 225
        Me.Fonts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fonts.FormattingEnabled = True
        Me.Fonts.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.Fonts.Location = New System.Drawing.Point(6, 22)
        Me.Fonts.Name = "Fonts"
        Me.Fonts.Size = New System.Drawing.Size(191, 21)
        Me.Fonts.TabIndex = 208
        '
        'AppMgrBox
        '
        Me.AppMgrBox.Controls.Add(Me.AppManager)
        Me.AppMgrBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.AppMgrBox.Location = New System.Drawing.Point(6, 17)
        Me.AppMgrBox.Name = "AppMgrBox"
        Me.AppMgrBox.Size = New System.Drawing.Size(203, 53)
        Me.AppMgrBox.TabIndex = 207
        Me.AppMgrBox.TabStop = False
        Me.AppMgrBox.Text = "App Manager"
        '
        'AppManager
        '
        Me.AppManager.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.AppManager.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AppManager.DropDownWidth = 225
        Me.AppManager.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppManager.FormattingEnabled = True
        Me.AppManager.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.AppManager.Location = New System.Drawing.Point(6, 22)
        Me.AppManager.Name = "AppManager"
        Me.AppManager.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AppManager.Size = New System.Drawing.Size(191, 21)
        Me.AppManager.TabIndex = 197
        '
        'GPSBox
        '
        Me.GPSBox.Controls.Add(Me.GPS)
        Me.GPSBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.GPSBox.Location = New System.Drawing.Point(215, 76)
        Me.GPSBox.Name = "GPSBox"
        Me.GPSBox.Size = New System.Drawing.Size(203, 53)
        Me.GPSBox.TabIndex = 206
        Me.GPSBox.TabStop = False
        Me.GPSBox.Text = "GPS"
        '
        'GPS
        '
        Me.GPS.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.GPS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GPS.DropDownWidth = 225
        Me.GPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GPS.FormattingEnabled = True
        Me.GPS.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.GPS.Location = New System.Drawing.Point(6, 22)
        Me.GPS.Name = "GPS"
        Me.GPS.Size = New System.Drawing.Size(191, 21)
        Me.GPS.TabIndex = 208
        '
        'VidBox
        '
        Me.VidBox.Controls.Add(Me.VideoCamera)
        Me.VidBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.VidBox.Location = New System.Drawing.Point(215, 144)
        Me.VidBox.Name = "VidBox"
        Me.VidBox.Size = New System.Drawing.Size(203, 53)
        Me.VidBox.TabIndex = 205
        Me.VidBox.TabStop = False
        Me.VidBox.Text = "Video Recorder"
        '
        'VideoCamera
        '
        Me.VideoCamera.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.VideoCamera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VideoCamera.DropDownWidth = 225
        Me.VideoCamera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VideoCamera.FormattingEnabled = True
        Me.VideoCamera.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.VideoCamera.Location = New System.Drawing.Point(6, 22)
        Me.VideoCamera.Name = "VideoCamera"
        Me.VideoCamera.Size = New System.Drawing.Size(191, 21)
        Me.VideoCamera.TabIndex = 208
        '
        'CamBox
        '
        Me.CamBox.Controls.Add(Me.Camera)
        Me.CamBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.CamBox.Location = New System.Drawing.Point(633, 17)
        Me.CamBox.Name = "CamBox"
        Me.CamBox.Size = New System.Drawing.Size(203, 53)
        Me.CamBox.TabIndex = 204
        Me.CamBox.TabStop = False
        Me.CamBox.Text = "Camera"
        '
        'Camera
        '
        Me.Camera.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.Camera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Camera.DropDownWidth = 225
        Me.Camera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Camera.FormattingEnabled = True
        Me.Camera.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.Camera.Location = New System.Drawing.Point(6, 22)
        Me.Camera.Name = "Camera"
        Me.Camera.Size = New System.Drawing.Size(188, 21)
        Me.Camera.TabIndex = 209
        '
        'BTBox
        '
        Me.BTBox.Controls.Add(Me.Bluetooth)
        Me.BTBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.BTBox.Location = New System.Drawing.Point(215, 17)
        Me.BTBox.Name = "BTBox"
        Me.BTBox.Size = New System.Drawing.Size(203, 53)
        Me.BTBox.TabIndex = 203
        Me.BTBox.TabStop = False
        Me.BTBox.Text = "Bluetooth"
        '
        'Bluetooth
        '
        Me.Bluetooth.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.Bluetooth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Bluetooth.DropDownWidth = 225
        Me.Bluetooth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bluetooth.FormattingEnabled = True
        Me.Bluetooth.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.Bluetooth.Location = New System.Drawing.Point(6, 22)
        Me.Bluetooth.Name = "Bluetooth"
        Me.Bluetooth.Size = New System.Drawing.Size(191, 21)
        Me.Bluetooth.TabIndex = 198
        '
        'BuildHybrid
        '
        Me.BuildHybrid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BuildHybrid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BuildHybrid.Font = New System.Drawing.Font("Cooper Black", 20.0!)
        Me.BuildHybrid.Location = New System.Drawing.Point(282, 410)
        Me.BuildHybrid.Name = "BuildHybrid"
        Me.BuildHybrid.Size = New System.Drawing.Size(279, 56)
        Me.BuildHybrid.TabIndex = 182
        Me.BuildHybrid.Text = "Build My Hybrid!"
        Me.ToolTip1.SetToolTip(Me.BuildHybrid, "Build your Hybrid")
        Me.BuildHybrid.UseVisualStyleBackColor = True
        '
        'ToolsTab
        '
        Me.ToolsTab.BackColor = System.Drawing.SystemColors.Control
        Me.ToolsTab.Controls.Add(Me.ThirdPartyAppsBox)
        Me.ToolsTab.Controls.Add(Me.LinkLabel5)
        Me.ToolsTab.Controls.Add(Me.ReadCount)
        Me.ToolsTab.Controls.Add(Me.OtherBox)
        Me.ToolsTab.Controls.Add(Me.PhoneInfoBox)
        Me.ToolsTab.Controls.Add(Me.CODFilesBox)
        Me.ToolsTab.Controls.Add(Me.FileSystemBox)
        Me.ToolsTab.Controls.Add(Me.EventLogBox)
        Me.ToolsTab.Controls.Add(Me.JavaLoaderBox)
        Me.ToolsTab.Location = New System.Drawing.Point(4, 22)
        Me.ToolsTab.Name = "ToolsTab"
        Me.ToolsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ToolsTab.Size = New System.Drawing.Size(843, 527)
        Me.ToolsTab.TabIndex = 5
        Me.ToolsTab.Text = "Phone Tools"
        Me.ToolTip1.SetToolTip(Me.ToolsTab, "For all your Phone Tool needs!")
        '
        'ThirdPartyAppsBox
        '
        Me.ThirdPartyAppsBox.Controls.Add(Me.RestoreApps)
        Me.ThirdPartyAppsBox.Controls.Add(Me.SaveApps)
        Me.ThirdPartyAppsBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.ThirdPartyAppsBox.Location = New System.Drawing.Point(68, 223)
        Me.ThirdPartyAppsBox.Name = "ThirdPartyAppsBox"
        Me.ThirdPartyAppsBox.Size = New System.Drawing.Size(207, 45)
        Me.ThirdPartyAppsBox.TabIndex = 218
        Me.ThirdPartyAppsBox.TabStop = False
        Me.ThirdPartyAppsBox.Text = "Third Party Apps:"
        Me.ThirdPartyAppsBox.Visible = False
        '
        'RestoreApps
        '
        Me.RestoreApps.Enabled = False
        Me.RestoreApps.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.RestoreApps.Location = New System.Drawing.Point(103, 18)
        Me.RestoreApps.Name = "RestoreApps"
        Me.RestoreApps.Size = New System.Drawing.Size(99, 23)
        Me.RestoreApps.TabIndex = 211
        Me.RestoreApps.Text = "Restore"
        Me.ToolTip1.SetToolTip(Me.RestoreApps, "Restore Third Party Apps from connected device")
        Me.RestoreApps.UseVisualStyleBackColor = True
        '
        'SaveApps
        '
        Me.SaveApps.Enabled = False
        Me.SaveApps.Location = New System.Drawing.Point(3, 18)
        Me.SaveApps.Name = "SaveApps"
        Me.SaveApps.Size = New System.Drawing.Size(99, 23)
        Me.SaveApps.TabIndex = 210
        Me.SaveApps.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.SaveApps, "Save Third Part Apps tfromconnected device")
        Me.SaveApps.UseVisualStyleBackColor = True
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(798, 483)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(33, 13)
        Me.LinkLabel5.TabIndex = 217
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Help"
        '
        'ReadCount
        '
        Me.ReadCount.AutoSize = True
        Me.ReadCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadCount.Location = New System.Drawing.Point(678, 488)
        Me.ReadCount.Name = "ReadCount"
        Me.ReadCount.Size = New System.Drawing.Size(0, 13)
        Me.ReadCount.TabIndex = 210
        '
        'OtherBox
        '
        Me.OtherBox.Controls.Add(Me.Label2)
        Me.OtherBox.Controls.Add(Me.RecoverMemoryAmount)
        Me.OtherBox.Controls.Add(Me.RecoveryMem)
        Me.OtherBox.Controls.Add(Me.WipeDevice)
        Me.OtherBox.Controls.Add(Me.FactoryReset)
        Me.OtherBox.Controls.Add(Me.SyncTime)
        Me.OtherBox.Controls.Add(Me.Screenshot)
        Me.OtherBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.OtherBox.Location = New System.Drawing.Point(11, 345)
        Me.OtherBox.Name = "OtherBox"
        Me.OtherBox.Size = New System.Drawing.Size(309, 102)
        Me.OtherBox.TabIndex = 209
        Me.OtherBox.TabStop = False
        Me.OtherBox.Text = "Other:"
        Me.OtherBox.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(258, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 221
        Me.Label2.Text = "MB"
        '
        'RecoverMemoryAmount
        '
        Me.RecoverMemoryAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RecoverMemoryAmount.Location = New System.Drawing.Point(209, 16)
        Me.RecoverMemoryAmount.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.RecoverMemoryAmount.Name = "RecoverMemoryAmount"
        Me.RecoverMemoryAmount.Size = New System.Drawing.Size(49, 20)
        Me.RecoverMemoryAmount.TabIndex = 219
        '
        'RecoveryMem
        '
        Me.RecoveryMem.Location = New System.Drawing.Point(57, 14)
        Me.RecoveryMem.Name = "RecoveryMem"
        Me.RecoveryMem.Size = New System.Drawing.Size(146, 23)
        Me.RecoveryMem.TabIndex = 220
        Me.RecoveryMem.Text = "Recover Memory"
        Me.ToolTip1.SetToolTip(Me.RecoveryMem, "Attempts to recover memory on the connected device")
        Me.RecoveryMem.UseVisualStyleBackColor = True
        '
        'WipeDevice
        '
        Me.WipeDevice.ForeColor = System.Drawing.Color.Red
        Me.WipeDevice.Location = New System.Drawing.Point(155, 72)
        Me.WipeDevice.Name = "WipeDevice"
        Me.WipeDevice.Size = New System.Drawing.Size(150, 23)
        Me.WipeDevice.TabIndex = 4
        Me.WipeDevice.Text = "Wipe Device"
        Me.ToolTip1.SetToolTip(Me.WipeDevice, "Wipe file system of connected device")
        Me.WipeDevice.UseVisualStyleBackColor = True
        '
        'FactoryReset
        '
        Me.FactoryReset.ForeColor = System.Drawing.Color.Red
        Me.FactoryReset.Location = New System.Drawing.Point(3, 72)
        Me.FactoryReset.Name = "FactoryReset"
        Me.FactoryReset.Size = New System.Drawing.Size(150, 23)
        Me.FactoryReset.TabIndex = 6
        Me.FactoryReset.Text = "Factory Reset"
        Me.ToolTip1.SetToolTip(Me.FactoryReset, "Factory reset your device")
        Me.FactoryReset.UseVisualStyleBackColor = True
        '
        'SyncTime
        '
        Me.SyncTime.Location = New System.Drawing.Point(155, 43)
        Me.SyncTime.Name = "SyncTime"
        Me.SyncTime.Size = New System.Drawing.Size(150, 23)
        Me.SyncTime.TabIndex = 5
        Me.SyncTime.Text = "Sync Time"
        Me.ToolTip1.SetToolTip(Me.SyncTime, "Sync time to computer time")
        Me.SyncTime.UseVisualStyleBackColor = True
        '
        'Screenshot
        '
        Me.Screenshot.Location = New System.Drawing.Point(3, 43)
        Me.Screenshot.Name = "Screenshot"
        Me.Screenshot.Size = New System.Drawing.Size(150, 23)
        Me.Screenshot.TabIndex = 1
        Me.Screenshot.Text = "Take Screenshot"
        Me.ToolTip1.SetToolTip(Me.Screenshot, "Take a screenshot of connected device")
        Me.Screenshot.UseVisualStyleBackColor = True
        '
        'PhoneInfoBox
        '
        Me.PhoneInfoBox.Controls.Add(Me.PassBox)
        Me.PhoneInfoBox.Controls.Add(Me.DevicePass)
        Me.PhoneInfoBox.Controls.Add(Me.PIN)
        Me.PhoneInfoBox.Controls.Add(Me.ConnectPhone)
        Me.PhoneInfoBox.Controls.Add(Me.UserPIN)
        Me.PhoneInfoBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.PhoneInfoBox.Location = New System.Drawing.Point(68, 3)
        Me.PhoneInfoBox.Name = "PhoneInfoBox"
        Me.PhoneInfoBox.Size = New System.Drawing.Size(207, 93)
        Me.PhoneInfoBox.TabIndex = 205
        Me.PhoneInfoBox.TabStop = False
        Me.PhoneInfoBox.Text = "Phone Info:"
        '
        'PassBox
        '
        Me.PassBox.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.PassBox.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PassBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PassBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PassBox.Location = New System.Drawing.Point(7, 41)
        Me.PassBox.Name = "PassBox"
        Me.PassBox.ReadOnly = True
        Me.PassBox.Size = New System.Drawing.Size(64, 13)
        Me.PassBox.TabIndex = 247
        Me.PassBox.Text = "Password:"
        '
        'DevicePass
        '
        Me.DevicePass.Font = New System.Drawing.Font("Cooper Black", 9.0!)
        Me.DevicePass.Location = New System.Drawing.Point(76, 37)
        Me.DevicePass.Name = "DevicePass"
        Me.DevicePass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.DevicePass.Size = New System.Drawing.Size(86, 21)
        Me.DevicePass.TabIndex = 208
        '
        'PIN
        '
        Me.PIN.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.PIN.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PIN.Location = New System.Drawing.Point(40, 18)
        Me.PIN.Name = "PIN"
        Me.PIN.ReadOnly = True
        Me.PIN.Size = New System.Drawing.Size(30, 13)
        Me.PIN.TabIndex = 244
        Me.PIN.Text = "PIN:"
        '
        'ConnectPhone
        '
        Me.ConnectPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ConnectPhone.Font = New System.Drawing.Font("Cooper Black", 12.0!)
        Me.ConnectPhone.Location = New System.Drawing.Point(3, 66)
        Me.ConnectPhone.Name = "ConnectPhone"
        Me.ConnectPhone.Size = New System.Drawing.Size(201, 24)
        Me.ConnectPhone.TabIndex = 246
        Me.ConnectPhone.Text = "Connect"
        Me.ToolTip1.SetToolTip(Me.ConnectPhone, "Connect to your phone - make sure its plugged in!")
        Me.ConnectPhone.UseVisualStyleBackColor = True
        '
        'UserPIN
        '
        Me.UserPIN.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.UserPIN.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.UserPIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UserPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.UserPIN.Location = New System.Drawing.Point(76, 18)
        Me.UserPIN.Name = "UserPIN"
        Me.UserPIN.ReadOnly = True
        Me.UserPIN.Size = New System.Drawing.Size(86, 13)
        Me.UserPIN.TabIndex = 245
        Me.UserPIN.Text = "Not Connected"
        '
        'CODFilesBox
        '
        Me.CODFilesBox.Controls.Add(Me.SaveAllCods)
        Me.CODFilesBox.Controls.Add(Me.SaveCOD)
        Me.CODFilesBox.Controls.Add(Me.InstallCOD)
        Me.CODFilesBox.Controls.Add(Me.RemoveCOD)
        Me.CODFilesBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.CODFilesBox.Location = New System.Drawing.Point(68, 148)
        Me.CODFilesBox.Name = "CODFilesBox"
        Me.CODFilesBox.Size = New System.Drawing.Size(207, 73)
        Me.CODFilesBox.TabIndex = 207
        Me.CODFilesBox.TabStop = False
        Me.CODFilesBox.Text = ".COD Files"
        Me.CODFilesBox.Visible = False
        '
        'SaveAllCods
        '
        Me.SaveAllCods.Enabled = False
        Me.SaveAllCods.Location = New System.Drawing.Point(104, 46)
        Me.SaveAllCods.Name = "SaveAllCods"
        Me.SaveAllCods.Size = New System.Drawing.Size(98, 23)
        Me.SaveAllCods.TabIndex = 209
        Me.SaveAllCods.Text = "Save All"
        Me.ToolTip1.SetToolTip(Me.SaveAllCods, "Save All .cod files from connected device")
        Me.SaveAllCods.UseVisualStyleBackColor = True
        '
        'SaveCOD
        '
        Me.SaveCOD.Enabled = False
        Me.SaveCOD.Location = New System.Drawing.Point(4, 46)
        Me.SaveCOD.Name = "SaveCOD"
        Me.SaveCOD.Size = New System.Drawing.Size(99, 23)
        Me.SaveCOD.TabIndex = 207
        Me.SaveCOD.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.SaveCOD, "Save selected .cod files from connected device")
        Me.SaveCOD.UseVisualStyleBackColor = True
        '
        'InstallCOD
        '
        Me.InstallCOD.Location = New System.Drawing.Point(4, 19)
        Me.InstallCOD.Name = "InstallCOD"
        Me.InstallCOD.Size = New System.Drawing.Size(99, 23)
        Me.InstallCOD.TabIndex = 205
        Me.InstallCOD.Text = "Install"
        Me.ToolTip1.SetToolTip(Me.InstallCOD, "Install .COD files to connected device")
        Me.InstallCOD.UseVisualStyleBackColor = True
        '
        'RemoveCOD
        '
        Me.RemoveCOD.Enabled = False
        Me.RemoveCOD.Location = New System.Drawing.Point(104, 19)
        Me.RemoveCOD.Name = "RemoveCOD"
        Me.RemoveCOD.Size = New System.Drawing.Size(99, 23)
        Me.RemoveCOD.TabIndex = 206
        Me.RemoveCOD.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.RemoveCOD, "Remove selected .cod files from connected device")
        Me.RemoveCOD.UseVisualStyleBackColor = True
        '
        'FileSystemBox
        '
        Me.FileSystemBox.Controls.Add(Me.ReadFiles)
        Me.FileSystemBox.Controls.Add(Me.SaveRead)
        Me.FileSystemBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.FileSystemBox.Location = New System.Drawing.Point(68, 98)
        Me.FileSystemBox.Name = "FileSystemBox"
        Me.FileSystemBox.Size = New System.Drawing.Size(207, 48)
        Me.FileSystemBox.TabIndex = 204
        Me.FileSystemBox.TabStop = False
        Me.FileSystemBox.Text = "File System:"
        Me.FileSystemBox.Visible = False
        '
        'ReadFiles
        '
        Me.ReadFiles.Location = New System.Drawing.Point(4, 19)
        Me.ReadFiles.Name = "ReadFiles"
        Me.ReadFiles.Size = New System.Drawing.Size(99, 23)
        Me.ReadFiles.TabIndex = 0
        Me.ReadFiles.Text = "Read"
        Me.ToolTip1.SetToolTip(Me.ReadFiles, "Read file system on connected device")
        Me.ReadFiles.UseVisualStyleBackColor = True
        '
        'SaveRead
        '
        Me.SaveRead.Enabled = False
        Me.SaveRead.Location = New System.Drawing.Point(104, 19)
        Me.SaveRead.Name = "SaveRead"
        Me.SaveRead.Size = New System.Drawing.Size(99, 23)
        Me.SaveRead.TabIndex = 3
        Me.SaveRead.Text = "Save as .txt"
        Me.ToolTip1.SetToolTip(Me.SaveRead, "Save file system read to .txt")
        Me.SaveRead.UseVisualStyleBackColor = True
        '
        'EventLogBox
        '
        Me.EventLogBox.Controls.Add(Me.ReadEventLog)
        Me.EventLogBox.Controls.Add(Me.ClearEventLog)
        Me.EventLogBox.Controls.Add(Me.SaveEventLog)
        Me.EventLogBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.EventLogBox.Location = New System.Drawing.Point(68, 270)
        Me.EventLogBox.Name = "EventLogBox"
        Me.EventLogBox.Size = New System.Drawing.Size(207, 73)
        Me.EventLogBox.TabIndex = 203
        Me.EventLogBox.TabStop = False
        Me.EventLogBox.Text = "Event Log:"
        Me.EventLogBox.Visible = False
        '
        'ReadEventLog
        '
        Me.ReadEventLog.Location = New System.Drawing.Point(3, 19)
        Me.ReadEventLog.Name = "ReadEventLog"
        Me.ReadEventLog.Size = New System.Drawing.Size(99, 23)
        Me.ReadEventLog.TabIndex = 4
        Me.ReadEventLog.Text = "Read"
        Me.ToolTip1.SetToolTip(Me.ReadEventLog, "Read event log from connected device")
        Me.ReadEventLog.UseVisualStyleBackColor = True
        '
        'ClearEventLog
        '
        Me.ClearEventLog.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ClearEventLog.Location = New System.Drawing.Point(3, 47)
        Me.ClearEventLog.Name = "ClearEventLog"
        Me.ClearEventLog.Size = New System.Drawing.Size(201, 23)
        Me.ClearEventLog.TabIndex = 6
        Me.ClearEventLog.Text = "Clear Log On Device"
        Me.ToolTip1.SetToolTip(Me.ClearEventLog, "Clear event log on device")
        Me.ClearEventLog.UseVisualStyleBackColor = True
        '
        'SaveEventLog
        '
        Me.SaveEventLog.Enabled = False
        Me.SaveEventLog.Location = New System.Drawing.Point(105, 19)
        Me.SaveEventLog.Name = "SaveEventLog"
        Me.SaveEventLog.Size = New System.Drawing.Size(99, 23)
        Me.SaveEventLog.TabIndex = 5
        Me.SaveEventLog.Text = "Save as .txt"
        Me.ToolTip1.SetToolTip(Me.SaveEventLog, "Save event log from connected device to .txt")
        Me.SaveEventLog.UseVisualStyleBackColor = True
        '
        'JavaLoaderBox
        '
        Me.JavaLoaderBox.FormattingEnabled = True
        Me.JavaLoaderBox.HorizontalScrollbar = True
        Me.JavaLoaderBox.Items.AddRange(New Object() {"This tab has the following features when you connect to phone: ", "(JavaLoader.exe must be in the same folder as BBH Tool)", "File System - Read/Save File System to .txt", ".COD Files - Install, Remove, Save, Save All", "Third Party Apps - Save/Restore ", "Event Log - Read, Save to .txt, Clear", "Other - Recover Memory, Take Screenshots, Sync Time, Factory Reset, Wipe"})
        Me.JavaLoaderBox.Location = New System.Drawing.Point(326, 13)
        Me.JavaLoaderBox.Name = "JavaLoaderBox"
        Me.JavaLoaderBox.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.JavaLoaderBox.Size = New System.Drawing.Size(466, 472)
        Me.JavaLoaderBox.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.JavaLoaderBox, "Java files on your device")
        '
        'OtherTab
        '
        Me.OtherTab.BackColor = System.Drawing.SystemColors.Control
        Me.OtherTab.Controls.Add(Me.FindLatestOS)
        Me.OtherTab.Controls.Add(Me.LinkLabel6)
        Me.OtherTab.Controls.Add(Me.AddHybridFilesBox)
        Me.OtherTab.Controls.Add(Me.OtherUser)
        Me.OtherTab.Controls.Add(Me.FindLatestHybrid)
        Me.OtherTab.Controls.Add(Me.LaunchAppsBox)
        Me.OtherTab.Controls.Add(Me.LatestTweetsBox)
        Me.OtherTab.Controls.Add(Me.URLShortenBox)
        Me.OtherTab.Controls.Add(Me.RadioSwapBox)
        Me.OtherTab.Location = New System.Drawing.Point(4, 22)
        Me.OtherTab.Name = "OtherTab"
        Me.OtherTab.Size = New System.Drawing.Size(843, 527)
        Me.OtherTab.TabIndex = 0
        Me.OtherTab.Text = "Other"
        Me.ToolTip1.SetToolTip(Me.OtherTab, "For all various other needs!")
        '
        'FindLatestOS
        '
        Me.FindLatestOS.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.FindLatestOS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FindLatestOS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FindLatestOS.Font = New System.Drawing.Font("Cooper Black", 16.0!)
        Me.FindLatestOS.Location = New System.Drawing.Point(424, 444)
        Me.FindLatestOS.Name = "FindLatestOS"
        Me.FindLatestOS.Size = New System.Drawing.Size(203, 36)
        Me.FindLatestOS.TabIndex = 231
        Me.FindLatestOS.Text = "Latest OS"
        Me.ToolTip1.SetToolTip(Me.FindLatestOS, "Latest WelsaZa available for the device selected above")
        Me.FindLatestOS.UseVisualStyleBackColor = True
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Location = New System.Drawing.Point(798, 483)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(33, 13)
        Me.LinkLabel6.TabIndex = 230
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Help"
        '
        'AddHybridFilesBox
        '
        Me.AddHybridFilesBox.Controls.Add(Me.OS52Files)
        Me.AddHybridFilesBox.Controls.Add(Me.OS52FileList)
        Me.AddHybridFilesBox.Controls.Add(Me.OS6Files)
        Me.AddHybridFilesBox.Controls.Add(Me.AddHybridFiles)
        Me.AddHybridFilesBox.Controls.Add(Me.OS6FileList)
        Me.AddHybridFilesBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.AddHybridFilesBox.Location = New System.Drawing.Point(0, 425)
        Me.AddHybridFilesBox.Name = "AddHybridFilesBox"
        Me.AddHybridFilesBox.Size = New System.Drawing.Size(135, 75)
        Me.AddHybridFilesBox.TabIndex = 229
        Me.AddHybridFilesBox.TabStop = False
        Me.AddHybridFilesBox.Text = "Hybrid Files:"
        Me.AddHybridFilesBox.Visible = False
        '
        'OS52Files
        '
        Me.OS52Files.AutoSize = True
        Me.OS52Files.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OS52Files.Location = New System.Drawing.Point(6, 32)
        Me.OS52Files.Name = "OS52Files"
        Me.OS52Files.Size = New System.Drawing.Size(96, 17)
        Me.OS52Files.TabIndex = 228
        Me.OS52Files.Text = "5.2.0.9 Files"
        Me.OS52Files.UseVisualStyleBackColor = True
        '
        'OS52FileList
        '
        Me.OS52FileList.Location = New System.Drawing.Point(114, 35)
        Me.OS52FileList.Name = "OS52FileList"
        Me.OS52FileList.Size = New System.Drawing.Size(10, 10)
        Me.OS52FileList.TabIndex = 226
        Me.OS52FileList.Text = resources.GetString("OS52FileList.Text")
        Me.OS52FileList.Visible = False
        '
        'OS6Files
        '
        Me.OS6Files.AutoSize = True
        Me.OS6Files.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OS6Files.Location = New System.Drawing.Point(6, 15)
        Me.OS6Files.Name = "OS6Files"
        Me.OS6Files.Size = New System.Drawing.Size(103, 17)
        Me.OS6Files.TabIndex = 227
        Me.OS6Files.Text = "6.0.0.31 Files"
        Me.OS6Files.UseVisualStyleBackColor = True
        '
        'AddHybridFiles
        '
        Me.AddHybridFiles.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AddHybridFiles.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.AddHybridFiles.Location = New System.Drawing.Point(3, 48)
        Me.AddHybridFiles.Name = "AddHybridFiles"
        Me.AddHybridFiles.Size = New System.Drawing.Size(129, 24)
        Me.AddHybridFiles.TabIndex = 223
        Me.AddHybridFiles.Text = "Add Hybrid Files"
        Me.AddHybridFiles.UseVisualStyleBackColor = True
        '
        'OS6FileList
        '
        Me.OS6FileList.Location = New System.Drawing.Point(114, 15)
        Me.OS6FileList.Name = "OS6FileList"
        Me.OS6FileList.Size = New System.Drawing.Size(10, 10)
        Me.OS6FileList.TabIndex = 224
        Me.OS6FileList.Text = resources.GetString("OS6FileList.Text")
        Me.OS6FileList.Visible = False
        '
        'OtherUser
        '
        Me.OtherUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OtherUser.Location = New System.Drawing.Point(424, 401)
        Me.OtherUser.Name = "OtherUser"
        Me.OtherUser.Size = New System.Drawing.Size(92, 20)
        Me.OtherUser.TabIndex = 222
        Me.OtherUser.Text = "Other User..."
        '
        'FindLatestHybrid
        '
        Me.FindLatestHybrid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.FindLatestHybrid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FindLatestHybrid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FindLatestHybrid.Font = New System.Drawing.Font("Cooper Black", 16.0!)
        Me.FindLatestHybrid.Location = New System.Drawing.Point(215, 444)
        Me.FindLatestHybrid.Name = "FindLatestHybrid"
        Me.FindLatestHybrid.Size = New System.Drawing.Size(203, 36)
        Me.FindLatestHybrid.TabIndex = 206
        Me.FindLatestHybrid.Text = "Latest WelsaZa"
        Me.ToolTip1.SetToolTip(Me.FindLatestHybrid, "Latest WelsaZa available for the device selected above")
        Me.FindLatestHybrid.UseVisualStyleBackColor = True
        '
        'LaunchAppsBox
        '
        Me.LaunchAppsBox.Controls.Add(Me.BBDM)
        Me.LaunchAppsBox.Controls.Add(Me.Loader)
        Me.LaunchAppsBox.Controls.Add(Me.BBMCP)
        Me.LaunchAppsBox.Controls.Add(Me.BBSAK)
        Me.LaunchAppsBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.LaunchAppsBox.Location = New System.Drawing.Point(248, 7)
        Me.LaunchAppsBox.Name = "LaunchAppsBox"
        Me.LaunchAppsBox.Size = New System.Drawing.Size(482, 75)
        Me.LaunchAppsBox.TabIndex = 218
        Me.LaunchAppsBox.TabStop = False
        Me.LaunchAppsBox.Text = "Launch Apps:"
        '
        'BBDM
        '
        Me.BBDM.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BBDM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BBDM.Font = New System.Drawing.Font("Cooper Black", 15.0!)
        Me.BBDM.Location = New System.Drawing.Point(349, 25)
        Me.BBDM.Name = "BBDM"
        Me.BBDM.Size = New System.Drawing.Size(105, 36)
        Me.BBDM.TabIndex = 213
        Me.BBDM.Text = "DM"
        Me.ToolTip1.SetToolTip(Me.BBDM, "Launch BlackBerry Desktop Manager")
        Me.BBDM.UseVisualStyleBackColor = True
        '
        'Loader
        '
        Me.Loader.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Loader.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Loader.Font = New System.Drawing.Font("Cooper Black", 15.0!)
        Me.Loader.Location = New System.Drawing.Point(28, 25)
        Me.Loader.Name = "Loader"
        Me.Loader.Size = New System.Drawing.Size(105, 36)
        Me.Loader.TabIndex = 199
        Me.Loader.Text = "Loader"
        Me.ToolTip1.SetToolTip(Me.Loader, "Launch Application Loader")
        Me.Loader.UseVisualStyleBackColor = True
        '
        'BBMCP
        '
        Me.BBMCP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BBMCP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BBMCP.Font = New System.Drawing.Font("Cooper Black", 15.0!)
        Me.BBMCP.Location = New System.Drawing.Point(135, 25)
        Me.BBMCP.Name = "BBMCP"
        Me.BBMCP.Size = New System.Drawing.Size(105, 36)
        Me.BBMCP.TabIndex = 212
        Me.BBMCP.Text = "BBMCP"
        Me.ToolTip1.SetToolTip(Me.BBMCP, "Launch BlackBerry Master Control Program")
        Me.BBMCP.UseVisualStyleBackColor = True
        '
        'BBSAK
        '
        Me.BBSAK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BBSAK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BBSAK.Font = New System.Drawing.Font("Cooper Black", 15.0!)
        Me.BBSAK.Location = New System.Drawing.Point(242, 25)
        Me.BBSAK.Name = "BBSAK"
        Me.BBSAK.Size = New System.Drawing.Size(105, 36)
        Me.BBSAK.TabIndex = 205
        Me.BBSAK.Text = "BBSAK"
        Me.ToolTip1.SetToolTip(Me.BBSAK, "Launch BlackBerry Swiss Army Knife")
        Me.BBSAK.UseVisualStyleBackColor = True
        '
        'LatestTweetsBox
        '
        Me.LatestTweetsBox.Controls.Add(Me.Driphter_Com)
        Me.LatestTweetsBox.Controls.Add(Me.BBTweaks)
        Me.LatestTweetsBox.Controls.Add(Me.TweetBox)
        Me.LatestTweetsBox.Controls.Add(Me.ShowTweets)
        Me.LatestTweetsBox.Controls.Add(Me.n4_bb)
        Me.LatestTweetsBox.Controls.Add(Me.Crackberry)
        Me.LatestTweetsBox.Controls.Add(Me.welsazatwitter)
        Me.LatestTweetsBox.Controls.Add(Me.theiexplorers)
        Me.LatestTweetsBox.Controls.Add(Me.mattyg)
        Me.LatestTweetsBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.LatestTweetsBox.Location = New System.Drawing.Point(112, 191)
        Me.LatestTweetsBox.Name = "LatestTweetsBox"
        Me.LatestTweetsBox.Size = New System.Drawing.Size(618, 240)
        Me.LatestTweetsBox.TabIndex = 217
        Me.LatestTweetsBox.TabStop = False
        Me.LatestTweetsBox.Text = "Latest Tweets:"
        Me.ToolTip1.SetToolTip(Me.LatestTweetsBox, "Latest Tweets")
        '
        'Driphter_Com
        '
        Me.Driphter_Com.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Driphter_Com.AutoSize = True
        Me.Driphter_Com.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driphter_Com.Location = New System.Drawing.Point(310, 190)
        Me.Driphter_Com.Name = "Driphter_Com"
        Me.Driphter_Com.Size = New System.Drawing.Size(101, 17)
        Me.Driphter_Com.TabIndex = 223
        Me.Driphter_Com.Text = "@example_blog"
        Me.Driphter_Com.UseVisualStyleBackColor = True
        '
        'BBTweaks
        '
        Me.BBTweaks.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.BBTweaks.AutoSize = True
        Me.BBTweaks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BBTweaks.Location = New System.Drawing.Point(127, 190)
        Me.BBTweaks.Name = "BBTweaks"
        Me.BBTweaks.Size = New System.Drawing.Size(89, 17)
        Me.BBTweaks.TabIndex = 222
        Me.BBTweaks.Text = "@BBTweaks"
        Me.BBTweaks.UseVisualStyleBackColor = True
        '
        'TweetBox
        '
        Me.TweetBox.BackColor = System.Drawing.SystemColors.Control
        Me.TweetBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TweetBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TweetBox.Location = New System.Drawing.Point(6, 16)
        Me.TweetBox.Name = "TweetBox"
        Me.TweetBox.ReadOnly = True
        Me.TweetBox.Size = New System.Drawing.Size(606, 168)
        Me.TweetBox.TabIndex = 216
        Me.TweetBox.Text = ""
        Me.ToolTip1.SetToolTip(Me.TweetBox, "Tweets are displayed here")
        '
        'ShowTweets
        '
        Me.ShowTweets.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ShowTweets.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShowTweets.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.ShowTweets.Location = New System.Drawing.Point(410, 202)
        Me.ShowTweets.Name = "ShowTweets"
        Me.ShowTweets.Size = New System.Drawing.Size(112, 28)
        Me.ShowTweets.TabIndex = 217
        Me.ShowTweets.Text = "Show Tweets"
        Me.ToolTip1.SetToolTip(Me.ShowTweets, "Show tweets for selected users")
        Me.ShowTweets.UseVisualStyleBackColor = True
        '
        'n4_bb
        '
        Me.n4_bb.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.n4_bb.AutoSize = True
        Me.n4_bb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n4_bb.Location = New System.Drawing.Point(127, 213)
        Me.n4_bb.Name = "n4_bb"
        Me.n4_bb.Size = New System.Drawing.Size(71, 17)
        Me.n4_bb.TabIndex = 220
        Me.n4_bb.Text = "@N4_BB"
        Me.n4_bb.UseVisualStyleBackColor = True
        '
        'Crackberry
        '
        Me.Crackberry.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Crackberry.AutoSize = True
        Me.Crackberry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crackberry.Location = New System.Drawing.Point(216, 190)
        Me.Crackberry.Name = "Crackberry"
        Me.Crackberry.Size = New System.Drawing.Size(88, 17)
        Me.Crackberry.TabIndex = 221
        Me.Crackberry.Text = "@Crackberry"
        Me.Crackberry.UseVisualStyleBackColor = True
        '
        'welsazatwitter
        '
        Me.welsazatwitter.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.welsazatwitter.AutoSize = True
        Me.welsazatwitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welsazatwitter.Location = New System.Drawing.Point(41, 190)
        Me.welsazatwitter.Name = "welsazatwitter"
        Me.welsazatwitter.Size = New System.Drawing.Size(86, 17)
        Me.welsazatwitter.TabIndex = 209
        Me.welsazatwitter.Text = "@WelsaZa"
        Me.welsazatwitter.UseVisualStyleBackColor = True
        '
        'theiexplorers
        '
        Me.theiexplorers.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.theiexplorers.AutoSize = True
        Me.theiexplorers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.theiexplorers.Location = New System.Drawing.Point(216, 213)
        Me.theiexplorers.Name = "theiexplorers"
        Me.theiexplorers.Size = New System.Drawing.Size(96, 17)
        Me.theiexplorers.TabIndex = 210
        Me.theiexplorers.Text = "@example_crew"
        Me.theiexplorers.UseVisualStyleBackColor = True
        '
        'mattyg
        '
        Me.mattyg.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.mattyg.AutoSize = True
        Me.mattyg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mattyg.Location = New System.Drawing.Point(41, 213)
        Me.mattyg.Name = "mattyg"
        Me.mattyg.Size = New System.Drawing.Size(68, 17)
        Me.mattyg.TabIndex = 219
        Me.mattyg.Text = "@example_user"
        Me.mattyg.UseVisualStyleBackColor = True
        '
        'URLShortenBox
        '
        Me.URLShortenBox.Controls.Add(Me.AutoTweetLink)
        Me.URLShortenBox.Controls.Add(Me.Shortener)
        Me.URLShortenBox.Controls.Add(Me.ShrinkLink)
        Me.URLShortenBox.Controls.Add(Me.CustomURL)
        Me.URLShortenBox.Controls.Add(Me.UrlShrinkText)
        Me.URLShortenBox.Controls.Add(Me.Autocopy)
        Me.URLShortenBox.Controls.Add(Me.ShrunkUrl)
        Me.URLShortenBox.Controls.Add(Me.TweetLink)
        Me.URLShortenBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
    End Sub
End Class
