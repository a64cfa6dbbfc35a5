' Turns pasted lines of text into card rows in a list view, shaped by the card type picked in
' cmb_korttyp. Card types are Settings objects read through XML_wrapper, sorted by sortcr and
' re-read after every edit. The selected type decides how many Param_control inputs Select_type
' builds and how btn_run_Click groups the lines into rows. Those inputs are named param0 upward
' and found again by name when running or saving. Their texts become the static values on each
' row, with {DATE} and {NUMB} replaced, and the finished grid can be copied out as tab-separated
' text.
Imports System.ComponentModel

Public Class Main_form
    Dim _lista As List(Of DataObject)
    ''' <summary>
    ''' Rows built by btn_run_Click and read back when it fills ListView_out; each layout branch
    ''' starts it as a new list.
    ''' </summary>
    Dim _listofr2c As List(Of Kortrad2c)
    Dim _listofr3c As List(Of kortrad3c)
    ''' <summary>
    ''' Card types, kept sorted by sortcr and replaced as a whole by refresh_data.
    ''' </summary>
    Dim _settings As List(Of Settings)

    ''' <summary>
    ''' Settings are loaded first, and Select_type then builds inputs only if the combo already has
    ''' a selection.
    ''' </summary>
    Private Sub Main_form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.Version.ToString()
        refresh_data()
        Select_type()
    End Sub
    Private Sub btn_run_Click1(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Changing type discards the current inputs and builds fresh ones from the stored tags, so
    ''' unsaved edits are lost.
    ''' </summary>
    Private Sub cmb_korttyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_korttyp.SelectedIndexChanged

        Select_type()

    End Sub
    ''' <summary>
    ''' ShowDialog blocks until the settings window closes, so refresh_data reloads the settings
    ''' only after that.
    ''' </summary>
    Private Sub btn_store_params_Click(sender As Object, e As EventArgs) Handles btn_store_params.Click
        Dim f = New Settings_form
        f.ShowDialog()
        refresh_data()
    End Sub

    Private Sub Dyninp_FlowLayoutPanel_Paint(sender As Object, e As PaintEventArgs) Handles Dyninp_FlowLayoutPanel.Paint

    End Sub

    Sub New()

        ' Detta anrop krävs av Windows Form Designer.
        InitializeComponent()

        ' Lägg till all initialiseringskod efter anropet InitializeComponent().

    End Sub
    ''' <summary>
    ''' Reloads card types, sorts them ascending by sortcr and rebinds them; ResetBindings(False)
    ''' signals that the list changed but its schema did not.
    ''' </summary>
    Private Sub refresh_data()
        _settings = XML_wrapper.Get_xml_data()
        _settings.Sort(Function(p1, p2) p1.sortcr.CompareTo(p2.sortcr))
        BindingSource_setting.DataSource = _settings
        BindingSource_setting.ResetBindings(False)

    End Sub
    Private Sub Button_save_settings_Click(sender As Object, e As EventArgs)


    End Sub
    ''' <summary>
    ''' Builds one Param_control per parameter of the selected type, each prefilled from tags at the
    ''' same index, so tags needs at least as many entries as inputs are made. The names param0,
    ''' param1 and so on matter because the run and save handlers look the inputs up by these names.
    ''' </summary>
    Private Sub Select_type()


        If cmb_korttyp.SelectedIndex > -1 Then
            Dyninp_FlowLayoutPanel.Controls.Clear()
            ' With turn 1 only param0 is made, but the run and save handlers still loop to stopp
            ' and fill the missing inputs with placeholder strings.
            If DirectCast(cmb_korttyp.SelectedItem, Settings).turn = 1 Then
                Dim p = New Param_control(0)
                p.Name = "param0"
                p.intext = DirectCast(cmb_korttyp.SelectedItem, Settings).tags(0)
                Dyninp_FlowLayoutPanel.Controls.Add(p)
            Else
                For index = 0 To (DirectCast(cmb_korttyp.SelectedItem, Settings).stopp)
                    Dim p = New Param_control(index)

                    p.Name = "param" & index
                    p.intext = DirectCast(cmb_korttyp.SelectedItem, Settings).tags(index)
                    Dyninp_FlowLayoutPanel.Controls.Add(p)
                Next
            End If
        End If

    End Sub
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Kortrad_BindingSource_CurrentChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Lists the placeholders that btn_run_Click replaces inside parameter values.
    ''' </summary>
    Private Sub Button_quest_Click(sender As Object, e As EventArgs) Handles Button_quest.Click
        MessageBox.Show("Dynamic Settings:" & vbCrLf & "{DATE} = YYYY-MM-DD" & vbCrLf & "{NUMB} = Card Counter", "Codes", MessageBoxButtons.OK)

    End Sub

    Private Sub lbl_korttyp_Click(sender As Object, e As EventArgs) Handles lbl_korttyp.Click

    End Sub

    ''' <summary>
    ''' Collects the parameter texts for indices 0 to stopp, in order, and stores them for the
    ''' selected type. A missing input, as when turn is 1, is stored as a single space, unlike the
    ''' empty string btn_run_Click uses. A card type must be selected.
    ''' </summary>
    Private Sub Button_save_settings_Click_1(sender As Object, e As EventArgs) Handles Button_save_settings.Click
        Dim lista = New List(Of String)
        For index = 0 To (DirectCast(cmb_korttyp.SelectedItem, Settings).stopp)
            Dim ctrl() As Control = Dyninp_FlowLayoutPanel.Controls.Find("param" & index, False)
            If ctrl.Length > 0 Then
                lista.Add(DirectCast(ctrl(0), Param_control).intext)
            Else
                lista.Add(" ")
            End If


        Next
        ' The reload that follows replaces the settings list the combo item came from.
        XML_wrapper.write_xml_values(cmb_korttyp.SelectedItem, lista)
        refresh_data()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' Double-clicking the picture while holding Shift and Ctrl shows the button that opens the
    ''' settings window; nothing here hides it again.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox1.DoubleClick
        If My.Computer.Keyboard.ShiftKeyDown And My.Computer.Keyboard.CtrlKeyDown Then
            btn_store_params.Visible = True
        End If
    End Sub

    Private Sub Button_clear_Click(sender As Object, e As EventArgs) Handles Button_clear.Click
        txt_input.Clear()
        ' ListView.Clear removes the columns as well as the items.
        ListView_out.Clear()
    End Sub



    ''' <summary>
    ''' Builds _listofr2c from the input and then fills ListView_out from it. The type's columns
    ''' value picks the layout: 1 gives one line per row, 2 pairs two lines per row in DOWN or UP
    ''' order, and any other value groups that many consecutive lines. Each row gets data fields
    ''' from its lines plus static values from the parameter inputs.
    ''' </summary>
    Private Sub btn_run_Click(sender As Object, e As EventArgs) Handles btn_run.Click

        ' An empty box exits here, so _lines below always has at least one entry.
        If txt_input.Text.Length = 0 Then Exit Sub
        Dim lista = New List(Of String)
        ' Holds stopp+1 values by position, so every counter used later to index lista must stay
        ' within 0 to stopp.
        For index = 0 To (DirectCast(cmb_korttyp.SelectedItem, Settings).stopp)
            Dim ctrl() As Control = Dyninp_FlowLayoutPanel.Controls.Find("param" & index, False)
            If ctrl.Length > 0 Then
                lista.Add(DirectCast(ctrl(0), Param_control).intext)
            Else
                lista.Add("")
            End If


        Next


        Dim _lines() As String
        ' The text is split at every CRLF, CR or LF, so each line gives one entry. A trailing
        ' line break adds one empty entry, which still becomes a row.
        _lines = txt_input.Text.Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)
        Select Case (DirectCast(cmb_korttyp.SelectedItem, Settings).columns)
            Case 1
                ' Each line becomes one row with one static value. counter cycles through lista,
                ' and countcr, the card number, goes up each time counter wraps. With stopp 2 and
                ' seven lines, counter runs 0,1,2,0,1,2,0 and countcr runs 1,1,1,2,2,2,3.
                _listofr2c = New List(Of Kortrad2c)
                Dim counter As Integer
                counter = 0
                Dim counter2 = 0
                Dim countcr = 1


                While True
                    If counter = DirectCast(cmb_korttyp.SelectedItem, Settings).stopp + 1 Then
                        counter = 0

                        countcr = countcr + 1

                    End If

                    Dim visadat = New List(Of String)
                    Dim visalist = New List(Of String)
                    If counter2 > _lines.Length - 1 Then

                        Exit While
                    End If
                    Select Case lista(counter)
                        Case "{DATE}"
                            visalist.Add(Date.Now.ToString("yyyy-MM-dd"))
                        Case "{NUMB}"
                            visalist.Add(countcr.ToString)
                        Case Else
                            visalist.Add(lista(counter))
                    End Select

                    ' A line holding ¤ gives one data field per piece, otherwise a single field,
                    ' so rows can differ in width; the header code below allows for that.
                    If _lines(counter2).Contains("¤") Then

                        visadat.AddRange(_lines(counter2).Split("¤"c))
                    Else
                        visadat.Add(_lines(counter2))
                    End If

                    _listofr2c.Add(New Kortrad2c(visadat, visalist))
                    counter2 = counter2 + 1
                    counter = counter + 1
                End While

            Case 2
                Select Case (DirectCast(cmb_korttyp.SelectedItem, Settings).turndir)
                    Case "DOWN"
                        _listofr2c = New List(Of Kortrad2c)
                        Dim counter As Integer = DirectCast(cmb_korttyp.SelectedItem, Settings).stopp
                        Dim counter2 = 0
                        Dim _start = 0
                        Dim _stop As String = ""
                        Dim countcr = 1
                        While True
                            If counter2 = DirectCast(cmb_korttyp.SelectedItem, Settings).turn Then
                                counter2 = 0
                                counter = DirectCast(cmb_korttyp.SelectedItem, Settings).stopp
                                _start = _start + DirectCast(cmb_korttyp.SelectedItem, Settings).turn
                                countcr = countcr + 1
                            End If
                            If _start > _lines.Length - 1 Then Exit While
                            ' A partner beyond the last line becomes an empty string, which still
                            ' adds one empty field to the row.
                            If _start + counter - counter2 > _lines.Length - 1 Then
                                _stop = ""
                            Else
                                _stop = _lines(_start + counter - counter2)

                            End If


                            Dim visadat = New List(Of String)
                            If _lines(_start).Contains("¤") Then

                                visadat.AddRange(_lines(_start).Split("¤"c))
                            Else
                                visadat.Add(_lines(_start))

                            End If
                            If _stop.Contains("¤") Then

                                visadat.AddRange(_stop.Split("¤"c))
                            Else
                                visadat.Add(_stop)
                            End If

                            ' The first static value follows the row's place in the block and the
                            ' second follows the mirrored index counter, so with turn 3 and stopp
                            ' 5 the rows get lista 0 and 5, then 1 and 4, then 2 and 3.
                            Dim visalist = New List(Of String)
                            Select Case (lista(counter2))
                                Case "{DATE}"
                                    visalist.Add(Date.Now.ToString("yyy-MM-dd"))
                                Case "{NUMB}"
                                    visalist.Add(countcr.ToString())
                                Case Else
                                    visalist.Add(lista(counter2))
                            End Select
                            Select Case (lista(counter))
                                Case "{DATE}"
                                    visalist.Add(Date.Now.ToString("yyy-MM-dd"))
                                Case "{NUMB}"
                                    visalist.Add(countcr.ToString())
                                Case Else
                                    visalist.Add(lista(counter))
                            End Select
                            _listofr2c.Add(New Kortrad2c(visadat, visalist))
                            counter2 = counter2 + 1
                            counter = counter - 1
                            _start = _start + 1


                        End While

                    Case "UP"
                        _listofr2c = New List(Of Kortrad2c)
                        Dim counter As Integer = DirectCast(cmb_korttyp.SelectedItem, Settings).stopp
                        Dim counter2 = 0
                        Dim _start = 0
                        Dim _stop As String = ""
                        Dim countcr = 1
                        While True
                            If counter2 = DirectCast(cmb_korttyp.SelectedItem, Settings).turn Then
                                counter2 = 0
                                counter = DirectCast(cmb_korttyp.SelectedItem, Settings).stopp
                                _start = _start + DirectCast(cmb_korttyp.SelectedItem, Settings).turn
                                countcr = countcr + 1
                            End If
                            If _start > _lines.Length - 1 Then Exit While
                            If _start + DirectCast(cmb_korttyp.SelectedItem, Settings).turn > _lines.Length - 1 Then
                                _stop = ""
                            Else
                                _stop = _lines(_start + DirectCast(cmb_korttyp.SelectedItem, Settings).turn)

                            End If


                            Dim visadat = New List(Of String)
                            If _lines(_start).Contains("¤") Then

                                visadat.AddRange(_lines(_start).Split("¤"c))
                            Else
                                visadat.Add(_lines(_start))
                            End If
                            If _stop.Contains("¤") Then

                                visadat.AddRange(_stop.Split("¤"c))
                            Else
                                visadat.Add(_stop)
                            End If
                            Dim visalist = New List(Of String)
                            Select Case (lista(counter2))
                                Case "{DATE}"
                                    visalist.Add(Date.Now.ToString("yyyy-MM-dd"))
                                Case "{NUMB}"
                                    visalist.Add(countcr.ToString())
                                Case Else
                                    visalist.Add(lista(counter2))
                            End Select
                            Select Case (lista(counter))
                                Case "{DATE}"
                                    visalist.Add(Date.Now.ToString("yyyy-MM-dd"))
                                Case "{NUMB}"

                                    visalist.Add(countcr.ToString())
                                Case Else
                                    visalist.Add(lista(counter))
                            End Select

                            _listofr2c.Add(New Kortrad2c(visadat, visalist))
                            counter2 = counter2 + 1
                            counter = counter - 1
                            _start = _start + 1


                        End While

                End Select
            ' Each row takes columns consecutive lines and one static value per line, starting
            ' again at lista 0 on every row, so columns must not exceed stopp+1. When the lines
            ' run out, the last row stops early and is shorter.
            Case Else
                _listofr2c = New List(Of Kortrad2c)
                Dim counterrad = 0
                Dim counter3 = 0
                Dim countcr = 1
                Do
                    Dim visadat = New List(Of String)
                    Dim visalist = New List(Of String)
                    counterrad = 0
                    For i = 0 To DirectCast(cmb_korttyp.SelectedItem, Settings).columns - 1
                        ' countcr goes up once per row, at the position equal to turn, and only
                        ' when turn is below columns. With columns 4 and turn 2, row one shows
                        ' 1,1,2,2 and row two shows 2,2,3,3.
                        If counterrad = DirectCast(cmb_korttyp.SelectedItem, Settings).turn Then
                            countcr = countcr + 1
                        End If


                        If counter3 > _lines.Length - 1 Then Exit For
                        If _lines(counter3).Contains("¤") Then

                            visadat.AddRange(_lines(counter3).Split("¤"c))
                        Else
                            visadat.Add(_lines(counter3))

                        End If
                        Select Case (lista(counterrad))
                            Case "{DATE}"
                                visalist.Add(Date.Now.ToString("yyy-MM-dd"))
                            Case "{NUMB}"
                                visalist.Add(countcr.ToString())
                            Case Else
                                visalist.Add(lista(counterrad))
                        End Select


                        counterrad = counterrad + 1
                        counter3 = counter3 + 1

                    Next


                    _listofr2c.Add(New Kortrad2c(visadat, visalist))
                    ' Checking after the row also ends the loop when the last row used up exactly
                    ' the remaining lines.
                    If counter3 > _lines.Length - 1 Then Exit Do
                Loop
        End Select


        Dim hcount As Integer
        ListView_out.Clear()
        hcount = 0
        ' Data0 is always added; hcount holds the highest data index seen so far and grows as
        ' wider rows appear.
        ListView_out.Columns.Add("Data0")

        For Each r In _listofr2c


            ' Adds just enough Data columns to reach the widest row. With hcount 0 and a
            ' three-field row, i runs from 2 to 3, adding Data1 and Data2, and hcount becomes 2. A
            ' later five-field row then adds Data3 and Data4.
            If r.visa.Count - 1 > hcount Then
                For i = 2 To r.visa.Count - 1 - hcount + 1
                    ListView_out.Columns.Add("Data" & hcount + i - 1)
                Next
                hcount = r.visa.Count - 1
            End If
        Next
        ' The static headers are one per column setting when turn is above 1, otherwise a single
        ' Statdat1; rows add all their static values whatever the header count.
        If DirectCast(cmb_korttyp.SelectedItem, Settings).turn > 1 Then
            For i = 1 To DirectCast(cmb_korttyp.SelectedItem, Settings).columns
                ListView_out.Columns.Add("Statdat" & i)
            Next
        Else
            ListView_out.Columns.Add("Statdat1")
        End If
        For Each r In _listofr2c
            Dim listitem = New ListViewItem()
            ' Shorter rows are padded with empty cells up to hcount, so their static values line
            ' up under the Statdat headers.
            For i = 0 To hcount
                If i = 0 Then
                    listitem.Text = r.visa(i)
                Else
                    If i >= r.visa.Count Then
                        listitem.SubItems.Add("")
                    Else

                        listitem.SubItems.Add(r.visa(i))
                    End If
                End If
            Next
            For i = 0 To (r.visailist.Count - 1)
                listitem.SubItems.Add(r.visailist(i))
            Next
            ListView_out.Items.Add(listitem)
        Next

    End Sub

    Private Sub Button_kopiera_Click_1(sender As Object, e As EventArgs) Handles Button_kopiera.Click

        Dim d = ""

        ' Every subitem, the first being the item text, is followed by a tab, so each copied line
        ' ends in a tab; rows are joined with CRLF.
        For Each r In ListView_out.Items
            If d <> "" Then
                d = d & vbCrLf
            End If
            For Each t In DirectCast(r, ListViewItem).SubItems

                d = d + DirectCast(t, ListViewItem.ListViewSubItem).Text & vbTab
            Next
        Next
        ' Input and output are cleared only once the clipboard takes the text. An empty list view
        ' leaves d empty, which Clipboard.SetText rejects, so the error box shows instead.
        Try
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(d)
            txt_input.Clear()
            ListView_out.Clear()
        Catch ex As Exception
            MessageBox.Show("Clipboard Error", "Error", MessageBoxButtons.OK)
        End Try

    End Sub
End Class
