' Stand-in for the options server: serves the site lists (search.txt, map.txt) from its folder, for
' any host name, on 127.0.0.1 at the port given (default 8089). Clients reach it as their HTTP proxy.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Module Program
    Function Main(ByVal args() As String) As Integer
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8089)
        Dim folder As String = If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Options server on 127.0.0.1:" & port & ", serving " & folder)
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                ' A proxy request names the whole address: GET http://host/search.txt HTTP/1.1
                Dim requestLine() As String = If(reader.ReadLine(), "").Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Dim name As String = If(requestLine.Length > 1, requestLine(1).Substring(requestLine(1).LastIndexOf("/"c) + 1), "")
                Dim file As String = Path.Combine(folder, name)
                Dim found As Boolean = name <> "" AndAlso IO.File.Exists(file)
                Dim body() As Byte = If(found, IO.File.ReadAllBytes(file), Text.Encoding.ASCII.GetBytes("Not found"))
                Dim header As String = If(found, "HTTP/1.0 200 OK", "HTTP/1.0 404 Not Found") & vbCrLf &
                    "Content-Type: text/plain" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                stream.Write(Text.Encoding.ASCII.GetBytes(header), 0, header.Length)
                stream.Write(body, 0, body.Length)
                Console.WriteLine(String.Join(" ", requestLine) & " -> " & If(found, "200", "404"))
            End Using
        Loop
    End Function
End Module
