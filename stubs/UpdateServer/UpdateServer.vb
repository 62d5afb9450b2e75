' Stand-in for NORVEDEX's update server (HTTP). Every GET is answered with the version the server
' was started with, as plain text (e.g. "1.0.0.0").
' Run: mono UpdateServer.exe version [port]   (default port 8086, on 127.0.0.1), or UpdateServer.Start(version, 0) in-process.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class UpdateServer
    ' Listens on 127.0.0.1:port (0 = a free port) on a background thread; returns the port.
    Public Shared Function Start(version As String, port As Integer) As Integer
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Dim t As New Thread(Sub()
                                While True
                                    Using c = l.AcceptTcpClient(), r As New StreamReader(c.GetStream())
                                        Try
                                            Dim line = r.ReadLine()
                                            While Not String.IsNullOrEmpty(line)
                                                line = r.ReadLine()
                                            End While
                                            Dim body = Encoding.ASCII.GetBytes(version)
                                            Dim head = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                                            c.GetStream().Write(head, 0, head.Length)
                                            c.GetStream().Write(body, 0, body.Length)
                                        Catch ex As IOException
                                        End Try
                                    End Using
                                End While
                            End Sub) With {.IsBackground = True}
        t.Start()
        Return CType(l.LocalEndpoint, IPEndPoint).Port
    End Function

    Public Shared Sub Main(args As String())
        Console.WriteLine("Update server stand-in (version " & args(0) & ") on 127.0.0.1:" & Start(args(0), If(args.Length > 1, CInt(args(1)), 8086)))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Class
