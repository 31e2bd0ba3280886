Public Class form_errordialog
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal text As String, ByVal code As String)
    End Sub
End Class
