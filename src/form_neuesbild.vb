Public Class form_neuesbild
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal neu As Boolean)
    End Sub
End Class
