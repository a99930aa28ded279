Imports System.IO
Module language
    Private directory As String = System.Windows.Forms.Application.StartupPath & "\lang\"
    Public Langue() As String
    ''' <summary>
    ''' Load the lines of a language file
    ''' </summary>
    Sub LoadLangue(ByVal langueName As String)
        Dim Lig As System.IO.StreamReader
        Dim filePath As String = directory & langueName & ".lng"
        Dim varCp As Integer
        ' Holds 98 entries, indices 0 to 97, so the file may have at most 98 lines; lines it lacks
        ' leave their entries Nothing.
        ReDim Langue(0 To 97)
        Lig = File.OpenText(filePath)
        varCp = 0
        Do While Lig.EndOfStream <> True
            Langue(varCp) = Lig.ReadLine
            varCp = varCp + 1
        Loop
        Lig.Close()
    End Sub
End Module
