Public Class form_textwindow
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal text As String, ByVal title As String)
    End Sub
End Class
