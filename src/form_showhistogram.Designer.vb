<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_showhistogram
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
        Me.Usc_histogram1 = New usc_histogram()
        Me.SuspendLayout()
        '
        'Usc_histogram1
        '
        Me.Usc_histogram1.EditHistogram = True
        Me.Usc_histogram1.Location = New System.Drawing.Point(12, 12)
        Me.Usc_histogram1.Name = "Usc_histogram1"
        Me.Usc_histogram1.Size = New System.Drawing.Size(322, 223)
        Me.Usc_histogram1.TabIndex = 0
        '
        'form_showhistogram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 247)
        Me.Controls.Add(Me.Usc_histogram1)
        Me.Name = "form_showhistogram"
        Me.Text = "frmShowHist"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Usc_histogram1 As Foto_Editor.usc_histogram

End Class
