' Implements two per-pixel colour filters on BasicFilter, both working directly on locked bitmap
' bytes. Each ExecuteFilter processes 24-bit and 32-bit RGB images only and returns any other
' format as the same instance. The processing copies the image into a new Bitmap, locks it in the
' source pixel format and copies the bytes into an array. Each pixel is converted to hue in
' degrees with saturation and lightness on a 0..255 scale, then adjusted or tested, and the bytes
' are copied back before unlocking. HSLFilter shifts hue and offsets saturation and lightness.
' SelectiveGrayScaleFilter keeps colours near a target colour and turns every other pixel grey.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Math

#Region "EigenePixeloperationen"

Public Class HSLFilter
    Inherits BasicFilter

    Private _hue As Double = 0
    Private _saturation As Double = 0
    Private _lightness As Double = 0

#Region " Properties "

    ''' <summary>
    ''' The setter wraps any value into 0 ≤ hue &lt; 360, so -30 becomes 330 and 725 becomes 5. This
    ''' lets the per-pixel shift wrap with a single subtraction.
    ''' </summary>
    Public Property Hue() As Double
        Get
            Return _hue
        End Get
        Set(ByVal Value As Double)
            _hue = Value

            ' sicherstellen, dass HUE im gültigen Wertebereich liegt
            ' also 0 <= _hue < 360°
            Do While _hue < 0
                _hue += 360
            Loop

            Do While _hue >= 360
                _hue -= 360
            Loop
        End Set
    End Property

    Public Property Saturation() As Double
        Get
            Return _saturation
        End Get
        Set(ByVal Value As Double)
            ' Values outside -100..100 are ignored and the previous value stays. The percentage is
            ' later scaled to at most ±127 on the 0..255 scale.
            If Value >= -100 And Value <= 100 Then
                _saturation = Value
            End If
        End Set
    End Property

    Public Property Lightness() As Double
        Get
            Return _lightness
        End Get
        Set(ByVal Value As Double)
            If Value >= -100 And Value <= 100 Then
                _lightness = Value
            End If
        End Set
    End Property

#End Region

