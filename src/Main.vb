' Declares the main window as a Windows Forms form. It has fields for a menu bar with file,
' information and preset submenus, a toolbar, a list view with column headers, picture boxes, a
' status bar, and tab pages of video, audio and output-path settings. Every control field is
' Friend WithEvents, so any member of Main can bind handlers to it with a Handles clause. After
' the controls come private fields that start at their type defaults and carry values between
' handlers: an integer, two Boolean flags, a string, an outFormat value and an array of progress
' bars.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field unhooks the Handles-bound handlers from the
    ''' old object and hooks them to the new one. This holds for every WithEvents field in this
    ''' class, so replacing a control at run time keeps its handlers working.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each ToolStripSeparator field, here and further down, only draws a divider between
    ''' neighbouring items and carries no command of its own.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HomepageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' The toolbar buttons are numbered rather than named. Their names alone therefore do not say
    ''' which command each one fires; that depends on their Handles bindings.
    ''' </summary>
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The paths from this dialog are meaningful only when ShowDialog returns DialogResult.OK. When
    ''' Multiselect is on, FileNames holds every chosen file and FileName holds only the first.
    ''' </summary>
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Images in an ImageList are reached by index or key. An item's ImageIndex outside the list's
    ''' count draws no image.
    ''' </summary>
    Friend WithEvents smallPic As System.Windows.Forms.ImageList
    Friend WithEvents ClearFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Each ListViewItem's SubItems line up with columns by their position in the Columns
    ''' collection. They do not follow the numbers in the ColumnHeader field names.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' SelectedPath is meaningful only after ShowDialog returns DialogResult.OK. If the user
    ''' cancels, it keeps whatever value it had before.
    ''' </summary>
    Friend WithEvents FB As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents checkFilePath As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonPath As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboFps As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboAspect As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ButtonManulVideoSize As System.Windows.Forms.Button
    Friend WithEvents ComboSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboVideo As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name, this field is declared as a ListBox. Its items and selection follow
    ''' ListBox members such as SelectedIndex and SelectedItems, and it has no drop-down or editable
    ''' text.
    ''' </summary>
    Friend WithEvents comboFormat As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboAudio As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between Minimum and Maximum. Assigning a value outside
    ''' that range throws ArgumentOutOfRangeException, so a number taken from elsewhere must be
    ''' clamped first. For example, 5000 with a Maximum of 4000 throws.
    ''' </summary>
    Friend WithEvents NumericBitRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboAudioBitRate As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each device preset in the menus from here on is a separate ToolStripMenuItem field. Adding a
    ''' preset therefore means adding another field of this kind.
    ''' </summary>
    Friend WithEvents PSP368x208XVIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSP368x208H264ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSP368x208XVIDHighQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSP720x480H264HighQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSP480x272H264ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Xbox360ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Xbox360HD1280x720H264ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Xbox360HD1280x720MPEG4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents XbToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Xbox360MCEHD1280x720AVIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DellAximToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DellAximX51v640x480WMVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PocketPCLowQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PocketPCMediumQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PocketPCHighQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HPIPaqToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HPIPaqH3000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HPIPaqToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchosAV500ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchosAV700AVIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CreativeZenAVIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZuneH264ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IRiverPMP100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HDAvi1980x1080ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HDMPEG21920x1080ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HDMPEG41920x1080ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HDWMV1920x1080ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HDAVI1280x720ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HDMPEG21280xToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HDMPEG41280x720ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HSWMV1280x720ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FLVLowQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FLVMLediumQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FLVHighQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread and only while Enabled is True.
    ''' Its handlers can touch the form's controls directly without Invoke, but a long handler
    ''' freezes the window.
    ''' </summary>
    Friend WithEvents TimerCheckLicence As System.Windows.Forms.Timer
    Friend WithEvents OggTheoraMediumQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OggTheoraHighQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IPhone4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MobilePhoneToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AndroidToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlackBerryToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GPP2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Unlike the numbered separator fields around it, this numbered field is a ToolStripMenuItem,
    ''' so it can hold sub-items and raise Click.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTCTatooToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTCHeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTCDroidErisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTCDesireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlackBerryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlackBerryMPEG4VideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlackBerryStormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlackBerryBoldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HTCGooglePhoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTCGooglePhoneHighQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level makes this field Private. The array stays Nothing until it is sized with
    ''' ReDim or assigned, so indexing it before then throws NullReferenceException.
    ''' </summary>
    Dim _progressBars() As ProgressBar

    ''' <summary>
    ''' Starts as Nothing. The &amp; operator treats Nothing as an empty string, but calling a
    ''' String method on it before assignment throws.
    ''' </summary>
    Private RepInit As String

    ''' <summary>
    ''' Starts at 0, so a read before any assignment points at the first position of whatever it
    ''' indexes.
    ''' </summary>
    Dim myIndexConvert As Integer
    ''' <summary>
    ''' Starts as False. The field is shared by all handlers of this form and persists until it is
    ''' set again, not per call.
    ''' </summary>
    Dim isConverting As Boolean
    ''' <summary>
    ''' Holds the default value of outFormat until assigned: Nothing for a reference type, or zero
    ''' or empty for a value type.
    ''' </summary>
    Dim myOutFormat As outFormat


    ''' <summary>
    ''' Starts as False. Once set to True it stays True until a handler clears it, so it must be
    ''' reset before it is checked again.
    ''' </summary>
    Dim mcancelConversion As Boolean
End Class
