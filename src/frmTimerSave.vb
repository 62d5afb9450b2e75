' A dialog for choosing an auto-save interval of 2, 5 or 10 minutes and turning auto-save on or
' off, kept in application settings. Load copies the stored values into the radio buttons and
' checkbox. OK copies them back through Save_MySettings, writes the settings to disk, then closes.
' Escape closes without saving.
Option Explicit On
Option Strict On

Public Class frmTimerSave

    Private Sub frmTimerSave_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help file is looked for in the executable's startup folder.
        Me.hp1.HelpNamespace = Application.StartupPath + "\dochelp.chm"
        Help.ShowHelp(Me, Me.hp1.HelpNamespace, HelpNavigator.TopicId, "15")
    End Sub

    Private Sub Esc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmTimerSave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        ' Only the exact values Save_MySettings writes are matched (120000 ms = 2 min, 300000 ms =
        ' 5 min, 600000 ms = 10 min), plus the older stored 10-minute value; any other stored value
        ' leaves every interval button unchecked.
        If My.Settings.AutoSave_Time = 300000 Then
            Me.rb5m.Checked = True
        ElseIf My.Settings.AutoSave_Time = 120000 Then
            Me.rb2m.Checked = True
        ElseIf My.Settings.AutoSave_Time = 600000 OrElse My.Settings.AutoSave_Time = 1000000 Then
            Me.rb10m.Checked = True
        End If
        Me.cbEnabled.Checked = My.Settings.AutoSave_Enabled
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Settings must be changed before My.Settings.Save, or the old values would be written.
        Call Save_MySettings() 'change the settings
        My.Settings.Save() 'save the settings
        MessageBox.Show("These settings have been saved", "Auto-save Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' With no interval button checked, AutoSave_Time keeps its previous value; only the enabled
    ''' flag is always written.
    ''' </summary>
    Private Sub Save_MySettings()
        If rb2m.Checked = True Then
            My.Settings.AutoSave_Time = 120000
        End If
        If rb5m.Checked = True Then
            My.Settings.AutoSave_Time = 300000
        End If
        If cbEnabled.Checked = False Then
            My.Settings.AutoSave_Enabled = False
        Else
            My.Settings.AutoSave_Enabled = True
        End If
        ' The checks run in order, so the last checked button would set the stored time.
        If rb10m.Checked = True Then
            My.Settings.AutoSave_Time = 600000
        End If
    End Sub

End Class
