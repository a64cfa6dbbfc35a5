''' <summary>
''' Runs the settings dialog through saving a new type, opening and re-saving a stored one, and
''' deleting one, reading the file back after each step. A new type saved with stop 1 stores its
''' first two tags empty. Re-saving the opened Box as BOX with stop 4 keeps its four tags, adds a
''' fifth empty one, and places the entry after Bag. ComboBox_product follows file order rather than
''' sortcr, so index 0 is Box at first and Bag by the end.
''' </summary>
Public Class SettingsFormTests
    <Fact>
    Public Sub Settings_dialog_opens_adds_replaces_and_deletes_types()
        WriteCards(Card("Box", 2, 2, "DOWN", 3, 5, "a", "b", "c", "d"))
        Using f As New Settings_form
            f.Show()
            f.TextBox_name.Text = "Bag"
            f.TextBox_columns.Text = "1"
            f.TextBox_turn.Text = "1"
            f.ComboBox_turndir.SelectedItem = "UP"
            f.TextBox_stop.Text = "1"
            f.TextBox_sortcr.Text = "6"
            f.ValidateChildren()
            f.Button_save.PerformClick()
            Dim bag = XML_wrapper.Get_xml_data().Single(Function(s) s.namn = "Bag")
            Assert.Equal({1, 1, 1, 6}, {bag.columns, bag.turn, bag.stopp, bag.sortcr})
            Assert.Equal({"UP", "", ""}, {bag.turndir, bag.tags(0), bag.tags(1)})

            f.ComboBox_product.SelectedIndex = 0
            f.Button_open.PerformClick()
            Assert.Equal({"Box", "2", "2", "DOWN", "3", "5"}, {f.TextBox_name.Text, f.TextBox_columns.Text, f.TextBox_turn.Text, f.ComboBox_turndir.Text, f.TextBox_stop.Text, f.TextBox_sortcr.Text})
            f.TextBox_name.Text = "BOX"
            f.TextBox_columns.Text = "3"
            f.TextBox_stop.Text = "4"
            f.ValidateChildren()
            f.Button_save.PerformClick()
            Assert.Equal({"Bag", "BOX"}, XML_wrapper.Get_xml_data().Select(Function(s) s.namn))
            Assert.Equal(3, XML_wrapper.Get_xml_data()(1).columns)
            Assert.Equal({"a", "b", "c", "d", ""}, XML_wrapper.Get_xml_data()(1).tags)

            f.ComboBox_product.SelectedIndex = 0
            f.Button_del.PerformClick()
            Assert.Equal({"BOX"}, XML_wrapper.Get_xml_data().Select(Function(s) s.namn))
        End Using
    End Sub
End Class
