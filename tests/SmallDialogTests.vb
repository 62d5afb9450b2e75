' The small dialogs frmEmail (ValidatedFields), frmAddNameView and frmImageProperties.
Public Class SmallDialogTests
    <Test>
    Public Sub EmailFlagsEmptyNameAndMalformedAddress()
        Dim f As New frmEmail
        f.Show()
        Raise(f.txtUserName, "OnClick", EventArgs.Empty)
        Raise(f.txtUserEmail, "OnClick", EventArgs.Empty)
        Raise(f.txtUserEmail, "OnClick", EventArgs.Empty)
        f.txtUserEmail.Text = "someone.example.org"
        ' The name box is empty and the address has no @, so validating the children turns both
        ' boxes MistyRose.
        f.ValidateChildren()
        Assert.AreEqual(Color.MistyRose, f.txtUserName.BackColor)
        Assert.AreEqual(Color.MistyRose, f.txtUserEmail.BackColor)
        f.txtUserName.Text = "Ann"
        f.txtUserEmail.Text = "ann@example.org"
        f.ValidateChildren()
        Assert.AreEqual(SystemColors.Window, f.txtUserName.BackColor)
        Assert.AreEqual(SystemColors.Window, f.txtUserEmail.BackColor)
    End Sub

    ' A view of two conditions, saved under the name typed, is listed again on reopening.
    <Test>
    Public Sub ViewSavedUnderTypedNameIsListedAfterReopening()
        ' The data set's CustomTable has one string column, name, so "name" can be picked in both
        ' column combos below.
        Dim ds As New DataSet
        ds.Tables.Add("CustomTable").Columns.Add("name", GetType(String))
        Settings.ds_Row_in_Windows = ds
        Settings.Login_Table_Cnn = "h6_views"
        Dim f As New frmAdvancedSearch
        f.Show()
        f.cbo1.SelectedItem = "name"
        f.cboFilter1.SelectedItem = "like"
        f.txtValue1.Text = "pear"
        ' cb1Plus is ticked before the second condition is filled in, and OR joins the two
        ' conditions.
        f.cb1Plus.Checked = True
        f.cboANDOR1.SelectedItem = "OR"
        f.cbo2.SelectedItem = "name"
        f.cboFilter2.SelectedItem = "like"
        f.txtValue2.Text = "plum"
        f.btnAvSearch.PerformClick()
        Dim okShows = False
        ' This is registered before Save opens frmAddNameView modally. The poll then finds the
        ' dialog, notes whether OK lies within its client area, types the name and confirms.
        OnDialog(Of frmAddNameView)(Sub(d)
                                        okShows = d.ClientRectangle.Contains(d.btnOK.Bounds)
                                        d.txtName.Text = "h6 pears"
                                        d.btnOK.PerformClick()
                                    End Sub)
        AnswerMessageBoxes()
        f.btnSave.PerformClick()
        ' The first form is disposed, so the name has to reach the second form from what was
        ' saved.
        f.Dispose()
        Dim again As New frmAdvancedSearch
        again.Show()
        Assert.Contains("h6 pears", again.cboView.Items)
        ' The view open in the combo, ticked in the list and removed, is gone from both and from the file.
        again.cboView.SelectedItem = "h6 pears"
        again.tbFilters.SelectedTab = again.tb3
        again.lv1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "h6 pears").Checked = True
        again.btnRemoveView.PerformClick()
        Assert.IsFalse(again.cboView.Items.Contains("h6 pears"))
        ' The name must also be gone from the views file, DataViews\UsersViewsPostgreSQL.xml,
        ' under the user's application data.
        StringAssert.DoesNotContain("h6 pears", File.ReadAllText(NORVEDEX.My.MyProject.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\DataViews\UsersViewsPostgreSQL.xml"))
        ' okShows is asserted last, so a badly placed OK button fails the test only after the view
        ' has been removed.
        Assert.IsTrue(okShows, "OK button inside the name dialog")
    End Sub

    <Test>
    Public Sub ImagePropertiesShowSizeOfImageFromByteaCell()
        Sql("DROP TABLE IF EXISTS public.h6_pics")
        Sql("CREATE TABLE public.h6_pics (id serial PRIMARY KEY, img bytea)")
        ' A 40 by 30 PNG goes into the bytea cell as a parameter, so its bytes are stored as they
        ' are.
        Using bmp As New Bitmap(40, 30), ms As New MemoryStream, c As New NpgsqlConnection(Cnn)
            bmp.Save(ms, Imaging.ImageFormat.Png)
            c.Open()
            Using cmd As New NpgsqlCommand("INSERT INTO public.h6_pics (img) VALUES (@img)", c)
                cmd.Parameters.AddWithValue("@img", ms.ToArray())
                cmd.ExecuteNonQuery()
            End Using
        End Using
        ' Scalar returns the cell's value, the stored bytes, and the picture form takes them from
        ' Load_Image_Cell.
        Settings.Load_Image_Cell = Scalar("SELECT img FROM public.h6_pics")
        Dim f As New frmLoadPictureFromCell
        f.Show()
        Dim shown As String = Nothing
        ' This must come before the menu click, because the properties dialog is modal and
        ' PerformClick returns only after btnClose closes it.
        OnDialog(Of frmImageProperties)(Sub(d)
                                            shown = d.lblProperties.Text
                                            d.btnClose.PerformClick()
                                        End Sub)
        f.PropertiesToolStripMenuItem.PerformClick()
        StringAssert.Contains("40 x 30 pixels", shown)
        StringAssert.Contains("Png", shown)
    End Sub
End Class
