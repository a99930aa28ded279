Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends each error that VideoCoderX reports, indented by four spaces, to ListBox1 below
    ''' whatever is already there; it does not clear the list first. Indexes run from 0 to count -
    ''' 1, so a count of 3 reads entries 0, 1 and 2. A count of zero or less adds nothing. An
    ''' exception from the component stops the listing silently, and the lines already added stay.
    ''' </summary>
    Private Sub showErrors()
        Dim i As Integer
        Dim errorCount As Integer
        Try
            errorCount = VideoCoderX.getErrorCount()
            If errorCount > 0 Then
                For i = 0 To errorCount - 1
                    ListBox1.Items.Add("    " & VideoCoderX.getErrorAt(i))
                Next
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each preset handler below sets the same nine fields in the same order: format, then video
    ''' codec, size, frame rate, bitrate, audio codec, frequency, channels and audio bitrate. The
    ''' combo values are plain text, so each one takes effect only if that list accepts it.
    ''' FlyingSize shows that ComboSize can keep its old text when a size is not yet one of its
    ''' items.
    ''' </summary>
    Private Sub IPad640x480MPEG4HighQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPad640x480MPEG4HighQualityToolStripMenuItem.Click
        comboFormat.Text = "iPad"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        ' NumericBitRate is a NumericUpDown, so a preset value outside its Minimum and Maximum
        ' throws ArgumentOutOfRangeException here. The fields after this line then keep their
        ' previous values. The same holds for every preset below, whose values run from 144 up to
        ' 9000.
        NumericBitRate.Value = 2500
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ' This preset and the two after it write the channel as "Stéréo", while the other presets
        ' use "1" or "2". The text has to match an entry of ComboChannel exactly, accents
        ' included.
        ComboChannel.Text = "Stéréo"
        ComboAudioBitRate.Text = "128"

    End Sub

    ''' <summary>
    ''' Same as the preset above except for the bitrate, 1200 instead of 2500.
    ''' </summary>
    Private Sub IPad640x480MPEG4MediumQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPad640x480MPEG4MediumQualityToolStripMenuItem.Click
        comboFormat.Text = "iPad"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 1200
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "Stéréo"
        ComboAudioBitRate.Text = "128"

    End Sub

    ''' <summary>
    ''' The lowest of these three presets: bitrate 750, and audio bitrate 96 instead of 128.
    ''' </summary>
    Private Sub IPad640x480MPEG4LowQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPad640x480MPEG4LowQualityToolStripMenuItem.Click
        comboFormat.Text = "iPad"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 750
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "Stéréo"
        ComboAudioBitRate.Text = "96"

    End Sub

    ''' <summary>
    ''' Raised repeatedly while VideoCoderX converts the row at myIndexConvert. It refreshes
    ''' ProgressBar1, that row's bar in _progressBars, and the fps, elapsed-time and position
    ''' labels. Any exception, such as a bad index or a bar value out of range, is swallowed, so
    ''' that event leaves the display as it was.
    ''' </summary>
    Private Sub VideoCoderX_convertRunning(sender As Object, e As AxVideoCoderXLib._DVideoCoderXEvents_convertRunningEvent) Handles VideoCoderX.convertRunning
        Dim progress As Integer
        Dim tempDuration As Double
        Dim tempFinale As Double
        Try
            ' comboFormat.Text is read on every event, not once at the start, so picking a preset
            ' or format during a run switches the branch that computes progress. The audio-only
            ' branch takes e.progression directly as a percentage. It also skips the frame-rate
            ' readout and the position cap below.
            If comboFormat.Text = "Audio Only" Then
                _progressBars(myIndexConvert).Value = e.progression
                ProgressBar1.Value = e.progression
                Label19.Text = "0 Fps"
                Label18.Text = timeToString(0)
            Else
                Label19.Text = VideoCoderX.getFpsConversion() & " Fps"
                Label18.Text = timeToString(VideoCoderX.getTimeElapsed())
                ' The length to convert is the row's end time (subitem 2) minus its start time
                ' (subitem 1), both parsed by StringToTime. With a start of 10 and an end of 70,
                ' in whatever unit StringToTime returns, the span is 60. A position of 45 then
                ' gives 45 / 60 * 100 = 75 percent, provided getConvertPositionTime uses the same
                ' unit.
                tempDuration = StringToTime(ListView1.Items(myIndexConvert).SubItems(2).Text) - StringToTime(ListView1.Items(myIndexConvert).SubItems(1).Text)
                tempFinale = VideoCoderX.getConvertPositionTime()
                tempFinale = tempFinale / tempDuration
                tempFinale = tempFinale * 100
                ' Assigning the Double to an Integer rounds to the nearest whole number, with
                ' halves going to the even neighbour, so 74.5 becomes 74 and 75.5 becomes 76. A
                ' zero span makes the ratio infinite or NaN. The conversion then throws an
                ' overflow, and the Catch drops the whole update for that event.
                progress = tempFinale
                ' The clamp keeps the value within 0 to 100, because ProgressBar.Value throws when
                ' set outside the bar's Minimum and Maximum. A position past the end time, or a
                ' negative span, would otherwise push it out of that range.
                If progress > 100 Then
                    progress = 100
                End If
                If progress < 0 Then
                    progress = 0
                End If
                ProgressBar1.Value = progress
                ' The label recomputes the same span and, for the example above, shows the
                ' formatted position, the formatted span and "(75 %)". Str puts a leading space
                ' before a non-negative number, and Trim removes it.
                Label20.Text = timeToString(VideoCoderX.getConvertPositionTime()) & " / " & timeToString(StringToTime(ListView1.Items(myIndexConvert).SubItems(2).Text) - StringToTime(ListView1.Items(myIndexConvert).SubItems(1).Text)) & "  (" & Trim(Str(progress)) & " %)"
                ' _progressBars is indexed like the ListView rows, so myIndexConvert must point to
                ' the same item in both.
                _progressBars(myIndexConvert).Value = progress

                ' When securite.ModePlus is false, a position above 2700, in the component's own
                ' time unit, opens About and cancels the conversion. This check exists only in the
                ' video branch, so audio-only conversions are not stopped here.
                If VideoCoderX.getConvertPositionTime() > 2700 And Not securite.ModePlus Then
                    ' About is the default form instance. The Visible test stops events that still
                    ' arrive after the cancel from calling Show again. Since About's Load reads
                    ' securite.ModePlus, the window shows the label for the mode in force.
                    If About.Visible = False Then About.Show(Me)
                    ' Cancelling leaves the row's check mark as it is; in this document, only
                    ' finsihTranscode clears it.
                    VideoCoderX.cancelConvert()

                End If
            End If
            ' DoEvents processes pending window messages, so the labels and bars repaint while
            ' conversion events keep arriving. Other handlers, button clicks included, can run
            ' inside this call before the handler returns.
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs when VideoCoderX reports that an item has finished, and the order of steps matters.
    ''' Errors for the finished item are listed first. Then unActivationConvertRunning(True) and
    ''' selectMyTitle run, and the row at myIndexConvert is unchecked while the index still points
    ''' at it. launchTranscode is called from inside this event, so each finished item starts the
    ''' next step of the run.
    ''' </summary>
    Private Sub VideoCoderX_finsihTranscode(sender As Object, e As System.EventArgs) Handles VideoCoderX.finsihTranscode
        Try

            showErrors()
            unActivationConvertRunning(True)
            selectMyTitle()
            ' Unchecking is the only change this handler makes to the row itself. It has to come
            ' before launchTranscode, because that call can start another item.
            ListView1.Items(myIndexConvert).Checked = False
            launchTranscode()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends user and serial as the query parameters user and userName to a fixed server address.
    ''' It saves the reply to fvc.dat in the IniFile.storeAction folder and returns only the reply's
    ''' first line. If the download, the read or the delete throws, the result is "1". An empty
    ''' reply returns "". Callers cannot tell a failed request from a server answer of "1".
    ''' </summary>
    Function myCheckLicence(ByVal user As String, ByVal serial As String) As String
        Dim url As String
        Dim str As String
        Dim storeFile As String

        url = "http://updates.example/update/USC.php" & _
        "?user=" & user & "&userName=" & serial

        Try

            ' This DownloadFile overload does not overwrite. If fvc.dat is already there, the call
            ' throws and the function returns "1". On success, the Kill below removes the file.
            My.Computer.Network.DownloadFile(url, IniFile.storeAction & "fvc.dat")

            ' The reply is read line by line until the end of the stream, and the counter tells
            ' the first line apart from the rest.
            Dim objReader As New System.IO.StreamReader(IniFile.storeAction & "fvc.dat")
            Dim cpt As Integer
            str = ""
            cpt = 0
            Dim line As String = ""
            Dim info As String
            info = ""
            Do Until objReader.EndOfStream = True

                line = objReader.ReadLine()
                ' cpt is 0 only on the first pass, so info holds the first line. A reply of "0"
                ' followed by two more lines returns "0".
                If cpt = 0 Then
                    info = line
                Else
                    str = str & line & vbCrLf
                End If

                cpt = cpt + 1
            Loop
            objReader.Close()

            ' The file is deleted only after the reader is closed, because an open reader still
            ' holds it.
            Kill(IniFile.storeAction & "fvc.dat")
            myCheckLicence = info
        Catch ex As Exception
            ' Every failure, whether network or file access, maps to "1", the same text a server
            ' could send as its first line.
            myCheckLicence = "1"
        End Try

    End Function

    ''' <summary>
    ''' The three Ogg Theora presets share format, codecs, frame rate, frequency and channel. They
    ''' differ in size (320 x 240 or 640 x 480), bitrate (384, 512, 728) and audio bitrate (64, 96,
    ''' 128).
    ''' </summary>
    Private Sub OggTheoraLowQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OggTheoraLowQualityToolStripMenuItem.Click
        comboFormat.Text = "OggTheora"
        ComboVideo.Text = "THEORA"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 384
        ComboAudio.Text = "OGG"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "64"
    End Sub

    Private Sub OggTheoraMediumQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OggTheoraMediumQualityToolStripMenuItem.Click
        comboFormat.Text = "OggTheora"
        ComboVideo.Text = "THEORA"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 512
        ComboAudio.Text = "OGG"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "96"
    End Sub

    Private Sub OggTheoraHighQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OggTheoraHighQualityToolStripMenuItem.Click
        comboFormat.Text = "OggTheora"
        ComboVideo.Text = "THEORA"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 728
        ComboAudio.Text = "OGG"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' The only preset at 960 x 640. It sends mono as channel "1", while the later 480 x 320 and
    ''' 640 x 480 presets with the same format text send "2".
    ''' </summary>
    Private Sub IPhone4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPhone4ToolStripMenuItem.Click
        comboFormat.Text = "iPhone"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "960 x 640"
        ComboFps.Text = "30"
        NumericBitRate.Value = 900
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' Gives the same nine values as the fourth handler after it: Mp4, 720 x 480 at "23.976",
    ''' bitrate 1500. The frame rate is text with a dot, so ComboFps must list it in exactly that
    ''' form.
    ''' </summary>
    Private Sub ToolStripMenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem24.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "720 x 480"
        ComboFps.Text = "23.976"
        NumericBitRate.Value = 1500
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' This handler and the next two set identical values: 480 x 320 at 15 fps, bitrate 1200, and
    ''' mono AAC at 128.
    ''' </summary>
    Private Sub HTCTatooToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTCTatooToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "480 x 320"
        ComboFps.Text = "15"
        NumericBitRate.Value = 1200
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub HTCHeroToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTCHeroToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "480 x 320"
        ComboFps.Text = "15"
        NumericBitRate.Value = 1200
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub HTCDroidErisToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTCDroidErisToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "480 x 320"
        ComboFps.Text = "15"
        NumericBitRate.Value = 1200
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub HTCDesireToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTCDesireToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "720 x 480"
        ComboFps.Text = "23.976"
        NumericBitRate.Value = 1500
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' Differs from the handler after it only in bitrate (384 against 600) and audio bitrate (96
    ''' against 128).
    ''' </summary>
    Private Sub HTCGooglePhoneToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTCGooglePhoneToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "480 x 320"
        ComboFps.Text = "25"
        NumericBitRate.Value = 384
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "96"
    End Sub

    Private Sub HTCGooglePhoneHighQualityToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTCGooglePhoneHighQualityToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "480 x 320"
        ComboFps.Text = "25"
        NumericBitRate.Value = 600
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' Pairs H.263 video at 176 x 144 and 24 fps with MP3 audio at 80. It writes the format as
    ''' "AVI", where other presets write "Avi", and the text reaches comboFormat exactly as written.
    ''' </summary>
    Private Sub BlackBerryToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlackBerryToolStripMenuItem.Click
        comboFormat.Text = "AVI"
        ComboVideo.Text = "H.263"
        ComboSize.Text = "176 x 144"
        ComboFps.Text = "24"
        NumericBitRate.Value = 300
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "80"
    End Sub

    Private Sub BlackBerryMPEG4VideoToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlackBerryMPEG4VideoToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "24"
        NumericBitRate.Value = 300
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "80"
    End Sub

    ''' <summary>
    ''' This handler and the next use WMV8 with WMA at 96 and bitrate 256, and differ only in size:
    ''' 480 x 360 against 480 x 320.
    ''' </summary>
    Private Sub BlackBerryStormToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlackBerryStormToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "480 x 360"
        ComboFps.Text = "15"
        NumericBitRate.Value = 256
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "96"
    End Sub

    Private Sub BlackBerryBoldToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlackBerryBoldToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "480 x 320"
        ComboFps.Text = "15"
        NumericBitRate.Value = 256
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "96"
    End Sub

    ''' <summary>
    ''' The smallest preset here: 3gp with H.263 at 176 x 144, frame rate "12.5", bitrate 144, and
    ''' narrow-band AMR at 8000 Hz mono. Its audio bitrate "12.2" is the only fractional one, so
    ''' ComboAudioBitRate must accept that text.
    ''' </summary>
    Private Sub GPP2ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPP2ToolStripMenuItem.Click
        comboFormat.Text = "3gp"
        ComboVideo.Text = "H.263"
        ComboSize.Text = "176 x 144"
        ComboFps.Text = "12.5"
        NumericBitRate.Value = 144
        ComboAudio.Text = "AMR Narrow band"
        ComboFrequency.Text = "8000"
        ComboChannel.Text = "1"
        ComboAudioBitRate.Text = "12.2"
    End Sub

    ''' <summary>
    ''' Enables the clear and convert menu items and two toolbar buttons only while ListView1 holds
    ''' at least one row. It reads the count when called, so it must be called again after rows are
    ''' added or removed.
    ''' </summary>
    Private Sub UpdateConversionButton()
        Dim isConvEnabled As Boolean = (ListView1.Items.Count > 0)
        ClearFilesToolStripMenuItem.Enabled = isConvEnabled
        ConvertVideoToolStripMenuItem.Enabled = isConvEnabled

        ToolStripButton2.Enabled = isConvEnabled
        ToolStripButton5.Enabled = isConvEnabled
    End Sub

    ''' <summary>
    ''' This handler and the next two, all at 640 x 480 and 30 fps, step the bitrate down from 2500
    ''' to 1500 to 800 and the audio bitrate from 160 to 128 to 96. The 1280 x 720 handler after
    ''' them raises the bitrate to 5000 and the frequency to 48000.
    ''' </summary>
    Private Sub AppltTVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppltTVToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "30"
        NumericBitRate.Value = 2500
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "160"
    End Sub

    Private Sub AppltTV640x480MPEG4MediumQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppltTV640x480MPEG4MediumQualityToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "30"
        NumericBitRate.Value = 1500
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub AppleTV640x480MPEG4LowQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppleTV640x480MPEG4LowQualityToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "30"
        NumericBitRate.Value = 800
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "96"
    End Sub

    Private Sub AppleTV1280x720H264ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppleTV1280x720H264ToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "1280 x 720"
        ComboFps.Text = "30"
        NumericBitRate.Value = 5000
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "160"
    End Sub

    ''' <summary>
    ''' This and the next four Avi presets share one video codec text and MP3 at 44100 stereo. They
    ''' range from 320 x 240 at bitrate 700 up to 720 x 480 at 30 fps and 2500.
    ''' </summary>
    Private Sub ArchosAV500ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchosAV500ToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 700
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub ArchosAV700AVIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchosAV700AVIToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 1200
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub ArchosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchosToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 900
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub Archos605WifiHighQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Archos605WifiHighQualityToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "720 x 480"
        ComboFps.Text = "30"
        NumericBitRate.Value = 2500
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "192"
    End Sub

    Private Sub CreativeZenAVIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreativeZenAVIToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 800
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' The two DVD presets share MPEG-2, bitrate 6000 and AC3 at 48000 and 384. PAL uses 720 x 576
    ''' at "25", while NTSC uses 720 x 480 at "29.97".
    ''' </summary>
    Private Sub DVDPALToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DVDPALToolStripMenuItem.Click
        comboFormat.Text = "DVD (PAL format)"
        ComboVideo.Text = "MPEG-2"
        ComboSize.Text = "720 x 576"
        ComboFps.Text = "25"
        NumericBitRate.Value = 6000
        ComboAudio.Text = "AC3"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "384"
    End Sub

    Private Sub DVDNTSCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DVDNTSCToolStripMenuItem.Click
        comboFormat.Text = "DVD (NTSC format)"
        ComboVideo.Text = "MPEG-2"
        ComboSize.Text = "720 x 480"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 6000
        ComboAudio.Text = "AC3"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "384"
    End Sub

    Private Sub DivXMovieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DivXMovieToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 1500
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' Same size, frame rate and bitrates as the Avi movie preset above (640 x 480, 25, 1500, 128),
    ''' but with WMV8 video and WMA audio.
    ''' </summary>
    Private Sub WMVMovieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WMVMovieToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 1500
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' The only preset here that selects MP2 audio, at 224, paired with MPEG-1 at 352 x 288 and
    ''' bitrate 1150.
    ''' </summary>
    Private Sub MPEG1MovieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MPEG1MovieToolStripMenuItem.Click
        comboFormat.Text = "Mpeg1"
        ComboVideo.Text = "MPEG-1"
        ComboSize.Text = "352 x 288"
        ComboFps.Text = "25"
        NumericBitRate.Value = 1150
        ComboAudio.Text = "MP2"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "224"
    End Sub

    ''' <summary>
    ''' This and the next handler use WMV8 with WMA: 320 x 240 at 384 with audio at 96, and 640 x
    ''' 480 at 768 with audio at 128.
    ''' </summary>
    Private Sub DellAximToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DellAximToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 384
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "96"
    End Sub

    Private Sub DellAximX51v640x480WMVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DellAximX51v640x480WMVToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 768
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' The three "Flv" presets step from 320 x 240 at 300 to 320 x 240 at 500 to 640 x 480 at 1000.
    ''' Only this low one drops the frequency to 22050.
    ''' </summary>
    Private Sub FLVLowQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLVLowQualityToolStripMenuItem.Click
        comboFormat.Text = "Flv"
        ComboVideo.Text = "FLV"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 300
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "22050"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "64"
    End Sub

    Private Sub FLVMLediumQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLVMLediumQualityToolStripMenuItem.Click
        comboFormat.Text = "Flv"
        ComboVideo.Text = "FLV"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 500
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "96"
    End Sub

    Private Sub FLVHighQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLVHighQualityToolStripMenuItem.Click
        comboFormat.Text = "Flv"
        ComboVideo.Text = "FLV"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 1000
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' 240 x 240 at 15 fps is the only square size among these presets.
    ''' </summary>
    Private Sub HPIPaqToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HPIPaqToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "240 x 240"
        ComboFps.Text = "15"
        NumericBitRate.Value = 256
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "64"
    End Sub

    Private Sub HPIPaqH3000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HPIPaqH3000ToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 384
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "96"
    End Sub

    Private Sub HPIPaqToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HPIPaqToolStripMenuItem1.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 768
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' This and the next two presets keep the same format text at 30 fps with stereo AAC at 128.
    ''' Sizes 480 x 320, 640 x 480 and 480 x 272 take bitrates 900, 1000 and 900.
    ''' </summary>
    Private Sub IPhone480x320ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPhone480x320ToolStripMenuItem.Click
        comboFormat.Text = "iPhone"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "480 x 320"
        ComboFps.Text = "30"
        NumericBitRate.Value = 900
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub IPhone640x480ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPhone640x480ToolStripMenuItem.Click
        comboFormat.Text = "iPhone"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "30"
        NumericBitRate.Value = 1000
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub IPhoneWidScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPhoneWidScreenToolStripMenuItem.Click
        comboFormat.Text = "iPhone"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "480 x 272"
        ComboFps.Text = "30"
        NumericBitRate.Value = 900
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub IRiverPMP100ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IRiverPMP100ToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "25"
        NumericBitRate.Value = 1000
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' This and the next handler share 29.97 fps and AAC at 48000 and 160. They give 1920 x 1080 at
    ''' 8000 and 1280 x 720 at 5000.
    ''' </summary>
    Private Sub PS31920x1080H264ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS31920x1080H264ToolStripMenuItem.Click
        comboFormat.Text = "Ps3"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "1920 x 1080"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 8000
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "160"
    End Sub

    Private Sub PS31280x720H264ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS31280x720H264ToolStripMenuItem.Click
        comboFormat.Text = "Ps3"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "1280 x 720"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 5000
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "160"
    End Sub

    ''' <summary>
    ''' Sets Mpeg2 with MPEG-2 at 1280 x 720, 29.97 fps, bitrate 8000 and AC3 at 384.
    ''' </summary>
    Private Sub PS3720x480H263ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS3720x480H263ToolStripMenuItem.Click
        comboFormat.Text = "Mpeg2"
        ComboVideo.Text = "MPEG-2"
        ComboSize.Text = "1280 x 720"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 8000
        ComboAudio.Text = "AC3"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "384"
    End Sub

    ''' <summary>
    ''' Shares the format text of the two presets above it, at 720 x 480 with bitrate 2500 and AAC
    ''' at 128.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        comboFormat.Text = "Ps3"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "720 x 480"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 2500
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' Sets Avi at 160 x 112 and 29.97 fps, with bitrate 300 and MP3 at 96.
    ''' </summary>
    Private Sub PSP368x208XVIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PSP368x208XVIDToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "160 x 112"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 300
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "96"
    End Sub

    ''' <summary>
    ''' The three MPEG-4 presets with this format text use AAC at 48000 and 29.97 fps. Sizes 368 x
    ''' 208, 720 x 480 and 480 x 272 take bitrates 600, 1500 and 768.
    ''' </summary>
    Private Sub PSP368x208H264ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PSP368x208H264ToolStripMenuItem.Click
        comboFormat.Text = "Psp"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "368 x 208"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 600
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "96"
    End Sub

    Private Sub PSP368x208XVIDHighQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PSP368x208XVIDHighQualityToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "368 x 208"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 768
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub PSP720x480H264HighQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PSP720x480H264HighQualityToolStripMenuItem.Click
        comboFormat.Text = "Psp"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "720 x 480"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 1500
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub PSP480x272H264ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PSP480x272H264ToolStripMenuItem.Click
        comboFormat.Text = "Psp"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "480 x 272"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 768
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' These three WMV8 presets at 320 x 240 step the bitrate from 256 to 384 to 600 and the audio
    ''' bitrate from 48 to 64 to 128. Only this low one uses 15 fps and 22050.
    ''' </summary>
    Private Sub PocketPCLowQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PocketPCLowQualityToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "15"
        NumericBitRate.Value = 256
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "22050"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "48"
    End Sub

    Private Sub PocketPCMediumQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PocketPCMediumQualityToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 384
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "64"
    End Sub

    Private Sub PocketPCHighQualityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PocketPCHighQualityToolStripMenuItem.Click
        comboFormat.Text = "Wmv"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "25"
        NumericBitRate.Value = 600
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ''' <summary>
    ''' Mp4 at 640 x 480 and 30 fps with bitrate 1500 and AAC at 48000; the shared handler after it
    ''' doubles the size to 1280 x 720 at 5000.
    ''' </summary>
    Private Sub Xbox360ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xbox360ToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "30"
        NumericBitRate.Value = 1500
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    ' Both entries read "Xbox360 HD (1280x720) MPEG4", so they share one handler.
    Private Sub Xbox360HD1280x720H264ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xbox360HD1280x720H264ToolStripMenuItem.Click, Xbox360HD1280x720MPEG4ToolStripMenuItem.Click
        comboFormat.Text = "Mp4"
        ComboVideo.Text = "MPEG-4"
        ComboSize.Text = "1280 x 720"
        ComboFps.Text = "30"
        NumericBitRate.Value = 5000
        ComboAudio.Text = "AAC"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "160"
    End Sub

    Private Sub XbToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "640 x 480"
        ComboFps.Text = "30"
        NumericBitRate.Value = 1500
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

    Private Sub Xbox360MCEHD1280x720AVIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xbox360MCEHD1280x720AVIToolStripMenuItem.Click
        comboFormat.Text = "Avi"
        ComboVideo.Text = "DIVX"
        ComboSize.Text = "1280 x 720"
        ComboFps.Text = "30"
        NumericBitRate.Value = 5000
        ComboAudio.Text = "MP3"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "192"
    End Sub

    ''' <summary>
    ''' The highest bitrate among these presets, 9000, with MPEG-2 at 1440 x 1080 and AC3 at 448.
    ''' </summary>
    Private Sub Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xbox360MCEHD1440x1080MPEG2ToolStripMenuItem.Click
        comboFormat.Text = "Mpeg2"
        ComboVideo.Text = "MPEG-2"
        ComboSize.Text = "1440 x 1080"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 9000
        ComboAudio.Text = "AC3"
        ComboFrequency.Text = "48000"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "448"
    End Sub

    ''' <summary>
    ''' Sets its own format text with WMV8 at 320 x 240, "29.97" fps, bitrate 768 and WMA at 128.
    ''' </summary>
    Private Sub ZuneH264ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZuneH264ToolStripMenuItem.Click
        comboFormat.Text = "Zune"
        ComboVideo.Text = "WMV8"
        ComboSize.Text = "320 x 240"
        ComboFps.Text = "29.97"
        NumericBitRate.Value = 768
        ComboAudio.Text = "WMA"
        ComboFrequency.Text = "44100"
        ComboChannel.Text = "2"
        ComboAudioBitRate.Text = "128"
    End Sub

End Class
