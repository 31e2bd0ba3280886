Imports System.IO
''' <summary>
''' Writes several pictures as one animated GIF89a file. GDI+ only writes one-frame GIFs, so each
''' picture is encoded as a GIF on its own and its image block is copied into the animation.
''' </summary>
Public Class class_gifwriter
    ''' <summary>
    ''' verzoegerung is the time each frame is shown, in 1/100 s. Every picture is drawn at the size
    ''' of the first one.
    ''' </summary>
    Public Sub WriteGIF(ByVal pfad As String, ByVal bilder As List(Of Bitmap), ByVal verzoegerung As Integer, ByVal schleife As Boolean)
        Dim groesse As Size = bilder(0).Size
        Using ausgabe As New BinaryWriter(File.Create(pfad))
            ausgabe.Write(Text.Encoding.ASCII.GetBytes("GIF89a"))
            ausgabe.Write(CShort(groesse.Width))
            ausgabe.Write(CShort(groesse.Height))
            ausgabe.Write(New Byte() {&H70, 0, 0}) ' no global colour table
            If schleife Then
                ' Application extension: repeat endlessly (loop count 0).
                ausgabe.Write(New Byte() {&H21, &HFF, 11})
                ausgabe.Write(Text.Encoding.ASCII.GetBytes("NETSCAPE2.0"))
                ausgabe.Write(New Byte() {3, 1, 0, 0, 0})
            End If
            For Each bild As Bitmap In bilder
                ' Graphic control extension with the frame's delay.
                ausgabe.Write(New Byte() {&H21, &HF9, 4, 0})
                ausgabe.Write(CShort(verzoegerung))
                ausgabe.Write(New Byte() {0, 0})
                Dim gif() As Byte
                Using ms As New MemoryStream, einzel As New Bitmap(bild, groesse)
                    einzel.Save(ms, Imaging.ImageFormat.Gif)
                    gif = ms.ToArray()
                End Using
                BildblockSchreiben(ausgabe, gif)
            Next
            ausgabe.Write(CByte(&H3B))
        End Using
    End Sub

    ''' <summary>
    ''' Copies the image block of a one-frame GIF; its global colour table becomes the frame's local
    ''' one when the frame has none of its own.
    ''' </summary>
    Private Sub BildblockSchreiben(ByVal ausgabe As BinaryWriter, ByVal gif() As Byte)
        Dim tabelle As Integer = If((gif(10) And &H80) <> 0, 3 << ((gif(10) And 7) + 1), 0)
        Dim pos As Integer = 13 + tabelle
        ' Extensions of the single frame are left out.
        While gif(pos) = &H21
            pos += 2
            While gif(pos) <> 0
                pos += gif(pos) + 1
            End While
            pos += 1
        End While
        If gif(pos) <> &H2C Then Throw New InvalidDataException("GIF without image")
        Dim start As Integer = pos
        If (gif(pos + 9) And &H80) = 0 And tabelle > 0 Then
            ausgabe.Write(gif, pos, 9)
            ausgabe.Write(CByte(&H80 Or (gif(pos + 9) And &H40) Or (gif(10) And 7)))
            ausgabe.Write(gif, 13, tabelle)
            start = pos + 10
        End If
        pos += 10
        If (gif(pos - 1) And &H80) <> 0 Then pos += 3 << ((gif(pos - 1) And 7) + 1)
        ' LZW code size, then the data sub-blocks up to the empty one.
        pos += 1
        While gif(pos) <> 0
            pos += gif(pos) + 1
        End While
        ausgabe.Write(gif, start, pos + 1 - start)
    End Sub
End Class
