' Issue 3: the settings that the program writes are read back by it, and a file's name, folder and
' output path are taken from a path separated by "/".
Public Class SettingsTests

    <Fact>
    Public Sub AFormatsSettingsAreBackAfterSwitchingAwayAndBack()
        Dim w As Main = MainWindow()
        Dim format As String = OnUi(Function() w.comboFormat.Text)
        Try
            OnUi(Sub()
                     w.comboFormat.Text = "Wmv"
                     w.NumericBitRate.Value = 1234
                     w.comboFormat.Text = "Avi"
                     w.comboFormat.Text = "Wmv"
                     Assert.Equal(1234D, w.NumericBitRate.Value)
                 End Sub)
        Finally
            OnUi(Sub() w.comboFormat.Text = format)
            IniFile.SupprimeINI("Wmv_SETTINGS")
        End Try
    End Sub

    ' The INI rules the program relies on, through its own IniFile.
    <Fact>
    Public Sub IniSectionsAndKeysIgnoreCaseAndAreDeleted()
        MainWindow()
        IniFile.EcrireINI("SettingsTests", "Folder", "/tmp/a b")
        IniFile.EcrireINI("SETTINGSTESTS", "FORMAT", "Wmv")
        Assert.Equal("/tmp/a b", IniFile.LireINI("settingstests", "folder"))
        Assert.Equal("", IniFile.LireINI("SettingsTests", "Missing"))
        Assert.Equal("", IniFile.LireINI("NoSuchSection", "Folder"))
        IniFile.SupprimeINI("SettingsTests", "Folder")
        Assert.Equal("", IniFile.LireINI("SettingsTests", "Folder"))
        Assert.Equal("Wmv", IniFile.LireINI("SettingsTests", "Format"))
        IniFile.SupprimeINI("SettingsTests")
        Assert.Equal("", IniFile.LireINI("SettingsTests", "Format"))
    End Sub

    <Fact>
    Public Sub AFilesNameFolderAndOutputComeFromASlashPath()
        Dim w As Main = MainWindow()
        Assert.Equal("clip.avi", CallPrivate(w, "findNameFromPath", "/tmp/x/clip.avi"))
        Assert.Equal("/tmp/x/", CallPrivate(w, "getPathFromName", "/tmp/x/clip.avi"))

        Dim folder As String = Path.Combine(WorkFolder, "out")
        Directory.CreateDirectory(folder)
        Dim before() As Object = OnUi(Function() New Object() {w.TextBox1.Text, w.checkFilePath.Checked, w.comboFormat.Text})
        Try
            OnUi(Sub()
                     w.checkFilePath.Checked = False
                     w.TextBox1.Text = folder
                     w.comboFormat.Text = "Mp4"
                 End Sub)
            ' The program ends the folder with "\", which MONO_IOMAP reads as "/".
            Assert.Equal(folder & "\clip.mp4", CallPrivate(w, "getTheOutputPath", "/tmp/x/clip.avi"))
            File.WriteAllText(Path.Combine(folder, "clip.mp4"), "")
            Assert.Equal(folder & "\clip(1).mp4", CallPrivate(w, "getTheOutputPath", "/tmp/x/clip.avi"))
        Finally
            OnUi(Sub()
                     w.TextBox1.Text = before(0)
                     w.checkFilePath.Checked = before(1)
                     w.comboFormat.Text = before(2)
                 End Sub)
        End Try
    End Sub

End Class
