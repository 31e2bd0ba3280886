<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_textwindow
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
        Me.textbox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'textbox1
        '
        Me.textbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textbox1.Multiline = True
        Me.textbox1.Name = "textbox1"
        Me.textbox1.ReadOnly = True
        Me.textbox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.textbox1.TabIndex = 0
        '
        'form_textwindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 360)
        Me.Controls.Add(Me.textbox1)
        Me.Name = "form_textwindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents textbox1 As System.Windows.Forms.TextBox
End Class
