' Stand-in for the COM video coder control (the VideoCoderX ActiveX) that Main does all its video
' work with. No COM runs here: this plain Windows Forms control reads files with ffprobe, and
' converts them and draws preview frames with ffmpeg.
'
' Encoder substitutions for this machine's ffmpeg:
' - WMV9 (video 9) has no encoder: WMV8 (wmv2) is written instead, which asf takes as well.
' - MS-Mpeg4-V1 (video 11) has no encoder: MS-Mpeg4-V2 (msmpeg4v2) is written instead.
' - AMR narrow band (audio 5) and AMR wide band (audio 7) have no encoder: AAC is written instead,
'   which 3gp and 3g2 take as well.
' - DIVX (video 3) and DIVX5 (video 7) are written as MPEG-4 part 2 (mpeg4), tagged DIVX and DX50 in avi.
' Settings a codec cannot take become the nearest valid ones: H.263 gets the nearest of its five
' sizes, DV is 720x576 at 25 fps or 720x480 at 29.97 fps, AC3 and MP2 the nearest sample rate they
' take; ffmpeg itself moves MPEG-1/2 to the nearest frame rate they take.

Public Class _DVideoCoderXEvents_convertRunningEvent
    Public progression As Integer

    Public Sub New(ByVal progression As Integer)
        Me.progression = progression
    End Sub
End Class

Public Class AxVideoCoderX
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    ' Both are raised on the thread of the control's window.
    Public Event convertRunning(ByVal sender As Object, ByVal e As _DVideoCoderXEvents_convertRunningEvent)
    Public Event finsihTranscode(ByVal sender As Object, ByVal e As EventArgs)

    Public Property OcxState As AxHost.State
    Public Property OutputFileName As String
    Public Property currentVideoID As Integer
    ' The index in the file of the audio stream to convert.
    Public Property currentAudioID As Integer
    Public Property AspectRatioMode As Integer
    Public Property disableAudio As Boolean
    Public Property disableVideo As Boolean

    ' What ffprobe said about the input file: its own values and one table per stream.
    Private inputName As String = ""
    Private fileInfo As New Dictionary(Of String, String)
    Private videoStreams As New List(Of Dictionary(Of String, String))
    Private audioStreams As New List(Of Dictionary(Of String, String))
    Private videoInfo As Dictionary(Of String, String)
    Private audioInfo As Dictionary(Of String, String)

    ' Output settings; zero means as the source.
    Private outWidth, outHeight, outVideoBitrate, deInterlace As Integer
    Private outFps As Double
    Private outSampleRate, outChannels, outAudioBitrate As Integer
    Private startTime As Integer
    Private lengthTime As Integer = -1
    Private muxer, videoCodec, audioCodec As Integer

    ' The conversion under way.
    Private ffmpeg As Process
    Private cancelled As Boolean
    Private convertLength As Double
    Private clock As New Stopwatch()
    Private position, rate As Double
    Private errors As New List(Of String)

    Private pictureHandle As Integer
    Private shownImage As Image
    Private previewOn As Boolean
    Private previewedAt As Double

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

