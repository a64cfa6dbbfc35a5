<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Param_control
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_parameter = New System.Windows.Forms.Label()
        Me.TextBox_parameter = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label_parameter
        '
        Me.Label_parameter.AutoSize = True
        Me.Label_parameter.Location = New System.Drawing.Point(-2, 0)
        Me.Label_parameter.Name = "Label_parameter"
        Me.Label_parameter.Size = New System.Drawing.Size(39, 13)
        Me.Label_parameter.TabIndex = 0
        Me.Label_parameter.Text = "Label1"
        '
        'TextBox_parameter
        '
        Me.TextBox_parameter.Location = New System.Drawing.Point(0, 16)
        Me.TextBox_parameter.Name = "TextBox_parameter"
        Me.TextBox_parameter.Size = New System.Drawing.Size(89, 20)
        Me.TextBox_parameter.TabIndex = 1
        '
        'Param_control
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextBox_parameter)
        Me.Controls.Add(Me.Label_parameter)
        Me.Name = "Param_control"
        Me.Size = New System.Drawing.Size(92, 39)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_parameter As System.Windows.Forms.Label
    Friend WithEvents TextBox_parameter As System.Windows.Forms.TextBox

End Class
