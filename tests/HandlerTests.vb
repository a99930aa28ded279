' The handlers joined to Main's trim bar, audio stream choice, output folder and menus.
Public Class HandlerTests

    ' Adds the clips through the program after unchecking the rows of earlier tests; the output
    ' goes as Avi into a folder of the test's own.
    Private Function AddOnly(ByVal w As Main, ByVal clip As String) As String
        ' A fresh GUID-named folder for each call keeps other tests' files out, so
        ' ConvertChecked's Single finds only this conversion's output.
        Dim outFolder As String = Path.Combine(WorkFolder, "out-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(outFolder)
        OnUi(Sub()
                 w.UnselectAllToolStripMenuItem.PerformClick()
                 w.comboFormat.Text = "Avi"
                 w.checkFilePath.Checked = False
                 w.TextBox1.Text = outFolder
             End Sub)
        ' AddInList runs on the program's thread by reflection and appends the row last, which the
        ' next line selects so SelectedItems(0) is this clip.
        CallPrivate(w, "AddInList", clip)
        OnUi(Sub() w.ListView1.Items(w.ListView1.Items.Count - 1).Selected = True)
        Return outFolder
    End Function

    ''' <summary>
    ''' Clicks Convert and waits up to 120 seconds for no checked rows and the control panel shown
    ''' again; Single throws unless the folder holds exactly one file.
    ''' </summary>
    Private Function ConvertChecked(ByVal w As Main, ByVal outFolder As String) As String
        OnUi(Sub() w.ToolStripButton2.PerformClick())
        Assert.True(WaitFor(Function() w.ListView1.CheckedItems.Count = 0 AndAlso w.PanelControl.Visible, 120), "the conversion did not end")
        Return Directory.GetFiles(outFolder).Single()
    End Function

    ' How loud a file's audio is around a frequency, in dB.
    Private Function LoudnessAt(ByVal file As String, ByVal frequency As Integer) As Double
        ' A 40 Hz wide band-pass around the frequency feeds volumedetect, whose report goes to
        ' standard error; -f null discards the decoded output.
        Dim info As New ProcessStartInfo("ffmpeg", "-v info -i """ & file & """ -vn -af bandpass=f=" & frequency & ":width_type=h:w=40,volumedetect -f null -") With {.UseShellExecute = False, .RedirectStandardError = True}
        Using p As Process = Process.Start(info)
            ' Read to the end before WaitForExit, so a full pipe cannot stall ffmpeg.
            Dim log As String = p.StandardError.ReadToEnd()
            p.WaitForExit()
            Dim at As Integer = log.IndexOf("mean_volume:")
            ' "mean_volume:" is 12 characters, so the first word after it is the value: " -23.4
            ' dB" gives -23.4.
            Return Double.Parse(log.Substring(at + 12).Trim().Split(" "c)(0), Globalization.CultureInfo.InvariantCulture)
        End Using
    End Function

    ' The bar and the arrows as Mono moves them, with no focus; loading a shorter row after them
    ' lowers the arrows' maxima below their values and changes no row's times.
    <Fact>
    Public Sub ATrimmedClipConvertsThatPartOnly()
        Dim w As Main = MainWindow()
        Dim outFolder As String = AddOnly(w, MakeClip("trim.avi", 5))
        CallPrivate(w, "AddInList", MakeClip("short.avi", 1))
        OnUi(Sub()
                 Dim row As ListViewItem = w.ListView1.SelectedItems(0)
                 ' Moving the bar to 1 and then focusing the end box turns that box orange and
                 ' puts the bar at 5, the clip's end.
                 w.TrackBar1.Value = 1
                 w.MaskedTextBox2.Focus()
                 Assert.Equal(Drawing.Color.Orange, w.MaskedTextBox2.BackColor)
                 Assert.Equal(5, w.TrackBar1.Value)
                 ' With the end box focused, the bar sets the end to 4 while the start stays 1.
                 w.TrackBar1.Value = 4
                 Assert.Equal("00:00:01", row.SubItems(1).Text)
                 Assert.Equal("00:00:04", row.SubItems(2).Text)
                 ' End goes from 4 down to 3 and start from 1 up to 2; the start box turns orange
                 ' and the bar follows it to 2.
                 w.NumericUpDown2.DownButton()
                 w.NumericUpDown1.UpButton()
                 Assert.Equal(Drawing.Color.Orange, w.MaskedTextBox1.BackColor)
                 Assert.Equal(2, w.TrackBar1.Value)
                 Dim shorter As ListViewItem = w.ListView1.Items(w.ListView1.Items.Count - 1)
                 ' Unchecked so the batch converts the trimmed row alone.
                 shorter.Checked = False
                 ' Selecting the 1-second row and then this one again reloads each row into the
                 ' controls; the asserts show that no row's times changed.
                 row.Selected = False
                 shorter.Selected = True
                 shorter.Selected = False
                 row.Selected = True
                 Assert.Equal("00:00:00", shorter.SubItems(1).Text)
                 Assert.Equal("00:00:02", row.SubItems(1).Text)
                 Assert.Equal("00:00:03", row.SubItems(2).Text)
             End Sub)
        Dim output As String = ConvertChecked(w, outFolder)
        ' Start 2 to end 3 leaves one second, inside 0.8 to 1.3.
        Assert.InRange(Double.Parse(Probe(output, "-show_entries format=duration"), Globalization.CultureInfo.InvariantCulture), 0.8, 1.3)
    End Sub

    <Fact>
    Public Sub TheChosenAudioStreamIsTheOneConverted()
        Dim w As Main = MainWindow()
        Dim outFolder As String = AddOnly(w, MakeClip("two-tracks.avi", 2, 2))
        OnUi(Sub()
                 ' Index 1 is the second audio stream, the 440 Hz tone; the row shows it as [2]
                 ' because stream 0 is the picture.
                 w.ComboBox3.SelectedIndex = 1
                 Assert.Equal("[2]", w.ListView1.SelectedItems(0).SubItems(3).Text)
             End Sub)
        Dim output As String = ConvertChecked(w, outFolder)
        ' The second stream is the 440 Hz tone, the first the 220 Hz one.
        Assert.True(LoudnessAt(output, 440) > LoudnessAt(output, 220) + 10)
    End Sub

    <Fact>
    Public Sub AFailedConversionLeavesItsErrorsInTheLog()
        Dim w As Main = MainWindow()
        Dim outFolder As String = AddOnly(w, MakeClip("fails.avi", 1))
        OnUi(Sub() w.TextBox1.Text = Path.Combine(outFolder, "missing", "folder"))
        OnUi(Sub() w.ToolStripButton2.PerformClick())
        Assert.True(WaitFor(Function() w.ListView1.CheckedItems.Count = 0 AndAlso w.PanelControl.Visible, 60))
        OnUi(Sub()
                 Dim log As List(Of String) = w.ListBox1.Items.Cast(Of String)().ToList()
                 ' The last matching line is taken, so lines that earlier tests logged for the
                 ' same name do not count.
                 Dim convertLine As Integer = log.FindLastIndex(Function(l) l.StartsWith("-> Convert: ") AndAlso l.EndsWith("fails.avi"))
                 ' The convert line must exist and not be last, so that the indented error line
                 ' after it can be read.
                 Assert.True(convertLine >= 0 AndAlso convertLine < log.Count - 1)
                 Assert.StartsWith("    ", log(convertLine + 1))
             End Sub)
    End Sub

    <Fact>
    Public Sub OutputFolderAndRegisterEntriesReachTheShellAndTheDialog()
        Dim w As Main = MainWindow()
        Dim shellSaid As New StringWriter()
        Dim console As TextWriter = System.Console.Out
        ' Console output is captured so the ShellExecute line of the open request can be checked.
        System.Console.SetOut(shellSaid)
        Try
            OnUi(Sub()
                     w.TextBox1.Text = WorkFolder
                     w.OpenOutputDirectoryToolStripMenuItem.PerformClick()
                 End Sub)
        Finally
            System.Console.SetOut(console)
        End Try
        Assert.Contains("ShellExecute: Open " & WorkFolder, shellSaid.ToString())
        ' Goes through DialogFrom's BeginInvoke, because the modal dialog would block an Invoke
        ' until it closed.
        Dim dialog As Form = DialogFrom(Sub() w.RegisterVideoConverterPlusToolStripMenuItem.PerformClick())
        Assert.IsType(Of register)(dialog)
        CloseDialog(dialog)
    End Sub

End Class
