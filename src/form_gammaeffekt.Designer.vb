<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_gammaeffekt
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
        Me.tb1 = New System.Windows.Forms.TrackBar
        Me.text2lbl = New System.Windows.Forms.Label
        Me.text1lbl = New System.Windows.Forms.Label
        Me.okbut = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.tb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tb1)
        Me.GroupBox1.Controls.Add(Me.text2lbl)
        Me.GroupBox1.Controls.Add(Me.text1lbl)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 124)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'tb1
        '
        Me.tb1.LargeChange = 2
        Me.tb1.Location = New System.Drawing.Point(23, 37)
        Me.tb1.Maximum = 20
        Me.tb1.Name = "tb1"
        Me.tb1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tb1.Size = New System.Drawing.Size(270, 45)
        Me.tb1.TabIndex = 9
        Me.tb1.Value = 10
        '
        'text2lbl
        '
        Me.text2lbl.AutoSize = True
        Me.text2lbl.Location = New System.Drawing.Point(261, 85)
        Me.text2lbl.Name = "text2lbl"
        Me.text2lbl.Size = New System.Drawing.Size(31, 13)
        Me.text2lbl.TabIndex = 11
        Me.text2lbl.Text = "More"
        '
        'text1lbl
        '
        Me.text1lbl.AutoSize = True
        Me.text1lbl.Location = New System.Drawing.Point(20, 85)
        Me.text1lbl.Name = "text1lbl"
        Me.text1lbl.Size = New System.Drawing.Size(29, 13)
        Me.text1lbl.TabIndex = 10
        Me.text1lbl.Text = "Less"
        '
        'okbut
        '
        Me.okbut.Location = New System.Drawing.Point(248, 150)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(79, 23)
        Me.okbut.TabIndex = 18
        Me.okbut.Text = "Apply"
        Me.okbut.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(163, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 23)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Restore"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'form_gammaeffekt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 185)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.okbut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_gammaeffekt"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gamma"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb1 As System.Windows.Forms.TrackBar
    Friend WithEvents text2lbl As System.Windows.Forms.Label
    Friend WithEvents text1lbl As System.Windows.Forms.Label
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
