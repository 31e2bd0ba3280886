<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_neuesbild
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
        Me.breitelbl = New System.Windows.Forms.Label
        Me.breitenum1 = New System.Windows.Forms.NumericUpDown
        Me.hoehelbl = New System.Windows.Forms.Label
        Me.hoehenum1 = New System.Windows.Forms.NumericUpDown
        Me.farblbl = New System.Windows.Forms.Label
        Me.farbpic1 = New System.Windows.Forms.PictureBox
        Me.farbbut1 = New System.Windows.Forms.Button
        Me.okbut = New System.Windows.Forms.Button
        Me.abbrechenbut = New System.Windows.Forms.Button
        Me.colordlg1 = New System.Windows.Forms.ColorDialog
        Me.GroupBox1.SuspendLayout()
        CType(Me.breitenum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hoehenum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.farbpic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.breitelbl)
        Me.GroupBox1.Controls.Add(Me.breitenum1)
        Me.GroupBox1.Controls.Add(Me.hoehelbl)
        Me.GroupBox1.Controls.Add(Me.hoehenum1)
        Me.GroupBox1.Controls.Add(Me.farblbl)
        Me.GroupBox1.Controls.Add(Me.farbpic1)
        Me.GroupBox1.Controls.Add(Me.farbbut1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "New Image"
        '
        'breitelbl
        '
        Me.breitelbl.AutoSize = True
        Me.breitelbl.Location = New System.Drawing.Point(15, 24)
        Me.breitelbl.Name = "breitelbl"
        Me.breitelbl.Size = New System.Drawing.Size(38, 13)
        Me.breitelbl.TabIndex = 0
        Me.breitelbl.Text = "Width:"
        '
        'breitenum1
        '
        Me.breitenum1.Location = New System.Drawing.Point(110, 22)
        Me.breitenum1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.breitenum1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.breitenum1.Name = "breitenum1"
        Me.breitenum1.Size = New System.Drawing.Size(80, 20)
        Me.breitenum1.TabIndex = 1
        Me.breitenum1.Value = New Decimal(New Integer() {640, 0, 0, 0})
        '
        'hoehelbl
        '
        Me.hoehelbl.AutoSize = True
        Me.hoehelbl.Location = New System.Drawing.Point(15, 52)
        Me.hoehelbl.Name = "hoehelbl"
        Me.hoehelbl.Size = New System.Drawing.Size(41, 13)
        Me.hoehelbl.TabIndex = 2
        Me.hoehelbl.Text = "Height:"
        '
        'hoehenum1
        '
        Me.hoehenum1.Location = New System.Drawing.Point(110, 50)
        Me.hoehenum1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.hoehenum1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hoehenum1.Name = "hoehenum1"
        Me.hoehenum1.Size = New System.Drawing.Size(80, 20)
        Me.hoehenum1.TabIndex = 3
        Me.hoehenum1.Value = New Decimal(New Integer() {480, 0, 0, 0})
        '
        'farblbl
        '
        Me.farblbl.AutoSize = True
        Me.farblbl.Location = New System.Drawing.Point(15, 81)
        Me.farblbl.Name = "farblbl"
        Me.farblbl.Size = New System.Drawing.Size(68, 13)
        Me.farblbl.TabIndex = 4
        Me.farblbl.Text = "Background:"
        '
        'farbpic1
        '
        Me.farbpic1.BackColor = System.Drawing.Color.White
        Me.farbpic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.farbpic1.Location = New System.Drawing.Point(110, 78)
        Me.farbpic1.Name = "farbpic1"
        Me.farbpic1.Size = New System.Drawing.Size(40, 20)
        Me.farbpic1.TabIndex = 5
        Me.farbpic1.TabStop = False
        '
        'farbbut1
        '
        Me.farbbut1.Location = New System.Drawing.Point(160, 77)
        Me.farbbut1.Name = "farbbut1"
        Me.farbbut1.Size = New System.Drawing.Size(80, 23)
        Me.farbbut1.TabIndex = 6
        Me.farbbut1.Text = "Color..."
        Me.farbbut1.UseVisualStyleBackColor = True
        '
        'okbut
        '
        Me.okbut.Location = New System.Drawing.Point(193, 136)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(79, 23)
        Me.okbut.TabIndex = 1
        Me.okbut.Text = "OK"
        Me.okbut.UseVisualStyleBackColor = True
        '
        'abbrechenbut
        '
        Me.abbrechenbut.Location = New System.Drawing.Point(108, 136)
        Me.abbrechenbut.Name = "abbrechenbut"
        Me.abbrechenbut.Size = New System.Drawing.Size(79, 23)
        Me.abbrechenbut.TabIndex = 2
        Me.abbrechenbut.Text = "Cancel"
        Me.abbrechenbut.UseVisualStyleBackColor = True
        '
        'form_neuesbild
        '
        Me.AcceptButton = Me.okbut
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.abbrechenbut
        Me.ClientSize = New System.Drawing.Size(284, 171)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.okbut)
        Me.Controls.Add(Me.abbrechenbut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_neuesbild"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Image"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.breitenum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hoehenum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.farbpic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents breitelbl As System.Windows.Forms.Label
    Friend WithEvents breitenum1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents hoehelbl As System.Windows.Forms.Label
    Friend WithEvents hoehenum1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents farblbl As System.Windows.Forms.Label
    Friend WithEvents farbpic1 As System.Windows.Forms.PictureBox
    Friend WithEvents farbbut1 As System.Windows.Forms.Button
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents abbrechenbut As System.Windows.Forms.Button
    Friend WithEvents colordlg1 As System.Windows.Forms.ColorDialog
End Class
