' A file's name, folder and output path are taken from a path separated by "/", as this machine's
' file dialog and drag and drop give it. (A format's settings read back: FormatTests.)
Public Class SettingsTests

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
