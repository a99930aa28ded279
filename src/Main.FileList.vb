' Manages the converter's main form: its file list, saved settings and output naming. On load it
' prepares the ini file, languages, profiles and the video component, then restores the output
' options; on closing it writes them back and shuts the component down. Dropped files are filtered
' by extension and passed to AddInList, which probes them through VideoCoderX and adds a checked
' row plus a progress bar. _progressBars stays parallel to ListView1.Items by index, and
' changeSizeColumn realigns those bars when columns resize. During conversion,
' unActivationConvertRunning flips isConverting, which the drag handlers check, and
' getTheOutputPath builds each target name from getCorrectExtension.
Imports System.IO
Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class Main
    Inherits System.Windows.Forms.Form


#Region "Utilities"


    ''' <summary>
    ''' Accepts a path when the text after its last dot matches a known video extension, compared
    ''' case-insensitively. The For loop leaves i at the dot position, or at 0 when there is no dot,
    ''' in which case the whole string is compared. For example, "D:\a\Clip.MKV" gives "MKV", which
    ''' lowercases to "mkv" and returns True.
    ''' </summary>
    Private Function canAddFile(ByVal MonFile As String) As Boolean
        Dim i As Integer
        Dim monExtension As String
        Dim result As Boolean = False

        For i = MonFile.Length To 1 Step -1
            If Mid$(MonFile, i, 1) = "." Then Exit For
        Next i
        monExtension = Mid(MonFile, i + 1, MonFile.Length - i)

        If LCase(monExtension) = "ogm" Then result = True
        If LCase(monExtension) = "avi" Then result = True
        If LCase(monExtension) = "divx" Then result = True
        If LCase(monExtension) = "mov" Then result = True
        If LCase(monExtension) = "mp4" Then result = True
        ' flv needs ModePlus. Otherwise the About dialog is shown and the GoTo skips the
        ' assignment at the end, so the function returns its default False and DragDrop then also
        ' reports the file as not addable.
        If LCase(monExtension) = "flv" Then
            If Not securite.ModePlus Then
                About.ShowDialog()
                GoTo sort
            Else
                result = True
            End If
        End If

        If LCase(monExtension) = "vob" Then result = True
        If LCase(monExtension) = "3gp" Then result = True
        If LCase(monExtension) = "3g2" Then result = True
        If LCase(monExtension) = "wmv" Then result = True
        If LCase(monExtension) = "asf" Then result = True
        If LCase(monExtension) = "mkv" Then result = True
        If LCase(monExtension) = "mpg" Then result = True
        If LCase(monExtension) = "mpeg" Then result = True
        If LCase(monExtension) = "m1v" Then result = True
        If LCase(monExtension) = "mts" Then result = True
        If LCase(monExtension) = "m2ts" Then result = True
        If LCase(monExtension) = "ts" Then result = True
        If LCase(monExtension) = "dpg" Then result = True
        If LCase(monExtension) = "amv" Then result = True
        If LCase(monExtension) = "mts" Then result = True
        If LCase(monExtension) = "m2ts" Then result = True
        canAddFile = result
