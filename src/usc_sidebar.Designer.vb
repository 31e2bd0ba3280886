<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usc_sidebar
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
        Me.components = New System.ComponentModel.Container
        Me.vorschaulbl = New System.Windows.Forms.Label
        Me.vorschaupic = New System.Windows.Forms.PictureBox
        Me.vorschaumenu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.vorschaubildbearbeiten = New System.Windows.Forms.ToolStripMenuItem
        Me.vorschaubildspeichern = New System.Windows.Forms.ToolStripMenuItem
        Me.vorschaubildzwischenablage = New System.Windows.Forms.ToolStripMenuItem
        Me.histogrammlbl = New System.Windows.Forms.Label
        Me.Usc_histogram1 = New usc_histogram
        Me.ebenenlbl = New System.Windows.Forms.Label
        Me.ebenenpanel1 = New System.Windows.Forms.Panel
        Me.farbelbl = New System.Windows.Forms.Label
        Me.colorpic1 = New System.Windows.Forms.PictureBox
        Me.breitelbl = New System.Windows.Forms.Label
        Me.we_gr1 = New System.Windows.Forms.NumericUpDown
        Me.hellgroesselbl = New System.Windows.Forms.Label
        Me.hellgroesse1 = New System.Windows.Forms.TrackBar
        Me.hellfaktorlbl = New System.Windows.Forms.Label
        Me.hellfaktor1 = New System.Windows.Forms.TrackBar
        Me.texturpanel1 = New System.Windows.Forms.Panel
        Me.texturlbl = New System.Windows.Forms.Label
        Me.textur1 = New System.Windows.Forms.PictureBox
        Me.lupepanel1 = New System.Windows.Forms.Panel
        Me.lupelbl = New System.Windows.Forms.Label
        Me.lupefaktor1 = New System.Windows.Forms.TrackBar
        Me.slotlbl = New System.Windows.Forms.Label
        Me.slot1 = New System.Windows.Forms.PictureBox
        Me.slot2 = New System.Windows.Forms.PictureBox
        Me.slot3 = New System.Windows.Forms.PictureBox
        Me.slot4 = New System.Windows.Forms.PictureBox
        Me.slot5 = New System.Windows.Forms.PictureBox
        Me.farbdialog1 = New System.Windows.Forms.ColorDialog
        CType(Me.vorschaupic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.vorschaumenu1.SuspendLayout()
        CType(Me.colorpic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.we_gr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hellgroesse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hellfaktor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.texturpanel1.SuspendLayout()
        CType(Me.textur1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lupepanel1.SuspendLayout()
        CType(Me.lupefaktor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slot4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slot5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'vorschaulbl
        '
        Me.vorschaulbl.AutoSize = True
        Me.vorschaulbl.BackColor = System.Drawing.Color.Transparent
        Me.vorschaulbl.Location = New System.Drawing.Point(6, 4)
        Me.vorschaulbl.Name = "vorschaulbl"
        Me.vorschaulbl.Size = New System.Drawing.Size(45, 13)
        Me.vorschaulbl.TabIndex = 0
        Me.vorschaulbl.Text = "Preview"
        '
        'vorschaupic
        '
        Me.vorschaupic.BackColor = System.Drawing.Color.White
        Me.vorschaupic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vorschaupic.ContextMenuStrip = Me.vorschaumenu1
        Me.vorschaupic.Location = New System.Drawing.Point(6, 20)
        Me.vorschaupic.Name = "vorschaupic"
        Me.vorschaupic.Size = New System.Drawing.Size(257, 150)
        Me.vorschaupic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.vorschaupic.TabIndex = 1
        Me.vorschaupic.TabStop = False
        '
        'vorschaumenu1
        '
        Me.vorschaumenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.vorschaubildbearbeiten, Me.vorschaubildspeichern, Me.vorschaubildzwischenablage})
        Me.vorschaumenu1.Name = "vorschaumenu1"
        Me.vorschaumenu1.Size = New System.Drawing.Size(173, 70)
        '
        'vorschaubildbearbeiten
        '
        Me.vorschaubildbearbeiten.Enabled = False
        Me.vorschaubildbearbeiten.Name = "vorschaubildbearbeiten"
        Me.vorschaubildbearbeiten.Size = New System.Drawing.Size(172, 22)
        Me.vorschaubildbearbeiten.Text = "Edit"
        '
        'vorschaubildspeichern
        '
        Me.vorschaubildspeichern.Enabled = False
        Me.vorschaubildspeichern.Name = "vorschaubildspeichern"
        Me.vorschaubildspeichern.Size = New System.Drawing.Size(172, 22)
        Me.vorschaubildspeichern.Text = "Save..."
        '
        'vorschaubildzwischenablage
        '
        Me.vorschaubildzwischenablage.Enabled = False
        Me.vorschaubildzwischenablage.Name = "vorschaubildzwischenablage"
        Me.vorschaubildzwischenablage.Size = New System.Drawing.Size(172, 22)
        Me.vorschaubildzwischenablage.Text = "Copy to Clipboard"
        '
        'histogrammlbl
        '
        Me.histogrammlbl.AutoSize = True
        Me.histogrammlbl.BackColor = System.Drawing.Color.Transparent
        Me.histogrammlbl.Location = New System.Drawing.Point(6, 176)
        Me.histogrammlbl.Name = "histogrammlbl"
        Me.histogrammlbl.Size = New System.Drawing.Size(54, 13)
        Me.histogrammlbl.TabIndex = 2
        Me.histogrammlbl.Text = "Histogram"
        '
        'Usc_histogram1
        '
        Me.Usc_histogram1.BackColor = System.Drawing.Color.White
        Me.Usc_histogram1.EditHistogram = True
        Me.Usc_histogram1.Location = New System.Drawing.Point(6, 192)
        Me.Usc_histogram1.Name = "Usc_histogram1"
        Me.Usc_histogram1.Size = New System.Drawing.Size(257, 100)
        Me.Usc_histogram1.TabIndex = 3
        '
        'ebenenlbl
        '
        Me.ebenenlbl.AutoSize = True
        Me.ebenenlbl.BackColor = System.Drawing.Color.Transparent
        Me.ebenenlbl.Location = New System.Drawing.Point(6, 298)
        Me.ebenenlbl.Name = "ebenenlbl"
        Me.ebenenlbl.Size = New System.Drawing.Size(38, 13)
        Me.ebenenlbl.TabIndex = 4
        Me.ebenenlbl.Text = "Layers"
        '
        'ebenenpanel1
        '
        Me.ebenenpanel1.AutoScroll = True
        Me.ebenenpanel1.BackColor = System.Drawing.Color.White
        Me.ebenenpanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ebenenpanel1.Location = New System.Drawing.Point(6, 314)
        Me.ebenenpanel1.Name = "ebenenpanel1"
        Me.ebenenpanel1.Size = New System.Drawing.Size(257, 150)
        Me.ebenenpanel1.TabIndex = 5
        '
        'farbelbl
        '
        Me.farbelbl.AutoSize = True
        Me.farbelbl.BackColor = System.Drawing.Color.Transparent
        Me.farbelbl.Location = New System.Drawing.Point(6, 470)
        Me.farbelbl.Name = "farbelbl"
        Me.farbelbl.Size = New System.Drawing.Size(31, 13)
        Me.farbelbl.TabIndex = 6
        Me.farbelbl.Text = "Color"
        '
        'colorpic1
        '
        Me.colorpic1.BackColor = System.Drawing.Color.Black
        Me.colorpic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.colorpic1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.colorpic1.Location = New System.Drawing.Point(6, 486)
        Me.colorpic1.Name = "colorpic1"
        Me.colorpic1.Size = New System.Drawing.Size(30, 30)
        Me.colorpic1.TabIndex = 7
        Me.colorpic1.TabStop = False
        '
        'breitelbl
        '
        Me.breitelbl.AutoSize = True
        Me.breitelbl.BackColor = System.Drawing.Color.Transparent
        Me.breitelbl.Location = New System.Drawing.Point(50, 470)
        Me.breitelbl.Name = "breitelbl"
        Me.breitelbl.Size = New System.Drawing.Size(35, 13)
        Me.breitelbl.TabIndex = 8
        Me.breitelbl.Text = "Width"
        '
        'we_gr1
        '
        Me.we_gr1.Location = New System.Drawing.Point(50, 490)
        Me.we_gr1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.we_gr1.Name = "we_gr1"
        Me.we_gr1.Size = New System.Drawing.Size(60, 20)
        Me.we_gr1.TabIndex = 9
        Me.we_gr1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'hellgroesselbl
        '
        Me.hellgroesselbl.AutoSize = True
        Me.hellgroesselbl.BackColor = System.Drawing.Color.Transparent
        Me.hellgroesselbl.Location = New System.Drawing.Point(6, 522)
        Me.hellgroesselbl.Name = "hellgroesselbl"
        Me.hellgroesselbl.Size = New System.Drawing.Size(69, 13)
        Me.hellgroesselbl.TabIndex = 10
        Me.hellgroesselbl.Text = "Brighten size"
        '
        'hellgroesse1
        '
        Me.hellgroesse1.Location = New System.Drawing.Point(0, 538)
        Me.hellgroesse1.Maximum = 50
        Me.hellgroesse1.Minimum = 1
        Me.hellgroesse1.Name = "hellgroesse1"
        Me.hellgroesse1.Size = New System.Drawing.Size(133, 45)
        Me.hellgroesse1.TabIndex = 11
        Me.hellgroesse1.TickFrequency = 5
        Me.hellgroesse1.Value = 10
        '
        'hellfaktorlbl
        '
        Me.hellfaktorlbl.AutoSize = True
        Me.hellfaktorlbl.BackColor = System.Drawing.Color.Transparent
        Me.hellfaktorlbl.Location = New System.Drawing.Point(138, 522)
        Me.hellfaktorlbl.Name = "hellfaktorlbl"
        Me.hellfaktorlbl.Size = New System.Drawing.Size(80, 13)
        Me.hellfaktorlbl.TabIndex = 12
        Me.hellfaktorlbl.Text = "Brighten factor"
        '
        'hellfaktor1
        '
        Me.hellfaktor1.Location = New System.Drawing.Point(134, 538)
        Me.hellfaktor1.Maximum = 100
        Me.hellfaktor1.Minimum = 1
        Me.hellfaktor1.Name = "hellfaktor1"
        Me.hellfaktor1.Size = New System.Drawing.Size(133, 45)
        Me.hellfaktor1.TabIndex = 13
        Me.hellfaktor1.TickFrequency = 10
        Me.hellfaktor1.Value = 20
        '
        'texturpanel1
        '
        Me.texturpanel1.BackColor = System.Drawing.Color.Transparent
        Me.texturpanel1.Controls.Add(Me.textur1)
        Me.texturpanel1.Controls.Add(Me.texturlbl)
        Me.texturpanel1.Location = New System.Drawing.Point(0, 586)
        Me.texturpanel1.Name = "texturpanel1"
        Me.texturpanel1.Size = New System.Drawing.Size(271, 60)
        Me.texturpanel1.TabIndex = 14
        Me.texturpanel1.Visible = False
        '
        'texturlbl
        '
        Me.texturlbl.AutoSize = True
        Me.texturlbl.Location = New System.Drawing.Point(6, 0)
        Me.texturlbl.Name = "texturlbl"
        Me.texturlbl.Size = New System.Drawing.Size(72, 13)
        Me.texturlbl.TabIndex = 0
        Me.texturlbl.Text = "Brush texture"
        '
        'textur1
        '
        Me.textur1.BackColor = System.Drawing.Color.White
        Me.textur1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.textur1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.textur1.Image = My.Resources.Resources.pinsel_normal.ToBitmap
        Me.textur1.Location = New System.Drawing.Point(6, 16)
        Me.textur1.Name = "textur1"
        Me.textur1.Size = New System.Drawing.Size(34, 34)
        Me.textur1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.textur1.TabIndex = 1
        Me.textur1.TabStop = False
        '
        'lupepanel1
        '
        Me.lupepanel1.BackColor = System.Drawing.Color.Transparent
        Me.lupepanel1.Controls.Add(Me.lupefaktor1)
        Me.lupepanel1.Controls.Add(Me.lupelbl)
        Me.lupepanel1.Location = New System.Drawing.Point(0, 586)
        Me.lupepanel1.Name = "lupepanel1"
        Me.lupepanel1.Size = New System.Drawing.Size(271, 60)
        Me.lupepanel1.TabIndex = 15
        Me.lupepanel1.Visible = False
        '
        'lupelbl
        '
        Me.lupelbl.AutoSize = True
        Me.lupelbl.Location = New System.Drawing.Point(6, 0)
        Me.lupelbl.Name = "lupelbl"
        Me.lupelbl.Size = New System.Drawing.Size(57, 13)
        Me.lupelbl.TabIndex = 0
        Me.lupelbl.Text = "Magnifier"
        '
        'lupefaktor1
        '
        Me.lupefaktor1.Location = New System.Drawing.Point(0, 16)
        Me.lupefaktor1.Maximum = 200
        Me.lupefaktor1.Minimum = 4
        Me.lupefaktor1.Name = "lupefaktor1"
        Me.lupefaktor1.Size = New System.Drawing.Size(267, 45)
        Me.lupefaktor1.TabIndex = 1
        Me.lupefaktor1.TickFrequency = 10
        Me.lupefaktor1.Value = 50
        '
        'slotlbl
        '
        Me.slotlbl.AutoSize = True
        Me.slotlbl.BackColor = System.Drawing.Color.Transparent
        Me.slotlbl.Location = New System.Drawing.Point(6, 650)
        Me.slotlbl.Name = "slotlbl"
        Me.slotlbl.Size = New System.Drawing.Size(30, 13)
        Me.slotlbl.TabIndex = 16
        Me.slotlbl.Text = "Slots"
        '
        'slot1
        '
        Me.slot1.BackColor = System.Drawing.Color.White
        Me.slot1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.slot1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.slot1.Location = New System.Drawing.Point(6, 666)
        Me.slot1.Name = "slot1"
        Me.slot1.Size = New System.Drawing.Size(48, 48)
        Me.slot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.slot1.TabIndex = 17
        Me.slot1.TabStop = False
        '
        'slot2
        '
        Me.slot2.BackColor = System.Drawing.Color.White
        Me.slot2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.slot2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.slot2.Location = New System.Drawing.Point(58, 666)
        Me.slot2.Name = "slot2"
        Me.slot2.Size = New System.Drawing.Size(48, 48)
        Me.slot2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.slot2.TabIndex = 18
        Me.slot2.TabStop = False
        '
        'slot3
        '
        Me.slot3.BackColor = System.Drawing.Color.White
        Me.slot3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.slot3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.slot3.Location = New System.Drawing.Point(110, 666)
        Me.slot3.Name = "slot3"
        Me.slot3.Size = New System.Drawing.Size(48, 48)
        Me.slot3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.slot3.TabIndex = 19
        Me.slot3.TabStop = False
        '
        'slot4
        '
        Me.slot4.BackColor = System.Drawing.Color.White
        Me.slot4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.slot4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.slot4.Location = New System.Drawing.Point(162, 666)
        Me.slot4.Name = "slot4"
        Me.slot4.Size = New System.Drawing.Size(48, 48)
        Me.slot4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.slot4.TabIndex = 20
        Me.slot4.TabStop = False
        '
        'slot5
        '
        Me.slot5.BackColor = System.Drawing.Color.White
        Me.slot5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.slot5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.slot5.Location = New System.Drawing.Point(214, 666)
        Me.slot5.Name = "slot5"
        Me.slot5.Size = New System.Drawing.Size(48, 48)
        Me.slot5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.slot5.TabIndex = 21
        Me.slot5.TabStop = False
        '
        'usc_sidebar
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.slot5)
        Me.Controls.Add(Me.slot4)
        Me.Controls.Add(Me.slot3)
        Me.Controls.Add(Me.slot2)
        Me.Controls.Add(Me.slot1)
        Me.Controls.Add(Me.slotlbl)
        Me.Controls.Add(Me.lupepanel1)
        Me.Controls.Add(Me.texturpanel1)
        Me.Controls.Add(Me.hellfaktor1)
        Me.Controls.Add(Me.hellfaktorlbl)
        Me.Controls.Add(Me.hellgroesse1)
        Me.Controls.Add(Me.hellgroesselbl)
        Me.Controls.Add(Me.we_gr1)
        Me.Controls.Add(Me.breitelbl)
        Me.Controls.Add(Me.colorpic1)
        Me.Controls.Add(Me.farbelbl)
        Me.Controls.Add(Me.ebenenpanel1)
        Me.Controls.Add(Me.ebenenlbl)
        Me.Controls.Add(Me.Usc_histogram1)
        Me.Controls.Add(Me.histogrammlbl)
        Me.Controls.Add(Me.vorschaupic)
        Me.Controls.Add(Me.vorschaulbl)
        Me.Name = "usc_sidebar"
        Me.Size = New System.Drawing.Size(273, 725)
        CType(Me.vorschaupic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.vorschaumenu1.ResumeLayout(False)
        CType(Me.colorpic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.we_gr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hellgroesse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hellfaktor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.texturpanel1.ResumeLayout(False)
        Me.texturpanel1.PerformLayout()
        CType(Me.textur1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lupepanel1.ResumeLayout(False)
        Me.lupepanel1.PerformLayout()
        CType(Me.lupefaktor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slot4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slot5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents vorschaulbl As System.Windows.Forms.Label
    Friend WithEvents vorschaupic As System.Windows.Forms.PictureBox
    Friend WithEvents vorschaumenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents vorschaubildbearbeiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vorschaubildspeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vorschaubildzwischenablage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents histogrammlbl As System.Windows.Forms.Label
    Friend WithEvents Usc_histogram1 As Foto_Editor.usc_histogram
    Friend WithEvents ebenenlbl As System.Windows.Forms.Label
    Friend WithEvents ebenenpanel1 As System.Windows.Forms.Panel
    Friend WithEvents farbelbl As System.Windows.Forms.Label
    Friend WithEvents colorpic1 As System.Windows.Forms.PictureBox
    Friend WithEvents breitelbl As System.Windows.Forms.Label
    Friend WithEvents we_gr1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents hellgroesselbl As System.Windows.Forms.Label
    Friend WithEvents hellgroesse1 As System.Windows.Forms.TrackBar
    Friend WithEvents hellfaktorlbl As System.Windows.Forms.Label
    Friend WithEvents hellfaktor1 As System.Windows.Forms.TrackBar
    Friend WithEvents texturpanel1 As System.Windows.Forms.Panel
    Friend WithEvents texturlbl As System.Windows.Forms.Label
    Friend WithEvents textur1 As System.Windows.Forms.PictureBox
    Friend WithEvents lupepanel1 As System.Windows.Forms.Panel
    Friend WithEvents lupelbl As System.Windows.Forms.Label
    Friend WithEvents lupefaktor1 As System.Windows.Forms.TrackBar
    Friend WithEvents slotlbl As System.Windows.Forms.Label
    Friend WithEvents slot1 As System.Windows.Forms.PictureBox
    Friend WithEvents slot2 As System.Windows.Forms.PictureBox
    Friend WithEvents slot3 As System.Windows.Forms.PictureBox
    Friend WithEvents slot4 As System.Windows.Forms.PictureBox
    Friend WithEvents slot5 As System.Windows.Forms.PictureBox
    Friend WithEvents farbdialog1 As System.Windows.Forms.ColorDialog

End Class
