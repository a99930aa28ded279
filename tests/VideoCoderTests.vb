' The video coder stand-in as Main uses it: a file's row from the probe, a batch conversion, cancel.
Public Class VideoCoderTests

    ' Adds the clips with Main's AddInList; rows that earlier tests left checked are unchecked first,
    ' so that a batch holds these clips alone. Gives the index of the first new row.
    Private Function AddClips(ByVal w As Main, ByVal ParamArray clips() As String) As Integer
        Dim first As Integer = OnUi(Function()
                                        For Each row As ListViewItem In w.ListView1.Items
                                            row.Checked = False
                                        Next
                                        Return w.ListView1.Items.Count
                                    End Function)
        For Each clip As String In clips
            CallPrivate(w, "AddInList", clip)
        Next
        Assert.Equal(first + clips.Length, OnUi(Function() w.ListView1.Items.Count))
        Return first
    End Function

    ' Avi into a folder of its own, which Main joins to the name with "\".
    Private Function ChooseAviInto(ByVal w As Main, ByVal name As String) As String
        Dim folder As String = Path.Combine(WorkFolder, name)
        Directory.CreateDirectory(folder)
        OnUi(Sub()
                 w.comboFormat.Text = "Avi"
                 w.checkFilePath.Checked = False
                 w.TextBox1.Text = folder
             End Sub)
        Return folder
    End Function

    <Fact>
    Public Sub AddingAClipFillsItsRow()
        Dim w As Main = MainWindow()
        Dim clip As String = MakeClip("row.avi", 3, 2)
        Dim row As Integer = AddClips(w, clip)
        OnUi(Sub()
                 Dim item As ListViewItem = w.ListView1.Items(row)
                 Assert.Equal("row.avi", item.Text)
                 Assert.Equal(clip, item.ToolTipText)
                 Assert.Equal("00:00:03", item.SubItems(2).Text)
                 ' Stream 0 is the picture, 1 the first tone.
                 Assert.Equal("[1]", item.SubItems(3).Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub ConvertingTwoCheckedClipsMakesBothWithTheChosenSettings()
        Dim w As Main = MainWindow()
        Dim row As Integer = AddClips(w, MakeClip("first.avi"), MakeClip("second.avi"))
        Dim folder As String = ChooseAviInto(w, "batch")
        ' MPEG-4 at the first listed size other than the clips' own.
        Dim size As String = OnUi(Function()
                                      w.ComboVideo.Text = "MPEG-4"
                                      w.ComboSize.Text = w.ComboSize.Items.Cast(Of Object)().Select(Function(s) s.ToString()).First(Function(s) s.Contains(" x ") And s <> "320 x 240")
                                      Return w.ComboSize.Text
                                  End Function)
        Assert.Equal("MPEG-4", OnUi(Function() w.ComboVideo.Text))

        OnUi(Sub() w.ToolStripButton2.PerformClick())

        Assert.True(WaitFor(Function() Not w.ListView1.Items(row).Checked And Not w.ListView1.Items(row + 1).Checked And w.ToolStripButton2.Enabled))
        For Each name As String In {"first.avi", "second.avi"}
            Dim video As String = Probe(Path.Combine(folder, name), "-select_streams v:0 -show_entries stream=codec_name,width,height")
            Assert.Equal("mpeg4 " & size.Replace(" x ", " "), video.Replace(vbLf, " "))
        Next
    End Sub

    ' Checked, "preview video during conversion" renews the picture while a file converts.
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub ThePictureFollowsAConversionOnlyWithPreviewChecked(ByVal preview As Boolean)
        Dim w As Main = MainWindow()
        Dim row As Integer = AddClips(w, MakeClip("preview.avi", 40))
        ChooseAviInto(w, "preview-" & preview)
        ' The picture of the file once it starts, which selecting its row shows.
        Dim before As Drawing.Image = OnUi(Function()
                                               w.CheckBox2.Checked = preview
                                               w.ToolStripButton2.PerformClick()
                                               Return w.picVideo.Image
                                           End Function)
        Dim changed As Boolean = False
        Assert.True(WaitFor(Function()
                                If Not w.ListView1.Enabled And w.picVideo.Image IsNot before Then changed = True
                                Return Not w.ListView1.Items(row).Checked And w.ToolStripButton2.Enabled
                            End Function))
        Assert.Equal(preview, changed)
    End Sub

    <Fact>
    Public Sub CancelEndsTheBatch()
        Dim w As Main = MainWindow()
        Dim row As Integer = AddClips(w, MakeClip("long1.avi", 60), MakeClip("long2.avi", 60))
        Dim folder As String = ChooseAviInto(w, "cancel")

        OnUi(Sub() w.ToolStripButton2.PerformClick())
        ' While a file converts, the list is locked.
        Assert.True(WaitFor(Function() Not w.ListView1.Enabled, 20), "the conversion did not start")
        OnUi(Sub() w.ToolStripButton3.PerformClick())

        Assert.True(WaitFor(Function() w.ListView1.Enabled, 20), "the cancel did not end the conversion")
        ' Time for a next file to start, which it must not.
        Threading.Thread.Sleep(1500)
        OnUi(Sub()
                 Assert.True(w.ToolStripButton2.Enabled)
                 Assert.False(w.ToolStripButton3.Enabled)
                 Assert.True(w.PanelControl.Visible)
                 Assert.True(w.ListView1.Items(row + 1).Checked)
             End Sub)
        Assert.False(File.Exists(Path.Combine(folder, "long2.avi")))
    End Sub

End Class
