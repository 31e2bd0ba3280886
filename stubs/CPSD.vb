' Stand-in for the outside library ImageCodecPSD: its own reader of a Photoshop file's merged
' picture (8-bit RGB and grayscale, raw or RLE), handed out as a GDI bitmap handle.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices

Namespace ImageCodecPSD
    Public Class CPSD
        Private bild As Bitmap

        Public Sub Load(ByVal path As String)
            Using r As New BinaryReader(File.OpenRead(path))
                If New String(r.ReadChars(4)) <> "8BPS" Then Throw New InvalidDataException("No Photoshop file")
                r.ReadBytes(2 + 6) ' version, reserved
                Dim kanaele As Integer = Zahl(r, 2)
                Dim hoehe As Integer = Zahl(r, 4)
                Dim breite As Integer = Zahl(r, 4)
                Dim tiefe As Integer = Zahl(r, 2)
                Dim modus As Integer = Zahl(r, 2)
                ' Grayscale (1) needs one plane, RGB (3) three; further planes (alpha) are not read.
                Dim noetig As Integer = If(modus = 3, 3, 1)
                If tiefe <> 8 OrElse (modus <> 1 And modus <> 3) OrElse kanaele < noetig Then
                    Throw New NotSupportedException("Only 8-bit RGB and grayscale pictures are read")
                End If
                ' Colour mode data, image resources, layers and masks are skipped.
                For i As Integer = 1 To 3
                    r.BaseStream.Seek(Zahl(r, 4), SeekOrigin.Current)
                Next
                ' The merged picture: one plane after the other, raw or PackBits-packed rows.
                Dim rle As Boolean = Zahl(r, 2) = 1
                If rle Then r.ReadBytes(kanaele * hoehe * 2) ' the packed length of every row
                Dim ebenen(noetig - 1)() As Byte
                For k As Integer = 0 To noetig - 1
                    If rle Then
                        ebenen(k) = New Byte(breite * hoehe - 1) {}
                        Dim pos As Integer = 0
                        While pos < ebenen(k).Length
                            Dim n As Integer = r.ReadByte()
                            If n < 128 Then
                                r.ReadBytes(n + 1).CopyTo(ebenen(k), pos)
                                pos += n + 1
                            ElseIf n > 128 Then
                                Dim wert As Byte = r.ReadByte()
                                For i As Integer = 0 To 256 - n
                                    ebenen(k)(pos + i) = wert
                                Next
                                pos += 257 - n
                            End If
                        End While
                    Else
                        ebenen(k) = r.ReadBytes(breite * hoehe)
                    End If
                    If ebenen(k).Length < breite * hoehe Then Throw New EndOfStreamException()
                Next
                ' Planes to 24-bit BGR rows; a grayscale plane gives all three.
                bild = New Bitmap(breite, hoehe, PixelFormat.Format24bppRgb)
                Dim daten As BitmapData = bild.LockBits(New Rectangle(0, 0, breite, hoehe), ImageLockMode.WriteOnly, bild.PixelFormat)
                Dim zeile(daten.Stride - 1) As Byte
                For y As Integer = 0 To hoehe - 1
                    For x As Integer = 0 To breite - 1
                        For c As Integer = 0 To 2
                            zeile(x * 3 + 2 - c) = ebenen(Math.Min(c, noetig - 1))(y * breite + x)
                        Next
                    Next
                    Marshal.Copy(zeile, 0, daten.Scan0 + y * daten.Stride, zeile.Length)
                Next
                bild.UnlockBits(daten)
            End Using
        End Sub

        Public Function GetHBitmap() As IntPtr
            Return bild.GetHbitmap()
        End Function

        ' A big-endian number of 2 or 4 bytes.
        Private Shared Function Zahl(ByVal r As BinaryReader, ByVal bytes As Integer) As Integer
            Dim wert As Integer = 0
            For Each b As Byte In r.ReadBytes(bytes)
                wert = wert * 256 + b
            Next
            Return wert
        End Function
    End Class
End Namespace
