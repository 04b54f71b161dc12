Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "InitializeComponent"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.WelsaZaVIPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoToWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForumsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChatBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeviceUnlocksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SignUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlwaysOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadAllSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAllSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShrinkAOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateAJADToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OTADownloaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BuildAHybridToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhoneToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShrinkAOSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoTweetToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchLoaderAfterShrinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveSettingsOnShrinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowAdvancedShrinkOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SkinsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BlackWhiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BlackPinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackgroundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForegroundTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectNoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchLoaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShrinkMyOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HowToToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckAtStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForumTopicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlviVexStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BlackBerryOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BerryAddictedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CrackBerryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TheMobiZoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TwitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MakeASuggestionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OSFolder = New System.Windows.Forms.TextBox
        Me.Browse = New System.Windows.Forms.Button
        Me.SelectOSText = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.StartTab = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.StartTools = New System.Windows.Forms.Button
        Me.StartOTA = New System.Windows.Forms.Button
        Me.StartBaH = New System.Windows.Forms.Button
        Me.StartOther = New System.Windows.Forms.Button
        Me.StartCAJ = New System.Windows.Forms.Button
        Me.WWYLTD = New System.Windows.Forms.TextBox
        Me.StartShrink = New System.Windows.Forms.Button
        Me.Donation = New System.Windows.Forms.PictureBox
        Me.WelsaZaLogoButton = New System.Windows.Forms.PictureBox
        Me.ShrinkTab = New System.Windows.Forms.TabPage
        Me.CustomShrink = New System.Windows.Forms.Button
        Me.CustomGroupBox = New System.Windows.Forms.GroupBox
        Me.CustomShrinkBox = New System.Windows.Forms.RichTextBox
        Me.CustomShrinkOK = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LiveShrinkInfo = New System.Windows.Forms.Button
        Me.SelectBox = New System.Windows.Forms.GroupBox
        Me.SelectAll = New System.Windows.Forms.Button
        Me.SelectNone = New System.Windows.Forms.Button
        Me.DefaultsBox = New System.Windows.Forms.GroupBox
        Me.Music = New System.Windows.Forms.CheckBox
        Me.RemoveDefaults = New System.Windows.Forms.CheckBox
        Me.Backgrounds = New System.Windows.Forms.CheckBox
        Me.Ringtones = New System.Windows.Forms.CheckBox
        Me.Themes = New System.Windows.Forms.CheckBox
        Me.Videos = New System.Windows.Forms.CheckBox
        Me.SettingsBox = New System.Windows.Forms.GroupBox
        Me.LoadShrink = New System.Windows.Forms.Button
        Me.SaveShrink = New System.Windows.Forms.Button
        Me.DefFontsBox = New System.Windows.Forms.GroupBox
        Me.JapaneseFont = New System.Windows.Forms.CheckBox
        Me.Indic = New System.Windows.Forms.CheckBox
        Me.ArabicFont = New System.Windows.Forms.CheckBox
        Me.Arial = New System.Windows.Forms.CheckBox
        Me.Georgia = New System.Windows.Forms.CheckBox
        Me.Tahoma = New System.Windows.Forms.CheckBox
        Me.RemoveFonts = New System.Windows.Forms.CheckBox
        Me.Courier = New System.Windows.Forms.CheckBox
        Me.Misc = New System.Windows.Forms.CheckBox
        Me.Times = New System.Windows.Forms.CheckBox
        Me.European = New System.Windows.Forms.CheckBox
        Me.Verdana = New System.Windows.Forms.CheckBox
        Me.Trebuchet = New System.Windows.Forms.CheckBox
        Me.LiveShrink = New System.Windows.Forms.Button
        Me.Advanced = New System.Windows.Forms.GroupBox
        Me.DefaultDMTree = New System.Windows.Forms.CheckBox
        Me.AccessOptions = New System.Windows.Forms.CheckBox
        Me.OTTCamera = New System.Windows.Forms.CheckBox
        Me.OTTVideoCamera = New System.Windows.Forms.CheckBox
        Me.OTTBluetooth = New System.Windows.Forms.CheckBox
        Me.TweetShrink = New System.Windows.Forms.Button
        Me.EngGroupBox = New System.Windows.Forms.GroupBox
        Me.Medical = New System.Windows.Forms.CheckBox
        Me.Financial = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Legal = New System.Windows.Forms.CheckBox
        Me.Loader1 = New System.Windows.Forms.Button
        Me.IMGroupBox = New System.Windows.Forms.GroupBox
        Me.Feeds = New System.Windows.Forms.CheckBox
        Me.MySpace = New System.Windows.Forms.CheckBox
        Me.Fetion = New System.Windows.Forms.CheckBox
        Me.Twitter = New System.Windows.Forms.CheckBox
        Me.Gmail = New System.Windows.Forms.CheckBox
        Me.RemoveIM = New System.Windows.Forms.CheckBox
        Me.BBM = New System.Windows.Forms.CheckBox
        Me.Yahoo = New System.Windows.Forms.CheckBox
        Me.Flickr = New System.Windows.Forms.CheckBox
        Me.Google = New System.Windows.Forms.CheckBox
        Me.Facebook = New System.Windows.Forms.CheckBox
        Me.MSN = New System.Windows.Forms.CheckBox
        Me.ICQ = New System.Windows.Forms.CheckBox
        Me.AIM = New System.Windows.Forms.CheckBox
        Me.LangGroupBox = New System.Windows.Forms.GroupBox
        Me.Hindi = New System.Windows.Forms.CheckBox
        Me.Vietnamese = New System.Windows.Forms.CheckBox
        Me.Indonesian = New System.Windows.Forms.CheckBox
        Me.Swedish = New System.Windows.Forms.CheckBox
        Me.Norwegian = New System.Windows.Forms.CheckBox
        Me.Danish = New System.Windows.Forms.CheckBox
        Me.Galician = New System.Windows.Forms.CheckBox
        Me.Polish = New System.Windows.Forms.CheckBox
        Me.Romanian = New System.Windows.Forms.CheckBox
        Me.Thai = New System.Windows.Forms.CheckBox
        Me.Chinese = New System.Windows.Forms.CheckBox
        Me.Korean = New System.Windows.Forms.CheckBox
        Me.Hungarian = New System.Windows.Forms.CheckBox
        Me.Greek = New System.Windows.Forms.CheckBox
        Me.German = New System.Windows.Forms.CheckBox
        Me.Czech = New System.Windows.Forms.CheckBox
        Me.Catalan = New System.Windows.Forms.CheckBox
        Me.Turkish = New System.Windows.Forms.CheckBox
        Me.Afrikaans = New System.Windows.Forms.CheckBox
        Me.Arabic = New System.Windows.Forms.CheckBox
        Me.Hebrew = New System.Windows.Forms.CheckBox
        Me.Russian = New System.Windows.Forms.CheckBox
        Me.Japanese = New System.Windows.Forms.CheckBox
        Me.Italian = New System.Windows.Forms.CheckBox
        Me.UKEnglish = New System.Windows.Forms.CheckBox
        Me.French = New System.Windows.Forms.CheckBox
        Me.Spanish = New System.Windows.Forms.CheckBox
        Me.Portuguese = New System.Windows.Forms.CheckBox
        Me.Dutch = New System.Windows.Forms.CheckBox
        Me.RemoveLangs = New System.Windows.Forms.CheckBox
        Me.AppGroupBox = New System.Windows.Forms.GroupBox
        Me.RemoveAllApps = New System.Windows.Forms.CheckBox
        Me.SuretypeT12 = New System.Windows.Forms.CheckBox
        Me.ATTHotSpot = New System.Windows.Forms.CheckBox
        Me.DoDCerts = New System.Windows.Forms.CheckBox
        Me.ITPolicyViewer = New System.Windows.Forms.CheckBox
        Me.Tasks = New System.Windows.Forms.CheckBox
        Me.MemoPad = New System.Windows.Forms.CheckBox
        Me.Slacker = New System.Windows.Forms.CheckBox
        Me.Podcasts = New System.Windows.Forms.CheckBox
        Me.Movitalk = New System.Windows.Forms.CheckBox
        Me.Backup = New System.Windows.Forms.CheckBox
        Me.YouTube = New System.Windows.Forms.CheckBox
        Me.MobileBackup = New System.Windows.Forms.CheckBox
        Me.MyFaves = New System.Windows.Forms.CheckBox
        Me.LunarCalendar = New System.Windows.Forms.CheckBox
        Me.AppWorld = New System.Windows.Forms.CheckBox
        Me.VZWPTT = New System.Windows.Forms.CheckBox
        Me.TeleNav = New System.Windows.Forms.CheckBox
        Me.MusicCN = New System.Windows.Forms.CheckBox
        Me.Stock = New System.Windows.Forms.CheckBox
        Me.VcastMusic = New System.Windows.Forms.CheckBox
        Me.CityID = New System.Windows.Forms.CheckBox
        Me.VVM = New System.Windows.Forms.CheckBox
        Me.SMime = New System.Windows.Forms.CheckBox
        Me.BBMaps = New System.Windows.Forms.CheckBox
        Me.Vcast = New System.Windows.Forms.CheckBox
        Me.EventLog = New System.Windows.Forms.CheckBox
        Me.SimCard = New System.Windows.Forms.CheckBox
        Me.VZNav = New System.Windows.Forms.CheckBox
        Me.VNR = New System.Windows.Forms.CheckBox
        Me.VAD = New System.Windows.Forms.CheckBox
        Me.Vodafone = New System.Windows.Forms.CheckBox
        Me.TTY = New System.Windows.Forms.CheckBox
        Me.SetupWiz = New System.Windows.Forms.CheckBox
        Me.HelpFiles = New System.Windows.Forms.CheckBox
        Me.AppCenter = New System.Windows.Forms.CheckBox
        Me.OTAUpgrade = New System.Windows.Forms.CheckBox
        Me.PassApps = New System.Windows.Forms.CheckBox
        Me.WordToGo = New System.Windows.Forms.CheckBox
        Me.RemoveDocsToGo = New System.Windows.Forms.CheckBox
        Me.SheetToGo = New System.Windows.Forms.CheckBox
        Me.SlideshowsToGo = New System.Windows.Forms.CheckBox
        Me.GamesGroupBox = New System.Windows.Forms.GroupBox
        Me.TheSims = New System.Windows.Forms.CheckBox
        Me.Tetris = New System.Windows.Forms.CheckBox
        Me.Peggle = New System.Windows.Forms.CheckBox
        Me.Monoply = New System.Windows.Forms.CheckBox
        Me.Bejeweled = New System.Windows.Forms.CheckBox
        Me.BlockBreaker = New System.Windows.Forms.CheckBox
        Me.RemoveGames = New System.Windows.Forms.CheckBox
        Me.WordMole = New System.Windows.Forms.CheckBox
        Me.Brickbreaker = New System.Windows.Forms.CheckBox
        Me.Sudoku = New System.Windows.Forms.CheckBox
        Me.Texas = New System.Windows.Forms.CheckBox
        Me.Klondike = New System.Windows.Forms.CheckBox
        Me.SelectShrinkOptionsText = New System.Windows.Forms.RichTextBox
        Me.Putitback = New System.Windows.Forms.Button
        Me.ShrinkInfoBox = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.BeforeFiles = New System.Windows.Forms.TextBox
        Me.AfterFiles = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ShrinkTotal = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Before = New System.Windows.Forms.Label
        Me.JavaSize = New System.Windows.Forms.TextBox
        Me.JavaSizeShrunk = New System.Windows.Forms.TextBox
        Me.After = New System.Windows.Forms.Label
        Me.ShrinkProgressBar = New System.Windows.Forms.ProgressBar
        Me.Shrink = New System.Windows.Forms.Button
        Me.CaJTab = New System.Windows.Forms.TabPage
        Me.CaJBrowse = New System.Windows.Forms.Button
        Me.CreateSuccessful = New System.Windows.Forms.CheckBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.ClearGroupBox = New System.Windows.Forms.GroupBox
        Me.NameBox = New System.Windows.Forms.CheckBox
        Me.VersionBox = New System.Windows.Forms.CheckBox
        Me.DescBox = New System.Windows.Forms.CheckBox
        Me.VendorBox = New System.Windows.Forms.CheckBox
        Me.FilesBox = New System.Windows.Forms.CheckBox
        Me.FileNameClear = New System.Windows.Forms.CheckBox
        Me.Clear = New System.Windows.Forms.Button
        Me.ClearAll = New System.Windows.Forms.Button
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox
        Me.Save2Shrink = New System.Windows.Forms.CheckBox
        Me.MoveToDir = New System.Windows.Forms.CheckBox
        Me.JavaBox = New System.Windows.Forms.CheckBox
        Me.AfterCAJGroupBox = New System.Windows.Forms.GroupBox
        Me.TweetOTA = New System.Windows.Forms.CheckBox
        Me.ZipIt = New System.Windows.Forms.CheckBox
        Me.UploadIt = New System.Windows.Forms.CheckBox
        Me.Browse1 = New System.Windows.Forms.Button
        Me.SaveTo = New System.Windows.Forms.TextBox
        Me.CaJSaveTo = New System.Windows.Forms.Label
        Me.FileType = New System.Windows.Forms.ComboBox
        Me.FileText = New System.Windows.Forms.TextBox
        Me.FileName = New System.Windows.Forms.Label
        Me.Create = New System.Windows.Forms.Button
        Me.FilePathBox = New System.Windows.Forms.ListBox
        Me.DragCOD = New System.Windows.Forms.Label
        Me.FileCount = New System.Windows.Forms.Label
        Me.Description = New System.Windows.Forms.TextBox
        Me.DescText = New System.Windows.Forms.Label
        Me.FileBox = New System.Windows.Forms.ListBox
        Me.FileTitle = New System.Windows.Forms.Label
        Me.VendorText = New System.Windows.Forms.TextBox
        Me.VersionText = New System.Windows.Forms.TextBox
        Me.AppText = New System.Windows.Forms.TextBox
        Me.Vendor = New System.Windows.Forms.Label
        Me.CaJVersion = New System.Windows.Forms.Label
        Me.AppName = New System.Windows.Forms.Label
        Me.SizeBox = New System.Windows.Forms.ListBox
        Me.Alx2Jadbox = New System.Windows.Forms.ListBox
        Me.OTADownloader = New System.Windows.Forms.TabPage
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.Convert2Alx = New System.Windows.Forms.CheckBox
        Me.OTASaveTo = New System.Windows.Forms.Label
        Me.Url2OTA = New System.Windows.Forms.Label
        Me.OTABrowse = New System.Windows.Forms.Button
        Me.OTASave = New System.Windows.Forms.TextBox
        Me.OTAProgressBar = New System.Windows.Forms.ProgressBar
        Me.OTAFiles = New System.Windows.Forms.ListBox
        Me.OTAInfoBox = New System.Windows.Forms.GroupBox
        Me.OTADesc = New System.Windows.Forms.RichTextBox
        Me.OTANameTitle = New System.Windows.Forms.TextBox
        Me.OTAVersionTitle = New System.Windows.Forms.TextBox
        Me.OTAVendorTitle = New System.Windows.Forms.TextBox
        Me.OTADescTitle = New System.Windows.Forms.TextBox
        Me.OTAVersion = New System.Windows.Forms.TextBox
        Me.OTAName = New System.Windows.Forms.TextBox
        Me.OTAVendor = New System.Windows.Forms.TextBox
        Me.DownloadOTA = New System.Windows.Forms.Button
        Me.OTALink = New System.Windows.Forms.TextBox
        Me.BaHTab = New System.Windows.Forms.TabPage
        Me.RestoreJava = New System.Windows.Forms.Button
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.OfflineMode = New System.Windows.Forms.CheckBox
        Me.SwapList = New System.Windows.Forms.Button
        Me.VIPOnly = New System.Windows.Forms.TextBox
        Me.BaHBreakdown = New System.Windows.Forms.GroupBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.AppMgrtitle = New System.Windows.Forms.TextBox
        Me.BluetoothTitle = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.FontText = New System.Windows.Forms.TextBox
        Me.KeyboardTitle = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.AppMgr = New System.Windows.Forms.TextBox
        Me.Voice = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.VideoRecorderText = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.ProcessLauncher = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.PlazmicText = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.MediaTxt = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.KeyboardText = New System.Windows.Forms.TextBox
        Me.Radio = New System.Windows.Forms.TextBox
        Me.GPSText = New System.Windows.Forms.TextBox
        Me.BluetoothText = New System.Windows.Forms.TextBox
        Me.CameraText = New System.Windows.Forms.TextBox
        Me.BrowserTxt = New System.Windows.Forms.TextBox
        Me.MediaBox = New System.Windows.Forms.GroupBox
        Me.Media = New System.Windows.Forms.ComboBox
        Me.BrowserBox = New System.Windows.Forms.GroupBox
        Me.Browser = New System.Windows.Forms.ComboBox
        Me.BaHProgressBar = New System.Windows.Forms.ProgressBar
        Me.PlazmicBox = New System.Windows.Forms.GroupBox
        Me.Plazmic = New System.Windows.Forms.ComboBox
        Me.PLBox = New System.Windows.Forms.GroupBox
        Me.PLauncher = New System.Windows.Forms.ComboBox
        Me.KeyboardBox = New System.Windows.Forms.GroupBox
        Me.Keyboard = New System.Windows.Forms.ComboBox
        Me.FontsBox = New System.Windows.Forms.GroupBox
        Me.Fonts = New System.Windows.Forms.ComboBox
        Me.AppMgrBox = New System.Windows.Forms.GroupBox
        Me.AppManager = New System.Windows.Forms.ComboBox
        Me.GPSBox = New System.Windows.Forms.GroupBox
        Me.GPS = New System.Windows.Forms.ComboBox
        Me.VidBox = New System.Windows.Forms.GroupBox
        Me.VideoCamera = New System.Windows.Forms.ComboBox
        Me.CamBox = New System.Windows.Forms.GroupBox
        Me.Camera = New System.Windows.Forms.ComboBox
        Me.BTBox = New System.Windows.Forms.GroupBox
        Me.Bluetooth = New System.Windows.Forms.ComboBox
        Me.BuildHybrid = New System.Windows.Forms.Button
        Me.ToolsTab = New System.Windows.Forms.TabPage
        Me.ThirdPartyAppsBox = New System.Windows.Forms.GroupBox
        Me.RestoreApps = New System.Windows.Forms.Button
        Me.SaveApps = New System.Windows.Forms.Button
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.ReadCount = New System.Windows.Forms.Label
        Me.OtherBox = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.RecoverMemoryAmount = New System.Windows.Forms.NumericUpDown
        Me.RecoveryMem = New System.Windows.Forms.Button
        Me.WipeDevice = New System.Windows.Forms.Button
        Me.FactoryReset = New System.Windows.Forms.Button
        Me.SyncTime = New System.Windows.Forms.Button
        Me.Screenshot = New System.Windows.Forms.Button
        Me.PhoneInfoBox = New System.Windows.Forms.GroupBox
        Me.PassBox = New System.Windows.Forms.TextBox
        Me.DevicePass = New System.Windows.Forms.MaskedTextBox
        Me.PIN = New System.Windows.Forms.TextBox
        Me.ConnectPhone = New System.Windows.Forms.Button
        Me.UserPIN = New System.Windows.Forms.TextBox
        Me.CODFilesBox = New System.Windows.Forms.GroupBox
        Me.SaveAllCods = New System.Windows.Forms.Button
        Me.SaveCOD = New System.Windows.Forms.Button
        Me.InstallCOD = New System.Windows.Forms.Button
        Me.RemoveCOD = New System.Windows.Forms.Button
        Me.FileSystemBox = New System.Windows.Forms.GroupBox
        Me.ReadFiles = New System.Windows.Forms.Button
        Me.SaveRead = New System.Windows.Forms.Button
        Me.EventLogBox = New System.Windows.Forms.GroupBox
        Me.ReadEventLog = New System.Windows.Forms.Button
        Me.ClearEventLog = New System.Windows.Forms.Button
        Me.SaveEventLog = New System.Windows.Forms.Button
        Me.JavaLoaderBox = New System.Windows.Forms.ListBox
        Me.OtherTab = New System.Windows.Forms.TabPage
        Me.FindLatestOS = New System.Windows.Forms.Button
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.AddHybridFilesBox = New System.Windows.Forms.GroupBox
        Me.OS52Files = New System.Windows.Forms.CheckBox
        Me.OS52FileList = New System.Windows.Forms.RichTextBox
        Me.OS6Files = New System.Windows.Forms.CheckBox
        Me.AddHybridFiles = New System.Windows.Forms.Button
        Me.OS6FileList = New System.Windows.Forms.RichTextBox
        Me.OtherUser = New System.Windows.Forms.TextBox
        Me.FindLatestHybrid = New System.Windows.Forms.Button
        Me.LaunchAppsBox = New System.Windows.Forms.GroupBox
        Me.BBDM = New System.Windows.Forms.Button
        Me.Loader = New System.Windows.Forms.Button
        Me.BBMCP = New System.Windows.Forms.Button
        Me.BBSAK = New System.Windows.Forms.Button
        Me.LatestTweetsBox = New System.Windows.Forms.GroupBox
        Me.Driphter_Com = New System.Windows.Forms.CheckBox
        Me.BBTweaks = New System.Windows.Forms.CheckBox
        Me.TweetBox = New System.Windows.Forms.RichTextBox
        Me.ShowTweets = New System.Windows.Forms.Button
        Me.n4_bb = New System.Windows.Forms.CheckBox
        Me.Crackberry = New System.Windows.Forms.CheckBox
        Me.welsazatwitter = New System.Windows.Forms.CheckBox
        Me.theiexplorers = New System.Windows.Forms.CheckBox
        Me.oblevio = New System.Windows.Forms.CheckBox
        Me.mattyg = New System.Windows.Forms.CheckBox
        Me.URLShortenBox = New System.Windows.Forms.GroupBox
        Me.AutoTweetLink = New System.Windows.Forms.CheckBox
        Me.Shortener = New System.Windows.Forms.ComboBox
        Me.ShrinkLink = New System.Windows.Forms.Button
        Me.CustomURL = New System.Windows.Forms.TextBox
        Me.UrlShrinkText = New System.Windows.Forms.TextBox
        Me.Autocopy = New System.Windows.Forms.CheckBox
        Me.ShrunkUrl = New System.Windows.Forms.TextBox
        Me.TweetLink = New System.Windows.Forms.Button
        Me.RadioSwapBox = New System.Windows.Forms.GroupBox
        Me.ComboBox8900 = New System.Windows.Forms.ComboBox
        Me.ComboBox9520 = New System.Windows.Forms.ComboBox
        Me.ComboBox9550 = New System.Windows.Forms.ComboBox
        Me.ComboBox9700 = New System.Windows.Forms.ComboBox
        Me.ComboBox9630 = New System.Windows.Forms.ComboBox
        Me.ComboBox9000 = New System.Windows.Forms.ComboBox
        Me.ComboBox8520 = New System.Windows.Forms.ComboBox
        Me.ComboBox8330 = New System.Windows.Forms.ComboBox
        Me.Swap = New System.Windows.Forms.Button
        Me.ComboBox9530 = New System.Windows.Forms.ComboBox
        Me.ComboBox9500 = New System.Windows.Forms.ComboBox
        Me.DeviceComboBox = New System.Windows.Forms.ComboBox
        Me.OSFolderBox = New System.Windows.Forms.ComboBox
        Me.Version = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ShrinkOSWorker = New System.ComponentModel.BackgroundWorker
        Me.SwapWorker = New System.ComponentModel.BackgroundWorker
        Me.DeviceText = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RefreshFolders = New System.Windows.Forms.Button
        Me.OTAWorker = New System.ComponentModel.BackgroundWorker
        Me.BaHWorker = New System.ComponentModel.BackgroundWorker
        Me.ReadFilesWorker = New System.ComponentModel.BackgroundWorker
        Me.SaveReadWorker = New System.ComponentModel.BackgroundWorker
        Me.RemoveFilesWorker = New System.ComponentModel.BackgroundWorker
        Me.SaveFilesWorker = New System.ComponentModel.BackgroundWorker
        Me.SaveAllWorker = New System.ComponentModel.BackgroundWorker
        Me.ReadLogWorker = New System.ComponentModel.BackgroundWorker
        Me.SaveLogWorker = New System.ComponentModel.BackgroundWorker
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveAppsWorker = New System.ComponentModel.BackgroundWorker
        Me.AddHybridFileWorker = New System.ComponentModel.BackgroundWorker
        Me.PullTweetWorker = New System.ComponentModel.BackgroundWorker
        Me.LiveShrinkWorker = New System.ComponentModel.BackgroundWorker
        Me.URLShortenWorker = New System.ComponentModel.BackgroundWorker
        Me.RestoreAppsWorker = New System.ComponentModel.BackgroundWorker
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.StartTab.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Donation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WelsaZaLogoButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ShrinkTab.SuspendLayout()
        Me.CustomGroupBox.SuspendLayout()
        Me.SelectBox.SuspendLayout()
        Me.DefaultsBox.SuspendLayout()
        Me.SettingsBox.SuspendLayout()
        Me.DefFontsBox.SuspendLayout()
        Me.Advanced.SuspendLayout()
        Me.EngGroupBox.SuspendLayout()
        Me.IMGroupBox.SuspendLayout()
        Me.LangGroupBox.SuspendLayout()
        Me.AppGroupBox.SuspendLayout()
        Me.GamesGroupBox.SuspendLayout()
        Me.ShrinkInfoBox.SuspendLayout()
        Me.CaJTab.SuspendLayout()
        Me.ClearGroupBox.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        Me.AfterCAJGroupBox.SuspendLayout()
        Me.OTADownloader.SuspendLayout()
        Me.OTAInfoBox.SuspendLayout()
        Me.BaHTab.SuspendLayout()
        Me.BaHBreakdown.SuspendLayout()
        Me.MediaBox.SuspendLayout()
        Me.BrowserBox.SuspendLayout()
        Me.PlazmicBox.SuspendLayout()
        Me.PLBox.SuspendLayout()
        Me.KeyboardBox.SuspendLayout()
        Me.FontsBox.SuspendLayout()
        Me.AppMgrBox.SuspendLayout()
        Me.GPSBox.SuspendLayout()
        Me.VidBox.SuspendLayout()
        Me.CamBox.SuspendLayout()
        Me.BTBox.SuspendLayout()
        Me.ToolsTab.SuspendLayout()
        Me.ThirdPartyAppsBox.SuspendLayout()
        Me.OtherBox.SuspendLayout()
        CType(Me.RecoverMemoryAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PhoneInfoBox.SuspendLayout()
        Me.CODFilesBox.SuspendLayout()
        Me.FileSystemBox.SuspendLayout()
        Me.EventLogBox.SuspendLayout()
        Me.OtherTab.SuspendLayout()
        Me.AddHybridFilesBox.SuspendLayout()
        Me.LaunchAppsBox.SuspendLayout()
        Me.LatestTweetsBox.SuspendLayout()
        Me.URLShortenBox.SuspendLayout()
        Me.RadioSwapBox.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        'MenuStrip1
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.MenuStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WelsaZaVIPToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(840, 24)
        Me.MenuStrip1.Stretch = False
        Me.MenuStrip1.TabIndex = 190
        Me.MenuStrip1.Text = "MenuStrip1"
        'WelsaZaVIPToolStripMenuItem
        Me.WelsaZaVIPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoToWebsiteToolStripMenuItem, Me.SignUpToolStripMenuItem})
        Me.WelsaZaVIPToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.WelsaZaVIPToolStripMenuItem.Name = "WelsaZaVIPToolStripMenuItem"
        Me.WelsaZaVIPToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.WelsaZaVIPToolStripMenuItem.Text = "WelsaZa"
        'GoToWebsiteToolStripMenuItem
        Me.GoToWebsiteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HomeToolStripMenuItem, Me.DownloadsToolStripMenuItem, Me.ForumsToolStripMenuItem, Me.HelpCenterToolStripMenuItem, Me.ChatBoxToolStripMenuItem, Me.DeviceUnlocksToolStripMenuItem, Me.StoreToolStripMenuItem})
        Me.GoToWebsiteToolStripMenuItem.Name = "GoToWebsiteToolStripMenuItem"
        Me.GoToWebsiteToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.GoToWebsiteToolStripMenuItem.Text = "Go To Website"
        'HomeToolStripMenuItem
        Me.HomeToolStripMenuItem.Name = "HomeToolStripMenuItem"
        Me.HomeToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.HomeToolStripMenuItem.Text = "Home"
        'DownloadsToolStripMenuItem
        Me.DownloadsToolStripMenuItem.Name = "DownloadsToolStripMenuItem"
        Me.DownloadsToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DownloadsToolStripMenuItem.Text = "Downloads"
        'ForumsToolStripMenuItem
        Me.ForumsToolStripMenuItem.Name = "ForumsToolStripMenuItem"
        Me.ForumsToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ForumsToolStripMenuItem.Text = "Forums"
        'HelpCenterToolStripMenuItem
        Me.HelpCenterToolStripMenuItem.Name = "HelpCenterToolStripMenuItem"
        Me.HelpCenterToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.HelpCenterToolStripMenuItem.Text = "Help Center"
        'ChatBoxToolStripMenuItem
        Me.ChatBoxToolStripMenuItem.Name = "ChatBoxToolStripMenuItem"
        Me.ChatBoxToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ChatBoxToolStripMenuItem.Text = "Chat Box"
        'DeviceUnlocksToolStripMenuItem
        Me.DeviceUnlocksToolStripMenuItem.Name = "DeviceUnlocksToolStripMenuItem"
        Me.DeviceUnlocksToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DeviceUnlocksToolStripMenuItem.Text = "Device Unlocks"
        'StoreToolStripMenuItem
        Me.StoreToolStripMenuItem.Name = "StoreToolStripMenuItem"
        Me.StoreToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.StoreToolStripMenuItem.Text = "Store"
        'SignUpToolStripMenuItem
        Me.SignUpToolStripMenuItem.Name = "SignUpToolStripMenuItem"
        Me.SignUpToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.SignUpToolStripMenuItem.Text = "VIP Sign Up"
        'SettingsToolStripMenuItem
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaysOnTopToolStripMenuItem, Me.LoadAllSettingsToolStripMenuItem, Me.SaveAllSettingsToolStripMenuItem, Me.StartTabToolStripMenuItem, Me.ShrinkAOSToolStripMenuItem1, Me.SkinsToolStripMenuItem, Me.ToolStripSeparator1, Me.SelectAllToolStripMenuItem, Me.SelectNoneToolStripMenuItem, Me.LaunchLoaderToolStripMenuItem, Me.ShrinkMyOSToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        'AlwaysOnTopToolStripMenuItem
        Me.AlwaysOnTopToolStripMenuItem.Checked = My.MySettings.Default.OnTop
        Me.AlwaysOnTopToolStripMenuItem.CheckOnClick = True
        Me.AlwaysOnTopToolStripMenuItem.Name = "AlwaysOnTopToolStripMenuItem"
        Me.AlwaysOnTopToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AlwaysOnTopToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.AlwaysOnTopToolStripMenuItem.Text = "Always On Top"
        'LoadAllSettingsToolStripMenuItem
        Me.LoadAllSettingsToolStripMenuItem.Name = "LoadAllSettingsToolStripMenuItem"
        Me.LoadAllSettingsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.LoadAllSettingsToolStripMenuItem.Text = "Load All Settings"
        'SaveAllSettingsToolStripMenuItem
        Me.SaveAllSettingsToolStripMenuItem.Name = "SaveAllSettingsToolStripMenuItem"
        Me.SaveAllSettingsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.SaveAllSettingsToolStripMenuItem.Text = "Save All Settings"
        'StartTabToolStripMenuItem
        Me.StartTabToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShrinkAOSToolStripMenuItem, Me.CreateAJADToolStripMenuItem, Me.OTADownloaderToolStripMenuItem, Me.BuildAHybridToolStripMenuItem, Me.PhoneToolsToolStripMenuItem, Me.OtherToolStripMenuItem})
        Me.StartTabToolStripMenuItem.Name = "StartTabToolStripMenuItem"
        Me.StartTabToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.StartTabToolStripMenuItem.Text = "Start Tab"
        'ShrinkAOSToolStripMenuItem
        Me.ShrinkAOSToolStripMenuItem.Checked = My.MySettings.Default.StartShrinkTab
        Me.ShrinkAOSToolStripMenuItem.CheckOnClick = True
        Me.ShrinkAOSToolStripMenuItem.Name = "ShrinkAOSToolStripMenuItem"
        Me.ShrinkAOSToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ShrinkAOSToolStripMenuItem.Text = "Shrink-A-OS"
        'CreateAJADToolStripMenuItem
        Me.CreateAJADToolStripMenuItem.Checked = My.MySettings.Default.StartCAJTab
        Me.CreateAJADToolStripMenuItem.CheckOnClick = True
        Me.CreateAJADToolStripMenuItem.Name = "CreateAJADToolStripMenuItem"
        Me.CreateAJADToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.CreateAJADToolStripMenuItem.Text = "Create-A-JAD"
        'OTADownloaderToolStripMenuItem
        Me.OTADownloaderToolStripMenuItem.Checked = My.MySettings.Default.StartOTATab
        Me.OTADownloaderToolStripMenuItem.CheckOnClick = True
        Me.OTADownloaderToolStripMenuItem.Name = "OTADownloaderToolStripMenuItem"
        Me.OTADownloaderToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.OTADownloaderToolStripMenuItem.Text = "OTA Downloader"
        'BuildAHybridToolStripMenuItem
        Me.BuildAHybridToolStripMenuItem.Checked = My.MySettings.Default.StartBaHTab
        Me.BuildAHybridToolStripMenuItem.CheckOnClick = True
        Me.BuildAHybridToolStripMenuItem.Name = "BuildAHybridToolStripMenuItem"
        Me.BuildAHybridToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.BuildAHybridToolStripMenuItem.Text = "Build-A-Hybrid"
        'PhoneToolsToolStripMenuItem
        Me.PhoneToolsToolStripMenuItem.Checked = My.MySettings.Default.StartToolsTab
        Me.PhoneToolsToolStripMenuItem.CheckOnClick = True
        Me.PhoneToolsToolStripMenuItem.Name = "PhoneToolsToolStripMenuItem"
        Me.PhoneToolsToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.PhoneToolsToolStripMenuItem.Text = "Phone Tools"
        'OtherToolStripMenuItem
        Me.OtherToolStripMenuItem.Checked = My.MySettings.Default.StartOtherTab
        Me.OtherToolStripMenuItem.CheckOnClick = True
        Me.OtherToolStripMenuItem.Name = "OtherToolStripMenuItem"
        Me.OtherToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.OtherToolStripMenuItem.Text = "Other"
        'ShrinkAOSToolStripMenuItem1
        Me.ShrinkAOSToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoTweetToolStripMenuItem1, Me.LaunchLoaderAfterShrinkToolStripMenuItem, Me.SaveSettingsOnShrinkToolStripMenuItem, Me.ShowAdvancedShrinkOptionsToolStripMenuItem})
        Me.ShrinkAOSToolStripMenuItem1.Name = "ShrinkAOSToolStripMenuItem1"
        Me.ShrinkAOSToolStripMenuItem1.Size = New System.Drawing.Size(217, 22)
        Me.ShrinkAOSToolStripMenuItem1.Text = "Shrink-A-OS"
        'AutoTweetToolStripMenuItem1
        Me.AutoTweetToolStripMenuItem1.Checked = My.MySettings.Default.AutoTweet
        Me.AutoTweetToolStripMenuItem1.CheckOnClick = True
        Me.AutoTweetToolStripMenuItem1.Name = "AutoTweetToolStripMenuItem1"
        Me.AutoTweetToolStripMenuItem1.Size = New System.Drawing.Size(271, 22)
        Me.AutoTweetToolStripMenuItem1.Text = "Automatically Tweet Shrink Results"
        'LaunchLoaderAfterShrinkToolStripMenuItem
        Me.LaunchLoaderAfterShrinkToolStripMenuItem.Checked = My.MySettings.Default.AutoLoader
        Me.LaunchLoaderAfterShrinkToolStripMenuItem.CheckOnClick = True
        Me.LaunchLoaderAfterShrinkToolStripMenuItem.Name = "LaunchLoaderAfterShrinkToolStripMenuItem"
        Me.LaunchLoaderAfterShrinkToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.LaunchLoaderAfterShrinkToolStripMenuItem.Text = "Launch Loader After Shrink"
        'SaveSettingsOnShrinkToolStripMenuItem
        Me.SaveSettingsOnShrinkToolStripMenuItem.Checked = My.MySettings.Default.SaveSettingsOnShrink
        Me.SaveSettingsOnShrinkToolStripMenuItem.CheckOnClick = True
        Me.SaveSettingsOnShrinkToolStripMenuItem.Name = "SaveSettingsOnShrinkToolStripMenuItem"
        Me.SaveSettingsOnShrinkToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.SaveSettingsOnShrinkToolStripMenuItem.Text = "Save Settings On Shrink"
        'ShowAdvancedShrinkOptionsToolStripMenuItem
        Me.ShowAdvancedShrinkOptionsToolStripMenuItem.Checked = My.MySettings.Default.ShowOverTheTop
        Me.ShowAdvancedShrinkOptionsToolStripMenuItem.CheckOnClick = True
        Me.ShowAdvancedShrinkOptionsToolStripMenuItem.Name = "ShowAdvancedShrinkOptionsToolStripMenuItem"
        Me.ShowAdvancedShrinkOptionsToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.ShowAdvancedShrinkOptionsToolStripMenuItem.Text = "Show Advanced Options"
        'SkinsToolStripMenuItem
        Me.SkinsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultToolStripMenuItem, Me.BlackWhiteToolStripMenuItem, Me.BlackPinkToolStripMenuItem, Me.CustomToolStripMenuItem})
        Me.SkinsToolStripMenuItem.Name = "SkinsToolStripMenuItem"
        Me.SkinsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.SkinsToolStripMenuItem.Text = "Skins"
        'DefaultToolStripMenuItem
        Me.DefaultToolStripMenuItem.Checked = My.MySettings.Default.DefaultTheme
        Me.DefaultToolStripMenuItem.CheckOnClick = True
        Me.DefaultToolStripMenuItem.Name = "DefaultToolStripMenuItem"
        Me.DefaultToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.DefaultToolStripMenuItem.Text = "Default"
        'BlackWhiteToolStripMenuItem
        Me.BlackWhiteToolStripMenuItem.Checked = My.MySettings.Default.BlackWhiteTheme
        Me.BlackWhiteToolStripMenuItem.CheckOnClick = True
        Me.BlackWhiteToolStripMenuItem.Name = "BlackWhiteToolStripMenuItem"
        Me.BlackWhiteToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.BlackWhiteToolStripMenuItem.Text = "Black/Gray"
        'BlackPinkToolStripMenuItem
        Me.BlackPinkToolStripMenuItem.Checked = My.MySettings.Default.BlackPinkTheme
        Me.BlackPinkToolStripMenuItem.CheckOnClick = True
        Me.BlackPinkToolStripMenuItem.Name = "BlackPinkToolStripMenuItem"
        Me.BlackPinkToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.BlackPinkToolStripMenuItem.Text = "Black/Pink"
        'CustomToolStripMenuItem
        Me.CustomToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackgroundToolStripMenuItem, Me.ForegroundTextToolStripMenuItem})
        Me.CustomToolStripMenuItem.Name = "CustomToolStripMenuItem"
        Me.CustomToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.CustomToolStripMenuItem.Text = "Customize"
        Me.CustomToolStripMenuItem.Visible = False
        'BackgroundToolStripMenuItem
        Me.BackgroundToolStripMenuItem.Name = "BackgroundToolStripMenuItem"
        Me.BackgroundToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.BackgroundToolStripMenuItem.Text = "Background"
        'ForegroundTextToolStripMenuItem
        Me.ForegroundTextToolStripMenuItem.Name = "ForegroundTextToolStripMenuItem"
        Me.ForegroundTextToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ForegroundTextToolStripMenuItem.Text = "Foreground/Text"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(214, 6)
        Me.ToolStripSeparator1.Visible = False
        'SelectAllToolStripMenuItem
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        Me.SelectAllToolStripMenuItem.Visible = False
        'SelectNoneToolStripMenuItem
        Me.SelectNoneToolStripMenuItem.Name = "SelectNoneToolStripMenuItem"
        Me.SelectNoneToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.SelectNoneToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.SelectNoneToolStripMenuItem.Text = "Select None"
        Me.SelectNoneToolStripMenuItem.Visible = False
        'LaunchLoaderToolStripMenuItem
        Me.LaunchLoaderToolStripMenuItem.Name = "LaunchLoaderToolStripMenuItem"
        Me.LaunchLoaderToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LaunchLoaderToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.LaunchLoaderToolStripMenuItem.Text = "Launch Loader"
        Me.LaunchLoaderToolStripMenuItem.Visible = False
        'ShrinkMyOSToolStripMenuItem
        Me.ShrinkMyOSToolStripMenuItem.Name = "ShrinkMyOSToolStripMenuItem"
        Me.ShrinkMyOSToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Space), System.Windows.Forms.Keys)
        Me.ShrinkMyOSToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.ShrinkMyOSToolStripMenuItem.Text = "Shrink My OS"
        Me.ShrinkMyOSToolStripMenuItem.Visible = False
        'HelpToolStripMenuItem1
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HowToToolStripMenuItem1, Me.CheckForUpdatesToolStripMenuItem, Me.ChangeLogToolStripMenuItem, Me.ForumTopicsToolStripMenuItem, Me.TwitterToolStripMenuItem, Me.MakeASuggestionToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(45, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        'HowToToolStripMenuItem1
        Me.HowToToolStripMenuItem1.Name = "HowToToolStripMenuItem1"
        Me.HowToToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HowToToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.HowToToolStripMenuItem1.Text = "Help"
        'CheckForUpdatesToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckAtStartToolStripMenuItem})
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        'CheckAtStartToolStripMenuItem
        Me.CheckAtStartToolStripMenuItem.Checked = My.MySettings.Default.CheckStart
        Me.CheckAtStartToolStripMenuItem.CheckOnClick = True
        Me.CheckAtStartToolStripMenuItem.Name = "CheckAtStartToolStripMenuItem"
        Me.CheckAtStartToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.CheckAtStartToolStripMenuItem.Text = "Check At Start"
        'ChangeLogToolStripMenuItem
        Me.ChangeLogToolStripMenuItem.Name = "ChangeLogToolStripMenuItem"
        Me.ChangeLogToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ChangeLogToolStripMenuItem.Text = "Change Log"
        'ForumTopicsToolStripMenuItem
        Me.ForumTopicsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlviVexStripMenuItem, Me.BlackBerryOSToolStripMenuItem, Me.BerryAddictedToolStripMenuItem, Me.CrackBerryToolStripMenuItem, Me.TheMobiZoneToolStripMenuItem})
        Me.ForumTopicsToolStripMenuItem.Name = "ForumTopicsToolStripMenuItem"
        Me.ForumTopicsToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ForumTopicsToolStripMenuItem.Text = "Forum Topics"
        'AlviVexStripMenuItem
        Me.AlviVexStripMenuItem.Name = "AlviVexStripMenuItem"
        Me.AlviVexStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AlviVexStripMenuItem.Text = "WelsaZa"
        'BlackBerryOSToolStripMenuItem
        Me.BlackBerryOSToolStripMenuItem.Name = "BlackBerryOSToolStripMenuItem"
        Me.BlackBerryOSToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BlackBerryOSToolStripMenuItem.Text = "BlackBerryOS"
        'BerryAddictedToolStripMenuItem
        Me.BerryAddictedToolStripMenuItem.Name = "BerryAddictedToolStripMenuItem"
        Me.BerryAddictedToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BerryAddictedToolStripMenuItem.Text = "BerryAddicted"
        'CrackBerryToolStripMenuItem
        Me.CrackBerryToolStripMenuItem.Name = "CrackBerryToolStripMenuItem"
        Me.CrackBerryToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.CrackBerryToolStripMenuItem.Text = "CrackBerry"
        'TheMobiZoneToolStripMenuItem
        Me.TheMobiZoneToolStripMenuItem.Name = "TheMobiZoneToolStripMenuItem"
        Me.TheMobiZoneToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.TheMobiZoneToolStripMenuItem.Text = "TheMobiZone"
        'TwitterToolStripMenuItem
        Me.TwitterToolStripMenuItem.Name = "TwitterToolStripMenuItem"
        Me.TwitterToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.TwitterToolStripMenuItem.Text = "Twitter"
        'MakeASuggestionToolStripMenuItem
        Me.MakeASuggestionToolStripMenuItem.Name = "MakeASuggestionToolStripMenuItem"
        Me.MakeASuggestionToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.MakeASuggestionToolStripMenuItem.Text = "Make a Suggestion"
        'AboutToolStripMenuItem
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.AboutToolStripMenuItem.Text = "About..."
        'OSFolder
        Me.OSFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OSFolder.Location = New System.Drawing.Point(125, 54)
        Me.OSFolder.Name = "OSFolder"
        Me.OSFolder.Size = New System.Drawing.Size(671, 20)
        Me.OSFolder.TabIndex = 186
        Me.ToolTip1.SetToolTip(Me.OSFolder, "Your OS folder")
        'Browse
        Me.Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Browse.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.Browse.Location = New System.Drawing.Point(45, 51)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(75, 25)
        Me.Browse.TabIndex = 187
        Me.Browse.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Browse, "Browse for your OS folder")
        Me.Browse.UseVisualStyleBackColor = True
        'SelectOSText
        Me.SelectOSText.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.SelectOSText.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SelectOSText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SelectOSText.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        Me.SelectOSText.Location = New System.Drawing.Point(85, 33)
        Me.SelectOSText.Name = "SelectOSText"
        Me.SelectOSText.Size = New System.Drawing.Size(117, 16)
        Me.SelectOSText.TabIndex = 188
        Me.SelectOSText.Text = "Select OS Folder:"
        'TabControl1
        Me.TabControl1.Controls.Add(Me.StartTab)
        Me.TabControl1.Controls.Add(Me.ShrinkTab)
        Me.TabControl1.Controls.Add(Me.CaJTab)
        Me.TabControl1.Controls.Add(Me.OTADownloader)
        Me.TabControl1.Controls.Add(Me.BaHTab)
        Me.TabControl1.Controls.Add(Me.ToolsTab)
        Me.TabControl1.Controls.Add(Me.OtherTab)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(-3, 80)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(851, 553)
        Me.TabControl1.TabIndex = 191
        Me.ToolTip1.SetToolTip(Me.TabControl1, "Choose a tab from here...")
        'StartTab
        Me.StartTab.BackColor = System.Drawing.SystemColors.Control
        Me.StartTab.Controls.Add(Me.GroupBox1)
        Me.StartTab.Controls.Add(Me.StartTools)
        Me.StartTab.Controls.Add(Me.StartOTA)
        Me.StartTab.Controls.Add(Me.StartBaH)
        Me.StartTab.Controls.Add(Me.StartOther)
        Me.StartTab.Controls.Add(Me.StartCAJ)
        Me.StartTab.Controls.Add(Me.WWYLTD)
        Me.StartTab.Controls.Add(Me.StartShrink)
        Me.StartTab.Controls.Add(Me.Donation)
        Me.StartTab.Controls.Add(Me.WelsaZaLogoButton)
        Me.StartTab.Location = New System.Drawing.Point(4, 22)
        Me.StartTab.Name = "StartTab"
        Me.StartTab.Padding = New System.Windows.Forms.Padding(3)
        Me.StartTab.Size = New System.Drawing.Size(843, 527)
        Me.StartTab.TabIndex = 2
        Me.StartTab.Text = "Start"
        Me.ToolTip1.SetToolTip(Me.StartTab, "Choose where to go to here")
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Font = New System.Drawing.Font("Cooper Black", 10.0!)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

#End Region

End Class
