Public Class MainFormTests
    <Fact>
    Public Sub Start_lists_the_card_types_in_sortcr_order()
        Using f = OpenMain(Card("Beta", 1, 1, "UP", 0, 2, "b"), Card("Alpha", 1, 1, "UP", 0, 1, "a"))
            Assert.Equal({"Alpha", "Beta"}, f.cmb_korttyp.Items.Cast(Of Settings).Select(Function(s) s.namn))
        End Using
    End Sub
End Class
