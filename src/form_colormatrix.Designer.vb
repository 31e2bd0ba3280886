<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_colormatrix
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Matrix44 = New System.Windows.Forms.NumericUpDown
        Me.Matrix40 = New System.Windows.Forms.NumericUpDown
        Me.Matrix41 = New System.Windows.Forms.NumericUpDown
        Me.Matrix43 = New System.Windows.Forms.NumericUpDown
        Me.Matrix42 = New System.Windows.Forms.NumericUpDown
        Me.Matrix34 = New System.Windows.Forms.NumericUpDown
        Me.Matrix24 = New System.Windows.Forms.NumericUpDown
        Me.Matrix14 = New System.Windows.Forms.NumericUpDown
        Me.Matrix04 = New System.Windows.Forms.NumericUpDown
        Me.Matrix30 = New System.Windows.Forms.NumericUpDown
        Me.Matrix31 = New System.Windows.Forms.NumericUpDown
        Me.Matrix33 = New System.Windows.Forms.NumericUpDown
        Me.Matrix32 = New System.Windows.Forms.NumericUpDown
        Me.Matrix20 = New System.Windows.Forms.NumericUpDown
        Me.Matrix21 = New System.Windows.Forms.NumericUpDown
        Me.Matrix23 = New System.Windows.Forms.NumericUpDown
        Me.Matrix22 = New System.Windows.Forms.NumericUpDown
        Me.Matrix10 = New System.Windows.Forms.NumericUpDown
        Me.Matrix11 = New System.Windows.Forms.NumericUpDown
        Me.Matrix13 = New System.Windows.Forms.NumericUpDown
        Me.Matrix12 = New System.Windows.Forms.NumericUpDown
        Me.Matrix00 = New System.Windows.Forms.NumericUpDown
        Me.Matrix01 = New System.Windows.Forms.NumericUpDown
        Me.Matrix03 = New System.Windows.Forms.NumericUpDown
        Me.Matrix02 = New System.Windows.Forms.NumericUpDown
        Me.Button2 = New System.Windows.Forms.Button
        Me.restorebut1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.Matrix44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matrix02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Matrix44)
        Me.GroupBox1.Controls.Add(Me.Matrix40)
        Me.GroupBox1.Controls.Add(Me.Matrix41)
        Me.GroupBox1.Controls.Add(Me.Matrix43)
        Me.GroupBox1.Controls.Add(Me.Matrix42)
        Me.GroupBox1.Controls.Add(Me.Matrix34)
        Me.GroupBox1.Controls.Add(Me.Matrix24)
        Me.GroupBox1.Controls.Add(Me.Matrix14)
        Me.GroupBox1.Controls.Add(Me.Matrix04)
        Me.GroupBox1.Controls.Add(Me.Matrix30)
        Me.GroupBox1.Controls.Add(Me.Matrix31)
        Me.GroupBox1.Controls.Add(Me.Matrix33)
        Me.GroupBox1.Controls.Add(Me.Matrix32)
        Me.GroupBox1.Controls.Add(Me.Matrix20)
        Me.GroupBox1.Controls.Add(Me.Matrix21)
        Me.GroupBox1.Controls.Add(Me.Matrix23)
        Me.GroupBox1.Controls.Add(Me.Matrix22)
        Me.GroupBox1.Controls.Add(Me.Matrix10)
        Me.GroupBox1.Controls.Add(Me.Matrix11)
        Me.GroupBox1.Controls.Add(Me.Matrix13)
        Me.GroupBox1.Controls.Add(Me.Matrix12)
        Me.GroupBox1.Controls.Add(Me.Matrix00)
        Me.GroupBox1.Controls.Add(Me.Matrix01)
        Me.GroupBox1.Controls.Add(Me.Matrix03)
        Me.GroupBox1.Controls.Add(Me.Matrix02)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(333, 189)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Color-Matrix"
        '
        'Matrix44
        '
        Me.Matrix44.DecimalPlaces = 2
        Me.Matrix44.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix44.Location = New System.Drawing.Point(263, 156)
        Me.Matrix44.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix44.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix44.Name = "Matrix44"
        Me.Matrix44.Size = New System.Drawing.Size(48, 20)
        Me.Matrix44.TabIndex = 49
        Me.Matrix44.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Matrix40
        '
        Me.Matrix40.DecimalPlaces = 2
        Me.Matrix40.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix40.Location = New System.Drawing.Point(23, 156)
        Me.Matrix40.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix40.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix40.Name = "Matrix40"
        Me.Matrix40.Size = New System.Drawing.Size(48, 20)
        Me.Matrix40.TabIndex = 45
        '
        'Matrix41
        '
        Me.Matrix41.DecimalPlaces = 2
        Me.Matrix41.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix41.Location = New System.Drawing.Point(83, 156)
        Me.Matrix41.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix41.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix41.Name = "Matrix41"
        Me.Matrix41.Size = New System.Drawing.Size(48, 20)
        Me.Matrix41.TabIndex = 46
        '
        'Matrix43
        '
        Me.Matrix43.DecimalPlaces = 2
        Me.Matrix43.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix43.Location = New System.Drawing.Point(207, 156)
        Me.Matrix43.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix43.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix43.Name = "Matrix43"
        Me.Matrix43.Size = New System.Drawing.Size(48, 20)
        Me.Matrix43.TabIndex = 48
        '
        'Matrix42
        '
        Me.Matrix42.DecimalPlaces = 2
        Me.Matrix42.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix42.Location = New System.Drawing.Point(147, 156)
        Me.Matrix42.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix42.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix42.Name = "Matrix42"
        Me.Matrix42.Size = New System.Drawing.Size(48, 20)
        Me.Matrix42.TabIndex = 47
        '
        'Matrix34
        '
        Me.Matrix34.DecimalPlaces = 2
        Me.Matrix34.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix34.Location = New System.Drawing.Point(263, 124)
        Me.Matrix34.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix34.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix34.Name = "Matrix34"
        Me.Matrix34.Size = New System.Drawing.Size(48, 20)
        Me.Matrix34.TabIndex = 44
        '
        'Matrix24
        '
        Me.Matrix24.DecimalPlaces = 2
        Me.Matrix24.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix24.Location = New System.Drawing.Point(263, 88)
        Me.Matrix24.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix24.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix24.Name = "Matrix24"
        Me.Matrix24.Size = New System.Drawing.Size(48, 20)
        Me.Matrix24.TabIndex = 39
        '
        'Matrix14
        '
        Me.Matrix14.DecimalPlaces = 2
        Me.Matrix14.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix14.Location = New System.Drawing.Point(263, 56)
        Me.Matrix14.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix14.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix14.Name = "Matrix14"
        Me.Matrix14.Size = New System.Drawing.Size(48, 20)
        Me.Matrix14.TabIndex = 34
        '
        'Matrix04
        '
        Me.Matrix04.DecimalPlaces = 2
        Me.Matrix04.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix04.Location = New System.Drawing.Point(263, 20)
        Me.Matrix04.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix04.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix04.Name = "Matrix04"
        Me.Matrix04.Size = New System.Drawing.Size(48, 20)
        Me.Matrix04.TabIndex = 29
        '
        'Matrix30
        '
        Me.Matrix30.DecimalPlaces = 2
        Me.Matrix30.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix30.Location = New System.Drawing.Point(23, 124)
        Me.Matrix30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix30.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix30.Name = "Matrix30"
        Me.Matrix30.Size = New System.Drawing.Size(48, 20)
        Me.Matrix30.TabIndex = 40
        '
        'Matrix31
        '
        Me.Matrix31.DecimalPlaces = 2
        Me.Matrix31.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix31.Location = New System.Drawing.Point(83, 124)
        Me.Matrix31.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix31.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix31.Name = "Matrix31"
        Me.Matrix31.Size = New System.Drawing.Size(48, 20)
        Me.Matrix31.TabIndex = 41
        '
        'Matrix33
        '
        Me.Matrix33.DecimalPlaces = 2
        Me.Matrix33.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix33.Location = New System.Drawing.Point(207, 124)
        Me.Matrix33.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix33.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix33.Name = "Matrix33"
        Me.Matrix33.Size = New System.Drawing.Size(48, 20)
        Me.Matrix33.TabIndex = 43
        Me.Matrix33.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Matrix32
        '
        Me.Matrix32.DecimalPlaces = 2
        Me.Matrix32.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix32.Location = New System.Drawing.Point(147, 124)
        Me.Matrix32.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix32.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix32.Name = "Matrix32"
        Me.Matrix32.Size = New System.Drawing.Size(48, 20)
        Me.Matrix32.TabIndex = 42
        '
        'Matrix20
        '
        Me.Matrix20.DecimalPlaces = 2
        Me.Matrix20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix20.Location = New System.Drawing.Point(23, 88)
        Me.Matrix20.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix20.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix20.Name = "Matrix20"
        Me.Matrix20.Size = New System.Drawing.Size(48, 20)
        Me.Matrix20.TabIndex = 35
        '
        'Matrix21
        '
        Me.Matrix21.DecimalPlaces = 2
        Me.Matrix21.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix21.Location = New System.Drawing.Point(83, 88)
        Me.Matrix21.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix21.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix21.Name = "Matrix21"
        Me.Matrix21.Size = New System.Drawing.Size(48, 20)
        Me.Matrix21.TabIndex = 36
        '
        'Matrix23
        '
        Me.Matrix23.DecimalPlaces = 2
        Me.Matrix23.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix23.Location = New System.Drawing.Point(207, 88)
        Me.Matrix23.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix23.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix23.Name = "Matrix23"
        Me.Matrix23.Size = New System.Drawing.Size(48, 20)
        Me.Matrix23.TabIndex = 38
        '
        'Matrix22
        '
        Me.Matrix22.DecimalPlaces = 2
        Me.Matrix22.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix22.Location = New System.Drawing.Point(147, 88)
        Me.Matrix22.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix22.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix22.Name = "Matrix22"
        Me.Matrix22.Size = New System.Drawing.Size(48, 20)
        Me.Matrix22.TabIndex = 37
        Me.Matrix22.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Matrix10
        '
        Me.Matrix10.DecimalPlaces = 2
        Me.Matrix10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix10.Location = New System.Drawing.Point(23, 56)
        Me.Matrix10.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix10.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix10.Name = "Matrix10"
        Me.Matrix10.Size = New System.Drawing.Size(48, 20)
        Me.Matrix10.TabIndex = 30
        '
        'Matrix11
        '
        Me.Matrix11.DecimalPlaces = 2
        Me.Matrix11.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix11.Location = New System.Drawing.Point(83, 56)
        Me.Matrix11.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix11.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix11.Name = "Matrix11"
        Me.Matrix11.Size = New System.Drawing.Size(48, 20)
        Me.Matrix11.TabIndex = 31
        Me.Matrix11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Matrix13
        '
        Me.Matrix13.DecimalPlaces = 2
        Me.Matrix13.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix13.Location = New System.Drawing.Point(207, 56)
        Me.Matrix13.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix13.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix13.Name = "Matrix13"
        Me.Matrix13.Size = New System.Drawing.Size(48, 20)
        Me.Matrix13.TabIndex = 33
        '
        'Matrix12
        '
        Me.Matrix12.DecimalPlaces = 2
        Me.Matrix12.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix12.Location = New System.Drawing.Point(147, 56)
        Me.Matrix12.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix12.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix12.Name = "Matrix12"
        Me.Matrix12.Size = New System.Drawing.Size(48, 20)
        Me.Matrix12.TabIndex = 32
        '
        'Matrix00
        '
        Me.Matrix00.DecimalPlaces = 2
        Me.Matrix00.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix00.Location = New System.Drawing.Point(23, 20)
        Me.Matrix00.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix00.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix00.Name = "Matrix00"
        Me.Matrix00.Size = New System.Drawing.Size(48, 20)
        Me.Matrix00.TabIndex = 25
        Me.Matrix00.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Matrix01
        '
        Me.Matrix01.DecimalPlaces = 2
        Me.Matrix01.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix01.Location = New System.Drawing.Point(83, 20)
        Me.Matrix01.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix01.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix01.Name = "Matrix01"
        Me.Matrix01.Size = New System.Drawing.Size(48, 20)
        Me.Matrix01.TabIndex = 26
        '
        'Matrix03
        '
        Me.Matrix03.DecimalPlaces = 2
        Me.Matrix03.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix03.Location = New System.Drawing.Point(207, 20)
        Me.Matrix03.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix03.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix03.Name = "Matrix03"
        Me.Matrix03.Size = New System.Drawing.Size(48, 20)
        Me.Matrix03.TabIndex = 28
        '
        'Matrix02
        '
        Me.Matrix02.DecimalPlaces = 2
        Me.Matrix02.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Matrix02.Location = New System.Drawing.Point(147, 20)
        Me.Matrix02.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Matrix02.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.Matrix02.Name = "Matrix02"
        Me.Matrix02.Size = New System.Drawing.Size(48, 20)
        Me.Matrix02.TabIndex = 27
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(261, 210)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Apply"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'restorebut1
        '
        Me.restorebut1.Location = New System.Drawing.Point(171, 210)
        Me.restorebut1.Name = "restorebut1"
        Me.restorebut1.Size = New System.Drawing.Size(84, 23)
        Me.restorebut1.TabIndex = 10
        Me.restorebut1.Text = "Restore"
        Me.restorebut1.UseVisualStyleBackColor = True
        '
        'form_colormatrix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(357, 241)
        Me.Controls.Add(Me.restorebut1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_colormatrix"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Color-Matrix"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Matrix44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matrix02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Matrix44 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix40 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix41 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix43 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix42 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix34 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix04 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix33 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix00 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix01 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix03 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matrix02 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents restorebut1 As System.Windows.Forms.Button
End Class
