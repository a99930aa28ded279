Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OPenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenOutputDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigureOutputDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpUsToTranslateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProfilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DivXMovieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WMVMovieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DVDPALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DVDNTSCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MPEG1MovieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPod320x240ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPod320x240MPEG4MediumQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPod320x240MPEG4LowQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.IPod640x320ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPod640x480MPEG4MediumQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPod640x480MPEG4LowQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.IPodTouchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPodTouchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPodTouchToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPodTouch320x240ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPhoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPhone320x240ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPhone480x320ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPhone640x480ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPhoneWidScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator()
        Me.IPhone4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPad640x480MPEG4HighQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPad640x480MPEG4MediumQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPad640x480MPEG4LowQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppleTVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppltTVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppltTV640x480MPEG4MediumQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppleTV640x480MPEG4LowQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.AppleTV1280x720H264ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AndroidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTCTatooToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTCHeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTCDroidErisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTCDesireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripSeparator()
        Me.HTCGooglePhoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTCGooglePhoneHighQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackBerryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackBerryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackBerryMPEG4VideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackBerryStormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackBerryBoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MobilePhoneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GPP2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SonyPSPPS3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PS31920x1080H264ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PS31280x720H264ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PS3720x480H263ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.PSP368x208XVIDHighQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PSP368x208XVIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PSP720x480H264HighQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PSP480x272H264ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PSP368x208H264ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XboxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Xbox360ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Xbox360HD1280x720H264ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Xbox360HD1280x720MPEG4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.XbToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Xbox360MCEHD1280x720AVIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortableMediaPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchosAV500ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchosAV700AVIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Archos605WifiHighQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.CreativeZenAVIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZuneH264ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.IRiverPMP100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMobileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PocketPCLowQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PocketPCMediumQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PocketPCHighQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.DellAximToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DellAximX51v640x480WMVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.HPIPaqToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HPIPaqH3000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HPIPaqToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDAvi1980x1080ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDMPEG21920x1080ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDMPEG41920x1080ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDWMV1920x1080ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.HDAVI1280x720ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDMPEG21280xToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDMPEG41280x720ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HSWMV1280x720ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FLVLowQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FLVMLediumQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FLVHighQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator()
        Me.OggTheoraLowQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OggTheoraMediumQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OggTheoraHighQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserDefinedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomepageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterVideoConverterPlusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.smallPic = New System.Windows.Forms.ImageList(Me.components)
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnselectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.picVideo = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelVideoCodec = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelAudioCodec = New System.Windows.Forms.Label()
        Me.PanelControl = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.PanelConvert = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboAudioBitRate = New System.Windows.Forms.ComboBox()
        Me.ComboChannel = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboFrequency = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboAudio = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comboFormat = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.VideoCoderX = New AxVideoCoderXLib.AxVideoCoderX()
        Me.chkInterlace = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NumericBitRate = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboFps = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboAspect = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ButtonManulVideoSize = New System.Windows.Forms.Button()
        Me.ComboSize = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboVideo = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.checkFilePath = New System.Windows.Forms.CheckBox()
        Me.ButtonPath = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.FB = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTipAudioTrack = New System.Windows.Forms.ToolTip(Me.components)
        Me.imageDevices = New System.Windows.Forms.ImageList(Me.components)
        Me.TimerCheckLicence = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.ContextList.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVideo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelConvert.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.VideoCoderX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericBitRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.LanguageToolStripMenuItem, Me.ProfilesToolStripMenuItem, Me.InformationToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(745, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OPenToolStripMenuItem, Me.ClearFilesToolStripMenuItem, Me.ConvertVideoToolStripMenuItem, Me.ToolStripMenuItem18, Me.OpenOutputDirectoryToolStripMenuItem, Me.ConfigureOutputDirectoryToolStripMenuItem, Me.ToolStripMenuItem1, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OPenToolStripMenuItem
        '
        Me.OPenToolStripMenuItem.Image = CType(resources.GetObject("OPenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OPenToolStripMenuItem.Name = "OPenToolStripMenuItem"
        Me.OPenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.OPenToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.OPenToolStripMenuItem.Text = "Open"
        '
        'ClearFilesToolStripMenuItem
        '
        Me.ClearFilesToolStripMenuItem.Image = CType(resources.GetObject("ClearFilesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClearFilesToolStripMenuItem.Name = "ClearFilesToolStripMenuItem"
        Me.ClearFilesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ClearFilesToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ClearFilesToolStripMenuItem.Text = "Clear files"
        '
        'ConvertVideoToolStripMenuItem
        '
        Me.ConvertVideoToolStripMenuItem.Image = CType(resources.GetObject("ConvertVideoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConvertVideoToolStripMenuItem.Name = "ConvertVideoToolStripMenuItem"
        Me.ConvertVideoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ConvertVideoToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ConvertVideoToolStripMenuItem.Text = "Convert Video"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(213, 6)
        '
        'OpenOutputDirectoryToolStripMenuItem
        '
        Me.OpenOutputDirectoryToolStripMenuItem.Image = CType(resources.GetObject("OpenOutputDirectoryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenOutputDirectoryToolStripMenuItem.Name = "OpenOutputDirectoryToolStripMenuItem"
        Me.OpenOutputDirectoryToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.OpenOutputDirectoryToolStripMenuItem.Text = "Open output directory"
        '
        'ConfigureOutputDirectoryToolStripMenuItem
        '
        Me.ConfigureOutputDirectoryToolStripMenuItem.Name = "ConfigureOutputDirectoryToolStripMenuItem"
        Me.ConfigureOutputDirectoryToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ConfigureOutputDirectoryToolStripMenuItem.Text = "Configure output directory"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(213, 6)
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Image = CType(resources.GetObject("QuitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpUsToTranslateToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'HelpUsToTranslateToolStripMenuItem
        '
        Me.HelpUsToTranslateToolStripMenuItem.Name = "HelpUsToTranslateToolStripMenuItem"
        Me.HelpUsToTranslateToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.HelpUsToTranslateToolStripMenuItem.Text = "Help us to translate"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(173, 6)
        '
        'ProfilesToolStripMenuItem
        '
        Me.ProfilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneralToolStripMenuItem, Me.IPodToolStripMenuItem, Me.IPhoneToolStripMenuItem, Me.IPadToolStripMenuItem, Me.AppleTVToolStripMenuItem, Me.AndroidToolStripMenuItem, Me.BlackBerryToolStripMenuItem1, Me.MobilePhoneToolStripMenuItem1, Me.SonyPSPPS3ToolStripMenuItem, Me.XboxToolStripMenuItem, Me.PortableMediaPlayerToolStripMenuItem, Me.WindowsMobileToolStripMenuItem, Me.HDVideoToolStripMenuItem, Me.InternetVideoToolStripMenuItem, Me.ToolStripMenuItem17, Me.UserDefinedToolStripMenuItem})
        Me.ProfilesToolStripMenuItem.Name = "ProfilesToolStripMenuItem"
        Me.ProfilesToolStripMenuItem.Size = New System.Drawing.Size(91, 20)
        Me.ProfilesToolStripMenuItem.Text = "Video Profiles"
        '
        'GeneralToolStripMenuItem
        '
        Me.GeneralToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DivXMovieToolStripMenuItem, Me.WMVMovieToolStripMenuItem, Me.DVDPALToolStripMenuItem, Me.DVDNTSCToolStripMenuItem, Me.MPEG1MovieToolStripMenuItem})
        Me.GeneralToolStripMenuItem.Image = CType(resources.GetObject("GeneralToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GeneralToolStripMenuItem.Name = "GeneralToolStripMenuItem"
        Me.GeneralToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.GeneralToolStripMenuItem.Text = "General"
        '
        'DivXMovieToolStripMenuItem
        '
        Me.DivXMovieToolStripMenuItem.Image = CType(resources.GetObject("DivXMovieToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DivXMovieToolStripMenuItem.Name = "DivXMovieToolStripMenuItem"
        Me.DivXMovieToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.DivXMovieToolStripMenuItem.Text = "DivX Movie"
        '
        'WMVMovieToolStripMenuItem
        '
        Me.WMVMovieToolStripMenuItem.Image = CType(resources.GetObject("WMVMovieToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WMVMovieToolStripMenuItem.Name = "WMVMovieToolStripMenuItem"
        Me.WMVMovieToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.WMVMovieToolStripMenuItem.Text = "WMV Movie"
        '
        'DVDPALToolStripMenuItem
        '
        Me.DVDPALToolStripMenuItem.Image = CType(resources.GetObject("DVDPALToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DVDPALToolStripMenuItem.Name = "DVDPALToolStripMenuItem"
        Me.DVDPALToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.DVDPALToolStripMenuItem.Text = "DVD PAL"
        '
        'DVDNTSCToolStripMenuItem
        '
        Me.DVDNTSCToolStripMenuItem.Image = CType(resources.GetObject("DVDNTSCToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DVDNTSCToolStripMenuItem.Name = "DVDNTSCToolStripMenuItem"
        Me.DVDNTSCToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.DVDNTSCToolStripMenuItem.Text = "DVD NTSC"
        '
        'MPEG1MovieToolStripMenuItem
        '
        Me.MPEG1MovieToolStripMenuItem.Image = CType(resources.GetObject("MPEG1MovieToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MPEG1MovieToolStripMenuItem.Name = "MPEG1MovieToolStripMenuItem"
        Me.MPEG1MovieToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.MPEG1MovieToolStripMenuItem.Text = "MPEG1 Movie"
        '
        'IPodToolStripMenuItem
        '
        Me.IPodToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IPod320x240ToolStripMenuItem, Me.IPod320x240MPEG4MediumQualityToolStripMenuItem, Me.IPod320x240MPEG4LowQualityToolStripMenuItem, Me.ToolStripMenuItem5, Me.IPod640x320ToolStripMenuItem, Me.IPod640x480MPEG4MediumQualityToolStripMenuItem, Me.IPod640x480MPEG4LowQualityToolStripMenuItem, Me.ToolStripMenuItem4, Me.IPodTouchToolStripMenuItem, Me.IPodTouchToolStripMenuItem1, Me.IPodTouchToolStripMenuItem2, Me.IPodTouch320x240ToolStripMenuItem})
        Me.IPodToolStripMenuItem.Image = CType(resources.GetObject("IPodToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPodToolStripMenuItem.Name = "IPodToolStripMenuItem"
        Me.IPodToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.IPodToolStripMenuItem.Text = "iPod"
        '
        'IPod320x240ToolStripMenuItem
        '
        Me.IPod320x240ToolStripMenuItem.Image = CType(resources.GetObject("IPod320x240ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPod320x240ToolStripMenuItem.Name = "IPod320x240ToolStripMenuItem"
        Me.IPod320x240ToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.IPod320x240ToolStripMenuItem.Text = "iPod (320x240) MPEG4 - High Quality"
        '
        'IPod320x240MPEG4MediumQualityToolStripMenuItem
        '
        Me.IPod320x240MPEG4MediumQualityToolStripMenuItem.Image = CType(resources.GetObject("IPod320x240MPEG4MediumQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPod320x240MPEG4MediumQualityToolStripMenuItem.Name = "IPod320x240MPEG4MediumQualityToolStripMenuItem"
        Me.IPod320x240MPEG4MediumQualityToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.IPod320x240MPEG4MediumQualityToolStripMenuItem.Text = "iPod (320x240) MPEG4 - Medium Quality"
        '
        'IPod320x240MPEG4LowQualityToolStripMenuItem
        '
        Me.IPod320x240MPEG4LowQualityToolStripMenuItem.Image = CType(resources.GetObject("IPod320x240MPEG4LowQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPod320x240MPEG4LowQualityToolStripMenuItem.Name = "IPod320x240MPEG4LowQualityToolStripMenuItem"
        Me.IPod320x240MPEG4LowQualityToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.IPod320x240MPEG4LowQualityToolStripMenuItem.Text = "iPod (320x240) MPEG4 - Low Quality"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(285, 6)
        '
        'IPod640x320ToolStripMenuItem
        '
        Me.IPod640x320ToolStripMenuItem.Image = CType(resources.GetObject("IPod640x320ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPod640x320ToolStripMenuItem.Name = "IPod640x320ToolStripMenuItem"
        Me.IPod640x320ToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.IPod640x320ToolStripMenuItem.Text = "iPod (640x480) MPEG4 - High Quality"
        '
        'IPod640x480MPEG4MediumQualityToolStripMenuItem
        '
        Me.IPod640x480MPEG4MediumQualityToolStripMenuItem.Image = CType(resources.GetObject("IPod640x480MPEG4MediumQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPod640x480MPEG4MediumQualityToolStripMenuItem.Name = "IPod640x480MPEG4MediumQualityToolStripMenuItem"
        Me.IPod640x480MPEG4MediumQualityToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.IPod640x480MPEG4MediumQualityToolStripMenuItem.Text = "iPod (640x480) MPEG4 - Medium Quality"
        '
        'IPod640x480MPEG4LowQualityToolStripMenuItem
        '
        Me.IPod640x480MPEG4LowQualityToolStripMenuItem.Image = CType(resources.GetObject("IPod640x480MPEG4LowQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPod640x480MPEG4LowQualityToolStripMenuItem.Name = "IPod640x480MPEG4LowQualityToolStripMenuItem"
        Me.IPod640x480MPEG4LowQualityToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.IPod640x480MPEG4LowQualityToolStripMenuItem.Text = "iPod (640x480) MPEG4 - Low Quality"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(285, 6)
        '
        'IPodTouchToolStripMenuItem
        '
        Me.IPodTouchToolStripMenuItem.Image = CType(resources.GetObject("IPodTouchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPodTouchToolStripMenuItem.Name = "IPodTouchToolStripMenuItem"
        Me.IPodTouchToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.IPodTouchToolStripMenuItem.Text = "iPod Touch (480x320) MPEG4"
        '
        'IPodTouchToolStripMenuItem1
        '
        Me.IPodTouchToolStripMenuItem1.Image = CType(resources.GetObject("IPodTouchToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.IPodTouchToolStripMenuItem1.Name = "IPodTouchToolStripMenuItem1"
        Me.IPodTouchToolStripMenuItem1.Size = New System.Drawing.Size(288, 22)
        Me.IPodTouchToolStripMenuItem1.Text = "iPod Touch (480P) MPEG4"
        '
        'IPodTouchToolStripMenuItem2
        '
        Me.IPodTouchToolStripMenuItem2.Image = CType(resources.GetObject("IPodTouchToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.IPodTouchToolStripMenuItem2.Name = "IPodTouchToolStripMenuItem2"
        Me.IPodTouchToolStripMenuItem2.Size = New System.Drawing.Size(288, 22)
        Me.IPodTouchToolStripMenuItem2.Text = "iPod Touch (Wide Screen) MPEG4"
        '
        'IPodTouch320x240ToolStripMenuItem
        '
        Me.IPodTouch320x240ToolStripMenuItem.Image = CType(resources.GetObject("IPodTouch320x240ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPodTouch320x240ToolStripMenuItem.Name = "IPodTouch320x240ToolStripMenuItem"
        Me.IPodTouch320x240ToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.IPodTouch320x240ToolStripMenuItem.Text = "iPod Touch (320x240) MPEG4"
        '
        'IPhoneToolStripMenuItem
        '
        Me.IPhoneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IPhone320x240ToolStripMenuItem, Me.IPhone480x320ToolStripMenuItem, Me.IPhone640x480ToolStripMenuItem, Me.IPhoneWidScreenToolStripMenuItem, Me.ToolStripMenuItem22, Me.IPhone4ToolStripMenuItem})
        Me.IPhoneToolStripMenuItem.Image = CType(resources.GetObject("IPhoneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPhoneToolStripMenuItem.Name = "IPhoneToolStripMenuItem"
        Me.IPhoneToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.IPhoneToolStripMenuItem.Text = "iPhone"
        '
        'IPhone320x240ToolStripMenuItem
        '
        Me.IPhone320x240ToolStripMenuItem.Image = CType(resources.GetObject("IPhone320x240ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPhone320x240ToolStripMenuItem.Name = "IPhone320x240ToolStripMenuItem"
        Me.IPhone320x240ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.IPhone320x240ToolStripMenuItem.Text = "iPhone (320x240) MPEG4"
        '
        'IPhone480x320ToolStripMenuItem
        '
        Me.IPhone480x320ToolStripMenuItem.Image = CType(resources.GetObject("IPhone480x320ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPhone480x320ToolStripMenuItem.Name = "IPhone480x320ToolStripMenuItem"
        Me.IPhone480x320ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.IPhone480x320ToolStripMenuItem.Text = "iPhone (480x320) MPEG4"
        '
        'IPhone640x480ToolStripMenuItem
        '
        Me.IPhone640x480ToolStripMenuItem.Image = CType(resources.GetObject("IPhone640x480ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPhone640x480ToolStripMenuItem.Name = "IPhone640x480ToolStripMenuItem"
        Me.IPhone640x480ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.IPhone640x480ToolStripMenuItem.Text = "iPhone (640x480) MPEG4"
        '
        'IPhoneWidScreenToolStripMenuItem
        '
        Me.IPhoneWidScreenToolStripMenuItem.Image = CType(resources.GetObject("IPhoneWidScreenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPhoneWidScreenToolStripMenuItem.Name = "IPhoneWidScreenToolStripMenuItem"
        Me.IPhoneWidScreenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.IPhoneWidScreenToolStripMenuItem.Text = "iPhone (WideScreen) MPEG4"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(222, 6)
        '
        'IPhone4ToolStripMenuItem
        '
        Me.IPhone4ToolStripMenuItem.Image = CType(resources.GetObject("IPhone4ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPhone4ToolStripMenuItem.Name = "IPhone4ToolStripMenuItem"
        Me.IPhone4ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.IPhone4ToolStripMenuItem.Text = "iPhone4 (960x640) MPEG4"
        '
        'IPadToolStripMenuItem
        '
        Me.IPadToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IPad640x480MPEG4HighQualityToolStripMenuItem, Me.IPad640x480MPEG4MediumQualityToolStripMenuItem, Me.IPad640x480MPEG4LowQualityToolStripMenuItem})
        Me.IPadToolStripMenuItem.Image = CType(resources.GetObject("IPadToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPadToolStripMenuItem.Name = "IPadToolStripMenuItem"
        Me.IPadToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.IPadToolStripMenuItem.Text = "iPad"
        '
        'IPad640x480MPEG4HighQualityToolStripMenuItem
        '
        Me.IPad640x480MPEG4HighQualityToolStripMenuItem.Image = CType(resources.GetObject("IPad640x480MPEG4HighQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPad640x480MPEG4HighQualityToolStripMenuItem.Name = "IPad640x480MPEG4HighQualityToolStripMenuItem"
        Me.IPad640x480MPEG4HighQualityToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.IPad640x480MPEG4HighQualityToolStripMenuItem.Text = "iPad (640x480) MPEG4 - High Quality"
        '
        'IPad640x480MPEG4MediumQualityToolStripMenuItem
        '
        Me.IPad640x480MPEG4MediumQualityToolStripMenuItem.Image = CType(resources.GetObject("IPad640x480MPEG4MediumQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPad640x480MPEG4MediumQualityToolStripMenuItem.Name = "IPad640x480MPEG4MediumQualityToolStripMenuItem"
        Me.IPad640x480MPEG4MediumQualityToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.IPad640x480MPEG4MediumQualityToolStripMenuItem.Text = "iPad (640x480) MPEG4 - Medium Quality"
        '
        'IPad640x480MPEG4LowQualityToolStripMenuItem
        '
        Me.IPad640x480MPEG4LowQualityToolStripMenuItem.Image = CType(resources.GetObject("IPad640x480MPEG4LowQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IPad640x480MPEG4LowQualityToolStripMenuItem.Name = "IPad640x480MPEG4LowQualityToolStripMenuItem"
        Me.IPad640x480MPEG4LowQualityToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.IPad640x480MPEG4LowQualityToolStripMenuItem.Text = "iPad (640x480) MPEG4 - Low Quality"
        '
        'AppleTVToolStripMenuItem
        '
        Me.AppleTVToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AppltTVToolStripMenuItem, Me.AppltTV640x480MPEG4MediumQualityToolStripMenuItem, Me.AppleTV640x480MPEG4LowQualityToolStripMenuItem, Me.ToolStripMenuItem7, Me.AppleTV1280x720H264ToolStripMenuItem})
        Me.AppleTVToolStripMenuItem.Image = CType(resources.GetObject("AppleTVToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AppleTVToolStripMenuItem.Name = "AppleTVToolStripMenuItem"
        Me.AppleTVToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AppleTVToolStripMenuItem.Text = "Apple TV"
        '
        'AppltTVToolStripMenuItem
        '
        Me.AppltTVToolStripMenuItem.Image = CType(resources.GetObject("AppltTVToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AppltTVToolStripMenuItem.Name = "AppltTVToolStripMenuItem"
        Me.AppltTVToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.AppltTVToolStripMenuItem.Text = "Apple TV (640x480) MPEG4 - High Quality"
        '
        'AppltTV640x480MPEG4MediumQualityToolStripMenuItem
        '
        Me.AppltTV640x480MPEG4MediumQualityToolStripMenuItem.Image = CType(resources.GetObject("AppltTV640x480MPEG4MediumQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AppltTV640x480MPEG4MediumQualityToolStripMenuItem.Name = "AppltTV640x480MPEG4MediumQualityToolStripMenuItem"
        Me.AppltTV640x480MPEG4MediumQualityToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.AppltTV640x480MPEG4MediumQualityToolStripMenuItem.Text = "Apple TV (640x480) MPEG4 - Medium Quality"
        '
        'AppleTV640x480MPEG4LowQualityToolStripMenuItem
        '
        Me.AppleTV640x480MPEG4LowQualityToolStripMenuItem.Image = CType(resources.GetObject("AppleTV640x480MPEG4LowQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AppleTV640x480MPEG4LowQualityToolStripMenuItem.Name = "AppleTV640x480MPEG4LowQualityToolStripMenuItem"
        Me.AppleTV640x480MPEG4LowQualityToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.AppleTV640x480MPEG4LowQualityToolStripMenuItem.Text = "Apple TV (640x480) MPEG4 - Low Quality"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(309, 6)
        '
        'AppleTV1280x720H264ToolStripMenuItem
        '
        Me.AppleTV1280x720H264ToolStripMenuItem.Image = CType(resources.GetObject("AppleTV1280x720H264ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AppleTV1280x720H264ToolStripMenuItem.Name = "AppleTV1280x720H264ToolStripMenuItem"
        Me.AppleTV1280x720H264ToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.AppleTV1280x720H264ToolStripMenuItem.Text = "Apple TV HD (1280x720) MPEG4"
        '
        'AndroidToolStripMenuItem
        '
        Me.AndroidToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem24, Me.HTCTatooToolStripMenuItem, Me.HTCHeroToolStripMenuItem, Me.HTCDroidErisToolStripMenuItem, Me.HTCDesireToolStripMenuItem, Me.ToolStripMenuItem25, Me.HTCGooglePhoneToolStripMenuItem, Me.HTCGooglePhoneHighQualityToolStripMenuItem})
        Me.AndroidToolStripMenuItem.Image = CType(resources.GetObject("AndroidToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AndroidToolStripMenuItem.Name = "AndroidToolStripMenuItem"
        Me.AndroidToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AndroidToolStripMenuItem.Text = "Android"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Image = CType(resources.GetObject("ToolStripMenuItem24.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(251, 22)
        Me.ToolStripMenuItem24.Text = "Google Nexus One"
        '
        'HTCTatooToolStripMenuItem
        '
        Me.HTCTatooToolStripMenuItem.Image = CType(resources.GetObject("HTCTatooToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HTCTatooToolStripMenuItem.Name = "HTCTatooToolStripMenuItem"
        Me.HTCTatooToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.HTCTatooToolStripMenuItem.Text = "HTC Tatoo"
        '
        'HTCHeroToolStripMenuItem
        '
        Me.HTCHeroToolStripMenuItem.Image = CType(resources.GetObject("HTCHeroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HTCHeroToolStripMenuItem.Name = "HTCHeroToolStripMenuItem"
        Me.HTCHeroToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.HTCHeroToolStripMenuItem.Text = "HTC Hero"
        '
        'HTCDroidErisToolStripMenuItem
        '
        Me.HTCDroidErisToolStripMenuItem.Image = CType(resources.GetObject("HTCDroidErisToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HTCDroidErisToolStripMenuItem.Name = "HTCDroidErisToolStripMenuItem"
        Me.HTCDroidErisToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.HTCDroidErisToolStripMenuItem.Text = "HTC Droid Eris"
        '
        'HTCDesireToolStripMenuItem
        '
        Me.HTCDesireToolStripMenuItem.Image = CType(resources.GetObject("HTCDesireToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HTCDesireToolStripMenuItem.Name = "HTCDesireToolStripMenuItem"
        Me.HTCDesireToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.HTCDesireToolStripMenuItem.Text = "HTC Desire"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(248, 6)
        '
        'HTCGooglePhoneToolStripMenuItem
        '
        Me.HTCGooglePhoneToolStripMenuItem.Image = CType(resources.GetObject("HTCGooglePhoneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HTCGooglePhoneToolStripMenuItem.Name = "HTCGooglePhoneToolStripMenuItem"
        Me.HTCGooglePhoneToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.HTCGooglePhoneToolStripMenuItem.Text = "Androïd Phone - Medium Quality"
        '
        'HTCGooglePhoneHighQualityToolStripMenuItem
        '
        Me.HTCGooglePhoneHighQualityToolStripMenuItem.Image = CType(resources.GetObject("HTCGooglePhoneHighQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HTCGooglePhoneHighQualityToolStripMenuItem.Name = "HTCGooglePhoneHighQualityToolStripMenuItem"
        Me.HTCGooglePhoneHighQualityToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.HTCGooglePhoneHighQualityToolStripMenuItem.Text = "Androïd Phone - High Quality"
        '
        'BlackBerryToolStripMenuItem1
        '
        Me.BlackBerryToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlackBerryToolStripMenuItem, Me.BlackBerryMPEG4VideoToolStripMenuItem, Me.BlackBerryStormToolStripMenuItem, Me.BlackBerryBoldToolStripMenuItem})
        Me.BlackBerryToolStripMenuItem1.Image = CType(resources.GetObject("BlackBerryToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.BlackBerryToolStripMenuItem1.Name = "BlackBerryToolStripMenuItem1"
        Me.BlackBerryToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.BlackBerryToolStripMenuItem1.Text = "BlackBerry"
        '
        'BlackBerryToolStripMenuItem
        '
        Me.BlackBerryToolStripMenuItem.Image = CType(resources.GetObject("BlackBerryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BlackBerryToolStripMenuItem.Name = "BlackBerryToolStripMenuItem"
        Me.BlackBerryToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.BlackBerryToolStripMenuItem.Text = "BlackBerry Avi video"
        '
        'BlackBerryMPEG4VideoToolStripMenuItem
        '
        Me.BlackBerryMPEG4VideoToolStripMenuItem.Image = CType(resources.GetObject("BlackBerryMPEG4VideoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BlackBerryMPEG4VideoToolStripMenuItem.Name = "BlackBerryMPEG4VideoToolStripMenuItem"
        Me.BlackBerryMPEG4VideoToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.BlackBerryMPEG4VideoToolStripMenuItem.Text = "BlackBerry MPEG4 video"
        '
        'BlackBerryStormToolStripMenuItem
        '
        Me.BlackBerryStormToolStripMenuItem.Image = CType(resources.GetObject("BlackBerryStormToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BlackBerryStormToolStripMenuItem.Name = "BlackBerryStormToolStripMenuItem"
        Me.BlackBerryStormToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.BlackBerryStormToolStripMenuItem.Text = "BlackBerry Storm (480 x 360) WMV"
        '
        'BlackBerryBoldToolStripMenuItem
        '
        Me.BlackBerryBoldToolStripMenuItem.Image = CType(resources.GetObject("BlackBerryBoldToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BlackBerryBoldToolStripMenuItem.Name = "BlackBerryBoldToolStripMenuItem"
        Me.BlackBerryBoldToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.BlackBerryBoldToolStripMenuItem.Text = "BlackBerry Bold (480 x 320) WMV"
        '
        'MobilePhoneToolStripMenuItem1
        '
        Me.MobilePhoneToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GPP2ToolStripMenuItem})
        Me.MobilePhoneToolStripMenuItem1.Image = CType(resources.GetObject("MobilePhoneToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MobilePhoneToolStripMenuItem1.Name = "MobilePhoneToolStripMenuItem1"
        Me.MobilePhoneToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.MobilePhoneToolStripMenuItem1.Text = "Mobile Phone"
        '
        'GPP2ToolStripMenuItem
        '
        Me.GPP2ToolStripMenuItem.Image = CType(resources.GetObject("GPP2ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GPP2ToolStripMenuItem.Name = "GPP2ToolStripMenuItem"
        Me.GPP2ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.GPP2ToolStripMenuItem.Text = "3GP (176x144) H.263"
        '
        'SonyPSPPS3ToolStripMenuItem
        '
        Me.SonyPSPPS3ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PS31920x1080H264ToolStripMenuItem, Me.PS31280x720H264ToolStripMenuItem, Me.ToolStripMenuItem6, Me.PS3720x480H263ToolStripMenuItem, Me.ToolStripMenuItem8, Me.PSP368x208XVIDHighQualityToolStripMenuItem, Me.PSP368x208XVIDToolStripMenuItem, Me.PSP720x480H264HighQualityToolStripMenuItem, Me.PSP480x272H264ToolStripMenuItem, Me.PSP368x208H264ToolStripMenuItem})
        Me.SonyPSPPS3ToolStripMenuItem.Image = CType(resources.GetObject("SonyPSPPS3ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SonyPSPPS3ToolStripMenuItem.Name = "SonyPSPPS3ToolStripMenuItem"
        Me.SonyPSPPS3ToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SonyPSPPS3ToolStripMenuItem.Text = "Sony PSP,PS3"
        '
        'PS31920x1080H264ToolStripMenuItem
        '
        Me.PS31920x1080H264ToolStripMenuItem.Image = CType(resources.GetObject("PS31920x1080H264ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PS31920x1080H264ToolStripMenuItem.Name = "PS31920x1080H264ToolStripMenuItem"
        Me.PS31920x1080H264ToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.PS31920x1080H264ToolStripMenuItem.Text = "PS3 HD (1920x1080) MPEG4"
        '
        'PS31280x720H264ToolStripMenuItem
        '
        Me.PS31280x720H264ToolStripMenuItem.Image = CType(resources.GetObject("PS31280x720H264ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PS31280x720H264ToolStripMenuItem.Name = "PS31280x720H264ToolStripMenuItem"
        Me.PS31280x720H264ToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.PS31280x720H264ToolStripMenuItem.Text = "PS3 HD (1280x720) MPEG4"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(251, 22)
        Me.ToolStripMenuItem6.Text = "PS3 (720x480) MPEG4"
        '
        'PS3720x480H263ToolStripMenuItem
        '
        Me.PS3720x480H263ToolStripMenuItem.Image = CType(resources.GetObject("PS3720x480H263ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PS3720x480H263ToolStripMenuItem.Name = "PS3720x480H263ToolStripMenuItem"
        Me.PS3720x480H263ToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.PS3720x480H263ToolStripMenuItem.Text = "PS3 (1280x720) MPEG2 HD"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(248, 6)
        '
        'PSP368x208XVIDHighQualityToolStripMenuItem
        '
        Me.PSP368x208XVIDHighQualityToolStripMenuItem.Image = CType(resources.GetObject("PSP368x208XVIDHighQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PSP368x208XVIDHighQualityToolStripMenuItem.Name = "PSP368x208XVIDHighQualityToolStripMenuItem"
        Me.PSP368x208XVIDHighQualityToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.PSP368x208XVIDHighQualityToolStripMenuItem.Text = "PSP (368x208) AVI - High Quality"
        '
        'PSP368x208XVIDToolStripMenuItem
        '
        Me.PSP368x208XVIDToolStripMenuItem.Image = CType(resources.GetObject("PSP368x208XVIDToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PSP368x208XVIDToolStripMenuItem.Name = "PSP368x208XVIDToolStripMenuItem"
        Me.PSP368x208XVIDToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.PSP368x208XVIDToolStripMenuItem.Text = "PSP (160x112) AVI"
        '
        'PSP720x480H264HighQualityToolStripMenuItem
        '
        Me.PSP720x480H264HighQualityToolStripMenuItem.Image = CType(resources.GetObject("PSP720x480H264HighQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PSP720x480H264HighQualityToolStripMenuItem.Name = "PSP720x480H264HighQualityToolStripMenuItem"
        Me.PSP720x480H264HighQualityToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.PSP720x480H264HighQualityToolStripMenuItem.Text = "PSP (720x480) MP4 - High Quality"
        '
        'PSP480x272H264ToolStripMenuItem
        '
        Me.PSP480x272H264ToolStripMenuItem.Image = CType(resources.GetObject("PSP480x272H264ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PSP480x272H264ToolStripMenuItem.Name = "PSP480x272H264ToolStripMenuItem"
        Me.PSP480x272H264ToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.PSP480x272H264ToolStripMenuItem.Text = "PSP (480x272) MP4"
        '
        'PSP368x208H264ToolStripMenuItem
        '
        Me.PSP368x208H264ToolStripMenuItem.Image = CType(resources.GetObject("PSP368x208H264ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PSP368x208H264ToolStripMenuItem.Name = "PSP368x208H264ToolStripMenuItem"
        Me.PSP368x208H264ToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.PSP368x208H264ToolStripMenuItem.Text = "PSP (368x208) MP4"
        '
        'XboxToolStripMenuItem
        '
        Me.XboxToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Xbox360ToolStripMenuItem, Me.Xbox360HD1280x720H264ToolStripMenuItem, Me.Xbox360HD1280x720MPEG4ToolStripMenuItem, Me.ToolStripMenuItem9, Me.XbToolStripMenuItem, Me.Xbox360MCEHD1280x720AVIToolStripMenuItem, Me.Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem})
        Me.XboxToolStripMenuItem.Image = CType(resources.GetObject("XboxToolStripMenuItem.Image"), System.Drawing.Image)
        Me.XboxToolStripMenuItem.Name = "XboxToolStripMenuItem"
        Me.XboxToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.XboxToolStripMenuItem.Text = "Xbox"
        '
        'Xbox360ToolStripMenuItem
        '
        Me.Xbox360ToolStripMenuItem.Image = CType(resources.GetObject("Xbox360ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Xbox360ToolStripMenuItem.Name = "Xbox360ToolStripMenuItem"
        Me.Xbox360ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Xbox360ToolStripMenuItem.Text = "Xbox360 (640x480) MPEG4"
        '
        'Xbox360HD1280x720H264ToolStripMenuItem
        '
        Me.Xbox360HD1280x720H264ToolStripMenuItem.Image = CType(resources.GetObject("Xbox360HD1280x720H264ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Xbox360HD1280x720H264ToolStripMenuItem.Name = "Xbox360HD1280x720H264ToolStripMenuItem"
        Me.Xbox360HD1280x720H264ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Xbox360HD1280x720H264ToolStripMenuItem.Text = "Xbox360 HD (1280x720) MPEG4"
        '
        'Xbox360HD1280x720MPEG4ToolStripMenuItem
        '
        Me.Xbox360HD1280x720MPEG4ToolStripMenuItem.Image = CType(resources.GetObject("Xbox360HD1280x720MPEG4ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Xbox360HD1280x720MPEG4ToolStripMenuItem.Name = "Xbox360HD1280x720MPEG4ToolStripMenuItem"
        Me.Xbox360HD1280x720MPEG4ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Xbox360HD1280x720MPEG4ToolStripMenuItem.Text = "Xbox360 HD (1280x720) MPEG4"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(268, 6)
        '
        'XbToolStripMenuItem
        '
        Me.XbToolStripMenuItem.Image = CType(resources.GetObject("XbToolStripMenuItem.Image"), System.Drawing.Image)
        Me.XbToolStripMenuItem.Name = "XbToolStripMenuItem"
        Me.XbToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.XbToolStripMenuItem.Text = "Xbox360 MCE (640x480) AVI"
        '
        'Xbox360MCEHD1280x720AVIToolStripMenuItem
        '
        Me.Xbox360MCEHD1280x720AVIToolStripMenuItem.Image = CType(resources.GetObject("Xbox360MCEHD1280x720AVIToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Xbox360MCEHD1280x720AVIToolStripMenuItem.Name = "Xbox360MCEHD1280x720AVIToolStripMenuItem"
        Me.Xbox360MCEHD1280x720AVIToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Xbox360MCEHD1280x720AVIToolStripMenuItem.Text = "Xbox360 MCE HD (1280x720) AVI"
        '
        'Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem
        '
        Me.Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem.Image = CType(resources.GetObject("Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem.Name = "Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem"
        Me.Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem.Text = "Xbox360 MCE HD (1440x1080) MPEG2"
        '
        'PortableMediaPlayerToolStripMenuItem
        '
        Me.PortableMediaPlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchosAV500ToolStripMenuItem, Me.ArchosAV700AVIToolStripMenuItem, Me.ArchosToolStripMenuItem, Me.Archos605WifiHighQualityToolStripMenuItem, Me.ToolStripMenuItem13, Me.CreativeZenAVIToolStripMenuItem, Me.ToolStripMenuItem14, Me.ZuneH264ToolStripMenuItem, Me.ToolStripMenuItem15, Me.IRiverPMP100ToolStripMenuItem})
        Me.PortableMediaPlayerToolStripMenuItem.Image = CType(resources.GetObject("PortableMediaPlayerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PortableMediaPlayerToolStripMenuItem.Name = "PortableMediaPlayerToolStripMenuItem"
        Me.PortableMediaPlayerToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PortableMediaPlayerToolStripMenuItem.Text = "Portable Media player"
        '
        'ArchosAV500ToolStripMenuItem
        '
        Me.ArchosAV500ToolStripMenuItem.Image = CType(resources.GetObject("ArchosAV500ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArchosAV500ToolStripMenuItem.Name = "ArchosAV500ToolStripMenuItem"
        Me.ArchosAV500ToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ArchosAV500ToolStripMenuItem.Text = "Archos AV500/GMini402 - AVI"
        '
        'ArchosAV700AVIToolStripMenuItem
        '
        Me.ArchosAV700AVIToolStripMenuItem.Image = CType(resources.GetObject("ArchosAV700AVIToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArchosAV700AVIToolStripMenuItem.Name = "ArchosAV700AVIToolStripMenuItem"
        Me.ArchosAV700AVIToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ArchosAV700AVIToolStripMenuItem.Text = "Archos AV700 - AVI"
        '
        'ArchosToolStripMenuItem
        '
        Me.ArchosToolStripMenuItem.Image = CType(resources.GetObject("ArchosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArchosToolStripMenuItem.Name = "ArchosToolStripMenuItem"
        Me.ArchosToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ArchosToolStripMenuItem.Text = "Archos 605 wifi"
        '
        'Archos605WifiHighQualityToolStripMenuItem
        '
        Me.Archos605WifiHighQualityToolStripMenuItem.Image = CType(resources.GetObject("Archos605WifiHighQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Archos605WifiHighQualityToolStripMenuItem.Name = "Archos605WifiHighQualityToolStripMenuItem"
        Me.Archos605WifiHighQualityToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.Archos605WifiHighQualityToolStripMenuItem.Text = "Archos 605 Wifi High Quality"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(228, 6)
        '
        'CreativeZenAVIToolStripMenuItem
        '
        Me.CreativeZenAVIToolStripMenuItem.Image = CType(resources.GetObject("CreativeZenAVIToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreativeZenAVIToolStripMenuItem.Name = "CreativeZenAVIToolStripMenuItem"
        Me.CreativeZenAVIToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.CreativeZenAVIToolStripMenuItem.Text = "Creative Zen Vision - AVI"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(228, 6)
        '
        'ZuneH264ToolStripMenuItem
        '
        Me.ZuneH264ToolStripMenuItem.Image = CType(resources.GetObject("ZuneH264ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ZuneH264ToolStripMenuItem.Name = "ZuneH264ToolStripMenuItem"
        Me.ZuneH264ToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ZuneH264ToolStripMenuItem.Text = "Zune (320x240) - WMV"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(228, 6)
        '
        'IRiverPMP100ToolStripMenuItem
        '
        Me.IRiverPMP100ToolStripMenuItem.Name = "IRiverPMP100ToolStripMenuItem"
        Me.IRiverPMP100ToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.IRiverPMP100ToolStripMenuItem.Text = "iRiver PMP100 (640x480) - AVI"
        '
        'WindowsMobileToolStripMenuItem
        '
        Me.WindowsMobileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PocketPCLowQualityToolStripMenuItem, Me.PocketPCMediumQualityToolStripMenuItem, Me.PocketPCHighQualityToolStripMenuItem, Me.ToolStripMenuItem11, Me.DellAximToolStripMenuItem, Me.DellAximX51v640x480WMVToolStripMenuItem, Me.ToolStripMenuItem12, Me.HPIPaqToolStripMenuItem, Me.HPIPaqH3000ToolStripMenuItem, Me.HPIPaqToolStripMenuItem1})
        Me.WindowsMobileToolStripMenuItem.Image = CType(resources.GetObject("WindowsMobileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsMobileToolStripMenuItem.Name = "WindowsMobileToolStripMenuItem"
        Me.WindowsMobileToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.WindowsMobileToolStripMenuItem.Text = "Windows Mobile"
        '
        'PocketPCLowQualityToolStripMenuItem
        '
        Me.PocketPCLowQualityToolStripMenuItem.Image = CType(resources.GetObject("PocketPCLowQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PocketPCLowQualityToolStripMenuItem.Name = "PocketPCLowQualityToolStripMenuItem"
        Me.PocketPCLowQualityToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.PocketPCLowQualityToolStripMenuItem.Text = "Pocket PC - WMV - Low quality"
        '
        'PocketPCMediumQualityToolStripMenuItem
        '
        Me.PocketPCMediumQualityToolStripMenuItem.Image = CType(resources.GetObject("PocketPCMediumQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PocketPCMediumQualityToolStripMenuItem.Name = "PocketPCMediumQualityToolStripMenuItem"
        Me.PocketPCMediumQualityToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.PocketPCMediumQualityToolStripMenuItem.Text = "Pocket PC - WMV - Medium quality"
        '
        'PocketPCHighQualityToolStripMenuItem
        '
        Me.PocketPCHighQualityToolStripMenuItem.Image = CType(resources.GetObject("PocketPCHighQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PocketPCHighQualityToolStripMenuItem.Name = "PocketPCHighQualityToolStripMenuItem"
        Me.PocketPCHighQualityToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.PocketPCHighQualityToolStripMenuItem.Text = "Pocket PC - WMV - High Quality"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(312, 6)
        '
        'DellAximToolStripMenuItem
        '
        Me.DellAximToolStripMenuItem.Image = CType(resources.GetObject("DellAximToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DellAximToolStripMenuItem.Name = "DellAximToolStripMenuItem"
        Me.DellAximToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.DellAximToolStripMenuItem.Text = "Dell Axim X51 (320x240) WMV"
        '
        'DellAximX51v640x480WMVToolStripMenuItem
        '
        Me.DellAximX51v640x480WMVToolStripMenuItem.Image = CType(resources.GetObject("DellAximX51v640x480WMVToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DellAximX51v640x480WMVToolStripMenuItem.Name = "DellAximX51v640x480WMVToolStripMenuItem"
        Me.DellAximX51v640x480WMVToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.DellAximX51v640x480WMVToolStripMenuItem.Text = "Dell Axim X51v (640x480) WMV"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(312, 6)
        '
        'HPIPaqToolStripMenuItem
        '
        Me.HPIPaqToolStripMenuItem.Image = CType(resources.GetObject("HPIPaqToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HPIPaqToolStripMenuItem.Name = "HPIPaqToolStripMenuItem"
        Me.HPIPaqToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.HPIPaqToolStripMenuItem.Text = "HP iPaq HW6500 series (240x240) WMV"
        '
        'HPIPaqH3000ToolStripMenuItem
        '
        Me.HPIPaqH3000ToolStripMenuItem.Image = CType(resources.GetObject("HPIPaqH3000ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HPIPaqH3000ToolStripMenuItem.Name = "HPIPaqH3000ToolStripMenuItem"
        Me.HPIPaqH3000ToolStripMenuItem.Size = New System.Drawing.Size(315, 22)
        Me.HPIPaqH3000ToolStripMenuItem.Text = "HP iPaq hx2000/rx3000/rx1900 (320x240) WMV"
        '
        'HPIPaqToolStripMenuItem1
        '
        Me.HPIPaqToolStripMenuItem1.Image = CType(resources.GetObject("HPIPaqToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.HPIPaqToolStripMenuItem1.Name = "HPIPaqToolStripMenuItem1"
        Me.HPIPaqToolStripMenuItem1.Size = New System.Drawing.Size(315, 22)
        Me.HPIPaqToolStripMenuItem1.Text = "HP iPaq hx4700 (640x480) WMV"
        '
        'HDVideoToolStripMenuItem
        '
        Me.HDVideoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HDAvi1980x1080ToolStripMenuItem, Me.HDMPEG21920x1080ToolStripMenuItem, Me.HDMPEG41920x1080ToolStripMenuItem, Me.HDWMV1920x1080ToolStripMenuItem, Me.ToolStripMenuItem16, Me.HDAVI1280x720ToolStripMenuItem, Me.HDMPEG21280xToolStripMenuItem, Me.HDMPEG41280x720ToolStripMenuItem, Me.HSWMV1280x720ToolStripMenuItem})
        Me.HDVideoToolStripMenuItem.Image = CType(resources.GetObject("HDVideoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDVideoToolStripMenuItem.Name = "HDVideoToolStripMenuItem"
        Me.HDVideoToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.HDVideoToolStripMenuItem.Text = "High Definition"
        '
        'HDAvi1980x1080ToolStripMenuItem
        '
        Me.HDAvi1980x1080ToolStripMenuItem.Image = CType(resources.GetObject("HDAvi1980x1080ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDAvi1980x1080ToolStripMenuItem.Name = "HDAvi1980x1080ToolStripMenuItem"
        Me.HDAvi1980x1080ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HDAvi1980x1080ToolStripMenuItem.Text = "HD AVI (1920x1080)"
        '
        'HDMPEG21920x1080ToolStripMenuItem
        '
        Me.HDMPEG21920x1080ToolStripMenuItem.Image = CType(resources.GetObject("HDMPEG21920x1080ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDMPEG21920x1080ToolStripMenuItem.Name = "HDMPEG21920x1080ToolStripMenuItem"
        Me.HDMPEG21920x1080ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HDMPEG21920x1080ToolStripMenuItem.Text = "HD MPEG2 (1920x1080)"
        '
        'HDMPEG41920x1080ToolStripMenuItem
        '
        Me.HDMPEG41920x1080ToolStripMenuItem.Image = CType(resources.GetObject("HDMPEG41920x1080ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDMPEG41920x1080ToolStripMenuItem.Name = "HDMPEG41920x1080ToolStripMenuItem"
        Me.HDMPEG41920x1080ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HDMPEG41920x1080ToolStripMenuItem.Text = "HD MPEG4 (1920x1080)"
        '
        'HDWMV1920x1080ToolStripMenuItem
        '
        Me.HDWMV1920x1080ToolStripMenuItem.Image = CType(resources.GetObject("HDWMV1920x1080ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDWMV1920x1080ToolStripMenuItem.Name = "HDWMV1920x1080ToolStripMenuItem"
        Me.HDWMV1920x1080ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HDWMV1920x1080ToolStripMenuItem.Text = "HD WMV (1920x1080)"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(193, 6)
        '
        'HDAVI1280x720ToolStripMenuItem
        '
        Me.HDAVI1280x720ToolStripMenuItem.Image = CType(resources.GetObject("HDAVI1280x720ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDAVI1280x720ToolStripMenuItem.Name = "HDAVI1280x720ToolStripMenuItem"
        Me.HDAVI1280x720ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HDAVI1280x720ToolStripMenuItem.Text = "HD AVI (1280x720)"
        '
        'HDMPEG21280xToolStripMenuItem
        '
        Me.HDMPEG21280xToolStripMenuItem.Image = CType(resources.GetObject("HDMPEG21280xToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDMPEG21280xToolStripMenuItem.Name = "HDMPEG21280xToolStripMenuItem"
        Me.HDMPEG21280xToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HDMPEG21280xToolStripMenuItem.Text = "HD MPEG2 (1280x720)"
        '
        'HDMPEG41280x720ToolStripMenuItem
        '
        Me.HDMPEG41280x720ToolStripMenuItem.Image = CType(resources.GetObject("HDMPEG41280x720ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDMPEG41280x720ToolStripMenuItem.Name = "HDMPEG41280x720ToolStripMenuItem"
        Me.HDMPEG41280x720ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HDMPEG41280x720ToolStripMenuItem.Text = "HD MPEG4 (1280x720)"
        '
        'HSWMV1280x720ToolStripMenuItem
        '
        Me.HSWMV1280x720ToolStripMenuItem.Image = CType(resources.GetObject("HSWMV1280x720ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HSWMV1280x720ToolStripMenuItem.Name = "HSWMV1280x720ToolStripMenuItem"
        Me.HSWMV1280x720ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HSWMV1280x720ToolStripMenuItem.Text = "HD WMV (1280x720)"
        '
        'InternetVideoToolStripMenuItem
        '
        Me.InternetVideoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FLVLowQualityToolStripMenuItem, Me.FLVMLediumQualityToolStripMenuItem, Me.FLVHighQualityToolStripMenuItem, Me.ToolStripMenuItem21, Me.OggTheoraLowQualityToolStripMenuItem, Me.OggTheoraMediumQualityToolStripMenuItem, Me.OggTheoraHighQualityToolStripMenuItem})
        Me.InternetVideoToolStripMenuItem.Image = CType(resources.GetObject("InternetVideoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InternetVideoToolStripMenuItem.Name = "InternetVideoToolStripMenuItem"
        Me.InternetVideoToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.InternetVideoToolStripMenuItem.Text = "Internet Video"
        '
        'FLVLowQualityToolStripMenuItem
        '
        Me.FLVLowQualityToolStripMenuItem.Image = CType(resources.GetObject("FLVLowQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FLVLowQualityToolStripMenuItem.Name = "FLVLowQualityToolStripMenuItem"
        Me.FLVLowQualityToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.FLVLowQualityToolStripMenuItem.Text = "FLV - Low quality"
        '
        'FLVMLediumQualityToolStripMenuItem
        '
        Me.FLVMLediumQualityToolStripMenuItem.Image = CType(resources.GetObject("FLVMLediumQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FLVMLediumQualityToolStripMenuItem.Name = "FLVMLediumQualityToolStripMenuItem"
        Me.FLVMLediumQualityToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.FLVMLediumQualityToolStripMenuItem.Text = "FLV - Medium Quality"
        '
        'FLVHighQualityToolStripMenuItem
        '
        Me.FLVHighQualityToolStripMenuItem.Image = CType(resources.GetObject("FLVHighQualityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FLVHighQualityToolStripMenuItem.Name = "FLVHighQualityToolStripMenuItem"
        Me.FLVHighQualityToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.FLVHighQualityToolStripMenuItem.Text = "FLV - High Quality"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(228, 6)
        '
        'OggTheoraLowQualityToolStripMenuItem
        '
        Me.OggTheoraLowQualityToolStripMenuItem.Name = "OggTheoraLowQualityToolStripMenuItem"
        Me.OggTheoraLowQualityToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.OggTheoraLowQualityToolStripMenuItem.Text = "OggTheora - Low Quality"
        '
        'OggTheoraMediumQualityToolStripMenuItem
        '
        Me.OggTheoraMediumQualityToolStripMenuItem.Name = "OggTheoraMediumQualityToolStripMenuItem"
        Me.OggTheoraMediumQualityToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.OggTheoraMediumQualityToolStripMenuItem.Text = "OggTheora - Medium Quality"
        '
        'OggTheoraHighQualityToolStripMenuItem
        '
        Me.OggTheoraHighQualityToolStripMenuItem.Name = "OggTheoraHighQualityToolStripMenuItem"
        Me.OggTheoraHighQualityToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.OggTheoraHighQualityToolStripMenuItem.Text = "OggTheora - High Quality"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(186, 6)
        '
        'UserDefinedToolStripMenuItem
        '
        Me.UserDefinedToolStripMenuItem.Image = CType(resources.GetObject("UserDefinedToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UserDefinedToolStripMenuItem.Name = "UserDefinedToolStripMenuItem"
        Me.UserDefinedToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.UserDefinedToolStripMenuItem.Text = "User defined"
        '
        'InformationToolStripMenuItem
        '
        Me.InformationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HomepageToolStripMenuItem, Me.UpdateToolStripMenuItem, Me.RegisterVideoConverterPlusToolStripMenuItem, Me.ToolStripMenuItem3, Me.AboutToolStripMenuItem})
        Me.InformationToolStripMenuItem.Name = "InformationToolStripMenuItem"
        Me.InformationToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.InformationToolStripMenuItem.Text = "Information"
        '
        'HomepageToolStripMenuItem
        '
        Me.HomepageToolStripMenuItem.Image = CType(resources.GetObject("HomepageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HomepageToolStripMenuItem.Name = "HomepageToolStripMenuItem"
        Me.HomepageToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.HomepageToolStripMenuItem.Text = "Homepage"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'RegisterVideoConverterPlusToolStripMenuItem
        '
        Me.RegisterVideoConverterPlusToolStripMenuItem.Name = "RegisterVideoConverterPlusToolStripMenuItem"
        Me.RegisterVideoConverterPlusToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.RegisterVideoConverterPlusToolStripMenuItem.Text = "Register Video Converter Plus!"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(229, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator3, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripButton3, Me.ToolStripSeparator2, Me.ToolStripButton5, Me.ToolStripSeparator4, Me.ToolStripButton6, Me.ToolStripSeparator5, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(745, 39)
        Me.ToolStrip1.TabIndex = 11
        Me.ToolStrip1.TabStop = True
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(79, 36)
        Me.ToolStripButton1.Text = "Add file"
        Me.ToolStripButton1.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(118, 36)
        Me.ToolStripButton2.Text = "Convert Video"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(79, 36)
        Me.ToolStripButton3.Text = "Cancel"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(91, 36)
        Me.ToolStripButton5.Text = "Clear List"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(132, 36)
        Me.ToolStripButton6.Text = "Output Directory"
        Me.ToolStripButton6.ToolTipText = "Open Output Directory"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(76, 36)
        Me.ToolStripButton4.Text = "About"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(662, 105)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Devices"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(58, 46)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox1.Location = New System.Drawing.Point(58, 19)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(489, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'smallPic
        '
        Me.smallPic.ImageStream = CType(resources.GetObject("smallPic.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.smallPic.TransparentColor = System.Drawing.Color.Transparent
        Me.smallPic.Images.SetKeyName(0, "movie16.ico")
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.ListView1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox4)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Panel2.Controls.Add(Me.picVideo)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PictureBox3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PanelControl)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PanelConvert)
        Me.SplitContainer2.Panel2MinSize = 100
        Me.SplitContainer2.Size = New System.Drawing.Size(739, 306)
        Me.SplitContainer2.SplitterDistance = 489
        Me.SplitContainer2.TabIndex = 28
        '
        'ListView1
        '
        Me.ListView1.AllowDrop = True
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader4})
        Me.ListView1.ContextMenuStrip = Me.ContextList
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(489, 306)
        Me.ListView1.SmallImageList = Me.smallPic
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "FileName"
        Me.ColumnHeader2.Width = 198
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Start"
        Me.ColumnHeader3.Width = 58
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "End"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Audio ID"
        Me.ColumnHeader5.Width = 52
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Progress"
        Me.ColumnHeader4.Width = 98
        '
        'ContextList
        '
        Me.ContextList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAllToolStripMenuItem, Me.UnselectAllToolStripMenuItem})
        Me.ContextList.Name = "ContextList"
        Me.ContextList.Size = New System.Drawing.Size(137, 48)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'UnselectAllToolStripMenuItem
        '
        Me.UnselectAllToolStripMenuItem.Name = "UnselectAllToolStripMenuItem"
        Me.UnselectAllToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.UnselectAllToolStripMenuItem.Text = "Unselect All"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(489, 306)
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'picVideo
        '
        Me.picVideo.BackColor = System.Drawing.Color.Black
        Me.picVideo.Location = New System.Drawing.Point(36, 71)
        Me.picVideo.Name = "picVideo"
        Me.picVideo.Size = New System.Drawing.Size(174, 165)
        Me.picVideo.TabIndex = 77
        Me.picVideo.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(5, 65)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(236, 177)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 76
        Me.PictureBox3.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.LabelVideoCodec)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(246, 34)
        Me.Panel2.TabIndex = 56
        Me.Panel2.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel6.Controls.Add(Me.ComboBox2)
        Me.Panel6.Location = New System.Drawing.Point(184, -1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(59, 34)
        Me.Panel6.TabIndex = 12
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.DropDownWidth = 212
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(5, 7)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(49, 21)
        Me.ComboBox2.TabIndex = 11
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Location = New System.Drawing.Point(-1, -1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(39, 34)
        Me.Panel4.TabIndex = 11
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 30)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(38, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 9
        '
        'LabelVideoCodec
        '
        Me.LabelVideoCodec.AutoSize = True
        Me.LabelVideoCodec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVideoCodec.Location = New System.Drawing.Point(38, 2)
        Me.LabelVideoCodec.Name = "LabelVideoCodec"
        Me.LabelVideoCodec.Size = New System.Drawing.Size(0, 13)
        Me.LabelVideoCodec.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.LabelAudioCodec)
        Me.Panel1.Location = New System.Drawing.Point(0, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(246, 34)
        Me.Panel1.TabIndex = 57
        Me.Panel1.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel7.Controls.Add(Me.ComboBox3)
        Me.Panel7.Location = New System.Drawing.Point(184, -1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(59, 34)
        Me.Panel7.TabIndex = 20
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.DropDownWidth = 212
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(5, 7)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(49, 21)
        Me.ComboBox3.TabIndex = 19
        Me.ToolTipAudioTrack.SetToolTip(Me.ComboBox3, "You can choose the audio Stream that you want to convert. Usefull for MKV files o" & _
                "r Vob files")
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel5.Controls.Add(Me.PictureBox5)
        Me.Panel5.Location = New System.Drawing.Point(-1, -1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(39, 34)
        Me.Panel5.TabIndex = 19
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(5, 2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(29, 31)
        Me.PictureBox5.TabIndex = 16
        Me.PictureBox5.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(39, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 13)
        Me.Label6.TabIndex = 17
        '
        'LabelAudioCodec
        '
        Me.LabelAudioCodec.AutoSize = True
        Me.LabelAudioCodec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAudioCodec.Location = New System.Drawing.Point(39, 3)
        Me.LabelAudioCodec.Name = "LabelAudioCodec"
        Me.LabelAudioCodec.Size = New System.Drawing.Size(0, 13)
        Me.LabelAudioCodec.TabIndex = 16
        '
        'PanelControl
        '
        Me.PanelControl.Controls.Add(Me.PictureBox9)
        Me.PanelControl.Controls.Add(Me.NumericUpDown2)
        Me.PanelControl.Controls.Add(Me.NumericUpDown1)
        Me.PanelControl.Controls.Add(Me.MaskedTextBox2)
        Me.PanelControl.Controls.Add(Me.MaskedTextBox1)
        Me.PanelControl.Controls.Add(Me.Label3)
        Me.PanelControl.Controls.Add(Me.Label2)
        Me.PanelControl.Controls.Add(Me.TrackBar1)
        Me.PanelControl.Location = New System.Drawing.Point(0, 253)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(245, 52)
        Me.PanelControl.TabIndex = 50
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(14, 8)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox9.TabIndex = 64
        Me.PictureBox9.TabStop = False
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(217, 29)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(19, 20)
        Me.NumericUpDown2.TabIndex = 62
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(89, 29)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(19, 20)
        Me.NumericUpDown1.TabIndex = 61
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Location = New System.Drawing.Point(167, 29)
        Me.MaskedTextBox2.Mask = "00:00:00"
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.ReadOnly = True
        Me.MaskedTextBox2.Size = New System.Drawing.Size(49, 20)
        Me.MaskedTextBox2.TabIndex = 60
        Me.MaskedTextBox2.Text = "000000"
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaskedTextBox1.Location = New System.Drawing.Point(43, 29)
        Me.MaskedTextBox1.Mask = "00:00:00"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.ReadOnly = True
        Me.MaskedTextBox1.Size = New System.Drawing.Size(49, 20)
        Me.MaskedTextBox1.TabIndex = 59
        Me.MaskedTextBox1.Text = "000000"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(114, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 15)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "End:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(1, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 14)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Start:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(33, 4)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(203, 45)
        Me.TrackBar1.TabIndex = 56
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'PanelConvert
        '
        Me.PanelConvert.Controls.Add(Me.TableLayoutPanel2)
        Me.PanelConvert.Controls.Add(Me.CheckBox2)
        Me.PanelConvert.Controls.Add(Me.PictureBox1)
        Me.PanelConvert.Controls.Add(Me.Label13)
        Me.PanelConvert.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelConvert.Location = New System.Drawing.Point(0, 185)
        Me.PanelConvert.Name = "PanelConvert"
        Me.PanelConvert.Size = New System.Drawing.Size(246, 121)
        Me.PanelConvert.TabIndex = 53
        Me.PanelConvert.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.92308!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 63.07692!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ProgressBar1, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 57)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(246, 64)
        Me.TableLayoutPanel2.TabIndex = 21
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Location = New System.Drawing.Point(3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 16)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Done:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(93, 51)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 10)
        Me.ProgressBar1.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(3, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 16)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Progress:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(93, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 16)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "00:00:00"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(93, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 16)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "0 %"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Location = New System.Drawing.Point(3, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 16)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Time elapsed:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Location = New System.Drawing.Point(3, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 16)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Fps:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(93, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 16)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "0 Fps"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(5, 22)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(179, 17)
        Me.CheckBox2.TabIndex = 13
        Me.CheckBox2.Text = "preview video during conversion"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(162, 19)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Conversion running"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 522)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(745, 20)
        Me.StatusStrip1.TabIndex = 29
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(68, 15)
        Me.ToolStripStatusLabel1.Text = "Northwind Media"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(4, 15)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 745.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.StatusStrip1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 63)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 210.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(745, 542)
        Me.TableLayoutPanel1.TabIndex = 17
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 315)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(739, 204)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 30
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.CheckBox3)
        Me.TabPage1.Controls.Add(Me.PictureBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.comboFormat)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(731, 178)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Output Format"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(187, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 23)
        Me.Button3.TabIndex = 46
        Me.ToolTipAudioTrack.SetToolTip(Me.Button3, "Save current settings as new custom profile")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(105, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 23)
        Me.Button2.TabIndex = 45
        Me.Button2.Text = "Profiles"
        Me.ToolTipAudioTrack.SetToolTip(Me.Button2, "Show available profiles")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(527, 17)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(122, 17)
        Me.CheckBox3.TabIndex = 44
        Me.CheckBox3.Text = "Include Audio Track"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(490, 10)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(29, 31)
        Me.PictureBox6.TabIndex = 43
        Me.PictureBox6.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.ComboAudioBitRate)
        Me.GroupBox3.Controls.Add(Me.ComboChannel)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.ComboFrequency)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.ComboAudio)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Location = New System.Drawing.Point(490, 38)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(230, 133)
        Me.GroupBox3.TabIndex = 42
        Me.GroupBox3.TabStop = False
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(18, 106)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(82, 13)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "BitRate:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ComboAudioBitRate
        '
        Me.ComboAudioBitRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAudioBitRate.FormattingEnabled = True
        Me.ComboAudioBitRate.Items.AddRange(New Object() {"8", "11", "12.2", "13", "24", "32", "48", "56", "64", "96", "112", "128", "160", "192", "224", "256", "384", "448"})
        Me.ComboAudioBitRate.Location = New System.Drawing.Point(106, 103)
        Me.ComboAudioBitRate.Name = "ComboAudioBitRate"
        Me.ComboAudioBitRate.Size = New System.Drawing.Size(107, 21)
        Me.ComboAudioBitRate.TabIndex = 35
        '
        'ComboChannel
        '
        Me.ComboChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboChannel.FormattingEnabled = True
        Me.ComboChannel.Items.AddRange(New Object() {"1", "2"})
        Me.ComboChannel.Location = New System.Drawing.Point(106, 76)
        Me.ComboChannel.Name = "ComboChannel"
        Me.ComboChannel.Size = New System.Drawing.Size(107, 21)
        Me.ComboChannel.TabIndex = 34
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label24.Location = New System.Drawing.Point(18, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(82, 13)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "Channel:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ComboFrequency
        '
        Me.ComboFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboFrequency.FormattingEnabled = True
        Me.ComboFrequency.Items.AddRange(New Object() {"8000", "11025", "12000", "16000", "22050", "24000", "32000", "44100", "48000"})
        Me.ComboFrequency.Location = New System.Drawing.Point(106, 48)
        Me.ComboFrequency.Name = "ComboFrequency"
        Me.ComboFrequency.Size = New System.Drawing.Size(107, 21)
        Me.ComboFrequency.TabIndex = 30
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 14)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Frequency:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ComboAudio
        '
        Me.ComboAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAudio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboAudio.FormattingEnabled = True
        Me.ComboAudio.Items.AddRange(New Object() {"Avi", "Flv", "iPod", "iPhone", "Mp4 ", "Psp", "3gp", "Mp3 (Audio Only)"})
        Me.ComboAudio.Location = New System.Drawing.Point(106, 20)
        Me.ComboAudio.Name = "ComboAudio"
        Me.ComboAudio.Size = New System.Drawing.Size(107, 22)
        Me.ComboAudio.TabIndex = 28
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 14)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Codec:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'comboFormat
        '
        Me.comboFormat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboFormat.FormattingEnabled = True
        Me.comboFormat.ItemHeight = 14
        Me.comboFormat.Items.AddRange(New Object() {"3g2", "3gp", "Audio Only", "Avi", "DVD (NTSC format)", "DVD (PAL format)", "Flv", "iPad", "iPhone", "iPod", "Mp4", "Mpeg1", "Mpeg2", "OggTheora", "Ps3", "Psp", "Wmv", "Zune"})
        Me.comboFormat.Location = New System.Drawing.Point(9, 27)
        Me.comboFormat.Name = "comboFormat"
        Me.comboFormat.Size = New System.Drawing.Size(206, 144)
        Me.comboFormat.Sorted = True
        Me.comboFormat.TabIndex = 41
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.VideoCoderX)
        Me.GroupBox2.Controls.Add(Me.chkInterlace)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.NumericBitRate)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.PictureBox8)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.ComboFps)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.ComboAspect)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.ButtonManulVideoSize)
        Me.GroupBox2.Controls.Add(Me.ComboSize)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.ComboVideo)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(240, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(230, 165)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        '
        'VideoCoderX
        '
        Me.VideoCoderX.Enabled = True
        Me.VideoCoderX.Location = New System.Drawing.Point(13, 42)
        Me.VideoCoderX.Name = "VideoCoderX"
        Me.VideoCoderX.OcxState = CType(resources.GetObject("VideoCoderX.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VideoCoderX.Size = New System.Drawing.Size(36, 32)
        Me.VideoCoderX.TabIndex = 56
        '
        'chkInterlace
        '
        Me.chkInterlace.Location = New System.Drawing.Point(106, 141)
        Me.chkInterlace.Name = "chkInterlace"
        Me.chkInterlace.Size = New System.Drawing.Size(110, 17)
        Me.chkInterlace.TabIndex = 47
        Me.chkInterlace.Text = "DeInterlace"
        Me.chkInterlace.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(165, 113)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 22)
        Me.Button1.TabIndex = 55
        Me.Button1.Text = "."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NumericBitRate
        '
        Me.NumericBitRate.Location = New System.Drawing.Point(106, 114)
        Me.NumericBitRate.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericBitRate.Name = "NumericBitRate"
        Me.NumericBitRate.ReadOnly = True
        Me.NumericBitRate.Size = New System.Drawing.Size(57, 20)
        Me.NumericBitRate.TabIndex = 54
        Me.NumericBitRate.Value = New Decimal(New Integer() {1152, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(188, 116)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "kbps"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(6, 1)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 30)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 52
        Me.PictureBox8.TabStop = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 116)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(94, 18)
        Me.Label22.TabIndex = 51
        Me.Label22.Text = "Bitrate:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ComboFps
        '
        Me.ComboFps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboFps.FormattingEnabled = True
        Me.ComboFps.Items.AddRange(New Object() {"Avi", "Flv", "iPod", "iPhone", "Mp4 ", "Psp", "3gp", "Mp3 (Audio Only)"})
        Me.ComboFps.Location = New System.Drawing.Point(106, 89)
        Me.ComboFps.Name = "ComboFps"
        Me.ComboFps.Size = New System.Drawing.Size(107, 21)
        Me.ComboFps.TabIndex = 49
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(9, 92)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(91, 13)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "Fps:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ComboAspect
        '
        Me.ComboAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAspect.FormattingEnabled = True
        Me.ComboAspect.Items.AddRange(New Object() {"Avi", "Flv", "iPod", "iPhone", "Mp4 ", "Psp", "3gp", "Mp3 (Audio Only)"})
        Me.ComboAspect.Location = New System.Drawing.Point(106, 65)
        Me.ComboAspect.Name = "ComboAspect"
        Me.ComboAspect.Size = New System.Drawing.Size(107, 21)
        Me.ComboAspect.TabIndex = 47
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(13, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 13)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Aspect:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ButtonManulVideoSize
        '
        Me.ButtonManulVideoSize.Image = CType(resources.GetObject("ButtonManulVideoSize.Image"), System.Drawing.Image)
        Me.ButtonManulVideoSize.Location = New System.Drawing.Point(191, 41)
        Me.ButtonManulVideoSize.Name = "ButtonManulVideoSize"
        Me.ButtonManulVideoSize.Size = New System.Drawing.Size(22, 22)
        Me.ButtonManulVideoSize.TabIndex = 45
        Me.ButtonManulVideoSize.Text = "."
        Me.ButtonManulVideoSize.UseVisualStyleBackColor = True
        '
        'ComboSize
        '
        Me.ComboSize.DropDownHeight = 110
        Me.ComboSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSize.DropDownWidth = 120
        Me.ComboSize.FormattingEnabled = True
        Me.ComboSize.IntegralHeight = False
        Me.ComboSize.Items.AddRange(New Object() {"Avi", "Flv", "iPod", "iPhone", "Mp4 ", "Psp", "3gp", "Mp3 (Audio Only)"})
        Me.ComboSize.Location = New System.Drawing.Point(106, 41)
        Me.ComboSize.Name = "ComboSize"
        Me.ComboSize.Size = New System.Drawing.Size(83, 21)
        Me.ComboSize.TabIndex = 44
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 14)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "Size:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ComboVideo
        '
        Me.ComboVideo.DropDownHeight = 120
        Me.ComboVideo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboVideo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboVideo.FormattingEnabled = True
        Me.ComboVideo.IntegralHeight = False
        Me.ComboVideo.Items.AddRange(New Object() {"Avi", "Flv", "iPod", "iPhone", "Mp4 ", "Psp", "3gp", "Mp3 (Audio Only)"})
        Me.ComboVideo.Location = New System.Drawing.Point(106, 16)
        Me.ComboVideo.Name = "ComboVideo"
        Me.ComboVideo.Size = New System.Drawing.Size(107, 22)
        Me.ComboVideo.TabIndex = 42
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 14)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "Codec:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 14)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Output format:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.PictureBox7)
        Me.TabPage2.Controls.Add(Me.checkFilePath)
        Me.TabPage2.Controls.Add(Me.ButtonPath)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(731, 178)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Parameters"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(17, 25)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(123, 133)
        Me.PictureBox7.TabIndex = 24
        Me.PictureBox7.TabStop = False
        '
        'checkFilePath
        '
        Me.checkFilePath.AutoSize = True
        Me.checkFilePath.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkFilePath.Location = New System.Drawing.Point(160, 35)
        Me.checkFilePath.Name = "checkFilePath"
        Me.checkFilePath.Size = New System.Drawing.Size(151, 18)
        Me.checkFilePath.TabIndex = 23
        Me.checkFilePath.Text = "Save in the file's directory"
        Me.checkFilePath.UseVisualStyleBackColor = True
        '
        'ButtonPath
        '
        Me.ButtonPath.Location = New System.Drawing.Point(676, 82)
        Me.ButtonPath.Name = "ButtonPath"
        Me.ButtonPath.Size = New System.Drawing.Size(45, 19)
        Me.ButtonPath.TabIndex = 22
        Me.ButtonPath.Text = "..."
        Me.ButtonPath.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(160, 82)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(510, 20)
        Me.TextBox1.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(157, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 14)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Output path:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(731, 178)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Log"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(3, 3)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(725, 160)
        Me.ListBox1.TabIndex = 0
        '
        'ToolTipAudioTrack
        '
        Me.ToolTipAudioTrack.IsBalloon = True
        Me.ToolTipAudioTrack.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'imageDevices
        '
        Me.imageDevices.ImageStream = CType(resources.GetObject("imageDevices.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageDevices.TransparentColor = System.Drawing.Color.Transparent
        Me.imageDevices.Images.SetKeyName(0, "apple tv_16.png")
        Me.imageDevices.Images.SetKeyName(1, "generalvideo.png")
        Me.imageDevices.Images.SetKeyName(2, "HD_16.png")
        Me.imageDevices.Images.SetKeyName(3, "iphone_16.png")
        Me.imageDevices.Images.SetKeyName(4, "ipod16.png")
        Me.imageDevices.Images.SetKeyName(5, "mobile phone_16.png")
        Me.imageDevices.Images.SetKeyName(6, "portable media_16.png")
        Me.imageDevices.Images.SetKeyName(7, "ps3.png")
        Me.imageDevices.Images.SetKeyName(8, "windows mobile_16.png")
        Me.imageDevices.Images.SetKeyName(9, "xbox_16.png")
        '
        'TimerCheckLicence
        '
        Me.TimerCheckLicence.Interval = 30000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 605)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(760, 640)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Free Video Converter"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ContextList.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVideo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelConvert.ResumeLayout(False)
        Me.PanelConvert.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.VideoCoderX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericBitRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
