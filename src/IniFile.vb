' Keeps the path of one INI settings file and reads, writes, deletes and lists its entries through
' Windows profile API calls. getDefaultIniPath chooses that path and stores it in Fichier, along
' with two public folder paths. It creates application folders under the roaming application-data
' folder, or falls back to the program's startup folder. removeIni and every INI routine act on
' Fichier, so getDefaultIniPath has to run first; until then Fichier is Nothing.
Imports System

Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO
Module IniFile
#Region "Attributs"
    Private Declare Function GetDesktopWindow Lib "user32" () As Long
    Private Declare Function GetPrivateProfileSectionNames Lib "kernel32.dll" Alias "GetPrivateProfileSectionNamesA" (ByVal lpszReturnBuffer As Byte(), ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Const SW_HIDE As Short = 0
    Private Const SW_SHOWNORMAL As Short = 1
    Private Const SW_SHOWMINIMIZE As Short = 2
    Private Const SW_SHOWMAXIMIZE As Short = 3
    Private Const SW_SHOWNOACTIVE As Short = 4
    ''' <summary>
    ''' Path of the INI file used by every read, write, delete and list call; it is set only by
    ''' getDefaultIniPath.
    ''' </summary>
    Private Fichier As String
    Private Const MAX_ENTRY As Integer = 32768
    ''' <summary>
    ''' Profiles folder, ending in a backslash; storeAction is the folder above it, or the same
    ''' startup folder in the fallback case.
    ''' </summary>
    Public defaultLocation As String
    Public storeAction As String
#End Region
#Region "Subroutines"
    ''' <summary>
    ''' Errors are skipped by On Error Resume Next, so a failed MkDir still leaves the paths set.
    ''' Example: with the data folder C:\Data, storeAction becomes C:\Data\FreeVideoConverter\,
    ''' defaultLocation becomes C:\Data\FreeVideoConverter\profiles\ and the result is
    ''' C:\Data\FreeVideoConverter\Config.ini.
    ''' </summary>
    Public Function getDefaultIniPath() As String
        On Error Resume Next
        Dim tmp As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' Ensures a trailing backslash so folder names can be appended directly.
        If tmp.Substring(tmp.Length - 1, 1) <> "\" Then
            tmp = tmp + "\"
        End If
        If FolderExists(tmp) Then
            defaultLocation = tmp
            defaultLocation = defaultLocation + "FreeVideoConverter\"
            If Not FolderExists(defaultLocation) Then
                MkDir(defaultLocation)
            End If
            storeAction = defaultLocation
            defaultLocation = defaultLocation + "profiles\"
            If Not FolderExists(defaultLocation) Then
                MkDir(defaultLocation)
            End If
            tmp = tmp + "FreeVideoConverter\"
            If Not FolderExists(tmp) Then
                MkDir(tmp)
            End If
            tmp = tmp + "Config.ini"
        Else
            ' Fallback when the data folder is missing: profiles and stored actions share the
            ' startup folder, and Config.ini sits beside the executable.
            defaultLocation = System.Windows.Forms.Application.StartupPath
            If defaultLocation.Substring(defaultLocation.Length - 1, 1) <> "\" Then
                defaultLocation += "\"
            End If
            storeAction = defaultLocation
            tmp = System.Windows.Forms.Application.StartupPath + "\Config.ini"

        End If
        Fichier = tmp
        Return tmp
    End Function
    Public Sub removeIni()
        ' Deletes the current INI file; Kill raises an error if the file does not exist.
        Kill(Fichier)
    End Sub
    Public Function FolderExists(ByVal FolderPath As String) As Boolean
        Dim dir As New DirectoryInfo(FolderPath)
        Return dir.Exists
    End Function
    Function FileExist(ByVal Fichier As String) As Boolean
        On Error Resume Next
        ' FileLen raises an error for a missing file; with Resume Next, Err.Number stays 0 only
        ' when the file was found.
        FileLen(Fichier)
        FileExist = (Err.Number <= 0)
        On Error GoTo 0
    End Function
    Function ShellExecLaunchFile(ByVal strPathFile As String, ByVal strOpenInPath As String, ByVal strArguments As String) As Long
        ShellExecLaunchFile = ShellExecute(0&, "Open", strPathFile, strArguments, strOpenInPath, SW_SHOWNORMAL)
    End Function
    Public Function LireINI(ByVal Entete As String, ByVal Variable As String) As String

        ' The empty string is also the default handed to the API, so a missing key or section
        ' reads as empty.
        Dim retour As String = ""
        Try
            ' The buffer holds MAX_ENTRY characters; a longer value comes back truncated.
            Dim BufHeap As New StringBuilder(MAX_ENTRY)
            GetPrivateProfileString(Entete, Variable, retour, BufHeap, MAX_ENTRY, Fichier)
            Return BufHeap.ToString
        Catch
            Return retour
        End Try


    End Function

    Public Function EcrireINI(ByVal Entete As String, ByVal Variable As String, ByVal Valeur As String)
        Return WritePrivateProfileString(Entete, Variable, Valeur, Fichier)
    End Function

    ''' <summary>
    ''' A Nothing value removes the key; leaving Variable as Nothing removes the whole section.
    ''' </summary>
    Public Function SupprimeINI(ByVal Entete As String, Optional ByVal Variable As String = Nothing)
        Return WritePrivateProfileString(Entete, Variable, Nothing, Fichier)
    End Function

    Public Function SectionsINI() As ArrayList
        Dim Arret As Integer, Compteur As Integer, idx As Integer, lres As Integer, buff As Byte()
        Dim enc As ASCIIEncoding, srs As String
        Dim retour As New ArrayList
        ' The upper bound is MAX_ENTRY, so the array holds one byte more than the size passed.
        buff = New Byte(MAX_ENTRY) {}
        Arret = 0
        Try
            lres = GetPrivateProfileSectionNames(buff, MAX_ENTRY, Fichier)
        Catch
            ' If the API call throws, an empty list is returned.
            GoTo ret
        End Try
        enc = New ASCIIEncoding
        If lres > 0 Then
            ' The buffer holds the section names, each ended by a null byte, with an extra null
            ' after the last one. Unused bytes stay zero, and the array has one byte beyond the
            ' size passed, so a terminator is found.
            srs = enc.GetString(buff)
            Compteur = 0
            idx = -1
            Do While (True)
                ' Example: for ab, null, cd, null, null the loop adds ab, then cd, then finds two
                ' adjacent nulls (difference 1) and stops.
                Compteur = srs.IndexOf(Chr(0), idx + 1)
                If Compteur - idx = 1 Then Exit Do
                If Compteur = -1 Then Exit Do
                Try
                    retour.Add(srs.Substring(idx + 1, Compteur - idx - 1))
                Catch
                End Try
                idx = Compteur
            Loop
        End If
ret:    Return retour
    End Function
#End Region

End Module