#Region " Methods "

    Public Overloads Overrides Function ExecuteFilter(ByVal img As Image) As Image
        ' Only 24- and 32-bit RGB images produce a new Bitmap. Every other format comes back as
        ' the very object passed in, so the caller may receive its own image.
        Select Case (img.PixelFormat)
            Case PixelFormat.Format16bppGrayScale
                ' Grauwert-Bild -> Operation ungeeignet, Bild wird unverändert zurückgegeben
                Return img
            Case PixelFormat.Format24bppRgb, PixelFormat.Format32bppArgb, PixelFormat.Format32bppRgb
                ' 24/32 bit RGB Bild -> Operation durchführen
                Return ExecuteRgb8(img)
            Case PixelFormat.Format48bppRgb
                ' 16 bit Rgb Bild (48bpp) -> Operation momentan(!) ungeeignet, Bild wird unverändert zurückgegeben
                Return img
            Case Else
                Return img
        End Select
    End Function

    ''' <summary>
    ''' ein Bild anpassen, bei welchem jeder Farbkanal pro Pixel ein Byte belegt.
    ''' </summary>
    ''' <param name="img">Das zu bearbeitende Bild</param>
    ''' <returns>Das neue Bild</returns>
    ''' <remarks></remarks>
    Private Function ExecuteRgb8(ByVal img As Image) As Image
        ' Das zu bearbeitende Bild (Kopie)
        Dim bmp As New Bitmap(img)
        ' optimale Auflösung beibehalten
        bmp.SetResolution(img.HorizontalResolution, img.VerticalResolution)

        ' BitmapData-Objekt "im Bild verankern", so dass die LockBits-Methode
        ' angewendet werden kann
        With bmp

            ' Bildausschnitt festlegen, in diesem Fall das gesamte Bild
            Dim rect As New Rectangle(0, 0, bmp.Width, bmp.Height)

            ' BitmapData-Objekt als Bild-Locker "anfordern"
            Dim dat As BitmapData = .LockBits(rect, ImageLockMode.ReadWrite, img.PixelFormat)

            ' Die Anzahl Bytes pro Pixel ermitteln
            Dim depth As Integer = Image.GetPixelFormatSize(img.PixelFormat) \ 8

            ' Die erste Pixelzeile des Bildes
            Dim scan0 As IntPtr = dat.Scan0

            ' Die Anzahl Bytes "im ganzen Bild"
            Dim totalBytes As Integer = dat.Stride * bmp.Height

            ' Array zur Aufnahme der Pixelbytes definieren
            Dim rgbValues() As Byte = New Byte(totalBytes - 1) {}

            ' lightnessValue holds max+min (0..510), M2 holds the lightness and saturationValue
            ' the saturation on 0..255, and h holds the hue in degrees. r, g and M1 are reused for
            ' the levels of the reverse conversion.
            Dim hueValue As Double          ' Farbtonanteil
            Dim saturationValue As Double   ' Sättigungsanteil
            Dim lightnessValue As Double    ' Helligkeitsanteil
            Dim max As Double               ' Maximalwert (RGB)
            Dim min As Double               ' Minimalwert (RGB)
            Dim red As Double               ' Rotanteil
            Dim green As Double             ' Grünanteil
            Dim blue As Double              ' Blauanteil
            Dim r As Double
            Dim g As Double
            Dim difference As Double

            Dim M1 As Double
            Dim M2 As Double
            Dim h As Double
            Dim hueChannel As Double

            Dim iX As Integer
            Dim iY As Integer
            Dim index As Integer

            ' iwievielte Byte in der Reihe ein Pixel beginnt
            Dim pixel As Integer

            ' Maximale +/- Anpassung für Sättigung und Helligkeit
            Dim saturationMaxVariation As Double = 127 * _saturation / 100
            ' The percentages become absolute offsets on 0..255. For example Saturation 50 adds
            ' 63.5 to every pixel and Lightness -100 subtracts 127.
            Dim lightnessMaxVariation As Double = 127 * _lightness / 100

            ' Die Einzelbytes aus dem Bildausschnitt in ein Array kopieren
            Marshal.Copy(scan0, rgbValues, 0, totalBytes)

            ' jeden Pixel bearbeiten (x- und y-Richtung)
            For iY = 0 To bmp.Height - 1
                ' The buffer follows img.PixelFormat, so depth is 3 or 4 and each pixel is stored
                ' blue, green, red, with alpha last in 32-bit formats. Rows are Stride bytes
                ' apart, which can exceed Width*depth, so any row padding is skipped.
                For iX = 0 To bmp.Width - 1

                    ' Position in der aktuellen Pixelzeile
                    pixel = iX * depth

                    ' das aktuelle Byte der Zeile
                    index = iY * dat.Stride + pixel

                    ' die einzelnen Farben des Pixels auslesen (aber als Double)
                    red = CDbl(rgbValues(index + 2))
                    green = CDbl(rgbValues(index + 1))
                    blue = CDbl(rgbValues(index))

                    ' RGB in HSL-Werte umrechnen
                    min = red
                    ' This uses the same min/max and sector scheme as HslColor.FromRgb, but with
                    ' sector bases of 0, 120 and 240 degrees.
                    If green < min Then min = green
                    If blue < min Then min = blue
                    max = red
                    hueValue = 0
                    difference = green - blue
                    If green > max Then
                        max = green
                        hueValue = 120
                        difference = blue - red
                    End If
                    If blue > max Then
                        max = blue
                        hueValue = 240
                        difference = red - green
                    End If
                    r = max - min
                    lightnessValue = max + min
                    M2 = 0.5 * lightnessValue
                    ' Worked example (R 200, G 100, B 50): min is 50 and max is 200 in the red
                    ' sector, with difference 50, r 150, lightnessValue 250 and M2 125. Since M2
                    ' is below 127.5, saturation = 255*150/250 = 153 and h = 60*50/150 = 20
                    ' degrees.
                    If r = 0 Then
                        ' Grey pixels get hue 0, so a positive Saturation offset later tints them
                        ' toward the hue given by the Hue setting.
                        h = 0
                        saturationValue = 0
                    Else    'r != 0
                        If M2 < 127.5 Then
                            saturationValue = (255 * r) / lightnessValue
                        Else
                            saturationValue = (255 * r) / (510 - lightnessValue)
                        End If
                        h = hueValue + (60 * difference) / r
                        If h < 0 Then
                            h += 360
                        End If
                        If h >= 360 Then
                            h -= 360
                        End If
                    End If ' HSL ENDE
                    ' Farbtonveränderung (Verschiebung) -------------------------
                    h += _hue
                    ' h and _hue both lie in 0..360, so their sum is below 720 and one subtraction
                    ' brings it back into range.
                    If h >= 360 Then h -= 360

                    ' Sättigungsveränderung (Variation max. +/- 127) ------------
                    saturationValue += saturationMaxVariation
                    ' Clamping keeps saturation and lightness within 0..255, which keeps every
                    ' channel computed below inside a byte.
                    If saturationValue < 0 Then
                        saturationValue = 0
                    ElseIf saturationValue > 255 Then
                        saturationValue = 255
                    End If

                    ' Helligkeitsveränderung (Variation max. +/- 127) -----------
                    M2 += lightnessMaxVariation
                    If M2 < 0 Then
                        M2 = 0
                    ElseIf M2 > 255 Then
                        M2 = 255
                    End If

                    ' HSL ZURÜCK in rgb -----------------------------------------

                    ' Grauwerte
                    If saturationValue = 0 Then
                        red = M2
                        green = M2
                        blue = M2
                    Else    'saturation != 0
                        ' M1 is the upper and r the lower channel level, and g is their span. For
                        ' the example (M2 125, saturation 153): M1 = 125*408/255 = 200, r = 50 and
                        ' g = 150.
                        If M2 < 127.5 Then
                            ' Sättigung wird "normiert"
                            M1 = (1 / 255) * M2 * (255 + saturationValue)
                        Else
                            ' Sättigung liegt schon "normiert" vor
                            M1 = M2 + saturationValue - (1 / 255) * saturationValue * M2
                        End If
                        r = 2 * M2 - M1
                        g = M1 - r

                        ' ---------------------------------------------------------
                        ' Farbton bestimmen: Rr
                        hueChannel = h + 120
                        ' Red reads the hue 120 degrees ahead. The ramp rises over 0..60, holds M1
                        ' over 60..180, falls over 180..240 and is r beyond that. In the example
                        ' (h 20), red at 140 gives 200, green at 20 gives 50+150*20/60 = 100 and
                        ' blue at 260 gives 50, restoring (200, 100, 50).
                        If hueChannel >= 360 Then
                            hueChannel -= 360
                        End If
                        ' m.E. nicht im Tut
                        If hueChannel < 60 Then
                            red = r + g * hueChannel * (1 / 60)
                        Else
                            If hueChannel < 180 Then
                                red = M1
                            Else
                                If hueChannel < 240 Then
                                    red = r + g * (4 - hueChannel * (1 / 60))
                                Else
                                    red = r
                                End If
                            End If
                        End If

                        ' ---------------------------------------------------------
                        ' Farbton bestimmen: Gr
                        hueChannel = h
                        If hueChannel < 60 Then
                            green = r + g * hueChannel * (1 / 60)
                        Else
                            If hueChannel < 180 Then
                                green = M1
                            Else
                                If hueChannel < 240 Then
                                    green = r + g * (4 - hueChannel * (1 / 60))
                                Else
                                    green = r
                                End If
                            End If
                        End If

                        ' ---------------------------------------------------------
                        ' Farbton bestimmen: Br
                        hueChannel = h - 120
                        If hueChannel < 0 Then
                            hueChannel += 360
                        End If
                        ' m.E. nicht im Tut
                        If hueChannel < 60 Then
                            blue = r + g * hueChannel * (1 / 60)
                        Else
                            If hueChannel < 180 Then
                                blue = M1
                            Else
                                If hueChannel < 240 Then
                                    blue = r + g * (4 - hueChannel * (1 / 60))
                                Else
                                    blue = r
                                End If
                            End If
                        End If

                    End If ' ENDE HSL=RGB

                    ' zurück in Array
                    rgbValues(index + 2) = CByte(Round(red))
                    ' Only the blue, green and red bytes are written back; the alpha byte of
                    ' 32-bit pixels keeps its value.
                    rgbValues(index + 1) = CByte(Round(green))
                    rgbValues(index) = CByte(Round(blue))

                Next iX ' nächste Pixel
            Next iY

            ' Bytes zurück in den Bildausschnitt kopieren
            Marshal.Copy(rgbValues, 0, scan0, totalBytes)

            ' Bildausschnitt "entriegeln", so dass das Bild in seiner neuen Version zurückgegeben
            ' werden kann
            .UnlockBits(dat)
        End With

        ' Ergebnisbild zurückgeben
        Return bmp
    End Function
