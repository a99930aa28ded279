' Stand-in for the two web servers the program asks, which can't be reached from this machine:
' http://www.videotools.example/update/UpdateFVC.txt (the latest version on its first line, then
' the release notes; read by Main.myUpdate) and http://updates.example/update/USC.php (the licence
' check of Main.myCheckLicence), whose answer here is always "0", a refusal. The program reaches
' it through the http_proxy environment variable, so each request line carries the absolute URL.
' A file is served by the last part of its URL's path from the folder; a path ending in USC.php
' gets "0"; anything else 404.
' Usage: mono UpdateServer.exe [port] [folder]; by default port 8631 and the "update" folder
' beside the exe (shipped in stubs/UpdateServer/update). It listens on 127.0.0.1 only.
Module UpdateServer

    Sub Main(ByVal args() As String)
        Dim port As Integer = 8631
        Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "update")
        If args.Length > 0 Then port = CInt(args(0))
        If args.Length > 1 Then folder = args(1)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("UpdateServer: 127.0.0.1:" & port & ", " & folder)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Answer(client.GetStream(), folder)
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream, ByVal folder As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim request() As String = (reader.ReadLine() & "").Split(" "c)
        ' The headers end with a blank line.
        Do While reader.ReadLine() <> ""
        Loop
        Dim status As String = "404 Not Found"
        Dim body() As Byte = New Byte() {}
        If request.Length > 1 Then
            Dim target As String = request(1).Split("?"c)(0)
            Dim served As String = Path.Combine(folder, target.Substring(target.LastIndexOf("/"c) + 1))
            If target.EndsWith("USC.php") Then
                status = "200 OK"
                body = Encoding.ASCII.GetBytes("0")
            ElseIf File.Exists(served) Then
                status = "200 OK"
                body = File.ReadAllBytes(served)
            End If
        End If
        Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub

End Module
