<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_helpdialog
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
        Me.textlbl1 = New System.Windows.Forms.Label()
        Me.okbut1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'textlbl1
        '
        Me.textlbl1.Location = New System.Drawing.Point(12, 9)
        Me.textlbl1.Name = "textlbl1"
        Me.textlbl1.Size = New System.Drawing.Size(310, 60)
        Me.textlbl1.TabIndex = 0
        '
        'okbut1
        '
        Me.okbut1.Location = New System.Drawing.Point(247, 96)
        Me.okbut1.Name = "okbut1"
        Me.okbut1.Size = New System.Drawing.Size(75, 23)
        Me.okbut1.TabIndex = 1
        Me.okbut1.Text = "OK"
        Me.okbut1.UseVisualStyleBackColor = True
        '
        'form_helpdialog
        '
        Me.AcceptButton = Me.okbut1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(334, 131)
        Me.Controls.Add(Me.okbut1)
        Me.Controls.Add(Me.textlbl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_helpdialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents textlbl1 As System.Windows.Forms.Label
    Friend WithEvents okbut1 As System.Windows.Forms.Button
End Class
