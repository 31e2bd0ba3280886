<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_mobiledevice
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
        Me.sizelbl = New System.Windows.Forms.Label
        Me.sizecombo1 = New System.Windows.Forms.ComboBox
        Me.exportbut = New System.Windows.Forms.Button
        Me.closebut = New System.Windows.Forms.Button
        Me.savedlg1 = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.sizelbl)
        Me.GroupBox1.Controls.Add(Me.sizecombo1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 62)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mobile Device"
        '
        'sizelbl
        '
        Me.sizelbl.AutoSize = True
        Me.sizelbl.Location = New System.Drawing.Point(15, 27)
        Me.sizelbl.Name = "sizelbl"
        Me.sizelbl.Size = New System.Drawing.Size(67, 13)
        Me.sizelbl.TabIndex = 0
        Me.sizelbl.Text = "Screen size:"
        '
        'sizecombo1
        '
        Me.sizecombo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.sizecombo1.Items.AddRange(New Object() {"128 x 128", "128 x 160", "176 x 208", "176 x 220", "240 x 320", "320 x 240", "320 x 480", "480 x 800", "640 x 960"})
        Me.sizecombo1.Location = New System.Drawing.Point(110, 24)
        Me.sizecombo1.Name = "sizecombo1"
        Me.sizecombo1.Size = New System.Drawing.Size(130, 21)
        Me.sizecombo1.TabIndex = 1
        Me.sizecombo1.SelectedIndex = 4
        '
        'exportbut
        '
        Me.exportbut.Location = New System.Drawing.Point(108, 86)
        Me.exportbut.Name = "exportbut"
        Me.exportbut.Size = New System.Drawing.Size(79, 23)
        Me.exportbut.TabIndex = 1
        Me.exportbut.Text = "Export..."
        Me.exportbut.UseVisualStyleBackColor = True
        '
        'closebut
        '
        Me.closebut.Location = New System.Drawing.Point(193, 86)
        Me.closebut.Name = "closebut"
        Me.closebut.Size = New System.Drawing.Size(79, 23)
        Me.closebut.TabIndex = 2
        Me.closebut.Text = "Close"
        Me.closebut.UseVisualStyleBackColor = True
        '
        'savedlg1
        '
        Me.savedlg1.Filter = "JPEG (*.jpg)|*.jpg"
        '
        'form_mobiledevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 121)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.exportbut)
        Me.Controls.Add(Me.closebut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_mobiledevice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export for Mobile Devices"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sizelbl As System.Windows.Forms.Label
    Friend WithEvents sizecombo1 As System.Windows.Forms.ComboBox
    Friend WithEvents exportbut As System.Windows.Forms.Button
    Friend WithEvents closebut As System.Windows.Forms.Button
    Friend WithEvents savedlg1 As System.Windows.Forms.SaveFileDialog
End Class
