' Manages the output-format part of the main form, where each format keeps its own codec, size,
' aspect, fps, bitrate and audio choices in an INI section named after the format plus
' "_SETTINGS". Picking a format runs clickformat, which asks myOutFormat to build that format's
' option lists, refills every combo and restores either the saved values or the recommended ones.
' Each option control's change handler calls SavePreferenceSettings, so the INI section always
' follows the form. Codec handlers rebuild the option lists that depend on the codec. The preset
' menu items set whole configurations, always starting with the format, and myUpdate checks a
' downloaded version file.
Imports System.IO
Partial Public Class Main
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Runs whenever the format changes. It rebuilds all eight option combos from myOutFormat and
  ''' fills them from the format's INI section, or from recommended values when nothing is saved.
  ''' </summary>
  Private Sub clickformat()

    Dim x As Integer
    Dim maCollection As Collection
    Dim audioBitrate, audioChannel, audioFrequency, audioName, audioDisable As String
    Dim videoBitrate, videoName, videoSize, VideoFps, VideoAspect As String

    ' All keys are read into locals before any control is touched. Setting a combo's Text to one
    ' of its items fires its change handler, which calls SavePreferenceSettings and rewrites this
    ' section with half-restored controls.
    videoName = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "VideoCodec")
    videoSize = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "VideoSize")
    VideoAspect = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "VideoAspect")
    VideoFps = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "VideoFps")
    videoBitrate = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "VideoBitrate")

    audioName = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "AudioCodec")
    audioFrequency = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "AudioFrequency")
    audioChannel = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "AudioChannel")
    ' Normalizes the saved channel count so that only "1" or "2" reaches the combo. For example,
    ' "Stéréo" becomes "2", while an empty or unknown value such as "6" becomes "1".
    If audioChannel = "Stéréo" Then
      audioChannel = "2"
    End If
    If (audioChannel <> "1") And (audioChannel <> "2") Then
      audioChannel = "1"
    End If
    audioBitrate = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "AudioBitrate")
    audioDisable = IniFile.LireINI(comboFormat.Text & "_SETTINGS", "AudioDisable")

    ' The collections, recommendations and bitrate limits below are read only after this call, so
    ' they describe the format now selected.
    Call myOutFormat.constructFormat(comboFormat.Text)

    ' Audio Only hides the video group and forces the audio checkbox on and locked. The other
    ' formats unlock it, but its state is set further down.
    If comboFormat.Text = "Audio Only" Then
      GroupBox2.Visible = False
      CheckBox3.Checked = True
      CheckBox3.Enabled = False
    Else
      GroupBox2.Visible = True
      CheckBox3.Enabled = True
    End If
    ' The lists are emptied first because the loops below append. Without this, the options of the
    ' previous format would pile up.
    ComboVideo.Items.Clear()
    ComboAudio.Items.Clear()
    ComboSize.Items.Clear()
    ComboAspect.Items.Clear()
    ComboFps.Items.Clear()
    ComboFrequency.Items.Clear()
    ComboChannel.Items.Clear()
    ComboAudioBitRate.Items.Clear()

    ' VB Collection indexes start at 1, so each loop runs from 1 to Count. An empty collection
    ' leaves its combo empty.
    maCollection = myOutFormat.getVideoCollection
    For x = 1 To maCollection.Count
      ComboVideo.Items.Add(maCollection(x).ToString)
    Next

    maCollection.Clear()
    maCollection = myOutFormat.getAudioCollection
    For x = 1 To maCollection.Count
      ComboAudio.Items.Add(maCollection(x).ToString)
    Next

    maCollection.Clear()
    maCollection = myOutFormat.getVideoAspectCollection
    For x = 1 To maCollection.Count
      ComboAspect.Items.Add(maCollection(x).ToString)
    Next

    maCollection.Clear()
    maCollection = myOutFormat.getVideoSizeCollection
    For x = 1 To maCollection.Count
      ComboSize.Items.Add(maCollection(x).ToString)
    Next

    maCollection.Clear()
    maCollection = myOutFormat.getVideoFpsCollection
    For x = 1 To maCollection.Count
      ComboFps.Items.Add(maCollection(x).ToString)
    Next

    maCollection.Clear()

    maCollection = myOutFormat.getAudioFrequencyCollection
    For x = 1 To maCollection.Count
      ComboFrequency.Items.Add(maCollection(x).ToString)
    Next

    maCollection.Clear()
    maCollection = myOutFormat.getAudioChannelCollection
    For x = 1 To maCollection.Count
      ComboChannel.Items.Add(maCollection(x).ToString)
    Next

    maCollection.Clear()
    maCollection = myOutFormat.getAudioBitrateCollection
    For x = 1 To maCollection.Count
      ComboAudioBitRate.Items.Add(maCollection(x).ToString)
    Next


    ' A non-empty saved video codec counts as proof that this format has saved settings. Otherwise
    ' the else branch uses myOutFormat's recommendations.
    If videoName.Length > 0 Then
      ComboVideo.Text = videoName
      ComboAudio.Text = audioName

      ComboSize.Text = videoSize
      ' A saved size that is not among the list items, such as one typed in the manual size
      ' dialog, does not stick. It is added as an extra item and selected again so the saved value
      ' still shows.
      If ComboSize.Text <> videoSize Then
        ComboSize.Items.Add(videoSize)
        ComboSize.Text = videoSize
      End If
      ' The saved aspect goes after the size, whose handler derives one from it.
      ComboAspect.Text = VideoAspect

      ComboFps.Text = VideoFps
      ButtonManulVideoSize.Enabled = myOutFormat.canWeSetManuelVideoSize

      ' Maximum and Minimum come from the current format and are set before Value, so the saved
      ' bitrate is checked against this format's range and not the previous one.
      NumericBitRate.Maximum = myOutFormat.maxVideoBitrate
      NumericBitRate.Minimum = myOutFormat.minVideoBitrate
      ' Val reads the leading number of the saved text, so "900" gives 900.
      NumericBitRate.Value = Val(videoBitrate)

      ComboFrequency.Text = audioFrequency
      ComboChannel.Text = audioChannel
      ComboAudioBitRate.Text = audioBitrate

      ' The checkbox means "audio on", so it is stored inverted: "0" in AudioDisable checks it.
      ' Checking it also shows GroupBox3 through its own handler.
      If audioDisable = "0" Then
        CheckBox3.Checked = True
      Else
        CheckBox3.Checked = False
      End If

    Else
      ' In this branch nothing saved is used. The aspect is not set here, because changing
      ' ComboSize fires its handler, which derives the aspect from the size.
      ComboVideo.Text = myOutFormat.getRecommandedVideo
      ComboAudio.Text = myOutFormat.getRecommandedAudio

      ComboSize.Text = myOutFormat.getRecommandedVideoSize
      ComboFps.Text = myOutFormat.getRecommandedVideoFps
      ButtonManulVideoSize.Enabled = myOutFormat.canWeSetManuelVideoSize

      NumericBitRate.Maximum = myOutFormat.maxVideoBitrate
      NumericBitRate.Minimum = myOutFormat.minVideoBitrate
      NumericBitRate.Value = myOutFormat.recommandedVideoBitrate

      ComboFrequency.Text = myOutFormat.recommandedAudioFrequency
      ComboChannel.Text = myOutFormat.recommandedAudioChannel
      ComboAudioBitRate.Text = myOutFormat.recommandedAudioBitRate

      ' Audio is switched on by default for a format with no saved settings.
      CheckBox3.Checked = True

    End If

  End Sub

  Private Sub comboFormat_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboFormat.SelectedIndexChanged
    Call clickformat()
  End Sub

  Private Sub ComboSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboSize.SelectedIndexChanged
    ' When the size shows language entry 51, the aspect shows the same entry. Any other size gets
    ' its aspect from returnAspectFromSize.
    If ComboSize.Text = language.Langue(51) Then
      ComboAspect.Text = language.Langue(51)
    Else
      ComboAspect.Text = returnAspectFromSize(ComboSize.Text)
    End If
    Call SavePreferenceSettings()
  End Sub

  Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    ' The trackbar copies the range before the value, so the current bitrate lies inside the
    ' limits the trackbar already has.
    FlyingBitRate.TrackBar1.Maximum = NumericBitRate.Maximum
    FlyingBitRate.TrackBar1.Minimum = NumericBitRate.Minimum
    FlyingBitRate.TrackBar1.Value = NumericBitRate.Value
    FlyingBitRate.Owner = Me
    FlyingBitRate.ShowDialog(Me)

  End Sub

  Private Sub ButtonPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPath.Click
    ' The output folder changes only when the dialog's SelectedPath is not empty.
    FB.ShowDialog()
    If FB.SelectedPath <> "" Then TextBox1.Text = FB.SelectedPath
  End Sub

  Private Sub checkFilePath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkFilePath.CheckedChanged
    ' When checkFilePath is ticked, the typed output folder and its browse button are disabled.
    TextBox1.Enabled = Not (checkFilePath.Checked)
    ButtonPath.Enabled = Not (checkFilePath.Checked)
  End Sub

  ''' <summary>
  ''' Writes every option control into the current format's section. It runs after each single
  ''' change, so the whole section is rewritten each time.
  ''' </summary>
  Private Sub SavePreferenceSettings()
    IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "VideoCodec", ComboVideo.Text)
    IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "VideoSize", ComboSize.Text)
    IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "VideoAspect", ComboAspect.Text)
    IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "VideoFps", ComboFps.Text)
    ' Str puts a leading space before positive numbers and Trim removes it. For example, 900
    ' becomes " 900" and then "900", which Val reads back in clickformat.
    IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "VideoBitrate", Trim(Str(NumericBitRate.Value)))
    IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "AudioCodec", ComboAudio.Text)
    IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "AudioFrequency", ComboFrequency.Text)
    IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "AudioChannel", ComboChannel.Text)
    IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "AudioBitrate", ComboAudioBitRate.Text)
    ' AudioDisable is the inverse of the checkbox: checked (audio on) is stored as "0" and
    ' unchecked as "1".
    If CheckBox3.Checked = True Then
      IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "AudioDisable", "0")
    Else
      IniFile.EcrireINI(comboFormat.Text & "_SETTINGS", "AudioDisable", "1")
    End If


  End Sub

  Private Sub ComboVideo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboVideo.SelectedIndexChanged

    ' For these six formats, the chosen video codec changes which sizes, aspects and frame rates
    ' are allowed and the bitrate range. Other formats keep the lists that clickformat built.
    If comboFormat.Text = "3g2" Or comboFormat.Text = "3gp" Or comboFormat.Text = "Asf" Or comboFormat.Text = "Avi" Or comboFormat.Text = "iPod" Or comboFormat.Text = "iPhone" Then
      ' The format state is rebuilt for this codec before the size, aspect and fps lists are read,
      ' so those lists match the new codec.
      myOutFormat.constructFormatFromCodec(comboFormat.Text, ComboVideo.Text)

      ComboSize.Items.Clear()
      ComboAspect.Items.Clear()
      ComboFps.Items.Clear()

      Dim x As Integer
      Dim maCollection As Collection

      maCollection = myOutFormat.getVideoAspectCollection
      For x = 1 To maCollection.Count
        ComboAspect.Items.Add(maCollection(x).ToString)
      Next

      maCollection.Clear()
      maCollection = myOutFormat.getVideoSizeCollection
      For x = 1 To maCollection.Count
        ComboSize.Items.Add(maCollection(x).ToString)
      Next

      maCollection.Clear()
      maCollection = myOutFormat.getVideoFpsCollection
      For x = 1 To maCollection.Count
        ComboFps.Items.Add(maCollection(x).ToString)
      Next

      ' After the rebuild, size, aspect, fps and bitrate are reset to the codec's recommendations,
      ' not kept from the previous codec.
      ComboSize.Text = myOutFormat.getRecommandedVideoSize
      ComboAspect.Text = returnAspectFromSize(ComboSize.Text)
      ComboFps.Text = myOutFormat.getRecommandedVideoFps
      ButtonManulVideoSize.Enabled = myOutFormat.canWeSetManuelVideoSize

      NumericBitRate.Maximum = myOutFormat.maxVideoBitrate
      NumericBitRate.Minimum = myOutFormat.minVideoBitrate
      NumericBitRate.Value = myOutFormat.recommandedVideoBitrate

    End If

    ' The save runs for every format, even when no list was rebuilt.
    Call SavePreferenceSettings()
  End Sub

  Private Sub ComboAudio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboAudio.SelectedIndexChanged
    Dim x As Integer
    Dim maCollection As Collection

    ' Only for 3gp does the audio codec decide the frequency, channel and bitrate lists, so all
    ' three are rebuilt and reset to their recommendations.
    If comboFormat.Text = "3gp" Then
      myOutFormat.constructFormatAudioFromCodec(comboFormat.Text, ComboAudio.Text)
      ComboFrequency.Items.Clear()
      ComboChannel.Items.Clear()
      ComboAudioBitRate.Items.Clear()

      maCollection = myOutFormat.getAudioFrequencyCollection
      For x = 1 To maCollection.Count
        ComboFrequency.Items.Add(maCollection(x).ToString)
      Next

      maCollection.Clear()
      maCollection = myOutFormat.getAudioChannelCollection
      For x = 1 To maCollection.Count
        ComboChannel.Items.Add(maCollection(x).ToString)
      Next

      maCollection.Clear()
      maCollection = myOutFormat.getAudioBitrateCollection
      For x = 1 To maCollection.Count
        ComboAudioBitRate.Items.Add(maCollection(x).ToString)
      Next

      ComboFrequency.Text = myOutFormat.recommandedAudioFrequency
      ComboChannel.Text = myOutFormat.recommandedAudioChannel
      ComboAudioBitRate.Text = myOutFormat.recommandedAudioBitRate

    End If

    ' AC3 rebuilds only the bitrate list, in any format. Frequency and channel keep their old
    ' lists but still get the recommended text. With 3gp and AC3, both blocks run in turn.
    If ComboAudio.Text = "AC3" Then
      myOutFormat.constructFormatAudioFromCodec(comboFormat.Text, ComboAudio.Text)

      ComboAudioBitRate.Items.Clear()

      maCollection = myOutFormat.getAudioBitrateCollection
      For x = 1 To maCollection.Count
        ComboAudioBitRate.Items.Add(maCollection(x).ToString)
      Next

      ComboFrequency.Text = myOutFormat.recommandedAudioFrequency
      ComboChannel.Text = myOutFormat.recommandedAudioChannel
      ComboAudioBitRate.Text = myOutFormat.recommandedAudioBitRate


    End If

    Call SavePreferenceSettings()
  End Sub

  Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
    About.ShowDialog()
  End Sub

  Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
    About.ShowDialog()
  End Sub

  Private Sub HomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomepageToolStripMenuItem.Click
    IniFile.ShellExecLaunchFile("http://www.videotools.example/indexEn.html", "", "")
  End Sub

  Private Sub OPenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPenToolStripMenuItem.Click
    AddMyFiles()
  End Sub

  Private Sub HelpUsToTranslateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpUsToTranslateToolStripMenuItem.Click
    MsgBox("If you want to translate Free Video Converter in your natural language, take the english file in the Lang directory of the software and translate it contents. Send your translated file at contact@videotools.example" & vbCrLf & "Thanks.", MsgBoxStyle.Information, "Free Video Converter")
  End Sub

  Private Sub ToolTipAudioTrack_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTipAudioTrack.Popup

  End Sub

  Private Sub ConvertVideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertVideoToolStripMenuItem.Click
    ' The cancel flag is cleared before starting, so a cancel left over from an earlier run does
    ' not stop this one.
    mcancelConversion = False
    Call launchTranscode()
  End Sub

  Private Sub TableLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel1.Paint

  End Sub

  Private Sub ComboAspect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboAspect.SelectedIndexChanged
    Call SavePreferenceSettings()
  End Sub

  Private Sub ComboFps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFps.SelectedIndexChanged
    Call SavePreferenceSettings()
  End Sub

  Private Sub NumericBitRate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericBitRate.ValueChanged
    ' Without ModePlus the bitrate is capped at 9000. For example, 12000 is set back to 9000 and
    ' the About dialog opens. Setting Value runs this handler again, and that second pass saves
    ' 9000.
    If Not (securite.ModePlus) Then
      If (NumericBitRate.Value > 9000) Then
        NumericBitRate.Value = 9000
        About.ShowDialog()
      End If
    End If
    Call SavePreferenceSettings()
  End Sub

  Private Sub ComboFrequency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFrequency.SelectedIndexChanged
    Call SavePreferenceSettings()
  End Sub

  Private Sub ComboChannel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboChannel.SelectedIndexChanged
    Call SavePreferenceSettings()
  End Sub

  Private Sub ComboAudioBitRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboAudioBitRate.SelectedIndexChanged
    Call SavePreferenceSettings()
  End Sub

  Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
    ' The audio group is visible only while the audio checkbox is ticked.
    GroupBox3.Visible = CheckBox3.Checked
    Call SavePreferenceSettings()
  End Sub

  Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
    Dim x As Integer
    ' Ticks every row of the file list. The loop does not run when the list is empty.
    For x = 0 To ListView1.Items.Count - 1
      ListView1.Items(x).Checked = True
    Next x
  End Sub

  Private Sub UnselectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnselectAllToolStripMenuItem.Click
    Dim x As Integer
    For x = 0 To ListView1.Items.Count - 1
      ListView1.Items(x).Checked = False
    Next x
  End Sub

  Private Sub ButtonManulVideoSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonManulVideoSize.Click
    ' The form is made the owner and passed to ShowDialog, so the manual-size window opens modally
    ' over it.
    FlyingSize.Owner = Me
    FlyingSize.ShowDialog(Me)
  End Sub


  Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
    ' A manual check passes True, so both the "up to date" message and any error are shown.
    Call myUpdate(True)
  End Sub

  ''' <summary>
  ''' Downloads a text file whose first line is the latest version and whose other lines are release
  ''' notes. It compares that version with this program's version after turning each into one
  ''' number.
  ''' </summary>
  Private Sub myUpdate(ByVal manual As Boolean)
    Dim UpdateLink As String = "http://www.videotools.example/update/UpdateFVC.txt"
    Dim releaseNotes As String
    Dim i As Integer
    Dim lastVersionNumber As Long
    Dim major, minor, revision As Integer
    Dim versionParts() As String
    Dim build As Integer
    Dim thisVersionNumber As Long

    ' Any failure, whether in the download, the file or a non-numeric version part, is shown only
    ' when the check was started by hand.
    Try
      ' The file is downloaded into IniFile.storeAction and deleted once it has been read.
      My.Computer.Network.DownloadFile(UpdateLink, IniFile.storeAction & "update.dat")

      Dim reader As StreamReader
      reader = File.OpenText(IniFile.storeAction & "update.dat")
      releaseNotes = ""
      i = 0
      Dim ligne As String = ""
      Dim firstLine As String = ""
      ' The first line is kept as the version. Each later line is added to the notes followed by
      ' CRLF.
      While Not (reader.EndOfStream)
        ligne = reader.ReadLine
        If i = 0 Then
          firstLine = ligne
        Else
          releaseNotes = releaseNotes & ligne & vbCrLf
        End If
        i = i + 1
      End While
      reader.Close()
      Kill(IniFile.storeAction & "update.dat")

      versionParts = firstLine.Split("."c)
      major = 0
      minor = 0
      build = 0
      revision = 0
      ' Only a version with exactly four dot-separated parts is used. Any other shape leaves all
      ' four parts at 0. Assigning the text parts to Integer converts them, and text that is not a
      ' number throws into the Catch.
      If UBound(versionParts) = 3 Then
        major = versionParts(0)
        minor = versionParts(1)
        build = versionParts(2)
        revision = versionParts(3)
      End If

      lastVersionNumber = major * 10000000 + minor * 100000 + build * 1000 + revision
      versionParts = Application.ProductVersion.Split("."c)
      If UBound(versionParts) = 3 Then
        major = versionParts(0)
        minor = versionParts(1)
        build = versionParts(2)
        revision = versionParts(3)
      End If

      thisVersionNumber = major * 10000000 + minor * 100000 + build * 1000 + revision
      ' The new-version dialog with the notes opens only when the downloaded version is strictly
      ' newer. When the two are equal, it counts as up to date.
      If thisVersionNumber < lastVersionNumber Then
        NewVersion.Owner = Me
        NewVersion.TextBox1.Text = releaseNotes
        NewVersion.ShowDialog(Me)
      Else
        If manual Then
          MessageBox.Show(language.Langue(97), language.Langue(96), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
      End If

    Catch ex As Exception
      If manual Then MessageBox.Show(ex.Message, language.Langue(96), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub HDAvi1980x1080ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDAvi1980x1080ToolStripMenuItem.Click
    ' The format is set first because choosing it runs clickformat, which rebuilds the lists and
    ' would overwrite any values set before it.
    comboFormat.Text = "Avi"
    ComboVideo.Text = "MS-Mpeg4-V2"
    ComboSize.Text = "1920 x 1080"
    ComboFps.Text = "30"
    ' The bitrate must lie within the range that clickformat set for this format.
    NumericBitRate.Value = 8000
    ComboAudio.Text = "Mp3"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "2"
    ComboAudioBitRate.Text = "160"
  End Sub

  Private Sub HDAVI1280x720ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDAVI1280x720ToolStripMenuItem.Click
    comboFormat.Text = "Avi"
    ComboVideo.Text = "MS-Mpeg4-V2"
    ComboSize.Text = "1280 x 720"
    ComboFps.Text = "30"
    NumericBitRate.Value = 6000
    ComboAudio.Text = "Mp3"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "2"
    ComboAudioBitRate.Text = "160"
  End Sub

  Private Sub HDAVC1980x1080ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
  End Sub

  Private Sub HDAVC1280x720ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub

  Private Sub HDMPEG21920x1080ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDMPEG21920x1080ToolStripMenuItem.Click
    comboFormat.Text = "Mpeg2"
    ComboVideo.Text = "MPEG-2"
    ComboSize.Text = "1920 x 1080"
    ComboFps.Text = "29.97"
    ' 9000 is exactly the cap in NumericBitRate_ValueChanged, so this preset does not open the
    ' About dialog without ModePlus.
    NumericBitRate.Value = 9000
    ComboAudio.Text = "AC3"
    ComboFrequency.Text = "48000"
    ComboChannel.Text = "2"
    ComboAudioBitRate.Text = "448"
  End Sub

  Private Sub HDMPEG21280xToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDMPEG21280xToolStripMenuItem.Click

    comboFormat.Text = "Mpeg2"
    ComboVideo.Text = "MPEG-2"
    ComboSize.Text = "1280 x 720"
    ComboFps.Text = "29.97"
    NumericBitRate.Value = 9000
    ComboAudio.Text = "AC3"
    ComboFrequency.Text = "48000"
    ComboChannel.Text = "2"
    ComboAudioBitRate.Text = "448"
  End Sub

  Private Sub HDMPEG41920x1080ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDMPEG41920x1080ToolStripMenuItem.Click
    comboFormat.Text = "Mp4"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "1920 x 1080"
    ComboFps.Text = "30"
    NumericBitRate.Value = 8000
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "160"
  End Sub

  Private Sub HDMPEG41280x720ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDMPEG41280x720ToolStripMenuItem.Click
    comboFormat.Text = "Mp4"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "1280 x 720"
    ComboFps.Text = "30"
    NumericBitRate.Value = 8000
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "160"
  End Sub


  Private Sub TimerCheckLicence_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCheckLicence.Tick

  End Sub

  Private Sub RegisterVideoConverterPlusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterVideoConverterPlusToolStripMenuItem.Click
    register.ShowDialog()
  End Sub

  ''' <summary>
  ''' Handles both the menu item and toolbar button 6. It opens the folder typed in TextBox1 through
  ''' ShellExecLaunchFile.
  ''' </summary>
  Private Sub OpenOutputDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenOutputDirectoryToolStripMenuItem.Click, ToolStripButton6.Click
    IniFile.ShellExecLaunchFile(TextBox1.Text, "", "")
  End Sub

  Private Sub ConfigureOutputDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigureOutputDirectoryToolStripMenuItem.Click
    ' The tab holding ButtonPath is selected first. PerformClick raises Click only when the button
    ' can be selected, so nothing happens while checkFilePath keeps the button disabled.
    TabControl1.SelectedTab = TabPage2
    ButtonPath.PerformClick()
  End Sub

  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    customprofiles.ShowDialog()
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    ' Opens the profiles menu from a button. This does not raise MouseEnter, so the user-defined
    ' list is not rebuilt.
    ProfilesToolStripMenuItem.ShowDropDown()
  End Sub

  Private Sub ProfilesToolStripMenuItem_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfilesToolStripMenuItem.MouseEnter
    ' getAllProfiles appends, so the list is emptied first to show profiles saved, renamed or deleted since.
    UserDefinedToolStripMenuItem.DropDownItems.Clear()
    getAllProfiles()
  End Sub

  Private Sub HSWMV1280x720ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HSWMV1280x720ToolStripMenuItem.Click
    ' Each Wmv preset uses the WMV8 and WMA codecs at 48000 Hz, and only the size and bitrate
    ' differ.
    comboFormat.Text = "Wmv"
    ComboVideo.Text = "WMV8"
    ComboSize.Text = "1280 x 720"
    ComboFps.Text = "30"
    NumericBitRate.Value = 6000
    ComboAudio.Text = "WMA"
    ComboFrequency.Text = "48000"
    ComboChannel.Text = "2"
    ComboAudioBitRate.Text = "160"
  End Sub

  Private Sub HDWMV1920x1080ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HDWMV1920x1080ToolStripMenuItem.Click
    comboFormat.Text = "Wmv"
    ComboVideo.Text = "WMV8"
    ComboSize.Text = "1920 x 1080"
    ComboFps.Text = "30"
    NumericBitRate.Value = 8000
    ComboAudio.Text = "WMA"
    ComboFrequency.Text = "48000"
    ComboChannel.Text = "2"
    ComboAudioBitRate.Text = "160"

  End Sub

  ''' <summary>
  ''' The iPod presets keep MPEG-4, AAC, 25 fps, 44100 Hz and one channel, and vary only in size,
  ''' video bitrate and audio bitrate.
  ''' </summary>
  Private Sub IPod320x240ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPod320x240ToolStripMenuItem.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "320 x 240"
    ComboFps.Text = "25"
    NumericBitRate.Value = 900
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "160"
  End Sub

  Private Sub IPod320x240MPEG4MediumQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPod320x240MPEG4MediumQualityToolStripMenuItem.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "320 x 240"
    ComboFps.Text = "25"
    NumericBitRate.Value = 700
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "128"
  End Sub

  Private Sub IPod320x240MPEG4LowQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPod320x240MPEG4LowQualityToolStripMenuItem.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "320 x 240"
    ComboFps.Text = "25"
    NumericBitRate.Value = 384
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "96"
  End Sub

  Private Sub IPod640x320ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPod640x320ToolStripMenuItem.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "640 x 480"
    ComboFps.Text = "25"
    NumericBitRate.Value = 1000
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "160"
  End Sub

  Private Sub IPod640x480MPEG4MediumQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPod640x480MPEG4MediumQualityToolStripMenuItem.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "640 x 480"
    ComboFps.Text = "25"
    NumericBitRate.Value = 700
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "128"
  End Sub

  Private Sub IPod640x480MPEG4LowQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPod640x480MPEG4LowQualityToolStripMenuItem.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "640 x 480"
    ComboFps.Text = "25"
    NumericBitRate.Value = 512
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "80"
  End Sub

  Private Sub IPodTouchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPodTouchToolStripMenuItem.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "480 x 320"
    ComboFps.Text = "25"
    NumericBitRate.Value = 900
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "128"
  End Sub

  Private Sub IPodTouchToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPodTouchToolStripMenuItem1.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "640 x 480"
    ComboFps.Text = "25"
    NumericBitRate.Value = 1000
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "128"
  End Sub

  Private Sub IPodTouchToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPodTouchToolStripMenuItem2.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "720 x 406"
    ComboFps.Text = "25"
    NumericBitRate.Value = 900
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "160"
  End Sub

  Private Sub IPodTouch320x240ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPodTouch320x240ToolStripMenuItem.Click
    comboFormat.Text = "iPod"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "320 x 240"
    ComboFps.Text = "25"
    NumericBitRate.Value = 765
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "128"
  End Sub

  ''' <summary>
  ''' Same pattern as the iPod presets, but it selects the iPhone format, which also rebuilds its
  ''' lists when the video codec changes.
  ''' </summary>
  Private Sub IPhone320x240ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPhone320x240ToolStripMenuItem.Click
    comboFormat.Text = "iPhone"
    ComboVideo.Text = "MPEG-4"
    ComboSize.Text = "320 x 240"
    ComboFps.Text = "25"
    NumericBitRate.Value = 1000
    ComboAudio.Text = "AAC"
    ComboFrequency.Text = "44100"
    ComboChannel.Text = "1"
    ComboAudioBitRate.Text = "128"
  End Sub

End Class
