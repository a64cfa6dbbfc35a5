<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Writes the datacards.xml that a test needs beside the program, and drives the main form on it.
''' </summary>
Friend Module Cards
    Friend ReadOnly CardsFile As String = AppDomain.CurrentDomain.BaseDirectory & "datacards.xml"

    Friend Function Card(name As String, columns As Integer, turn As Integer, turndir As String, stopp As Integer, sortcr As Integer, ParamArray tags As String()) As XElement
        Return <Setting ID=<%= name %>>
                   <Columns><%= columns %></Columns>
                   <Stopp><%= stopp %></Stopp>
                   <Turn><%= turn %></Turn>
                   <Turndir><%= turndir %></Turndir>
                   <Sortcr><%= sortcr %></Sortcr>
                   <Tags><%= tags.Select(Function(t, i) <T ID=<%= i %>><%= t %></T>) %></Tags>
               </Setting>
    End Function

    Friend Sub WriteCards(ParamArray cards As XElement())
        Call <Settings><%= cards %></Settings>.Save(CardsFile)
    End Sub

    Friend Function OpenMain(ParamArray cards As XElement()) As Main_form
        WriteCards(cards)
        Dim f As New Main_form
        f.Show()
        Return f
    End Function

    ' Chooses the type, types the input and presses Sort; gives the table's rows, cells joined by |.
    Friend Function Sort(f As Main_form, index As Integer, input As String) As String()
        f.cmb_korttyp.SelectedIndex = index
        f.txt_input.Text = input
        f.btn_run.PerformClick()
        Return f.ListView_out.Items.Cast(Of ListViewItem).Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))).ToArray()
    End Function

    Friend Function Headers(f As Main_form) As String()
        Return f.ListView_out.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToArray()
    End Function

    ' The row fields of the chosen type as name=value.
    Friend Function Fields(f As Main_form) As String()
        Return f.Dyninp_FlowLayoutPanel.Controls.Cast(Of Param_control).Select(Function(p) p.Name & "=" & p.intext).ToArray()
    End Function
End Module
