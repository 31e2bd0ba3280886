<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_edgedetect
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.numbar2 = New System.Windows.Forms.NumericUpDown
        Me.numbar1 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cancelbut1 = New System.Windows.Forms.Button
        Me.applybut1 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numbar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 98)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Algorithm"
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"Quick", "Convolution", "Diffrence", "Homogenity", "Vertical", "Horizontal"})
        Me.ComboBox1.Location = New System.Drawing.Point(66, 39)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(199, 21)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.Text = "(none selected)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.numbar2)
        Me.GroupBox2.Controls.Add(Me.numbar1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 116)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 105)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Values"
        '
        'numbar2
        '
        Me.numbar2.Enabled = False
        Me.numbar2.Location = New System.Drawing.Point(177, 63)
        Me.numbar2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numbar2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numbar2.Name = "numbar2"
        Me.numbar2.Size = New System.Drawing.Size(65, 20)
        Me.numbar2.TabIndex = 3
        Me.numbar2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numbar2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numbar1
        '
        Me.numbar1.Enabled = False
        Me.numbar1.Location = New System.Drawing.Point(177, 28)
        Me.numbar1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numbar1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numbar1.Name = "numbar1"
        Me.numbar1.Size = New System.Drawing.Size(65, 20)
        Me.numbar1.TabIndex = 2
        Me.numbar1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numbar1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Type:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Threshold:"
        '
        'cancelbut1
        '
        Me.cancelbut1.Location = New System.Drawing.Point(12, 243)
        Me.cancelbut1.Name = "cancelbut1"
        Me.cancelbut1.Size = New System.Drawing.Size(75, 23)
        Me.cancelbut1.TabIndex = 2
        Me.cancelbut1.Text = "Cancel"
        Me.cancelbut1.UseVisualStyleBackColor = True
        '
        'applybut1
        '
        Me.applybut1.Location = New System.Drawing.Point(267, 243)
        Me.applybut1.Name = "applybut1"
        Me.applybut1.Size = New System.Drawing.Size(75, 23)
        Me.applybut1.TabIndex = 3
        Me.applybut1.Text = "Apply"
        Me.applybut1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(186, 243)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Restore"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'form_edgedetect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 283)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.applybut1)
        Me.Controls.Add(Me.cancelbut1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_edgedetect"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edge Dectect"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numbar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numbar2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numbar1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cancelbut1 As System.Windows.Forms.Button
    Friend WithEvents applybut1 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