sort:
    End Function

    ''' <summary>
    ''' Uses the same extension extraction as canAddFile and returns True only for mts and m2ts.
    ''' </summary>
    Private Function isHDFile(ByVal MonFile As String) As Boolean
        Dim i As Integer
        Dim monExtension As String
        Dim result As Boolean = False

        For i = MonFile.Length To 1 Step -1
            If Mid$(MonFile, i, 1) = "." Then Exit For
        Next i
        monExtension = Mid(MonFile, i + 1, MonFile.Length - i)

        If LCase(monExtension) = "mts" Then result = True
        If LCase(monExtension) = "m2ts" Then result = True
        isHDFile = result

    End Function

    ''' <summary>
    ''' Returns the text after the last backslash or slash, so "C:\v\clip.avi" gives "clip.avi"; a
    ''' string with neither separator yields an empty name.
    ''' </summary>
    Private Function findNameFromPath(ByVal mPath As String) As String
        Dim i As Integer

        Dim monNewFile As String = ""

        For i = mPath.Length To 1 Step -1
            If Mid(mPath, i, 1) = "\" Or Mid(mPath, i, 1) = "/" Then
                monNewFile = Mid(mPath, i + 1, mPath.Length - i)
                Exit For
            End If
        Next i
        findNameFromPath = monNewFile
    End Function

    ''' <summary>
    ''' Probes the file with VideoCoderX and appends one checked row. Its subitems are, in order:
    ''' the file name, a displayed time of 00:00:00, the formatted duration and, only when an audio
    ''' stream exists, the first stream's id in brackets. Any runtime error jumps to sort, which
    ''' shows the cannot-add message with the path instead.
    ''' </summary>
    Private Sub AddInList(ByVal itemMovie As String)
        On Error GoTo sort

        ToolStripStatusLabel2.Text = itemMovie
        ' Processes pending messages so the status label shows the path before the file is handed
        ' to the component.
        Application.DoEvents()
        VideoCoderX.setInputFileName(itemMovie)

        ' Without ModePlus, files whose first video stream uses FLV1 or VP6F get the About dialog
        ' and no row, even when their extension passed canAddFile.
        If Not (securite.ModePlus) Then
            If VideoCoderX.GethasVideo AndAlso VideoCoderX.getVideoStreamsCount > 0 Then
                VideoCoderX.retrieveVideoStream(0)

                If VideoCoderX.GetVideoCodecName = "FLV1" Or VideoCoderX.GetVideoCodecName = "VP6F" Then
                    About.ShowDialog()
                    Exit Sub
                End If
            End If
        End If

        Dim mon_item As New ListViewItem()
        mon_item.Checked = True
        mon_item.ImageIndex = 0
        mon_item.SubItems(0).Text = findNameFromPath(itemMovie)
        mon_item.ToolTipText = itemMovie


        Dim durationToShow As New ListViewItem.ListViewSubItem()
        durationToShow.Text = "00:00:00"
        mon_item.SubItems.Add(durationToShow)

        Dim durationToStockT As New ListViewItem.ListViewSubItem()
        durationToStockT.Text = timeToString(VideoCoderX.GetDuration())
        mon_item.SubItems.Add(durationToStockT)

        If VideoCoderX.getAudioStreamsCount > 0 Then
            VideoCoderX.retrieveAudioStream(0)
            Dim audioIndex As New ListViewItem.ListViewSubItem()
            ' Str puts a leading space before non-negative numbers, so Trim is needed; id 1 gives
            ' "[1]".
            audioIndex.Text = "[" & Trim(Str(VideoCoderX.currentAudioID)) & "]"
            mon_item.SubItems.Add(audioIndex)
        End If

        ListView1.Items.Add(mon_item)

        ' The new row is always last, so its bar goes at Items.Count - 1, which keeps
        ' _progressBars index-aligned with the rows. Column 4 is the one after the three or four
        ' subitems added above.
        ListView_AddProgressBar(ListView1, ListView1.Items.Count - 1, 4)

        UpdateConversionButton()
        Exit Sub
sort:
        MsgBox(language.Langue(34) & ": " & vbNewLine & itemMovie, MsgBoxStyle.Information, "Free Video Converter")
    End Sub


#End Region

    Public Function GetSpecialFolderPath() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    End Function

    ' Closing, not Closed: under Mono, Application.Exit (File > Quit, NewVersion's Download) raises
    ' FormClosing alone.
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' initConfig reads these three keys back on the next start, using the key names spelled
        ' exactly as here.
        IniFile.EcrireINI("VideoConverter", "OutputPath", TextBox1.Text)
  
        IniFile.EcrireINI("VideoConverter", "DefaultOuputFormat", comboFormat.Text)
        If checkFilePath.Checked = True Then
            IniFile.EcrireINI("VideoConverter", "Modepath", "TRUE")
        Else
            IniFile.EcrireINI("VideoConverter", "Modepath", "FALSE")
        End If

        VideoCoderX.unInit()

        ' This process is killed, so the settings and the component shutdown above have to run
        ' first; other instances with this name keep running.
        Dim mProcesses() As Process = Process.GetProcessesByName("FreeVideoConverter")
        For Each monP As Process In mProcesses
            ' Only the entry whose Id matches this process is killed.
            If monP.Id = Process.GetCurrentProcess().Id Then monP.Kill()
        Next

    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The ini path is resolved first because every later step reads or writes the ini file.
        IniFile.getDefaultIniPath()
        moveOldProfiles()


        ' Runs once per ini file. When the NvCodecs marker is not "true", the file is removed and
        ' only the licence name and code and the profiles-moved flag are written back; the marker
        ' is then set so later starts skip this.
        If IniFile.LireINI("NvCodecs", "VALUE") <> "true" Then
            Dim mNom As String = IniFile.LireINI("LICENCE", "Nom")
            Dim mcode As String = IniFile.LireINI("LICENCE", "Code")
            Dim moved As String = IniFile.LireINI("Profiles", "moved")

            IniFile.removeIni()

            IniFile.EcrireINI("LICENCE", "Nom", mNom)
            IniFile.EcrireINI("LICENCE", "Code", mcode)
            IniFile.EcrireINI("Profiles", "moved", moved)

            IniFile.EcrireINI("NvCodecs", "VALUE", "true")
        End If

        Me.Text = "Free Video Converter V" + Application.ProductVersion
        getAllLanguage()
        getAllProfiles()

        ' The handle of picVideo is handed to the component before init is called.
        VideoCoderX.setContextHWND(picVideo.Handle.ToInt32)
        VideoCoderX.init()

        securite.SwitchToPlusMode()

        myOutFormat = New outFormat()
        myOutFormat.constructAudioLanguage()

        ListView1.AllowDrop = True
        ' Starts the bar array with one slot; ListView_AddProgressBar grows it with ReDim Preserve
        ' as rows are added.
        ReDim _progressBars(0)

        RepInit = IniFile.LireINI("Converter", "INITPATH")

        clearContents()
        initConfig()

        myUpdate(False)


    End Sub

    ''' <summary>
    ''' Called at the end of Main_Load, after the component is initialised and the language list is
    ''' loaded.
    ''' </summary>
    Private Sub initConfig()
        Dim lang As String


        ' Keeps showing FirstLanguage until the ini holds a non-empty language, so LoadLangue
        ' below never receives an empty value.
        Do
            lang = IniFile.LireINI("LANGUE", "VALUE")
            If lang <> "" Then Exit Do
            FirstLanguage.ShowDialog()
        Loop

        language.LoadLangue(lang)
        AppliqueLangueGUI()

        clickformat()
        Dim temp As String


        temp = IniFile.LireINI("VideoConverter", "OutputPath")
        ' An empty saved folder, or one that no longer exists, falls back to the desktop.
        If temp.Length = 0 Then
            TextBox1.Text = GetSpecialFolderPath()
        Else
            If IniFile.FolderExists(temp) Then
                TextBox1.Text = temp
            Else
                TextBox1.Text = GetSpecialFolderPath()
            End If
        End If

        temp = IniFile.LireINI("VideoConverter", "Modepath")
        ' "TRUE" means output goes beside each source file, so the folder box and its button are
        ' disabled; a missing key leaves the controls as designed.
        If temp <> "" Then
            If temp = "TRUE" Then
                checkFilePath.Checked = True
                TextBox1.Enabled = False
                ButtonPath.Enabled = False
            Else
                checkFilePath.Checked = False
                TextBox1.Enabled = True
                ButtonPath.Enabled = True
            End If
        End If

        temp = IniFile.LireINI("VideoConverter", "DefaultOuputFormat")
        If temp = "" Then
            comboFormat.Text = "Avi"
        Else
            comboFormat.Text = temp
        End If

        CheckBox2.Checked = True
    End Sub

    ''' <summary>
    ''' Splits whole seconds with integer division. For example, 3725 gives 3725\3600 = 1 hour with
    ''' 125 left, then 2 minutes and 5 seconds, so "01:02:05". The "##00" pattern pads to two digits
    ''' but lets hours grow past 99.
    ''' </summary>
    Private Function timeToString(ByVal seconds As Integer) As String
        Dim Hours As Integer
        Dim Mins As Integer
        Dim Secs As Integer


        Dim DValue As Double

        DValue = seconds
        Hours = CInt(DValue \ 60 \ 60)
        DValue = seconds - (Hours * 60 * 60)
        Mins = CInt(DValue \ 60)
        DValue = DValue - (Mins * 60)
        Secs = CInt(DValue)

        timeToString = Format(Hours, "##00") & ":" & Format(Mins, "##00") & ":" & Format(Secs, "##00")
    End Function

