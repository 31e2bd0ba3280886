Public Class class_FastPixel
    Public Sub New(ByVal bitmap As Bitmap)
    End Sub
    Public Sub Lock()
    End Sub
    Public Function GetPixel(ByVal x As Integer, ByVal y As Integer) As Color
    End Function
    Public Sub SetPixel(ByVal x As Integer, ByVal y As Integer, ByVal farbe As Color)
    End Sub
    Public Sub Unlock(ByVal schreiben As Boolean)
    End Sub
End Class
