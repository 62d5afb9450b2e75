' Reads this machine's IP address (the first IPv4 address of its host name) into Ip.
Public Class Get_Ip
    Public Shared Ip As String = ""

    Public Shared Sub main()
        Ip = Net.Dns.GetHostAddresses(Net.Dns.GetHostName()).First(Function(a) a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork).ToString()
    End Sub
End Class
