<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_ueber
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
        Me.namelbl = New System.Windows.Forms.Label
        Me.versionlbl = New System.Windows.Forms.Label
        Me.okbut = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'namelbl
        '
        Me.namelbl.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.namelbl.Location = New System.Drawing.Point(12, 20)
        Me.namelbl.Name = "namelbl"
        Me.namelbl.Size = New System.Drawing.Size(260, 30)
        Me.namelbl.TabIndex = 0
        Me.namelbl.Text = "Foto Editor"
        Me.namelbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'versionlbl
        '
        Me.versionlbl.Location = New System.Drawing.Point(12, 55)
        Me.versionlbl.Name = "versionlbl"
        Me.versionlbl.Size = New System.Drawing.Size(260, 20)
        Me.versionlbl.TabIndex = 1
        Me.versionlbl.Text = "Version"
        Me.versionlbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'okbut
        '
        Me.okbut.Location = New System.Drawing.Point(103, 90)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(79, 23)
        Me.okbut.TabIndex = 2
        Me.okbut.Text = "OK"
        Me.okbut.UseVisualStyleBackColor = True
        '
        'form_ueber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(284, 125)
        Me.Controls.Add(Me.namelbl)
        Me.Controls.Add(Me.versionlbl)
        Me.Controls.Add(Me.okbut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_ueber"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents namelbl As System.Windows.Forms.Label
    Friend WithEvents versionlbl As System.Windows.Forms.Label
    Friend WithEvents okbut As System.Windows.Forms.Button
End Class
