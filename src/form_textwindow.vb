''' <summary>
''' Shows the text passed to New in its box, with title as caption.
''' </summary>
Public Class form_textwindow
    Public Sub New(ByVal text As String, ByVal title As String)
        InitializeComponent()
        textbox1.Text = text
        Me.Text = title
    End Sub
End Class
