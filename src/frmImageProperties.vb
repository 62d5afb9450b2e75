''' <summary>
''' Shows size, pixel format, file format and resolution of the image in the PictureBox that the
''' caller leaves in My.Settings.Load_Image_Cell.
''' </summary>
Public Class frmImageProperties

    Private Sub frmImageProperties_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmImageProperties_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        ' Load_Image_Cell must hold a PictureBox: any other object throws InvalidCastException
        ' here, and a Nothing setting fails on reading Image.
        Dim picture As Image = DirectCast(My.Settings.Load_Image_Cell, PictureBox).Image
        ' An empty PictureBox is reported instead of read.
        If picture Is Nothing Then
            lblProperties.Text = "No image"
            Return
        End If
        ' RawFormat is the format the image was decoded from, not the display format. Resolution
        ' is the dpi stored in the image, not the screen's.
        lblProperties.Text = "Size : " & picture.Width & " x " & picture.Height & " pixels" & vbCrLf &
            "Pixel format : " & picture.PixelFormat.ToString & vbCrLf &
            "File format : " & New ImageFormatConverter().ConvertToString(picture.RawFormat) & vbCrLf &
            "Resolution : " & picture.HorizontalResolution & " x " & picture.VerticalResolution & " dpi"
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
