' SKELETON - to be filled: stand-in for the VideoCoderX ActiveX control.
Public Class _DVideoCoderXEvents_convertRunningEvent
    Public progression As Integer
End Class

Public Class AxVideoCoderX
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Public Event convertRunning(ByVal sender As Object, ByVal e As _DVideoCoderXEvents_convertRunningEvent)
    Public Event finsihTranscode(ByVal sender As Object, ByVal e As EventArgs)

    Public Property OcxState As AxHost.State
    Public Property InputFileName As String
    Public Property OutputFileName As String
    Public Property currentVideoID As Integer
    Public Property currentAudioID As Integer
    Public Property AspectRatioMode As Integer
    Public Property disableAudio As Boolean
    Public Property disableVideo As Boolean

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    Public Sub setInputFileName(ByVal fileName As String)
    End Sub
    Public Function GethasVideo() As Boolean
    End Function
    Public Function GethasAudio() As Boolean
    End Function
    Public Function getVideoStreamsCount() As Integer
    End Function
    Public Function getAudioStreamsCount() As Integer
    End Function
    Public Sub retrieveVideoStream(ByVal index As Integer)
    End Sub
    Public Sub retrieveAudioStream(ByVal index As Integer)
    End Sub
    Public Function GetVideoCodecName() As String
    End Function
    Public Function GetAudioCodecName() As String
    End Function
    Public Function GetVideo_Width() As Integer
    End Function
    Public Function GetVideo_Height() As Integer
    End Function
    Public Function GetVideo_fps() As Double
    End Function
    Public Function GetVideo_bitrate() As Integer
    End Function
    Public Function GetAudioChannels() As Integer
    End Function
    Public Function GetAudioSampleRate() As Integer
    End Function
    Public Function GetAudioBitrate() As Integer
    End Function
    Public Function GetDuration() As Integer
    End Function

    Public Sub SetOutput_Video_width(ByVal width As Integer)
    End Sub
    Public Sub setOutput_Video_height(ByVal height As Integer)
    End Sub
    Public Sub SetOutput_Video_bitrate(ByVal bitrate As Integer)
    End Sub
    Public Sub SetOutput_Video_fps(ByVal fps As Double)
    End Sub
    Public Sub SetOutput_Video_deInterlace(ByVal deInterlace As Integer)
    End Sub
    Public Sub SetOutput_AudioSampleRate(ByVal sampleRate As Integer)
    End Sub
    Public Sub SetOutput_AudioChannels(ByVal channels As Integer)
    End Sub
    Public Sub SetOutput_AudioBitrate(ByVal bitrate As Integer)
    End Sub
    Public Sub SetOutput_AudioBitsPerSample(ByVal bits As Integer)
    End Sub
    Public Sub SetstartTimeConversion(ByVal seconds As Integer)
    End Sub
    Public Sub SetdurationConversion(ByVal seconds As Integer)
    End Sub
    Public Sub SetmuxerFormat(ByVal muxer As Integer)
    End Sub
    Public Sub SetvideoCodecType(ByVal codec As Integer)
    End Sub
    Public Sub SetAudioCodecType(ByVal codec As Integer)
    End Sub

    Public Sub convertFile()
    End Sub
    Public Sub cancelConvert()
    End Sub
    Public Function getConvertPositionTime() As Double
    End Function
    Public Function getFpsConversion() As Double
    End Function
    Public Function getTimeElapsed() As Integer
    End Function
    Public Function getErrorCount() As Integer
    End Function
    Public Function getErrorAt(ByVal index As Integer) As String
    End Function

    Public Sub setContextHWND(ByVal hwnd As Integer)
    End Sub
    Public Sub init()
    End Sub
    Public Sub unInit()
    End Sub
    Public Sub setPreview(ByVal preview As Boolean)
    End Sub
    Public Sub previewVideoAt(ByVal seconds As Integer)
    End Sub
    Public Sub clearVideo()
    End Sub
End Class
