''' <summary>
''' A user control for one parameter row. It keeps the row number it is built with and exposes the
''' text box contents through intext, with no separate copy. Clicking or focusing the box selects
''' all its text, so typing replaces the old value.
''' </summary>
Public Class Param_control
    Private _paramnr As Integer
    Public Property intext As String
        Get
            Return TextBox_parameter.Text
        End Get
        Set(ByVal value As String)
            TextBox_parameter.Text = value
        End Set
    End Property
    Private Sub Param_control_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Sub New(paramnr As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        'lägg variabeln i ett internt värde
        _paramnr = paramnr
        ' The addition binds tighter than the string join, so row 0 shows as "Row 1".
        Label_parameter.Text = "Row " & paramnr + 1
    End Sub

    Private Sub TextBox_parameter_Click(sender As Object, e As EventArgs) Handles TextBox_parameter.Click
        TextBox_parameter.SelectAll()
    End Sub

    Private Sub TextBox_parameter_GotFocus(sender As Object, e As EventArgs) Handles TextBox_parameter.GotFocus
        TextBox_parameter.SelectAll()
    End Sub

    Private Sub TextBox_parameter_TextChanged(sender As Object, e As EventArgs) Handles TextBox_parameter.TextChanged

    End Sub
End Class
