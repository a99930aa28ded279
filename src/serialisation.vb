' SKELETON - to be filled
Module serialisation
    Public Sub saveProfile(ByVal path As String, ByVal aProfile As profile)
    End Sub
    Public Function openProfile(ByVal path As String) As profile
        Return New profile
    End Function
End Module
