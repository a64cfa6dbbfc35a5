''' <summary>
''' Edits Settings records kept through XML_wrapper: BindingSource_settings holds the record being
''' edited, and BindingSource_listofsettings holds the list loaded from storage. Opening, saving and
''' deleting each change that state and then call refresh_data to reload the list and rebind.
''' </summary>
Public Class Settings_form

    Private Sub BindingSource1_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) 

    End Sub

    Private Sub Settings_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts with a blank Settings record, so the fields are bound to a new object
        ' before any record is opened.
        Me.BindingSource_settings.DataSource = New Settings
        refresh_data()
    End Sub

    Private Sub Button_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_save.Click
        ' A record whose namn matches the typed name, ignoring case, is deleted first, so that
        ' saving replaces it. Only the first match is removed.
        For Each element As Settings In ComboBox_product.Items
            If LCase(element.namn) = LCase(Me.TextBox_name.Text) Then
                XML_wrapper.Delete_xml_data(element)
                Exit For
            End If
        Next
        XML_wrapper.Save_xml_data(CType(BindingSource_settings.DataSource, Settings))

        refresh_data()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Button_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_open.Click
        If ComboBox_product.SelectedItem Is Nothing Then Exit Sub
        ' The selected object itself becomes the edited record, so bound edits change that list
        ' item.
        BindingSource_settings.DataSource = CType(ComboBox_product.SelectedItem, Settings)
        refresh_data()
    End Sub

    Private _settings As List(Of Settings)
    Private Sub refresh_data()
        ' The whole list is reloaded from storage on every call, replacing _settings.
        _settings = XML_wrapper.Get_xml_data()

        BindingSource_listofsettings.DataSource = _settings

        BindingSource_settings.ResetBindings(False)

    End Sub

    Private Sub Button_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_del.Click
        If ComboBox_product.SelectedItem Is Nothing Then Exit Sub
        XML_wrapper.Delete_xml_data(CType(ComboBox_product.SelectedItem, Settings))
        ' Editing switches to a new record so the deleted one no longer fills the fields.
        BindingSource_settings.DataSource = New Settings
        refresh_data()
    End Sub

    Private Sub ComboBox_product_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_product.SelectedIndexChanged

    End Sub
End Class
