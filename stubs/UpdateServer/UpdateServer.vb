' Stand-in for the update server www.noteapp.example, which the update check asks for
' app/shinkansen/haruka2007/{Version ID}/update.bin. An HTTP server on 127.0.0.1 that answers GET
' with the file under the folder named by the request's path (a folder: an empty page), else 404.
' Used as the program's HTTP proxy (http_proxy=http://127.0.0.1:PORT), so a proxied request line
' holds the absolute URL. Usage: UpdateServer.exe FOLDER [PORT]; prints its address when ready.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateServer
    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 1, CInt(args(1)), 0))
        listener.Start()
        Console.WriteLine("http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/")
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim target As String = reader.ReadLine().Split(" "c)(1)
                While reader.ReadLine() <> ""
                End While
                Dim file As String = Path.Combine(args(0), Uri.UnescapeDataString(New Uri(New Uri("http://127.0.0.1/"), target).AbsolutePath.TrimStart("/"c)))
                Dim body As Byte() = If(IO.File.Exists(file), IO.File.ReadAllBytes(file), New Byte() {})
                Dim status As String = If(IO.File.Exists(file) OrElse Directory.Exists(file), "200 OK", "404 Not Found")
                ' Mono keeps a proxied connection open unless Proxy-Connection also says close, and then reuses it after this server has closed it.
                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & "Proxy-Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
