<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_bildcopy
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
        Me.quelllbl = New System.Windows.Forms.Label
        Me.quelltxt1 = New System.Windows.Forms.TextBox
        Me.quellbut = New System.Windows.Forms.Button
        Me.ziellbl = New System.Windows.Forms.Label
        Me.zieltxt1 = New System.Windows.Forms.TextBox
        Me.zielbut = New System.Windows.Forms.Button
        Me.statuslbl1 = New System.Windows.Forms.Label
        Me.copybut = New System.Windows.Forms.Button
        Me.closebut = New System.Windows.Forms.Button
        Me.folderdlg1 = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.quelllbl)
        Me.GroupBox1.Controls.Add(Me.quelltxt1)
        Me.GroupBox1.Controls.Add(Me.quellbut)
        Me.GroupBox1.Controls.Add(Me.ziellbl)
        Me.GroupBox1.Controls.Add(Me.zieltxt1)
        Me.GroupBox1.Controls.Add(Me.zielbut)
        Me.GroupBox1.Controls.Add(Me.statuslbl1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Transfer Images"
        '
        'quelllbl
        '
        Me.quelllbl.AutoSize = True
        Me.quelllbl.Location = New System.Drawing.Point(15, 25)
        Me.quelllbl.Name = "quelllbl"
        Me.quelllbl.Size = New System.Drawing.Size(44, 13)
        Me.quelllbl.TabIndex = 0
        Me.quelllbl.Text = "Source:"
        '
        'quelltxt1
        '
        Me.quelltxt1.Location = New System.Drawing.Point(70, 22)
        Me.quelltxt1.Name = "quelltxt1"
        Me.quelltxt1.Size = New System.Drawing.Size(280, 20)
        Me.quelltxt1.TabIndex = 1
        '
        'quellbut
        '
        Me.quellbut.Location = New System.Drawing.Point(356, 20)
        Me.quellbut.Name = "quellbut"
        Me.quellbut.Size = New System.Drawing.Size(30, 23)
        Me.quellbut.TabIndex = 2
        Me.quellbut.Text = "..."
        Me.quellbut.UseVisualStyleBackColor = True
        '
        'ziellbl
        '
        Me.ziellbl.AutoSize = True
        Me.ziellbl.Location = New System.Drawing.Point(15, 54)
        Me.ziellbl.Name = "ziellbl"
        Me.ziellbl.Size = New System.Drawing.Size(41, 13)
        Me.ziellbl.TabIndex = 3
        Me.ziellbl.Text = "Target:"
        '
        'zieltxt1
        '
        Me.zieltxt1.Location = New System.Drawing.Point(70, 51)
        Me.zieltxt1.Name = "zieltxt1"
        Me.zieltxt1.Size = New System.Drawing.Size(280, 20)
        Me.zieltxt1.TabIndex = 4
        '
        'zielbut
        '
        Me.zielbut.Location = New System.Drawing.Point(356, 49)
        Me.zielbut.Name = "zielbut"
        Me.zielbut.Size = New System.Drawing.Size(30, 23)
        Me.zielbut.TabIndex = 5
        Me.zielbut.Text = "..."
        Me.zielbut.UseVisualStyleBackColor = True
        '
        'statuslbl1
        '
        Me.statuslbl1.AutoSize = True
        Me.statuslbl1.Location = New System.Drawing.Point(15, 84)
        Me.statuslbl1.Name = "statuslbl1"
        Me.statuslbl1.Size = New System.Drawing.Size(10, 13)
        Me.statuslbl1.TabIndex = 6
        Me.statuslbl1.Text = "-"
        '
        'copybut
        '
        Me.copybut.Location = New System.Drawing.Point(248, 136)
        Me.copybut.Name = "copybut"
        Me.copybut.Size = New System.Drawing.Size(79, 23)
        Me.copybut.TabIndex = 1
        Me.copybut.Text = "Copy"
        Me.copybut.UseVisualStyleBackColor = True
        '
        'closebut
        '
        Me.closebut.Location = New System.Drawing.Point(333, 136)
        Me.closebut.Name = "closebut"
        Me.closebut.Size = New System.Drawing.Size(79, 23)
        Me.closebut.TabIndex = 2
        Me.closebut.Text = "Close"
        Me.closebut.UseVisualStyleBackColor = True
        '
        'form_bildcopy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 171)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.copybut)
        Me.Controls.Add(Me.closebut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_bildcopy"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Images"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents quelllbl As System.Windows.Forms.Label
    Friend WithEvents quelltxt1 As System.Windows.Forms.TextBox
    Friend WithEvents quellbut As System.Windows.Forms.Button
    Friend WithEvents ziellbl As System.Windows.Forms.Label
    Friend WithEvents zieltxt1 As System.Windows.Forms.TextBox
    Friend WithEvents zielbut As System.Windows.Forms.Button
    Friend WithEvents statuslbl1 As System.Windows.Forms.Label
    Friend WithEvents copybut As System.Windows.Forms.Button
    Friend WithEvents closebut As System.Windows.Forms.Button
    Friend WithEvents folderdlg1 As System.Windows.Forms.FolderBrowserDialog
End Class
