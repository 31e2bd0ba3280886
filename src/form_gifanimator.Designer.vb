<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_gifanimator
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
        Me.bilderlist1 = New System.Windows.Forms.ListBox
        Me.addbut = New System.Windows.Forms.Button
        Me.removebut = New System.Windows.Forms.Button
        Me.delaylbl = New System.Windows.Forms.Label
        Me.delaynum1 = New System.Windows.Forms.NumericUpDown
        Me.loopcheck1 = New System.Windows.Forms.CheckBox
        Me.savebut = New System.Windows.Forms.Button
        Me.closebut = New System.Windows.Forms.Button
        Me.opendlg1 = New System.Windows.Forms.OpenFileDialog
        Me.savedlg1 = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        CType(Me.delaynum1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bilderlist1)
        Me.GroupBox1.Controls.Add(Me.addbut)
        Me.GroupBox1.Controls.Add(Me.removebut)
        Me.GroupBox1.Controls.Add(Me.delaylbl)
        Me.GroupBox1.Controls.Add(Me.delaynum1)
        Me.GroupBox1.Controls.Add(Me.loopcheck1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 230)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Frames"
        '
        'bilderlist1
        '
        Me.bilderlist1.HorizontalScrollbar = True
        Me.bilderlist1.Location = New System.Drawing.Point(15, 22)
        Me.bilderlist1.Name = "bilderlist1"
        Me.bilderlist1.Size = New System.Drawing.Size(280, 160)
        Me.bilderlist1.TabIndex = 0
        '
        'addbut
        '
        Me.addbut.Location = New System.Drawing.Point(305, 22)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(79, 23)
        Me.addbut.TabIndex = 1
        Me.addbut.Text = "Add..."
        Me.addbut.UseVisualStyleBackColor = True
        '
        'removebut
        '
        Me.removebut.Location = New System.Drawing.Point(305, 51)
        Me.removebut.Name = "removebut"
        Me.removebut.Size = New System.Drawing.Size(79, 23)
        Me.removebut.TabIndex = 2
        Me.removebut.Text = "Remove"
        Me.removebut.UseVisualStyleBackColor = True
        '
        'delaylbl
        '
        Me.delaylbl.AutoSize = True
        Me.delaylbl.Location = New System.Drawing.Point(15, 198)
        Me.delaylbl.Name = "delaylbl"
        Me.delaylbl.Size = New System.Drawing.Size(62, 13)
        Me.delaylbl.TabIndex = 3
        Me.delaylbl.Text = "Delay (ms):"
        '
        'delaynum1
        '
        Me.delaynum1.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.delaynum1.Location = New System.Drawing.Point(90, 196)
        Me.delaynum1.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.delaynum1.Name = "delaynum1"
        Me.delaynum1.Size = New System.Drawing.Size(80, 20)
        Me.delaynum1.TabIndex = 4
        Me.delaynum1.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'loopcheck1
        '
        Me.loopcheck1.AutoSize = True
        Me.loopcheck1.Checked = True
        Me.loopcheck1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.loopcheck1.Location = New System.Drawing.Point(195, 197)
        Me.loopcheck1.Name = "loopcheck1"
        Me.loopcheck1.Size = New System.Drawing.Size(50, 17)
        Me.loopcheck1.TabIndex = 5
        Me.loopcheck1.Text = "Loop"
        Me.loopcheck1.UseVisualStyleBackColor = True
        '
        'savebut
        '
        Me.savebut.Location = New System.Drawing.Point(248, 254)
        Me.savebut.Name = "savebut"
        Me.savebut.Size = New System.Drawing.Size(79, 23)
        Me.savebut.TabIndex = 1
        Me.savebut.Text = "Save..."
        Me.savebut.UseVisualStyleBackColor = True
        '
        'closebut
        '
        Me.closebut.Location = New System.Drawing.Point(333, 254)
        Me.closebut.Name = "closebut"
        Me.closebut.Size = New System.Drawing.Size(79, 23)
        Me.closebut.TabIndex = 2
        Me.closebut.Text = "Close"
        Me.closebut.UseVisualStyleBackColor = True
        '
        'opendlg1
        '
        Me.opendlg1.Filter = "Pictures|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif;*.tiff;*.ico;*.tga;*.psd"
        Me.opendlg1.Multiselect = True
        '
        'savedlg1
        '
        Me.savedlg1.Filter = "GIF (*.gif)|*.gif"
        '
        'form_gifanimator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 289)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.savebut)
        Me.Controls.Add(Me.closebut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_gifanimator"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GIF Animation"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.delaynum1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bilderlist1 As System.Windows.Forms.ListBox
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents removebut As System.Windows.Forms.Button
    Friend WithEvents delaylbl As System.Windows.Forms.Label
    Friend WithEvents delaynum1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents loopcheck1 As System.Windows.Forms.CheckBox
    Friend WithEvents savebut As System.Windows.Forms.Button
    Friend WithEvents closebut As System.Windows.Forms.Button
    Friend WithEvents opendlg1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents savedlg1 As System.Windows.Forms.SaveFileDialog
End Class