#Region "Input file"

    Public ReadOnly Property InputFileName As String
        Get
            Return inputName
        End Get
    End Property

    ' Throws when ffprobe cannot read the file, which Main takes as a file it cannot add.
    Public Sub setInputFileName(ByVal fileName As String)
        inputName = fileName
        fileInfo.Clear()
        videoStreams.Clear()
        audioStreams.Clear()
        videoInfo = Nothing
        audioInfo = Nothing
        currentVideoID = -1
        currentAudioID = -1

        Dim probe As Process = StartTool("ffprobe", "-v error -show_entries " &
            "stream=index,codec_type,codec_name,width,height,avg_frame_rate,r_frame_rate,bit_rate,channels,sample_rate" &
            ":format=duration,bit_rate -of default " & Quote(fileName))
        Dim output As String = probe.StandardOutput.ReadToEnd()
        Dim problem As String = probe.StandardError.ReadToEnd()
        probe.WaitForExit()
        If probe.ExitCode <> 0 Then Throw New IOException("ffprobe: " & problem.Trim())

        ' Sections read [STREAM] or [FORMAT], then key=value lines, then [/STREAM] or [/FORMAT].
        Dim section As New Dictionary(Of String, String)
        For Each line As String In output.Split(ControlChars.Lf)
            line = line.Trim()
            If line = "[STREAM]" Or line = "[FORMAT]" Then
                section = New Dictionary(Of String, String)
            ElseIf line = "[/FORMAT]" Then
                fileInfo = section
            ElseIf line = "[/STREAM]" And Field(section, "codec_type") = "video" Then
                videoStreams.Add(section)
            ElseIf line = "[/STREAM]" And Field(section, "codec_type") = "audio" Then
                audioStreams.Add(section)
            ElseIf line.Contains("=") Then
                section(line.Substring(0, line.IndexOf("="))) = line.Substring(line.IndexOf("=") + 1)
            End If
        Next
        If videoStreams.Count = 0 And audioStreams.Count = 0 Then Throw New IOException("No audio or video in " & fileName)

        If videoStreams.Count > 0 Then retrieveVideoStream(0)
        If audioStreams.Count > 0 Then retrieveAudioStream(0)
    End Sub

    Public Function GethasVideo() As Boolean
        Return videoStreams.Count > 0
    End Function
    Public Function GethasAudio() As Boolean
        Return audioStreams.Count > 0
    End Function
    Public Function getVideoStreamsCount() As Integer
        Return videoStreams.Count
    End Function
    Public Function getAudioStreamsCount() As Integer
        Return audioStreams.Count
    End Function

    ' The getters below then give the details of the i-th stream of that kind.
    Public Sub retrieveVideoStream(ByVal index As Integer)
        videoInfo = videoStreams(index)
        currentVideoID = Number(videoInfo, "index")
    End Sub
    Public Sub retrieveAudioStream(ByVal index As Integer)
        audioInfo = audioStreams(index)
        currentAudioID = Number(audioInfo, "index")
    End Sub

    ' Upper case, so that Sorenson Spark (flv1) reads FLV1 and VP6 Flash (vp6f) VP6F.
    Public Function GetVideoCodecName() As String
        Return UCase(Field(videoInfo, "codec_name"))
    End Function
    Public Function GetAudioCodecName() As String
        Return UCase(Field(audioInfo, "codec_name"))
    End Function
    Public Function GetVideo_Width() As Integer
        Return Number(videoInfo, "width")
    End Function
    Public Function GetVideo_Height() As Integer
        Return Number(videoInfo, "height")
    End Function
    Public Function GetVideo_fps() As Double
        Dim fps As Double = Number(videoInfo, "avg_frame_rate")
        If fps = 0 Then fps = Number(videoInfo, "r_frame_rate")
        Return Math.Round(fps, 3)
    End Function
    ' Bits per second; the whole file's rate where the container gives none for the stream.
    Public Function GetVideo_bitrate() As Integer
        Dim bitrate As Double = Number(videoInfo, "bit_rate")
        If bitrate = 0 Then bitrate = Number(fileInfo, "bit_rate")
        Return bitrate
    End Function
    Public Function GetAudioChannels() As Integer
        Return Number(audioInfo, "channels")
    End Function
    Public Function GetAudioSampleRate() As Integer
        Return Number(audioInfo, "sample_rate")
    End Function
    Public Function GetAudioBitrate() As Integer
        Return Number(audioInfo, "bit_rate")
    End Function
    ' Whole seconds.
    Public Function GetDuration() As Integer
        Return Math.Round(Number(fileInfo, "duration"))
    End Function

    Private Shared Function Field(ByVal info As Dictionary(Of String, String), ByVal key As String) As String
        If info Is Nothing OrElse Not info.ContainsKey(key) Then Return ""
        Return info(key)
    End Function

    ' Reads "25", "2.5" or "30000/1001"; "N/A" and a missing key give 0.
    Private Shared Function Number(ByVal info As Dictionary(Of String, String), ByVal key As String) As Double
        Dim parts() As String = Field(info, key).Split("/"c)
        If parts.Length = 2 Then
            If Val(parts(1)) = 0 Then Return 0
            Return Val(parts(0)) / Val(parts(1))
        End If
        Return Val(parts(0))
    End Function

#End Region

