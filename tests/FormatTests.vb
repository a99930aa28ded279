' The output formats' lists and recommended values, the lists that follow the codecs, the settings
' each format keeps, and every device profile entry.
Public Class FormatTests
    Implements IDisposable

    ' The codec names that launchTranscode maps to numbers.
    Private ReadOnly knownCodecs As String() = {"DIVX", "DIVX5", "DV Digital Video", "H.263", "MPEG-4", "MS-Mpeg4-V1", "MS-Mpeg4-V2", "WMV7", "WMV8", "WMV9", "FLV", "MPEG-1", "MPEG-2", "THEORA", "AC3", "MP2", "MP3", "AAC", "WMA", "WAV", "AMR Narrow band", "AMR Wide band", "OGG"}

    ' Each device profile entry: the menu item, then the format, video codec, size, fps, bitrate,
    ' audio codec, frequency, channel and audio bitrate that it selects ("-": none, as for the
    ' "Stereo" text of the iPad entries).
    Private ReadOnly profiles As String() = {
        "HDAvi1980x1080ToolStripMenuItem|Avi|MS-Mpeg4-V2|1920 x 1080|30|8000|MP3|44100|2|160",
        "HDAVI1280x720ToolStripMenuItem|Avi|MS-Mpeg4-V2|1280 x 720|30|6000|MP3|44100|2|160",
        "HDMPEG21920x1080ToolStripMenuItem|Mpeg2|MPEG-2|1920 x 1080|29.97|9000|AC3|48000|2|448",
        "HDMPEG21280xToolStripMenuItem|Mpeg2|MPEG-2|1280 x 720|29.97|9000|AC3|48000|2|448",
        "HDMPEG41920x1080ToolStripMenuItem|Mp4|MPEG-4|1920 x 1080|30|8000|AAC|44100|1|160",
        "HDMPEG41280x720ToolStripMenuItem|Mp4|MPEG-4|1280 x 720|30|8000|AAC|44100|1|160",
        "HSWMV1280x720ToolStripMenuItem|Wmv|WMV8|1280 x 720|30|6000|WMA|48000|2|160",
        "HDWMV1920x1080ToolStripMenuItem|Wmv|WMV8|1920 x 1080|30|8000|WMA|48000|2|160",
        "IPod320x240ToolStripMenuItem|iPod|MPEG-4|320 x 240|25|900|AAC|44100|1|160",
        "IPod320x240MPEG4MediumQualityToolStripMenuItem|iPod|MPEG-4|320 x 240|25|700|AAC|44100|1|128",
        "IPod320x240MPEG4LowQualityToolStripMenuItem|iPod|MPEG-4|320 x 240|25|384|AAC|44100|1|96",
        "IPod640x320ToolStripMenuItem|iPod|MPEG-4|640 x 480|25|1000|AAC|44100|1|160",
        "IPod640x480MPEG4MediumQualityToolStripMenuItem|iPod|MPEG-4|640 x 480|25|700|AAC|44100|1|128",
        "IPod640x480MPEG4LowQualityToolStripMenuItem|iPod|MPEG-4|640 x 480|25|512|AAC|44100|1|80",
        "IPodTouchToolStripMenuItem|iPod|MPEG-4|480 x 320|25|900|AAC|44100|1|128",
        "IPodTouchToolStripMenuItem1|iPod|MPEG-4|640 x 480|25|1000|AAC|44100|1|128",
        "IPodTouchToolStripMenuItem2|iPod|MPEG-4|720 x 406|25|900|AAC|44100|1|160",
        "IPodTouch320x240ToolStripMenuItem|iPod|MPEG-4|320 x 240|25|765|AAC|44100|1|128",
        "IPhone320x240ToolStripMenuItem|iPhone|MPEG-4|320 x 240|25|1000|AAC|44100|1|128",
        "IPad640x480MPEG4HighQualityToolStripMenuItem|iPad|MPEG-4|640 x 480|25|2500|AAC|44100|-|128",
        "IPad640x480MPEG4MediumQualityToolStripMenuItem|iPad|MPEG-4|640 x 480|25|1200|AAC|44100|-|128",
        "IPad640x480MPEG4LowQualityToolStripMenuItem|iPad|MPEG-4|640 x 480|25|750|AAC|44100|-|96",
        "OggTheoraLowQualityToolStripMenuItem|OggTheora|THEORA|320 x 240|25|384|OGG|44100|2|64",
        "OggTheoraMediumQualityToolStripMenuItem|OggTheora|THEORA|320 x 240|25|512|OGG|44100|2|96",
        "OggTheoraHighQualityToolStripMenuItem|OggTheora|THEORA|640 x 480|25|728|OGG|44100|2|128",
        "IPhone4ToolStripMenuItem|iPhone|MPEG-4|960 x 640|30|900|AAC|44100|1|128",
        "ToolStripMenuItem24|Mp4|MPEG-4|720 x 480|23.976|1500|AAC|44100|1|128",
        "HTCTatooToolStripMenuItem|Mp4|MPEG-4|480 x 320|15|1200|AAC|44100|1|128",
        "HTCHeroToolStripMenuItem|Mp4|MPEG-4|480 x 320|15|1200|AAC|44100|1|128",
        "HTCDroidErisToolStripMenuItem|Mp4|MPEG-4|480 x 320|15|1200|AAC|44100|1|128",
        "HTCDesireToolStripMenuItem|Mp4|MPEG-4|720 x 480|23.976|1500|AAC|44100|1|128",
        "HTCGooglePhoneToolStripMenuItem|Mp4|MPEG-4|480 x 320|25|384|AAC|44100|1|96",
        "HTCGooglePhoneHighQualityToolStripMenuItem|Mp4|MPEG-4|480 x 320|25|600|AAC|44100|1|128",
        "BlackBerryToolStripMenuItem|Avi|H.263|176 x 144|24|300|MP3|44100|2|80",
        "BlackBerryMPEG4VideoToolStripMenuItem|Mp4|MPEG-4|320 x 240|24|300|AAC|44100|1|80",
        "BlackBerryStormToolStripMenuItem|Wmv|WMV8|480 x 360|15|256|WMA|44100|2|96",
        "BlackBerryBoldToolStripMenuItem|Wmv|WMV8|480 x 320|15|256|WMA|44100|2|96",
        "GPP2ToolStripMenuItem|3gp|H.263|176 x 144|12.5|144|AMR Narrow band|8000|1|12.2",
        "AppltTVToolStripMenuItem|Mp4|MPEG-4|640 x 480|30|2500|AAC|44100|2|160",
        "AppltTV640x480MPEG4MediumQualityToolStripMenuItem|Mp4|MPEG-4|640 x 480|30|1500|AAC|44100|2|128",
        "AppleTV640x480MPEG4LowQualityToolStripMenuItem|Mp4|MPEG-4|640 x 480|30|800|AAC|44100|2|96",
        "AppleTV1280x720H264ToolStripMenuItem|Mp4|MPEG-4|1280 x 720|30|5000|AAC|48000|2|160",
        "ArchosAV500ToolStripMenuItem|Avi|DIVX|320 x 240|25|700|MP3|44100|2|128",
        "ArchosAV700AVIToolStripMenuItem|Avi|DIVX|640 x 480|25|1200|MP3|44100|2|128",
        "ArchosToolStripMenuItem|Avi|DIVX|640 x 480|25|900|MP3|44100|2|128",
        "Archos605WifiHighQualityToolStripMenuItem|Avi|DIVX|720 x 480|30|2500|MP3|44100|2|192",
        "CreativeZenAVIToolStripMenuItem|Avi|DIVX|320 x 240|25|800|MP3|44100|2|128",
        "DVDPALToolStripMenuItem|DVD (PAL format)|MPEG-2|720 x 576|25|6000|AC3|48000|2|384",
        "DVDNTSCToolStripMenuItem|DVD (NTSC format)|MPEG-2|720 x 480|29.97|6000|AC3|48000|2|384",
        "DivXMovieToolStripMenuItem|Avi|DIVX|640 x 480|25|1500|MP3|44100|2|128",
        "WMVMovieToolStripMenuItem|Wmv|WMV8|640 x 480|25|1500|WMA|44100|2|128",
        "MPEG1MovieToolStripMenuItem|Mpeg1|MPEG-1|352 x 288|25|1150|MP2|44100|2|224",
        "DellAximToolStripMenuItem|Wmv|WMV8|320 x 240|25|384|WMA|44100|2|96",
        "DellAximX51v640x480WMVToolStripMenuItem|Wmv|WMV8|640 x 480|25|768|WMA|44100|2|128",
        "FLVLowQualityToolStripMenuItem|Flv|FLV|320 x 240|25|300|MP3|22050|2|64",
        "FLVMLediumQualityToolStripMenuItem|Flv|FLV|320 x 240|25|500|MP3|44100|2|96",
        "FLVHighQualityToolStripMenuItem|Flv|FLV|640 x 480|25|1000|MP3|44100|2|128",
        "HPIPaqToolStripMenuItem|Wmv|WMV8|240 x 240|15|256|WMA|44100|2|64",
        "HPIPaqH3000ToolStripMenuItem|Wmv|WMV8|320 x 240|25|384|WMA|44100|2|96",
        "HPIPaqToolStripMenuItem1|Wmv|WMV8|640 x 480|25|768|WMA|44100|2|128",
        "IPhone480x320ToolStripMenuItem|iPhone|MPEG-4|480 x 320|30|900|AAC|44100|2|128",
        "IPhone640x480ToolStripMenuItem|iPhone|MPEG-4|640 x 480|30|1000|AAC|44100|2|128",
        "IPhoneWidScreenToolStripMenuItem|iPhone|MPEG-4|480 x 272|30|900|AAC|44100|2|128",
        "IRiverPMP100ToolStripMenuItem|Avi|DIVX|640 x 480|25|1000|MP3|44100|2|128",
        "PS31920x1080H264ToolStripMenuItem|Ps3|MPEG-4|1920 x 1080|29.97|8000|AAC|48000|2|160",
        "PS31280x720H264ToolStripMenuItem|Ps3|MPEG-4|1280 x 720|29.97|5000|AAC|48000|2|160",
        "PS3720x480H263ToolStripMenuItem|Mpeg2|MPEG-2|1280 x 720|29.97|8000|AC3|48000|2|384",
        "ToolStripMenuItem6|Ps3|MPEG-4|720 x 480|29.97|2500|AAC|48000|2|128",
        "PSP368x208XVIDToolStripMenuItem|Avi|DIVX|160 x 112|29.97|300|MP3|44100|2|96",
        "PSP368x208H264ToolStripMenuItem|Psp|MPEG-4|368 x 208|29.97|600|AAC|48000|2|96",
        "PSP368x208XVIDHighQualityToolStripMenuItem|Avi|DIVX|368 x 208|29.97|768|MP3|44100|2|128",
        "PSP720x480H264HighQualityToolStripMenuItem|Psp|MPEG-4|720 x 480|29.97|1500|AAC|48000|2|128",
        "PSP480x272H264ToolStripMenuItem|Psp|MPEG-4|480 x 272|29.97|768|AAC|48000|2|128",
        "PocketPCLowQualityToolStripMenuItem|Wmv|WMV8|320 x 240|15|256|WMA|22050|2|48",
        "PocketPCMediumQualityToolStripMenuItem|Wmv|WMV8|320 x 240|25|384|WMA|44100|2|64",
        "PocketPCHighQualityToolStripMenuItem|Wmv|WMV8|320 x 240|25|600|WMA|44100|2|128",
        "Xbox360ToolStripMenuItem|Mp4|MPEG-4|640 x 480|30|1500|AAC|48000|2|128",
        "Xbox360HD1280x720H264ToolStripMenuItem|Mp4|MPEG-4|1280 x 720|30|5000|AAC|48000|2|160",
        "Xbox360HD1280x720MPEG4ToolStripMenuItem|Mp4|MPEG-4|1280 x 720|30|5000|AAC|48000|2|160",
        "XbToolStripMenuItem|Avi|DIVX|640 x 480|30|1500|MP3|44100|2|128",
        "Xbox360MCEHD1280x720AVIToolStripMenuItem|Avi|DIVX|1280 x 720|30|5000|MP3|44100|2|192",
        "Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem|Mpeg2|MPEG-2|1440 x 1080|29.97|9000|AC3|48000|2|448",
        "ZuneH264ToolStripMenuItem|Zune|WMV8|320 x 240|29.97|768|WMA|44100|2|128"}

    ' Leaves Main on Avi with its recommended settings, as the other tests find it.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new instance for each test and disposes it afterwards, so this reset runs
        ' after every test in the class, whatever that test left selected.
        Dim w As Main = MainWindow()
        OnUi(Sub()
                 ' Without a saved Avi section the format shows its recommended values, as the
                 ' first test relies on after deleting a format's section.
                 IniFile.SupprimeINI("Avi_SETTINGS")
                 w.comboFormat.Text = "Avi"
             End Sub)
        ' Called by name because setting Text to "Avi" raises no change event when the combo
        ' already shows Avi, and then nothing would reload the format.
        CallPrivate(w, "clickformat")
    End Sub

    ''' <summary>
    ''' The display text of each item, one ToString per item, so lists compare as plain string
    ''' arrays.
    ''' </summary>
    Private Shared Function Texts(ByVal items As IList) As String()
        Return items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Same order as a profile row after its menu item: format, video codec, size, fps, bitrate,
    ''' audio codec, frequency, channel, audio bitrate; the aspect and audio check box are left out.
    ''' The bitrate is the Decimal's text, e.g. 500 gives "500".
    ''' </summary>
    Private Shared Function Settings(ByVal w As Main) As String()
        Return {w.comboFormat.Text, w.ComboVideo.Text, w.ComboSize.Text, w.ComboFps.Text, w.NumericBitRate.Value.ToString(), w.ComboAudio.Text, w.ComboFrequency.Text, w.ComboChannel.Text, w.ComboAudioBitRate.Text}
    End Function

    <Fact>
    Public Sub EachFormatFillsItsListsAndSelectsItsRecommendedValues()
        Dim w As Main = MainWindow()
        ' Read once from Main's private field; the loop relies on this same object answering for
        ' whichever format was chosen last, since its recommended values are read after each
        ' switch.
        Dim o As outFormat = GetType(Main).GetField("myOutFormat", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(w)
        ' Moves the selection away first, so that choosing the loop's formats is a change, as a
        ' combo given the text it already shows raises no change event.
        OnUi(Sub() w.comboFormat.Text = "Zune")
        ' The format names are copied to an array before the loop starts changing the selection.
        For Each format As String In OnUi(Function() Texts(w.comboFormat.Items))
            OnUi(Sub()
                     ' Deleting the format's saved section first makes it show its recommended
                     ' values instead of those kept from an earlier choice.
                     IniFile.SupprimeINI(format & "_SETTINGS")
                     w.comboFormat.Text = format
                     ' The expected row in Settings' order, taken from the output format object
                     ' after the switch; its first entry is the format name itself.
                     Dim recommended As String() = {format, o.getRecommandedVideo, o.getRecommandedVideoSize, o.getRecommandedVideoFps, o.recommandedVideoBitrate.ToString(), o.getRecommandedAudio, o.recommandedAudioFrequency, o.recommandedAudioChannel, o.recommandedAudioBitRate}
                     ' The arrays are compared whole, so a mismatch shows which of the nine values
                     ' differs.
                     Assert.Equal(recommended, Settings(w))
                     ' Except removes every known codec, so anything left is a video or audio
                     ' codec that launchTranscode does not map; the result must be empty.
                     Assert.Empty(Texts(w.ComboVideo.Items).Concat(Texts(w.ComboAudio.Items)).Except(knownCodecs))
                     ' Every format, the audio-only one included, must offer audio codecs and
                     ' channels.
                     Assert.NotEmpty(Texts(w.ComboAudio.Items))
                     Assert.NotEmpty(Texts(w.ComboChannel.Items))
                     ' The audio-only format lists no video codecs; each of its audio codecs is
                     ' selected in turn and must give a non-empty file extension.
                     If format = "Audio Only" Then
                         Assert.Empty(Texts(w.ComboVideo.Items))
                         For Each codec As String In Texts(w.ComboAudio.Items)
                             w.ComboAudio.Text = codec
                             Assert.NotEmpty(CStr(CallPrivate(w, "getCorrectExtension")))
                         Next
                     Else
                         ' Every format with video must select a codec and an aspect.
                         Assert.NotEqual("", w.ComboVideo.Text)
                         Assert.NotEqual(-1, w.ComboAspect.SelectedIndex)
                         ' A size may be typed by hand exactly where the source's size may be kept.
                         Assert.Equal(w.ButtonManulVideoSize.Enabled, Texts(w.ComboSize.Items).Contains(language.Langue(51)))
                     End If
                 End Sub)
        Next
        ' DVD narrows fps and frequency to one value each but offers two aspects.
        OnUi(Sub()
                 w.comboFormat.Text = "DVD (PAL format)"
                 Assert.Equal({"25"}, Texts(w.ComboFps.Items))
                 Assert.Equal({"48000"}, Texts(w.ComboFrequency.Items))
                 Assert.Equal({"4:3", "16:9"}, Texts(w.ComboAspect.Items))
             End Sub)
    End Sub

    <Fact>
    Public Sub TheCodecsChangeTheListsThatDependOnThem()
        Dim w As Main = MainWindow()
        OnUi(Sub()
                 ' DIVX lists 640 x 480 and lets a size be typed by hand.
                 w.comboFormat.Text = "Avi"
                 w.ComboVideo.Text = "DIVX"
                 Assert.Contains("640 x 480", Texts(w.ComboSize.Items))
                 Assert.True(w.ButtonManulVideoSize.Enabled)
                 ' H.263 keeps only its five fixed sizes, chooses 176 x 144 with the aspect 11:9
                 ' (176 / 144 = 11 / 9) and disables the manual size button.
                 w.ComboVideo.Text = "H.263"
                 Assert.Equal({"128 x 96", "176 x 144", "352 x 288", "704 x 576", "1408 x 1152"}, Texts(w.ComboSize.Items))
                 Assert.Equal({"176 x 144", "11:9"}, {w.ComboSize.Text, w.ComboAspect.Text})
                 Assert.False(w.ButtonManulVideoSize.Enabled)
                 ' DV offers its two frame sizes and the two frame rates 25 and 29.97.
                 w.ComboVideo.Text = "DV Digital Video"
                 Assert.Equal({"720 x 576", "720 x 480"}, Texts(w.ComboSize.Items))
                 Assert.Equal({"25", "29.97"}, Texts(w.ComboFps.Items))

                 ' With 3gp's saved section gone, AMR Narrow band fixes 8000 Hz, one channel and
                 ' 12.2; AAC then widens the frequencies but selects 22050, 1 and 64.
                 IniFile.SupprimeINI("3gp_SETTINGS")
                 w.comboFormat.Text = "3gp"
                 w.ComboAudio.Text = "AMR Narrow band"
                 Assert.Equal({"8000"}, Texts(w.ComboFrequency.Items))
                 Assert.Equal({"1"}, Texts(w.ComboChannel.Items))
                 Assert.Equal("12.2", w.ComboAudioBitRate.Text)
                 w.ComboAudio.Text = "AAC"
                 Assert.Contains("44100", Texts(w.ComboFrequency.Items))
                 Assert.Equal({"22050", "1", "64"}, {w.ComboFrequency.Text, w.ComboChannel.Text, w.ComboAudioBitRate.Text})

                 ' Mpeg2 starts on MP2, whose bitrates lack 448; choosing AC3 adds 448 and moves
                 ' frequency, channels and bitrate to 48000, 2 and 192.
                 IniFile.SupprimeINI("Mpeg2_SETTINGS")
                 w.comboFormat.Text = "Mpeg2"
                 Assert.Equal("MP2", w.ComboAudio.Text)
                 Assert.DoesNotContain("448", Texts(w.ComboAudioBitRate.Items))
                 w.ComboAudio.Text = "AC3"
                 Assert.Contains("448", Texts(w.ComboAudioBitRate.Items))
                 Assert.Equal({"48000", "2", "192"}, {w.ComboFrequency.Text, w.ComboChannel.Text, w.ComboAudioBitRate.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub AFormatGetsItsOwnSettingsBackWhenChosenAgain()
        Dim w As Main = MainWindow()
        ' A hand-picked Avi combination in Settings' order; the bitrate, index 4, is set through
        ' NumericBitRate.Value rather than a combo.
        Dim mine As String() = {"Avi", "H.263", "352 x 288", "15", "500", "MP2", "32000", "1", "96"}
        OnUi(Sub()
                 w.comboFormat.Text = "Avi"
                 w.ComboVideo.Text = mine(1)
                 w.ComboSize.Text = mine(2)
                 w.ComboFps.Text = mine(3)
                 w.NumericBitRate.Value = 500
                 w.ComboAudio.Text = mine(5)
                 w.ComboFrequency.Text = mine(6)
                 w.ComboChannel.Text = mine(7)
                 w.ComboAudioBitRate.Text = mine(8)
                 ' The values must hold before any switch, so a later mismatch can only come from
                 ' the round trip.
                 Assert.Equal(mine, Settings(w))
                 ' Mp4's own codec shows the switch happened; coming back to Avi must then bring
                 ' every value of mine back.
                 w.comboFormat.Text = "Mp4"
                 Assert.Equal("MPEG-4", w.ComboVideo.Text)
                 w.comboFormat.Text = "Avi"
                 Assert.Equal(mine, Settings(w))
                 ' So is the audio choice, which another format's restore overwrote.
                 w.CheckBox3.Checked = False
                 ' Avi is left unchecked and Mp4 checked; each return must show that format's own
                 ' state, not the last one set.
                 w.comboFormat.Text = "Mp4"
                 w.CheckBox3.Checked = True
                 w.comboFormat.Text = "Avi"
                 Assert.False(w.CheckBox3.Checked)
                 w.comboFormat.Text = "Mp4"
                 Assert.True(w.CheckBox3.Checked)
                 w.comboFormat.Text = "Avi"
                 w.CheckBox3.Checked = True
             End Sub)
    End Sub

    <Fact>
    Public Sub EachDeviceProfileSelectsAllItsValues()
        Dim w As Main = MainWindow()
        ' Each row splits into the menu item name and the nine values it should select.
        For Each row As String In profiles
            Dim expected As String() = row.Split("|"c)
            ' Menu items are found as Main's non-public instance properties by name; a name that
            ' matches none gives Nothing and GetValue then throws.
            Dim item As ToolStripMenuItem = GetType(Main).GetProperty(expected(0), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(w)
            Dim actual As String() = OnUi(Function()
                                              ' Clicked and read in one UI call, so the values are
                                              ' those the click left.
                                              item.PerformClick()
                                              Return Settings(w)
                                          End Function)
            ' A "-" column takes "-" in actual as well, so it is not compared; actual lacks the
            ' item name and is one shorter, hence i - 1.
            For i As Integer = 1 To 9
                If expected(i) = "-" Then actual(i - 1) = "-"
            Next
            ' The whole row compares as one string, so a failure names the menu item and shows all
            ' nine values at once.
            Assert.Equal(row, expected(0) & "|" & String.Join("|", actual))
        Next
    End Sub

End Class
