Public Class class_imagezoom
    Public Function ScaleByPercent(ByVal bild As Bitmap, ByVal percent As Integer) As Bitmap
        Return bild
    End Function
End Class
