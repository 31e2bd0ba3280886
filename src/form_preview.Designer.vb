<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_preview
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
        Me.previewbox1 = New System.Windows.Forms.PictureBox
        Me.exitbut1 = New System.Windows.Forms.Button
        CType(Me.previewbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'previewbox1
        '
        Me.previewbox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.previewbox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.previewbox1.Location = New System.Drawing.Point(0, 0)
        Me.previewbox1.Name = "previewbox1"
        Me.previewbox1.Size = New System.Drawing.Size(374, 297)
        Me.previewbox1.TabIndex = 0
        Me.previewbox1.TabStop = False
        '
        'exitbut1
        '
        Me.exitbut1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.exitbut1.Location = New System.Drawing.Point(287, 313)
        Me.exitbut1.Name = "exitbut1"
        Me.exitbut1.Size = New System.Drawing.Size(75, 23)
        Me.exitbut1.TabIndex = 1
        Me.exitbut1.Text = "Close"
        Me.exitbut1.UseVisualStyleBackColor = True
        '
        'form_preview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 348)
        Me.Controls.Add(Me.exitbut1)
        Me.Controls.Add(Me.previewbox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "form_preview"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preview"
        Me.TopMost = True
        CType(Me.previewbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents previewbox1 As System.Windows.Forms.PictureBox
    Friend WithEvents exitbut1 As System.Windows.Forms.Button
End Class
