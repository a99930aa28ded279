' Drives the form's conversion queue and the editing of each queued row. launchTranscode takes the
' first checked row of ListView1, turns the combo, checkbox and numeric settings into VideoCoderX
' output settings, and starts convertFile. Selecting a row runs selectMyTitle, which loads that
' file into VideoCoderX, copies the row's start and end columns into MaskedTextBox1 and
' MaskedTextBox2, and fills the stream combos and labels through AfficheStreamsInformation and
' selectStreams. TrackBar1, the two NumericUpDown arrows and the boxes then keep the row's start
' (column 1) and end (column 2) in step. Column 3 holds the chosen audio stream ID in brackets,
' which is read again at conversion time.
Imports Microsoft.Win32


Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region


#Region "Launch Transcode"

    ''' <summary>
    ''' Converts one row per call: the first checked row in list order. A row whose file reports no
    ''' duration is unchecked, and the search starts again, so each such retry leaves one fewer
    ''' checked row.
    ''' </summary>
    Private Sub launchTranscode()

        ' Any runtime error jumps to WhereIsError, which shows it and ends the routine.
        On Error GoTo WhereIsError
        ' A cancel from ToolStripButton3 blocks any new start until ToolStripButton2 clears the
        ' flag, and a run already in progress is never restarted.
        If mcancelConversion Then Exit Sub
        If isConverting Then Exit Sub
        myIndexConvert = -1

        For i As Integer = 0 To ListView1.Items.Count - 1

            If ListView1.Items(i).Checked Then

                ' Selecting the row raises ListView1_SelectedIndexChanged, and selectMyTitle then
                ' loads its file into VideoCoderX. The GetDuration, stream and InputFileName reads
                ' below depend on that.
                ListView1.Items(i).Selected = True

                myIndexConvert = i
                Exit For

            End If

        Next

        ' -1 is left only when no row is checked, and then nothing happens.
        If myIndexConvert = -1 Then Exit Sub

        If VideoCoderX.GetDuration() <= 0 Then
            MsgBox("Can't convert this video: " & ListView1.Items(myIndexConvert).ToolTipText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Free Video Converter")
            ListView1.Items(myIndexConvert).Checked = False
            ' The recursion ends because each pass unchecks the failing row before searching
            ' again.
            launchTranscode()
            Exit Sub
        End If

        ' Both flags are reset on every run so that settings from the previous row do not carry
        ' over.
        VideoCoderX.disableAudio = False

        ' The length is reset to -1 here and replaced later only when the end time was trimmed.
        VideoCoderX.SetdurationConversion(-1)

        If comboFormat.Text = "Audio Only" Then
            VideoCoderX.disableVideo = True
        Else

            VideoCoderX.disableVideo = False

            ' When ComboSize shows the text language.Langue(51), the output keeps the input's own
            ' width and height.
            If ComboSize.Text = language.Langue(51) Then
                VideoCoderX.SetOutput_Video_width(VideoCoderX.GetVideo_Width)
                VideoCoderX.setOutput_Video_height(VideoCoderX.GetVideo_Height)
            Else
                Dim tmp() As String
                ' A size text such as "640 x 480" splits on spaces into "640", "x", "480", so
                ' index 0 is the width and index 2 is the height.
                tmp = ComboSize.Text.Split(" ")

                Dim videoWidth, videoHeight As Long

                videoWidth = Val(tmp(0))
                videoHeight = Val(tmp(2))

                VideoCoderX.SetOutput_Video_width(videoWidth)
                VideoCoderX.setOutput_Video_height(videoHeight)
            End If

            ' The box is in thousands: 800 becomes 800000.
            VideoCoderX.SetOutput_Video_bitrate(NumericBitRate.Value * 1000)

            ' Each aspect text maps to a mode number. A text not listed here leaves
            ' AspectRatioMode as it was.
            If ComboAspect.Text = language.Langue(51) Then
                VideoCoderX.AspectRatioMode = 0
            ElseIf ComboAspect.Text = "4:3" Then
                VideoCoderX.AspectRatioMode = 1
            ElseIf ComboAspect.Text = "16:9" Then
                VideoCoderX.AspectRatioMode = 2
            ElseIf ComboAspect.Text = "1:1" Then
                VideoCoderX.AspectRatioMode = 3
            ElseIf ComboAspect.Text = "3:2" Then
                VideoCoderX.AspectRatioMode = 4
            ElseIf ComboAspect.Text = "5:4" Then
                VideoCoderX.AspectRatioMode = 5
            ElseIf ComboAspect.Text = "11:9" Then
                VideoCoderX.AspectRatioMode = 6
            ElseIf ComboAspect.Text = "12:5" Then
                VideoCoderX.AspectRatioMode = 7
            End If

            VideoCoderX.SetOutput_Video_fps(Val(ComboFps.Text))

            If chkInterlace.Checked Then
                VideoCoderX.SetOutput_Video_deInterlace(1)
            Else
                VideoCoderX.SetOutput_Video_deInterlace(0)
            End If

        End If

        ' Audio is set up only when the source has audio. CheckBox3 unchecked drops the track
        ' while still converting the video.
        If VideoCoderX.GethasAudio() Then

            If CheckBox3.Checked = False Then
                VideoCoderX.disableAudio = True
            Else
                VideoCoderX.disableAudio = False
            End If

            ' Column 3 holds the ID in brackets. "[1]" gives Mid("[1]", 2, 2) = "1]", and Val
            ' stops at the bracket to give 1.
            VideoCoderX.currentAudioID = Val(Mid(ListView1.Items(myIndexConvert).SubItems(3).Text, 2, Len(ListView1.Items(myIndexConvert).SubItems(3).Text) - 1))
            VideoCoderX.SetOutput_AudioSampleRate(Val(ComboFrequency.Text))

            ' Any channel text other than "2" gives mono.
            If ComboChannel.Text = "1" Then
                VideoCoderX.SetOutput_AudioChannels(1)
            ElseIf ComboChannel.Text = "2" Then
                VideoCoderX.SetOutput_AudioChannels(2)
            Else
                VideoCoderX.SetOutput_AudioChannels(1)
            End If

            ' Same scaling as the video bitrate: "128" becomes 128000.
            VideoCoderX.SetOutput_AudioBitrate(Val(ComboAudioBitRate.Text) * 1000)
            VideoCoderX.SetOutput_AudioBitsPerSample(16)

        Else
            VideoCoderX.disableAudio = True
        End If

        VideoCoderX.setPreview(CheckBox2.Checked)

        ' The output path is derived from the row's tooltip, which is the input file path.
        VideoCoderX.OutputFileName = getTheOutputPath(ListView1.Items(myIndexConvert).ToolTipText)

        ' Maps the format name to the muxer code that VideoCoderX takes. Any unlisted name gets 0.
        If comboFormat.Text = "Psp" Then
            VideoCoderX.SetmuxerFormat(3)
        ElseIf comboFormat.Text = "Mpeg2" Then
            VideoCoderX.SetmuxerFormat(7)
        ElseIf comboFormat.Text = "DVD (PAL format)" Then
            VideoCoderX.SetmuxerFormat(7)
        ElseIf comboFormat.Text = "DVD (NTSC format)" Then
            VideoCoderX.SetmuxerFormat(8)
        ElseIf comboFormat.Text = "OggTheora" Then
            VideoCoderX.SetmuxerFormat(10)
        Else
            VideoCoderX.SetmuxerFormat(0)
        End If


        ' These are independent checks. A name that matches none of them leaves the codec type
        ' from an earlier run unchanged.
        If ComboVideo.Text = "DIVX" Then
            VideoCoderX.SetvideoCodecType(3)
        End If
        If ComboVideo.Text = "DIVX5" Then
            VideoCoderX.SetvideoCodecType(7)
        End If
        If ComboVideo.Text = "DV Digital Video" Then
            VideoCoderX.SetvideoCodecType(10)
        End If
        If ComboVideo.Text = "H.263" Then
            VideoCoderX.SetvideoCodecType(6)
        End If
        If ComboVideo.Text = "MPEG-4" Then
            VideoCoderX.SetvideoCodecType(1)
        End If
        If ComboVideo.Text = "MS-Mpeg4-V1" Then
            VideoCoderX.SetvideoCodecType(11)
        End If
        If ComboVideo.Text = "MS-Mpeg4-V2" Then
            VideoCoderX.SetvideoCodecType(12)
        End If
        If ComboVideo.Text = "WMV7" Then
            VideoCoderX.SetvideoCodecType(8)
        End If
        If ComboVideo.Text = "WMV8" Then
            VideoCoderX.SetvideoCodecType(4)
        End If
        If ComboVideo.Text = "WMV9" Then
            VideoCoderX.SetvideoCodecType(9)
        End If
        If ComboVideo.Text = "FLV" Then
            VideoCoderX.SetvideoCodecType(15)
        End If
        If ComboVideo.Text = "MPEG-1" Then
            VideoCoderX.SetvideoCodecType(13)
        End If
        If ComboVideo.Text = "MPEG-2" Then
            VideoCoderX.SetvideoCodecType(14)
        End If
        If ComboVideo.Text = "THEORA" Then
            VideoCoderX.SetvideoCodecType(16)
        End If

        ' Same pattern for audio: an unmatched name keeps the previous audio codec type.
        If ComboAudio.Text = "AC3" Then
            VideoCoderX.SetAudioCodecType(6)
        End If
        If ComboAudio.Text = "MP2" Then
            VideoCoderX.SetAudioCodecType(3)
        End If
        If ComboAudio.Text = "MP3" Then
            VideoCoderX.SetAudioCodecType(2)
        End If
        If ComboAudio.Text = "AAC" Then
            VideoCoderX.SetAudioCodecType(1)
        End If
        If ComboAudio.Text = "WMA" Then
            VideoCoderX.SetAudioCodecType(4)
        End If
        If ComboAudio.Text = "WAV" Then
            VideoCoderX.SetAudioCodecType(8)
        End If
        If ComboAudio.Text = "AMR Narrow band" Then
            VideoCoderX.SetAudioCodecType(5)
        End If
        If ComboAudio.Text = "AMR Wide band" Then
            VideoCoderX.SetAudioCodecType(7)
        End If
        If ComboAudio.Text = "OGG" Then
            VideoCoderX.SetAudioCodecType(10)
        End If

        ' The start is reset on each run. Files for which isHDFile is true skip the trim below and
        ' are converted whole.
        VideoCoderX.SetstartTimeConversion(0)

        If isHDFile(ListView1.SelectedItems(0).ToolTipText) = False Then
            If MaskedTextBox1.Text <> "00:00:00" Then
                ' For example, "00:01:00" sets the start at 60 seconds.
                VideoCoderX.SetstartTimeConversion(StringToTime(MaskedTextBox1.Text))
            End If

            ' The length is set only when the end box differs from the full duration. Start
            ' "00:01:00" and end "00:03:30" give 210 - 60 = 150 seconds. A start alone leaves the
            ' -1 from above.
            If timeToString(VideoCoderX.GetDuration()) <> MaskedTextBox2.Text Then
                VideoCoderX.SetdurationConversion(StringToTime(MaskedTextBox2.Text) - StringToTime(MaskedTextBox1.Text))
            End If
        End If

        unActivationConvertRunning(False)

        ' Logs each started file in ListBox1 before the conversion begins.
        ListBox1.Items.Add("-> Convert: " & VideoCoderX.InputFileName)
        VideoCoderX.convertFile()

        ToolStrip1.Focus()

        Exit Sub
WhereIsError:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Free Video Converter")
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Clears a previous cancel so that launchTranscode may run again.
        mcancelConversion = False
        launchTranscode()
    End Sub

    ''' <summary>
    ''' Reads "hh:mm:ss" as seconds from the fixed positions 1, 4 and 7: "01:02:03" gives 3600 + 120
    ''' + 3 = 3723. A text of any other length gives 0, and a part without digits counts as 0.
    ''' </summary>
    Private Function StringToTime(ByVal myVal As String) As Long
        Dim myTime As Long

        Try

            If myVal.Length <> 8 Then Throw New ArgumentException("Exception")

            Dim myHours, myMinutes, mySeconds As Long

            myHours = Val(Mid(myVal, 1, 2))
            myMinutes = Val(Mid(myVal, 4, 2))
            mySeconds = Val(Mid(myVal, 7, 2))

            myTime = myHours * 60 * 60
            myTime = myTime + myMinutes * 60
            myTime = myTime + mySeconds

        Catch expt As Exception
            myTime = 0
        End Try

        Return myTime
    End Function


#End Region

#Region "Clear Files"

    Private Sub ListView1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Resize
        ' Column 0 takes the width left after columns 1 to 4 and a 30-pixel margin. A width of 600
        ' with four 80-pixel columns leaves 600 - 320 - 30 = 250.
        ListView1.Columns.Item(0).Width = ListView1.Width - ListView1.Columns.Item(1).Width - ListView1.Columns.Item(2).Width - ListView1.Columns.Item(3).Width - ListView1.Columns.Item(4).Width - 30
        changeSizeColumn()
    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Application.Exit()
    End Sub


#End Region

#Region "Clear Files"


    ''' <summary>
    ''' Loads the selected row into the editor: its file into VideoCoderX, its times into the boxes,
    ''' arrows and bar, and its streams into the combos. This is done only while no conversion runs.
    ''' </summary>
    Private Sub selectMyTitle()

        Try

            If isConverting Then Exit Sub
            If ListView1.SelectedItems.Count <= 0 Then Exit Sub

            Dim inputFile As String
            Dim i As Integer
            inputFile = ListView1.SelectedItems(0).ToolTipText
            VideoCoderX.setInputFileName(inputFile)

            MaskedTextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            MaskedTextBox2.Text = ListView1.SelectedItems(0).SubItems(2).Text

            ' Walks the file's audio streams until one matches the row's bracketed ID. Format with
            ' "###000" pads to at least three digits, so 5 becomes "005".
            For i = 0 To VideoCoderX.getAudioStreamsCount() - 1
                VideoCoderX.retrieveAudioStream(i)
                If VideoCoderX.currentAudioID = Val(Mid(ListView1.SelectedItems(0).SubItems(3).Text, 2, Len(ListView1.SelectedItems(0).SubItems(3).Text) - 2)) Then
                    ComboBox3.Text = "[" + Format(VideoCoderX.currentAudioID, "###000") + "] - "
                End If
            Next

            ' Raised before the maxima and values change, so that the bar and arrow handlers do
            ' not write these loads back into the row.
            isLoadingRow = True
            ' Maxima are set before values because a value above the current maximum is rejected.
            TrackBar1.Maximum = VideoCoderX.GetDuration()
            NumericUpDown1.Maximum = VideoCoderX.GetDuration()
            NumericUpDown2.Maximum = VideoCoderX.GetDuration()
            NumericUpDown1.Value = StringToTime(MaskedTextBox1.Text)
            NumericUpDown2.Value = StringToTime(MaskedTextBox2.Text)

            MaskedTextBox1.BackColor = Color.Orange
            MaskedTextBox2.BackColor = Color.White

            TrackBar1.Value = StringToTime(ListView1.SelectedItems(0).SubItems(1).Text)

            AfficheStreamsInformation()

            ' A row starting at 0 previews at 6 seconds, and any other row previews at its start.
            ' Files for which isHDFile is true get no preview.
            If StringToTime(ListView1.SelectedItems(0).SubItems(1).Text) = 0 Then
                If isHDFile(inputFile) = False Then VideoCoderX.previewVideoAt(6)
            Else
                If isHDFile(inputFile) = False Then VideoCoderX.previewVideoAt(StringToTime(ListView1.SelectedItems(0).SubItems(1).Text))
            End If

        Catch expt As Exception
            MsgBox("ListViewSelectedIndexChanged error", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Free Video Converter")
        End Try
        ' Cleared after the Try block, so an error during loading does not leave the handlers
        ' muted.
        isLoadingRow = False

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        selectMyTitle()
    End Sub

    ' True while selectMyTitle loads a row: the bar and arrows it moves then change no row's times.
    Dim isLoadingRow As Boolean

    ''' <summary>
    ''' Makes the start box the active one and moves the bar to its time. The bar's handler then
    ''' writes that same time back to the row.
    ''' </summary>
    Private Sub MaskedTextBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox1.Enter, MaskedTextBox1.Click
        MaskedTextBox1.BackColor = Color.Orange
        MaskedTextBox2.BackColor = Color.White
        TrackBar1.Value = StringToTime(MaskedTextBox1.Text)
    End Sub

    Private Sub MaskedTextBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox2.Enter, MaskedTextBox2.Click
        MaskedTextBox2.BackColor = Color.Orange
        MaskedTextBox1.BackColor = Color.White
        TrackBar1.Value = StringToTime(MaskedTextBox2.Text)
    End Sub

    ''' <summary>
    ''' The orange box is the active one: a move of the bar becomes its time and the selected row's
    ''' start (column 1) or end (column 2), and the arrows beside it step from there. The bar
    ''' changes no time while selectMyTitle loads a row; clearContents leaves no row selected.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        If isLoadingRow Or ListView1.SelectedItems.Count <= 0 Then Exit Sub
        If MaskedTextBox1.BackColor = Color.Orange Then
            MaskedTextBox1.Text = timeToString(TrackBar1.Value)
            ListView1.SelectedItems(0).SubItems(1).Text = MaskedTextBox1.Text
            NumericUpDown1.Value = TrackBar1.Value
        Else
            MaskedTextBox2.Text = timeToString(TrackBar1.Value)
            ListView1.SelectedItems(0).SubItems(2).Text = MaskedTextBox2.Text
            NumericUpDown2.Value = TrackBar1.Value
        End If
        VideoCoderX.previewVideoAt(TrackBar1.Value)
    End Sub

    ' The arrows act when they change the time that their box shows; the bar then moves there.
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If isLoadingRow Or NumericUpDown1.Value = StringToTime(MaskedTextBox1.Text) Then Exit Sub
        MaskedTextBox1.BackColor = Color.Orange
        MaskedTextBox2.BackColor = Color.White
        ' Setting a TrackBar to the value it already holds raises no ValueChanged, so the handler
        ' is called directly. The equality check above stops the bar's write-back to this box from
        ' looping.
        If TrackBar1.Value = NumericUpDown1.Value Then TrackBar1_ValueChanged(sender, e)
        TrackBar1.Value = NumericUpDown1.Value
    End Sub

    Private Sub NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        If isLoadingRow Or NumericUpDown2.Value = StringToTime(MaskedTextBox2.Text) Then Exit Sub
        MaskedTextBox2.BackColor = Color.Orange
        MaskedTextBox1.BackColor = Color.White
        If TrackBar1.Value = NumericUpDown2.Value Then TrackBar1_ValueChanged(sender, e)
        TrackBar1.Value = NumericUpDown2.Value
    End Sub

    ''' <summary>
    ''' Switching the audio stream stores its ID as "[id]" in column 3, which launchTranscode reads
    ''' later. Trim removes the leading space that Str gives positive numbers.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ListView1.SelectedItems.Count <= 0 Or ComboBox3.SelectedIndex < 0 Then Exit Sub
        VideoCoderX.retrieveAudioStream(ComboBox3.SelectedIndex)
        ListView1.SelectedItems(0).SubItems(3).Text = "[" & Trim(Str(VideoCoderX.currentAudioID)) & "]"
        selectStreams(ComboBox2.SelectedIndex, ComboBox3.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Preview can be toggled at any time, and launchTranscode sets it again from the same box.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        VideoCoderX.setPreview(CheckBox2.Checked)
    End Sub

    ''' <summary>
    ''' Rebuilds both stream combos from the loaded file and stacks the visible panels from the top,
    ''' video first. PictureBox3 and picVideo then go below the last shown panel.
    ''' </summary>
    Private Sub AfficheStreamsInformation()

        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()

        Dim nextTop As Long = 7

        If VideoCoderX.GethasVideo() Then
            For i As Integer = 0 To VideoCoderX.getVideoStreamsCount() - 1
                VideoCoderX.retrieveVideoStream(i)
                ComboBox2.Items.Add("[" + Format(VideoCoderX.currentVideoID, "###000") + "] - " + VideoCoderX.GetVideoCodecName() & " (" & Trim(Str(VideoCoderX.GetVideo_Width())) & "x" & Trim(Str(VideoCoderX.GetVideo_Height())) & ")")
            Next
            ' The first video stream is preselected. With no video the combo stays empty, so
            ' selectStreams gets -1 and clears the video labels.
            ComboBox2.SelectedIndex = 0

            Panel2.Top = 0
            ' nextTop is the top of the next free slot: each shown panel pushes it down by its
            ' height plus a 7-pixel gap.
            nextTop = Panel2.Height + Panel2.Top + 7
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If

        If VideoCoderX.GethasAudio() Then
            If VideoCoderX.getAudioStreamsCount() > 0 Then
                For i As Integer = 0 To VideoCoderX.getAudioStreamsCount() - 1
                    VideoCoderX.retrieveAudioStream(i)
                    ComboBox3.Items.Add("[" + Format(VideoCoderX.currentAudioID, "###000") + "] - " + VideoCoderX.GetAudioCodecName() & " (" & Trim(Str(VideoCoderX.GetAudioChannels())) & " Channels)")
                Next

                ' A second pass selects the audio entry whose ID matches the row's bracketed
                ' column 3 text. The first pass has to fill the combo before an index can be
                ' chosen.
                For i As Integer = 0 To VideoCoderX.getAudioStreamsCount() - 1
                    VideoCoderX.retrieveAudioStream(i)
                    If VideoCoderX.currentAudioID = Val(Mid(ListView1.SelectedItems(0).SubItems(3).Text, 2, Len(ListView1.SelectedItems(0).SubItems(3).Text) - 2)) Then
                        ComboBox3.SelectedIndex = i
                    End If
                Next

                If Panel2.Visible Then
                    ' Panel1 starts one pixel above Panel2's height when video is shown, so the
                    ' two panels overlap by that pixel.
                    Panel1.Top = Panel2.Height - 1
                Else
                    Panel1.Top = 0
                End If

                Panel1.Visible = True
                nextTop = Panel1.Height + Panel1.Top + 7
            Else
                Panel1.Visible = False
            End If
        Else
            Panel1.Visible = False
        End If

        PictureBox3.Top = nextTop
        ' picVideo sits 7 pixels below PictureBox3's top. With neither panel shown, nextTop stays
        ' 7, so the tops are 7 and 14, the same values clearContents uses.
        picVideo.Top = nextTop + 7

        If VideoCoderX.getAudioStreamsCount() > 0 Then
            selectStreams(ComboBox2.SelectedIndex, ComboBox3.SelectedIndex)
        Else
            ' -1 makes selectStreams skip the audio labels, which are left as they were.
            selectStreams(ComboBox2.SelectedIndex, -1)
        End If

    End Sub

    ''' <summary>
    ''' Fills the codec labels for the given stream indexes. A negative video index blanks the video
    ''' labels, and a negative audio index leaves the audio labels untouched.
    ''' </summary>
    Private Sub selectStreams(videoStream As Integer, audioStream As Integer)
        If videoStream >= 0 Then
            VideoCoderX.retrieveVideoStream(videoStream)
            LabelVideoCodec.Text = VideoCoderX.GetVideoCodecName()
            Label5.Text = Trim(Str(VideoCoderX.GetVideo_Width())) & "x" & Trim(Str(VideoCoderX.GetVideo_Height()))
            Label5.Text &= " - " & Trim(Str(VideoCoderX.GetVideo_fps())) & "fps"
            ' Bitrate is shown in thousands: 640x480 at 25 fps and 1500000 reads "640x480 - 25fps
            ' - 1500 KBps".
            Label5.Text &= " - " & Trim(Str(Math.Round(VideoCoderX.GetVideo_bitrate() / 1000, 0))) & " KBps"
        Else
            LabelVideoCodec.Text = ""
            Label5.Text = ""
        End If

        If audioStream >= 0 Then
            VideoCoderX.retrieveAudioStream(audioStream)
            LabelAudioCodec.Text = VideoCoderX.GetAudioCodecName()
            ' For example "44100Hz, 2, 128 KBps". Counts other than 1 or 2 get a "Chan" suffix.
            Label6.Text = Trim(Str(VideoCoderX.GetAudioSampleRate())) & "Hz"
            If VideoCoderX.GetAudioChannels() = 1 Then
                Label6.Text &= ", 1"
            ElseIf VideoCoderX.GetAudioChannels() = 2 Then
                Label6.Text &= ", 2"
            Else
                Label6.Text &= ", " & Trim(Str(VideoCoderX.GetAudioChannels())) & "Chan"
            End If
            Label6.Text &= ", " & Trim(Str(VideoCoderX.GetAudioBitrate() / 1000)) & " KBps"
        End If
    End Sub

    ''' <summary>
    ''' Empties the queue after an OK/Cancel prompt, which is shown only when rows exist. It then
    ''' resets every editor control to the same state as a form with no file.
    ''' </summary>
    Private Sub clearContents()

        Try

            If ListView1.Items.Count > 0 Then
                Dim myQuestion As Long
                myQuestion = MsgBox(language.Langue(36), MsgBoxStyle.OkCancel, "Free Video Converter")
                If myQuestion = MsgBoxResult.Cancel Then Exit Sub
            End If

            ' _progressBars is indexed in step with the rows, so each row's bar is disposed before
            ' the rows go.
            For i As Integer = 0 To ListView1.Items.Count - 1
                _progressBars(i).Dispose()
                _progressBars(i) = Nothing
            Next

            ListView1.Items.Clear()
            ComboBox2.Items.Clear()
            ComboBox3.Items.Clear()

            LabelVideoCodec.Text = ""
            LabelAudioCodec.Text = ""

            Label5.Text = ""
            Label6.Text = ""

            MaskedTextBox1.Text = "00:00:00"
            MaskedTextBox2.Text = "00:00:00"

            Panel1.Visible = False
            Panel2.Visible = False

            PictureBox3.Top = 7
            picVideo.Top = 14

            ' The bar's value is set before its maximum only because 0 fits under both the old and
            ' the new maximum.
            TrackBar1.Maximum = 1
            TrackBar1.Value = 0

            NumericUpDown1.Value = 0
            NumericUpDown2.Value = 0

            ' The arrows are zeroed first so that lowering their maximum to 1 never leaves a value
            ' above it.
            NumericUpDown1.Maximum = 1
            NumericUpDown2.Maximum = 1

            ' The start box becomes the active one again, matching the default after
            ' selectMyTitle.
            MaskedTextBox1.BackColor = Color.Orange
            MaskedTextBox2.BackColor = Color.White

            VideoCoderX.clearVideo()

            UpdateConversionButton()

        Catch expt As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Hovered buttons show black text, and buttons without the pointer show white. The enter and
    ''' leave handlers below call this in pairs.
    ''' </summary>
    Private Sub changeForeColorToolBar(ByVal myObject As ToolStripButton, ByVal myValue As Boolean)
        If myValue Then
            myObject.ForeColor = Color.Black
        Else
            myObject.ForeColor = Color.White
        End If
    End Sub

    Private Sub ClearFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilesToolStripMenuItem.Click
        clearContents()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        clearContents()
    End Sub


    Private Sub ToolStripButton1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.MouseEnter
        changeForeColorToolBar(ToolStripButton1, True)
    End Sub

    Private Sub ToolStripButton1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.MouseLeave
        changeForeColorToolBar(ToolStripButton1, False)
    End Sub

    Private Sub ToolStripButton2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.MouseEnter
        changeForeColorToolBar(ToolStripButton2, True)
    End Sub

    Private Sub ToolStripButton2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.MouseLeave
        changeForeColorToolBar(ToolStripButton2, False)
    End Sub

    Private Sub ToolStripButton3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.MouseEnter
        changeForeColorToolBar(ToolStripButton3, True)
    End Sub

    Private Sub ToolStripButton3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.MouseLeave
        changeForeColorToolBar(ToolStripButton3, False)
    End Sub

    Private Sub ToolStripButton5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton5.MouseEnter
        changeForeColorToolBar(ToolStripButton5, True)
    End Sub

    Private Sub ToolStripButton5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton5.MouseLeave
        changeForeColorToolBar(ToolStripButton5, False)
    End Sub

    Private Sub ToolStripButton4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.MouseEnter
        changeForeColorToolBar(ToolStripButton4, True)
    End Sub

    Private Sub ToolStripButton4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.MouseLeave
        changeForeColorToolBar(ToolStripButton4, False)
    End Sub

    Private Sub ToolStripButton6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton6.MouseEnter
        changeForeColorToolBar(ToolStripButton6, True)
    End Sub

    Private Sub ToolStripButton6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton6.MouseLeave
        changeForeColorToolBar(ToolStripButton6, False)
    End Sub


#End Region

    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' The flag is set before cancelConvert, so launchTranscode will not start another row
        ' until ToolStripButton2 is pressed.
        mcancelConversion = True
        VideoCoderX.cancelConvert()
    End Sub

#Region "Others functions"
    ''' <summary>
    ''' Finds the ComboAspect entry whose ratio matches a "width x height" size to one decimal
    ''' place. An empty size or language.Langue(51) gives "", and no match falls back to "4:3".
    ''' </summary>
    Public Function returnAspectFromSize(ByVal size As String) As String
        Dim entry As String

        If size.Length <= 0 Then Return ""

        Dim width, height As Long
        Dim myAspect As Double, entryAspect As Double
        Dim matchingAspect As String, found As Boolean
        Dim entryWidth, entryHeight As Long
        Dim tmp() As String, entryParts() As String

        tmp = size.Split(" ")

        If size = language.Langue(51) Then Return ""

        width = Val(tmp(0))
        height = Val(tmp(2))

        ' "720 x 480" gives 1.5, which equals "3:2" at 1.5. "640 x 480" gives 1.333, which rounds
        ' to 1.3 like "4:3".
        myAspect = width / height

        found = False
        matchingAspect = ""

        For i As Integer = 0 To ComboAspect.Items.Count - 1

            entry = ComboAspect.Items(i).ToString()
            entryParts = entry.Split(":")

            ' Entries without a colon, such as the language.Langue(51) entry, are skipped rather
            ' than parsed.
            If entryParts.Length > 1 Then

                entryWidth = Val(entryParts(0))
                entryHeight = Val(entryParts(1))

                entryAspect = entryWidth / entryHeight

                ' The first entry in list order that matches wins, so the order of
                ' ComboAspect.Items decides between near ratios.
                If Math.Round(entryAspect, 1) = Math.Round(myAspect, 1) Then
                    matchingAspect = ComboAspect.Items(i).ToString()
                    found = True
                    Exit For
                End If
            End If

        Next

        If found = False Then
            Return "4:3"
        Else
            Return matchingAspect
        End If

    End Function
#End Region

End Class
