' Stand-in for the update site http://updates.example/FixMe/ that Settings reads LastVersion.txt
' from and downloads FixMe.zip from. It listens on 127.0.0.1 on the port given first and answers
' each GET with the file of the folder given second whose path matches the request's path; the
' program reaches it through the http_proxy variable, so the request line holds the full address.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program

    Sub Main(ByVal args As String())
        Dim Folder As String = Path.GetFullPath(args(1))
        Dim Listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        Listener.Start()
        Do
            Using Client As TcpClient = Listener.AcceptTcpClient(), Stream As NetworkStream = Client.GetStream()
                Dim Reader As New StreamReader(Stream, Encoding.ASCII)
                Dim RequestLine As String = Reader.ReadLine()
                ' A connection that sends nothing, such as a check that the port is open, gets no answer.
                If RequestLine Is Nothing Then Continue Do
                Dim Target As String = RequestLine.Split(" "c)(1)
                Do While Reader.ReadLine() <> ""
                Loop
                If Target.StartsWith("http://") Then Target = New Uri(Target).AbsolutePath
                Dim FilePath As String = Path.GetFullPath(Path.Combine(Folder, Uri.UnescapeDataString(Target).TrimStart("/"c)))
                Dim Body As Byte() = Nothing
                If FilePath.StartsWith(Folder) AndAlso File.Exists(FilePath) Then Body = File.ReadAllBytes(FilePath)
                Dim Status As String = If(Body Is Nothing, "404 Not Found", "200 OK")
                If Body Is Nothing Then Body = New Byte() {}
                Dim Header As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & Status & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                Stream.Write(Header, 0, Header.Length)
                Stream.Write(Body, 0, Body.Length)
            End Using
        Loop
    End Sub
End Module
