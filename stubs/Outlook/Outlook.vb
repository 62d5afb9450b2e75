' Stand-in for Microsoft Outlook's interop (Microsoft.Office.Interop.Outlook): only what the picture
' form's e-mail calls. There is no mail account here; Display writes the message, attachments
' included, as a MIME file Outlook\<date-time>.eml in the user's Documents folder.
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Outlook
    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlAccountType
        olPop3 = 2
    End Enum

    Public Class Application
        Public ReadOnly Session As New [NameSpace]

        ''' <summary>
        ''' The type argument is ignored and every call gives a new MailItem, whereas Outlook
        ''' creates an item of the requested type.
        ''' </summary>
        Public Function CreateItem(type As OlItemType) As Object
            Return New MailItem
        End Function
    End Class

    Public Class [NameSpace]
        ''' <summary>
        ''' This list starts empty, unlike Outlook, which lists the accounts of the profile.
        ''' </summary>
        Public ReadOnly Accounts As New List(Of Account)
    End Class

    Public Class Account
        Public AccountType As OlAccountType
    End Class

    Public Class Attachments
        Friend ReadOnly Files As New List(Of KeyValuePair(Of String, Byte()))
        ' Outlook copies the file when it is attached.
        Public Sub Add(source As Object)
            Files.Add(New KeyValuePair(Of String, Byte())(Path.GetFileName(CStr(source)), File.ReadAllBytes(CStr(source))))
        End Sub
    End Class

    Public Class MailItem
        Public [To] As String = ""
        Public Subject As String = ""
        Public HTMLBody As String = ""
        Public SendUsingAccount As Account
        Public ReadOnly Attachments As New Attachments

        Public Sub Display()
            Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Outlook")
            Directory.CreateDirectory(dir)
            Dim b As New StringBuilder
            b.Append("To: " & [To] & vbCrLf & "Subject: " & Subject & vbCrLf & "MIME-Version: 1.0" & vbCrLf)
            b.Append("Content-Type: multipart/mixed; boundary=""part""" & vbCrLf & vbCrLf)
            b.Append("--part" & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf & vbCrLf & HTMLBody & vbCrLf)
            For Each a In Attachments.Files
                b.Append("--part" & vbCrLf & "Content-Type: application/octet-stream; name=""" & a.Key & """" & vbCrLf)
                b.Append("Content-Disposition: attachment; filename=""" & a.Key & """" & vbCrLf & "Content-Transfer-Encoding: base64" & vbCrLf & vbCrLf)
                b.Append(Convert.ToBase64String(a.Value, Base64FormattingOptions.InsertLineBreaks) & vbCrLf)
            Next
            b.Append("--part--" & vbCrLf)
            File.WriteAllText(Path.Combine(dir, Date.Now.ToString("yyyyMMdd-HHmmss-fff") & ".eml"), b.ToString())
        End Sub
    End Class
End Namespace
