Public Class form_infodialog
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal text As String, ByVal titel As String)
    End Sub
End Class
