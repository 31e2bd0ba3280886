Imports System.Drawing.Drawing2D

''' <summary>
''' Scales a picture for the zoom of the status bar.
''' </summary>
Public Class class_imagezoom
    ''' <summary>
    ''' Width and height are rounded separately and each kept at least 1 pixel, so 3 pixels at 10
    ''' percent gives 0.3, which rounds to 0 and then becomes 1.
    ''' </summary>
    Public Function ScaleByPercent(ByVal bild As Bitmap, ByVal percent As Integer) As Bitmap
        Dim breite As Integer = Math.Max(1, CInt(bild.Width * percent / 100))
        Dim hoehe As Integer = Math.Max(1, CInt(bild.Height * percent / 100))
        Dim ergebnis As New Bitmap(breite, hoehe)
        Using g As Graphics = Graphics.FromImage(ergebnis)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(bild, 0, 0, breite, hoehe)
        End Using
        ' The caller gets a new bitmap, and the source is left as it is.
        Return ergebnis
    End Function
End Class
