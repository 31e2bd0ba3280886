<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usc_objecthandler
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
        Me.cornertopleft = New System.Windows.Forms.PictureBox
        Me.cornertopright = New System.Windows.Forms.PictureBox
        Me.cornerbottomleft = New System.Windows.Forms.PictureBox
        Me.cornerbottomright = New System.Windows.Forms.PictureBox
        Me.lineright = New System.Windows.Forms.PictureBox
        Me.lineleft = New System.Windows.Forms.PictureBox
        Me.linetop = New System.Windows.Forms.PictureBox
        Me.linebottom = New System.Windows.Forms.PictureBox
        Me.cornertop = New System.Windows.Forms.PictureBox
        Me.cornerbottom = New System.Windows.Forms.PictureBox
        Me.cornerright = New System.Windows.Forms.PictureBox
        Me.cornerleft = New System.Windows.Forms.PictureBox
        CType(Me.cornertopleft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cornertopright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cornerbottomleft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cornerbottomright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lineright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lineleft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linetop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linebottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cornertop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cornerbottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cornerright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cornerleft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cornertopleft
        '
        Me.cornertopleft.BackColor = System.Drawing.Color.Black
        Me.cornertopleft.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.cornertopleft.Location = New System.Drawing.Point(0, 0)
        Me.cornertopleft.Name = "cornertopleft"
        Me.cornertopleft.Size = New System.Drawing.Size(5, 5)
        Me.cornertopleft.TabIndex = 0
        Me.cornertopleft.TabStop = False
        '
        'cornertopright
        '
        Me.cornertopright.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cornertopright.BackColor = System.Drawing.Color.Black
        Me.cornertopright.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.cornertopright.Location = New System.Drawing.Point(211, 0)
        Me.cornertopright.Name = "cornertopright"
        Me.cornertopright.Size = New System.Drawing.Size(5, 5)
        Me.cornertopright.TabIndex = 1
        Me.cornertopright.TabStop = False
        '
        'cornerbottomleft
        '
        Me.cornerbottomleft.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cornerbottomleft.BackColor = System.Drawing.Color.Black
        Me.cornerbottomleft.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.cornerbottomleft.Location = New System.Drawing.Point(0, 153)
        Me.cornerbottomleft.Name = "cornerbottomleft"
        Me.cornerbottomleft.Size = New System.Drawing.Size(5, 5)
        Me.cornerbottomleft.TabIndex = 2
        Me.cornerbottomleft.TabStop = False
        '
        'cornerbottomright
        '
        Me.cornerbottomright.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cornerbottomright.BackColor = System.Drawing.Color.Black
        Me.cornerbottomright.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.cornerbottomright.Location = New System.Drawing.Point(211, 153)
        Me.cornerbottomright.Name = "cornerbottomright"
        Me.cornerbottomright.Size = New System.Drawing.Size(5, 5)
        Me.cornerbottomright.TabIndex = 3
        Me.cornerbottomright.TabStop = False
        '
        'lineright
        '
        Me.lineright.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lineright.BackColor = System.Drawing.Color.Black
        Me.lineright.Location = New System.Drawing.Point(215, 5)
        Me.lineright.Name = "lineright"
        Me.lineright.Size = New System.Drawing.Size(1, 148)
        Me.lineright.TabIndex = 4
        Me.lineright.TabStop = False
        '
        'lineleft
        '
        Me.lineleft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lineleft.BackColor = System.Drawing.Color.Black
        Me.lineleft.Location = New System.Drawing.Point(-1, 5)
        Me.lineleft.Name = "lineleft"
        Me.lineleft.Size = New System.Drawing.Size(2, 148)
        Me.lineleft.TabIndex = 5
        Me.lineleft.TabStop = False
        '
        'linetop
        '
        Me.linetop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linetop.BackColor = System.Drawing.Color.Black
        Me.linetop.Location = New System.Drawing.Point(5, 0)
        Me.linetop.Name = "linetop"
        Me.linetop.Size = New System.Drawing.Size(206, 1)
        Me.linetop.TabIndex = 6
        Me.linetop.TabStop = False
        '
        'linebottom
        '
        Me.linebottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linebottom.BackColor = System.Drawing.Color.Black
        Me.linebottom.Location = New System.Drawing.Point(5, 157)
        Me.linebottom.Name = "linebottom"
        Me.linebottom.Size = New System.Drawing.Size(206, 1)
        Me.linebottom.TabIndex = 7
        Me.linebottom.TabStop = False
        '
        'cornertop
        '
        Me.cornertop.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cornertop.BackColor = System.Drawing.Color.Black
        Me.cornertop.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.cornertop.Location = New System.Drawing.Point(106, 0)
        Me.cornertop.Name = "cornertop"
        Me.cornertop.Size = New System.Drawing.Size(5, 5)
        Me.cornertop.TabIndex = 8
        Me.cornertop.TabStop = False
        '
        'cornerbottom
        '
        Me.cornerbottom.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cornerbottom.BackColor = System.Drawing.Color.Black
        Me.cornerbottom.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.cornerbottom.Location = New System.Drawing.Point(106, 153)
        Me.cornerbottom.Name = "cornerbottom"
        Me.cornerbottom.Size = New System.Drawing.Size(5, 5)
        Me.cornerbottom.TabIndex = 9
        Me.cornerbottom.TabStop = False
        '
        'cornerright
        '
        Me.cornerright.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cornerright.BackColor = System.Drawing.Color.Black
        Me.cornerright.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.cornerright.Location = New System.Drawing.Point(211, 77)
        Me.cornerright.Name = "cornerright"
        Me.cornerright.Size = New System.Drawing.Size(5, 5)
        Me.cornerright.TabIndex = 10
        Me.cornerright.TabStop = False
        '
        'cornerleft
        '
        Me.cornerleft.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cornerleft.BackColor = System.Drawing.Color.Black
        Me.cornerleft.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.cornerleft.Location = New System.Drawing.Point(0, 77)
        Me.cornerleft.Name = "cornerleft"
        Me.cornerleft.Size = New System.Drawing.Size(5, 5)
        Me.cornerleft.TabIndex = 11
        Me.cornerleft.TabStop = False
        '
        'usc_objecthandler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.cornerleft)
        Me.Controls.Add(Me.cornerright)
        Me.Controls.Add(Me.cornerbottom)
        Me.Controls.Add(Me.cornertop)
        Me.Controls.Add(Me.linebottom)
        Me.Controls.Add(Me.cornerbottomright)
        Me.Controls.Add(Me.linetop)
        Me.Controls.Add(Me.lineleft)
        Me.Controls.Add(Me.lineright)
        Me.Controls.Add(Me.cornerbottomleft)
        Me.Controls.Add(Me.cornertopright)
        Me.Controls.Add(Me.cornertopleft)
        Me.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.DoubleBuffered = True
        Me.Name = "usc_objecthandler"
        Me.Size = New System.Drawing.Size(216, 158)
        CType(Me.cornertopleft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cornertopright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cornerbottomleft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cornerbottomright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lineright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lineleft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linetop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linebottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cornertop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cornerbottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cornerright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cornerleft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cornertopleft As System.Windows.Forms.PictureBox
    Friend WithEvents cornertopright As System.Windows.Forms.PictureBox
    Friend WithEvents cornerbottomleft As System.Windows.Forms.PictureBox
    Friend WithEvents cornerbottomright As System.Windows.Forms.PictureBox
    Friend WithEvents lineright As System.Windows.Forms.PictureBox
    Friend WithEvents lineleft As System.Windows.Forms.PictureBox
    Friend WithEvents linetop As System.Windows.Forms.PictureBox
    Friend WithEvents linebottom As System.Windows.Forms.PictureBox
    Friend WithEvents cornertop As System.Windows.Forms.PictureBox
    Friend WithEvents cornerbottom As System.Windows.Forms.PictureBox
    Friend WithEvents cornerright As System.Windows.Forms.PictureBox
    Friend WithEvents cornerleft As System.Windows.Forms.PictureBox

End Class
