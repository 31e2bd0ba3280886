Public Class form_helpdialog
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal text As String)
    End Sub
End Class
