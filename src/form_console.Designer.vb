<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_console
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
        Me.ausgabebox = New System.Windows.Forms.TextBox
        Me.eingabebox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'ausgabebox
        '
        Me.ausgabebox.BackColor = System.Drawing.Color.Black
        Me.ausgabebox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ausgabebox.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.ausgabebox.ForeColor = System.Drawing.Color.LightGray
        Me.ausgabebox.Location = New System.Drawing.Point(0, 0)
        Me.ausgabebox.Multiline = True
        Me.ausgabebox.Name = "ausgabebox"
        Me.ausgabebox.ReadOnly = True
        Me.ausgabebox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ausgabebox.Size = New System.Drawing.Size(434, 241)
        Me.ausgabebox.TabIndex = 1
        Me.ausgabebox.TabStop = False
        Me.ausgabebox.Text = "Type a menu command and press Enter; help lists the commands." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'eingabebox
        '
        Me.eingabebox.BackColor = System.Drawing.Color.Black
        Me.eingabebox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.eingabebox.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.eingabebox.ForeColor = System.Drawing.Color.White
        Me.eingabebox.Location = New System.Drawing.Point(0, 241)
        Me.eingabebox.Name = "eingabebox"
        Me.eingabebox.Size = New System.Drawing.Size(434, 21)
        Me.eingabebox.TabIndex = 0
        '
        'form_console
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 262)
        Me.Controls.Add(Me.ausgabebox)
        Me.Controls.Add(Me.eingabebox)
        Me.Name = "form_console"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Console"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ausgabebox As System.Windows.Forms.TextBox
    Friend WithEvents eingabebox As System.Windows.Forms.TextBox
End Class
