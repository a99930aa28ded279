' The output formats that Main offers: for each one the video and audio codecs, sizes, aspects,
' frame rates and audio settings that it can hold, the recommended value of each and the range of
' its video bitrate in kbps. Every construct call builds new collections, which Main reads from 1.
Public Class outFormat
    ''' <summary>
    ''' True for formats that take any frame size. It is reset to False at the start of each
    ''' constructFormatFromCodec call, set by that call's format case, and cleared again by the
    ''' H.263 and DV cases. When it ends True, the source-size entry is appended to the size and
    ''' aspect collections.
    ''' </summary>
    Public canWeSetManuelVideoSize As Boolean
    Public maxVideoBitrate As Integer
    Public minVideoBitrate As Integer
    ''' <summary>
    ''' Only offer sets this, together with minVideoBitrate and maxVideoBitrate. For each format in
    ''' constructFormat the recommended value lies inside that range, e.g. 256 for 3g2, between 32
    ''' and 1000.
    ''' </summary>
    Public recommandedVideoBitrate As Integer
    ''' <summary>
    ''' Kept as text in the same spelling as the list entries, since some values are not whole
    ''' numbers, e.g. "12.2" for AMR narrow band.
    ''' </summary>
    Public recommandedAudioFrequency As String
    Public recommandedAudioChannel As String
    Public recommandedAudioBitRate As String
    ''' <summary>
    ''' Empty for Audio Only and when no format is chosen, and getRecommandedVideoSize and
    ''' getRecommandedVideoFps are then empty too.
    ''' </summary>
    Public getRecommandedVideo As String
    Public getRecommandedAudio As String
    Public getRecommandedVideoSize As String
    Public getRecommandedVideoFps As String
    ''' <summary>
    ''' Each build replaces these with new Collections rather than clearing them. A reference taken
    ''' before the next constructFormat call therefore keeps the old entries.
    ''' </summary>
    Public getVideoCollection As Collection
    Public getAudioCollection As Collection
    Public getVideoSizeCollection As Collection
    Public getVideoAspectCollection As Collection
    Public getVideoFpsCollection As Collection
    Public getAudioFrequencyCollection As Collection
    Public getAudioChannelCollection As Collection
    Public getAudioBitrateCollection As Collection

    ''' <summary>
    ''' The full size list, kept by Avi, Flv, Mp4, Mpeg1, Mpeg2, OggTheora and Wmv. Every other
    ''' video format replaces it with its own shorter list.
    ''' </summary>
    Private Const SIZES As String = "128 x 96,160 x 112,176 x 144,240 x 240,320 x 240,352 x 240,352 x 288,368 x 208,480 x 272,480 x 320,480 x 360,640 x 480,704 x 576,720 x 406,720 x 480,720 x 576,960 x 640,1024 x 768,1280 x 720,1440 x 1080,1920 x 1080"
    ' The ratios that launchTranscode knows. returnAspectFromSize takes the first one that matches
    ' to one decimal, so 11:9 (176 x 144, 352 x 288) comes before 5:4.
    Private Const ASPECTS As String = "4:3,16:9,1:1,3:2,11:9,5:4,12:5"
    Private Const FPS As String = "10,12,12.5,15,20,23.976,24,25,29.97,30"
    Private Const FREQUENCIES As String = "8000,11025,16000,22050,24000,32000,44100,48000"
    Private Const BITRATES As String = "32,48,64,80,96,112,128,160,192,224,256,320"
    ''' <summary>
    ''' Used instead of BITRATES for the two DVD formats and for Mpeg1 and Mpeg2, where 224 is the
    ''' recommended value.
    ''' </summary>
    Private Const MP2BITRATES As String = "64,96,112,128,160,192,224,256,320,384"

    Public Sub constructAudioLanguage()
        ' The channels are offered as "1" and "2", which need no text of the language file.
    End Sub

    ''' <summary>
    ''' Works in two steps: offer sets the codec lists and the video bitrate range, then the size
    ''' and audio builders run with the recommended codecs. Formats that share a case (the two DVDs,
    ''' iPhone and iPod) get the same codecs and differ only in the later steps. Example "Mpeg2":
    ''' MPEG-2 video, MP2 or AC3 audio, 500 to 10000 kbps with 4000 recommended; then every size
    ''' plus the source-size entry with 720 x 576, the eight MPEG frame rates, 32000/44100/48000 Hz,
    ''' and MP2BITRATES with 224.
    ''' </summary>
    Public Sub constructFormat(ByVal format As String)
        Select Case format
            Case "3g2"
                offer("H.263,MPEG-4", "MPEG-4", "AAC", "AAC", 32, 1000, 256)
            Case "3gp"
                offer("H.263,MPEG-4", "MPEG-4", "AAC,AMR Narrow band,AMR Wide band", "AAC", 32, 1000, 256)
            Case "Audio Only"
                ' The audio codecs that getCorrectExtension gives an extension.
                offer("", "", "MP3,MP2,AC3,AAC,WMA", "MP3", 0, 10000, 1000)
            Case "Avi"
                offer("DIVX,DIVX5,MPEG-4,MS-Mpeg4-V1,MS-Mpeg4-V2,H.263,DV Digital Video", "DIVX", "MP3,MP2,AC3,WAV", "MP3", 64, 10000, 1200)
            Case "DVD (NTSC format)", "DVD (PAL format)"
                offer("MPEG-2", "MPEG-2", "AC3,MP2", "AC3", 1000, 9800, 6000)
            Case "Flv"
                offer("FLV", "FLV", "MP3", "MP3", 64, 4000, 700)
            Case "iPad"
                offer("MPEG-4", "MPEG-4", "AAC", "AAC", 128, 5000, 1500)
            Case "iPhone", "iPod"
                offer("MPEG-4", "MPEG-4", "AAC", "AAC", 128, 2500, 768)
            Case "Mp4"
                offer("MPEG-4", "MPEG-4", "AAC,MP3", "AAC", 64, 10000, 1200)
            Case "Mpeg1"
                offer("MPEG-1", "MPEG-1", "MP2,MP3", "MP2", 64, 5000, 1150)
            Case "Mpeg2"
                offer("MPEG-2", "MPEG-2", "MP2,AC3", "MP2", 500, 10000, 4000)
            Case "OggTheora"
                offer("THEORA", "THEORA", "OGG", "OGG", 64, 5000, 700)
            Case "Ps3"
                offer("MPEG-4", "MPEG-4", "AAC", "AAC", 500, 10000, 4000)
            Case "Psp"
                offer("MPEG-4", "MPEG-4", "AAC", "AAC", 64, 2500, 768)
            Case "Wmv"
                offer("WMV7,WMV8,WMV9", "WMV8", "WMA", "WMA", 64, 10000, 1000)
            Case "Zune"
                offer("WMV7,WMV8,WMV9", "WMV8", "WMA", "WMA", 128, 3000, 768)
            Case Else
                ' No format is chosen yet at the first call from Main's start.
                offer("", "", "", "", 0, 10000, 1000)
        End Select
        ' Must come after the Select, because both calls read the getRecommandedVideo and
        ' getRecommandedAudio values that offer has just set.
        constructFormatFromCodec(format, getRecommandedVideo)
        constructFormatAudioFromCodec(format, getRecommandedAudio)
    End Sub

    ' The sizes, aspects and frame rates of the format for this video codec.
    Public Sub constructFormatFromCodec(ByVal format As String, ByVal codec As String)
        ' The format's case sets a baseline and the codec's case runs after it, so codec rules
        ' win; a codec with no case keeps the format's lists. Example: "Avi" with "H.263" sets
        ' canWeSetManuelVideoSize True and then False, offers the five H.263 sizes with 176 x 144,
        ' and adds no source-size entry.
        Dim sizeList As String = SIZES
        Dim aspectList As String = ASPECTS
        Dim fpsList As String = FPS
        ' Defaults for every format. Each case below overrides only what differs, so iPad, for
        ' instance, keeps 640 x 480 at 25 fps.
        canWeSetManuelVideoSize = False
        getRecommandedVideoSize = "640 x 480"
        getRecommandedVideoFps = "25"
        Select Case format
            Case "Avi", "Flv", "Mp4", "OggTheora", "Wmv"
                canWeSetManuelVideoSize = True
            Case "Mpeg1", "Mpeg2"
                ' MPEG-1 and MPEG-2 take only the standard frame rates.
                fpsList = "23.976,24,25,29.97,30,50,59.94,60"
                canWeSetManuelVideoSize = True
                getRecommandedVideoSize = If(format = "Mpeg1", "352 x 288", "720 x 576")
            ' Four small sizes with 176 x 144 at 15 fps recommended, and no manual size.
            Case "3g2", "3gp"
                sizeList = "128 x 96,176 x 144,320 x 240,352 x 288"
                getRecommandedVideoSize = "176 x 144"
                getRecommandedVideoFps = "15"
            ' The DVD cases fix a single frame rate and allow only 4:3 and 16:9. PAL keeps the
            ' default 25 as its recommended rate, and neither DVD case offers the source size.
            Case "DVD (NTSC format)"
                sizeList = "720 x 480,704 x 480,352 x 480,352 x 240"
                aspectList = "4:3,16:9"
                fpsList = "29.97"
                getRecommandedVideoSize = "720 x 480"
                getRecommandedVideoFps = "29.97"
            Case "DVD (PAL format)"
                sizeList = "720 x 576,704 x 576,352 x 576,352 x 288"
                aspectList = "4:3,16:9"
                fpsList = "25"
                getRecommandedVideoSize = "720 x 576"
            Case "iPad"
                sizeList = "320 x 240,480 x 320,640 x 480,1024 x 768,1280 x 720"
            Case "iPhone"
                sizeList = "320 x 240,480 x 272,480 x 320,640 x 480,960 x 640"
                getRecommandedVideoSize = "480 x 320"
            Case "iPod"
                sizeList = "320 x 240,480 x 272,480 x 320,640 x 480,720 x 406"
                getRecommandedVideoSize = "320 x 240"
            Case "Ps3"
                sizeList = "640 x 480,720 x 480,720 x 576,1280 x 720,1920 x 1080"
                getRecommandedVideoSize = "1280 x 720"
                getRecommandedVideoFps = "29.97"
            Case "Psp"
                sizeList = "160 x 112,320 x 240,368 x 208,480 x 272,720 x 480"
                getRecommandedVideoSize = "368 x 208"
                getRecommandedVideoFps = "29.97"
            Case "Zune"
                sizeList = "320 x 240,480 x 272,720 x 480"
                getRecommandedVideoSize = "320 x 240"
            Case Else
                ' Audio Only, or no format chosen yet: no video.
                sizeList = ""
                aspectList = ""
                fpsList = ""
                getRecommandedVideoSize = ""
                getRecommandedVideoFps = ""
        End Select
        ' Overrides sizes, aspects and the manual-size flag whatever the format. H.263 keeps the
        ' format's frame rates.
        Select Case codec
            Case "H.263"
                sizeList = "128 x 96,176 x 144,352 x 288,704 x 576,1408 x 1152"
                aspectList = "11:9,4:3"
                canWeSetManuelVideoSize = False
                getRecommandedVideoSize = "176 x 144"
            Case "DV Digital Video"
                sizeList = "720 x 576,720 x 480"
                aspectList = "4:3,16:9"
                ' DV offers 25 and 29.97 to match its PAL and NTSC sizes, with 720 x 576 at 25
                ' recommended.
                fpsList = "25,29.97"
                canWeSetManuelVideoSize = False
                getRecommandedVideoSize = "720 x 576"
                getRecommandedVideoFps = "25"
        End Select
        getVideoSizeCollection = liste(sizeList)
        getVideoAspectCollection = liste(aspectList)
        ' A format that takes any size may also keep the source's size.
        If canWeSetManuelVideoSize Then
            ' Appended after the fixed entries, so it is the last item of both collections. The
            ' frame-rate collection gets no such entry.
            getVideoSizeCollection.Add(language.Langue(51))
            getVideoAspectCollection.Add(language.Langue(51))
        End If
        getVideoFpsCollection = liste(fpsList)
    End Sub

    ' The frequencies, channels and bitrates of the format for this audio codec.
    Public Sub constructFormatAudioFromCodec(ByVal format As String, ByVal codec As String)
        ' Follows the same pattern as the video builder: defaults first, then the format's case,
        ' then the codec's case, which wins.
        Dim frequencyList As String = FREQUENCIES
        Dim channelList As String = "1,2"
        Dim bitrateList As String = BITRATES
        recommandedAudioFrequency = "44100"
        recommandedAudioChannel = "2"
        recommandedAudioBitRate = "128"
        Select Case format
            Case "3g2", "3gp"
                recommandedAudioFrequency = "22050"
                recommandedAudioChannel = "1"
                recommandedAudioBitRate = "64"
            Case "DVD (NTSC format)", "DVD (PAL format)"
                frequencyList = "48000"
                bitrateList = MP2BITRATES
                recommandedAudioFrequency = "48000"
                recommandedAudioBitRate = "224"
            Case "Flv"
                frequencyList = "11025,22050,44100"
            ' These formats keep 44100 Hz as the recommended frequency but switch to MP2BITRATES
            ' with 224 recommended.
            Case "Mpeg1", "Mpeg2"
                frequencyList = "32000,44100,48000"
                bitrateList = MP2BITRATES
                recommandedAudioBitRate = "224"
            Case "Psp"
                frequencyList = "24000,48000"
                recommandedAudioFrequency = "48000"
        End Select
        ' The AMR cases allow a single frequency and mono only, with fractional kbps bitrates; the
        ' highest bitrate is the recommended one.
        Select Case codec
            Case "AMR Narrow band"
                frequencyList = "8000"
                channelList = "1"
                bitrateList = "4.75,5.15,5.9,6.7,7.4,7.95,10.2,12.2"
                recommandedAudioFrequency = "8000"
                recommandedAudioChannel = "1"
                recommandedAudioBitRate = "12.2"
            Case "AMR Wide band"
                frequencyList = "16000"
                channelList = "1"
                bitrateList = "6.6,8.85,12.65,14.25,15.85,18.25,19.85,23.05,23.85"
                recommandedAudioFrequency = "16000"
                recommandedAudioChannel = "1"
                recommandedAudioBitRate = "23.85"
            Case "AC3"
                ' Main rebuilds only the bitrates for AC3, so its frequency is in every format's list.
                bitrateList = "64,96,128,160,192,224,256,320,384,448,512,576,640"
                ' AC3 recommends 48000 Hz and 192 kbps in every format, replacing the format's own
                ' choice, e.g. 224 for DVD.
                recommandedAudioFrequency = "48000"
                recommandedAudioBitRate = "192"
        End Select
        getAudioFrequencyCollection = liste(frequencyList)
        getAudioChannelCollection = liste(channelList)
        getAudioBitrateCollection = liste(bitrateList)
    End Sub

    ' The codecs that the format holds and the recommended one of each, and the least, greatest and
    ' recommended video bitrate in kbps.
    Private Sub offer(ByVal videos As String, ByVal video As String, ByVal audios As String, ByVal audio As String, ByVal minBitrate As Integer, ByVal maxBitrate As Integer, ByVal bitrate As Integer)
        ' An empty codec text gives an empty collection, as with the video codecs of Audio Only
        ' and with no format chosen.
        getVideoCollection = liste(videos)
        getRecommandedVideo = video
        getAudioCollection = liste(audios)
        getRecommandedAudio = audio
        minVideoBitrate = minBitrate
        maxVideoBitrate = maxBitrate
        recommandedVideoBitrate = bitrate
    End Sub

    ' A new Collection of the comma-separated entries, in their order.
    Private Function liste(ByVal entries As String) As Collection
        ' Split drops empty entries, so "" gives an empty Collection and a stray comma adds
        ' nothing. Entries are not trimmed, so "128 x 96" keeps its inner spaces, and duplicates
        ' are kept.
        Dim result As New Collection
        For Each entry As String In entries.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            result.Add(entry)
        Next
        Return result
    End Function
End Class
