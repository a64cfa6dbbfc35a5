<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_form
    Inherits System.Windows.Forms.Form

    'Formuläröverlagringen tar bort komponenternas rengöring.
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

    'Krävs av Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBS: följande procedur krävs av Windows Form Designer
    'Det kan ändras med Windows Form Designer.  
    'Ändra inte i kodredigeraren.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_form))
        Me.cmb_korttyp = New System.Windows.Forms.ComboBox()
        Me.BindingSource_setting = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbl_korttyp = New System.Windows.Forms.Label()
        Me.lbl_input = New System.Windows.Forms.Label()
        Me.txt_input = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn_store_params = New System.Windows.Forms.Button()
        Me.Dyninp_FlowLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button_clear = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lbl_output = New System.Windows.Forms.Label()
        Me.ListView_out = New System.Windows.Forms.ListView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button_save_settings = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button_quest = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_kopiera = New System.Windows.Forms.Button()
        Me.btn_run = New System.Windows.Forms.Button()
        CType(Me.BindingSource_setting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmb_korttyp
        '
        Me.cmb_korttyp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmb_korttyp.DataSource = Me.BindingSource_setting
        Me.cmb_korttyp.DisplayMember = "namn"
        Me.cmb_korttyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_korttyp.FormattingEnabled = True
        Me.cmb_korttyp.Location = New System.Drawing.Point(12, 16)
        Me.cmb_korttyp.Name = "cmb_korttyp"
        Me.cmb_korttyp.Size = New System.Drawing.Size(126, 21)
        Me.cmb_korttyp.TabIndex = 0
        Me.cmb_korttyp.ValueMember = "typ"
        '
        'BindingSource_setting
        '
        Me.BindingSource_setting.DataSource = GetType(Modsort.Settings)
        '
        'lbl_korttyp
        '
        Me.lbl_korttyp.AutoSize = True
        Me.lbl_korttyp.BackColor = System.Drawing.Color.Transparent
        Me.lbl_korttyp.Location = New System.Drawing.Point(9, 0)
        Me.lbl_korttyp.Name = "lbl_korttyp"
        Me.lbl_korttyp.Size = New System.Drawing.Size(67, 13)
        Me.lbl_korttyp.TabIndex = 1
        Me.lbl_korttyp.Text = "Type of card"
        '
        'lbl_input
        '
        Me.lbl_input.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_input.AutoSize = True
        Me.lbl_input.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_input.Location = New System.Drawing.Point(52, 9)
        Me.lbl_input.Name = "lbl_input"
        Me.lbl_input.Size = New System.Drawing.Size(54, 24)
        Me.lbl_input.TabIndex = 2
        Me.lbl_input.Text = "Input"
        '
        'txt_input
        '
        Me.txt_input.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_input.Location = New System.Drawing.Point(3, 145)
        Me.txt_input.MaxLength = 0
        Me.txt_input.Multiline = True
        Me.txt_input.Name = "txt_input"
        Me.TableLayoutPanel1.SetRowSpan(Me.txt_input, 2)
        Me.txt_input.Size = New System.Drawing.Size(302, 430)
        Me.txt_input.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33332!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_input, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Dyninp_FlowLayoutPanel, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ListView_out, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 1, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(925, 578)
        Me.TableLayoutPanel1.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 3)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btn_store_params)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(919, 42)
        Me.Panel1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(158, 26)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'btn_store_params
        '
        Me.btn_store_params.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn_store_params.Location = New System.Drawing.Point(793, 6)
        Me.btn_store_params.Name = "btn_store_params"
        Me.btn_store_params.Size = New System.Drawing.Size(117, 25)
        Me.btn_store_params.TabIndex = 2
        Me.btn_store_params.Text = "Settings"
        Me.btn_store_params.UseVisualStyleBackColor = True
        Me.btn_store_params.Visible = False
        '
        'Dyninp_FlowLayoutPanel
        '
        Me.Dyninp_FlowLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dyninp_FlowLayoutPanel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Dyninp_FlowLayoutPanel.Location = New System.Drawing.Point(311, 145)
        Me.Dyninp_FlowLayoutPanel.Name = "Dyninp_FlowLayoutPanel"
        Me.Dyninp_FlowLayoutPanel.Size = New System.Drawing.Size(302, 380)
        Me.Dyninp_FlowLayoutPanel.TabIndex = 16
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel2.Controls.Add(Me.Button_clear)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.lbl_output)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(619, 101)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(303, 38)
        Me.Panel2.TabIndex = 18
        '
        'Button_clear
        '
        Me.Button_clear.BackColor = System.Drawing.SystemColors.Control
        Me.Button_clear.Location = New System.Drawing.Point(212, 10)
        Me.Button_clear.Name = "Button_clear"
        Me.Button_clear.Size = New System.Drawing.Size(81, 21)
        Me.Button_clear.TabIndex = 7
        Me.Button_clear.Text = "Clear"
        Me.Button_clear.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(14, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(34, 28)
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'lbl_output
        '
        Me.lbl_output.AutoSize = True
        Me.lbl_output.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_output.Location = New System.Drawing.Point(52, 9)
        Me.lbl_output.Name = "lbl_output"
        Me.lbl_output.Size = New System.Drawing.Size(70, 24)
        Me.lbl_output.TabIndex = 4
        Me.lbl_output.Text = "Output"
        '
        'ListView_out
        '
        Me.ListView_out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_out.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListView_out.Location = New System.Drawing.Point(619, 145)
        Me.ListView_out.Name = "ListView_out"
        Me.TableLayoutPanel1.SetRowSpan(Me.ListView_out, 2)
        Me.ListView_out.Size = New System.Drawing.Size(303, 430)
        Me.ListView_out.TabIndex = 19
        Me.ListView_out.UseCompatibleStateImageBehavior = False
        Me.ListView_out.View = System.Windows.Forms.View.Details
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button_save_settings)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(311, 101)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(302, 38)
        Me.Panel3.TabIndex = 20
        '
        'Button_save_settings
        '
        Me.Button_save_settings.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button_save_settings.Location = New System.Drawing.Point(110, 7)
        Me.Button_save_settings.Name = "Button_save_settings"
        Me.Button_save_settings.Size = New System.Drawing.Size(82, 25)
        Me.Button_save_settings.TabIndex = 18
        Me.Button_save_settings.Text = "Save settings"
        Me.Button_save_settings.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Controls.Add(Me.lbl_input)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 101)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(302, 38)
        Me.Panel4.TabIndex = 21
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(13, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(36, 32)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lbl_korttyp)
        Me.Panel5.Controls.Add(Me.cmb_korttyp)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 51)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(302, 44)
        Me.Panel5.TabIndex = 22
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Button_quest)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(619, 51)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(303, 44)
        Me.Panel6.TabIndex = 23
        '
        'Button_quest
        '
        Me.Button_quest.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button_quest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_quest.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_quest.Location = New System.Drawing.Point(221, 9)
        Me.Button_quest.Name = "Button_quest"
        Me.Button_quest.Size = New System.Drawing.Size(73, 24)
        Me.Button_quest.TabIndex = 19
        Me.Button_quest.Text = "Help ?"
        Me.Button_quest.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button_kopiera)
        Me.Panel7.Controls.Add(Me.btn_run)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(311, 531)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(302, 44)
        Me.Panel7.TabIndex = 24
        '
        'Button_kopiera
        '
        Me.Button_kopiera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_kopiera.BackColor = System.Drawing.SystemColors.Control
        Me.Button_kopiera.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_kopiera.Location = New System.Drawing.Point(220, 16)
        Me.Button_kopiera.Name = "Button_kopiera"
        Me.Button_kopiera.Size = New System.Drawing.Size(79, 25)
        Me.Button_kopiera.TabIndex = 16
        Me.Button_kopiera.Text = "Copy"
        Me.Button_kopiera.UseVisualStyleBackColor = False
        '
        'btn_run
        '
        Me.btn_run.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_run.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_run.Location = New System.Drawing.Point(98, 3)
        Me.btn_run.Name = "btn_run"
        Me.btn_run.Size = New System.Drawing.Size(107, 41)
        Me.btn_run.TabIndex = 15
        Me.btn_run.Text = "Sort"
        Me.btn_run.UseVisualStyleBackColor = True
        '
        'Main_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 578)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(686, 437)
        Me.Name = "Main_form"
        Me.Text = "LANBEVEL "
        CType(Me.BindingSource_setting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmb_korttyp As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_korttyp As System.Windows.Forms.Label
    Friend WithEvents lbl_input As System.Windows.Forms.Label
    Friend WithEvents txt_input As System.Windows.Forms.TextBox
    Friend WithEvents BindingSource_setting As System.Windows.Forms.BindingSource
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Dyninp_FlowLayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btn_store_params As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_output As System.Windows.Forms.Label
    Friend WithEvents ListView_out As System.Windows.Forms.ListView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button_quest As System.Windows.Forms.Button
    Friend WithEvents Button_save_settings As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Button_clear As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Button_kopiera As System.Windows.Forms.Button
    Friend WithEvents btn_run As System.Windows.Forms.Button

End Class
