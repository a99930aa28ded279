''' <summary>
''' Dialog about a new version: OK opens the setup download through IniFile.ShellExecLaunchFile and
''' then exits the whole application, Cancel only closes the dialog, and Load sets the captions.
''' </summary>
Public Class NewVersion

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        IniFile.ShellExecLaunchFile("https://updates.example/appli/Setup_FreeVideoConverter.exe", "", "")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' This ends the whole application, not only this dialog, right after the download is
        ' launched.
        Application.Exit()
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub newVersion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captions come by index from language.Langue, not from fixed text.
        Cancel_Button.Text = language.Langue(17)
        OK_Button.Text = language.Langue(53)
        Text = "Free Video Converter - " & language.Langue(54)
    End Sub
End Class
