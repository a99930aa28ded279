Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboChannel As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpUsToTranslateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTipAudioTrack As System.Windows.Forms.ToolTip
    Friend WithEvents ConvertVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnselectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents imageDevices As System.Windows.Forms.ImageList
    Friend WithEvents ProfilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPhoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppleTVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyPSPPS3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XboxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMobileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortableMediaPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HDVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPod320x240ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPod320x240MPEG4MediumQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPod320x240MPEG4LowQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IPod640x320ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPod640x480MPEG4MediumQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPod640x480MPEG4LowQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IPodTouchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPodTouchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPodTouchToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPodTouch320x240ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPhone320x240ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPhone480x320ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPhone640x480ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPhoneWidScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppltTVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppltTV640x480MPEG4MediumQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppleTV640x480MPEG4LowQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AppleTV1280x720H264ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PS31920x1080H264ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PS31280x720H264ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PS3720x480H263ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator

End Class
