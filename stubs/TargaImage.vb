' Stand-in for the outside library ImageCodecTGA: hands the decoding on to the NuGet package Pfim
' and turns its pixel data into a Bitmap.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace ImageCodecTGA
    Public Class TargaImage
        Public Shared Function LoadTargaImage(ByVal path As String) As Bitmap
            Using tga As Pfim.IImage = Pfim.Targa.Create(IO.File.ReadAllBytes(path), New Pfim.PfimConfig())
                Dim format As PixelFormat
                Select Case tga.Format
                    Case Pfim.ImageFormat.Rgb24 : format = PixelFormat.Format24bppRgb
                    Case Pfim.ImageFormat.Rgba32 : format = PixelFormat.Format32bppArgb
                    Case Pfim.ImageFormat.Rgb8 : format = PixelFormat.Format8bppIndexed
                    Case Else : Throw New NotSupportedException("Targa format " & tga.Format.ToString())
                End Select
                ' The rows are copied through LockBits: a Bitmap made on Pfim's buffer itself reads 24-bit
                ' rows wrongly under Mono.
                Dim bild As New Bitmap(tga.Width, tga.Height, format)
                If format = PixelFormat.Format8bppIndexed Then
                    ' One byte per pixel is a grey value.
                    Dim palette As ColorPalette = bild.Palette
                    For i As Integer = 0 To 255
                        palette.Entries(i) = Color.FromArgb(i, i, i)
                    Next
                    bild.Palette = palette
                End If
                Dim daten As BitmapData = bild.LockBits(New Rectangle(0, 0, tga.Width, tga.Height), ImageLockMode.WriteOnly, format)
                For y As Integer = 0 To tga.Height - 1
                    Marshal.Copy(tga.Data, y * tga.Stride, daten.Scan0 + y * daten.Stride, Math.Min(tga.Stride, daten.Stride))
                Next
                bild.UnlockBits(daten)
                Return bild
            End Using
        End Function
    End Class
End Namespace
