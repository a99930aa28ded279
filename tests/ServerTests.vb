' The update check against the update server stand-in (stubs/UpdateServer), which the
' Test target's http_proxy points the program at; the register dialog with that server down.
Public Class ServerTests

    ' Starts the stand-in on http_proxy's port with the given folder (the shipped one when Nothing)
    ' and gives its process once it listens.
    Private Function StartServer(Optional ByVal folder As String = Nothing) As Process
        Dim args As String = """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer.exe") & """ " & New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port
        If folder IsNot Nothing Then args &= " """ & folder & """"
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        server.StandardOutput.ReadLine()
        Return server
    End Function

    Private Sub StopServer(ByVal server As Process)
        server.Kill()
        server.WaitForExit()
        server.Dispose()
    End Sub

    ' The shipped file names this very version; a first line of other than four parts counts as 0.
    <Theory>
    <InlineData(Nothing, False)>
    <InlineData("2.0", False)>
    <InlineData("1.0.0.1", True)>
    Public Sub UpdateShowsANewerVersionsNotesOrSaysUpToDate(ByVal version As String, ByVal newer As Boolean)
        Dim w As Main = MainWindow()
        Dim folder As String = Nothing
        If version IsNot Nothing Then
            folder = Path.Combine(WorkFolder, "update-" & version)
            Directory.CreateDirectory(folder)
            File.WriteAllText(Path.Combine(folder, "UpdateFVC.txt"), version & vbCrLf & "Faster conversion." & vbCrLf & "Fewer clicks." & vbCrLf)
        End If
        Dim server As Process = StartServer(folder)
        Try
            Dim dialog As Form = DialogFrom(Sub() w.UpdateToolStripMenuItem.PerformClick())
            If newer Then
                Dim notes As NewVersion = Assert.IsType(Of NewVersion)(dialog)
                Assert.Equal("Faster conversion." & vbCrLf & "Fewer clicks." & vbCrLf, OnUi(Function() notes.TextBox1.Text))
                ' Not OK_Button: its Application.Exit would end the shared window's message loop.
                OnUi(Sub() notes.Cancel_Button.PerformClick())
                OnUi(Sub() Application.DoEvents())
            Else
                Assert.NotNull(dialog)
                Assert.Equal("Update", OnUi(Function() dialog.Text))
                ' Mono's message box keeps its message in a private field.
                Assert.Equal("Free Video Converter is up to date.", dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialog))
                CloseDialog(dialog)
            End If
        Finally
            StopServer(server)
        End Try
    End Sub

    ' With no server to ask, the serial that the first serial rule made for the name is
    ' refused as any other.
    <Fact>
    Public Sub RegisterRefusesTheSerialOfTheNameWithTheServerDown()
        Dim w As Main = MainWindow()
        Dim dialog As register = DialogFrom(Sub() FreeVideoConverter.My.MyProject.Forms.register.ShowDialog(w))
        OnUi(Sub()
                 dialog.TextBox1.Text = "Test User"
                 dialog.TextBox2.Text = "ZW6KY9T26G8Z624V"
                 dialog.Button2.PerformClick()
                 Assert.Equal("", dialog.TextBox1.Text)
                 Assert.Equal("", dialog.TextBox2.Text)
                 Assert.True(dialog.Visible)
             End Sub)
        Assert.False(securite.ModePlus)
        CloseDialog(dialog)
    End Sub

End Class
