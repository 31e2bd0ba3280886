Option Strict Off
Option Explicit On
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Public Class clsGrafics

    Public Const ClassName As String = "clsGrafics"
    Public Shared RawCommand As String
    Public Shared RawProgram As String
    Public Shared RawExtension As String
    Public Shared ShowRaw As Boolean
    Public Shared RawFastCommand As String
    Public Shared jpgCompression As Integer
    Public Shared SearchedPropID As Integer
    Public Shared UseEmbeddedColorProfile As Boolean

    ''' <summary>
    ''' Counts 256 bins per channel plus luminance. maxValue is the largest bin of all four, for
    ''' scaling. Any error is swallowed and the counts so far are returned.
    ''' </summary>
    Public Shared Function GetHistogram(ByRef b As Bitmap) As Histogram
        Dim Histo As Histogram

        ' ReDim to 255 gives 256 entries, one per byte value.
        ReDim Histo.HistBlue(255)
        ReDim Histo.HistGreen(255)
        ReDim Histo.HistRed(255)
        ReDim Histo.HistGrey(255)

        Histo.maxValue = 0
        Dim x, y As Integer
        Dim r, g, bl, Grey As Byte
        Try

            'Angeben des zu sperrenden Bereichs
            Dim zuSperrenderBereich As New Rectangle(0, 0, b.Width, b.Height)


            'Hier wird der Bereich gesperrt, ausgelesen und in die Bitmap-Data geschrieben,
            'sie gibt die Sperrung des Bitmaps an und das Format ist wichtig,
            'da wir hier das 8Bit Lockbits benutzen können
            Dim BitmapData As BitmapData = b.LockBits(zuSperrenderBereich, _
                ImageLockMode.ReadOnly, PixelFormat.Format24bppRgb)

            'Angeben der Breite des Bitmaps um -> (Anzahl Pixel = Bytes)
            'Threadstart: Pointer (Zeiger) wird initialisiert auf die Startposition
            Dim offset As Integer = BitmapData.Stride - b.Width * 3
            Dim scan0 As IntPtr = BitmapData.Scan0
            Dim pointer As Integer = 0

            'For-next für die Höhe (Y) des Bitmaps "pro" Reihe (Breite)
            For y = 0 To b.Height - 1
                'For-next für die Breite (X) des Bitmaps "pro" Punkt
                For x = 0 To b.Width - 1
                    'Lesen (auslesen) der Werte sogleich mit Zeigererhöhung
                    r = Marshal.ReadByte(scan0, pointer + 2)
                    Histo.HistRed(r) += 1
                    g = Marshal.ReadByte(scan0, pointer + 1)
                    Histo.HistGreen(g) += 1
                    bl = Marshal.ReadByte(scan0, pointer)
                    Histo.HistBlue(bl) += 1

                    ' The weights add up to 256, so the result stays within 0..255. Example:
                    ' 100,100,100 gives 25600/256 = 100.
                    Grey = CByte((77 * r + 151 * g + 28 * bl) / 256)
                    Histo.HistGrey(Grey) += 1
                    pointer += 3 'Zeiger um 3 erhöhen damit wir 3Bytes übergehen

                Next

                ' Skips the row padding. For width 5 there are 15 data bytes, the stride is 16, so
                ' 1 byte is skipped.
                pointer += offset 'offset auf zeiger addieren, um zur nächsten bildreihe zu gelangen
            Next

            b.UnlockBits(BitmapData)

            For x = 0 To 255
                If Histo.HistRed(x) > Histo.maxValue Then Histo.maxValue = Histo.HistRed(x)
                If Histo.HistGreen(x) > Histo.maxValue Then Histo.maxValue = Histo.HistGreen(x)
                If Histo.HistBlue(x) > Histo.maxValue Then Histo.maxValue = Histo.HistBlue(x)
                If Histo.HistGrey(x) > Histo.maxValue Then Histo.maxValue = Histo.HistGrey(x)
            Next
        Catch
        End Try
        Return Histo
    End Function

    ''' <summary>
    ''' Adds value to every channel byte, clamped to 0..255. A 256-entry table makes each pixel a
    ''' lookup. A value of 0 leaves the bitmap untouched.
    ''' </summary>
    Public Shared Sub BrightNess(ByRef b As Bitmap, ByVal value As Short)

        Dim LUT(255) As Byte 'Look-Up-Table System für: Temp-Byte...
        Dim x As Integer 'Temp_Byte zur erzeugung der Erstellung der LookUpTable
        Dim Daten As BitmapData
        Dim red, green, blue As Byte
        Dim y As Integer 'temp BYTE für R G und B der mittlere INT für Pointer und offset

        If value = 0 Then Exit Sub

        ' Example value 40: 10 becomes 50, and 230 becomes 255.
        For x = 0 To 255
            If x + value > 255 Then
                LUT(x) = 255
            ElseIf x + value < 0 Then
                LUT(x) = 0
            Else : LUT(x) = x + value 'Byte wieder herstellen
            End If
        Next x

        Dim zuSperrenderBereich As New Rectangle(0, 0, b.Width, b.Height)

        Daten = b.LockBits(zuSperrenderBereich, ImageLockMode.ReadWrite, PixelFormat.Format24bppRgb)
        Dim offset As Integer = Daten.Stride - b.Width * 3
        'stride= breite in BYTE * 3 ( 3Byte = 1 Pixel)
        Dim img As IntPtr = Daten.Scan0
        Dim zeiger As Integer = 0 'INT damit er größere zahlen aufnehmen kann :P
        For y = 0 To b.Height - 1

            For x = 0 To b.Width - 1

                red = Marshal.ReadByte(img, zeiger)
                green = Marshal.ReadByte(img, zeiger + 1)
                blue = Marshal.ReadByte(img, zeiger + 2)
                ' The same table is used for all three bytes, so their order in memory does not
                ' matter.
                Marshal.WriteByte(img, zeiger, LUT(red))
                Marshal.WriteByte(img, zeiger + 1, LUT(green))
                Marshal.WriteByte(img, zeiger + 2, LUT(blue))
                zeiger += 3 'Zeiger um 3 erhöhen damit wir 3Bytes übergehen
            Next x
            zeiger += offset 'offset auf zeiger addieren, um zur nächsten bildreihe zu gelangen

        Next y
        b.UnlockBits(Daten) 'Wieder entsperren!

    End Sub

    ''' <summary>
    ''' Scales channel values about 128. Negative values use 1+v/100, so -100 gives flat 128.
    ''' Positive values use 1+v/30, so 30 doubles the distance.
    ''' </summary>
    Public Shared Sub Contrast(ByRef b As Bitmap, ByVal Value As Short)

        Dim LUT(255) As Byte 'Look-Up-Table System für: Temp-Byte...
        Dim x As Integer 'Temp_Byte zur erzeugung der Erstellung der LookUpTable
        Dim Daten As BitmapData
        Dim red, green, blue As Byte
        Dim y As Integer 'temp BYTE für R G und B der mittlere INT für Pointer und offset

        If Value = 0 Then Exit Sub
        Dim faktor As Double
        If Value < 0 Then
            faktor = 1 + Value / 100
        Else
            faktor = 1 + Value / 30
        End If
        For x = 0 To 255
            ' y is only a temporary here and is reused as the row counter below. With factor 2,
            ' 200 becomes 272, clamped to 255, and 100 becomes 72.
            y = Math.Round((x - 128) * faktor) + 128
            If y > 255 Then
                LUT(x) = 255
            ElseIf y < 0 Then
                LUT(x) = 0
            Else : LUT(x) = y
            End If
        Next x

        Dim zuSperrenderBereich As New Rectangle(0, 0, b.Width, b.Height)

        Daten = b.LockBits(zuSperrenderBereich, ImageLockMode.ReadWrite, PixelFormat.Format24bppRgb)
        Dim offset As Integer = Daten.Stride - b.Width * 3
        'stride= breite in BYTE * 3 ( 3Byte = 1 Pixel)
        Dim img As IntPtr = Daten.Scan0
        Dim zeiger As Integer = 0 'INT damit er größere zahlen aufnehmen kann :P
        For y = 0 To b.Height - 1

            For x = 0 To b.Width - 1

                red = Marshal.ReadByte(img, zeiger)
                green = Marshal.ReadByte(img, zeiger + 1)
                blue = Marshal.ReadByte(img, zeiger + 2)
                Marshal.WriteByte(img, zeiger, LUT(red))
                Marshal.WriteByte(img, zeiger + 1, LUT(green))
                Marshal.WriteByte(img, zeiger + 2, LUT(blue))
                zeiger += 3 'Zeiger um 3 erhöhen damit wir 3Bytes übergehen
            Next x
            zeiger += offset 'offset auf zeiger addieren, um zur nächsten bildreihe zu gelangen

        Next y
        b.UnlockBits(Daten) 'Wieder entsperren!

    End Sub


    ''' <summary>
    ''' Stretches the tonal range. A HighValue below 255 is mapped up to 255, then a LowValue above
    ''' 0 is mapped down to 0. Both passes run over the whole image in that order.
    ''' </summary>
    Public Shared Sub EditHist(ByRef b As Bitmap, ByVal HCorr As HistCorr)

        Dim factor, lfactor As Double
        Dim lut(255), Hlut(255) As Byte
        Dim bdata As BitmapData
        Dim val As Integer

        ' lfactor = 255/(255-L), L being LowValue where the high pass puts it. With LowValue 55
        ' alone it is 1.275, so 55 maps to 0 and 255 stays at 255; with HighValue 200, L is 70.
        If Not HCorr.LowValue = 255 Then lfactor = -255 / (HCorr.LowValue * 255 / HCorr.HighValue - 255)
        ' With HighValue 200 the factor is 1.275, so 200 maps to 255 and 100 maps to 128.
        If Not HCorr.HighValue = 255 Then factor = 255 / HCorr.HighValue
        For i As Integer = 0 To 255
            val = CInt(i * factor)
            If val > 255 Then
                lut(i) = 255
            ElseIf val < 0 Then
                lut(i) = 0
            Else : lut(i) = val
            End If

            val = CInt((i - 256) * lfactor + 256)
            If val > 255 Then
                Hlut(i) = 255
            ElseIf val < 0 Then
                Hlut(i) = 0
            Else : Hlut(i) = val
            End If

        Next
        Try
            Try
                ' If locking fails, the bitmap is left unchanged without notice.
                bdata = b.LockBits(New Rectangle(0, 0, b.Width, b.Height), ImageLockMode.ReadWrite, PixelFormat.Format24bppRgb)
            Catch
                Exit Sub
            End Try
            Dim Skip As Integer = bdata.Stride - b.Width * 3
            If HCorr.HighValue < 255 Then
                Dim ptr As IntPtr = bdata.Scan0
                Dim i As Integer = 0
                For y As Integer = 0 To b.Height - 1
                    For x As Integer = 0 To b.Width - 1

                        Dim r As Byte = Runtime.InteropServices.Marshal.ReadByte(ptr, i)
                        Dim g As Byte = Runtime.InteropServices.Marshal.ReadByte(ptr, i + 1)
                        Dim bl As Byte = Runtime.InteropServices.Marshal.ReadByte(ptr, i + 2)
                        Runtime.InteropServices.Marshal.WriteByte(ptr, i, lut(r))
                        Runtime.InteropServices.Marshal.WriteByte(ptr, i + 1, lut(g))
                        Runtime.InteropServices.Marshal.WriteByte(ptr, i + 2, lut(bl))
                        i += 3
                    Next
                    i += Skip
                Next
            End If

            If HCorr.LowValue > 0 Then
                Dim ptr As IntPtr = bdata.Scan0
                Dim i As Integer = 0
                For y As Integer = 0 To b.Height - 1
                    For x As Integer = 0 To b.Width - 1

                        Dim r As Byte = Runtime.InteropServices.Marshal.ReadByte(ptr, i)
                        Dim g As Byte = Runtime.InteropServices.Marshal.ReadByte(ptr, i + 1)
                        Dim bl As Byte = Runtime.InteropServices.Marshal.ReadByte(ptr, i + 2)
                        Runtime.InteropServices.Marshal.WriteByte(ptr, i, Hlut(r))
                        Runtime.InteropServices.Marshal.WriteByte(ptr, i + 1, Hlut(g))
                        Runtime.InteropServices.Marshal.WriteByte(ptr, i + 2, Hlut(bl))
                        i += 3
                    Next
                    i += Skip
                Next
            End If
            b.UnlockBits(bdata)
        Catch
        End Try
        Exit Sub

    End Sub

End Class
