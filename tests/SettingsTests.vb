' A file's name, folder and output path are taken from a path separated by "/", as this machine's
' file dialog and drag and drop give it. (A format's settings read back: FormatTests.)
Public Class SettingsTests
    Implements IDisposable

    ' Both tests change the output folder, format and folder choice of the shared window; each
    ' puts back what it found.
    Private ReadOnly w As Main = MainWindow()
    Private ReadOnly before() As Object = OnUi(Function() New Object() {w.TextBox1.Text, w.checkFilePath.Checked, w.comboFormat.Text})

    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(Sub()
                 w.TextBox1.Text = before(0)
                 w.checkFilePath.Checked = before(1)
                 w.comboFormat.Text = before(2)
             End Sub)
    End Sub

    <Fact>
    Public Sub AFilesNameFolderAndOutputComeFromASlashPath()
        Assert.Equal("clip.avi", CallPrivate(w, "findNameFromPath", "/tmp/x/clip.avi"))
        Assert.Equal("/tmp/x/", CallPrivate(w, "getPathFromName", "/tmp/x/clip.avi"))

        Dim folder As String = Path.Combine(WorkFolder, "out")
        Directory.CreateDirectory(folder)
        OnUi(Sub()
                 w.checkFilePath.Checked = False
                 w.TextBox1.Text = folder
                 w.comboFormat.Text = "Mp4"
             End Sub)
        ' The program ends the folder with "\", which MONO_IOMAP reads as "/".
        Assert.Equal(folder & "\clip.mp4", CallPrivate(w, "getTheOutputPath", "/tmp/x/clip.avi"))
        File.WriteAllText(Path.Combine(folder, "clip.mp4"), "")
        Assert.Equal(folder & "\clip(1).mp4", CallPrivate(w, "getTheOutputPath", "/tmp/x/clip.avi"))
    End Sub

    ' File > Quit and Download end with Application.Exit, which under Mono raises
    ' FormClosing alone; the output folder, format and folder choice are saved all the same.
    ' Another process of the program's name, as a second instance, keeps running.
    <Fact>
    Public Sub ClosingAsApplicationExitSavesTheOutputSettings()
        Dim folder As String = Path.Combine(WorkFolder, "kept")
        Dim other As String = Path.Combine(WorkFolder, "FreeVideoConverter")
        Directory.CreateDirectory(WorkFolder)
        File.Copy("/bin/sleep", other, True)
        Dim instance As Process = Process.Start(New ProcessStartInfo(other, "60") With {.UseShellExecute = False})
        OnUi(Sub()
                 w.TextBox1.Text = folder
                 w.comboFormat.Text = "3gp"
                 w.checkFilePath.Checked = Not w.checkFilePath.Checked
             End Sub)
        CallPrivate(w, "OnFormClosing", New FormClosingEventArgs(CloseReason.ApplicationExitCall, False))
        Assert.Equal(folder, IniFile.LireINI("VideoConverter", "OutputPath"))
        Assert.Equal("3gp", IniFile.LireINI("VideoConverter", "DefaultOuputFormat"))
        Assert.Equal(If(OnUi(Function() w.checkFilePath.Checked), "TRUE", "FALSE"), IniFile.LireINI("VideoConverter", "Modepath"))
        Assert.False(instance.WaitForExit(1000))
        instance.Kill()
    End Sub

End Class
