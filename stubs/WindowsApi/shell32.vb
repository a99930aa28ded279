' Stand-in for ShellExecute of Windows' shell32.dll: there is no desktop shell on this machine,
' so it writes one line naming the operation and the file to standard output, and answers as
' the real call does on success (a value above 32).
Module shell32

    Public Function ShellExecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Console.WriteLine("ShellExecute: " & lpOperation & " " & lpFile)
        Return 33
    End Function

End Module
