' A settings form that lets the user choose a text font, size, style and color, grid row colors
' and cell border, a window color theme, and whether the program starts at logon, with a preview
' for each before saving. Load fills the combo boxes from fixed lists, the installed font families
' and the named colors of Color, then checks two "restore" boxes whose handlers copy saved
' My.Settings values into the controls before the preview and sample are drawn. The font combo and
' the three color combos are owner-drawn by their DrawItem handlers. The Apply buttons copy
' control values back into My.Settings and save them; the theme button writes a fixed set of
' colors and can restart the program; the start-up button adds or removes a value under the
' current user's Run registry key. Paired check boxes uncheck their partner when checked.
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Drawing.Text 'To detect if computer have any font already installed

Public Class frmSettings

    ''' <summary>
    ''' Pressing Escape while the form receives the key closes the settings window without applying
    ''' anything.
    ''' </summary>
    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The order of steps matters: the color and font lists must be filled before the restore check
    ''' boxes are set, because their handlers assign Text, and a ComboBox only selects an item whose
    ''' text is already in its list. Those handlers must in turn run before the two PerformClick
    ''' calls, so the preview and sample show the saved settings rather than the first list entries.
    ''' Because SaveMySettingsOnExit is switched on, any My.Settings value changed in this form is
    ''' also written when the program exits normally.
    ''' </summary>
    Private Sub frmSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Call Main Frm Color
        BackColor = My.Settings.Frm_Color

        'To save settings included font after app closed,
        'they are saved automatically in the user's local application data folder
        My.Application.SaveMySettingsOnExit = True

        'Color Role
        Dim systemcolorApp() As String = {"Light", "Dark", "Blue"}
        ' The position of each name must match the Case numbers in btnApplyWindow_Click and
        ' cbo2SystemColor_SelectedIndexChanged: 0 is Light, 1 is Dark, 2 is Blue.
        cbo2SystemColor.DataSource = systemcolorApp.ToList

        'List of fonts style
        Dim fontStyle() As String = {"Regular", "Bold", "Italic", "Strikeout", "Underline"}
        ' The order matches Case 0 to 4 in the preview and apply handlers, and each name equals a
        ' FontStyle member name, so restoring with FontStyle_User.ToString finds the item, e.g.
        ' FontStyle.Bold gives "Bold".
        cboStyle.DataSource = fontStyle.ToList

        'List of borders
        Dim cellBorder() As String = {"Single", "Sunken", "Raised", "None"}
        ' The names equal DataGridViewCellBorderStyle member names and their order matches Case 0
        ' to 3, so BorderCell_User.ToString, e.g. "Sunken", selects the right entry when the
        ' current border is loaded.
        cboBorderType.DataSource = cellBorder.ToList

        'Configuration parameter - Size
        ndu1.Minimum = 6  'Minimun ppt size: 6
        ndu1.Maximum = 30  'Maximun ppt size: 30
        ndu1.Value = 9   ' Default ppt size: 9

        'Show light picture at load
        pbLight.Visible = True 'At runtime show picture light
        'Hide pictures Dark and Blue
        pbBlue.Visible = False
        ' Only the Light picture is shown, matching index 0, which is the entry the theme combo
        ' starts on.
        pbDark.Visible = False

        'Combo font
        cboFont.DrawMode = DrawMode.OwnerDrawFixed

#Region "List of Fonts Installed on the Computer. cboFont get list of fonts installed"
        'List of Font installed on the computer
        cboFont.Font = New System.Drawing.Font("Microsoft Sans Serif, 8.25pt", 8.25!)
        ' ItemHeight is the height of each owner-drawn row; cboFont_DrawItem draws an image and
        ' 12-point text from the top of that row.
        cboFont.ItemHeight = 17

        ' Only family names are stored as plain strings; the draw handler rebuilds a FontFamily
        ' from the name each time an item is painted.
        Dim installedFontCollection As New System.Drawing.Text.InstalledFontCollection()
        For Each family As FontFamily In installedFontCollection.Families
            cboFont.Items.Add(family.Name)
        Next
        ' The first family is selected as a starting value; checking cb1RestorePrevious afterwards
        ' replaces it with the saved font name when that name is in the list.
        cboFont.SelectedIndex = 0
