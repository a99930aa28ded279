' Builds the language and profile menus, relabels the form's controls in the current language, and
' lets the user add video files. Language items come from the .lng files in the startup lang
' folder; clicking one loads that language, saves it to the INI file, relabels controls through
' AppliqueLangueGUI and then calls clickformat. Profile items come from the xml files in
' IniFile.defaultLocation, and each item's Tag keeps the file name that windowNewMenuProfile_Click
' uses to reload the profile into the encoding controls. moveOldProfiles copies xml files from the
' startup profiles folder into defaultLocation, so it has to run before getAllProfiles for those
' profiles to be listed.
Imports System.IO
Imports System.Xml
Partial Public Class Main

    ''' <summary>
    ''' Every control's text is looked up by index in language.Langue, and some indices serve
    ''' several controls: 10 labels both the open menu item and ToolStripButton1, and 16 labels
    ''' ToolStripButton2 and the convert menu item. It has to run again after each LoadLangue, as
    ''' windowNewMenu_Click does.
    ''' </summary>
    Private Sub AppliqueLangueGUI()
        Me.FileToolStripMenuItem.Text = language.Langue(9)
        OPenToolStripMenuItem.Text = language.Langue(10)
        ClearFilesToolStripMenuItem.Text = language.Langue(11)
        QuitToolStripMenuItem.Text = language.Langue(12)
        InformationToolStripMenuItem.Text = language.Langue(13)
        HomepageToolStripMenuItem.Text = language.Langue(14)
        AboutToolStripMenuItem.Text = language.Langue(15)
        Me.ToolStripButton1.Text = language.Langue(10)
        Me.ToolStripButton2.Text = language.Langue(16)
        Me.ConvertVideoToolStripMenuItem.Text = language.Langue(16)
        Me.ToolStripButton3.Text = language.Langue(17)
        Me.ToolStripButton5.Text = language.Langue(11)
        Me.ToolStripButton4.Text = language.Langue(15)


        'ListView1
        Me.ListView1.Columns(0).Text = language.Langue(18)
        ' These indices assume ListView1 has at least five columns; any fewer makes Columns(n)
        ' throw.
        Me.ListView1.Columns(1).Text = language.Langue(19)
        Me.ListView1.Columns(2).Text = language.Langue(20)
        Me.ListView1.Columns(3).Text = language.Langue(21)
        Me.ListView1.Columns(4).Text = language.Langue(22)

        Me.TabControl1.TabPages(0).Text = language.Langue(23)
        Me.TabControl1.TabPages(1).Text = language.Langue(24)
        Me.Label4.Text = language.Langue(23) & ":"
        Me.Label8.Text = language.Langue(25) & ":"
        Me.Label11.Text = language.Langue(26) & ":"
        Me.Label12.Text = language.Langue(27) & ":"
        Me.Label21.Text = language.Langue(28) & ":"
        Me.Label22.Text = language.Langue(29) & ":"
        Me.Label9.Text = language.Langue(25) & ":"
        Me.Label10.Text = language.Langue(30) & ":"
        Me.Label24.Text = language.Langue(31) & ":"
        Me.Label25.Text = language.Langue(29) & ":"
        Me.checkFilePath.Text = language.Langue(32)
        Me.Label7.Text = language.Langue(33) & ":"
        Me.Label2.Text = language.Langue(19) & ":"
        Me.Label3.Text = language.Langue(20) & ":"
        Me.Label14.Text = language.Langue(22) & ":"
        Me.Label15.Text = language.Langue(47) & ":"
        Me.Label17.Text = language.Langue(49) & ":"
        Me.Label16.Text = language.Langue(28) & ":"
        Me.Label13.Text = language.Langue(45)
        Me.CheckBox2.Text = language.Langue(46)
        Me.CheckBox3.Text = language.Langue(52)
        Me.Button2.Text = language.Langue(59)
        Me.ToolStripButton6.Text = language.Langue(62)
        Me.OpenOutputDirectoryToolStripMenuItem.Text = language.Langue(63)
        Me.ConfigureOutputDirectoryToolStripMenuItem.Text = language.Langue(64)
        Me.RegisterVideoConverterPlusToolStripMenuItem.Text = language.Langue(65)

        'menu profil
        Me.UserDefinedToolStripMenuItem.Text = language.Langue(66)
        Me.ProfilesToolStripMenuItem.Text = language.Langue(94)
        Me.chkInterlace.Text = language.Langue(95)
    End Sub

    ''' <summary>
    ''' Handles every language item built by getAllLanguage. The item text is the .lng file name
    ''' without its extension, so it goes straight to LoadLangue and is stored under LANGUE/VALUE.
    ''' </summary>
    Private Sub windowNewMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ItemMenu As System.Windows.Forms.ToolStripMenuItem = CType(sender, Windows.Forms.ToolStripMenuItem)
        language.LoadLangue(ItemMenu.Text)
        IniFile.EcrireINI("LANGUE", "VALUE", ItemMenu.Text)
        AppliqueLangueGUI()
        clickformat()
    End Sub

    Private Sub windowNewMenuProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Without ModePlus the About dialog is shown modally, and the profile is not applied.
        If Not securite.ModePlus Then
            About.ShowDialog()
            Exit Sub
        End If

        Dim ItemMenu As System.Windows.Forms.ToolStripMenuItem = CType(sender, Windows.Forms.ToolStripMenuItem)
        Dim profile As profile
        ' The Tag holds only the bare file name set in getAllProfiles, so the full path is rebuilt
        ' by putting defaultLocation directly in front of it.
        profile = serialisation.openProfile(IniFile.defaultLocation & ItemMenu.Tag)

        comboFormat.Text = profile.format
        ComboVideo.Text = profile.videoCodec
        ComboSize.Text = profile.videoSize
        ComboFps.Text = profile.videoFps
        ' NumericUpDown.Value throws if the stored bitrate lies outside the control's Minimum to
        ' Maximum range.
        NumericBitRate.Value = profile.videoBitrate
        ComboAspect.Text = profile.videoAspect
        ComboAudio.Text = profile.audioCodec
        ComboFrequency.Text = profile.audioFrequency
        ComboChannel.Text = profile.audioChannel
        ComboAudioBitRate.Text = profile.audioBitrate
        ' The profile stores a disable flag, while checking CheckBox3 means the opposite. An
        ' audioDisable of True therefore unchecks the box.
        CheckBox3.Checked = Not profile.audioDisable
    End Sub

    Private Sub getAllProfiles()
        Dim entry As String
        Dim Valid As Boolean
        Valid = False
        ' Dir with a path and an attribute mask starts an enumeration. Each later Dir() with no
        ' arguments returns the next name, and "" once the list is exhausted, so the loop depends
        ' on the call at the bottom to move forward.
        entry = Dir(IniFile.defaultLocation, FileAttribute.Hidden Or
            FileAttribute.System Or
            FileAttribute.Directory Or
            FileAttribute.Archive)
        Do While entry <> ""
            If entry <> "." And entry <> ".." Then
                ' Directories are skipped by testing the Directory bit of the entry's attributes.
                If (GetAttr(IniFile.defaultLocation & entry) And
                FileAttribute.Directory) <> FileAttribute.Directory Then
                    ' The test is case-sensitive and does not look for a dot, so "a.XML" is
                    ' skipped while any name ending in "xml" is accepted.
                    If Strings.Right(entry, 3) = "xml" Then
                        Dim extension As String
                        For i As Integer = 1 To Len(language.Langue(4))
                            If Mid(language.Langue(4), i, 1) = "." Then
                                extension = Mid(language.Langue(4), i - 2, 2)
                                Exit For
                            End If
                        Next

                        Dim MenuElement As System.Windows.Forms.ToolStripMenuItem
                        Dim ppro As profile
                        ppro = serialisation.openProfile(IniFile.defaultLocation + entry)
                        ' The menu shows the profileName read from inside the file, not the file
                        ' name, and every profile item reuses UserDefinedToolStripMenuItem's
                        ' image.
                        MenuElement = New ToolStripMenuItem(ppro.profileName, UserDefinedToolStripMenuItem.Image, AddressOf windowNewMenuProfile_Click)
                        MenuElement.Tag = entry
                        UserDefinedToolStripMenuItem.DropDownItems.Add(MenuElement)

                        Valid = True

                    End If
                End If
            End If
            entry = Dir()
        Loop
        ' The menu stays enabled only if at least one xml profile was added.
        UserDefinedToolStripMenuItem.Enabled = Valid
    End Sub

    'Deplacement de mes anciens profiles
    Private Sub moveOldProfiles()
        ' The copy is skipped only when the flag reads exactly "true"; any other value, including
        ' a missing one, repeats it.
        Dim OnOff As String = IniFile.LireINI("Profiles", "moved")
        If OnOff = "true" Then
            Exit Sub
        End If

        Dim entry As String
        entry = Dir(Application.StartupPath & "\profiles\", FileAttribute.Hidden Or
                        FileAttribute.System Or
                        FileAttribute.Directory Or
                        FileAttribute.Archive)
        Do While entry <> ""
            If entry <> "." And entry <> ".." Then
                If (GetAttr(Application.StartupPath & "\profiles\" & entry) And
                            FileAttribute.Directory) <> FileAttribute.Directory Then
                    If Strings.Right(entry, 3) = "xml" Then
                        ' Overwrite is True, so a same-named profile already in defaultLocation is
                        ' replaced by the startup copy.
                        File.Copy(Application.StartupPath & "\profiles\" & entry, IniFile.defaultLocation & entry, True)
                    End If
                End If
            End If
            entry = Dir()
        Loop
        ' The flag is written only after the loop finishes, so if a copy throws, the flag stays
        ' unset and the copy is tried again on the next run.
        IniFile.EcrireINI("Profiles", "moved", "true")
    End Sub

    Private Sub getAllLanguage()
        Dim entry As String

        entry = Dir(Application.StartupPath & "\lang\", FileAttribute.Hidden Or
            FileAttribute.System Or
            FileAttribute.Directory Or
            FileAttribute.Archive)
        Dim image As Image
        Do While entry <> ""
            If entry <> "." And entry <> ".." Then
                If (GetAttr(Application.StartupPath & "\lang\" & entry) And
                    FileAttribute.Directory) <> FileAttribute.Directory Then
                    If Strings.Right(entry, 3) = "lng" Then

                        ' Each language is loaded just to read its Langue(4). When the loop ends,
                        ' the language left loaded is the last .lng file that Dir returned.
                        language.LoadLangue(Strings.Left(entry, Len(entry) - 4))
                        Dim extension As String
                        For i As Integer = 1 To Len(language.Langue(4))
                            ' The two characters before the first dot in Langue(4) name the flag
                            ' file. For "ab.cd" the dot sits at position 3, Mid(s, 1, 2) gives
                            ' "ab", and lang\flags\ab.png is loaded.
                            If Mid(language.Langue(4), i, 1) = "." Then
                                extension = Mid(language.Langue(4), i - 2, 2)
                                ' The bitmap is built from an in-memory copy of the bytes, so the
                                ' png file is not kept open. image is declared outside the loop,
                                ' so a language with no dot in Langue(4) reuses the previous flag,
                                ' or Nothing if it is the first.
                                image = New Bitmap(New MemoryStream(File.ReadAllBytes(Application.StartupPath & "\lang\flags\" & extension & ".png")), True)
                                Exit For
                            End If
                        Next

                        Dim MenuElement As System.Windows.Forms.ToolStripMenuItem
                        ' Left(entry, Len - 4) strips ".lng", so "name.lng" becomes the item text
                        ' "name".
                        MenuElement = New ToolStripMenuItem(Strings.Left(entry, Len(entry) - 4), image, AddressOf windowNewMenu_Click)
                        LanguageToolStripMenuItem.DropDownItems.Add(MenuElement)

                    End If
                End If
            End If
            entry = Dir()
        Loop
    End Sub

    ''' <summary>
    ''' Scans backwards for the last "\" or "/" and returns everything up to and including it.
    ''' "C:\v\a.avi" gives "C:\v\", and a name with no separator gives "".
    ''' </summary>
    Private Function getPathFromName(ByVal mFile As String) As String
        Dim sFiltered As String = ""

        For lx As Integer = mFile.Length To 1 Step -1
            If Mid(mFile, lx, 1) = "\" Or Mid(mFile, lx, 1) = "/" Then
                sFiltered = Mid(mFile, 1, lx)
                Exit For
            End If
        Next
        getPathFromName = sFiltered
    End Function

    Private Sub AddMyFiles()
        ' An empty RepInit means no folder has been remembered yet, so the dialog opens in the
        ' executable's folder.
        If RepInit = "" Then
            RepInit = getPathFromName(Application.ExecutablePath)
        End If

        ' Reset clears settings left over from an earlier use of ofd, such as its filter and
        ' selected files, before they are set again.
        ofd.Reset()
        ofd.Title = language.Langue(37)
        ofd.Multiselect = True
        ofd.InitialDirectory = RepInit

        ' The filter is made of description|pattern pairs joined by "|". Each pattern lists both
        ' lower and upper case extensions, and the localized texts Langue(38) and Langue(40)
        ' supply the first and last descriptions.
        ofd.Filter = language.Langue(38) & " (*.*)|*.avi;*.AVI;*.divx;*.DIVX;*.mov;*.MOV;*.mp4;*.MP4;*.flv;*.FLV;*.3gp;*.3GP;*.wmv;*.WMV;*.asf;*.ASF;*.mkv;*.MKV;*.mpg;*.MPG;*.mpeg;*.MPEG;*.m1v;*.M1V;*.TS;*.ts;*.MTS;*.mts;*.M2TS;*.m2ts;*.ogm;*.OGM;*.vob;*.VOB"
        ofd.Filter = ofd.Filter & "|Avi Files (*.avi)|*.avi;*.AVI"
        ofd.Filter = ofd.Filter & "|AVCHD (*.mts;*.m2ts)|*.mts;*.MTS;*.m2ts;*.M2TS"
        ofd.Filter = ofd.Filter & "|DivX Files (*.divx)|*.divx;*.DIVX"
        ofd.Filter = ofd.Filter & "|Flv Files (*.flv)|*.flv;*.FLV"
        ofd.Filter = ofd.Filter & "|Matroska Files (*.mkv)|*.mkv;*.MKV"
        ofd.Filter = ofd.Filter & "|Mpeg Files (*.mpg;*.mpeg;*.m1v)|*.mpg;*.MPG;*.mpeg;*.MPEG;*.m1v;*.M1V"
        ofd.Filter = ofd.Filter & "|Mov Files (*.mov)|*.mov;*.MOV"
        ofd.Filter = ofd.Filter & "|ogm Files (*.ogm)|*.ogm;*.OGM"
        ofd.Filter = ofd.Filter & "|Windows Media files (*.wmv;*.asf)|*.wmv;*.WMV;*.asf;*.ASF"
        ofd.Filter = ofd.Filter & "|Mp4 Files (*.mp4)|*.mp4;*.MP4"
        ofd.Filter = ofd.Filter & "|3gp Files (*.3gp)|*.3gp;*.3GP"
        ofd.Filter = ofd.Filter & "|vob Files (*.vob)|*.vob;*.VOB"
        ofd.Filter = ofd.Filter & "|" & language.Langue(40) & " (*.*)|*.*"
        ' The dialog result is not checked. On cancel FileNames is empty, UBound returns -1, and
        ' the loop does not run, but the INI write and the status text below still happen.
        ofd.ShowDialog()
        For i As Integer = 0 To UBound(ofd.FileNames)
            If i = 0 Then
                ' Only the first selected file's folder is remembered as the next starting folder.
                RepInit = getPathFromName(ofd.FileNames(i))
            End If
            ' Files that canAddFile rejects are skipped silently.
            If canAddFile(ofd.FileNames(i)) Then
                AddInList(ofd.FileNames(i))
            End If
        Next
        ' The remembered folder is saved under Converter/INITPATH.
        IniFile.EcrireINI("Converter", "INITPATH", RepInit)
        ToolStripStatusLabel2.Text = language.Langue(35)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        AddMyFiles()
    End Sub
End Class
