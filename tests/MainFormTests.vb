''' <summary>
''' Drives the main form against a datacards.xml that each test writes first, checking the type
''' list, the row fields, the Sort table and the Save, Copy and Clear buttons. Sort works in blocks
''' of stopp plus one input lines. {NUMB} in a tag becomes the block's count, and each later block
''' repeats the same static values. Data headers follow the widest row, with one Statdat header per
''' column.
''' </summary>
Public Class MainFormTests
    Private Const SixLines = "0" & vbCrLf & "1" & vbCrLf & "2" & vbCrLf & "3" & vbCrLf & "4" & vbCrLf & "5"

    <Fact>
    Public Sub Start_lists_the_card_types_in_sortcr_order()
        Using f = OpenMain(Card("Beta", 1, 1, "UP", 0, 2, "b"), Card("Alpha", 1, 1, "UP", 0, 1, "a"))
            ' Alpha has sortcr 1 and Beta 2, so Alpha comes first even though Beta is written
            ' first in the file.
            Assert.Equal({"Alpha", "Beta"}, f.cmb_korttyp.Items.Cast(Of Settings).Select(Function(s) s.namn))
        End Using
    End Sub

    <Fact>
    Public Sub Choosing_a_type_shows_its_tags_as_row_fields()
        Using f = OpenMain(Card("Rows", 1, 2, "UP", 2, 1, "a", "b", "c"), Card("Turn1", 1, 1, "UP", 2, 2, "s", "t", "u"))
            f.cmb_korttyp.SelectedIndex = 0
            Assert.Equal({"param0=a", "param1=b", "param2=c"}, Fields(f))
            Assert.Equal("Row 3", f.Dyninp_FlowLayoutPanel.Controls("param2").Controls("Label_parameter").Text)
            f.cmb_korttyp.SelectedIndex = 1
            ' With turn 1 only the first tag shows as a field, though the type stores three.
            Assert.Equal({"param0=s"}, Fields(f))
        End Using
    End Sub

    <Fact>
    Public Sub Sort_columns1_numbers_every_stopp_plus_one_lines_and_splits_on_the_mark()
        Dim today = Date.Now.ToString("yyyy-MM-dd")
        Using f = OpenMain(Card("One", 1, 2, "UP", 1, 1, "{NUMB}", "{DATE}"))
            ' With stopp 1 a block is two lines. Line a shows {NUMB} as 1, d shows {DATE} as
            ' today, and e starts the second block, so it shows 2. The ¤ marks split a into three
            ' cells, which leaves Data1 and Data2 empty for d and e.
            Assert.Equal({"a|b|c|1", "d|||" & today, "e|||2"}, Sort(f, 0, "a¤b¤c" & vbCrLf & "d" & vbCrLf & "e"))
            Assert.Equal({"Data0", "Data1", "Data2", "Statdat1"}, Headers(f))
            ' Empty input leaves the table as it was.
            f.txt_input.Text = ""
            f.btn_run.PerformClick()
            Assert.Equal(3, f.ListView_out.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Sort_splits_lines_ending_in_lf_cr_or_crlf()
        Using f = OpenMain(Card("One", 1, 2, "UP", 0, 1, "x"))
            ' The trailing line feed yields a fifth, empty line, which still gets its tag.
            Assert.Equal({"a|x", "b|x", "c|x", "d|x", "|x"}, Sort(f, 0, "a" & vbLf & "b" & vbCrLf & "c" & vbCr & "d" & vbLf))
        End Using
    End Sub

    <Fact>
    Public Sub Sort_columns2_down_pairs_each_block_from_both_ends()
        Using f = OpenMain(Card("Down", 2, 2, "DOWN", 3, 1, "t0", "t1", "t2", "{NUMB}"))
            ' Down pairs the block 0 to 3 from both ends, 0 with 3 and 1 with 2. The leftover 4
            ' and 5 stand alone and show the second block's count, 2.
            Assert.Equal({"0|3|t0|1", "1|2|t1|t2", "4||t0|2", "5||t1|t2"}, Sort(f, 0, SixLines))
            Assert.Equal({"Data0", "Data1", "Statdat1", "Statdat2"}, Headers(f))
        End Using
    End Sub

    <Fact>
    Public Sub Sort_columns2_up_pairs_each_line_with_the_one_turn_below()
        Using f = OpenMain(Card("Up", 2, 2, "UP", 3, 1, "t0", "t1", "t2", "{NUMB}"))
            ' Up pairs each line with the one turn (2) lines below it, 0 with 2 and 1 with 3.
            Assert.Equal({"0|2|t0|1", "1|3|t1|t2", "4||t0|2", "5||t1|t2"}, Sort(f, 0, SixLines))
        End Using
    End Sub

    <Fact>
    Public Sub Sort_columns3_takes_three_lines_a_row_and_cuts_the_last_short()
        Using f = OpenMain(Card("Three", 3, 2, "UP", 2, 1, "x", "{NUMB}", "z"))
            ' With three columns and stopp 2, each row is one three-line block, so {NUMB} gives 1
            ' then 2 and the short last row keeps an empty third cell.
            Assert.Equal({"1|2|3|x|1|z", "4|5||x|2"}, Sort(f, 0, "1" & vbCrLf & "2" & vbCrLf & "3" & vbCrLf & "4" & vbCrLf & "5"))
            Assert.Equal({"Data0", "Data1", "Data2", "Statdat1", "Statdat2", "Statdat3"}, Headers(f))
        End Using
    End Sub

    <Fact>
    Public Sub Save_settings_stores_the_fields_as_the_types_tags()
        Using f = OpenMain(Card("Keep", 1, 2, "UP", 1, 1, "a", "b"))
            f.cmb_korttyp.SelectedIndex = 0
            DirectCast(f.Dyninp_FlowLayoutPanel.Controls("param1"), Param_control).intext = "new"
            f.Button_save_settings.PerformClick()
            Assert.Equal({"a", "new"}, XML_wrapper.Get_xml_data().Single().tags)
            Assert.Equal({"param0=a", "param1=new"}, Fields(f))
        End Using
    End Sub

    <Fact>
    Public Sub Copy_puts_the_table_on_the_clipboard_and_clears()
        Using f = OpenMain(Card("Two", 1, 2, "UP", 1, 1, "x", "y"))
            Sort(f, 0, "a¤b" & vbCrLf & "c")
            f.Button_kopiera.PerformClick()
            ' A tab follows every cell, including the last, and each row ends in CRLF, so empty
            ' cells show as adjacent tabs.
            Assert.Equal("a" & vbTab & "b" & vbTab & "x" & vbTab & vbCrLf & "c" & vbTab & vbTab & "y" & vbTab, Clipboard.GetText())
            Assert.Equal("", f.txt_input.Text)
            Assert.Empty(f.ListView_out.Items)
        End Using
    End Sub

    <Fact>
    Public Sub Clear_empties_input_and_table()
        Using f = OpenMain(Card("Two", 1, 2, "UP", 0, 1, "x"))
            Sort(f, 0, "a")
            f.Button_clear.PerformClick()
            Assert.Equal("", f.txt_input.Text)
            Assert.Empty(f.ListView_out.Items)
            Assert.Empty(f.ListView_out.Columns)
        End Using
    End Sub
End Class
