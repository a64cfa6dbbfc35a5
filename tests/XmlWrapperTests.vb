''' <summary>
''' Checks XML_wrapper directly on datacards.xml. Writing two values to a type that has one tag
''' throws NullReferenceException and leaves the file text unchanged, and deleting a name that is
''' not stored leaves it unchanged too. Starting from a file with no types, a name holding both an
''' apostrophe and double quotes can be saved, have its tag rewritten, be found by name and be
''' deleted.
''' </summary>
Public Class XmlWrapperTests
    <Fact>
    Public Sub Writing_a_tag_the_type_lacks_throws_and_keeps_the_file()
        WriteCards(Card("One", 1, 1, "UP", 0, 1, "a"))
        Dim before = IO.File.ReadAllText(CardsFile)
        Dim one = XML_wrapper.Get_xml_data().Single()
        Assert.Throws(Of NullReferenceException)(Sub() XML_wrapper.write_xml_values(one, New List(Of String) From {"x", "y"}))
        Assert.Equal(before, IO.File.ReadAllText(CardsFile))
    End Sub

    <Fact>
    Public Sub Deleting_a_name_that_is_not_stored_keeps_the_file()
        WriteCards(Card("One", 1, 1, "UP", 0, 1, "a"))
        Dim before = IO.File.ReadAllText(CardsFile)
        XML_wrapper.Delete_xml_data(New Settings("Other", 1, 1, "UP", 0, 1))
        Assert.Equal(before, IO.File.ReadAllText(CardsFile))
    End Sub

    <Fact>
    Public Sub A_name_with_both_quote_marks_is_saved_found_and_deleted()
        WriteCards()
        Dim quoted As New Settings("it's ""big""", 1, 1, "UP", 0, 1)
        quoted.tags.Add("a")
        XML_wrapper.Save_xml_data(quoted)
        XML_wrapper.write_xml_values(quoted, New List(Of String) From {"b"})
        Assert.Equal("b", XML_wrapper.Get_xml_data().Single(Function(s) s.namn = quoted.namn).tags.Single())
        XML_wrapper.Delete_xml_data(quoted)
        Assert.Empty(XML_wrapper.Get_xml_data())
    End Sub
End Class
