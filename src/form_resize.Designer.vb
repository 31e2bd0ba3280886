<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_resize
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.aufllbl = New System.Windows.Forms.Label()
        Me.hoehelbl = New System.Windows.Forms.Label()
        Me.breitelbl = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.resolutionvalue = New System.Windows.Forms.NumericUpDown()
        Me.resolutionlbl = New System.Windows.Forms.Label()
        Me.heightvalue1 = New System.Windows.Forms.NumericUpDown()
        Me.widthvalue1 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.resolutionvalue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.heightvalue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.widthvalue1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1.Location = New System.Drawing.Point(281, 196)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Apply"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button2.Location = New System.Drawing.Point(12, 196)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(96, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.aufllbl)
        Me.GroupBox1.Controls.Add(Me.hoehelbl)
        Me.GroupBox1.Controls.Add(Me.breitelbl)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(159, 169)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Current"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(124, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "dpi"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(124, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 13)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Pixel"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(124, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Pixel"
        '
        'aufllbl
        '
        Me.aufllbl.AutoSize = True
        Me.aufllbl.Location = New System.Drawing.Point(75, 75)
        Me.aufllbl.Name = "aufllbl"
        Me.aufllbl.Size = New System.Drawing.Size(10, 13)
        Me.aufllbl.TabIndex = 6
        Me.aufllbl.Text = "-"
        '
        'hoehelbl
        '
        Me.hoehelbl.AutoSize = True
        Me.hoehelbl.Location = New System.Drawing.Point(75, 55)
        Me.hoehelbl.Name = "hoehelbl"
        Me.hoehelbl.Size = New System.Drawing.Size(10, 13)
        Me.hoehelbl.TabIndex = 5
        Me.hoehelbl.Text = "-"
        '
        'breitelbl
        '
        Me.breitelbl.AutoSize = True
        Me.breitelbl.Location = New System.Drawing.Point(75, 35)
        Me.breitelbl.Name = "breitelbl"
        Me.breitelbl.Size = New System.Drawing.Size(10, 13)
        Me.breitelbl.TabIndex = 4
        Me.breitelbl.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Resolution:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Height:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Width:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.resolutionvalue)
        Me.GroupBox2.Controls.Add(Me.resolutionlbl)
        Me.GroupBox2.Controls.Add(Me.heightvalue1)
        Me.GroupBox2.Controls.Add(Me.widthvalue1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(177, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 169)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Changed"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(153, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "dpi"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(153, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Pixel"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(153, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Pixel"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Location = New System.Drawing.Point(16, 116)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(130, 1)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Pixel"})
        Me.ComboBox1.Location = New System.Drawing.Point(20, 29)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 6
        Me.ComboBox1.Text = "Pixel"
        '
        'resolutionvalue
        '
        Me.resolutionvalue.Location = New System.Drawing.Point(87, 126)
        Me.resolutionvalue.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.resolutionvalue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.resolutionvalue.Name = "resolutionvalue"
        Me.resolutionvalue.Size = New System.Drawing.Size(60, 20)
        Me.resolutionvalue.TabIndex = 5
        Me.resolutionvalue.Value = New Decimal(New Integer() {96, 0, 0, 0})
        '
        'resolutionlbl
        '
        Me.resolutionlbl.AutoSize = True
        Me.resolutionlbl.Location = New System.Drawing.Point(13, 128)
        Me.resolutionlbl.Name = "resolutionlbl"
        Me.resolutionlbl.Size = New System.Drawing.Size(60, 13)
        Me.resolutionlbl.TabIndex = 4
        Me.resolutionlbl.Text = "Resolution:"
        '
        'heightvalue1
        '
        Me.heightvalue1.Location = New System.Drawing.Point(87, 90)
        Me.heightvalue1.Maximum = New Decimal(New Integer() {1080, 0, 0, 0})
        Me.heightvalue1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.heightvalue1.Name = "heightvalue1"
        Me.heightvalue1.Size = New System.Drawing.Size(60, 20)
        Me.heightvalue1.TabIndex = 3
        Me.heightvalue1.Value = New Decimal(New Integer() {768, 0, 0, 0})
        '
        'widthvalue1
        '
        Me.widthvalue1.Location = New System.Drawing.Point(87, 64)
        Me.widthvalue1.Maximum = New Decimal(New Integer() {1920, 0, 0, 0})
        Me.widthvalue1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.widthvalue1.Name = "widthvalue1"
        Me.widthvalue1.Size = New System.Drawing.Size(60, 20)
        Me.widthvalue1.TabIndex = 2
        Me.widthvalue1.Value = New Decimal(New Integer() {1024, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Height:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Width:"
        '
        'form_resize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 231)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_resize"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resize"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.resolutionvalue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.heightvalue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.widthvalue1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents resolutionvalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents resolutionlbl As System.Windows.Forms.Label
    Friend WithEvents heightvalue1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents widthvalue1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents aufllbl As System.Windows.Forms.Label
    Friend WithEvents hoehelbl As System.Windows.Forms.Label
    Friend WithEvents breitelbl As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
