Imports System.IO
Imports System.Net

' Talks FTP to the licence server (My.Settings.Licence_Server_FTP): the file PERIODGRACE.CSV lists
' the PCs whose trial has run out, and a folder per product key holds one file per activated PC.
' Local working files go to the temp folder. Every function returns False when the server refuses.
Public Module Validation

    Private Function Pc() As String
        Return Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()(0).GetPhysicalAddress().ToString
    End Function

    Private Function Local(name As String) As String
        Return Path.Combine(Path.GetTempPath(), "NORVEDEX_" & name & ".csv")
    End Function

    ' A request to the licence server, through the proxy when the proxy settings say so.
    Private Function Ftp(serverPath As String, method As String) As FtpWebRequest
        Dim req = CType(WebRequest.Create(My.Settings.Licence_Server_FTP & serverPath), FtpWebRequest)
        req.Method = method
        req.Proxy = Nothing
        If My.Settings.Proxy_Bool_FTP Then req.Proxy = New WebProxy(My.Settings.ServerPort_Proxy)
        Return req
    End Function

    Private Function List(serverPath As String) As String()
        Using r = Ftp(serverPath, WebRequestMethods.Ftp.ListDirectory).GetResponse(), sr As New StreamReader(r.GetResponseStream())
            Return sr.ReadToEnd().Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) x.Trim("/"c).Split("/"c).Last()).ToArray()
        End Using
    End Function

    Private Function Upload(name As String, serverPath As String, method As String) As Boolean
        Try
            Dim req = Ftp(serverPath, method)
            Dim data = File.ReadAllBytes(Local(name))
            Using s = req.GetRequestStream()
                s.Write(data, 0, data.Length)
            End Using
            req.GetResponse().Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' The local file (id = index) naming the key, this PC and the date.
    Public Function file_local(index As Integer, key As String) As Boolean
        Try
            File.WriteAllText(Local(index), key & ";" & Pc() & ";" & Date.Now.ToString("yyyy-MM-dd") & vbCrLf)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function DetectDirectory(key As String) As Boolean
        Try
            Return List("").Contains(key)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function CreateDirectory(key As String) As Boolean
        Try
            Ftp(key, WebRequestMethods.Ftp.MakeDirectory).GetResponse().Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' Registers this PC as the first activation of the key.
    Public Function CreateFile(index As Integer, key As String) As Boolean
        Return Upload(index, key & "/" & Pc() & ".csv", WebRequestMethods.Ftp.UploadFile)
    End Function

    Public Function delete_local(name As String) As Boolean
        Try
            File.Delete(Local(name))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function DetectPCName(index As Integer, key As String, pcId As String) As Boolean
        Try
            Return List(key & "/").Contains(pcId & ".csv")
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' Registers this PC when the key has fewer than maxPc PCs, and keeps how many remain.
    Public Function CountLActivationServer(index As Integer, key As String, maxPc As Integer, key2 As String) As Boolean
        Try
            Dim n = List(key & "/").Length
            If n >= maxPc OrElse Not Upload(index, key2 & "/" & Pc() & ".csv", WebRequestMethods.Ftp.UploadFile) Then Return False
            My.Settings.Remaing_Activation_Validation = CStr(maxPc - n - 1)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' True when pcId is listed in the server's PERIODGRACE.CSV; the copy stays in the local file.
    Public Function GracePeriod_PC(pcId As String, fileName As String) As Boolean
        Try
            Using r = Ftp("PERIODGRACE.CSV", WebRequestMethods.Ftp.DownloadFile).GetResponse(), sr As New StreamReader(r.GetResponseStream())
                Dim text = sr.ReadToEnd()
                File.WriteAllText(Local(fileName), text)
                Return text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Any(Function(l) l.Split(";"c)(0) = pcId)
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function file_local_Grace(fileName As String) As Boolean
        Try
            File.WriteAllText(Local(fileName), Pc() & ";" & Date.Now.ToString("yyyy-MM-dd") & vbCrLf)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function AppendDataFTP_Grace(fileName As String) As Boolean
        Return Upload(fileName, "PERIODGRACE.CSV", WebRequestMethods.Ftp.AppendFile)
    End Function
End Module
