' Loads the user-interface strings of one language so that forms can read them from Langue by
' fixed line number.
Imports System.IO
Module language
    Private directory As String = System.Windows.Forms.Application.StartupPath & "\lang\"
    Public Langue() As String
    ''' <summary>
    ''' Load the lines of a language file
    ''' </summary>
    Sub LoadLangue(ByVal langueName As String)
        Dim reader As System.IO.StreamReader
        Dim filePath As String = directory & langueName & ".lng"
        Dim lineIndex As Integer
        ' Holds 98 lines; a shorter file leaves the later entries Nothing, and a longer file
        ' raises an exception.
        ReDim Langue(0 To 97)
        reader = File.OpenText(filePath)
        lineIndex = 0
        Do While reader.EndOfStream <> True
            Langue(lineIndex) = reader.ReadLine
            lineIndex = lineIndex + 1
        Loop
        reader.Close()
    End Sub
End Module
