<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_transform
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
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.winkelvalue = New System.Windows.Forms.NumericUpDown
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.xratiovalue = New System.Windows.Forms.NumericUpDown
        Me.yratiovalue = New System.Windows.Forms.NumericUpDown
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.x0value = New System.Windows.Forms.NumericUpDown
        Me.y0value = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.x1value = New System.Windows.Forms.NumericUpDown
        Me.y1value = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.x2value = New System.Windows.Forms.NumericUpDown
        Me.y2value = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.x3value = New System.Windows.Forms.NumericUpDown
        Me.y3value = New System.Windows.Forms.NumericUpDown
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.bg1 = New System.ComponentModel.BackgroundWorker
        Me.GroupBox1.SuspendLayout()
        CType(Me.winkelvalue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xratiovalue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yratiovalue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.x0value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.y0value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.x1value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.y1value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.x2value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.y2value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.x3value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.y3value, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.winkelvalue)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.xratiovalue)
        Me.GroupBox1.Controls.Add(Me.yratiovalue)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.x0value)
        Me.GroupBox1.Controls.Add(Me.y0value)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.x1value)
        Me.GroupBox1.Controls.Add(Me.y1value)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.x2value)
        Me.GroupBox1.Controls.Add(Me.y2value)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.x3value)
        Me.GroupBox1.Controls.Add(Me.y3value)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(365, 220)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 25)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Rotate"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(120, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Angle:"
        '
        'winkelvalue
        '
        Me.winkelvalue.Location = New System.Drawing.Point(200, 25)
        Me.winkelvalue.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.winkelvalue.Minimum = New Decimal(New Integer() {360, 0, 0, -2147483648})
        Me.winkelvalue.Name = "winkelvalue"
        Me.winkelvalue.Size = New System.Drawing.Size(60, 20)
        Me.winkelvalue.TabIndex = 3
        Me.winkelvalue.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(15, 55)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.Text = "Stretch"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(120, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "x / y ratio:"
        '
        'xratiovalue
        '
        Me.xratiovalue.DecimalPlaces = 2
        Me.xratiovalue.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.xratiovalue.Location = New System.Drawing.Point(200, 55)
        Me.xratiovalue.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.xratiovalue.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.xratiovalue.Name = "xratiovalue"
        Me.xratiovalue.Size = New System.Drawing.Size(60, 20)
        Me.xratiovalue.TabIndex = 6
        Me.xratiovalue.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'yratiovalue
        '
        Me.yratiovalue.DecimalPlaces = 2
        Me.yratiovalue.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.yratiovalue.Location = New System.Drawing.Point(270, 55)
        Me.yratiovalue.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.yratiovalue.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.yratiovalue.Name = "yratiovalue"
        Me.yratiovalue.Size = New System.Drawing.Size(60, 20)
        Me.yratiovalue.TabIndex = 7
        Me.yratiovalue.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(15, 85)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton3.TabIndex = 8
        Me.RadioButton3.Text = "Corners (x / y)"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Top left:"
        '
        'x0value
        '
        Me.x0value.Location = New System.Drawing.Point(200, 110)
        Me.x0value.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.x0value.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.x0value.Name = "x0value"
        Me.x0value.Size = New System.Drawing.Size(60, 20)
        Me.x0value.TabIndex = 10
        '
        'y0value
        '
        Me.y0value.Location = New System.Drawing.Point(270, 110)
        Me.y0value.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.y0value.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.y0value.Name = "y0value"
        Me.y0value.Size = New System.Drawing.Size(60, 20)
        Me.y0value.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Top right:"
        '
        'x1value
        '
        Me.x1value.Location = New System.Drawing.Point(200, 135)
        Me.x1value.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.x1value.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.x1value.Name = "x1value"
        Me.x1value.Size = New System.Drawing.Size(60, 20)
        Me.x1value.TabIndex = 13
        '
        'y1value
        '
        Me.y1value.Location = New System.Drawing.Point(270, 135)
        Me.y1value.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.y1value.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.y1value.Name = "y1value"
        Me.y1value.Size = New System.Drawing.Size(60, 20)
        Me.y1value.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Bottom right:"
        '
        'x2value
        '
        Me.x2value.Location = New System.Drawing.Point(200, 160)
        Me.x2value.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.x2value.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.x2value.Name = "x2value"
        Me.x2value.Size = New System.Drawing.Size(60, 20)
        Me.x2value.TabIndex = 16
        '
        'y2value
        '
        Me.y2value.Location = New System.Drawing.Point(270, 160)
        Me.y2value.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.y2value.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.y2value.Name = "y2value"
        Me.y2value.Size = New System.Drawing.Size(60, 20)
        Me.y2value.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Bottom left:"
        '
        'x3value
        '
        Me.x3value.Location = New System.Drawing.Point(200, 185)
        Me.x3value.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.x3value.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.x3value.Name = "x3value"
        Me.x3value.Size = New System.Drawing.Size(60, 20)
        Me.x3value.TabIndex = 19
        '
        'y3value
        '
        Me.y3value.Location = New System.Drawing.Point(270, 185)
        Me.y3value.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.y3value.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.y3value.Name = "y3value"
        Me.y3value.Size = New System.Drawing.Size(60, 20)
        Me.y3value.TabIndex = 20
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 242)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(365, 20)
        Me.ProgressBar1.TabIndex = 21
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(298, 272)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Apply"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(213, 272)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 23)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "Restore"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 272)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(79, 23)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(97, 272)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(79, 23)
        Me.Button4.TabIndex = 25
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'bg1
        '
        Me.bg1.WorkerReportsProgress = True
        Me.bg1.WorkerSupportsCancellation = True
        '
        'form_transform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 307)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_transform"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "3D Transform"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.winkelvalue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xratiovalue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yratiovalue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.x0value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.y0value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.x1value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.y1value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.x2value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.y2value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.x3value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.y3value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents winkelvalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents xratiovalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents yratiovalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents x0value As System.Windows.Forms.NumericUpDown
    Friend WithEvents y0value As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents x1value As System.Windows.Forms.NumericUpDown
    Friend WithEvents y1value As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents x2value As System.Windows.Forms.NumericUpDown
    Friend WithEvents y2value As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents x3value As System.Windows.Forms.NumericUpDown
    Friend WithEvents y3value As System.Windows.Forms.NumericUpDown
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents bg1 As System.ComponentModel.BackgroundWorker
End Class