#End Region

End Class

''' <summary>
''' Pixels whose hue, saturation and lightness all fall within tolerance windows around
''' UnchangedColor keep their colour; every other pixel becomes grey.
''' </summary>
Public Class SelectiveGrayScaleFilter
    Inherits BasicFilter

    Private _color As Color = Color.Black
    Private _hueTolerance As Double = 0
    Private _saturationTolerance As Double = 0
    Private _lightnessTolerance As Double = 0

#Region "Properties "

    Public Property UnchangedColor() As Color
        Get
            Return _color
        End Get
        Set(ByVal Value As Color)
            _color = Value
        End Set
    End Property

    Public Property HueTolerance() As Double
        Get
            Return _hueTolerance
        End Get
        Set(ByVal Value As Double)
            ' Tolerances are fractions in 0..1, and other values are ignored. Hue tolerance is a
            ' share of the full turn; the other two are a share of the distance from the target
            ' toward 0 and toward 1.
            If Value >= 0 And Value <= 1 Then
                _hueTolerance = Value
            End If
        End Set
    End Property

    Public Property SaturationTolerance() As Double
        Get
            Return _saturationTolerance
        End Get
        Set(ByVal Value As Double)
            If Value >= 0 And Value <= 1 Then
                _saturationTolerance = Value
            End If
        End Set
    End Property

    Public Property LightnessTolerance() As Double
        Get
            Return _lightnessTolerance
        End Get
        Set(ByVal Value As Double)
            If Value >= 0 And Value <= 1 Then
                _lightnessTolerance = Value
            End If
        End Set
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' Dispatches exactly like HSLFilter: only 24- and 32-bit RGB images yield a new Bitmap.
    ''' </summary>
    Public Overloads Overrides Function ExecuteFilter(ByVal img As Image) As Image
        Select Case (img.PixelFormat)
            Case PixelFormat.Format16bppGrayScale
                ' Grauwert-Bild -> Operation ungeeignet, Bild wird unverändert zurückgegeben
                Return img
            Case PixelFormat.Format24bppRgb, PixelFormat.Format32bppArgb, PixelFormat.Format32bppRgb
                ' 24/32 bit RGB Bild -> Operation durchführen
                Return ExecuteRgb8(img)
            Case PixelFormat.Format48bppRgb
                ' 16 bit Rgb Bild (48bpp) -> Operation momentan(!) ungeeignet, Bild wird unverändert zurückgegeben
                Return img
            Case Else
                Return img
        End Select
    End Function

    ''' <summary>
    ''' Because this method is public it can be called without the format check. It still locks and
    ''' steps by img.PixelFormat and reads blue, green and red at offsets 0, 1 and 2, so the image
    ''' needs 3 or 4 bytes per pixel.
    ''' </summary>
    Public Overloads Function ExecuteRgb8(ByVal img As Image) As Image
        Dim bmp As New Bitmap(img)

        With bmp
            Dim rect As New Rectangle(0, 0, bmp.Width, bmp.Height)

            ' BitmapData für Direktzugriff
            Dim data As BitmapData = .LockBits(rect, ImageLockMode.ReadWrite, img.PixelFormat)

            ' Bytes pro Pixel
            Dim depth As Integer = Image.GetPixelFormatSize(img.PixelFormat) \ 8

            ' Bild-Scan0
            Dim scanL As IntPtr = data.Scan0

            Dim totalBytes As Integer

            ' Berechnung der gesamten Anzahl Bytes in referenziertem Bild
            totalBytes = data.Stride * bmp.Height
            Dim RGBValues(totalBytes - 1) As Byte

            Dim hue As Double
            Dim saturation As Double
            Dim lightness As Double
            Dim max As Double
            Dim min As Double
            Dim red As Double
            Dim green As Double
            Dim blue As Double
            Dim r As Double
            Dim g As Double
            Dim b As Double
            Dim difference As Double

            Dim target As HslColor

            Dim hueLeft As Double
            Dim hueRight As Double
            Dim saturationLower As Double
            Dim saturationUpper As Double
            Dim lightnessLower As Double
            Dim lightnessUpper As Double

            Dim iX As Integer
            Dim iY As Integer
            Dim index As Integer

            Dim pixel As Integer
            Dim avg As Integer


            ' The target comes back on the 0..1 scale. The window limits below convert it to the
            ' pixel scale: degrees for hue and 0..255 for saturation and lightness.
            target = HslColor.FromRgb(Me._color)

            ' For example, target H 0.05 (18 degrees) with tolerance 0.1 gives hueLeft = -18,
            ' wrapped to 342, and hueRight = 54. The window then crosses 0 and hueLeft is greater
            ' than hueRight.
            hueLeft = 360 * (target.H - Me._hueTolerance)
            If hueLeft < 0 Then
                hueLeft += 360
            End If
            ' The lower limit moves toward 0 and the upper toward 255 by the tolerance share. S
            ' 0.6 with tolerance 0.5 gives 76.5..204; tolerance 0 pins the window to the target
            ' and tolerance 1 opens it to 0..255.
            saturationLower = 255 * target.S * (1 - Me._saturationTolerance)
            lightnessLower = 255 * target.L * (1 - Me._lightnessTolerance)
            hueRight = 360 * (target.H + Me._hueTolerance)
            If hueRight >= 360 Then
                hueRight -= 360
            End If
            saturationUpper = 255 * (target.S + Me._saturationTolerance * (1 - target.S))
            lightnessUpper = 255 * (target.L + Me._lightnessTolerance * (1 - target.L))

            ' Im Array Byte kopieren
            Marshal.Copy(scanL, RGBValues, 0, totalBytes)

            For iY = 0 To bmp.Height - 1
                For iX = 0 To bmp.Width - 1
                    pixel = iX * depth
                    index = iY * data.Stride + pixel

                    ' After this conversion, g holds the pixel's lightness on 0..255 and b its hue
                    ' in degrees, computed as in HSLFilter.
                    red = RGBValues(index + 2)
                    green = RGBValues(index + 1)
                    blue = RGBValues(index)
                    min = red
                    If green < min Then
                        min = green
                    End If
                    If blue < min Then
                        min = blue
                    End If
                    max = red
                    hue = 0
                    difference = green - blue
                    If green > max Then
                        max = green
                        hue = 120
                        difference = blue - red
                    End If
                    If blue > max Then
                        max = blue
                        hue = 240
                        difference = red - green
                    End If
                    r = max - min
                    lightness = max + min
                    g = 0.5 * lightness
                    If r = 0 Then
                        b = 0
                        saturation = 0
                    Else
                        If g < 127.5 Then
                            saturation = 255 * r / lightness
                        Else
                            saturation = 255 * r / (510 - lightness)
                        End If
                        b = hue + 60 * difference / r
                        If b < 0 Then
                            b += 360
                        End If
                        If b >= 360 Then
                            b -= 360
                        End If

                    End If
                    ' A pixel turns grey when its saturation or lightness leaves its window. It
                    ' also turns grey when its hue is outside hueLeft..hueRight (inclusive) for a
                    ' non-wrapping window, or inside the gap between them for a window that wraps
                    ' past 0. With zero hue tolerance both limits are equal, so only an exact hue
                    ' match stays coloured.
                    If saturation < saturationLower Or saturation > saturationUpper Or _
                            g < lightnessLower Or g > lightnessUpper Or _
                            (hueLeft < hueRight And (b < hueLeft Or b > hueRight)) Or _
                            ((hueLeft > hueRight And Not (b > hueLeft Or b < hueRight)) Or _
                            (Me._hueTolerance = 0 And Not (b = hueLeft))) Then
                        ' The luma weights sum to 1, so avg is at most 255; the clamp keeps the
                        ' byte conversion in range.
                        avg = CInt(Math.Round(0.3 * red + 0.59 * green + 0.11 * blue))
                        If avg > 255 Then
                            avg = 255
                        End If
                        red = avg
                        green = avg
                        blue = avg
                    End If
                    ' Pixels that pass the test are written back with their original values.
                    RGBValues(index + 2) = CByte(red)
                    RGBValues(index + 1) = CByte(green)
                    RGBValues(index) = CByte(blue)
                Next iX
            Next iY
            Marshal.Copy(RGBValues, 0, scanL, totalBytes)
            .UnlockBits(data)
        End With
        Return bmp
    End Function

#End Region

End Class

#End Region
