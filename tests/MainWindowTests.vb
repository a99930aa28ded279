''' <summary>
''' Checks that the shared window opens visible with English texts, its versioned title, 18 output
''' formats with Avi chosen, and filled video and audio codec lists.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub MainWindowOpensWithTheEnglishTextsAndTheFormats()
        Dim w As Main = MainWindow()
        ' Read through Invoke on the program's thread, which owns the controls.
        OnUi(Sub()
                 Assert.True(w.Visible)
                 Assert.Equal("Free Video Converter V1.0.0.0", w.Text)
                 Assert.Equal("File", w.FileToolStripMenuItem.Text)
                 Assert.Equal("Output format:", w.Label4.Text)
                 Assert.Equal("Start", w.ListView1.Columns(1).Text)
                 Assert.Equal(18, w.comboFormat.Items.Count)
                 Assert.Equal("Avi", w.comboFormat.Text)
                 Assert.True(w.ComboVideo.Items.Count > 0)
                 Assert.True(w.ComboAudio.Items.Count > 0)
             End Sub)
    End Sub

End Class
