' Stand-in for the two INI calls of Windows' kernel32.dll (GetPrivateProfileStringA and
' WritePrivateProfileStringA) that IniFile uses: no Windows DLL runs on this machine. They do the
' same work on the file they are given, read and written through System.IO: sections and keys are
' found without regard to case, a missing one gives the default, a write creates the file, the
' section and the key, a value of Nothing deletes the key and a key of Nothing the section.

Module kernel32

    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim value As String = lpDefault
        If value Is Nothing Then value = ""
        Dim lines As List(Of String) = ReadLines(lpFileName)
        Dim sectionEnd As Integer
        Dim keyLine As Integer = FindKey(lines, FindSection(lines, lpApplicationName, sectionEnd), sectionEnd, lpKeyName)
        If keyLine >= 0 Then value = lines(keyLine).Substring(lines(keyLine).IndexOf("="c) + 1).Trim()
        If value.Length > nSize - 1 Then value = value.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(value)
        Return value.Length
    End Function

    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Long
        ' Like the real call, no file name is a failure and not an error.
        If lpFileName Is Nothing Then Return 0
        Dim lines As List(Of String) = ReadLines(lpFileName)
        Dim sectionEnd As Integer
        Dim section As Integer = FindSection(lines, lpApplicationName, sectionEnd)
        If lpKeyName Is Nothing Then
            If section >= 0 Then lines.RemoveRange(section, sectionEnd - section)
        Else
            Dim keyLine As Integer = FindKey(lines, section, sectionEnd, lpKeyName)
            If lpString Is Nothing Then
                If keyLine >= 0 Then lines.RemoveAt(keyLine)
            ElseIf keyLine >= 0 Then
                lines(keyLine) = lpKeyName & "=" & lpString
            ElseIf section >= 0 Then
                lines.Insert(sectionEnd, lpKeyName & "=" & lpString)
            Else
                lines.Add("[" & lpApplicationName & "]")
                lines.Add(lpKeyName & "=" & lpString)
            End If
        End If
        File.WriteAllLines(lpFileName, lines.ToArray(), Encoding.Default)
        Return 1
    End Function

    Private Function ReadLines(ByVal fileName As String) As List(Of String)
        If Not File.Exists(fileName) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(fileName, Encoding.Default))
    End Function

    ' Gives the index of the section's header line, or -1; sectionEnd is the index after its last
    ' line with content, where a new key goes.
    Private Function FindSection(ByVal lines As List(Of String), ByVal name As String, ByRef sectionEnd As Integer) As Integer
        Dim header As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") Then
                If header >= 0 Then Exit For
                If String.Equals(line.Trim("["c, "]"c).Trim(), name, StringComparison.OrdinalIgnoreCase) Then header = i
            End If
            If header >= 0 And line <> "" Then sectionEnd = i + 1
        Next
        Return header
    End Function

    Private Function FindKey(ByVal lines As List(Of String), ByVal section As Integer, ByVal sectionEnd As Integer, ByVal key As String) As Integer
        If section < 0 Or key Is Nothing Then Return -1
        For i As Integer = section + 1 To sectionEnd - 1
            Dim equal As Integer = lines(i).IndexOf("="c)
            If equal > 0 AndAlso String.Equals(lines(i).Substring(0, equal).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

End Module
