Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'ZipIt
        '
        Me.ZipIt.Name = "ZipIt"
        Me.ZipIt.Size = New System.Drawing.Size(56, 17)
        Me.ZipIt.TabIndex = 134
        Me.ZipIt.Text = "Zip It"
        Me.ZipIt.UseVisualStyleBackColor = True
        '
        'UploadIt
        '
        Me.UploadIt.AutoSize = True
        Me.UploadIt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadIt.Location = New System.Drawing.Point(7, 18)
        Me.UploadIt.Name = "UploadIt"
        Me.UploadIt.Size = New System.Drawing.Size(78, 17)
        Me.UploadIt.TabIndex = 133
        Me.UploadIt.Text = "Upload It"
        Me.UploadIt.UseVisualStyleBackColor = True
        '
        'Browse1
        '
        Me.Browse1.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.Browse1.Location = New System.Drawing.Point(339, 279)
        Me.Browse1.Name = "Browse1"
        Me.Browse1.Size = New System.Drawing.Size(69, 27)
        Me.Browse1.TabIndex = 127
        Me.Browse1.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Browse1, "Browse for Save Folder")
        Me.Browse1.UseVisualStyleBackColor = True
        '
        'SaveTo
        '
        Me.SaveTo.Location = New System.Drawing.Point(105, 253)
        Me.SaveTo.Name = "SaveTo"
        Me.SaveTo.Size = New System.Drawing.Size(303, 20)
        Me.SaveTo.TabIndex = 125
        Me.SaveTo.Text = "Browse for Save To folder..."
        Me.ToolTip1.SetToolTip(Me.SaveTo, "Your save folder")
        '
        'CaJSaveTo
        '
        Me.CaJSaveTo.AutoSize = True
        Me.CaJSaveTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaJSaveTo.Location = New System.Drawing.Point(104, 238)
        Me.CaJSaveTo.Name = "CaJSaveTo"
        Me.CaJSaveTo.Size = New System.Drawing.Size(59, 13)
        Me.CaJSaveTo.TabIndex = 126
        Me.CaJSaveTo.Text = "Save To:"
        '
        'FileType
        '
        Me.FileType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FileType.FormattingEnabled = True
        Me.FileType.Items.AddRange(New Object() {"File Type", "OTA (.jad)", "Desktop (.alx)", "OTA & Desktop", "JavaLoader (.bat)", "All"})
        Me.FileType.Location = New System.Drawing.Point(302, 214)
        Me.FileType.Name = "FileType"
        Me.FileType.Size = New System.Drawing.Size(105, 21)
        Me.FileType.TabIndex = 120
        '
        'FileText
        '
        Me.FileText.Location = New System.Drawing.Point(104, 215)
        Me.FileText.Name = "FileText"
        Me.FileText.Size = New System.Drawing.Size(189, 20)
        Me.FileText.TabIndex = 108
        Me.FileText.Text = "File Name"
        Me.ToolTip1.SetToolTip(Me.FileText, "File Name")
        '
        'FileName
        '
        Me.FileName.AutoSize = True
        Me.FileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileName.Location = New System.Drawing.Point(104, 199)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(67, 13)
        Me.FileName.TabIndex = 110
        Me.FileName.Text = "File Name:"
        '
        'Create
        '
        Me.Create.Font = New System.Drawing.Font("Cooper Black", 20.0!)
        Me.Create.Location = New System.Drawing.Point(312, 424)
        Me.Create.Name = "Create"
        Me.Create.Size = New System.Drawing.Size(204, 44)
        Me.Create.TabIndex = 109
        Me.Create.Text = "Create It!"
        Me.ToolTip1.SetToolTip(Me.Create, "Create your install")
        Me.Create.UseVisualStyleBackColor = True
        '
        'FilePathBox
        '
        Me.FilePathBox.AllowDrop = True
        Me.FilePathBox.FormattingEnabled = True
        Me.FilePathBox.Location = New System.Drawing.Point(662, 77)
        Me.FilePathBox.Name = "FilePathBox"
        Me.FilePathBox.Size = New System.Drawing.Size(78, 30)
        Me.FilePathBox.TabIndex = 107
        Me.FilePathBox.Visible = False
        '
        'DragCOD
        '
        Me.DragCOD.AllowDrop = True
        Me.DragCOD.AutoSize = True
        Me.DragCOD.BackColor = System.Drawing.Color.White
        Me.DragCOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DragCOD.Location = New System.Drawing.Point(429, 157)
        Me.DragCOD.Name = "DragCOD"
        Me.DragCOD.Size = New System.Drawing.Size(305, 24)
        Me.DragCOD.TabIndex = 105
        Me.DragCOD.Text = "Drag and Drop .COD Files Here"
        '
        'FileCount
        '
        Me.FileCount.AutoSize = True
        Me.FileCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileCount.Location = New System.Drawing.Point(427, 286)
        Me.FileCount.Name = "FileCount"
        Me.FileCount.Size = New System.Drawing.Size(0, 13)
        Me.FileCount.TabIndex = 104
        '
        'Description
        '
        Me.Description.Location = New System.Drawing.Point(107, 87)
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(302, 20)
        Me.Description.TabIndex = 96
        Me.Description.Text = "Description"
        Me.ToolTip1.SetToolTip(Me.Description, "Description")
        '
        'DescText
        '
        Me.DescText.AutoSize = True
        Me.DescText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescText.Location = New System.Drawing.Point(104, 73)
        Me.DescText.Name = "DescText"
        Me.DescText.Size = New System.Drawing.Size(75, 13)
        Me.DescText.TabIndex = 101
        Me.DescText.Text = "Description:"
        '
        'FileBox
        '
        Me.FileBox.AllowDrop = True
        Me.FileBox.FormattingEnabled = True
        Me.FileBox.Location = New System.Drawing.Point(427, 46)
        Me.FileBox.Name = "FileBox"
        Me.FileBox.Size = New System.Drawing.Size(312, 238)
        Me.FileBox.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.FileBox, "Drag your .COD, .JAD, or .ALX here")
        '
        'FileTitle
        '
        Me.FileTitle.AutoSize = True
        Me.FileTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileTitle.Location = New System.Drawing.Point(423, 33)
        Me.FileTitle.Name = "FileTitle"
        Me.FileTitle.Size = New System.Drawing.Size(305, 13)
        Me.FileTitle.TabIndex = 99
        Me.FileTitle.Text = ".COD Files: (You must drag all files required at once)"
        '
        'VendorText
        '
        Me.VendorText.Location = New System.Drawing.Point(105, 167)
        Me.VendorText.Name = "VendorText"
        Me.VendorText.Size = New System.Drawing.Size(302, 20)
        Me.VendorText.TabIndex = 98
        Me.VendorText.Text = "Vendor"
        Me.ToolTip1.SetToolTip(Me.VendorText, "Vendor")
        '
        'VersionText
        '
        Me.VersionText.Location = New System.Drawing.Point(105, 128)
        Me.VersionText.Name = "VersionText"
        Me.VersionText.Size = New System.Drawing.Size(302, 20)
        Me.VersionText.TabIndex = 97
        Me.VersionText.Text = "Version"
        Me.ToolTip1.SetToolTip(Me.VersionText, "Version")
        '
        'AppText
        '
        Me.AppText.Location = New System.Drawing.Point(105, 49)
        Me.AppText.Name = "AppText"
        Me.AppText.Size = New System.Drawing.Size(302, 20)
        Me.AppText.TabIndex = 94
        Me.AppText.Text = "Application Name"
        Me.ToolTip1.SetToolTip(Me.AppText, "Application Name")
        '
        'Vendor
        '
        Me.Vendor.AutoSize = True
        Me.Vendor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vendor.Location = New System.Drawing.Point(105, 151)
        Me.Vendor.Name = "Vendor"
        Me.Vendor.Size = New System.Drawing.Size(51, 13)
        Me.Vendor.TabIndex = 95
        Me.Vendor.Text = "Vendor:"
        '
        'CaJVersion
        '
        Me.CaJVersion.AutoSize = True
        Me.CaJVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaJVersion.Location = New System.Drawing.Point(105, 112)
        Me.CaJVersion.Name = "CaJVersion"
        Me.CaJVersion.Size = New System.Drawing.Size(53, 13)
        Me.CaJVersion.TabIndex = 93
        Me.CaJVersion.Text = "Version:"
        '
        'AppName
        '
        Me.AppName.AutoSize = True
        Me.AppName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppName.Location = New System.Drawing.Point(102, 33)
        Me.AppName.Name = "AppName"
        Me.AppName.Size = New System.Drawing.Size(110, 13)
        Me.AppName.TabIndex = 92
        Me.AppName.Text = "Application Name:"
        '
        'SizeBox
        '
        Me.SizeBox.AllowDrop = True
        Me.SizeBox.FormattingEnabled = True
        Me.SizeBox.Location = New System.Drawing.Point(662, 92)
        Me.SizeBox.Name = "SizeBox"
        Me.SizeBox.Size = New System.Drawing.Size(77, 56)
        Me.SizeBox.TabIndex = 102
        '
        'Alx2Jadbox
        '
        Me.Alx2Jadbox.AllowDrop = True
        Me.Alx2Jadbox.FormattingEnabled = True
        Me.Alx2Jadbox.Location = New System.Drawing.Point(485, 71)
        Me.Alx2Jadbox.Name = "Alx2Jadbox"
        Me.Alx2Jadbox.Size = New System.Drawing.Size(31, 4)
        Me.Alx2Jadbox.TabIndex = 106
        Me.Alx2Jadbox.Visible = False
        '
        'OTADownloader
        '
        Me.OTADownloader.BackColor = System.Drawing.SystemColors.Control
        Me.OTADownloader.Controls.Add(Me.LinkLabel3)
        Me.OTADownloader.Controls.Add(Me.Convert2Alx)
        Me.OTADownloader.Controls.Add(Me.OTASaveTo)
        Me.OTADownloader.Controls.Add(Me.Url2OTA)
        Me.OTADownloader.Controls.Add(Me.OTABrowse)
        Me.OTADownloader.Controls.Add(Me.OTASave)
        Me.OTADownloader.Controls.Add(Me.OTAProgressBar)
        Me.OTADownloader.Controls.Add(Me.OTAFiles)
        Me.OTADownloader.Controls.Add(Me.OTAInfoBox)
        Me.OTADownloader.Controls.Add(Me.DownloadOTA)
        Me.OTADownloader.Controls.Add(Me.OTALink)
        Me.OTADownloader.Location = New System.Drawing.Point(4, 22)
        Me.OTADownloader.Name = "OTADownloader"
        Me.OTADownloader.Padding = New System.Windows.Forms.Padding(3)
        Me.OTADownloader.Size = New System.Drawing.Size(843, 527)
        Me.OTADownloader.TabIndex = 4
        Me.OTADownloader.Text = "OTA Downloader"
        Me.ToolTip1.SetToolTip(Me.OTADownloader, "For all your OTA Downloading needs!")
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(798, 483)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(33, 13)
        Me.LinkLabel3.TabIndex = 274
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Help"
        '
        'Convert2Alx
        '
        Me.Convert2Alx.AutoSize = True
        Me.Convert2Alx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Convert2Alx.Location = New System.Drawing.Point(128, 50)
        Me.Convert2Alx.Name = "Convert2Alx"
        Me.Convert2Alx.Size = New System.Drawing.Size(198, 17)
        Me.Convert2Alx.TabIndex = 273
        Me.Convert2Alx.Text = "Convert to .alx when complete"
        Me.Convert2Alx.UseVisualStyleBackColor = True
        '
        'OTASaveTo
        '
        Me.OTASaveTo.AutoSize = True
        Me.OTASaveTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTASaveTo.Location = New System.Drawing.Point(125, 70)
        Me.OTASaveTo.Name = "OTASaveTo"
        Me.OTASaveTo.Size = New System.Drawing.Size(59, 13)
        Me.OTASaveTo.TabIndex = 272
        Me.OTASaveTo.Text = "Save To:"
        '
        'Url2OTA
        '
        Me.Url2OTA.AutoSize = True
        Me.Url2OTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Url2OTA.Location = New System.Drawing.Point(125, 12)
        Me.Url2OTA.Name = "Url2OTA"
        Me.Url2OTA.Size = New System.Drawing.Size(117, 13)
        Me.Url2OTA.TabIndex = 271
        Me.Url2OTA.Text = "URL To OTA (.jad):"
        '
        'OTABrowse
        '
        Me.OTABrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OTABrowse.Font = New System.Drawing.Font("Cooper Black", 11.0!)
        Me.OTABrowse.Location = New System.Drawing.Point(621, 111)
        Me.OTABrowse.Name = "OTABrowse"
        Me.OTABrowse.Size = New System.Drawing.Size(99, 25)
        Me.OTABrowse.TabIndex = 270
        Me.OTABrowse.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.OTABrowse, "Browse for Save Folder")
        Me.OTABrowse.UseVisualStyleBackColor = True
        '
        'OTASave
        '
        Me.OTASave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTASave.Location = New System.Drawing.Point(122, 85)
        Me.OTASave.Name = "OTASave"
        Me.OTASave.Size = New System.Drawing.Size(598, 20)
        Me.OTASave.TabIndex = 269
        Me.OTASave.Text = "Browse for Save To folder..."
        '
        'OTAProgressBar
        '
        Me.OTAProgressBar.Location = New System.Drawing.Point(122, 478)
        Me.OTAProgressBar.MarqueeAnimationSpeed = 0
        Me.OTAProgressBar.Name = "OTAProgressBar"
        Me.OTAProgressBar.Size = New System.Drawing.Size(598, 18)
        Me.OTAProgressBar.TabIndex = 268
        '
        'OTAFiles
        '
        Me.OTAFiles.FormattingEnabled = True
        Me.OTAFiles.Location = New System.Drawing.Point(122, 260)
        Me.OTAFiles.Name = "OTAFiles"
        Me.OTAFiles.Size = New System.Drawing.Size(598, 212)
        Me.OTAFiles.TabIndex = 267
        Me.ToolTip1.SetToolTip(Me.OTAFiles, "Files being downloaded in the OTA")
        '
        'OTAInfoBox
        '
        Me.OTAInfoBox.Controls.Add(Me.OTADesc)
        Me.OTAInfoBox.Controls.Add(Me.OTANameTitle)
        Me.OTAInfoBox.Controls.Add(Me.OTAVersionTitle)
        Me.OTAInfoBox.Controls.Add(Me.OTAVendorTitle)
        Me.OTAInfoBox.Controls.Add(Me.OTADescTitle)
        Me.OTAInfoBox.Controls.Add(Me.OTAVersion)
        Me.OTAInfoBox.Controls.Add(Me.OTAName)
        Me.OTAInfoBox.Controls.Add(Me.OTAVendor)
        Me.OTAInfoBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.OTAInfoBox.Location = New System.Drawing.Point(122, 138)
        Me.OTAInfoBox.Name = "OTAInfoBox"
        Me.OTAInfoBox.Size = New System.Drawing.Size(598, 116)
        Me.OTAInfoBox.TabIndex = 266
        Me.OTAInfoBox.TabStop = False
        Me.OTAInfoBox.Text = "OTA Info:"
        Me.ToolTip1.SetToolTip(Me.OTAInfoBox, "OTA Info")
        '
        'OTADesc
        '
        Me.OTADesc.BackColor = System.Drawing.SystemColors.Control
        Me.OTADesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OTADesc.Location = New System.Drawing.Point(97, 66)
        Me.OTADesc.Name = "OTADesc"
        Me.OTADesc.Size = New System.Drawing.Size(496, 45)
        Me.OTADesc.TabIndex = 267
        Me.OTADesc.Text = ""
        '
        'OTANameTitle
        '
        Me.OTANameTitle.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.OTANameTitle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OTANameTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OTANameTitle.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.OTANameTitle.Location = New System.Drawing.Point(6, 18)
        Me.OTANameTitle.Name = "OTANameTitle"
        Me.OTANameTitle.ReadOnly = True
        Me.OTANameTitle.Size = New System.Drawing.Size(48, 15)
        Me.OTANameTitle.TabIndex = 234
        Me.OTANameTitle.Text = "Name:"
        '
        'OTAVersionTitle
        '
        Me.OTAVersionTitle.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.OTAVersionTitle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OTAVersionTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OTAVersionTitle.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.OTAVersionTitle.Location = New System.Drawing.Point(6, 34)
        Me.OTAVersionTitle.Name = "OTAVersionTitle"
        Me.OTAVersionTitle.ReadOnly = True
        Me.OTAVersionTitle.Size = New System.Drawing.Size(61, 15)
        Me.OTAVersionTitle.TabIndex = 225
        Me.OTAVersionTitle.Text = "Version:"
        '
        'OTAVendorTitle
        '
        Me.OTAVendorTitle.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.OTAVendorTitle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OTAVendorTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OTAVendorTitle.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.OTAVendorTitle.Location = New System.Drawing.Point(6, 50)
        Me.OTAVendorTitle.Name = "OTAVendorTitle"
        Me.OTAVendorTitle.ReadOnly = True
        Me.OTAVendorTitle.Size = New System.Drawing.Size(56, 15)
        Me.OTAVendorTitle.TabIndex = 226
        Me.OTAVendorTitle.Text = "Vendor:"
        '
        'OTADescTitle
        '
        Me.OTADescTitle.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.OTADescTitle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OTADescTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OTADescTitle.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.OTADescTitle.Location = New System.Drawing.Point(5, 66)
        Me.OTADescTitle.Name = "OTADescTitle"
        Me.OTADescTitle.ReadOnly = True
        Me.OTADescTitle.Size = New System.Drawing.Size(91, 15)
        Me.OTADescTitle.TabIndex = 227
        Me.OTADescTitle.Text = "Description:"
        '
        'OTAVersion
        '
        Me.OTAVersion.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.OTAVersion.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OTAVersion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OTAVersion.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.OTAVersion.Location = New System.Drawing.Point(97, 34)
        Me.OTAVersion.Name = "OTAVersion"
        Me.OTAVersion.ReadOnly = True
        Me.OTAVersion.Size = New System.Drawing.Size(496, 15)
        Me.OTAVersion.TabIndex = 235
        '
        'OTAName
        '
        Me.OTAName.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.OTAName.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OTAName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OTAName.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.OTAName.Location = New System.Drawing.Point(97, 18)
        Me.OTAName.Name = "OTAName"
        Me.OTAName.ReadOnly = True
        Me.OTAName.Size = New System.Drawing.Size(496, 15)
        Me.OTAName.TabIndex = 243
        '
        'OTAVendor
        '
        Me.OTAVendor.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.OTAVendor.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OTAVendor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OTAVendor.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.OTAVendor.Location = New System.Drawing.Point(97, 50)
        Me.OTAVendor.Name = "OTAVendor"
        Me.OTAVendor.ReadOnly = True
        Me.OTAVendor.Size = New System.Drawing.Size(496, 15)
        Me.OTAVendor.TabIndex = 244
        '
        'DownloadOTA
        '
        Me.DownloadOTA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DownloadOTA.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.DownloadOTA.Location = New System.Drawing.Point(587, 54)
        Me.DownloadOTA.Name = "DownloadOTA"
        Me.DownloadOTA.Size = New System.Drawing.Size(133, 25)
        Me.DownloadOTA.TabIndex = 188
        Me.DownloadOTA.Text = "Download OTA"
        Me.ToolTip1.SetToolTip(Me.DownloadOTA, "Download OTA")
        Me.DownloadOTA.UseVisualStyleBackColor = True
        '
        'OTALink
        '
        Me.OTALink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTALink.Location = New System.Drawing.Point(122, 28)
        Me.OTALink.Name = "OTALink"
        Me.OTALink.Size = New System.Drawing.Size(598, 20)
        Me.OTALink.TabIndex = 187
        Me.OTALink.Text = "Enter OTA link ending with .jad"
        '
        'BaHTab
        '
        Me.BaHTab.BackColor = System.Drawing.SystemColors.Control
        Me.BaHTab.Controls.Add(Me.RestoreJava)
        Me.BaHTab.Controls.Add(Me.LinkLabel4)
        Me.BaHTab.Controls.Add(Me.OfflineMode)
        Me.BaHTab.Controls.Add(Me.SwapList)
        Me.BaHTab.Controls.Add(Me.VIPOnly)
        Me.BaHTab.Controls.Add(Me.BaHBreakdown)
        Me.BaHTab.Controls.Add(Me.MediaBox)
        Me.BaHTab.Controls.Add(Me.BrowserBox)
        Me.BaHTab.Controls.Add(Me.BaHProgressBar)
        Me.BaHTab.Controls.Add(Me.PlazmicBox)
        Me.BaHTab.Controls.Add(Me.PLBox)
        Me.BaHTab.Controls.Add(Me.KeyboardBox)
        Me.BaHTab.Controls.Add(Me.FontsBox)
        Me.BaHTab.Controls.Add(Me.AppMgrBox)
        Me.BaHTab.Controls.Add(Me.GPSBox)
        Me.BaHTab.Controls.Add(Me.VidBox)
        Me.BaHTab.Controls.Add(Me.CamBox)
        Me.BaHTab.Controls.Add(Me.BTBox)
        Me.BaHTab.Controls.Add(Me.BuildHybrid)
        Me.BaHTab.Location = New System.Drawing.Point(4, 22)
        Me.BaHTab.Name = "BaHTab"
        Me.BaHTab.Padding = New System.Windows.Forms.Padding(3)
        Me.BaHTab.Size = New System.Drawing.Size(843, 527)
        Me.BaHTab.TabIndex = 3
        Me.BaHTab.Text = "Build-A-Hybrid"
        Me.ToolTip1.SetToolTip(Me.BaHTab, "For all your Hybrid Building needs!")
        '
        'RestoreJava
        '
        Me.RestoreJava.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RestoreJava.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RestoreJava.Font = New System.Drawing.Font("Cooper Black", 12.0!)
        Me.RestoreJava.Location = New System.Drawing.Point(426, 375)
        Me.RestoreJava.Name = "RestoreJava"
        Me.RestoreJava.Size = New System.Drawing.Size(135, 29)
        Me.RestoreJava.TabIndex = 272
        Me.RestoreJava.Text = "Restore Java"
        Me.ToolTip1.SetToolTip(Me.RestoreJava, "File Swapper")
        Me.RestoreJava.UseVisualStyleBackColor = True
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(798, 483)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(33, 13)
        Me.LinkLabel4.TabIndex = 271
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Help"
        '
        'OfflineMode
        '
        Me.OfflineMode.AutoSize = True
        Me.OfflineMode.Location = New System.Drawing.Point(92, 449)
        Me.OfflineMode.Name = "OfflineMode"
        Me.OfflineMode.Size = New System.Drawing.Size(98, 17)
        Me.OfflineMode.TabIndex = 270
        Me.OfflineMode.Text = "Offline Mode"
        Me.OfflineMode.UseVisualStyleBackColor = True
        '
        'SwapList
        '
        Me.SwapList.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SwapList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SwapList.Font = New System.Drawing.Font("Cooper Black", 12.0!)
        Me.SwapList.Location = New System.Drawing.Point(282, 375)
        Me.SwapList.Name = "SwapList"
        Me.SwapList.Size = New System.Drawing.Size(135, 29)
        Me.SwapList.TabIndex = 269
        Me.SwapList.Text = "File Swapper"
        Me.ToolTip1.SetToolTip(Me.SwapList, "File Swapper")
        Me.SwapList.UseVisualStyleBackColor = True
        '
        'VIPOnly
        '
        Me.VIPOnly.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.VIPOnly.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.VIPOnly.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VIPOnly.Font = New System.Drawing.Font("Cooper Black", 14.0!)
        Me.VIPOnly.Location = New System.Drawing.Point(208, 192)
        Me.VIPOnly.Name = "VIPOnly"
        Me.VIPOnly.ReadOnly = True
        Me.VIPOnly.Size = New System.Drawing.Size(443, 22)
        Me.VIPOnly.TabIndex = 266
        Me.VIPOnly.Text = "This portion of AlviVex is V.I.P. Only"
        Me.VIPOnly.Visible = False
        '
        'BaHBreakdown
        '
        Me.BaHBreakdown.Controls.Add(Me.TextBox13)
        Me.BaHBreakdown.Controls.Add(Me.AppMgrtitle)
        Me.BaHBreakdown.Controls.Add(Me.BluetoothTitle)
        Me.BaHBreakdown.Controls.Add(Me.TextBox20)
        Me.BaHBreakdown.Controls.Add(Me.TextBox6)
        Me.BaHBreakdown.Controls.Add(Me.TextBox8)
        Me.BaHBreakdown.Controls.Add(Me.FontText)
        Me.BaHBreakdown.Controls.Add(Me.KeyboardTitle)
        Me.BaHBreakdown.Controls.Add(Me.TextBox19)
        Me.BaHBreakdown.Controls.Add(Me.AppMgr)
        Me.BaHBreakdown.Controls.Add(Me.Voice)
        Me.BaHBreakdown.Controls.Add(Me.TextBox11)
        Me.BaHBreakdown.Controls.Add(Me.VideoRecorderText)
        Me.BaHBreakdown.Controls.Add(Me.TextBox15)
        Me.BaHBreakdown.Controls.Add(Me.ProcessLauncher)
        Me.BaHBreakdown.Controls.Add(Me.TextBox14)
        Me.BaHBreakdown.Controls.Add(Me.PlazmicText)
        Me.BaHBreakdown.Controls.Add(Me.TextBox16)
        Me.BaHBreakdown.Controls.Add(Me.MediaTxt)
        Me.BaHBreakdown.Controls.Add(Me.TextBox18)
        Me.BaHBreakdown.Controls.Add(Me.KeyboardText)
        Me.BaHBreakdown.Controls.Add(Me.Radio)
        Me.BaHBreakdown.Controls.Add(Me.GPSText)
        Me.BaHBreakdown.Controls.Add(Me.BluetoothText)
        Me.BaHBreakdown.Controls.Add(Me.CameraText)
        Me.BaHBreakdown.Controls.Add(Me.BrowserTxt)
        Me.BaHBreakdown.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.BaHBreakdown.Location = New System.Drawing.Point(56, 220)
        Me.BaHBreakdown.Name = "BaHBreakdown"
        Me.BaHBreakdown.Size = New System.Drawing.Size(731, 137)
        Me.BaHBreakdown.TabIndex = 265
        Me.BaHBreakdown.TabStop = False
        Me.BaHBreakdown.Text = "Your Hybrid Build Breakdown:"
        '
        'TextBox13
        '
        Me.TextBox13.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox13.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox13.Location = New System.Drawing.Point(6, 21)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(64, 13)
        Me.TextBox13.TabIndex = 234
        Me.TextBox13.Text = "Radio:"
        '
        'AppMgrtitle
        '
        Me.AppMgrtitle.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AppMgrtitle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.AppMgrtitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AppMgrtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AppMgrtitle.Location = New System.Drawing.Point(6, 37)
        Me.AppMgrtitle.Name = "AppMgrtitle"
        Me.AppMgrtitle.ReadOnly = True
        Me.AppMgrtitle.Size = New System.Drawing.Size(81, 13)
        Me.AppMgrtitle.TabIndex = 225
        Me.AppMgrtitle.Text = "App Manager:"
        '
        'BluetoothTitle
        '
        Me.BluetoothTitle.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BluetoothTitle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BluetoothTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BluetoothTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BluetoothTitle.Location = New System.Drawing.Point(6, 53)
        Me.BluetoothTitle.Name = "BluetoothTitle"
        Me.BluetoothTitle.ReadOnly = True
        Me.BluetoothTitle.Size = New System.Drawing.Size(64, 13)
        Me.BluetoothTitle.TabIndex = 226
        Me.BluetoothTitle.Text = "Bluetooth:"
        '
        'TextBox20
        '
        Me.TextBox20.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox20.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox20.Location = New System.Drawing.Point(5, 69)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(51, 13)
        Me.TextBox20.TabIndex = 227
        Me.TextBox20.Text = "Browser:"
        '
        'TextBox6
        '
        Me.TextBox6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox6.Location = New System.Drawing.Point(5, 85)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(51, 13)
        Me.TextBox6.TabIndex = 228
        Me.TextBox6.Text = "Camera:"
        '
        'TextBox8
        '
        Me.TextBox8.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox8.Location = New System.Drawing.Point(5, 119)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(51, 13)
        Me.TextBox8.TabIndex = 230
        Me.TextBox8.Text = "GPS:"
        '
        'FontText
        '
        Me.FontText.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.FontText.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.FontText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FontText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.FontText.Location = New System.Drawing.Point(106, 102)
        Me.FontText.Name = "FontText"
        Me.FontText.ReadOnly = True
        Me.FontText.Size = New System.Drawing.Size(253, 13)
        Me.FontText.TabIndex = 259
        '
        'KeyboardTitle
        '
        Me.KeyboardTitle.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.KeyboardTitle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.KeyboardTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.KeyboardTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.KeyboardTitle.Location = New System.Drawing.Point(368, 101)
        Me.KeyboardTitle.Name = "KeyboardTitle"
        Me.KeyboardTitle.ReadOnly = True
        Me.KeyboardTitle.Size = New System.Drawing.Size(103, 13)
        Me.KeyboardTitle.TabIndex = 231
        Me.KeyboardTitle.Text = "Virtual Keyboard:"
        Me.KeyboardTitle.Visible = False
        '
        'TextBox19
        '
        Me.TextBox19.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox19.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox19.Location = New System.Drawing.Point(6, 102)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(50, 13)
        Me.TextBox19.TabIndex = 258
        Me.TextBox19.Text = "Fonts:"
        '
        'AppMgr
        '
        Me.AppMgr.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AppMgr.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.AppMgr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AppMgr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AppMgr.Location = New System.Drawing.Point(107, 37)
        Me.AppMgr.Name = "AppMgr"
        Me.AppMgr.ReadOnly = True
        Me.AppMgr.Size = New System.Drawing.Size(253, 13)
        Me.AppMgr.TabIndex = 235
        '
        'Voice
        '
        Me.Voice.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Voice.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Voice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Voice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Voice.Location = New System.Drawing.Point(489, 85)
        Me.Voice.Name = "Voice"
        Me.Voice.ReadOnly = True
        Me.Voice.Size = New System.Drawing.Size(235, 13)
        Me.Voice.TabIndex = 257
        '
        'TextBox11
        '
        Me.TextBox11.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox11.Location = New System.Drawing.Point(368, 37)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(72, 13)
        Me.TextBox11.TabIndex = 236
        Me.TextBox11.Text = "Plazmic:"
        '
        'VideoRecorderText
        '
        Me.VideoRecorderText.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.VideoRecorderText.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.VideoRecorderText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VideoRecorderText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.VideoRecorderText.Location = New System.Drawing.Point(489, 69)
        Me.VideoRecorderText.Name = "VideoRecorderText"
        Me.VideoRecorderText.ReadOnly = True
        Me.VideoRecorderText.Size = New System.Drawing.Size(235, 13)
        Me.VideoRecorderText.TabIndex = 256
        '
        'TextBox15
        '
        Me.TextBox15.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox15.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox15.Location = New System.Drawing.Point(368, 53)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(117, 13)
        Me.TextBox15.TabIndex = 238
        Me.TextBox15.Text = "Process Launcher:"
        '
        'ProcessLauncher
        '
        Me.ProcessLauncher.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ProcessLauncher.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ProcessLauncher.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProcessLauncher.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ProcessLauncher.Location = New System.Drawing.Point(489, 53)
        Me.ProcessLauncher.Name = "ProcessLauncher"
        Me.ProcessLauncher.ReadOnly = True
        Me.ProcessLauncher.Size = New System.Drawing.Size(235, 13)
        Me.ProcessLauncher.TabIndex = 255
        '
        'TextBox14
        '
        Me.TextBox14.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox14.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox14.Location = New System.Drawing.Point(368, 69)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(103, 13)
        Me.TextBox14.TabIndex = 239
        Me.TextBox14.Text = "Video Recorder:"
        '
        'PlazmicText
        '
        Me.PlazmicText.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.PlazmicText.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PlazmicText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PlazmicText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PlazmicText.Location = New System.Drawing.Point(489, 37)
        Me.PlazmicText.Name = "PlazmicText"
        Me.PlazmicText.ReadOnly = True
        Me.PlazmicText.Size = New System.Drawing.Size(235, 13)
        Me.PlazmicText.TabIndex = 253
        '
        'TextBox16
        '
        Me.TextBox16.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox16.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox16.Location = New System.Drawing.Point(368, 85)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(103, 13)
        Me.TextBox16.TabIndex = 240
        Me.TextBox16.Text = "Voice:"
        '
        'MediaTxt
        '
        Me.MediaTxt.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.MediaTxt.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.MediaTxt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MediaTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.MediaTxt.Location = New System.Drawing.Point(489, 21)
        Me.MediaTxt.Name = "MediaTxt"
        Me.MediaTxt.ReadOnly = True
        Me.MediaTxt.Size = New System.Drawing.Size(235, 13)
        Me.MediaTxt.TabIndex = 252
        '
        'TextBox18
        '
        Me.TextBox18.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox18.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox18.Location = New System.Drawing.Point(368, 21)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(95, 13)
        Me.TextBox18.TabIndex = 242
        Me.TextBox18.Text = "Media:"
        '
        'KeyboardText
        '
        Me.KeyboardText.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.KeyboardText.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.KeyboardText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.KeyboardText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.KeyboardText.Location = New System.Drawing.Point(489, 101)
        Me.KeyboardText.Name = "KeyboardText"
        Me.KeyboardText.ReadOnly = True
        Me.KeyboardText.Size = New System.Drawing.Size(235, 13)
        Me.KeyboardText.TabIndex = 250
        '
        'Radio
        '
        Me.Radio.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Radio.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Radio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Radio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Radio.Location = New System.Drawing.Point(107, 21)
        Me.Radio.Name = "Radio"
        Me.Radio.ReadOnly = True
        Me.Radio.Size = New System.Drawing.Size(253, 13)
        Me.Radio.TabIndex = 243
        '
        'GPSText
        '
        Me.GPSText.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.GPSText.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GPSText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GPSText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GPSText.Location = New System.Drawing.Point(106, 119)
        Me.GPSText.Name = "GPSText"
        Me.GPSText.ReadOnly = True
        Me.GPSText.Size = New System.Drawing.Size(253, 13)
        Me.GPSText.TabIndex = 249
        '
        'BluetoothText
        '
        Me.BluetoothText.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BluetoothText.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BluetoothText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BluetoothText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BluetoothText.Location = New System.Drawing.Point(107, 53)
        Me.BluetoothText.Name = "BluetoothText"
        Me.BluetoothText.ReadOnly = True
        Me.BluetoothText.Size = New System.Drawing.Size(253, 13)
        Me.BluetoothText.TabIndex = 244
        '
        'CameraText
        '
        Me.CameraText.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CameraText.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CameraText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CameraText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CameraText.Location = New System.Drawing.Point(106, 85)
        Me.CameraText.Name = "CameraText"
        Me.CameraText.ReadOnly = True
        Me.CameraText.Size = New System.Drawing.Size(253, 13)
        Me.CameraText.TabIndex = 247
        '
        'BrowserTxt
        '
        Me.BrowserTxt.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BrowserTxt.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BrowserTxt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BrowserTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BrowserTxt.Location = New System.Drawing.Point(106, 69)
        Me.BrowserTxt.Name = "BrowserTxt"
        Me.BrowserTxt.ReadOnly = True
        Me.BrowserTxt.Size = New System.Drawing.Size(253, 13)
        Me.BrowserTxt.TabIndex = 246
        '
        'MediaBox
        '
        Me.MediaBox.Controls.Add(Me.Media)
        Me.MediaBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.MediaBox.Location = New System.Drawing.Point(424, 76)
        Me.MediaBox.Name = "MediaBox"
        Me.MediaBox.Size = New System.Drawing.Size(203, 53)
        Me.MediaBox.TabIndex = 264
        Me.MediaBox.TabStop = False
        Me.MediaBox.Text = "Media"
        '
        'Media
        '
        Me.Media.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.Media.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Media.DropDownWidth = 225
        Me.Media.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Media.FormattingEnabled = True
        Me.Media.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.Media.Location = New System.Drawing.Point(6, 22)
        Me.Media.Name = "Media"
        Me.Media.Size = New System.Drawing.Size(189, 21)
        Me.Media.TabIndex = 198
        '
        'BrowserBox
        '
        Me.BrowserBox.Controls.Add(Me.Browser)
        Me.BrowserBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.BrowserBox.Location = New System.Drawing.Point(424, 17)
        Me.BrowserBox.Name = "BrowserBox"
        Me.BrowserBox.Size = New System.Drawing.Size(203, 53)
        Me.BrowserBox.TabIndex = 263
        Me.BrowserBox.TabStop = False
        Me.BrowserBox.Text = "Browser"
        '
        'Browser
        '
        Me.Browser.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.Browser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Browser.DropDownWidth = 225
        Me.Browser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browser.FormattingEnabled = True
        Me.Browser.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.Browser.Location = New System.Drawing.Point(6, 22)
        Me.Browser.Name = "Browser"
        Me.Browser.Size = New System.Drawing.Size(189, 21)
        Me.Browser.TabIndex = 198
        '
        'BaHProgressBar
        '
        Me.BaHProgressBar.Location = New System.Drawing.Point(92, 472)
        Me.BaHProgressBar.MarqueeAnimationSpeed = 75
        Me.BaHProgressBar.Name = "BaHProgressBar"
        Me.BaHProgressBar.Size = New System.Drawing.Size(658, 18)
        Me.BaHProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.BaHProgressBar.TabIndex = 262
        '
        'PlazmicBox
        '
        Me.PlazmicBox.Controls.Add(Me.Plazmic)
        Me.PlazmicBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.PlazmicBox.Location = New System.Drawing.Point(633, 76)
        Me.PlazmicBox.Name = "PlazmicBox"
        Me.PlazmicBox.Size = New System.Drawing.Size(203, 53)
        Me.PlazmicBox.TabIndex = 261
        Me.PlazmicBox.TabStop = False
        Me.PlazmicBox.Text = "Plazmic"
        '
        'Plazmic
        '
        Me.Plazmic.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.Plazmic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Plazmic.DropDownWidth = 225
        Me.Plazmic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Plazmic.FormattingEnabled = True
        Me.Plazmic.Items.AddRange(New Object() {"5.0.0.320", "5.0.0.321", "5.0.0.323", "5.0.0.328", "5.0.0.341", "5.0.0.344", "5.0.0.348", "5.0.0.351", "5.0.0.371", "5.0.0.402", "5.0.0.405", "5.0.0.411", "5.0.0.415", "5.0.0.421", "5.0.0.425", "5.0.0.428", "5.0.0.436", "5.0.0.442", "5.0.0.451", "5.0.0.459", "5.0.0.463", "5.0.0.464", "5.0.0.484"})
        Me.Plazmic.Location = New System.Drawing.Point(6, 22)
        Me.Plazmic.Name = "Plazmic"
        Me.Plazmic.Size = New System.Drawing.Size(188, 21)
        Me.Plazmic.TabIndex = 208
        '
        'PLBox
        '
        Me.PLBox.Controls.Add(Me.PLauncher)
        Me.PLBox.Font = New System.Drawing.Font("Cooper Black", 9.5!)
    End Sub

End Class
