Imports System.Data
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports System.IO

Public Class frmUserSessions

    ''' <summary>
    ''' Shared by every handler; the whole file is loaded and rewritten on each change, so nothing
    ''' is cached between calls.
    ''' </summary>
    Dim fileName As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\DataUsers\UsersSessionsPostgreSQL.xml"
    ''' <summary>
    ''' Encrypt and Decrypt set Key and Mode on each call, so one provider instance serves several
    ''' passphrases in turn.
    ''' </summary>
    Dim DES As New TripleDESCryptoServiceProvider
    Dim MD5 As New MD5CryptoServiceProvider

    ''' <summary>
    ''' ASCII-encodes the text and hashes it to 16 bytes, which is a valid two-key Triple DES key
    ''' length; characters outside ASCII are encoded as '?'.
    ''' </summary>
    Public Function MD5Hash(ByVal value As String) As Byte()
        Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(value))
    End Function

    ''' <summary>
    ''' Encrypts the ASCII bytes in one TransformFinalBlock with the provider's default padding. For
    ''' example, a 10-character input pads to 16 bytes and comes back as 24 Base64 characters.
    ''' </summary>
    Public Function Encrypt(ByVal StringImput As String, ByVal Keys As String) As String
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(StringImput)
        Return Convert.ToBase64String(DES.CreateEncryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function

    ''' <summary>
    ''' Reverses Encrypt, so it needs the same passphrase; bad Base64 throws FormatException, and a
    ''' wrong key usually fails the padding check with a CryptographicException.
    ''' </summary>
    Public Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String
        DES.Key = MD5Hash(Keys)
        DES.Mode = CipherMode.ECB
        Dim Buffer As Byte() = Convert.FromBase64String(EncryptedString)
        Return ASCIIEncoding.ASCII.GetString(DES.CreateDecryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function

    Private Sub frmUserSessions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub MyForm_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked

        ' Opens the help file next to the executable at topic id 33.
        hp1.HelpNamespace = Application.StartupPath + "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "33")

    End Sub

    ''' <summary>
    ''' The column order (name 0, last connection 1, comment 2) is relied on elsewhere, since
    ''' SubItems(2) is read and written as the comment.
    ''' </summary>
    Private Sub frmUserSessions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lv1.Columns.Clear()
        Me.lv1.Items.Clear()
        Me.lv1.View = View.Details
        Me.lv1.FullRowSelect = True
        Me.lv1.SmallImageList = imglist
        Me.lv1.MultiSelect = False
        Me.lv1.CheckBoxes = False
        Me.lv1.HideSelection = True

        Me.lv1.Columns.Add("User name", 100)
        Me.lv1.Columns.Add("Last connection", 150)
        Me.lv1.Columns.Add("Commnent", 150)

        Dim doc As New XmlDocument

        If File.Exists(fileName) Then
            doc.Load(fileName)
            ' Each child of the root is cast to XmlElement, so the file is expected to hold only
            ' element children there.
            For Each xe As XmlElement In doc.DocumentElement.ChildNodes
                ' GetAttribute returns an empty string for a missing attribute, so an incomplete
                ' element still gives a row, shown with image 0 of imglist.
                Dim l1 As ListViewItem = Me.lv1.Items.Add(xe.GetAttribute("UserName").ToString, 0)

                l1.SubItems.Add(xe.GetAttribute("LastConnection").ToString)
                l1.SubItems.Add(xe.GetAttribute("MyComment").ToString)
            Next

        Else
            ' With no session file there is nothing to list, so the login dialog takes over and
            ' this form closes.
            MsgBox("No session found")
            Dim fLogn As New frmLogin

            fLogn.ShowDialog(Me)
            Me.Close()
            Return
        End If

    End Sub

    Private Sub ll1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll1.LinkClicked

        Try
            frmSelectionPanel.Show()
            Dim fLogn As New frmLogin
            ' The login dialog is owned by the selection panel, not by this form, so it stays
            ' usable after this form is hidden.
            fLogn.ShowDialog(frmSelectionPanel)
            Me.Hide()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        Dim doc As New XmlDocument
        doc.Load(fileName)

        For Each xe As XmlElement In doc.DocumentElement.ChildNodes
            For Each l1 As ListViewItem In Me.lv1.SelectedItems
                If l1.Selected Then

                    If xe.GetAttribute("UserName").ToString = l1.Text Then
                        Me.Cursor = Cursors.WaitCursor

                        Dim Un_cnn, Pw_cnn, main_cnnStringEncrypted, Pw_cnnEncrypted, User_cnnStringEncrypted As String
                        ' The two attributes use different passphrases and must each be decrypted
                        ' with the one Encrypt was given when the file entry was written.
                        Un_cnn = Decrypt(xe.GetAttribute("CnnString"), "wcmx7432")
                        Pw_cnn = Decrypt(xe.GetAttribute("Pw"), "ujmx6072")

                        ' The settings briefly hold plaintext because the connection builder below
                        ' must parse the real connection string.
                        My.Settings.Login_Main_Cnn = Un_cnn
                        My.Settings.Login_User_Cnn = "; UiD= " + xe.GetAttribute("UserName").ToString
                        My.Settings.Login_Password_Cnn = Pw_cnn
                        ' Server and database of the session, as frmLogin stores them: the schema list reads them.
                        Dim b As New Npgsql.NpgsqlConnectionStringBuilder(Un_cnn)
                        ' For host db1 on port 5432 this stores "Server=db1;Port=5432".
                        My.Settings.Login_Server_Cnn = "Server=" & b.Host & ";Port=" & b.Port
                        My.Settings.Login_Database_Cnn = ";Database=" & b.Database
                        My.Settings.NoLogin_Server = b.Host
                        My.Settings.NoLogin_Database = b.Database

                        'encrypt cnnstrings
                        main_cnnStringEncrypted = Encrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
                        Pw_cnnEncrypted = Encrypt(My.Settings.Login_Password_Cnn, "ujmx6072")
                        ' The user fragment uses a third passphrase that is not used for anything
                        ' in the XML file.
                        User_cnnStringEncrypted = Encrypt(My.Settings.Login_User_Cnn, "ntcpx8502")

                        ' Only the encrypted forms are left in the settings when Save runs.
                        My.Settings.Login_User_Cnn = User_cnnStringEncrypted
                        My.Settings.Login_Password_Cnn = Pw_cnnEncrypted
                        My.Settings.Login_Main_Cnn = main_cnnStringEncrypted
                        My.Settings.Save()
                        ' Runs before the form closes because it finds the element through the
                        ' list's current selection.
                        Call refresh_lastConnection()
                        Threading.Thread.Sleep(500)
                        'Redemarer automatiquement la nouvelle connection

                        ' Mono disables the owner of a modal dialog, and PerformClick skips a disabled button.
                        frmSelectionPanel.Enabled = True
                        ' PerformClick raises Click only when the button can be selected, so the
                        ' hidden button is shown just for the call and hidden again afterwards.
                        frmSelectionPanel.btnReconnection.Visible = True
                        frmSelectionPanel.btnReconnection.PerformClick()
                        frmSelectionPanel.btnReconnection.Visible = False
                        frmSelectionPanel.tsTablesClose.PerformClick()
                        frmSelectionPanel.scMainChart.Panel1Collapsed = True
                        frmSelectionPanel.scMainTabControl.Panel2Collapsed = True

                        Me.Cursor = Cursors.Default
                        Me.Close()

                    End If

                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Copies the matching element's attributes into a new "item" with LastConnection set to now,
    ''' removes the old element, and inserts the copy as the first child, so the file keeps the most
    ''' recently used session first. Date.Now is converted to text with the current culture's
    ''' format.
    ''' </summary>
    Private Sub refresh_lastConnection()
        Dim new_xe As XmlElement
        Dim doc As New XmlDocument
        doc.Load(fileName)

        new_xe = doc.CreateElement("item")

        Dim Root As XmlElement = doc.DocumentElement
        For Each xe As XmlElement In Root.ChildNodes
            For Each l1 As ListViewItem In Me.lv1.SelectedItems
                If l1.Selected Then
                    If xe.GetAttribute("UserName").ToString = l1.Text Then

                        Root.RemoveChild(xe)
                        new_xe.SetAttribute("UserName", xe.GetAttribute("UserName").ToString)
                        new_xe.SetAttribute("Pw", (xe.GetAttribute("Pw").ToString))
                        new_xe.SetAttribute("LastConnection", Date.Now)
                        new_xe.SetAttribute("ServerName", (xe.GetAttribute("ServerName").ToString))
                        new_xe.SetAttribute("MyComment", (xe.GetAttribute("MyComment").ToString))
                        new_xe.SetAttribute("CnnString", (xe.GetAttribute("CnnString").ToString))


                    End If

                End If
            Next
        Next
        doc.DocumentElement.InsertBefore(new_xe, doc.DocumentElement.FirstChild)
        doc.Save(fileName)
    End Sub

    ''' <summary>
    ''' A right-click attaches the context menu and loads the selected row's comment into tstxt1, so
    ''' the comment editor starts from the current text.
    ''' </summary>
    Private Sub frmUserSessions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then
            For Each l1 As ListViewItem In Me.lv1.SelectedItems
                If l1.Selected Then
                    Me.lv1.ContextMenuStrip = cmsUserMenu
                    Me.tstxt1.Text = l1.SubItems(2).Text
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Deletes the matching element, saves the file, and removes the row so that the list matches
    ''' the file.
    ''' </summary>
    Private Sub RemoveUserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveUserToolStripMenuItem.Click
        Dim doc As New XmlDocument
        doc.Load(fileName)
        Dim new_xe As XmlElement = doc.CreateElement("item")

        Dim Root As XmlElement = doc.DocumentElement
        For Each xe As XmlElement In Root.ChildNodes
            For Each l1 As ListViewItem In Me.lv1.SelectedItems
                If l1.Selected Then
                    If xe.GetAttribute("UserName").ToString = l1.Text Then
                        Root.RemoveChild(xe)
                        doc.Save(fileName)
                        Me.lv1.Items.Remove(l1)

                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Writes tstxt1's text into the selected row's comment column, then rebuilds the matching
    ''' element with that comment and its old LastConnection. Reinserting it as the first child
    ''' moves it to the top of the file, though the list order only changes on the next load.
    ''' </summary>
    Private Sub AddCommentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCommentToolStripMenuItem.Click

        Me.lv1.LabelEdit = True
        Dim doc As New XmlDocument
        doc.Load(fileName)
        Dim new_xe As XmlElement = doc.CreateElement("item")

        Dim Root As XmlElement = doc.DocumentElement
        For Each xe As XmlElement In Root.ChildNodes
            For Each l1 As ListViewItem In Me.lv1.SelectedItems
                If l1.Selected Then

                    l1.SubItems(2).Text = Me.tstxt1.Text
                    If xe.GetAttribute("UserName").ToString = l1.Text Then
                        Root.RemoveChild(xe)
                        new_xe.SetAttribute("UserName", xe.GetAttribute("UserName").ToString)
                        new_xe.SetAttribute("Pw", (xe.GetAttribute("Pw").ToString))
                        new_xe.SetAttribute("LastConnection", (xe.GetAttribute("LastConnection").ToString))
                        new_xe.SetAttribute("ServerName", (xe.GetAttribute("ServerName").ToString))
                        new_xe.SetAttribute("MyComment", l1.SubItems(2).Text)
                        new_xe.SetAttribute("CnnString", (xe.GetAttribute("CnnString").ToString))

                        doc.DocumentElement.InsertBefore(new_xe, Root.FirstChild)
                        doc.Save(fileName)
                    End If
                End If
            Next
        Next


    End Sub

End Class
