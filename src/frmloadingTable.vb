''' <summary>
''' Shows an endless marquee progress bar on a form tinted with the saved colour, and redraws an
''' etched border around it on every paint.
''' </summary>
Public Class frmloadingTable
    Private Sub LoadingTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        Me.pb1.Style = ProgressBarStyle.Marquee
        pb1.MarqueeAnimationSpeed = 40
    End Sub

    Private Sub LoadingTable_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim rect = Me.ClientRectangle
        ' Inflating by zero leaves the rectangle unchanged, so the border sits on the client
        ' area's edge.
        rect.Inflate(0, 0)
        ControlPaint.DrawBorder3D(e.Graphics, rect, Border3DStyle.Etched)
    End Sub
End Class
