<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings_form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.Label_product = New System.Windows.Forms.Label()
        Me.ComboBox_product = New System.Windows.Forms.ComboBox()
        Me.BindingSource_listofsettings = New System.Windows.Forms.BindingSource(Me.components)
        Me.Button_open = New System.Windows.Forms.Button()
        Me.Label_columns = New System.Windows.Forms.Label()
        Me.TextBox_columns = New System.Windows.Forms.TextBox()
        Me.BindingSource_settings = New System.Windows.Forms.BindingSource(Me.components)
        Me.TextBox_turn = New System.Windows.Forms.TextBox()
        Me.Label_turn = New System.Windows.Forms.Label()
        Me.TextBox_stop = New System.Windows.Forms.TextBox()
        Me.Label_stop = New System.Windows.Forms.Label()
        Me.Label_name = New System.Windows.Forms.Label()
        Me.TextBox_name = New System.Windows.Forms.TextBox()
        Me.Button_save = New System.Windows.Forms.Button()
        Me.Button_del = New System.Windows.Forms.Button()
        Me.Label_turndir = New System.Windows.Forms.Label()
        Me.ComboBox_turndir = New System.Windows.Forms.ComboBox()
        Me.Label_sortcr = New System.Windows.Forms.Label()
        Me.TextBox_sortcr = New System.Windows.Forms.TextBox()
        CType(Me.BindingSource_listofsettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource_settings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_product
        '
        Me.Label_product.AutoSize = True
        Me.Label_product.Location = New System.Drawing.Point(6, 5)
        Me.Label_product.Name = "Label_product"
        Me.Label_product.Size = New System.Drawing.Size(44, 13)
        Me.Label_product.TabIndex = 0
        Me.Label_product.Text = "Product"
        '
        'ComboBox_product
        '
        Me.ComboBox_product.DataSource = Me.BindingSource_listofsettings
        Me.ComboBox_product.DisplayMember = "namn"
        Me.ComboBox_product.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_product.FormattingEnabled = True
        Me.ComboBox_product.Location = New System.Drawing.Point(9, 21)
        Me.ComboBox_product.Name = "ComboBox_product"
        Me.ComboBox_product.Size = New System.Drawing.Size(116, 21)
        Me.ComboBox_product.TabIndex = 1
        '
        'BindingSource_listofsettings
        '
        Me.BindingSource_listofsettings.DataSource = GetType(Settings)
        '
        'Button_open
        '
        Me.Button_open.Location = New System.Drawing.Point(134, 21)
        Me.Button_open.Name = "Button_open"
        Me.Button_open.Size = New System.Drawing.Size(65, 21)
        Me.Button_open.TabIndex = 2
        Me.Button_open.Text = "Open"
        Me.Button_open.UseVisualStyleBackColor = True
        '
        'Label_columns
        '
        Me.Label_columns.AutoSize = True
        Me.Label_columns.Location = New System.Drawing.Point(6, 59)
        Me.Label_columns.Name = "Label_columns"
        Me.Label_columns.Size = New System.Drawing.Size(47, 13)
        Me.Label_columns.TabIndex = 3
        Me.Label_columns.Text = "Columns"
        '
        'TextBox_columns
        '
        Me.TextBox_columns.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource_settings, "columns", True))
        Me.TextBox_columns.Location = New System.Drawing.Point(9, 75)
        Me.TextBox_columns.Name = "TextBox_columns"
        Me.TextBox_columns.Size = New System.Drawing.Size(41, 20)
        Me.TextBox_columns.TabIndex = 4
        '
        'BindingSource_settings
        '
        Me.BindingSource_settings.DataSource = GetType(Settings)
        '
        'TextBox_turn
        '
        Me.TextBox_turn.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource_settings, "turn", True))
        Me.TextBox_turn.Location = New System.Drawing.Point(60, 75)
        Me.TextBox_turn.Name = "TextBox_turn"
        Me.TextBox_turn.Size = New System.Drawing.Size(26, 20)
        Me.TextBox_turn.TabIndex = 6
        '
        'Label_turn
        '
        Me.Label_turn.AutoSize = True
        Me.Label_turn.Location = New System.Drawing.Point(57, 59)
        Me.Label_turn.Name = "Label_turn"
        Me.Label_turn.Size = New System.Drawing.Size(29, 13)
        Me.Label_turn.TabIndex = 5
        Me.Label_turn.Text = "Turn"
        '
        'TextBox_stop
        '
        Me.TextBox_stop.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource_settings, "stopp", True))
        Me.TextBox_stop.Location = New System.Drawing.Point(140, 76)
        Me.TextBox_stop.Name = "TextBox_stop"
        Me.TextBox_stop.Size = New System.Drawing.Size(37, 20)
        Me.TextBox_stop.TabIndex = 8
        '
        'Label_stop
        '
        Me.Label_stop.AutoSize = True
        Me.Label_stop.Location = New System.Drawing.Point(142, 59)
        Me.Label_stop.Name = "Label_stop"
        Me.Label_stop.Size = New System.Drawing.Size(29, 13)
        Me.Label_stop.TabIndex = 7
        Me.Label_stop.Text = "Stop"
        '
        'Label_name
        '
        Me.Label_name.AutoSize = True
        Me.Label_name.Location = New System.Drawing.Point(6, 108)
        Me.Label_name.Name = "Label_name"
        Me.Label_name.Size = New System.Drawing.Size(35, 13)
        Me.Label_name.TabIndex = 9
        Me.Label_name.Text = "Name"
        '
        'TextBox_name
        '
        Me.TextBox_name.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource_settings, "namn", True))
        Me.TextBox_name.Location = New System.Drawing.Point(8, 124)
        Me.TextBox_name.Name = "TextBox_name"
        Me.TextBox_name.Size = New System.Drawing.Size(86, 20)
        Me.TextBox_name.TabIndex = 10
        '
        'Button_save
        '
        Me.Button_save.Location = New System.Drawing.Point(134, 124)
        Me.Button_save.Name = "Button_save"
        Me.Button_save.Size = New System.Drawing.Size(65, 20)
        Me.Button_save.TabIndex = 11
        Me.Button_save.Text = "Save"
        Me.Button_save.UseVisualStyleBackColor = True
        '
        'Button_del
        '
        Me.Button_del.BackColor = System.Drawing.Color.Red
        Me.Button_del.Location = New System.Drawing.Point(73, 2)
        Me.Button_del.Name = "Button_del"
        Me.Button_del.Size = New System.Drawing.Size(52, 19)
        Me.Button_del.TabIndex = 12
        Me.Button_del.Text = "Del"
        Me.Button_del.UseVisualStyleBackColor = False
        '
        'Label_turndir
        '
        Me.Label_turndir.AutoSize = True
        Me.Label_turndir.Location = New System.Drawing.Point(92, 59)
        Me.Label_turndir.Name = "Label_turndir"
        Me.Label_turndir.Size = New System.Drawing.Size(42, 13)
        Me.Label_turndir.TabIndex = 13
        Me.Label_turndir.Text = "TurnDir"
        '
        'ComboBox_turndir
        '
        Me.ComboBox_turndir.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.BindingSource_settings, "turndir", True))
        Me.ComboBox_turndir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_turndir.FormattingEnabled = True
        Me.ComboBox_turndir.Items.AddRange(New Object() {"UP", "DOWN"})
        Me.ComboBox_turndir.Location = New System.Drawing.Point(90, 76)
        Me.ComboBox_turndir.Name = "ComboBox_turndir"
        Me.ComboBox_turndir.Size = New System.Drawing.Size(43, 21)
        Me.ComboBox_turndir.TabIndex = 14
        '
        'Label_sortcr
        '
        Me.Label_sortcr.AutoSize = True
        Me.Label_sortcr.Location = New System.Drawing.Point(95, 109)
        Me.Label_sortcr.Name = "Label_sortcr"
        Me.Label_sortcr.Size = New System.Drawing.Size(35, 13)
        Me.Label_sortcr.TabIndex = 15
        Me.Label_sortcr.Text = "Sortcr"
        '
        'TextBox_sortcr
        '
        Me.TextBox_sortcr.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource_settings, "sortcr", True))
        Me.TextBox_sortcr.Location = New System.Drawing.Point(98, 123)
        Me.TextBox_sortcr.Name = "TextBox_sortcr"
        Me.TextBox_sortcr.Size = New System.Drawing.Size(30, 20)
        Me.TextBox_sortcr.TabIndex = 16
        '
        'Settings_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(202, 157)
        Me.Controls.Add(Me.TextBox_sortcr)
        Me.Controls.Add(Me.Label_sortcr)
        Me.Controls.Add(Me.ComboBox_turndir)
        Me.Controls.Add(Me.Label_turndir)
        Me.Controls.Add(Me.Button_del)
        Me.Controls.Add(Me.Button_save)
        Me.Controls.Add(Me.TextBox_name)
        Me.Controls.Add(Me.Label_name)
        Me.Controls.Add(Me.TextBox_stop)
        Me.Controls.Add(Me.Label_stop)
        Me.Controls.Add(Me.TextBox_turn)
        Me.Controls.Add(Me.Label_turn)
        Me.Controls.Add(Me.TextBox_columns)
        Me.Controls.Add(Me.Label_columns)
        Me.Controls.Add(Me.Button_open)
        Me.Controls.Add(Me.ComboBox_product)
        Me.Controls.Add(Me.Label_product)
        Me.Name = "Settings_form"
        Me.Text = "Settings"
        CType(Me.BindingSource_listofsettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource_settings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_product As System.Windows.Forms.Label
    Friend WithEvents ComboBox_product As System.Windows.Forms.ComboBox
    Friend WithEvents Button_open As System.Windows.Forms.Button
    Friend WithEvents Label_columns As System.Windows.Forms.Label
    Friend WithEvents TextBox_columns As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_turn As System.Windows.Forms.TextBox
    Friend WithEvents Label_turn As System.Windows.Forms.Label
    Friend WithEvents TextBox_stop As System.Windows.Forms.TextBox
    Friend WithEvents Label_stop As System.Windows.Forms.Label
    Friend WithEvents Label_name As System.Windows.Forms.Label
    Friend WithEvents TextBox_name As System.Windows.Forms.TextBox
    Friend WithEvents Button_save As System.Windows.Forms.Button
    Friend WithEvents BindingSource_listofsettings As System.Windows.Forms.BindingSource
    Friend WithEvents Button_del As System.Windows.Forms.Button
    Friend WithEvents Label_turndir As System.Windows.Forms.Label
    Friend WithEvents ComboBox_turndir As System.Windows.Forms.ComboBox
    Friend WithEvents BindingSource_settings As System.Windows.Forms.BindingSource
    Friend WithEvents Label_sortcr As System.Windows.Forms.Label
    Friend WithEvents TextBox_sortcr As System.Windows.Forms.TextBox
End Class
