''' <summary>
''' Saves and loads a profile as XML with XmlSerializer over a FileStream. saveProfile creates or
''' overwrites the file, and openProfile reads it back into a new profile holding the public fields
''' that were written.
''' </summary>
Module serialisation
    ''' <summary>
    ''' Writes the profile as XML, replacing any file of that path.
    ''' </summary>
    Public Sub saveProfile(ByVal path As String, ByVal aProfile As profile)
        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(profile))
        Using stream As New FileStream(path, FileMode.Create)
            serializer.Serialize(stream, aProfile)
        End Using
    End Sub

    Public Function openProfile(ByVal path As String) As profile
        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(profile))
        Using stream As New FileStream(path, FileMode.Open, FileAccess.Read)
            Return CType(serializer.Deserialize(stream), profile)
        End Using
    End Function
End Module
