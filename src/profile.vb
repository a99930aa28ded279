''' <summary>
''' A custom profile: the settings of Main that customprofiles saves and the User defined menu
''' applies. Public with public fields, so that XmlSerializer can write and read it.
''' </summary>
Public Class profile
    Public profileName, format, videoCodec, videoSize, videoAspect, videoFps, audioCodec, audioFrequency, audioChannel, audioBitrate As String
    Public videoBitrate As Decimal
    Public audioDisable, videoDisable As Boolean
End Class
