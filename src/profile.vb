' SKELETON - to be filled
Public Class profile
    Public profileName, format, videoCodec, videoSize, videoAspect, videoFps, audioCodec, audioFrequency, audioChannel, audioBitrate As String
    Public videoBitrate As Decimal
    Public audioDisable, videoDisable As Boolean
End Class