#Region "Output settings"

    Public Sub SetOutput_Video_width(ByVal width As Integer)
        outWidth = width
    End Sub
    Public Sub setOutput_Video_height(ByVal height As Integer)
        outHeight = height
    End Sub
    Public Sub SetOutput_Video_bitrate(ByVal bitrate As Integer)
        outVideoBitrate = bitrate
    End Sub
    Public Sub SetOutput_Video_fps(ByVal fps As Double)
        outFps = fps
    End Sub
    Public Sub SetOutput_Video_deInterlace(ByVal deInterlace As Integer)
        Me.deInterlace = deInterlace
    End Sub
    Public Sub SetOutput_AudioSampleRate(ByVal sampleRate As Integer)
        outSampleRate = sampleRate
    End Sub
    Public Sub SetOutput_AudioChannels(ByVal channels As Integer)
        outChannels = channels
    End Sub
    Public Sub SetOutput_AudioBitrate(ByVal bitrate As Integer)
        outAudioBitrate = bitrate
    End Sub
    ' Every encoder used here takes 16-bit samples as they come, so the value is not needed.
    Public Sub SetOutput_AudioBitsPerSample(ByVal bits As Integer)
    End Sub
    Public Sub SetstartTimeConversion(ByVal seconds As Integer)
        startTime = seconds
    End Sub
    ' -1 converts to the end.
    Public Sub SetdurationConversion(ByVal seconds As Integer)
        lengthTime = seconds
    End Sub
    ' 0 from the output's extension, 3 PSP, 7 MPEG-2 PAL and DVD PAL, 8 DVD NTSC, 10 Ogg.
    Public Sub SetmuxerFormat(ByVal muxer As Integer)
        Me.muxer = muxer
    End Sub
    Public Sub SetvideoCodecType(ByVal codec As Integer)
        videoCodec = codec
    End Sub
    Public Sub SetAudioCodecType(ByVal codec As Integer)
        audioCodec = codec
    End Sub

#End Region

