<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_bitmapdifference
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
        Me.previewbox1 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.previewbox2 = New System.Windows.Forms.PictureBox
        Me.opendlg1 = New System.Windows.Forms.OpenFileDialog
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.generatebut1 = New System.Windows.Forms.Button
        Me.closebut1 = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        CType(Me.previewbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.previewbox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'previewbox1
        '
        Me.previewbox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.previewbox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.previewbox1.Location = New System.Drawing.Point(25, 12)
        Me.previewbox1.Name = "previewbox1"
        Me.previewbox1.Size = New System.Drawing.Size(129, 113)
        Me.previewbox1.TabIndex = 0
        Me.previewbox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(25, 131)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(129, 22)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Open"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(190, 131)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(129, 22)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Open"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'previewbox2
        '
        Me.previewbox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.previewbox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.previewbox2.Location = New System.Drawing.Point(190, 12)
        Me.previewbox2.Name = "previewbox2"
        Me.previewbox2.Size = New System.Drawing.Size(129, 113)
        Me.previewbox2.TabIndex = 2
        Me.previewbox2.TabStop = False
        '
        'opendlg1
        '
        Me.opendlg1.Filter = "All Files (*.*)|*.*"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Silver
        Me.PictureBox3.Location = New System.Drawing.Point(12, 199)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(317, 1)
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'generatebut1
        '
        Me.generatebut1.Location = New System.Drawing.Point(244, 212)
        Me.generatebut1.Name = "generatebut1"
        Me.generatebut1.Size = New System.Drawing.Size(75, 23)
        Me.generatebut1.TabIndex = 5
        Me.generatebut1.Text = "Generate"
        Me.generatebut1.UseVisualStyleBackColor = True
        '
        'closebut1
        '
        Me.closebut1.Location = New System.Drawing.Point(25, 212)
        Me.closebut1.Name = "closebut1"
        Me.closebut1.Size = New System.Drawing.Size(75, 23)
        Me.closebut1.TabIndex = 6
        Me.closebut1.Text = "Close"
        Me.closebut1.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(25, 169)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(294, 16)
        Me.ProgressBar1.TabIndex = 7
        '
        'form_bitmapdifference
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(341, 247)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.closebut1)
        Me.Controls.Add(Me.generatebut1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.previewbox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.previewbox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_bitmapdifference"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bitmap Difference"
        Me.TopMost = True
        CType(Me.previewbox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.previewbox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents previewbox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents previewbox2 As System.Windows.Forms.PictureBox
    Friend WithEvents opendlg1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents generatebut1 As System.Windows.Forms.Button
    Friend WithEvents closebut1 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
