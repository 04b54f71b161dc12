Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        'Twitter
        Me.Twitter.Name = "Twitter"
        Me.Twitter.Size = New System.Drawing.Size(58, 17)
        Me.Twitter.TabIndex = 18
        Me.Twitter.Text = "Twitter"
        Me.ToolTip1.SetToolTip(Me.Twitter, "Twitter")
        Me.Twitter.UseVisualStyleBackColor = True
        'Gmail
        Me.Gmail.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Gmail.AutoSize = True
        Me.Gmail.Checked = My.MySettings.Default.Gmail
        Me.Gmail.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Gmail", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Gmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gmail.Location = New System.Drawing.Point(6, 119)
        Me.Gmail.Name = "Gmail"
        Me.Gmail.Size = New System.Drawing.Size(52, 17)
        Me.Gmail.TabIndex = 17
        Me.Gmail.Text = "Gmail"
        Me.ToolTip1.SetToolTip(Me.Gmail, "GMail")
        Me.Gmail.UseVisualStyleBackColor = True
        'RemoveIM
        Me.RemoveIM.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.RemoveIM.AutoSize = True
        Me.RemoveIM.Checked = My.MySettings.Default.RemoveIMS
        Me.RemoveIM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RemoveIMS", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RemoveIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveIM.Location = New System.Drawing.Point(6, 17)
        Me.RemoveIM.Name = "RemoveIM"
        Me.RemoveIM.Size = New System.Drawing.Size(79, 17)
        Me.RemoveIM.TabIndex = 16
        Me.RemoveIM.Text = "Shrink all"
        Me.ToolTip1.SetToolTip(Me.RemoveIM, "Shrink all IM/Social Apps")
        Me.RemoveIM.UseVisualStyleBackColor = True
        'BBM
        Me.BBM.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.BBM.AutoSize = True
        Me.BBM.Checked = My.MySettings.Default.BBM
        Me.BBM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "BBM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BBM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BBM.Location = New System.Drawing.Point(6, 51)
        Me.BBM.Name = "BBM"
        Me.BBM.Size = New System.Drawing.Size(95, 17)
        Me.BBM.TabIndex = 15
        Me.BBM.Text = "BB Messenger"
        Me.ToolTip1.SetToolTip(Me.BBM, "BlackBerry Messenger")
        Me.BBM.UseVisualStyleBackColor = True
        'Yahoo
        Me.Yahoo.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Yahoo.AutoSize = True
        Me.Yahoo.Checked = My.MySettings.Default.Yahoo
        Me.Yahoo.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Yahoo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Yahoo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Yahoo.Location = New System.Drawing.Point(6, 238)
        Me.Yahoo.Name = "Yahoo"
        Me.Yahoo.Size = New System.Drawing.Size(115, 17)
        Me.Yahoo.TabIndex = 12
        Me.Yahoo.Text = "Yahoo! Messenger"
        Me.ToolTip1.SetToolTip(Me.Yahoo, "Yahoo Messenger")
        Me.Yahoo.UseVisualStyleBackColor = True
        'Flickr
        Me.Flickr.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Flickr.AutoSize = True
        Me.Flickr.Checked = My.MySettings.Default.Flickr
        Me.Flickr.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Flickr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Flickr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Flickr.Location = New System.Drawing.Point(6, 102)
        Me.Flickr.Name = "Flickr"
        Me.Flickr.Size = New System.Drawing.Size(51, 17)
        Me.Flickr.TabIndex = 14
        Me.Flickr.Text = "Flickr"
        Me.ToolTip1.SetToolTip(Me.Flickr, "Flickr")
        Me.Flickr.UseVisualStyleBackColor = True
        'Google
        Me.Google.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Google.AutoSize = True
        Me.Google.Checked = My.MySettings.Default.GTalk
        Me.Google.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "GTalk", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Google.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Google.Location = New System.Drawing.Point(6, 136)
        Me.Google.Name = "Google"
        Me.Google.Size = New System.Drawing.Size(84, 17)
        Me.Google.TabIndex = 9
        Me.Google.Text = "Google Talk"
        Me.ToolTip1.SetToolTip(Me.Google, "Google Talk")
        Me.Google.UseVisualStyleBackColor = True
        'Facebook
        Me.Facebook.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Facebook.AutoSize = True
        Me.Facebook.Checked = My.MySettings.Default.Facebook
        Me.Facebook.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Facebook", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Facebook.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Facebook.Location = New System.Drawing.Point(6, 68)
        Me.Facebook.Name = "Facebook"
        Me.Facebook.Size = New System.Drawing.Size(74, 17)
        Me.Facebook.TabIndex = 13
        Me.Facebook.Text = "Facebook"
        Me.ToolTip1.SetToolTip(Me.Facebook, "Facebook")
        Me.Facebook.UseVisualStyleBackColor = True
        'MSN
        Me.MSN.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.MSN.AutoSize = True
        Me.MSN.Checked = My.MySettings.Default.MSN
        Me.MSN.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MSN", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSN.Location = New System.Drawing.Point(6, 170)
        Me.MSN.Name = "MSN"
        Me.MSN.Size = New System.Drawing.Size(105, 17)
        Me.MSN.TabIndex = 11
        Me.MSN.Text = "MSN Messenger"
        Me.ToolTip1.SetToolTip(Me.MSN, "MSN Messenger")
        Me.MSN.UseVisualStyleBackColor = True
        'ICQ
        Me.ICQ.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.ICQ.AutoSize = True
        Me.ICQ.Checked = My.MySettings.Default.ICQ
        Me.ICQ.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ICQ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ICQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ICQ.Location = New System.Drawing.Point(6, 153)
        Me.ICQ.Name = "ICQ"
        Me.ICQ.Size = New System.Drawing.Size(44, 17)
        Me.ICQ.TabIndex = 10
        Me.ICQ.Text = "ICQ"
        Me.ToolTip1.SetToolTip(Me.ICQ, "ICQ")
        Me.ICQ.UseVisualStyleBackColor = True
        'AIM
        Me.AIM.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.AIM.AutoSize = True
        Me.AIM.Checked = My.MySettings.Default.AIM
        Me.AIM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AIM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AIM.Location = New System.Drawing.Point(6, 34)
        Me.AIM.Name = "AIM"
        Me.AIM.Size = New System.Drawing.Size(45, 17)
        Me.AIM.TabIndex = 8
        Me.AIM.Text = "AIM"
        Me.ToolTip1.SetToolTip(Me.AIM, "AOL Instant Messenger")
        Me.AIM.UseVisualStyleBackColor = True
        'LangGroupBox
        Me.LangGroupBox.Controls.Add(Me.Hindi)
        Me.LangGroupBox.Controls.Add(Me.Vietnamese)
        Me.LangGroupBox.Controls.Add(Me.Indonesian)
        Me.LangGroupBox.Controls.Add(Me.Swedish)
        Me.LangGroupBox.Controls.Add(Me.Norwegian)
        Me.LangGroupBox.Controls.Add(Me.Danish)
        Me.LangGroupBox.Controls.Add(Me.Galician)
        Me.LangGroupBox.Controls.Add(Me.Polish)
        Me.LangGroupBox.Controls.Add(Me.Romanian)
        Me.LangGroupBox.Controls.Add(Me.Thai)
        Me.LangGroupBox.Controls.Add(Me.Chinese)
        Me.LangGroupBox.Controls.Add(Me.Korean)
        Me.LangGroupBox.Controls.Add(Me.Hungarian)
        Me.LangGroupBox.Controls.Add(Me.Greek)
        Me.LangGroupBox.Controls.Add(Me.German)
        Me.LangGroupBox.Controls.Add(Me.Czech)
        Me.LangGroupBox.Controls.Add(Me.Catalan)
        Me.LangGroupBox.Controls.Add(Me.Turkish)
        Me.LangGroupBox.Controls.Add(Me.Afrikaans)
        Me.LangGroupBox.Controls.Add(Me.Arabic)
        Me.LangGroupBox.Controls.Add(Me.Hebrew)
        Me.LangGroupBox.Controls.Add(Me.Russian)
        Me.LangGroupBox.Controls.Add(Me.Japanese)
        Me.LangGroupBox.Controls.Add(Me.Italian)
        Me.LangGroupBox.Controls.Add(Me.UKEnglish)
        Me.LangGroupBox.Controls.Add(Me.French)
        Me.LangGroupBox.Controls.Add(Me.Spanish)
        Me.LangGroupBox.Controls.Add(Me.Portuguese)
        Me.LangGroupBox.Controls.Add(Me.Dutch)
        Me.LangGroupBox.Controls.Add(Me.RemoveLangs)
        Me.LangGroupBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.LangGroupBox.Location = New System.Drawing.Point(313, 16)
        Me.LangGroupBox.Name = "LangGroupBox"
        Me.LangGroupBox.Size = New System.Drawing.Size(248, 192)
        Me.LangGroupBox.TabIndex = 195
        Me.LangGroupBox.TabStop = False
        Me.LangGroupBox.Text = "Languages:"
        'Hindi
        Me.Hindi.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Hindi.AutoSize = True
        Me.Hindi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hindi.Location = New System.Drawing.Point(84, 68)
        Me.Hindi.Name = "Hindi"
        Me.Hindi.Size = New System.Drawing.Size(50, 17)
        Me.Hindi.TabIndex = 30
        Me.Hindi.Text = "Hindi"
        Me.Hindi.UseVisualStyleBackColor = True
        'Vietnamese
        Me.Vietnamese.AccessibleRole = System.Windows.Forms.AccessibleRole.RadioButton
        Me.Vietnamese.AutoSize = True
        Me.Vietnamese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vietnamese.Location = New System.Drawing.Point(162, 170)
        Me.Vietnamese.Name = "Vietnamese"
        Me.Vietnamese.Size = New System.Drawing.Size(81, 17)
        Me.Vietnamese.TabIndex = 29
        Me.Vietnamese.Text = "Vietnamese"
        Me.Vietnamese.UseVisualStyleBackColor = True
        'Indonesian
        Me.Indonesian.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Indonesian.AutoSize = True
        Me.Indonesian.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Indonesian.Location = New System.Drawing.Point(84, 102)
        Me.Indonesian.Name = "Indonesian"
        Me.Indonesian.Size = New System.Drawing.Size(78, 17)
        Me.Indonesian.TabIndex = 28
        Me.Indonesian.Text = "Indonesian"
        Me.Indonesian.UseVisualStyleBackColor = True
        'Swedish
        Me.Swedish.AutoSize = True
        Me.Swedish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Swedish.Location = New System.Drawing.Point(162, 102)
        Me.Swedish.Name = "Swedish"
        Me.Swedish.Size = New System.Drawing.Size(66, 17)
        Me.Swedish.TabIndex = 27
        Me.Swedish.Text = "Swedish"
        Me.Swedish.UseVisualStyleBackColor = True
        'Norwegian
        Me.Norwegian.AutoSize = True
        Me.Norwegian.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Norwegian.Location = New System.Drawing.Point(84, 170)
        Me.Norwegian.Name = "Norwegian"
        Me.Norwegian.Size = New System.Drawing.Size(77, 17)
        Me.Norwegian.TabIndex = 26
        Me.Norwegian.Text = "Norwegian"
        Me.Norwegian.UseVisualStyleBackColor = True
        'Danish
        Me.Danish.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Danish.AutoSize = True
        Me.Danish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Danish.Location = New System.Drawing.Point(6, 119)
        Me.Danish.Name = "Danish"
        Me.Danish.Size = New System.Drawing.Size(59, 17)
        Me.Danish.TabIndex = 25
        Me.Danish.Text = "Danish"
        Me.Danish.UseVisualStyleBackColor = True
        'Galician
        Me.Galician.AutoSize = True
        Me.Galician.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Galician.Location = New System.Drawing.Point(6, 170)
        Me.Galician.Name = "Galician"
        Me.Galician.Size = New System.Drawing.Size(64, 17)
        Me.Galician.TabIndex = 24
        Me.Galician.Text = "Galician"
        Me.Galician.UseVisualStyleBackColor = True
        'Polish
        Me.Polish.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Polish.AutoSize = True
        Me.Polish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Polish.Location = New System.Drawing.Point(162, 17)
        Me.Polish.Name = "Polish"
        Me.Polish.Size = New System.Drawing.Size(54, 17)
        Me.Polish.TabIndex = 23
        Me.Polish.Text = "Polish"
        Me.Polish.UseVisualStyleBackColor = True
        'Romanian
        Me.Romanian.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Romanian.AutoSize = True
        Me.Romanian.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Romanian.Location = New System.Drawing.Point(162, 51)
        Me.Romanian.Name = "Romanian"
        Me.Romanian.Size = New System.Drawing.Size(74, 17)
        Me.Romanian.TabIndex = 22
        Me.Romanian.Text = "Romanian"
        Me.Romanian.UseVisualStyleBackColor = True
        'Thai
        Me.Thai.AutoSize = True
        Me.Thai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Thai.Location = New System.Drawing.Point(162, 119)
        Me.Thai.Name = "Thai"
        Me.Thai.Size = New System.Drawing.Size(47, 17)
        Me.Thai.TabIndex = 21
        Me.Thai.Text = "Thai"
        Me.Thai.UseVisualStyleBackColor = True
        'Chinese
        Me.Chinese.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Chinese.AutoSize = True
        Me.Chinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chinese.Location = New System.Drawing.Point(6, 85)
        Me.Chinese.Name = "Chinese"
        Me.Chinese.Size = New System.Drawing.Size(64, 17)
        Me.Chinese.TabIndex = 20
        Me.Chinese.Text = "Chinese"
        Me.Chinese.UseVisualStyleBackColor = True
        'Korean
        Me.Korean.AutoSize = True
        Me.Korean.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Korean.Location = New System.Drawing.Point(84, 153)
        Me.Korean.Name = "Korean"
        Me.Korean.Size = New System.Drawing.Size(60, 17)
        Me.Korean.TabIndex = 19
        Me.Korean.Text = "Korean"
        Me.Korean.UseVisualStyleBackColor = True
        'Hungarian
        Me.Hungarian.AutoSize = True
        Me.Hungarian.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hungarian.Location = New System.Drawing.Point(84, 85)
        Me.Hungarian.Name = "Hungarian"
        Me.Hungarian.Size = New System.Drawing.Size(75, 17)
        Me.Hungarian.TabIndex = 18
        Me.Hungarian.Text = "Hungarian"
        Me.Hungarian.UseVisualStyleBackColor = True
        'Greek
        Me.Greek.AutoSize = True
        Me.Greek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Greek.Location = New System.Drawing.Point(84, 34)
        Me.Greek.Name = "Greek"
        Me.Greek.Size = New System.Drawing.Size(55, 17)
        Me.Greek.TabIndex = 17
        Me.Greek.Text = "Greek"
        Me.Greek.UseVisualStyleBackColor = True
        'German
        Me.German.AutoSize = True
        Me.German.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.German.Location = New System.Drawing.Point(84, 17)
        Me.German.Name = "German"
        Me.German.Size = New System.Drawing.Size(63, 17)
        Me.German.TabIndex = 16
        Me.German.Text = "German"
        Me.German.UseVisualStyleBackColor = True
        'Czech
        Me.Czech.AutoSize = True
        Me.Czech.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Czech.Location = New System.Drawing.Point(6, 102)
        Me.Czech.Name = "Czech"
        Me.Czech.Size = New System.Drawing.Size(56, 17)
        Me.Czech.TabIndex = 15
        Me.Czech.Text = "Czech"
        Me.Czech.UseVisualStyleBackColor = True
        'Catalan
        Me.Catalan.AutoSize = True
        Me.Catalan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Catalan.Location = New System.Drawing.Point(6, 68)
        Me.Catalan.Name = "Catalan"
        Me.Catalan.Size = New System.Drawing.Size(62, 17)
        Me.Catalan.TabIndex = 14
        Me.Catalan.Text = "Catalan"
        Me.Catalan.UseVisualStyleBackColor = True
        'Turkish
        Me.Turkish.AutoSize = True
        Me.Turkish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Turkish.Location = New System.Drawing.Point(162, 136)
        Me.Turkish.Name = "Turkish"
        Me.Turkish.Size = New System.Drawing.Size(61, 17)
        Me.Turkish.TabIndex = 13
        Me.Turkish.Text = "Turkish"
        Me.Turkish.UseVisualStyleBackColor = True
        'Afrikaans
        Me.Afrikaans.AutoSize = True
        Me.Afrikaans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Afrikaans.Location = New System.Drawing.Point(6, 34)
        Me.Afrikaans.Name = "Afrikaans"
        Me.Afrikaans.Size = New System.Drawing.Size(70, 17)
        Me.Afrikaans.TabIndex = 12
        Me.Afrikaans.Text = "Afrikaans"
        Me.Afrikaans.UseVisualStyleBackColor = True
        'Arabic
        Me.Arabic.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Arabic.AutoSize = True
        Me.Arabic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arabic.Location = New System.Drawing.Point(6, 51)
        Me.Arabic.Name = "Arabic"
        Me.Arabic.Size = New System.Drawing.Size(56, 17)
        Me.Arabic.TabIndex = 11
        Me.Arabic.Text = "Arabic"
        Me.Arabic.UseVisualStyleBackColor = True
        'Hebrew
        Me.Hebrew.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Hebrew.AutoSize = True
        Me.Hebrew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hebrew.Location = New System.Drawing.Point(84, 51)
        Me.Hebrew.Name = "Hebrew"
        Me.Hebrew.Size = New System.Drawing.Size(63, 17)
        Me.Hebrew.TabIndex = 10
        Me.Hebrew.Text = "Hebrew"
        Me.Hebrew.UseVisualStyleBackColor = True
        'Russian
        Me.Russian.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Russian.AutoSize = True
        Me.Russian.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Russian.Location = New System.Drawing.Point(162, 68)
        Me.Russian.Name = "Russian"
        Me.Russian.Size = New System.Drawing.Size(64, 17)
        Me.Russian.TabIndex = 9
        Me.Russian.Text = "Russian"
        Me.Russian.UseVisualStyleBackColor = True
        'Japanese
        Me.Japanese.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Japanese.AutoSize = True
        Me.Japanese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Japanese.Location = New System.Drawing.Point(84, 136)
        Me.Japanese.Name = "Japanese"
        Me.Japanese.Size = New System.Drawing.Size(72, 17)
        Me.Japanese.TabIndex = 8
        Me.Japanese.Text = "Japanese"
        Me.Japanese.UseVisualStyleBackColor = True
        'Italian
        Me.Italian.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Italian.AutoSize = True
        Me.Italian.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Italian.Location = New System.Drawing.Point(84, 119)
        Me.Italian.Name = "Italian"
        Me.Italian.Size = New System.Drawing.Size(54, 17)
        Me.Italian.TabIndex = 7
        Me.Italian.Text = "Italian"
        Me.Italian.UseVisualStyleBackColor = True
        'UKEnglish
        Me.UKEnglish.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.UKEnglish.AutoSize = True
        Me.UKEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UKEnglish.Location = New System.Drawing.Point(162, 153)
        Me.UKEnglish.Name = "UKEnglish"
        Me.UKEnglish.Size = New System.Drawing.Size(78, 17)
        Me.UKEnglish.TabIndex = 1
        Me.UKEnglish.Text = "UK English"
        Me.UKEnglish.UseVisualStyleBackColor = True
        'French
        Me.French.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.French.AutoSize = True
        Me.French.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.French.Location = New System.Drawing.Point(6, 153)
        Me.French.Name = "French"
        Me.French.Size = New System.Drawing.Size(59, 17)
        Me.French.TabIndex = 2
        Me.French.Text = "French"
        Me.French.UseVisualStyleBackColor = True
        'Spanish
        Me.Spanish.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Spanish.AutoSize = True
        Me.Spanish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spanish.Location = New System.Drawing.Point(162, 85)
        Me.Spanish.Name = "Spanish"
        Me.Spanish.Size = New System.Drawing.Size(64, 17)
        Me.Spanish.TabIndex = 3
        Me.Spanish.Text = "Spanish"
        Me.Spanish.UseVisualStyleBackColor = True
        'Portuguese
        Me.Portuguese.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Portuguese.AutoSize = True
        Me.Portuguese.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Portuguese.Location = New System.Drawing.Point(162, 34)
        Me.Portuguese.Name = "Portuguese"
        Me.Portuguese.Size = New System.Drawing.Size(80, 17)
        Me.Portuguese.TabIndex = 4
        Me.Portuguese.Text = "Portuguese"
        Me.Portuguese.UseVisualStyleBackColor = True
        'Dutch
        Me.Dutch.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Dutch.AutoSize = True
        Me.Dutch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dutch.Location = New System.Drawing.Point(6, 136)
        Me.Dutch.Name = "Dutch"
        Me.Dutch.Size = New System.Drawing.Size(55, 17)
        Me.Dutch.TabIndex = 5
        Me.Dutch.Text = "Dutch"
        Me.Dutch.UseVisualStyleBackColor = True
        'RemoveLangs
        Me.RemoveLangs.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.RemoveLangs.AutoSize = True
        Me.RemoveLangs.Checked = My.MySettings.Default.RemoveLangs
        Me.RemoveLangs.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RemoveLangs", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RemoveLangs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveLangs.Location = New System.Drawing.Point(6, 17)
        Me.RemoveLangs.Name = "RemoveLangs"
        Me.RemoveLangs.Size = New System.Drawing.Size(79, 17)
        Me.RemoveLangs.TabIndex = 0
        Me.RemoveLangs.Text = "Shrink all"
        Me.ToolTip1.SetToolTip(Me.RemoveLangs, "Shrink all languages")
        Me.RemoveLangs.UseVisualStyleBackColor = True
        'AppGroupBox
        Me.AppGroupBox.Controls.Add(Me.RemoveAllApps)
        Me.AppGroupBox.Controls.Add(Me.SuretypeT12)
        Me.AppGroupBox.Controls.Add(Me.ATTHotSpot)
        Me.AppGroupBox.Controls.Add(Me.DoDCerts)
        Me.AppGroupBox.Controls.Add(Me.ITPolicyViewer)
        Me.AppGroupBox.Controls.Add(Me.Tasks)
        Me.AppGroupBox.Controls.Add(Me.MemoPad)
        Me.AppGroupBox.Controls.Add(Me.Slacker)
        Me.AppGroupBox.Controls.Add(Me.Podcasts)
        Me.AppGroupBox.Controls.Add(Me.Movitalk)
        Me.AppGroupBox.Controls.Add(Me.Backup)
        Me.AppGroupBox.Controls.Add(Me.YouTube)
        Me.AppGroupBox.Controls.Add(Me.MobileBackup)
        Me.AppGroupBox.Controls.Add(Me.MyFaves)
        Me.AppGroupBox.Controls.Add(Me.LunarCalendar)
        Me.AppGroupBox.Controls.Add(Me.AppWorld)
        Me.AppGroupBox.Controls.Add(Me.VZWPTT)
        Me.AppGroupBox.Controls.Add(Me.TeleNav)
        Me.AppGroupBox.Controls.Add(Me.MusicCN)
        Me.AppGroupBox.Controls.Add(Me.Stock)
        Me.AppGroupBox.Controls.Add(Me.VcastMusic)
        Me.AppGroupBox.Controls.Add(Me.CityID)
        Me.AppGroupBox.Controls.Add(Me.VVM)
        Me.AppGroupBox.Controls.Add(Me.SMime)
        Me.AppGroupBox.Controls.Add(Me.BBMaps)
        Me.AppGroupBox.Controls.Add(Me.Vcast)
        Me.AppGroupBox.Controls.Add(Me.EventLog)
        Me.AppGroupBox.Controls.Add(Me.SimCard)
        Me.AppGroupBox.Controls.Add(Me.VZNav)
        Me.AppGroupBox.Controls.Add(Me.VNR)
        Me.AppGroupBox.Controls.Add(Me.VAD)
        Me.AppGroupBox.Controls.Add(Me.Vodafone)
        Me.AppGroupBox.Controls.Add(Me.TTY)
        Me.AppGroupBox.Controls.Add(Me.SetupWiz)
        Me.AppGroupBox.Controls.Add(Me.HelpFiles)
        Me.AppGroupBox.Controls.Add(Me.AppCenter)
        Me.AppGroupBox.Controls.Add(Me.OTAUpgrade)
        Me.AppGroupBox.Controls.Add(Me.PassApps)
        Me.AppGroupBox.Controls.Add(Me.WordToGo)
        Me.AppGroupBox.Controls.Add(Me.RemoveDocsToGo)
        Me.AppGroupBox.Controls.Add(Me.SheetToGo)
        Me.AppGroupBox.Controls.Add(Me.SlideshowsToGo)
        Me.AppGroupBox.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.AppGroupBox.Location = New System.Drawing.Point(27, 16)
        Me.AppGroupBox.Name = "AppGroupBox"
        Me.AppGroupBox.Size = New System.Drawing.Size(282, 377)
        Me.AppGroupBox.TabIndex = 197
        Me.AppGroupBox.TabStop = False
        Me.AppGroupBox.Text = "Applications:"
        'RemoveAllApps
        Me.RemoveAllApps.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.RemoveAllApps.AutoSize = True
        Me.RemoveAllApps.Checked = My.MySettings.Default.RemoveApps
        Me.RemoveAllApps.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RemoveApps", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RemoveAllApps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveAllApps.Location = New System.Drawing.Point(6, 17)
        Me.RemoveAllApps.Name = "RemoveAllApps"
        Me.RemoveAllApps.Size = New System.Drawing.Size(79, 17)
        Me.RemoveAllApps.TabIndex = 216
        Me.RemoveAllApps.Text = "Shrink all"
        Me.ToolTip1.SetToolTip(Me.RemoveAllApps, "Shrink all applications")
        Me.RemoveAllApps.UseVisualStyleBackColor = True
        'SuretypeT12
        Me.SuretypeT12.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.SuretypeT12.AutoSize = True
        Me.SuretypeT12.Checked = My.MySettings.Default.SuretypeT12
        Me.SuretypeT12.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SuretypeT12", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SuretypeT12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuretypeT12.Location = New System.Drawing.Point(129, 102)
        Me.SuretypeT12.Name = "SuretypeT12"
        Me.SuretypeT12.Size = New System.Drawing.Size(94, 17)
        Me.SuretypeT12.TabIndex = 203
        Me.SuretypeT12.Text = "SureType T12"
        Me.ToolTip1.SetToolTip(Me.SuretypeT12, "SureType T12")
        Me.SuretypeT12.UseVisualStyleBackColor = True
        'ATTHotSpot
        Me.ATTHotSpot.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.ATTHotSpot.AutoSize = True
        Me.ATTHotSpot.Checked = My.MySettings.Default.ATTHotspot
        Me.ATTHotSpot.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ATTHotspot", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ATTHotSpot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ATTHotSpot.Location = New System.Drawing.Point(6, 68)
        Me.ATTHotSpot.Name = "ATTHotSpot"
        Me.ATTHotSpot.Size = New System.Drawing.Size(95, 17)
        Me.ATTHotSpot.TabIndex = 202
        Me.ATTHotSpot.Text = "AT&T HotSpot"
        Me.ToolTip1.SetToolTip(Me.ATTHotSpot, "AT&T HotSpot")
        Me.ATTHotSpot.UseMnemonic = False
        Me.ATTHotSpot.UseVisualStyleBackColor = True
        'DoDCerts
        Me.DoDCerts.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.DoDCerts.AutoSize = True
        Me.DoDCerts.Checked = My.MySettings.Default.DoDCerts
        Me.DoDCerts.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DoDCerts", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DoDCerts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoDCerts.Location = New System.Drawing.Point(6, 204)
        Me.DoDCerts.Name = "DoDCerts"
        Me.DoDCerts.Size = New System.Drawing.Size(78, 17)
        Me.DoDCerts.TabIndex = 201
        Me.DoDCerts.Text = "DoD Certs."
        Me.ToolTip1.SetToolTip(Me.DoDCerts, "Department of Defense Certificates")
        Me.DoDCerts.UseVisualStyleBackColor = True
        'ITPolicyViewer
        Me.ITPolicyViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.ITPolicyViewer.AutoSize = True
        Me.ITPolicyViewer.Checked = My.MySettings.Default.ITPolicyViewer
        Me.ITPolicyViewer.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ITPolicyViewer", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ITPolicyViewer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITPolicyViewer.Location = New System.Drawing.Point(6, 255)
        Me.ITPolicyViewer.Name = "ITPolicyViewer"
        Me.ITPolicyViewer.Size = New System.Drawing.Size(102, 17)
        Me.ITPolicyViewer.TabIndex = 200
        Me.ITPolicyViewer.Text = "IT Policy Viewer"
        Me.ToolTip1.SetToolTip(Me.ITPolicyViewer, "IT Policy Viewer")
        Me.ITPolicyViewer.UseVisualStyleBackColor = True
        'Tasks
        Me.Tasks.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Tasks.AutoSize = True
        Me.Tasks.Checked = My.MySettings.Default.Tasks
        Me.Tasks.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Tasks", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Tasks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tasks.Location = New System.Drawing.Point(129, 170)
        Me.Tasks.Name = "Tasks"
        Me.Tasks.Size = New System.Drawing.Size(55, 17)
        Me.Tasks.TabIndex = 199
        Me.Tasks.Text = "Tasks"
        Me.ToolTip1.SetToolTip(Me.Tasks, "Tasks")
        Me.Tasks.UseVisualStyleBackColor = True
        'MemoPad
        Me.MemoPad.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.MemoPad.AutoSize = True
        Me.MemoPad.Checked = My.MySettings.Default.MemoPad
        Me.MemoPad.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MemoPad", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MemoPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoPad.Location = New System.Drawing.Point(6, 289)
        Me.MemoPad.Name = "MemoPad"
        Me.MemoPad.Size = New System.Drawing.Size(74, 17)
        Me.MemoPad.TabIndex = 198
        Me.MemoPad.Text = "MemoPad"
        Me.ToolTip1.SetToolTip(Me.MemoPad, "MemoPad")
        Me.MemoPad.UseVisualStyleBackColor = True
        'Slacker
        Me.Slacker.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Slacker.AutoSize = True
        Me.Slacker.Checked = My.MySettings.Default.Slacker
        Me.Slacker.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Slacker", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Slacker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Slacker.Location = New System.Drawing.Point(129, 119)
        Me.Slacker.Name = "Slacker"
        Me.Slacker.Size = New System.Drawing.Size(62, 17)
        Me.Slacker.TabIndex = 197
        Me.Slacker.Text = "Slacker"
        Me.ToolTip1.SetToolTip(Me.Slacker, "Slacker")
        Me.Slacker.UseVisualStyleBackColor = True
        'Podcasts
        Me.Podcasts.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Podcasts.AutoSize = True
        Me.Podcasts.Checked = My.MySettings.Default.Podcasts
        Me.Podcasts.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Podcasts", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Podcasts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Podcasts.Location = New System.Drawing.Point(129, 34)
        Me.Podcasts.Name = "Podcasts"
        Me.Podcasts.Size = New System.Drawing.Size(70, 17)
        Me.Podcasts.TabIndex = 196
        Me.Podcasts.Text = "Podcasts"
        Me.ToolTip1.SetToolTip(Me.Podcasts, "Podcasts")
        Me.Podcasts.UseVisualStyleBackColor = True
        'Movitalk
        Me.Movitalk.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Movitalk.AutoSize = True
        Me.Movitalk.Checked = My.MySettings.Default.Movitalk
        Me.Movitalk.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Movitalk", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Movitalk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Movitalk.Location = New System.Drawing.Point(6, 340)
        Me.Movitalk.Name = "Movitalk"
        Me.Movitalk.Size = New System.Drawing.Size(66, 17)
        Me.Movitalk.TabIndex = 195
        Me.Movitalk.Text = "Movitalk"
        Me.ToolTip1.SetToolTip(Me.Movitalk, "Movitalk")
        Me.Movitalk.UseVisualStyleBackColor = True
        'Backup
        Me.Backup.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Backup.AutoSize = True
        Me.Backup.Checked = My.MySettings.Default.Backup
        Me.Backup.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Backup", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Backup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Backup.Location = New System.Drawing.Point(6, 85)
        Me.Backup.Name = "Backup"
        Me.Backup.Size = New System.Drawing.Size(108, 17)
        Me.Backup.TabIndex = 194
        Me.Backup.Text = "Backup Assistant"
        Me.ToolTip1.SetToolTip(Me.Backup, "Backup Assistant")
        Me.Backup.UseVisualStyleBackColor = True
        'YouTube
        Me.YouTube.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.YouTube.AutoSize = True
        Me.YouTube.Checked = My.MySettings.Default.YouTube
        Me.YouTube.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "YouTube", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YouTube.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YouTube.Location = New System.Drawing.Point(129, 357)
        Me.YouTube.Name = "YouTube"
        Me.YouTube.Size = New System.Drawing.Size(70, 17)
        Me.YouTube.TabIndex = 193
        Me.YouTube.Text = "YouTube"
        Me.ToolTip1.SetToolTip(Me.YouTube, "YouTube")
        Me.YouTube.UseVisualStyleBackColor = True
        'MobileBackup
        Me.MobileBackup.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.MobileBackup.AutoSize = True
        Me.MobileBackup.Checked = My.MySettings.Default.MobileBackup
        Me.MobileBackup.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MobileBackup", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MobileBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobileBackup.Location = New System.Drawing.Point(129, 153)
        Me.MobileBackup.Name = "MobileBackup"
        Me.MobileBackup.Size = New System.Drawing.Size(141, 17)
        Me.MobileBackup.TabIndex = 192
        Me.MobileBackup.Text = "T-Mobile Mobile Backup"
        Me.ToolTip1.SetToolTip(Me.MobileBackup, "T-Mobile Mobile Backup")
        Me.MobileBackup.UseVisualStyleBackColor = True
        'MyFaves
        Me.MyFaves.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.MyFaves.AutoSize = True
        Me.MyFaves.Checked = My.MySettings.Default.MyFaves
        Me.MyFaves.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MyFaves", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MyFaves.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyFaves.Location = New System.Drawing.Point(6, 357)
        Me.MyFaves.Name = "MyFaves"
        Me.MyFaves.Size = New System.Drawing.Size(69, 17)
        Me.MyFaves.TabIndex = 191
        Me.MyFaves.Text = "MyFaves"
        Me.ToolTip1.SetToolTip(Me.MyFaves, "MyFaves")
        Me.MyFaves.UseVisualStyleBackColor = True
        'LunarCalendar
        Me.LunarCalendar.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.LunarCalendar.AutoSize = True
        Me.LunarCalendar.Checked = My.MySettings.Default.LunarCalendar
        Me.LunarCalendar.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "LunarCalendar", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LunarCalendar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LunarCalendar.Location = New System.Drawing.Point(6, 272)
        Me.LunarCalendar.Name = "LunarCalendar"
        Me.LunarCalendar.Size = New System.Drawing.Size(98, 17)
        Me.LunarCalendar.TabIndex = 190
        Me.LunarCalendar.Text = "Lunar Calendar"
        Me.ToolTip1.SetToolTip(Me.LunarCalendar, "Lunar Calendar")
        Me.LunarCalendar.UseVisualStyleBackColor = True
        'AppWorld
        Me.AppWorld.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.AppWorld.AutoSize = True
        Me.AppWorld.Checked = My.MySettings.Default.AppWorld
        Me.AppWorld.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AppWorld", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AppWorld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppWorld.Location = New System.Drawing.Point(6, 34)
        Me.AppWorld.Name = "AppWorld"
        Me.AppWorld.Size = New System.Drawing.Size(76, 17)
        Me.AppWorld.TabIndex = 189
        Me.AppWorld.Text = "App World"
        Me.ToolTip1.SetToolTip(Me.AppWorld, resources.GetString("AppWorld.ToolTip"))
        Me.AppWorld.UseVisualStyleBackColor = True
        'VZWPTT
        Me.VZWPTT.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.VZWPTT.AutoSize = True
        Me.VZWPTT.Checked = My.MySettings.Default.VZWPTT
        Me.VZWPTT.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "VZWPTT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VZWPTT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VZWPTT.Location = New System.Drawing.Point(129, 255)
        Me.VZWPTT.Name = "VZWPTT"
        Me.VZWPTT.Size = New System.Drawing.Size(128, 17)
        Me.VZWPTT.TabIndex = 188
        Me.VZWPTT.Text = "Verizon Push-To-Talk"
        Me.ToolTip1.SetToolTip(Me.VZWPTT, "Verizon Push-To-Talk - Only on 96x0 Officials from Verizon")
        Me.VZWPTT.UseVisualStyleBackColor = True
        'TeleNav
        Me.TeleNav.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.TeleNav.AutoSize = True
        Me.TeleNav.Checked = My.MySettings.Default.TeleNav
        Me.TeleNav.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "TeleNav", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TeleNav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TeleNav.Location = New System.Drawing.Point(129, 187)
        Me.TeleNav.Name = "TeleNav"
        Me.TeleNav.Size = New System.Drawing.Size(67, 17)
        Me.TeleNav.TabIndex = 187
        Me.TeleNav.Text = "TeleNav"
        Me.ToolTip1.SetToolTip(Me.TeleNav, "TeleNav")
        Me.TeleNav.UseVisualStyleBackColor = True
        'MusicCN
        Me.MusicCN.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.MusicCN.AutoSize = True
        Me.MusicCN.Checked = My.MySettings.Default.MusicCN
        Me.MusicCN.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MusicCN", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MusicCN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MusicCN.Location = New System.Drawing.Point(6, 323)
        Me.MusicCN.Name = "MusicCN"
        Me.MusicCN.Size = New System.Drawing.Size(69, 17)
        Me.MusicCN.TabIndex = 186
        Me.MusicCN.Text = "Music.cn"
        Me.ToolTip1.SetToolTip(Me.MusicCN, "Music.cn")
        Me.MusicCN.UseVisualStyleBackColor = True
        'Stock
        Me.Stock.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Stock.AutoSize = True
        Me.Stock.Checked = My.MySettings.Default.Stock
        Me.Stock.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Stock", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock.Location = New System.Drawing.Point(6, 306)
        Me.Stock.Name = "Stock"
        Me.Stock.Size = New System.Drawing.Size(88, 17)
        Me.Stock.TabIndex = 185
        Me.Stock.Text = "Mobile Stock"
        Me.ToolTip1.SetToolTip(Me.Stock, "Mobile Stock")
        Me.Stock.UseVisualStyleBackColor = True
        'VcastMusic
        Me.VcastMusic.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.VcastMusic.AutoSize = True
        Me.VcastMusic.Checked = My.MySettings.Default.VCMusic
        Me.VcastMusic.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "VCMusic", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VcastMusic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VcastMusic.Location = New System.Drawing.Point(129, 221)
        Me.VcastMusic.Name = "VcastMusic"
        Me.VcastMusic.Size = New System.Drawing.Size(92, 17)
        Me.VcastMusic.TabIndex = 184
        Me.VcastMusic.Text = "VCAST Music"
        Me.ToolTip1.SetToolTip(Me.VcastMusic, "VCAST Music")
        Me.VcastMusic.UseVisualStyleBackColor = True
        'CityID
        Me.CityID.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.CityID.AutoSize = True
        Me.CityID.Checked = My.MySettings.Default.CityID
        Me.CityID.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CityID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CityID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityID.Location = New System.Drawing.Point(6, 119)
        Me.CityID.Name = "CityID"
        Me.CityID.Size = New System.Drawing.Size(54, 17)
        Me.CityID.TabIndex = 183
    End Sub

End Class
