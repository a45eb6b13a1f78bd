' Stand-in for the update server and the image server, which can't be had here: a small HTTP server
' on 127.0.0.1 that answers a GET with the file at the request's path under the root folder, and
' 404 for a file it lacks. Arguments: the root folder, then the ports to listen on.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module HttpStandIn
    Sub Main(args As String())
        Dim root = Path.GetFullPath(args(0)) & Path.DirectorySeparatorChar
        For Each port In args.Skip(1)
            Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(port))
            listener.Start()
            Dim worker As New Thread(Sub() Serve(listener, root))
            worker.Start()
            Console.WriteLine("HTTP stand-in serving " & root & " on 127.0.0.1:" & port)
        Next
    End Sub

    Private Sub Serve(listener As TcpListener, root As String)
        Do
            Using client = listener.AcceptTcpClient()
                Try
                    Dim stream = client.GetStream()
                    Dim reader As New StreamReader(stream, Encoding.ASCII)
                    Dim target = Uri.UnescapeDataString(reader.ReadLine().Split(" "c)(1).Split("?"c)(0))
                    While reader.ReadLine() <> ""
                    End While
                    Dim file = Path.GetFullPath(Path.Combine(root, target.TrimStart("/"c)))
                    Dim found = file.StartsWith(root) AndAlso IO.File.Exists(file)
                    Dim body = If(found, IO.File.ReadAllBytes(file), Encoding.ASCII.GetBytes("Not found"))
                    Dim header = String.Format("HTTP/1.1 {0}{1}Content-Length: {2}{1}Connection: close{1}{1}", If(found, "200 OK", "404 Not Found"), vbCrLf, body.Length)
                    stream.Write(Encoding.ASCII.GetBytes(header), 0, header.Length)
                    stream.Write(body, 0, body.Length)
                Catch ex As Exception
                    Console.WriteLine("HTTP stand-in: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub
End Module
