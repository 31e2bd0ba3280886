' Stand-in for the outside filter library AACustomFilters: edge filters, displacements (sphere,
' swirl, moire, waves, noise, time warp) and pixelate. Each changes the bitmap it is given in place.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace AACustomFilters
    Public Class BitmapFilter
        Private Shared zufall As New Random

        ' Two 3x3 kernels (rows of a, b, a) for the horizontal and vertical gradient.
        Private Shared Function Paar(ByVal a As Integer, ByVal b As Integer) As Integer()()
            Return New Integer()() {New Integer() {-a, 0, a, -b, 0, b, -a, 0, a}, New Integer() {-a, -b, -a, 0, 0, 0, a, b, a}}
        End Function

        ' Convolution types 1 to 5: Sobel, Prewitt, Scharr, Laplace (4 and 8 neighbours).
        Private Shared typen As Integer()()() = {Paar(1, 2), Paar(1, 1), Paar(3, 10), _
            New Integer()() {New Integer() {0, -1, 0, -1, 4, -1, 0, -1, 0}}, _
            New Integer()() {New Integer() {-1, -1, -1, -1, 8, -1, -1, -1, -1}}}

        Public Shared Sub Sphere(ByVal b As Bitmap, ByVal bSmoothing As Boolean)
            Dim r As Double = Math.Min(b.Width, b.Height) / 2
            ' Inside the circle a point at distance d shows the point the sphere's arc length puts there.
            Verschieben(b, Function(d) If(d >= r Or d = 0, 1, r * Math.Asin(d / r) / (Math.PI / 2) / d), Function(d) 0, bSmoothing)
        End Sub

        ' Turns by angle (degrees) at the centre, less further out.
        Public Shared Sub Swirl(ByVal b As Bitmap, ByVal angle As Double)
            Dim r As Double = Math.Sqrt(b.Width ^ 2 + b.Height ^ 2) / 2
            Verschieben(b, Function(d) 1, Function(d) angle * Math.PI / 180 * (1 - d / r), True)
        End Sub

        ' Turns by degree for each pixel of distance from the centre; the sampling without smoothing
        ' gives the moire pattern.
        Public Shared Sub Moire(ByVal b As Bitmap, ByVal degree As Double)
            Verschieben(b, Function(d) 1, Function(d) degree * Math.PI / 180 * d, False)
        End Sub

        Public Shared Sub Waves(ByVal b As Bitmap, ByVal waveLength As Double)
            Dim w As Integer = b.Width, h As Integer = b.Height
            Dim alt() As Integer = Lesen(b)
            Schreiben(b, Abtasten(alt, w, h, Function(x, y) New PointF(x + 5 * Math.Sin(2 * Math.PI * y / waveLength), y + 5 * Math.Sin(2 * Math.PI * x / waveLength)), True))
        End Sub

        ' Each pixel takes a random one at most amount pixels away.
        Public Shared Sub Noise(ByVal b As Bitmap, ByVal amount As Integer)
            Dim alt() As Integer = Lesen(b)
            Schreiben(b, Abtasten(alt, b.Width, b.Height, Function(x, y) New PointF(x + zufall.Next(-amount, amount + 1), y + zufall.Next(-amount, amount + 1)), False))
        End Sub

        ' A point at distance d shows the one at distance factor * Sqrt(d).
        Public Shared Sub TimeWarp(ByVal b As Bitmap, ByVal factor As Double)
            Verschieben(b, Function(d) If(d = 0, 1, factor * Math.Sqrt(d) / d), Function(d) 0, True)
        End Sub

        ' Fills each block of size x size pixels with its mean colour.
        Public Shared Sub Pixelate(ByVal b As Bitmap, ByVal size As Integer)
            Dim w As Integer = b.Width, h As Integer = b.Height
            Dim pixel() As Integer = Lesen(b)
            For by As Integer = 0 To h - 1 Step size
                For bx As Integer = 0 To w - 1 Step size
                    Dim summe(3) As Long, n As Integer = 0
                    For y As Integer = by To Math.Min(h, by + size) - 1
                        For x As Integer = bx To Math.Min(w, bx + size) - 1
                            For k As Integer = 0 To 3
                                summe(k) += pixel(y * w + x) >> (8 * k) And 255
                            Next
                            n += 1
                        Next
                    Next
                    Dim mittel As Integer = 0
                    For k As Integer = 0 To 3
                        mittel = mittel Or (CInt(summe(k) / n) << (8 * k))
                    Next
                    For y As Integer = by To Math.Min(h, by + size) - 1
                        For x As Integer = bx To Math.Min(w, bx + size) - 1
                            pixel(y * w + x) = mittel
                        Next
                    Next
                Next
            Next
            Schreiben(b, pixel)
        End Sub

        Public Shared Sub EdgeDetectQuick(ByVal b As Bitmap)
            Nachbarn(b, Falten(New Integer() {0, 0, 0, 0, 1, 0, 0, 0, -1}, New Integer() {0, 0, 0, 0, 0, 1, 0, -1, 0}), 0)
        End Sub

        Public Shared Sub EdgeDetectConvolution(ByVal b As Bitmap, ByVal nType As Short, ByVal threshold As Byte)
            Nachbarn(b, Falten(typen(nType - 1)), threshold)
        End Sub

        ' The largest difference between two opposite neighbours.
        Public Shared Sub EdgeDetectDifference(ByVal b As Bitmap, ByVal threshold As Byte)
            Nachbarn(b, Function(p)
                            Dim m As Integer = 0
                            For i As Integer = 0 To 3
                                m = Math.Max(m, Math.Abs(p(i) - p(8 - i)))
                            Next
                            Return m
                        End Function, threshold)
        End Sub

        ' The largest difference between the pixel and one of its neighbours.
        Public Shared Sub EdgeDetectHomogenity(ByVal b As Bitmap, ByVal threshold As Byte)
            Nachbarn(b, Function(p)
                            Dim m As Integer = 0
                            For i As Integer = 0 To 8
                                m = Math.Max(m, Math.Abs(p(4) - p(i)))
                            Next
                            Return m
                        End Function, threshold)
        End Sub

        ' Edges running up and down (left and right neighbours differ).
        Public Shared Sub EdgeDetectVertical(ByVal b As Bitmap)
            Nachbarn(b, Falten(typen(0)(0)), 0)
        End Sub

        ' Edges running across (upper and lower neighbours differ).
        Public Shared Sub EdgeDetectHorizontal(ByVal b As Bitmap)
            Nachbarn(b, Falten(typen(0)(1)), 0)
        End Sub

        ' Sum of the absolute responses to the kernels.
        Private Shared Function Falten(ByVal ParamArray kerne()() As Integer) As Func(Of Integer(), Integer)
            Return Function(p)
                       Dim summe As Integer = 0
                       For Each k As Integer() In kerne
                           Dim s As Integer = 0
                           For i As Integer = 0 To 8
                               s += k(i) * p(i)
                           Next
                           summe += Math.Abs(s)
                       Next
                       Return summe
                   End Function
        End Function

        ' Sets red, green and blue of each pixel to wert of that channel's 3x3 neighbourhood (row by
        ' row, border pixels repeated), 0 below threshold, at most 255. Alpha stays.
        Private Shared Sub Nachbarn(ByVal b As Bitmap, ByVal wert As Func(Of Integer(), Integer), ByVal threshold As Integer)
            Dim w As Integer = b.Width, h As Integer = b.Height
            Dim alt() As Integer = Lesen(b)
            Dim neu(alt.Length - 1) As Integer, p(8) As Integer
            For y As Integer = 0 To h - 1
                For x As Integer = 0 To w - 1
                    Dim argb As Integer = alt(y * w + x) And &HFF000000
                    For s As Integer = 0 To 16 Step 8
                        For i As Integer = 0 To 8
                            Dim nx As Integer = Math.Min(w - 1, Math.Max(0, x + i Mod 3 - 1))
                            Dim ny As Integer = Math.Min(h - 1, Math.Max(0, y + i \ 3 - 1))
                            p(i) = alt(ny * w + nx) >> s And 255
                        Next
                        Dim v As Integer = Math.Min(255, wert(p))
                        If v >= threshold Then argb = argb Or (v << s)
                    Next
                    neu(y * w + x) = argb
                Next
            Next
            Schreiben(b, neu)
        End Sub

        ' Each pixel shows the point whose offset from the centre is the pixel's offset (at distance
        ' d) stretched by strecken(d) and turned by drehen(d) radians.
        Private Shared Sub Verschieben(ByVal b As Bitmap, ByVal strecken As Func(Of Double, Double), ByVal drehen As Func(Of Double, Double), ByVal glaetten As Boolean)
            Dim cx As Double = (b.Width - 1) / 2, cy As Double = (b.Height - 1) / 2
            Dim alt() As Integer = Lesen(b)
            Schreiben(b, Abtasten(alt, b.Width, b.Height, Function(x, y)
                                                              Dim dx As Double = x - cx, dy As Double = y - cy
                                                              Dim d As Double = Math.Sqrt(dx * dx + dy * dy)
                                                              Dim f As Double = strecken(d)
                                                              Dim a As Double = drehen(d)
                                                              Return New PointF(cx + f * (dx * Math.Cos(a) - dy * Math.Sin(a)), cy + f * (dx * Math.Sin(a) + dy * Math.Cos(a)))
                                                          End Function, glaetten))
        End Sub

        ' The picture whose pixel (x, y) comes from the point quelle(x, y) of alt, the nearest pixel
        ' or (glaetten) the mix of the four around it. Points outside take the nearest border pixel.
        Private Shared Function Abtasten(ByVal alt() As Integer, ByVal w As Integer, ByVal h As Integer, ByVal quelle As Func(Of Integer, Integer, PointF), ByVal glaetten As Boolean) As Integer()
            Dim neu(alt.Length - 1) As Integer
            For y As Integer = 0 To h - 1
                For x As Integer = 0 To w - 1
                    Dim q As PointF = quelle(x, y)
                    Dim qx As Double = Math.Min(w - 1, Math.Max(0, q.X)), qy As Double = Math.Min(h - 1, Math.Max(0, q.Y))
                    If glaetten Then
                        Dim x0 As Integer = Math.Floor(qx), y0 As Integer = Math.Floor(qy)
                        Dim x1 As Integer = Math.Min(w - 1, x0 + 1), y1 As Integer = Math.Min(h - 1, y0 + 1)
                        Dim fx As Double = qx - x0, fy As Double = qy - y0
                        For s As Integer = 0 To 24 Step 8
                            Dim v As Double = ((alt(y0 * w + x0) >> s And 255) * (1 - fx) + (alt(y0 * w + x1) >> s And 255) * fx) * (1 - fy) _
                                            + ((alt(y1 * w + x0) >> s And 255) * (1 - fx) + (alt(y1 * w + x1) >> s And 255) * fx) * fy
                            neu(y * w + x) = neu(y * w + x) Or (CInt(v) << s)
                        Next
                    Else
                        neu(y * w + x) = alt(CInt(qy) * w + CInt(qx))
                    End If
                Next
            Next
            Return neu
        End Function

        Private Shared Function Lesen(ByVal b As Bitmap) As Integer()
            Dim daten As BitmapData = b.LockBits(New Rectangle(0, 0, b.Width, b.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
            Dim pixel(b.Width * b.Height - 1) As Integer
            Marshal.Copy(daten.Scan0, pixel, 0, pixel.Length)
            b.UnlockBits(daten)
            Return pixel
        End Function

        Private Shared Sub Schreiben(ByVal b As Bitmap, ByVal pixel() As Integer)
            Dim daten As BitmapData = b.LockBits(New Rectangle(0, 0, b.Width, b.Height), ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb)
            Marshal.Copy(pixel, 0, daten.Scan0, pixel.Length)
            b.UnlockBits(daten)
        End Sub
    End Class
End Namespace
