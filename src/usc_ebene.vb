Public Class usc_ebene
    Inherits System.Windows.Forms.UserControl
    Public Sub New(ByVal ebenenbild As Bitmap, ByVal name As String, ByVal position As Integer, ByVal aktiv As Boolean)
    End Sub
End Class
