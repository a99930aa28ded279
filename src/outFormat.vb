' SKELETON - to be filled
Public Class outFormat
    Public canWeSetManuelVideoSize As Boolean
    Public maxVideoBitrate As Integer = 10000
    Public minVideoBitrate As Integer = 0
    Public recommandedVideoBitrate As Integer = 1000
    Public recommandedAudioFrequency As String
    Public recommandedAudioChannel As String
    Public recommandedAudioBitRate As String
    Public getRecommandedVideo As String
    Public getRecommandedAudio As String
    Public getRecommandedVideoSize As String
    Public getRecommandedVideoFps As String
    Public getVideoCollection As New Collection
    Public getAudioCollection As New Collection
    Public getVideoSizeCollection As New Collection
    Public getVideoAspectCollection As New Collection
    Public getVideoFpsCollection As New Collection
    Public getAudioFrequencyCollection As New Collection
    Public getAudioChannelCollection As New Collection
    Public getAudioBitrateCollection As New Collection
    Public Sub constructAudioLanguage()
    End Sub
    Public Sub constructFormat(ByVal format As String)
    End Sub
    Public Sub constructFormatFromCodec(ByVal format As String, ByVal codec As String)
    End Sub
    Public Sub constructFormatAudioFromCodec(ByVal format As String, ByVal codec As String)
    End Sub
End Class