#Region "Conversion"

    ' Starts ffmpeg and returns at once; convertRunning follows while it runs and finsihTranscode
    ' once when it ends, whatever the reason.
    Public Sub convertFile()
        If ffmpeg IsNot Nothing Then Exit Sub
        If Not IsHandleCreated Then CreateHandle()
        errors.Clear()
        cancelled = False
        position = 0
        rate = 0
        previewedAt = -1
        convertLength = If(lengthTime > 0, lengthTime, Number(fileInfo, "duration") - startTime)
        clock.Restart()
        Try
            ffmpeg = StartTool("ffmpeg", ConvertArguments())
        Catch ex As Exception
            errors.Add(ex.Message)
            Post(New Action(Of Integer)(AddressOf EndConversion), -1)
            Exit Sub
        End Try
        ' With -loglevel error, each line ffmpeg writes on stderr is an error.
        AddHandler ffmpeg.ErrorDataReceived, AddressOf KeepError
        ffmpeg.BeginErrorReadLine()
        Dim reader As New Threading.Thread(AddressOf ReadProgress)
        reader.IsBackground = True
        reader.Start(ffmpeg)
    End Sub

    Public Sub cancelConvert()
        If ffmpeg Is Nothing Then Exit Sub
        cancelled = True
        Try
            ffmpeg.Kill()
        Catch ex As Exception
            ' It had ended already.
        End Try
    End Sub

    Public Function getConvertPositionTime() As Double
        Return position
    End Function
    Public Function getFpsConversion() As Double
        Return rate
    End Function
    Public Function getTimeElapsed() As Integer
        Return clock.Elapsed.TotalSeconds
    End Function
    Public Function getErrorCount() As Integer
        SyncLock errors
            Return errors.Count
        End SyncLock
    End Function
    Public Function getErrorAt(ByVal index As Integer) As String
        SyncLock errors
            Return errors(index)
        End SyncLock
    End Function

    Private Sub KeepError(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        If String.IsNullOrEmpty(e.Data) Then Exit Sub
        SyncLock errors
            errors.Add(e.Data)
        End SyncLock
    End Sub

    ' Runs on its own thread: reads ffmpeg's -progress blocks and hands each to the window's thread.
    Private Sub ReadProgress(ByVal state As Object)
        Dim p As Process = state
        Dim seconds, fps As Double
        Do
            Dim line As String = p.StandardOutput.ReadLine()
            If line Is Nothing Then Exit Do
            If line.StartsWith("out_time_us=") Then seconds = Val(line.Substring(12)) / 1000000
            If line.StartsWith("fps=") Then fps = Val(line.Substring(4))
            If line.StartsWith("progress=") Then Post(New Action(Of Double, Double)(AddressOf ShowProgress), seconds, fps)
        Loop
        p.WaitForExit()
        Post(New Action(Of Integer)(AddressOf EndConversion), p.ExitCode)
    End Sub

    ' Once the form is closed there is no window left to tell.
    Private Sub Post(ByVal method As [Delegate], ByVal ParamArray args() As Object)
        Try
            BeginInvoke(method, args)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ShowProgress(ByVal seconds As Double, ByVal fps As Double)
        position = Math.Max(0, seconds)
        rate = fps
        ' With the preview on, the input's frame at the conversion's position, once a second at most.
        If previewOn And clock.Elapsed.TotalSeconds >= previewedAt + 1 Then
            previewedAt = clock.Elapsed.TotalSeconds
            previewVideoAt(startTime + position)
        End If
        Dim percent As Integer = 0
        If convertLength > 0 Then percent = Math.Min(100, 100 * position / convertLength)
        RaiseEvent convertRunning(Me, New _DVideoCoderXEvents_convertRunningEvent(percent))
    End Sub

    Private Sub EndConversion(ByVal exitCode As Integer)
        clock.Stop()
        ffmpeg = Nothing
        If exitCode <> 0 And Not cancelled And getErrorCount() = 0 Then errors.Add("ffmpeg ended with code " & exitCode)
        RaiseEvent finsihTranscode(Me, EventArgs.Empty)
    End Sub

    Private Function ConvertArguments() As String
        Dim args As New List(Of String) From {"-hide_banner -nostdin -y -loglevel error -nostats -progress pipe:1"}
        If startTime > 0 Then args.Add("-ss " & startTime)
        If lengthTime > 0 Then args.Add("-t " & lengthTime)
        args.Add("-i " & Quote(inputName))

        If disableVideo Or videoStreams.Count = 0 Then
            args.Add("-vn")
        Else
            args.Add("-map 0:" & Field(videoStreams(0), "index"))
            args.Add(VideoArguments())
        End If

        If disableAudio Or audioStreams.Count = 0 Then
            args.Add("-an")
        Else
            ' The chosen stream when currentAudioID names one, the first one otherwise.
            Dim stream As Integer = Number(audioStreams(0), "index")
            For Each info As Dictionary(Of String, String) In audioStreams
                If Number(info, "index") = currentAudioID Then stream = currentAudioID
            Next
            args.Add("-map 0:" & stream)
            args.Add(AudioArguments())
        End If

        ' With muxer 0 ffmpeg picks it from the extension: .wmv and .wma asf, .vob vob, .mpg mpeg,
        ' .aac adts, .mp4 mp4, and so on.
        Select Case muxer
            Case 3 : args.Add("-f psp")
            Case 7, 8 : args.Add("-f dvd")
            Case 10 : args.Add("-f ogg")
        End Select
        args.Add(Quote(OutputFileName))
        Return String.Join(" ", args)
    End Function

    Private Function VideoArguments() As String
        Dim width As Integer = outWidth
        Dim height As Integer = outHeight
        Dim fps As String = If(outFps > 0, Str(outFps).Trim(), "")
        Dim bitrate As Integer = outVideoBitrate
        Dim args As New List(Of String)

        Select Case videoCodec
            Case 1 : args.Add("-c:v mpeg4")
            Case 3 : args.Add("-c:v mpeg4" & If(IsAvi(), " -tag:v DIVX", ""))
            Case 7 : args.Add("-c:v mpeg4" & If(IsAvi(), " -tag:v DX50", ""))
            Case 4, 9 : args.Add("-c:v wmv2")
            Case 8 : args.Add("-c:v wmv1")
            Case 11, 12 : args.Add("-c:v msmpeg4v2")
            Case 13 : args.Add("-c:v mpeg1video")
            Case 14 : args.Add("-c:v mpeg2video")
            Case 15 : args.Add("-c:v flv")
            Case 16 : args.Add("-c:v libtheora")
            Case 6
                args.Add("-c:v h263")
                Dim widths() As Integer = {128, 176, 352, 704, 1408}
                width = Nearest(If(width > 0, width, GetVideo_Width()), widths)
                height = {96, 144, 288, 576, 1152}(Array.IndexOf(widths, width))
            Case 10
                ' DV has one size and rate for PAL and one for NTSC, and a fixed bitrate.
                args.Add("-c:v dvvideo")
                If If(outFps > 0, outFps, GetVideo_fps()) > 27.5 Then
                    width = 720 : height = 480 : fps = "30000/1001" : args.Add("-pix_fmt yuv411p")
                Else
                    width = 720 : height = 576 : fps = "25" : args.Add("-pix_fmt yuv420p")
                End If
                bitrate = 0
        End Select

        Dim filters As New List(Of String)
        If deInterlace <> 0 Then filters.Add("yadif")
        If width > 0 And height > 0 Then filters.Add("scale=" & width & ":" & height)
        If filters.Count > 0 Then args.Add("-vf " & String.Join(",", filters))
        If fps <> "" Then args.Add("-r " & fps)
        If bitrate > 0 Then args.Add("-b:v " & bitrate)
        If AspectRatioMode >= 1 And AspectRatioMode <= 7 Then
            args.Add("-aspect " & {"4:3", "16:9", "1:1", "3:2", "5:4", "11:9", "12:5"}(AspectRatioMode - 1))
        End If
        Return String.Join(" ", args)
    End Function

    Private Function AudioArguments() As String
        Dim sampleRate As Integer = outSampleRate
        Dim args As New List(Of String)

        Select Case audioCodec
            Case 1, 5, 7 : args.Add("-c:a aac")
            Case 2 : args.Add("-c:a libmp3lame")
            Case 4 : args.Add("-c:a wmav2")
            Case 8 : args.Add("-c:a pcm_s16le")
            Case 10 : args.Add("-c:a libvorbis")
            Case 3
                args.Add("-c:a mp2")
                If sampleRate > 0 Then sampleRate = Nearest(sampleRate, {16000, 22050, 24000, 32000, 44100, 48000})
            Case 6
                args.Add("-c:a ac3")
                If sampleRate > 0 Then sampleRate = Nearest(sampleRate, {32000, 44100, 48000})
        End Select

        If sampleRate > 0 Then args.Add("-ar " & sampleRate)
        If outChannels > 0 Then args.Add("-ac " & outChannels)
        If outAudioBitrate > 0 And audioCodec <> 8 Then args.Add("-b:a " & outAudioBitrate)
        Return String.Join(" ", args)
    End Function

    Private Function IsAvi() As Boolean
        Return muxer = 0 And LCase(Path.GetExtension(OutputFileName)) = ".avi"
    End Function

    Private Shared Function Nearest(ByVal value As Integer, ByVal allowed() As Integer) As Integer
        Dim best As Integer = allowed(0)
        For Each candidate As Integer In allowed
            If Math.Abs(candidate - value) < Math.Abs(best - value) Then best = candidate
        Next
        Return best
    End Function

#End Region

#Region "Preview"

    ' The HWND of the PictureBox that shows preview frames.
    Public Sub setContextHWND(ByVal hwnd As Integer)
        pictureHandle = hwnd
    End Sub

    Private Function PreviewBox() As PictureBox
        Return TryCast(Control.FromHandle(New IntPtr(pictureHandle)), PictureBox)
    End Function

    ' Nothing to start: ffmpeg runs for each job.
    Public Sub init()
    End Sub

    Public Sub unInit()
        cancelConvert()
    End Sub

    ' On, each progress of a conversion may show its frame (see ShowProgress).
    Public Sub setPreview(ByVal preview As Boolean)
        previewOn = preview
    End Sub

    ' A time past the end shows the last whole second.
    Public Sub previewVideoAt(ByVal seconds As Integer)
        Dim box As PictureBox = PreviewBox()
        If box Is Nothing Or videoStreams.Count = 0 Then Exit Sub
        If seconds >= GetDuration() Then seconds = Math.Max(0, GetDuration() - 1)

        Dim png As String = Path.Combine(Path.GetTempPath(), "videocoder-" & Guid.NewGuid().ToString("N") & ".png")
        Dim grab As Process = StartTool("ffmpeg", "-v error -nostdin -y -ss " & seconds & " -i " & Quote(inputName) & " -frames:v 1 " & Quote(png))
        grab.StandardError.ReadToEnd()
        grab.WaitForExit()
        If Not File.Exists(png) Then Exit Sub

        ' GDI+ on Mono opens no path with "\", so the frame is read from memory.
        Dim frame As Image
        Using stream As New MemoryStream(File.ReadAllBytes(png)), loaded As Image = Image.FromStream(stream)
            frame = New Bitmap(loaded)
        End Using
        File.Delete(png)

        clearVideo()
        box.SizeMode = PictureBoxSizeMode.Zoom
        box.Image = frame
        shownImage = frame
    End Sub

    Public Sub clearVideo()
        Dim box As PictureBox = PreviewBox()
        If box IsNot Nothing Then box.Image = Nothing
        If shownImage IsNot Nothing Then shownImage.Dispose()
        shownImage = Nothing
    End Sub

#End Region

    Private Shared Function StartTool(ByVal tool As String, ByVal arguments As String) As Process
        Dim info As New ProcessStartInfo(tool, arguments)
        info.UseShellExecute = False
        info.CreateNoWindow = True
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True
        Return Process.Start(info)
    End Function

    ' Main's paths may hold "\" (the output folder ends with one), which ffmpeg on Linux reads as
    ' part of a name.
    Private Shared Function Quote(ByVal fileName As String) As String
        Return """" & fileName.Replace("\", "/") & """"
    End Function

End Class
