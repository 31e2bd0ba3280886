<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_hilfefenster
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
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Welcome")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("New Image")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Open")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Save")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Print")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Print Preview")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Close")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File", New System.Windows.Forms.TreeNode() {TreeNode37, TreeNode38, TreeNode39, TreeNode40, TreeNode41, TreeNode42})
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Knoten8")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit", New System.Windows.Forms.TreeNode() {TreeNode44})
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Knoten9")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View", New System.Windows.Forms.TreeNode() {TreeNode46})
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Knoten10")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tools", New System.Windows.Forms.TreeNode() {TreeNode48})
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Knoten13")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Effects", New System.Windows.Forms.TreeNode() {TreeNode50})
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Knoten14")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Image", New System.Windows.Forms.TreeNode() {TreeNode52})
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Knoten15")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Extra", New System.Windows.Forms.TreeNode() {TreeNode54})
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Knoten16")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Options", New System.Windows.Forms.TreeNode() {TreeNode56})
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Knoten17")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Help", New System.Windows.Forms.TreeNode() {TreeNode58})
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Menu", New System.Windows.Forms.TreeNode() {TreeNode43, TreeNode45, TreeNode47, TreeNode49, TreeNode51, TreeNode53, TreeNode55, TreeNode57, TreeNode59})
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Cursor")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Markieren/Ausschneiden")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Messwerkzeug")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Stift")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pimpette")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Füllwerkzeug")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rechteckwerkzeug")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Text einfügen")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tools", New System.Windows.Forms.TreeNode() {TreeNode61, TreeNode62, TreeNode63, TreeNode64, TreeNode65, TreeNode66, TreeNode67, TreeNode68})
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.hilfetextbox1 = New System.Windows.Forms.RichTextBox
        Me.searchtext = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(12, 12)
        Me.TreeView1.Name = "TreeView1"
        TreeNode36.Name = "Knoten0"
        TreeNode36.Text = "Welcome"
        TreeNode37.Name = "Knoten2"
        TreeNode37.Text = "New Image"
        TreeNode38.Name = "Knoten5"
        TreeNode38.Text = "Open"
        TreeNode39.Name = "Knoten6"
        TreeNode39.Text = "Save"
        TreeNode40.Name = "Knoten7"
        TreeNode40.Text = "Print"
        TreeNode41.Name = "Knoten8"
        TreeNode41.Text = "Print Preview"
        TreeNode42.Name = "Knoten1"
        TreeNode42.Text = "Close"
        TreeNode43.Name = "Knoten3"
        TreeNode43.Text = "File"
        TreeNode44.Name = "Knoten8"
        TreeNode44.Text = "Knoten8"
        TreeNode45.Name = "Knoten2"
        TreeNode45.Text = "Edit"
        TreeNode46.Name = "Knoten9"
        TreeNode46.Text = "Knoten9"
        TreeNode47.Name = "Knoten3"
        TreeNode47.Text = "View"
        TreeNode48.Name = "Knoten10"
        TreeNode48.Text = "Knoten10"
        TreeNode49.Name = "Knoten4"
        TreeNode49.Text = "Tools"
        TreeNode50.Name = "Knoten13"
        TreeNode50.Text = "Knoten13"
        TreeNode51.Name = "Knoten5"
        TreeNode51.Text = "Effects"
        TreeNode52.Name = "Knoten14"
        TreeNode52.Text = "Knoten14"
        TreeNode53.Name = "Knoten6"
        TreeNode53.Text = "Image"
        TreeNode54.Name = "Knoten15"
        TreeNode54.Text = "Knoten15"
        TreeNode55.Name = "Knoten7"
        TreeNode55.Text = "Extra"
        TreeNode56.Name = "Knoten16"
        TreeNode56.Text = "Knoten16"
        TreeNode57.Name = "Knoten11"
        TreeNode57.Text = "Options"
        TreeNode58.Name = "Knoten17"
        TreeNode58.Text = "Knoten17"
        TreeNode59.Name = "Knoten12"
        TreeNode59.Text = "Help"
        TreeNode60.Name = "Knoten1"
        TreeNode60.Text = "Menu"
        TreeNode61.Name = "Knoten5"
        TreeNode61.Text = "Cursor"
        TreeNode62.Name = "Knoten7"
        TreeNode62.Text = "Markieren/Ausschneiden"
        TreeNode63.Name = "Knoten8"
        TreeNode63.Text = "Messwerkzeug"
        TreeNode64.Name = "Knoten9"
        TreeNode64.Text = "Stift"
        TreeNode65.Name = "Knoten10"
        TreeNode65.Text = "Pimpette"
        TreeNode66.Name = "Knoten11"
        TreeNode66.Text = "Füllwerkzeug"
        TreeNode67.Name = "Knoten14"
        TreeNode67.Text = "Rechteckwerkzeug"
        TreeNode68.Name = "Knoten15"
        TreeNode68.Text = "Text einfügen"
        TreeNode69.Name = "Knoten0"
        TreeNode69.Text = "Tools"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode36, TreeNode60, TreeNode69})
        Me.TreeView1.Size = New System.Drawing.Size(147, 299)
        Me.TreeView1.TabIndex = 4
        '
        'hilfetextbox1
        '
        Me.hilfetextbox1.BackColor = System.Drawing.Color.White
        Me.hilfetextbox1.Location = New System.Drawing.Point(176, 12)
        Me.hilfetextbox1.Name = "hilfetextbox1"
        Me.hilfetextbox1.ReadOnly = True
        Me.hilfetextbox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.hilfetextbox1.Size = New System.Drawing.Size(286, 338)
        Me.hilfetextbox1.TabIndex = 5
        Me.hilfetextbox1.Text = ""
        '
        'searchtext
        '
        Me.searchtext.Enabled = False
        Me.searchtext.Location = New System.Drawing.Point(12, 320)
        Me.searchtext.Name = "searchtext"
        Me.searchtext.Size = New System.Drawing.Size(112, 20)
        Me.searchtext.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.Location = New System.Drawing.Point(167, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1, 333)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Image = My.Resources.Resources.ico_alpha_Search_16x16
        Me.Button1.Location = New System.Drawing.Point(130, 317)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 25)
        Me.Button1.TabIndex = 8
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(387, 363)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'form_hilfefenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 396)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.searchtext)
        Me.Controls.Add(Me.hilfetextbox1)
        Me.Controls.Add(Me.TreeView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "form_hilfefenster"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents hilfetextbox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents searchtext As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
