' The About, FirstLanguage, FlyingBitRate and FlyingSize dialogs as Main opens them, custom
' profiles saved and applied again, and what the free mode refuses.
Public Class ClassesTests

    ' The modal dialog that work opens over the dialogs already open.
    Private Function DialogOver(ByVal work As Action, ByVal under As Form) As Form
        ' The work is queued with BeginInvoke rather than run here, since a ShowDialog inside it
        ' would block until that dialog closed; the test thread stays free to find and drive it.
        MainWindow().BeginInvoke(work)
        Dim dialog As Form = Nothing
        ' dialog keeps the last poll's match, so it is Nothing if the wait ends with no visible
        ' modal form other than the main window and under.
        WaitFor(Function()
                    dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot MainWindow() AndAlso f IsNot under AndAlso f.Visible AndAlso f.Modal)
                    Return dialog IsNot Nothing
                End Function, 10)
        Return dialog
    End Function

    ''' <summary>
    ''' Depth first, so controls nested inside panels of a message or input box are found as well as
    ''' top-level ones.
    ''' </summary>
    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ' Clicks the button that closes its dialog and waits until the work that opened it has gone on
    ' (one DoEvents, as in CloseDialog, is not always enough for Mono to leave the modal loop).
    Private Sub Click(ByVal button As Button)
        ' Taken before the click, while the button still leads to its form.
        Dim dialog As Form = OnUi(Function() button.FindForm())
        OnUi(Sub() button.PerformClick())
        ' Modal turning false shows that ShowDialog has ended; the dialog's Name labels the
        ' failure when it stays open past the wait.
        Assert.True(WaitFor(Function() Not dialog.Modal, 10), dialog.Name & " did not close")
    End Sub

    ' Clicks the button of a message or input box, such as "OK".
    Private Sub ClickButton(ByVal dialog As Form, ByVal text As String)
        ' Ampersands mark access keys, so "&OK" matches "OK"; First throws if the box has no such
        ' button.
        Click(OnUi(Function() AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text)))
    End Sub

    ''' <summary>
    ''' Every value a profile covers, bitrate and audio check box included, joined with "|", so two
    ''' whole states compare in one assertion.
    ''' </summary>
    Private Function Settings(ByVal w As Main) As String
        Return OnUi(Function() String.Join("|", w.comboFormat.Text, w.ComboVideo.Text, w.ComboSize.Text, w.ComboFps.Text, w.NumericBitRate.Value, w.ComboAspect.Text,
                                           w.ComboAudio.Text, w.ComboFrequency.Text, w.ComboChannel.Text, w.ComboAudioBitRate.Text, w.CheckBox3.Checked))
    End Function

    <Fact>
    Public Sub AboutOpensFromTheToolbarAndTheMenuAndItsButtonClosesIt()
        Dim w As Main = MainWindow()
        For Each open As Action In {Sub() w.ToolStripButton4.PerformClick(), Sub() w.AboutToolStripMenuItem.PerformClick()}
            Dim dialog As About = DialogFrom(open)
            Assert.NotNull(dialog)
            ' Read while open but checked only after closing, so a wrong text leaves no dialog
            ' open for later tests.
            Dim shown As String = OnUi(Function() dialog.Text & "|" & dialog.Label1.Text & "|" & dialog.Label2.Visible)
            Click(dialog.Button1)
            Assert.False(OnUi(Function() dialog.Visible))
            Assert.Equal("About|Free Video Converter V1.0.0.0|True", shown)
        Next
    End Sub

    <Fact>
    Public Sub FirstLanguageSavesTheChosenLanguageAndCloses()
        MainWindow()
        ' Removed first, so the value read back at the end can only come from the dialog's choice.
        IniFile.SupprimeINI("LANGUE", "VALUE")
        Dim dialog As FirstLanguage = DialogFrom(Sub() FreeVideoConverter.My.MyProject.Forms.FirstLanguage.ShowDialog())
        Assert.NotNull(dialog)
        OnUi(Sub() dialog.ListBox1.Text = "English")
        Click(dialog.Button1)
        Assert.False(OnUi(Function() dialog.Visible))
        Assert.Equal("English", IniFile.LireINI("LANGUE", "VALUE"))
    End Sub

    <Fact>
    Public Sub FlyingBitRateTakesTheBitrateRangeAndItsTrackBarSetsTheBitrate()
        Dim w As Main = MainWindow()
        Dim dialog As FlyingBitRate = DialogFrom(Sub() w.Button1.PerformClick())
        Assert.NotNull(dialog)
        ' Read before any change, so it compares the track bar with the main window's range and
        ' value as the dialog opened them.
        Dim copied As Boolean = OnUi(Function() dialog.TrackBar1.Minimum = w.NumericBitRate.Minimum AndAlso dialog.TrackBar1.Maximum = w.NumericBitRate.Maximum AndAlso dialog.TrackBar1.Value = w.NumericBitRate.Value)
        ' A third of the way from the minimum to the lower of the maximum and 9000, with integer
        ' division, e.g. minimum 100 and maximum 20000 give 100 + 8900 \ 3 = 3066; at most 9000,
        ' within the free mode's bitrate limit seen in the last test.
        Dim target As Integer = OnUi(Function() dialog.TrackBar1.Minimum + (Math.Min(dialog.TrackBar1.Maximum, 9000) - dialog.TrackBar1.Minimum) \ 3)
        OnUi(Sub() dialog.TrackBar1.Value = target)
        ' Setting Value from code raises no Scroll event, so the handler is called by name.
        CallPrivate(dialog, "TrackBar1_Scroll", dialog.TrackBar1, EventArgs.Empty)
        Dim bitrate As Decimal = OnUi(Function() w.NumericBitRate.Value)
        Click(dialog.Button1)
        Assert.False(OnUi(Function() dialog.Visible))
        Assert.True(copied)
        Assert.Equal(CDec(target), bitrate)
    End Sub

    <Fact>
    Public Sub FlyingSizeAddsAndSelectsTheSizeTypedOnceAndCancelLeavesIt()
        Dim w As Main = MainWindow()
        For Each width As Integer In {400, 400, 500}
            Dim dialog As FlyingSize = DialogFrom(Sub() CallPrivate(w, "ButtonManulVideoSize_Click", w.ButtonManulVideoSize, EventArgs.Empty))
            Assert.NotNull(dialog)
            OnUi(Sub()
                     dialog.NumericUpDown1.Value = width
                     dialog.NumericUpDown2.Value = 300
                 End Sub)
            ' The last one is cancelled.
            Click(If(width = 500, dialog.Button2, dialog.Button1))
            Assert.False(OnUi(Function() dialog.Visible))
            Assert.Equal("400 x 300", OnUi(Function() w.ComboSize.Text))
            ' Listed once, and the cancelled size not at all.
            Assert.Equal(1, OnUi(Function() w.ComboSize.Items.Cast(Of Object)().Count(Function(i) i.ToString() = "400 x 300" OrElse i.ToString() = "500 x 300")))
        Next
    End Sub

    <Fact>
    Public Sub ProfileSavedInPlusModeIsListedRenamedAppliedFromTheMenuAndDeleted()
        Dim w As Main = MainWindow()
        Dim file As String = Nothing
        ' Profile saving is refused in the free mode, so plus mode is on for the setup; the
        ' Finally block turns it off.
        OnUi(Sub() securite.ModePlus = True)
        Try
            Dim saved As String = Settings(w)
            Dim profiles As customprofiles = DialogFrom(Sub() w.Button3.PerformClick())
            OnUi(Sub() profiles.TextBox1.Text = "Test profile")
            ' After the message box's OK the profiles dialog itself must close too.
            Dim message As Form = DialogOver(Sub() profiles.Button3.PerformClick(), profiles)
            ClickButton(message, "OK")
            Assert.True(WaitFor(Function() Not profiles.Modal, 10))

            OnUi(Sub()
                     ' Each change surely differs: the bitrate goes to its minimum, or one above
                     ' when already there; the audio bitrate moves to the next item, wrapping to
                     ' the first; the check box flips.
                     w.NumericBitRate.Value = If(w.NumericBitRate.Value = w.NumericBitRate.Minimum, w.NumericBitRate.Minimum + 1, w.NumericBitRate.Minimum)
                     If w.ComboAudioBitRate.Items.Count > 1 Then w.ComboAudioBitRate.SelectedIndex = (w.ComboAudioBitRate.SelectedIndex + 1) Mod w.ComboAudioBitRate.Items.Count
                     w.CheckBox3.Checked = Not w.CheckBox3.Checked
                 End Sub)
            Dim changed As String = Settings(w)
            Assert.NotEqual(saved, changed)

            ' The user profiles submenu is looked up only after this handler has run.
            CallPrivate(w, "ProfilesToolStripMenuItem_MouseEnter", w.ProfilesToolStripMenuItem, EventArgs.Empty)
            Dim item As ToolStripMenuItem = OnUi(Function() w.UserDefinedToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem)().Single(Function(i) i.Text = "Test profile"))
            ' In the free mode the user profile brings the About box and applies nothing.
            OnUi(Sub() securite.ModePlus = False)
            Dim about As About = DialogFrom(Sub() item.PerformClick())
            Assert.NotNull(about)
            Click(about.Button1)
            Assert.Equal(changed, Settings(w))
            OnUi(Sub() securite.ModePlus = True)
            OnUi(Sub() item.PerformClick())
            Assert.Equal(saved, Settings(w))

            ' Listed in the profiles dialog; renamed (to a shorter name, so the file is rewritten whole); deleted.
            profiles = DialogFrom(Sub() w.Button3.PerformClick())
            Dim row As ListViewItem = OnUi(Function() profiles.listProfiles.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "Test profile"))
            ' The path is kept so the Finally block can remove the file if the delete below never
            ' runs.
            file = IniFile.defaultLocation & OnUi(Function() row.SubItems(1).Text)
            OnUi(Sub() row.Selected = True)
            Dim input As Form = DialogOver(Sub() profiles.Button2.PerformClick(), profiles)
            OnUi(Sub() AllControls(input).OfType(Of TextBox)().First().Text = "Renamed")
            ClickButton(input, "OK")
            Assert.True(WaitFor(Function() row.Text = "Renamed"))
            ' The new name is checked in the file too, by reading the profile back.
            Assert.Equal("Renamed", serialisation.openProfile(file).profileName)
            ClickButton(DialogOver(Sub() profiles.Button1.PerformClick(), profiles), "OK")
            ' A removed ListViewItem has no ListView, which shows the row has left the list.
            Assert.True(WaitFor(Function() row.ListView Is Nothing))
            Assert.False(System.IO.File.Exists(file))
            Click(profiles.OK_Button)
        Finally
            ' Leaves no dialog open for the other tests, even when this one fails.
            For Each open As Form In OnUi(Function() Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot w AndAlso f.Modal).Reverse().ToArray())
                ' The forms are reversed, so a message box is closed before the dialog it covers.
                CloseDialog(open)
            Next
            OnUi(Sub() securite.ModePlus = False)
            ' file is Nothing when the test stopped before reading the row, and then nothing is
            ' deleted.
            If file IsNot Nothing AndAlso System.IO.File.Exists(file) Then System.IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub FreeModeRefusesFlvProfileSavingAndBitratesOver9000WithTheAboutBox()
        Dim w As Main = MainWindow()
        ' No saved licence passes, neither the serial that the first serial rule made for
        ' its name, with no server to ask, nor an empty one.
        For Each code As String In {"CSZU872SLG3NNVJK", ""}
            ' Written just before SwitchToPlusMode and removed just after, so no licence stays
            ' saved for other tests.
            IniFile.EcrireINI("LICENCE", "Nom", "Some User")
            IniFile.EcrireINI("LICENCE", "Code", code)
            OnUi(Sub() securite.SwitchToPlusMode())
            IniFile.SupprimeINI("LICENCE")
            Assert.False(OnUi(Function() securite.ModePlus))
        Next

        Dim added As Object = Nothing
        ' canAddFile shows the About box while it runs, so its result lands in added only after
        ' the box is closed, hence the wait.
        Dim about As About = DialogFrom(Sub() added = CallPrivate(w, "canAddFile", "/tmp/clip.flv"))
        Assert.NotNull(about)
        Click(about.Button1)
        Assert.True(WaitFor(Function() added IsNot Nothing))
        Assert.False(CBool(added))

        ' The file counts before and after show the refused save wrote nothing.
        Dim count As Integer = Directory.GetFiles(IniFile.defaultLocation).Length
        Dim profiles As customprofiles = DialogFrom(Sub() w.Button3.PerformClick())
        about = DialogOver(Sub() profiles.Button3.PerformClick(), profiles)
        Assert.NotNull(about)
        Click(about.Button1)
        ' After the refusal the profiles dialog must still be open, unlike after the plus-mode
        ' save.
        Assert.True(OnUi(Function() profiles.Visible))
        Click(profiles.OK_Button)
        Assert.Equal(count, Directory.GetFiles(IniFile.defaultLocation).Length)

        Dim maximum As Decimal = OnUi(Function() w.NumericBitRate.Maximum)
        ' The maximum is raised first so the control takes 9500 at all; setting the value brings
        ' the About box, and the value is already back at 9000 while it is open.
        about = DialogFrom(Sub()
                               w.NumericBitRate.Maximum = Math.Max(maximum, 9500)
                               w.NumericBitRate.Value = 9500
                           End Sub)
        Assert.NotNull(about)
        Assert.Equal(9000D, OnUi(Function() w.NumericBitRate.Value))
        Click(about.Button1)
        OnUi(Sub() w.NumericBitRate.Maximum = maximum)
    End Sub

End Class
