<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_gifhandler
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.picbox1 = New System.Windows.Forms.Panel
        Me.framelbl1 = New System.Windows.Forms.Label
        Me.framecombo1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.pathlbl1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.savedlg1 = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picbox1)
        Me.GroupBox1.Location = New System.Drawing.Point(167, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(206, 212)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Preview"
        '
        'picbox1
        '
        Me.picbox1.AutoScroll = True
        Me.picbox1.BackColor = System.Drawing.Color.White
        Me.picbox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picbox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picbox1.Location = New System.Drawing.Point(8, 17)
        Me.picbox1.Name = "picbox1"
        Me.picbox1.Size = New System.Drawing.Size(190, 187)
        Me.picbox1.TabIndex = 1
        '
        'framelbl1
        '
        Me.framelbl1.AutoSize = True
        Me.framelbl1.Location = New System.Drawing.Point(12, 22)
        Me.framelbl1.Name = "framelbl1"
        Me.framelbl1.Size = New System.Drawing.Size(44, 13)
        Me.framelbl1.TabIndex = 1
        Me.framelbl1.Text = "Frames:"
        '
        'framecombo1
        '
        Me.framecombo1.FormattingEnabled = True
        Me.framecombo1.Location = New System.Drawing.Point(15, 68)
        Me.framecombo1.Name = "framecombo1"
        Me.framecombo1.Size = New System.Drawing.Size(51, 21)
        Me.framecombo1.TabIndex = 0
        Me.framecombo1.TabStop = False
        Me.framecombo1.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Selected Frame:"
        '
        'pathlbl1
        '
        Me.pathlbl1.Location = New System.Drawing.Point(9, 104)
        Me.pathlbl1.Name = "pathlbl1"
        Me.pathlbl1.Size = New System.Drawing.Size(149, 113)
        Me.pathlbl1.TabIndex = 2
        Me.pathlbl1.Text = "Path"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(298, 232)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 232)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(200, 232)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(92, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Export Frame..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'savedlg1
        '
        Me.savedlg1.Filter = "BMP (*.bmp)|*.bmp|JPG (*.jpg)|*.jpg|GIF (*.gif)|*.gif|PNG (*.png)|*.png"
        '
        'form_gifhandler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 265)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pathlbl1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.framecombo1)
        Me.Controls.Add(Me.framelbl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_gifhandler"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Frame"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents framelbl1 As System.Windows.Forms.Label
    Friend WithEvents framecombo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pathlbl1 As System.Windows.Forms.Label
    Friend WithEvents picbox1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents savedlg1 As System.Windows.Forms.SaveFileDialog
End Class