#Region "Gestion ListView"

    Private Sub ListView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop
        ' Drops are ignored while a conversion runs. Each file is either added or reported by
        ' name, and the status label then gets the finished text.
        If isConverting Then Exit Sub
        Dim myList As String()
        myList = CType(e.Data.GetData(DataFormats.FileDrop), String())
        Dim lastIndex As Long = myList.GetUpperBound(0)
        Dim item As Long

        For item = 0 To lastIndex
            If canAddFile(myList(item)) Then
                AddInList(myList(item))
            Else
                Call MsgBox(language.Langue(34) + ": " & vbNewLine + myList(item), MsgBoxStyle.Information, "Free Video Converter")
            End If
        Next item
        ToolStripStatusLabel2.Text = language.Langue(35)

    End Sub

    Private Sub ListView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragEnter
        ' Returns without setting the effect while converting; otherwise only file drops are
        ' accepted, as copies.
        If isConverting Then Exit Sub
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' ReDim Preserve resizes the array to exactly ListViewItemIndex + 1 slots, so calling it for
    ''' the last row keeps it parallel to the items. The bar's left edge is the item's X plus the
    ''' widths of all earlier columns: widths 200, 80, 60 and 60 before column 4 give an offset of
    ''' 400. The bar is 14 pixels high and sits one pixel below the row top.
    ''' </summary>
    Public Sub ListView_AddProgressBar(ByRef pListView As System.Windows.Forms.ListView, _
                                      ByVal ListViewItemIndex As Integer, _
                                      ByVal ColumnIndex As Integer)

        ReDim Preserve _progressBars(ListViewItemIndex)

        _progressBars(ListViewItemIndex) = New System.Windows.Forms.ProgressBar

        Dim r As Rectangle = pListView.Items(ListViewItemIndex).Bounds
        r.Width = pListView.Columns(ColumnIndex).Width

        If ColumnIndex > 0 Then
            For i As Integer = 0 To (ColumnIndex - 1)
                r.X += pListView.Columns(i).Width
            Next
        End If

        _progressBars(ListViewItemIndex).Parent = pListView
        _progressBars(ListViewItemIndex).SetBounds(r.X, r.Y + 1, r.Width, 14)
        _progressBars(ListViewItemIndex).Visible = True
    End Sub

    ''' <summary>
    ''' Repositions every bar after a column resize, summing columns 0 to 3 from zero and using the
    ''' row's full height. On Error Resume Next lets rows without a bar, or a list with fewer
    ''' columns, pass silently.
    ''' </summary>
    Private Sub changeSizeColumn()
        On Error Resume Next


        For X As Integer = 0 To ListView1.Items.Count - 1

            Dim barX As Integer = 0

            For i As Integer = 0 To 3
                barX += ListView1.Columns(i).Width
            Next

            Dim r As Rectangle = ListView1.Items(X).Bounds

            _progressBars(X).SetBounds(barX, r.Y, ListView1.Columns(4).Width, r.Height)

        Next
    End Sub

    Private Sub ListView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs) Handles ListView1.ColumnWidthChanged
        changeSizeColumn()
    End Sub

#End Region

    ''' <summary>
    ''' mValue True restores the idle state and False enters conversion. isConverting is its
    ''' inverse, and ToolStripButton3 is the only control enabled the opposite way. The panel and
    ''' picture repositioning happens only when entering conversion.
    ''' </summary>
    Private Sub unActivationConvertRunning(ByVal mValue As Boolean)
        isConverting = Not mValue
        ToolStripButton1.Enabled = mValue
        ToolStripButton2.Enabled = mValue
        ToolStripButton3.Enabled = Not mValue
        ToolStripButton5.Enabled = mValue

        OPenToolStripMenuItem.Enabled = mValue
        ClearFilesToolStripMenuItem.Enabled = mValue
        ProfilesToolStripMenuItem.Enabled = mValue
        ConvertVideoToolStripMenuItem.Enabled = mValue

        PanelControl.Visible = mValue
        PanelConvert.Visible = Not mValue
        If Not mValue Then
            Panel1.Visible = False
            Panel2.Visible = False

            PictureBox3.Top = 7
            picVideo.Top = 14

            ' Places PanelConvert 4 pixels below PictureBox3 after moving PictureBox3 up.
            PanelConvert.Top = PictureBox3.Top + PictureBox3.Height + 4

        End If
        ListView1.Enabled = mValue

        TabPage1.Enabled = mValue
        TabPage2.Enabled = mValue


    End Sub

    ''' <summary>
    ''' Maps the selected output format to a file extension. Device formats map to their container
    ''' (iPod, Psp and Ps3 give mp4), and any unlisted format gives avi; Audio Only takes the
    ''' extension from ComboAudio instead.
    ''' </summary>
    Private Function getCorrectExtension() As String

        If comboFormat.Text = "Avi" Then
            getCorrectExtension = "avi"
        ElseIf comboFormat.Text = "Asf" Then
            getCorrectExtension = "asf"
        ElseIf comboFormat.Text = "Flv" Then
            getCorrectExtension = "flv"
        ElseIf comboFormat.Text = "OggTheora" Then
            getCorrectExtension = "ogg"
        ElseIf comboFormat.Text = "iPod" Then
            getCorrectExtension = "mp4"
        ElseIf comboFormat.Text = "iPad" Then
            getCorrectExtension = "mp4"
        ElseIf comboFormat.Text = "iPhone" Then
            getCorrectExtension = "mp4"
        ElseIf comboFormat.Text = "Mpeg1" Then
            getCorrectExtension = "mpg"
        ElseIf comboFormat.Text = "Mpeg2" Then
            getCorrectExtension = "mpg"
        ElseIf comboFormat.Text = "Mp4" Then
            getCorrectExtension = "mp4"
        ElseIf comboFormat.Text = "Psp" Then
            getCorrectExtension = "mp4"
        ElseIf comboFormat.Text = "Ps3" Then
            getCorrectExtension = "mp4"
        ElseIf comboFormat.Text = "DVD (NTSC format)" Then
            getCorrectExtension = "vob"
        ElseIf comboFormat.Text = "DVD (PAL format)" Then
            getCorrectExtension = "vob"
        ElseIf comboFormat.Text = "Wmv" Then
            getCorrectExtension = "wmv"
        ElseIf comboFormat.Text = "3gp" Then
            getCorrectExtension = "3gp"
        ElseIf comboFormat.Text = "3g2" Then
            getCorrectExtension = "3g2"
        ElseIf comboFormat.Text = "Audio Only" Then

            If ComboAudio.Text = "MP3" Then
                getCorrectExtension = "mp3"
            ElseIf ComboAudio.Text = "MP2" Then
                getCorrectExtension = "mp2"
            ElseIf ComboAudio.Text = "AC3" Then
                getCorrectExtension = "ac3"
            ElseIf ComboAudio.Text = "AAC" Then
                getCorrectExtension = "aac"
            ElseIf ComboAudio.Text = "WMA" Then
                getCorrectExtension = "wma"
            End If
        ElseIf comboFormat.Text = "Zune" Then
            getCorrectExtension = "wmv"
        ElseIf comboFormat.Text = "Nintendo DS" Then
            getCorrectExtension = "mpg"
        Else
            getCorrectExtension = "avi"
        End If
    End Function

    ''' <summary>
    ''' Builds a target path that does not yet exist. It swaps the text after the source's last dot
    ''' for the format's extension and, on a collision, inserts "(1)", "(2)" and so on before the
    ''' dot. With checkFilePath set, "C:\v\clip.mkv" converted to Avi becomes "C:\v\clip.avi", or
    ''' "C:\v\clip(1).avi" if that file exists.
    ''' </summary>
    Private Function getTheOutputPath(ByVal inputFile As String) As String
        Dim n As String
        Dim i As Integer
        Dim newFile As String = ""
        Dim XY As Integer

        If checkFilePath.Checked Then
            For i = inputFile.Length To 1 Step -1
                If Mid$(inputFile, i, 1) = "." Then
                    newFile = Mid(inputFile, 1, i - 1) & "." & getCorrectExtension()

                    XY = 1
                    While (IniFile.FileExist(newFile))
                        newFile = Mid(inputFile, 1, i - 1) & "(" & XY.ToString & ")" & "." & getCorrectExtension()
                        XY = XY + 1
                    End While

                    Exit For
                End If
            Next i

        Else
            ' Otherwise only the file name goes into the folder from TextBox1. After the loop, i
            ' is still the dot position within n, so Mid(n, 1, i - 1) is the stem used for
            ' numbered names.
            n = findNameFromPath(inputFile)
            For i = n.Length To 1 Step -1
                If Mid$(n, i, 1) = "." Then
                    n = Mid(n, 1, i) & getCorrectExtension()
                    Exit For
                End If
            Next i
            ' Appends the missing backslash to the text box itself, so the saved OutputPath also
            ' gains it.
            If Microsoft.VisualBasic.Right(TextBox1.Text, 1) <> "\" Then TextBox1.Text = TextBox1.Text + "\"
            newFile = TextBox1.Text & n

            XY = 1
            While (IniFile.FileExist(newFile))
                newFile = TextBox1.Text & Mid(n, 1, i - 1) & "(" & XY.ToString & ")" & "." & getCorrectExtension()
                XY = XY + 1
            End While

        End If

        getTheOutputPath = newFile
    End Function

#Region "members and components"

#Region "Menu components"
#Region "submenu file"
#End Region

#End Region

#Region "List of files that will be converted"

#End Region

#Region "Status bar"
#End Region


#Region "Panel des options de conversion"

#End Region

#Region "Apropos"

#End Region


#Region "Profile"
#End Region


#Region "Panel principal"

#End Region


#Region "Panel du haut (panel de control)"


#End Region

#End Region

End Class
