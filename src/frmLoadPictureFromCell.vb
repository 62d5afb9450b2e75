' Lets the user view, replace, clear, save, print or email a picture, then write it back into the
' current cell of the grid on frmSelectionPanel. On load, the form decodes the stored image bytes
' from My.Settings.Load_Image_Cell into the picture box. btnLoad_Click swaps in a chosen file and
' records its path in pathName. btnDownload_Click then rereads that file's raw bytes through
' GetPhoto and stores them in the cell, or stores Nothing after a delete. The box is capped at 279
' by 192 pixels: larger images are stretched into it, smaller ones keep their own size.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

Public Class frmLoadPictureFromCell
    Dim pathName As String = String.Empty
    ''' <summary>
    ''' Temporary copy used only as the email attachment; it is overwritten on each send and deleted
    ''' once the mail window has been shown.
    ''' </summary>
    Dim fileName As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "picTemp.png")

    Private Sub frmLoadPictureFromCell_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then Me.Close()

    End Sub

    Private Sub frmLoadPictureFromCell_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Stays disabled until a picture is loaded or deleted, so the cell is never written with
        ' an empty pathName.
        btnDownload.Enabled = False

        pbImageCell.Image = ByteToImage(My.Settings.Load_Image_Cell)

        Dim resultHeight As Integer = pbImageCell.Image.Size.Height
        Dim resultWidth As Integer = pbImageCell.Image.Size.Width
        ' For example, 400x150 exceeds the width, so the box is fixed at 279x192 and stretched;
        ' 200x100 fits, so AutoSize shrinks the box to 200x100.
        If resultWidth > 279 Or resultHeight > 192 Then
            pbImageCell.Size = New Size(279, 192)
            pbImageCell.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            pbImageCell.SizeMode = PictureBoxSizeMode.AutoSize
        End If

    End Sub


    Public Shared Function ByteToImage(ByVal blob As Byte()) As Bitmap
        ' The stream is not closed, because a Bitmap built from a stream needs that stream for as
        ' long as the bitmap lives.
        Dim mStream As New System.IO.MemoryStream()
        Dim pData As Byte() = blob
        mStream.Write(pData, 0, Convert.ToInt32(pData.Length))
        Dim bm As Bitmap = New Bitmap(mStream, False)
        Return bm
    End Function

    ''' <summary>
    ''' Picks the encoder from the extension, case-insensitively: "Photo.JPG" gives Jpeg, while
    ''' "pic.tif" falls back to the caller's format.
    ''' </summary>
    Private Shared Function SaveFormat(ByVal filePath As String, ByVal fallback As ImageFormat) As ImageFormat
        Select Case Path.GetExtension(filePath).ToLowerInvariant()
            Case ".png" : Return ImageFormat.Png
            Case ".jpg", ".jpeg" : Return ImageFormat.Jpeg
            Case ".bmp" : Return ImageFormat.Bmp
            Case ".gif" : Return ImageFormat.Gif
            Case Else : Return fallback
        End Select
    End Function

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click

        If pbImageCell.Image IsNot Nothing Then
            ' Stores the file's original bytes rather than re-encoding the displayed image, so the
            ' cell keeps the file's format unchanged.
            frmSelectionPanel.FndRep.CurrentCell.Value = GetPhoto(pathName)
            Me.Close()
        Else
            frmSelectionPanel.FndRep.CurrentCell.Value = Nothing
            Me.Close()
        End If

    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Dim opf As New OpenFileDialog
        With opf
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
            .RestoreDirectory = True
            .Multiselect = False
            .DefaultExt = ".png"
            .Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|BMP (*.bmp)|*.bmp|GIF (*.gif)|*.gif|Other Format (*.*)|*.*"
        End With

        If opf.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim theImage As Image = ByteToImage(File.ReadAllBytes(opf.FileName))
            Dim oldImage As Image = pbImageCell.Image
            pbImageCell.Image = theImage
            ' The old image is disposed only after the box has been given the new one, so the box
            ' never holds a disposed image.
            If oldImage IsNot Nothing Then oldImage.Dispose()
            btnDownload.Enabled = True

            Dim resultHeight As Integer = pbImageCell.Image.Size.Height
            Dim resultWidth As Integer = pbImageCell.Image.Size.Width
            If resultWidth > 279 Or resultHeight > 192 Then
                pbImageCell.Size = New Size(279, 192)
                pbImageCell.SizeMode = PictureBoxSizeMode.StretchImage
            Else
                pbImageCell.SizeMode = PictureBoxSizeMode.AutoSize
            End If

            pathName = opf.FileName

        End If
    End Sub

    Public Shared Function GetPhoto(ByVal filePath As String) As Byte()

        ' The whole file is read in one call; the cast to Integer throws an OverflowException for
        ' files of 2 GB or more.
        Dim fs As New FileStream(filePath, FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fs)
        Dim photo As Byte() = br.ReadBytes(CType(fs.Length, Integer))
        br.Close()
        fs.Close()
        Return photo

    End Function

    Private Sub PropertiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropertiesToolStripMenuItem.Click
        My.Settings.Load_Image_Cell = pbImageCell
        Dim imageProperties As New frmImageProperties
        imageProperties.ShowDialog(Me)
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click

        If pbImageCell.Image Is Nothing Then Exit Sub

        Dim save_file As New SaveFileDialog
        With save_file
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
            .RestoreDirectory = True
            .FileName = "CopyPicture1"
            .DefaultExt = ".png"
            .Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|BMP (*.bmp)|*.bmp|GIF (*.gif)|*.gif|All files (*.*)|*.*"
        End With

        If save_file.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else

            pbImageCell.Image.Save(save_file.FileName, SaveFormat(save_file.FileName, pbImageCell.Image.RawFormat))
            MsgBox("Save at " & save_file.FileName, MsgBoxStyle.Information, "Download Picture")
        End If

    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        pbImageCell.Image = Nothing
        ' Enabling the button lets the user commit the deletion, which writes Nothing into the
        ' cell.
        btnDownload.Enabled = True
    End Sub

    Private Sub ToolsToolStripMenuItemEmail_Click(sender As Object, e As EventArgs) Handles ToolsToolStripMenuItemEmail.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Save with only a path uses the image's own format where an encoder exists, so the
            ' .png name may not match the actual contents.
            pbImageCell.Image.Save(fileName)
            open_outlook()

            If IO.File.Exists(fileName) Then
                ' The attachment was added before this point, so removing the temporary file
                ' leaves the open mail intact.
                IO.File.Delete(fileName)
            End If
            Me.Cursor = Cursors.Default
            ' The form closes only on success; after an error it stays open with the cursor
            ' restored.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            Me.Cursor = Cursors.Default
            Exit Try
        End Try


    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf pd1_PrintPage

        Dim preview As New PrintPreviewDialog

        preview.Document = pd

        preview.ShowIcon = False
        preview.WindowState = FormWindowState.Normal
        preview.StartPosition = FormStartPosition.CenterParent
        preview.Document.DocumentName = "Print Image"

        preview.ShowDialog()
        preview.Dispose()
        pd.Dispose()
    End Sub

    Private Sub pd1_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)

        ' The image is drawn at its native size, at the box's position on the form, not stretched;
        ' no further pages are requested.
        Dim x As Integer = pbImageCell.Location.X
        Dim y As Integer = pbImageCell.Location.Y

        e.Graphics.DrawImage(pbImageCell.Image, x, y)

    End Sub


    Private Sub open_outlook()

        Dim oApp As Outlook.Application
        Dim oMsg As Outlook.MailItem

        Dim oAccount As Outlook.Account

        'Start Outlook, create a mail item.
        oApp = New Outlook.Application()
        oMsg = oApp.CreateItem(Outlook.OlItemType.olMailItem)

        oMsg.To = ""
        oMsg.Subject = "Send Picture from ELRANEX SQL"

        'Set sender
        For Each oAccount In oApp.Session.Accounts
            If oAccount.AccountType = Outlook.OlAccountType.olPop3 Then
                oMsg.SendUsingAccount = oAccount
            End If
        Next

        oMsg.Attachments.Add(fileName)

        oMsg.HTMLBody = oMsg.HTMLBody & ""
        oMsg.Display()
    End Sub

End Class
