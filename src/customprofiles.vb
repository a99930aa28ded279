' Saves the main window's current conversion settings as a named profile XML file in the default
' profile folder, lists the saved profiles and lets the user delete or rename them. On load it
' suggests a name, translates the captions and fills the list through getAllProfiles. Each list
' item shows the profile name and keeps its file name in the second column, which delete and
' rename use to find the file. Save, delete and rename show the About dialog and stop when
' securite.ModePlus is False.
Imports System.Xml
Imports System.IO
Public Class customprofiles

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If securite.ModePlus = False Then
            About.ShowDialog()
            Exit Sub
        End If
        If TextBox1.Text = "" Then
            ' On indique ici le nom du profil personnalisé
            MsgBox(language.Langue(78), MsgBoxStyle.Information, "Video Converter")
            Exit Sub
        End If
        Dim aProfile As New profile
        aProfile.profileName = TextBox1.Text
        aProfile.format = Main.comboFormat.Text
        aProfile.videoCodec = Main.ComboVideo.Text
        aProfile.videoSize = Main.ComboSize.Text
        aProfile.videoAspect = Main.ComboAspect.Text
        aProfile.videoFps = Main.ComboFps.Text
        aProfile.videoBitrate = Main.NumericBitRate.Value
        aProfile.audioCodec = Main.ComboAudio.Text
        aProfile.audioFrequency = Main.ComboFrequency.Text
        aProfile.audioChannel = Main.ComboChannel.Text
        aProfile.audioBitrate = Main.ComboAudioBitRate.Text
        ' A profile records audio as disabled when the main window's audio checkbox is unchecked,
        ' and video as disabled when its video group is hidden.
        aProfile.audioDisable = Not (Main.CheckBox3.Checked)
        aProfile.videoDisable = Not (Main.GroupBox2.Visible)
        'enregistrement
        Dim Lieu As String

        ' File names are appended straight to this folder path, so the path needs its trailing
        ' separator.
        Lieu = IniFile.defaultLocation
        If IniFile.FolderExists(Lieu) = False Then
            System.IO.Directory.CreateDirectory(Lieu)
        End If

        ' Builds a file name of 20 random digits, such as 04812..., and draws new digits until no
        ' file with that name exists. One Random instance serves every attempt, so each attempt
        ' gets fresh digits.
        Dim randomDigits As New Random
        Dim nameTaken As Boolean = True
        Dim lenom As String = ""
        Dim i As Integer
        Dim leChiffre As Integer
        While (nameTaken)
            Dim nom As String = ""
            For i = 0 To 19
                leChiffre = randomDigits.Next(10)
                nom = nom & leChiffre.ToString
            Next
            lenom = Lieu & nom & ".xml"
            nameTaken = IniFile.FileExist(lenom)
        End While


        ' The file name is random, so two profiles with the same display name are both kept.
        serialisation.saveProfile(lenom, aProfile)
        MsgBox(language.Langue(79), MsgBoxStyle.Information, "Video Converter")
        Me.Close()

    End Sub

    Private Sub customprofiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s As String

        'prepation du nom de profil
        s = language.Langue(80) + " ("
        ' With size 640x480 and format avi, the suggested name is the translated label followed by
        ' " (640x480) - avi".
        s = s + Main.ComboSize.Text
        s = s + ") - "
        s = s + Main.comboFormat.Text
        TextBox1.Text = s


        'on traduit
        Me.Text = language.Langue(72)
        Me.Label1.Text = language.Langue(73)
        Me.GroupBox1.Text = language.Langue(74)
        Me.Button1.Text = language.Langue(75)
        Me.Button2.Text = language.Langue(76)
        Me.OK_Button.Text = language.Langue(77)

        'on charge les profils
        Me.getAllProfiles()

        ' Selecting the suggested text lets the user replace it by simply typing.
        TextBox1.Focus()
        TextBox1.SelectAll()
    End Sub

    Private Sub getAllProfiles()
        'on vide la listview
        Me.listProfiles.Items.Clear()

        'on ajoute au menu les profils

        Dim i As Integer
        i = 0

        Dim nameProf As String
        ' The first Dir call with a path starts the listing, and each later Dir() with no
        ' arguments returns the next entry. An empty string ends the loop.
        nameProf = Dir(IniFile.defaultLocation, FileAttribute.Hidden Or FileAttribute.System Or FileAttribute.Directory Or FileAttribute.Archive)
        Do While nameProf <> ""
            If nameProf <> "." And nameProf <> ".." Then
                ' Directories are skipped, because they are included by the attribute mask above.
                If Not (GetAttr(IniFile.defaultLocation & nameProf) And FileAttribute.Directory) = FileAttribute.Directory Then

                    ' The test is case-sensitive and checks only the last three characters, so
                    ' "XML" is ignored and a name ending in "xml" without a dot still matches.
                    If Microsoft.VisualBasic.Right(nameProf, 3) = "xml" Then
                        Dim zeLang As String
                        For k = 1 To Len(language.Langue(4))

                            If Mid(language.Langue(4), k, 1) = "." Then
                                zeLang = Mid(language.Langue(4), k - 2, 2)
                                Exit For
                            End If
                        Next
                        Dim nprofile As profile
                        nprofile = serialisation.openProfile(IniFile.defaultLocation & nameProf)

                        Dim alistviewitm As New ListViewItem
                        alistviewitm.Text = nprofile.profileName
                        alistviewitm.ImageIndex = 0
                        Dim infoLocation As New ListViewItem.ListViewSubItem

                        ' The file name is stored here because the displayed profile name is not
                        ' unique and cannot locate the file.
                        infoLocation.Text = nameProf
                        alistviewitm.SubItems.Add(infoLocation)

                        Me.listProfiles.Items.Add(alistviewitm)
                    End If
                End If
            End If
            nameProf = Dir()
        Loop
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If securite.ModePlus = False Then
            About.ShowDialog()
            Exit Sub
        End If
        If Me.listProfiles.SelectedItems.Count = 0 Then Exit Sub

        ' The profile is deleted only if the user confirms with OK.
        Dim reps As Long = MsgBox(language.Langue(81), MsgBoxStyle.OkCancel, "Free Video Converter")
        If reps = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' The file is deleted before the list item is removed, so if Delete throws, the item stays
        ' in the list.
        System.IO.File.Delete(IniFile.defaultLocation & Me.listProfiles.SelectedItems(0).SubItems(1).Text)
        Me.listProfiles.SelectedItems(0).Remove()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If securite.ModePlus = False Then
            About.ShowDialog()
            Exit Sub
        End If
        If Me.listProfiles.SelectedItems.Count = 0 Then Exit Sub
        ' InputBox returns an empty string on Cancel, so an empty answer leaves the profile
        ' unchanged.
        Dim newName As String = InputBox(language.Langue(82), "Free Video Converter", Me.listProfiles.SelectedItems(0).Text)
        If newName <> "" Then

            Dim nprofile As profile
            ' Reloads the profile and changes only its name, then saves it back to the same file,
            ' so the file name and every other setting stay the same.
            nprofile = serialisation.openProfile(IniFile.defaultLocation & Me.listProfiles.SelectedItems(0).SubItems(1).Text)
            nprofile.profileName = newName
            serialisation.saveProfile(IniFile.defaultLocation & Me.listProfiles.SelectedItems(0).SubItems(1).Text, nprofile)
            Me.listProfiles.SelectedItems(0).Text = newName
        End If
    End Sub
End Class
