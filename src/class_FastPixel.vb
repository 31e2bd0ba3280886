Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

''' <summary>
''' Quick pixel access: Lock copies the bitmap's pixels as 32 bit ARGB (blue, green, red, alpha per
''' pixel) into an array, GetPixel and SetPixel work on that array, and Unlock(True) writes it back.
''' </summary>
Public Class class_FastPixel
    Private bild As Bitmap
    Private daten As BitmapData
    Private pixel() As Byte

    Public Sub New(ByVal bitmap As Bitmap)
        bild = bitmap
    End Sub

    Public Sub Lock()
        daten = bild.LockBits(New Rectangle(0, 0, bild.Width, bild.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
        ReDim pixel(daten.Stride * bild.Height - 1)
        Marshal.Copy(daten.Scan0, pixel, 0, pixel.Length)
    End Sub

    Public Function GetPixel(ByVal x As Integer, ByVal y As Integer) As Color
        Dim i As Integer = y * daten.Stride + x * 4
        Return Color.FromArgb(pixel(i + 3), pixel(i + 2), pixel(i + 1), pixel(i))
    End Function

    Public Sub SetPixel(ByVal x As Integer, ByVal y As Integer, ByVal farbe As Color)
        Dim i As Integer = y * daten.Stride + x * 4
        pixel(i) = farbe.B
        pixel(i + 1) = farbe.G
        pixel(i + 2) = farbe.R
        pixel(i + 3) = farbe.A
    End Sub

    ''' <summary>
    ''' schreiben = False drops the changes made with SetPixel.
    ''' </summary>
    Public Sub Unlock(ByVal schreiben As Boolean)
        If schreiben Then
            Marshal.Copy(pixel, 0, daten.Scan0, pixel.Length)
        End If
        bild.UnlockBits(daten)
    End Sub
End Class
