<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usc_ebene
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ebenenpic = New System.Windows.Forms.PictureBox
        Me.ebenenlbl = New System.Windows.Forms.Label
        CType(Me.ebenenpic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ebenenpic
        '
        Me.ebenenpic.BackColor = System.Drawing.Color.White
        Me.ebenenpic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ebenenpic.Location = New System.Drawing.Point(3, 3)
        Me.ebenenpic.Name = "ebenenpic"
        Me.ebenenpic.Size = New System.Drawing.Size(48, 48)
        Me.ebenenpic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ebenenpic.TabIndex = 0
        Me.ebenenpic.TabStop = False
        '
        'ebenenlbl
        '
        Me.ebenenlbl.AutoEllipsis = True
        Me.ebenenlbl.Location = New System.Drawing.Point(57, 20)
        Me.ebenenlbl.Name = "ebenenlbl"
        Me.ebenenlbl.Size = New System.Drawing.Size(175, 15)
        Me.ebenenlbl.TabIndex = 1
        '
        'usc_ebene
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.ebenenlbl)
        Me.Controls.Add(Me.ebenenpic)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Name = "usc_ebene"
        Me.Size = New System.Drawing.Size(235, 55)
        CType(Me.ebenenpic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ebenenpic As System.Windows.Forms.PictureBox
    Friend WithEvents ebenenlbl As System.Windows.Forms.Label

End Class
