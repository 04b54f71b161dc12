Partial Class Form1
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.URLShortenBox.Location = New System.Drawing.Point(112, 91)
        Me.URLShortenBox.Name = "URLShortenBox"
        Me.URLShortenBox.Size = New System.Drawing.Size(618, 89)
        Me.URLShortenBox.TabIndex = 215
        Me.URLShortenBox.TabStop = False
        Me.URLShortenBox.Text = "URL Shortening:"
        '
        'AutoTweetLink
        '
        Me.AutoTweetLink.AutoSize = True
        Me.AutoTweetLink.Font = New System.Drawing.Font("Cooper Black", 9.0!)
        Me.AutoTweetLink.Location = New System.Drawing.Point(95, 68)
        Me.AutoTweetLink.Name = "AutoTweetLink"
        Me.AutoTweetLink.Size = New System.Drawing.Size(194, 18)
        Me.AutoTweetLink.TabIndex = 230
        Me.AutoTweetLink.Text = "Tweet link after shortening"
        Me.ToolTip1.SetToolTip(Me.AutoTweetLink, "Tweet your link after shortening")
        Me.AutoTweetLink.UseVisualStyleBackColor = True
        '
        'Shortener
        '
        Me.Shortener.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.Shortener.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Shortener.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Shortener.FormattingEnabled = True
        Me.Shortener.Items.AddRange(New Object() {"shortlinks.example", "tbz.me", "l2s.cc", "dcom.me", "issimo.me", "ota4.me", "bl4q.me"})
        Me.Shortener.Location = New System.Drawing.Point(6, 50)
        Me.Shortener.Name = "Shortener"
        Me.Shortener.Size = New System.Drawing.Size(83, 21)
        Me.Shortener.TabIndex = 211
        Me.ToolTip1.SetToolTip(Me.Shortener, "Select your URL shortening service")
        '
        'ShrinkLink
        '
        Me.ShrinkLink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ShrinkLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShrinkLink.Font = New System.Drawing.Font("Cooper Black", 14.0!)
        Me.ShrinkLink.Location = New System.Drawing.Point(425, 16)
        Me.ShrinkLink.Name = "ShrinkLink"
        Me.ShrinkLink.Size = New System.Drawing.Size(187, 30)
        Me.ShrinkLink.TabIndex = 213
        Me.ShrinkLink.Text = "Shorten My Link!"
        Me.ToolTip1.SetToolTip(Me.ShrinkLink, "Shorten your link")
        Me.ShrinkLink.UseVisualStyleBackColor = True
        '
        'CustomURL
        '
        Me.CustomURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomURL.Location = New System.Drawing.Point(327, 22)
        Me.CustomURL.Name = "CustomURL"
        Me.CustomURL.Size = New System.Drawing.Size(92, 20)
        Me.CustomURL.TabIndex = 210
        Me.CustomURL.Text = "Custom Name"
        '
        'UrlShrinkText
        '
        Me.UrlShrinkText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UrlShrinkText.Location = New System.Drawing.Point(6, 22)
        Me.UrlShrinkText.Name = "UrlShrinkText"
        Me.UrlShrinkText.Size = New System.Drawing.Size(315, 20)
        Me.UrlShrinkText.TabIndex = 209
        Me.UrlShrinkText.Text = "Enter your URL to shorten here..."
        '
        'Autocopy
        '
        Me.Autocopy.AutoSize = True
        Me.Autocopy.Font = New System.Drawing.Font("Cooper Black", 9.0!)
        Me.Autocopy.Location = New System.Drawing.Point(95, 48)
        Me.Autocopy.Name = "Autocopy"
        Me.Autocopy.Size = New System.Drawing.Size(134, 18)
        Me.Autocopy.TabIndex = 212
        Me.Autocopy.Text = "Copy to clipboard"
        Me.ToolTip1.SetToolTip(Me.Autocopy, "Copy shortened link to clipboard")
        Me.Autocopy.UseVisualStyleBackColor = True
        '
        'ShrunkUrl
        '
        Me.ShrunkUrl.BackColor = System.Drawing.SystemColors.Window
        Me.ShrunkUrl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShrunkUrl.Location = New System.Drawing.Point(273, 48)
        Me.ShrunkUrl.Name = "ShrunkUrl"
        Me.ShrunkUrl.ReadOnly = True
        Me.ShrunkUrl.Size = New System.Drawing.Size(146, 20)
        Me.ShrunkUrl.TabIndex = 214
        Me.ShrunkUrl.Text = "Your shortened URL..."
        '
        'TweetLink
        '
        Me.TweetLink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.TweetLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TweetLink.Font = New System.Drawing.Font("Cooper Black", 14.0!)
        Me.TweetLink.Location = New System.Drawing.Point(425, 48)
        Me.TweetLink.Name = "TweetLink"
        Me.TweetLink.Size = New System.Drawing.Size(187, 30)
        Me.TweetLink.TabIndex = 215
        Me.TweetLink.Text = "Tweet My Link!"
        Me.ToolTip1.SetToolTip(Me.TweetLink, "Tweet your link")
        Me.TweetLink.UseVisualStyleBackColor = True
        '
        'RadioSwapBox
        '
        Me.RadioSwapBox.Controls.Add(Me.ComboBox8900)
        Me.RadioSwapBox.Controls.Add(Me.ComboBox9520)
        Me.RadioSwapBox.Controls.Add(Me.ComboBox9550)
        Me.RadioSwapBox.Controls.Add(Me.ComboBox9700)
        Me.RadioSwapBox.Controls.Add(Me.ComboBox9630)
        Me.RadioSwapBox.Controls.Add(Me.ComboBox9000)
        Me.RadioSwapBox.Controls.Add(Me.ComboBox8520)
        Me.RadioSwapBox.Controls.Add(Me.ComboBox8330)
        Me.RadioSwapBox.Controls.Add(Me.Swap)
        Me.RadioSwapBox.Controls.Add(Me.ComboBox9530)
        Me.RadioSwapBox.Controls.Add(Me.ComboBox9500)
        Me.RadioSwapBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.RadioSwapBox.Location = New System.Drawing.Point(112, 7)
        Me.RadioSwapBox.Name = "RadioSwapBox"
        Me.RadioSwapBox.Size = New System.Drawing.Size(130, 75)
        Me.RadioSwapBox.TabIndex = 202
        Me.RadioSwapBox.TabStop = False
        Me.RadioSwapBox.Text = "Radio Swap:"
        '
        'ComboBox8900
        '
        Me.ComboBox8900.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.ComboBox8900.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8900.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox8900.FormattingEnabled = True
        Me.ComboBox8900.Items.AddRange(New Object() {"Leave It!", "5.0.0.190", "5.0.0.238", "5.0.0.411", "5.0.0.610", "5.0.0.681"})
        Me.ComboBox8900.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox8900.Name = "ComboBox8900"
        Me.ComboBox8900.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox8900.TabIndex = 197
        Me.ComboBox8900.Visible = False
        '
        'ComboBox9520
        '
        Me.ComboBox9520.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.ComboBox9520.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9520.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9520.FormattingEnabled = True
        Me.ComboBox9520.Items.AddRange(New Object() {"Leave It!", "5.0.0.183", "5.0.0.306", "5.0.0.341", "5.0.0.402", "5.0.0.428", "5.0.0.436", "5.0.0.497"})
        Me.ComboBox9520.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox9520.Name = "ComboBox9520"
        Me.ComboBox9520.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox9520.TabIndex = 196
        Me.ComboBox9520.Visible = False
        '
        'ComboBox9550
        '
        Me.ComboBox9550.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.ComboBox9550.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9550.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9550.FormattingEnabled = True
        Me.ComboBox9550.Items.AddRange(New Object() {"Leave It!", "5.0.0.451", "5.0.0.428", "5.0.0.320", "5.0.0.287", "5.0.0.277"})
        Me.ComboBox9550.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox9550.Name = "ComboBox9550"
        Me.ComboBox9550.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox9550.TabIndex = 195
        Me.ComboBox9550.Visible = False
        '
        'ComboBox9700
        '
        Me.ComboBox9700.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.ComboBox9700.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9700.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9700.FormattingEnabled = True
        Me.ComboBox9700.Items.AddRange(New Object() {"Leave It!", "5.0.0.442", "5.0.0.423", "5.0.0.421", "5.0.0.415", "5.0.0.405", "5.0.0.371", "5.0.0.351", "5.0.0.344", "5.0.0.330", "5.0.0.296", "5.0.0.208"})
        Me.ComboBox9700.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox9700.Name = "ComboBox9700"
        Me.ComboBox9700.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox9700.TabIndex = 194
        Me.ComboBox9700.Visible = False
        '
        'ComboBox9630
        '
        Me.ComboBox9630.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.ComboBox9630.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9630.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9630.FormattingEnabled = True
        Me.ComboBox9630.Items.AddRange(New Object() {"Leave It!", "5.0.0.530", "5.0.0.484", "5.0.0.419", "5.0.0.230", "5.0.0.191", "5.0.0.140", "4.7.1.53", "4.7.1.42", "4.7.1.40"})
        Me.ComboBox9630.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox9630.Name = "ComboBox9630"
        Me.ComboBox9630.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox9630.TabIndex = 193
        Me.ComboBox9630.Visible = False
        '
        'ComboBox9000
        '
        Me.ComboBox9000.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.ComboBox9000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9000.FormattingEnabled = True
        Me.ComboBox9000.Items.AddRange(New Object() {"Leave It!", "4.6.0.282", "4.6.0.297", "4.6.0.301", "5.0.0.90", "5.0.0.100", "5.0.0.190", "5.0.0.238", "5.0.0.314", "5.0.0.348", "5.0.0.411", "5.0.0.464", "5.0.0.509"})
        Me.ComboBox9000.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox9000.Name = "ComboBox9000"
        Me.ComboBox9000.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox9000.TabIndex = 192
        Me.ComboBox9000.Visible = False
        '
        'ComboBox8520
        '
        Me.ComboBox8520.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.ComboBox8520.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8520.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox8520.FormattingEnabled = True
        Me.ComboBox8520.Items.AddRange(New Object() {"Leave It!", "4.6.1.272", "4.6.1.286", "4.6.1.305"})
        Me.ComboBox8520.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox8520.Name = "ComboBox8520"
        Me.ComboBox8520.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox8520.TabIndex = 191
        Me.ComboBox8520.Visible = False
        '
        'ComboBox8330
        '
        Me.ComboBox8330.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.ComboBox8330.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8330.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox8330.FormattingEnabled = True
        Me.ComboBox8330.Items.AddRange(New Object() {"Leave It!", "4.5.0.131", "4.5.0.160", "4.5.0.169", "5.0.0.230"})
        Me.ComboBox8330.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox8330.Name = "ComboBox8330"
        Me.ComboBox8330.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox8330.TabIndex = 190
        Me.ComboBox8330.Visible = False
        '
        'Swap
        '
        Me.Swap.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Swap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Swap.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Swap.Font = New System.Drawing.Font("Cooper Black", 9.5!)
        Me.Swap.Location = New System.Drawing.Point(3, 47)
        Me.Swap.Name = "Swap"
        Me.Swap.Size = New System.Drawing.Size(124, 25)
        Me.Swap.TabIndex = 182
        Me.Swap.Text = "Swap My Radio!"
        Me.ToolTip1.SetToolTip(Me.Swap, "Swap your radio")
        Me.Swap.UseVisualStyleBackColor = True
        '
        'ComboBox9530
        '
        Me.ComboBox9530.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.ComboBox9530.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9530.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9530.FormattingEnabled = True
        Me.ComboBox9530.Items.AddRange(New Object() {"Leave It!", "5.0.0.140", "5.0.0.154", "5.0.0.191", "5.0.0.230", "5.0.0.328", "5.0.0.419", "4.7.0.90", "4.7.0.109", "4.7.0.113", "4.7.0.114", "4.7.0.122", "4.7.0.132", "4.7.0.141", "4.7.0.148", "4.7.0.151", "4.7.0.167"})
        Me.ComboBox9530.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox9530.Name = "ComboBox9530"
        Me.ComboBox9530.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox9530.TabIndex = 187
        Me.ComboBox9530.Visible = False
        '
        'ComboBox9500
        '
        Me.ComboBox9500.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9500.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9500.FormattingEnabled = True
        Me.ComboBox9500.Items.AddRange(New Object() {"Leave It!", "5.0.0.92", "5.0.0.140", "5.0.0.154", "5.0.0.216", "5.0.0.328", "5.0.0.402", "5.0.0.425", "4.7.0.87", "4.7.0.90", "4.7.0.100", "4.7.0.108", "4.7.0.109", "4.7.0.122", "4.7.0.131", "4.7.0.141", "4.7.0.148", "4.7.0.151", "4.7.0.164", "4.7.0.167", "4.7.0.173", "4.7.0.181"})
        Me.ComboBox9500.Location = New System.Drawing.Point(3, 22)
        Me.ComboBox9500.Name = "ComboBox9500"
        Me.ComboBox9500.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox9500.TabIndex = 186
        Me.ComboBox9500.Visible = False
        '
        'DeviceComboBox
        '
        Me.DeviceComboBox.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.DeviceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DeviceComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeviceComboBox.FormattingEnabled = True
        Me.DeviceComboBox.Items.AddRange(New Object() {"Choose Device", "9800 (Torch)", "9780 (Bold)", "9700 (Bold)", "9670 (Style)", "9650 (Bold)", "9630 (Tour)", "9550 (Storm 2)", "9530 (Storm)", "9520 (Storm 2)", "9500 (Storm)", "9330 (Curve 3G)", "9300 (Curve 3G)", "9100/9105 (Pearl 3G)", "9000 (Bold)", "8900 (Curve)", "8530 (Gemini)", "8520 (Gemini)", "8330 (Curve)"})
        Me.DeviceComboBox.Location = New System.Drawing.Point(604, 30)
        Me.DeviceComboBox.Name = "DeviceComboBox"
        Me.DeviceComboBox.Size = New System.Drawing.Size(152, 21)
        Me.DeviceComboBox.TabIndex = 189
        Me.ToolTip1.SetToolTip(Me.DeviceComboBox, "Select your Device")
        '
        'OSFolderBox
        '
        Me.OSFolderBox.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.OSFolderBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OSFolderBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OSFolderBox.FormattingEnabled = True
        Me.OSFolderBox.Items.AddRange(New Object() {"Current OS Folder"})
        Me.OSFolderBox.Location = New System.Drawing.Point(204, 30)
        Me.OSFolderBox.Name = "OSFolderBox"
        Me.OSFolderBox.Size = New System.Drawing.Size(312, 21)
        Me.OSFolderBox.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.OSFolderBox, "Select your OS folder")
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Cooper Black", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(740, 607)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(0, 17)
        Me.Version.TabIndex = 193
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 605)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(840, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 192
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Cooper Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(277, 17)
        Me.ToolStripStatusLabel1.Text = "Welcome to AlviVex by toolwright"
        Me.ToolStripStatusLabel1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'DeviceText
        '
        Me.DeviceText.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.DeviceText.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.DeviceText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeviceText.Font = New System.Drawing.Font("Cooper Black", 11.0!)
        Me.DeviceText.Location = New System.Drawing.Point(543, 32)
        Me.DeviceText.Name = "DeviceText"
        Me.DeviceText.Size = New System.Drawing.Size(55, 17)
        Me.DeviceText.TabIndex = 209
        Me.DeviceText.Text = "Device:"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 1000
        Me.ToolTip1.ReshowDelay = 100
        '
        'RefreshFolders
        '
        Me.RefreshFolders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshFolders.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.RefreshFolders.Location = New System.Drawing.Point(517, 30)
        Me.RefreshFolders.Name = "RefreshFolders"
        Me.RefreshFolders.Size = New System.Drawing.Size(15, 21)
        Me.RefreshFolders.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.RefreshFolders, "Refresh OS Folders")
        Me.RefreshFolders.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(840, 627)
        Me.Controls.Add(Me.RefreshFolders)
        Me.Controls.Add(Me.DeviceText)
        Me.Controls.Add(Me.OSFolderBox)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.OSFolder)
        Me.Controls.Add(Me.Browse)
        Me.Controls.Add(Me.DeviceComboBox)
        Me.Controls.Add(Me.SelectOSText)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AlviVex"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.StartTab.ResumeLayout(False)
        Me.StartTab.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Donation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WelsaZaLogoButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ShrinkTab.ResumeLayout(False)
        Me.ShrinkTab.PerformLayout()
        Me.CustomGroupBox.ResumeLayout(False)
        Me.SelectBox.ResumeLayout(False)
        Me.DefaultsBox.ResumeLayout(False)
        Me.DefaultsBox.PerformLayout()
        Me.SettingsBox.ResumeLayout(False)
        Me.DefFontsBox.ResumeLayout(False)
        Me.DefFontsBox.PerformLayout()
        Me.Advanced.ResumeLayout(False)
        Me.Advanced.PerformLayout()
        Me.EngGroupBox.ResumeLayout(False)
        Me.EngGroupBox.PerformLayout()
        Me.IMGroupBox.ResumeLayout(False)
        Me.IMGroupBox.PerformLayout()
        Me.LangGroupBox.ResumeLayout(False)
        Me.LangGroupBox.PerformLayout()
        Me.AppGroupBox.ResumeLayout(False)
        Me.AppGroupBox.PerformLayout()
        Me.GamesGroupBox.ResumeLayout(False)
        Me.GamesGroupBox.PerformLayout()
        Me.ShrinkInfoBox.ResumeLayout(False)
        Me.ShrinkInfoBox.PerformLayout()
        Me.CaJTab.ResumeLayout(False)
        Me.CaJTab.PerformLayout()
        Me.ClearGroupBox.ResumeLayout(False)
        Me.ClearGroupBox.PerformLayout()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        Me.AfterCAJGroupBox.ResumeLayout(False)
        Me.AfterCAJGroupBox.PerformLayout()
        Me.OTADownloader.ResumeLayout(False)
        Me.OTADownloader.PerformLayout()
        Me.OTAInfoBox.ResumeLayout(False)
        Me.OTAInfoBox.PerformLayout()
        Me.BaHTab.ResumeLayout(False)
        Me.BaHTab.PerformLayout()
        Me.BaHBreakdown.ResumeLayout(False)
        Me.BaHBreakdown.PerformLayout()
        Me.MediaBox.ResumeLayout(False)
        Me.BrowserBox.ResumeLayout(False)
        Me.PlazmicBox.ResumeLayout(False)
        Me.PLBox.ResumeLayout(False)
        Me.KeyboardBox.ResumeLayout(False)
        Me.FontsBox.ResumeLayout(False)
        Me.AppMgrBox.ResumeLayout(False)
        Me.GPSBox.ResumeLayout(False)
        Me.VidBox.ResumeLayout(False)
        Me.CamBox.ResumeLayout(False)
        Me.BTBox.ResumeLayout(False)
        Me.ToolsTab.ResumeLayout(False)
        Me.ToolsTab.PerformLayout()
        Me.ThirdPartyAppsBox.ResumeLayout(False)
        Me.OtherBox.ResumeLayout(False)
        Me.OtherBox.PerformLayout()
        CType(Me.RecoverMemoryAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PhoneInfoBox.ResumeLayout(False)
        Me.PhoneInfoBox.PerformLayout()
        Me.CODFilesBox.ResumeLayout(False)
        Me.FileSystemBox.ResumeLayout(False)
        Me.EventLogBox.ResumeLayout(False)
        Me.OtherTab.ResumeLayout(False)
        Me.OtherTab.PerformLayout()
        Me.AddHybridFilesBox.ResumeLayout(False)
        Me.AddHybridFilesBox.PerformLayout()
        Me.LaunchAppsBox.ResumeLayout(False)
        Me.LatestTweetsBox.ResumeLayout(False)
        Me.LatestTweetsBox.PerformLayout()
        Me.URLShortenBox.ResumeLayout(False)
        Me.URLShortenBox.PerformLayout()
        Me.RadioSwapBox.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
