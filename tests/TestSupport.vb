' What the tests share: the program started once, on a thread of its own, by its own start
' (English already chosen, as after a first start); calls made on that thread; waits; dialogs;
' and clips made by ffmpeg at test time.
Module TestSupport

    Private window As Main
    Private ReadOnly shown As New Threading.ManualResetEvent(False)
    Public ReadOnly WorkFolder As String = Path.Combine(Path.GetTempPath(), "fvc-tests-" & Process.GetCurrentProcess().Id)

    ' The main window as MyApplication.Run shows it: Main's default instance on the program's thread.
    Public Function MainWindow() As Main
        If window Is Nothing Then
            Dim ui As New Threading.Thread(
                Sub()
                    IniFile.getDefaultIniPath()
                    IniFile.EcrireINI("NvCodecs", "VALUE", "true")
                    IniFile.EcrireINI("LANGUE", "VALUE", "English")
                    AddHandler Application.Idle, AddressOf FirstIdle
                    Call New FreeVideoConverter.My.MyApplication().Run(New String() {})
                End Sub)
            ui.IsBackground = True
            ui.SetApartmentState(Threading.ApartmentState.STA)
            ui.Start()
            Assert.True(shown.WaitOne(60000), "the main window did not open")
        End If
        Return window
    End Function

    Private Sub FirstIdle(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.Idle, AddressOf FirstIdle
        window = FreeVideoConverter.My.MyProject.Forms.Main
        shown.Set()
    End Sub

    Public Function OnUi(Of T)(ByVal work As Func(Of T)) As T
        Return CType(MainWindow().Invoke(work), T)
    End Function

    Public Sub OnUi(ByVal work As Action)
        MainWindow().Invoke(work)
    End Sub

    ' Calls a member of the program that is private to its class, on the program's thread.
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim method As Reflection.MethodInfo = target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        Return OnUi(Function() method.Invoke(target, args))
    End Function

    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 60) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do
            If OnUi(condition) Then Return True
            Threading.Thread.Sleep(100)
        Loop While Date.Now < limit
        Return False
    End Function

    ' Starts the work on the program's thread without waiting for it to end, and gives the modal
    ' dialog that it opens, or Nothing when none opens in time.
    Public Function DialogFrom(ByVal work As Action, Optional ByVal seconds As Integer = 10) As Form
        MainWindow().BeginInvoke(work)
        Dim dialog As Form = Nothing
        WaitFor(Function()
                    dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot window AndAlso f.Visible AndAlso f.Modal)
                    Return dialog IsNot Nothing
                End Function, seconds)
        Return dialog
    End Function

    ' Closes a dialog and waits until the work that opened it has gone on.
    Public Sub CloseDialog(ByVal dialog As Form)
        OnUi(Sub() dialog.Close())
        OnUi(Sub() Application.DoEvents())
    End Sub

    ' A clip of test picture with a tone in each of its audio streams.
    Public Function MakeClip(ByVal name As String, Optional ByVal seconds As Integer = 3, Optional ByVal audioStreams As Integer = 1) As String
        Directory.CreateDirectory(WorkFolder)
        Dim clip As String = Path.Combine(WorkFolder, name)
        Dim args As String = "-y -v error -f lavfi -i testsrc=duration=" & seconds & ":size=320x240:rate=25"
        Dim maps As String = " -map 0:v"
        For i As Integer = 1 To audioStreams
            args &= " -f lavfi -i sine=frequency=" & (220 * i) & ":duration=" & seconds
            maps &= " -map " & i & ":a"
        Next
        RunTool("ffmpeg", args & maps & " -shortest """ & clip & """")
        Return clip
    End Function

    ' What ffprobe says of a file for the given options, such as "-select_streams v:0 -show_entries stream=codec_name".
    Public Function Probe(ByVal file As String, ByVal entries As String) As String
        Return RunTool("ffprobe", "-v error " & entries & " -of default=nw=1:nk=1 """ & file & """").Trim()
    End Function

    Public Function RunTool(ByVal tool As String, ByVal args As String) As String
        Dim info As New ProcessStartInfo(tool, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(info)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

End Module