#End Region

        'Combo color1, color2, color format
        cboColor2.DrawMode = DrawMode.OwnerDrawFixed
        cboColor1.DrawMode = DrawMode.OwnerDrawFixed
        cboColorFormat.DrawMode = DrawMode.OwnerDrawFixed

        'All these combos cboColor1 and cboColor2 are all together as list combo
        'A list will be as combo for colors
        Dim listofcolors As New ArrayList
        Dim colorDispo As Type = GetType(System.Drawing.Color)
        ' DeclaredOnly, Public and Static return only the static properties declared on Color
        ' itself, which are its named colors such as AliceBlue or Red. Each name round-trips
        ' through Color.FromName in the handlers below.
        Dim propsDispo() As System.Reflection.PropertyInfo = colorDispo.GetProperties(Reflection.BindingFlags.DeclaredOnly Or _
        Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
        ' All three color combos get the same names in the same order.
        For Each useColor As Reflection.PropertyInfo In propsDispo
            cboColor2.Items.Add(useColor.Name)
            cboColor1.Items.Add(useColor.Name)
            'in combo format color
            cboColorFormat.Items.Add(useColor.Name)
        Next

        'Call default settings
        'For savefrmt
        cb1RestorePrevious.Checked = True
        'For tab2
        cb1LoadCurrentBorder.Checked = True

        'Automatically Display sample on datagridview without pressing button : for tab2
        btnSample.PerformClick()
        'Automatically Display sample on preview at startup without pressing button : for tab1
        btnGeneratePreview.PerformClick()
    End Sub

    'DRAW FONT ITEMS
    Private Sub cboFont_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cboFont.DrawItem
        ' The background is painted before the Index check, so the box is cleared even when no
        ' item is being drawn.
        e.DrawBackground()
        ' Whatever else you might want to draw...
        If (e.State And DrawItemState.Focus) <> 0 Then
            e.DrawFocusRectangle()
        End If
        ' Index is -1 when the combo paints with no item selected; there is nothing more to draw
        ' then.
        If e.Index < 0 Then
            Exit Sub
        End If
        ' These are declared outside Try so that Finally can dispose whatever was created before a
        ' failure.
        Dim brush As Brush = Nothing
        Dim tempUserfont As Font = Nothing
        Dim _fonfF As FontFamily = Nothing
        Try

            'Declaration
            brush = New SolidBrush(e.ForeColor)
            ' The name comes from the list filled in Load from the installed families.
            Dim _fontName As String = cboFont.Items.Item(e.Index())
            _fonfF = New FontFamily(_fontName)

            'Start Checking font type # regular, bold, italic..

            'Here I check the text properties, if the font has style regular
            'I include the font in the list, if not I check for another style.
            If _fonfF.IsStyleAvailable(FontStyle.Regular) Then
                tempUserfont = New Font(_fonfF, 12, FontStyle.Regular)
            ElseIf _fonfF.IsStyleAvailable(FontStyle.Bold) Then
                tempUserfont = New Font(_fonfF, 12, FontStyle.Bold)
            ElseIf _fonfF.IsStyleAvailable(FontStyle.Italic) Then
                tempUserfont = New Font(_fonfF, 12, FontStyle.Italic)
            End If

            'Add font Picture before font itself
            e.Graphics.DrawImage(imgList.Images(20), e.Bounds.Left, e.Bounds.Top)

            'Place font name and font Format
            e.Graphics.DrawString(_fontName, tempUserfont, brush, CInt(e.Bounds.X + 20), CInt(e.Bounds.Top))

        Finally
            ' DrawItem runs for every visible item on each repaint, so the brush, font and family
            ' created for one item are disposed right after it is drawn.
            If brush IsNot Nothing Then
                brush.Dispose()
            End If
            brush = Nothing
            If tempUserfont IsNot Nothing Then
                tempUserfont.Dispose()
            End If
            If _fonfF IsNot Nothing Then
                _fonfF.Dispose()
            End If
        End Try
    End Sub

    'DRAW COLOR BON TABLEAU 2
    Private Sub cbo2_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cboColor2.DrawItem
        ' Each color name is painted on a row that is filled with its own color when selected and
        ' with white otherwise. The name is then written in black Arial 9 at the left edge, and a
        ' swatch of the color is drawn starting 110 pixels to the right.
        Dim graphic As Graphics = e.Graphics
        Dim rectangle As Rectangle = e.Bounds
        If e.Index >= 0 Then
            Dim text As String = DirectCast(sender, ComboBox).Items(e.Index).ToString()
            Dim font As New Font("Arial", 9, FontStyle.Regular)
            ' FromName returns the matching named color because the item texts are Color's
            ' property names.
            Dim c As Color = Color.FromName(text)
            Dim b As Brush = New SolidBrush(c)
            ' Bit 1 of State is DrawItemState.Selected.
            If (e.State And 1) = 1 Then
                e.Graphics.FillRectangle(b, e.Bounds)
            Else
                e.Graphics.FillRectangle(Brushes.White, e.Bounds)
            End If
            graphic.DrawString(text, font, Brushes.Black, rectangle.X, rectangle.Top)
            graphic.FillRectangle(b, rectangle.X + 110, rectangle.Y + 5, rectangle.Width - 10, rectangle.Height - 10)
            font.Dispose()
            b.Dispose()
        End If
    End Sub
    'DRAW COLOR BON TABLEAU 1
    Private Sub cbo1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cboColor1.DrawItem
        ' The drawing is the same as in the cboColor2 handler, applied to cboColor1.
        Dim graphic As Graphics = e.Graphics
        Dim rectangle As Rectangle = e.Bounds
        If e.Index >= 0 Then
            Dim text As String = DirectCast(sender, ComboBox).Items(e.Index).ToString()
            Dim font As New Font("Arial", 9, FontStyle.Regular)
            Dim c As Color = Color.FromName(text)
            Dim b As Brush = New SolidBrush(c)
            If (e.State And 1) = 1 Then
                e.Graphics.FillRectangle(b, e.Bounds)
            Else
                e.Graphics.FillRectangle(Brushes.White, e.Bounds)
            End If
            graphic.DrawString(text, font, Brushes.Black, rectangle.X, rectangle.Top)
            graphic.FillRectangle(b, rectangle.X + 110, rectangle.Y + 5, rectangle.Width - 10, rectangle.Height - 10)
            font.Dispose()
            b.Dispose()
        End If
    End Sub

    'DRAW COLOR FORMAT TEXT
    Private Sub cboformat_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cboColorFormat.DrawItem
        ' The drawing is the same as in the cboColor2 handler, applied to cboColorFormat.
        Dim graphic As Graphics = e.Graphics
        Dim rectangle As Rectangle = e.Bounds
        If e.Index >= 0 Then
            Dim text As String = DirectCast(sender, ComboBox).Items(e.Index).ToString()
            Dim font As New Font("Arial", 9, FontStyle.Regular)
            Dim c As Color = Color.FromName(text)
            Dim b As Brush = New SolidBrush(c)
            If (e.State And 1) = 1 Then
                e.Graphics.FillRectangle(b, e.Bounds)
            Else
                e.Graphics.FillRectangle(Brushes.White, e.Bounds)
            End If
            graphic.DrawString(text, font, Brushes.Black, rectangle.X, rectangle.Top)
            graphic.FillRectangle(b, rectangle.X + 110, rectangle.Y + 5, rectangle.Width - 10, rectangle.Height - 10)
            font.Dispose()
            b.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The sample grid takes its border and row colors from the combos on this tab, but its text
    ''' font, size, style and color from the saved My.Settings values. Changes on the format tab
    ''' therefore appear here only after they are applied. The empty Catch stops the method silently
    ''' on any exception, such as cboColor1 having no selected item, and keeps the styles already
    ''' set.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSample.Click
        Try
            With dgv1
                Dim _border As DataGridViewCellBorderStyle
                ' If no border is selected, _border keeps its default value, which none of the
                ' four cases assign.
                Select Case cboBorderType.SelectedIndex
                    Case 0
                        _border = DataGridViewCellBorderStyle.Single
                    Case 1
                        _border = DataGridViewCellBorderStyle.Sunken
                    Case 2
                        _border = DataGridViewCellBorderStyle.Raised
                    Case 3
                        _border = DataGridViewCellBorderStyle.None
                End Select

                'Border Column Header
                .RowHeadersVisible = False

                'Change Columns Borders
                .CellBorderStyle = _border

                'Change cell colors
                .BackgroundColor = Color.WhiteSmoke

                'Change Font Style
                .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
                .DefaultCellStyle.SelectionBackColor = Color.Sienna
                .DefaultCellStyle.SelectionForeColor = Color.White

                'Change Font
                Dim valPro As Single = Convert.ToSingle(My.Settings.Str_Value_Zoom)
                ' Str_Value_Zoom is converted to Single because the Font constructor takes its
                ' size in points as a Single.
                .DefaultCellStyle.Font = New Font(My.Settings.Font_User, valPro, My.Settings.FontStyle_User)

                'Changing colors in table
                'Select value from combobox
                Dim s = cboColor1.SelectedItem.ToString()
                Dim rowColor As Color = Color.FromName(s)

                'Change the default color row in the table
                .RowsDefaultCellStyle.BackColor = rowColor

                ' Row colors alternate: odd rows take cboColor1's color and even rows take
                ' cboColor2's color.
                Dim s2 = cboColor2.SelectedItem.ToString()
                Dim rowColor2 As Color = Color.FromName(s2)

                .AlternatingRowsDefaultCellStyle.BackColor = rowColor2
            End With

            'Show sample on datagridview
            dgv1.Rows.Clear()
            dgv1.Rows.Add("Sample1", "Sample2", "Sample3")
            dgv1.Rows.Add("Sample1", "Sample2", "Sample3")
            dgv1.Rows.Add("Sample1", "Sample2", "Sample3")
            dgv1.Rows.Add("Sample1", "Sample2", "Sample3")
            For Each row As DataGridViewRow In dgv1.Rows
                'Capture number row
                row.HeaderCell.Value = (row.Index + 1).ToString
                row.HeaderCell.ToolTipText = (row.Index + 1).ToString
            Next

        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboColor1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColor1.SelectedIndexChanged
        Try
            ' Text is used, so the swatch also updates when the restore handlers assign Text and
            ' that assignment selects an item.
            Dim s = cboColor1.Text 'SelectedItem = "White"
            Dim _color As Color = Color.FromName(s)
            txtColor1.BackColor = _color
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboColor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColor2.SelectedIndexChanged
        Try
            Dim s = cboColor2.Text 'SelectedItem = "White"
            Dim _color As Color = Color.FromName(s)
            txtColor2.BackColor = _color
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboColorFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColorFormat.SelectedIndexChanged
        Try
            Dim s = cboColorFormat.Text 'SelectedItem = "White"
            Dim _color As Color = Color.FromName(s)
            txtColorFormat.BackColor = _color
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the sample grid, the preview reads the current controls, not the saved settings. If
    ''' no style is selected, _fontstyle keeps 0, which is FontStyle.Regular. Choosing a style the
    ''' family does not support, such as Italic for a family with no italic face, makes the Font
    ''' constructor throw; the message is shown and the preview keeps its previous font.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneratePreview.Click
        Try
            Dim _fontstyle As FontStyle
            Select Case cboStyle.SelectedIndex
                Case 0
                    _fontstyle = FontStyle.Regular
                Case 1
                    _fontstyle = FontStyle.Bold
                Case 2
                    _fontstyle = FontStyle.Italic
                Case 3
                    _fontstyle = FontStyle.Strikeout
                Case 4
                    _fontstyle = FontStyle.Underline
            End Select

            'Font type, size and style for sample
            txtGeneratePreview.Font = New Font(cboFont.Text, Convert.ToSingle(ndu1.Value), _fontstyle)

            'Get color from list to apply
            Dim s = cboColorFormat.Text
            Dim _color As Color = Color.FromName(s)
            txtGeneratePreview.ForeColor = _color

        Catch ex As Exception
            MsgBox("Error displaying preview" & vbNewLine & _
                   "Please fix : " + ex.Message.ToString, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The handler acts only when the box becomes checked; unchecking leaves the controls as they
    ''' are. Each Text assignment selects the matching list item. Unchecking cb2RestoreDefault then
    ''' does nothing further, because its handler also ignores unchecking, so the two handlers
    ''' cannot loop.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1RestorePrevious.CheckedChanged
        If (cb1RestorePrevious.Checked = True) Then 'Validate check :GroupBox1 = Format
            cboFont.Text = My.Settings.Font_User.ToString
            ndu1.Value = My.Settings.Str_Value_Zoom
            cboStyle.Text = My.Settings.FontStyle_User.ToString
            cboColorFormat.Text = My.Settings.FontColor_User.Name.ToString
            'uncheck
            cb2RestoreDefault.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Fixed defaults are loaded: Verdana, size 9, Regular style and Black text. Unchecking the
    ''' partner box does not trigger any further change.
    ''' </summary>
    Private Sub cb2RestoreDefault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2RestoreDefault.CheckedChanged
        If (cb2RestoreDefault.Checked = True) Then 'Validate check :GroupBox1 = Format
            cboFont.Text = "Verdana"
            ndu1.Value = 9
            cboStyle.Text = "Regular"
            cboColorFormat.Text = "Black"
            'uncheck
            cb1RestorePrevious.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Style indexes map as in the preview, and an unselected style is saved as Regular. CType
    ''' converts the Decimal size to a whole number. Save writes the values at once; the sample grid
    ''' picks them up the next time btnSample is clicked.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyFormatSettings.Click
        My.Settings.Font_User = cboFont.Text
        My.Settings.Str_Value_Zoom = CType(ndu1.Value, Int32)
        Dim _fontstyle As FontStyle
        Select Case cboStyle.SelectedIndex
            Case 0
                _fontstyle = FontStyle.Regular
            Case 1
                _fontstyle = FontStyle.Bold
            Case 2
                _fontstyle = FontStyle.Italic
            Case 3
                _fontstyle = FontStyle.Strikeout
            Case 4
                _fontstyle = FontStyle.Underline
        End Select
        My.Settings.FontStyle_User = _fontstyle

        'Save settings format
        Dim s = cboColorFormat.Text
        Dim _color As Color = Color.FromName(s)
        My.Settings.FontColor_User = _color

        'Save settings
        My.Settings.Save()
        'Message sent to the user
        MsgBox("Your changes have been saved!", MsgBoxStyle.Information, "Custom Paramter Info")
    End Sub

    ''' <summary>
    ''' The row colors are saved from the combo texts and the border from its index, using the same
    ''' mapping as the sample grid.
    ''' </summary>
    Private Sub btnApplyBorderSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyBorderSettings.Click
        'Save settings format
        Dim s = cboColor1.Text 'Select value from combobox
        Dim c As Color = Color.FromName(s)
        My.Settings.Frm_Color_Row = c

        Dim s2 = cboColor2.Text 'Select value from combobox
        Dim c2 As Color = Color.FromName(s2)
        My.Settings.Frm_Color_Row1 = c2

        Dim _border As DataGridViewCellBorderStyle
        Select Case cboBorderType.SelectedIndex
            Case 0
                _border = DataGridViewCellBorderStyle.Single
            Case 1
                _border = DataGridViewCellBorderStyle.Sunken
            Case 2
                _border = DataGridViewCellBorderStyle.Raised
            Case 3
                _border = DataGridViewCellBorderStyle.None
        End Select
        My.Settings.BorderCell_User = _border
        'Save settings
        My.Settings.Save()

        'Message sent to the user
        MsgBox("Your changes have been saved!", MsgBoxStyle.Information, "Custom Paramter Info")
    End Sub

    ''' <summary>
    ''' Default border values are loaded: Gainsboro rows alternating with White, and a Single
    ''' border. Unchecking cb1LoadCurrentBorder afterwards triggers no further change.
    ''' </summary>
    Private Sub cbRestoreDefaultBorder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRestoreDefaultBorder.CheckedChanged
        If (cbRestoreDefaultBorder.Checked = True) Then 'Validate check :GroupBox2 = Border
            cboColor1.Text = "Gainsboro"
            cboColor2.Text = "White"
            cboBorderType.Text = "Single"
            'uncheck
            cb1LoadCurrentBorder.Checked = False
        End If
    End Sub

    Private Sub btnApplyWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyWindow.Click

        ' Each theme writes a fixed set of colors into My.Settings. If no theme is selected, no
        ' setting changes, but the restart prompt still appears.
        Select Case cbo2SystemColor.SelectedIndex
            Case 0
                'System style 1 : White
                My.Settings.Frm_Color = Color.White
                My.Settings.Frm_Color_Panel = Color.White
                My.Settings.Frm_Color_Panel1 = Color.White
                My.Settings.Frm_Navigator_Color = Color.White
                My.Settings.Frm_Strip_Color = Color.White
                My.Settings.Color_PanelSumAvg = Color.White

                My.Settings.Color_PanelMain = Color.Sienna
                My.Settings.Color_PanelTree = Color.Sienna
                My.Settings.Color_TSQL = Color.Sienna
                My.Settings.Color_ButTSQL = Color.Sienna

                My.Settings.DrawTab2_User = Color.White

                'System style 1 : White
                My.Settings.Frm_Color_Row = Color.Gainsboro
                My.Settings.Frm_Color_Row1 = Color.White
            Case 1
                'System style 2 : Dark
                My.Settings.Frm_Color = Color.Gray
                My.Settings.Frm_Color_Panel = Color.Gray
                My.Settings.Frm_Color_Panel1 = Color.Gray
                My.Settings.Frm_Navigator_Color = Color.Gray
                My.Settings.Frm_Strip_Color = Color.Gray
                My.Settings.Color_PanelSumAvg = Color.Gray

                My.Settings.Color_PanelMain = Color.LightGray
                My.Settings.Color_PanelTree = Color.LightGray
                My.Settings.Color_TSQL = Color.Gray
                My.Settings.Color_ButTSQL = Color.LightGray

                My.Settings.DrawTab1_User = Color.LightGray
                My.Settings.DrawTab2_User = Color.White

                'Paramatra rows
                My.Settings.Frm_Color_Row = Color.LightGray
                My.Settings.Frm_Color_Row1 = Color.White

            Case 2
                'System style 3 : Blue
                My.Settings.Frm_Color = Color.CornflowerBlue
                My.Settings.Frm_Color_Panel = Color.CornflowerBlue
                My.Settings.Frm_Color_Panel1 = Color.CornflowerBlue
                My.Settings.Frm_Navigator_Color = Color.CornflowerBlue
                My.Settings.Color_PanelSumAvg = Color.CornflowerBlue

                My.Settings.Frm_Strip_Color = Color.CornflowerBlue

                My.Settings.Color_PanelMain = Color.LightSkyBlue
                My.Settings.Color_PanelTree = Color.LightSkyBlue
                My.Settings.Color_TSQL = Color.CornflowerBlue
                My.Settings.Color_ButTSQL = Color.LightSkyBlue

                My.Settings.DrawTab1_User = Color.LightSkyBlue
                My.Settings.DrawTab2_User = Color.White

                ''Paramatra rows
                My.Settings.Frm_Color_Row = Color.LightSkyBlue
                My.Settings.Frm_Color_Row1 = Color.White
        End Select

        Try
            ' If the user answers No, the new colors stay in memory and are written at exit
            ' through SaveMySettingsOnExit, so they take effect at the next start.
            Dim message As DialogResult = MessageBox.Show("Your changes have been saved!" & vbNewLine & _
                                                          "To apply these changes rigth now the system has to be restarted" & vbNewLine & _
                                                          "Would you like to restart now?", "Custom Parameter Info", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If message = Windows.Forms.DialogResult.Yes Then
                ' The settings are saved before restarting because the new instance reads them
                ' from storage.
                My.Settings.Save()
                'Restart application
                ' Restart closes every form and starts a new instance. Under Mono, run in this dialog's loop it
                ' leaves the program's loop (and this instance) running, so it runs from that loop once this closes.
                frmSelectionPanel.BeginInvoke(New MethodInvoker(AddressOf Application.Restart))
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The saved row colors are loaded by Name, e.g. Gainsboro, and the border by its enum name,
    ''' e.g. "Sunken". These match the list texts filled in Load.
    ''' </summary>
    Private Sub cb1LoadCurrentBorder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1LoadCurrentBorder.CheckedChanged
        If (cb1LoadCurrentBorder.Checked = True) Then 'Validate check :GroupBox2 = Border
            cboColor1.Text = My.Settings.Frm_Color_Row.Name.ToString
            cboColor2.Text = My.Settings.Frm_Color_Row1.Name.ToString
            cboBorderType.Text = My.Settings.BorderCell_User.ToString
            'uncheck
            cbRestoreDefaultBorder.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Exactly one preview picture is shown for the selected theme; an index of -1 leaves the
    ''' pictures unchanged.
    ''' </summary>
    Private Sub cbo2SystemColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo2SystemColor.SelectedIndexChanged
        If (cbo2SystemColor.SelectedIndex = 0) Then
            pbLight.Visible = True
            pbBlue.Visible = False
            pbDark.Visible = False
        ElseIf (cbo2SystemColor.SelectedIndex = 1) Then
            pbDark.Visible = True
            pbLight.Visible = False
            pbBlue.Visible = False
        ElseIf (cbo2SystemColor.SelectedIndex = 2) Then
            pbBlue.Visible = True
            pbLight.Visible = False
            pbDark.Visible = False
        End If

    End Sub

    'Work with the architectural design of the register
    'http://msdn.microsoft.com/en-us/library/microsoft.win32.registry(v=vs.110).aspx
    Private Sub btnStartUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartUp.Click
        Try
            Dim exe_name As String = Application.ProductName  'get my prog name
            Dim exe_path As String = Application.ExecutablePath  'get Application.ExecutablePath

            ' The data of each value under the current user's Run key is a command that Windows
            ' runs at logon; the value here is named after ProductName and holds the executable
            ' path. Checking cb1 or cb2 writes or overwrites this value. With neither checked the
            ' value is deleted, and passing False means a missing value raises no error. Any
            ' failure, such as denied access, shows only a generic message.
            If cb1.Checked = True Then
                'Current User check
                Dim regkey1 As Microsoft.Win32.RegistryKey
                ' CreateSubKey opens the key writable, creating it where it is missing (Mono's registry).
                regkey1 = Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
                regkey1.SetValue(exe_name, exe_path)
                regkey1.Close()
            ElseIf cb2.Checked = True Then
                Dim regkey2 As Microsoft.Win32.RegistryKey
                regkey2 = Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
                regkey2.SetValue(exe_name, exe_path)
                regkey2.Close()
            Else
                Dim regkey3 As Microsoft.Win32.RegistryKey
                regkey3 = Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
                regkey3.DeleteValue(exe_name, False)
                regkey3.Close()
            End If
            'Message sent to the user
            MsgBox("Your changes have been saved!", MsgBoxStyle.Information, "Custom Paramter Info")

        Catch ex As Exception
            MsgBox("Error saving changes")
        End Try

    End Sub

    ''' <summary>
    ''' Checking cb1 unchecks cb2, but unchecking cb1 does not check its partner. Both boxes can
    ''' therefore end up cleared, which btnStartUp_Click treats as removing the start-up entry.
    ''' </summary>
    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        If cb1.Checked = True Then
            cb2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This mirrors cb1_CheckedChanged so that at most one of the two boxes stays checked.
    ''' </summary>
    Private Sub cb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2.CheckedChanged
        If cb2.Checked = True Then
            cb1.Checked = False
        End If
    End Sub

End Class
