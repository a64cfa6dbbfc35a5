Public Class MainFormTests
    <Fact>
    Public Sub Start_lists_the_card_types_in_sortcr_order()
        Using f = OpenMain(Card("Beta", 1, 1, "UP", 0, 2, "b"), Card("Alpha", 1, 1, "UP", 0, 1, "a"))
            Assert.Equal({"Alpha", "Beta"}, f.cmb_korttyp.Items.Cast(Of Settings).Select(Function(s) s.namn))
        End Using
    End Sub

    <Fact>
    Public Sub Sort_splits_lines_ending_in_lf_cr_or_crlf()
        Using f = OpenMain(Card("One", 1, 2, "UP", 0, 1, "x"))
            Assert.Equal({"a|x", "b|x", "c|x", "d|x", "|x"}, Sort(f, 0, "a" & vbLf & "b" & vbCrLf & "c" & vbCr & "d" & vbLf))
        End Using
    End Sub
End Class
