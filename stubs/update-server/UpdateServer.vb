' Stand-in for the maker's update server: answers each HTTP GET, also a proxy's request for the
' full URL, with the version text given as the first argument, on 127.0.0.1 at the port given as
' the second argument (8080 when missing). The program reaches it through http_proxy.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateServer
    Sub Main(ByVal args() As String)
        Dim version = args(0)
        Dim port = If(args.Length > 1, CInt(args(1)), 8080)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("update-server: " & version & " on 127.0.0.1:" & port)
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim anfrage = reader.ReadLine()
                Do While Not String.IsNullOrEmpty(reader.ReadLine())
                Loop
                Dim inhalt = If(anfrage IsNot Nothing AndAlso anfrage.StartsWith("GET "), Encoding.UTF8.GetBytes(version), New Byte() {})
                Dim kopf = Encoding.ASCII.GetBytes("HTTP/1.0 " & If(inhalt.Length > 0, "200 OK", "405 Method Not Allowed") & vbCrLf &
                                                   "Content-Type: text/plain" & vbCrLf & "Content-Length: " & inhalt.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(kopf, 0, kopf.Length)
                stream.Write(inhalt, 0, inhalt.Length)
            End Using
        Loop
    End Sub
End Module
