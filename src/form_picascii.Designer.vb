<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_picascii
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.columnsvalue = New System.Windows.Forms.NumericUpDown
        Me.rowsvalue = New System.Windows.Forms.NumericUpDown
        Me.thresholdvalue = New System.Windows.Forms.NumericUpDown
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        CType(Me.columnsvalue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rowsvalue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.thresholdvalue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.columnsvalue)
        Me.GroupBox1.Controls.Add(Me.rowsvalue)
        Me.GroupBox1.Controls.Add(Me.thresholdvalue)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 52)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Columns:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(160, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Rows:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(290, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Threshold:"
        '
        'columnsvalue
        '
        Me.columnsvalue.Location = New System.Drawing.Point(75, 20)
        Me.columnsvalue.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.columnsvalue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.columnsvalue.Name = "columnsvalue"
        Me.columnsvalue.Size = New System.Drawing.Size(60, 20)
        Me.columnsvalue.TabIndex = 4
        Me.columnsvalue.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'rowsvalue
        '
        Me.rowsvalue.Location = New System.Drawing.Point(205, 20)
        Me.rowsvalue.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.rowsvalue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.rowsvalue.Name = "rowsvalue"
        Me.rowsvalue.Size = New System.Drawing.Size(60, 20)
        Me.rowsvalue.TabIndex = 5
        Me.rowsvalue.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'thresholdvalue
        '
        Me.thresholdvalue.Location = New System.Drawing.Point(355, 20)
        Me.thresholdvalue.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.thresholdvalue.Name = "thresholdvalue"
        Me.thresholdvalue.Size = New System.Drawing.Size(60, 20)
        Me.thresholdvalue.TabIndex = 6
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 6.75!)
        Me.TextBox1.Location = New System.Drawing.Point(12, 72)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(536, 300)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.WordWrap = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(469, 385)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Convert"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(384, 385)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Save..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 385)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(79, 23)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "txt"
        Me.SaveFileDialog1.Filter = "Text (*.txt)|*.txt"
        '
        'form_picascii
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 420)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_picascii"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Image to ASCII"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.columnsvalue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rowsvalue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.thresholdvalue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents columnsvalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents rowsvalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents thresholdvalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
