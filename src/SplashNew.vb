''' <summary>
''' Splash form that closes itself after a delay. On load it uses 15 seconds when the Day_Validation
''' setting is zero and 45 seconds otherwise, and the first Tick stops the timer and closes the
''' form. Load also fills the labels from assembly information, using the assembly's file name when
''' the title is empty, and formats lblVersion's existing text with the major version as {0}.
''' Minimizing does not stop the timer, so the form still closes on schedule.
''' </summary>
Public NotInheritable Class SplashNew

    Private Sub SplashNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If My.Settings.Day_Validation = 0 Then
            Timer1.Interval = 15000
            Timer1.Start()
        Else
            Timer1.Interval = 45000
            Timer1.Start()
        End If

        Me.lblWeb.Text = "www.vendor.example"
        Me.lblWeb.ForeColor = Color.Khaki
        Me.PictureBox1.BackColor = Color.Transparent

        ' Initialize all label text dynamically to Application settings
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.lblVersion.Text = System.String.Format(Me.lblVersion.Text, My.Application.Info.Version.Major)
        Me.lblVersion.Font = New Font("Verdana", 11, FontStyle.Bold)
        Me.Copyright.Text = My.Application.Info.Copyright

    End Sub

    Private Sub MainLayoutPanel_Paint(sender As Object, e As PaintEventArgs)
        Me.Cursor = Cursors.WaitCursor
        Me.Size = New Size(540, 260)

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Close()
    End Sub

    Private Sub btnMinimize_Click(sender As Object, e As EventArgs) Handles btnMinimize.Click

        Me.WindowState = FormWindowState.Minimized

    End Sub

End Class
