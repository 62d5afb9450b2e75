' Stand-in for NORVEDEX's licence server (FTP). It always refuses: every login is answered with
' 530, so no key is ever activated and no trial is ever recorded through it.
' Run: mono LicenceServer.exe [port]   (default 2121, on 127.0.0.1), or LicenceServer.Start(0) in-process.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class LicenceServer
    ' Listens on 127.0.0.1:port (0 = a free port) on a background thread; returns the port.
    Public Shared Function Start(port As Integer) As Integer
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Dim t As New Thread(Sub()
                                While True
                                    Dim c = l.AcceptTcpClient()
                                    Dim s As New Thread(Sub() Serve(c)) With {.IsBackground = True}
                                    s.Start()
                                End While
                            End Sub) With {.IsBackground = True}
        t.Start()
        Return CType(l.LocalEndpoint, IPEndPoint).Port
    End Function

    Private Shared Sub Serve(c As TcpClient)
        Try
            Using r As New StreamReader(c.GetStream()), w As New StreamWriter(c.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
                w.WriteLine("220 Licence server ready")
                Dim line = r.ReadLine()
                While line IsNot Nothing
                    Dim cmd = line.Split(" "c)(0).ToUpperInvariant()
                    If cmd = "QUIT" Then w.WriteLine("221 Bye") : Exit While
                    If cmd = "USER" Then w.WriteLine("331 Password required") Else w.WriteLine("530 Login incorrect.")
                    line = r.ReadLine()
                End While
            End Using
        Catch ex As IOException
        End Try
    End Sub

    Public Shared Sub Main(args As String())
        Console.WriteLine("Licence server stand-in (refuses every login) on 127.0.0.1:" & Start(If(args.Length > 0, CInt(args(0)), 2121)))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Class
