<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_iconselect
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
        Me.okbut1 = New System.Windows.Forms.Button
        Me.largebut1 = New System.Windows.Forms.Button
        Me.smallbut1 = New System.Windows.Forms.Button
        Me.markpiclarge1 = New System.Windows.Forms.PictureBox
        Me.markpicsmall1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.markpiclarge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.markpicsmall1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.smallbut1)
        Me.GroupBox1.Controls.Add(Me.largebut1)
        Me.GroupBox1.Controls.Add(Me.markpiclarge1)
        Me.GroupBox1.Controls.Add(Me.markpicsmall1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 77)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Icons"
        '
        'okbut1
        '
        Me.okbut1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.okbut1.Location = New System.Drawing.Point(50, 102)
        Me.okbut1.Name = "okbut1"
        Me.okbut1.Size = New System.Drawing.Size(75, 23)
        Me.okbut1.TabIndex = 1
        Me.okbut1.Text = "OK"
        Me.okbut1.UseVisualStyleBackColor = True
        '
        'largebut1
        '
        Me.largebut1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.largebut1.Location = New System.Drawing.Point(84, 25)
        Me.largebut1.Name = "largebut1"
        Me.largebut1.Size = New System.Drawing.Size(36, 36)
        Me.largebut1.TabIndex = 2
        Me.largebut1.UseVisualStyleBackColor = True
        '
        'smallbut1
        '
        Me.smallbut1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.smallbut1.Location = New System.Drawing.Point(31, 33)
        Me.smallbut1.Name = "smallbut1"
        Me.smallbut1.Size = New System.Drawing.Size(20, 20)
        Me.smallbut1.TabIndex = 3
        Me.smallbut1.UseVisualStyleBackColor = True
        '
        'markpiclarge1
        '
        Me.markpiclarge1.BackColor = System.Drawing.Color.DarkRed
        Me.markpiclarge1.Location = New System.Drawing.Point(82, 23)
        Me.markpiclarge1.Name = "markpiclarge1"
        Me.markpiclarge1.Size = New System.Drawing.Size(40, 40)
        Me.markpiclarge1.TabIndex = 4
        Me.markpiclarge1.TabStop = False
        '
        'markpicsmall1
        '
        Me.markpicsmall1.BackColor = System.Drawing.Color.DarkRed
        Me.markpicsmall1.Location = New System.Drawing.Point(29, 31)
        Me.markpicsmall1.Name = "markpicsmall1"
        Me.markpicsmall1.Size = New System.Drawing.Size(24, 24)
        Me.markpicsmall1.TabIndex = 5
        Me.markpicsmall1.TabStop = False
        Me.markpicsmall1.Visible = False
        '
        'form_iconselect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(174, 134)
        Me.ControlBox = False
        Me.Controls.Add(Me.okbut1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "form_iconselect"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Icon"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.markpiclarge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.markpicsmall1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents okbut1 As System.Windows.Forms.Button
    Friend WithEvents smallbut1 As System.Windows.Forms.Button
    Friend WithEvents largebut1 As System.Windows.Forms.Button
    Friend WithEvents markpiclarge1 As System.Windows.Forms.PictureBox
    Friend WithEvents markpicsmall1 As System.Windows.Forms.PictureBox
End Class
