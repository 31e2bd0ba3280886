' Adjusts pixel colours in two ways. class_colorlevel clamps each RGB channel of every pixel into
' a given range through class_FastPixel, then returns the same Bitmap object it was given.
' class_effectfunctions applies a 3x3 convolution to the locked 32-bit pixel bytes. Callers set
' Matrix, Teiler and Offset first, then call Execute, which reads neighbours from an unchanged
' second buffer and writes the results back into the bitmap.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Public Class class_colorlevel
    Dim Rmin, Rmax, Gmin, Gmax, Bmin, Bmax As Integer
    ''' <summary>
    ''' A channel outside its min..max range is set to the nearer bound: with rotmin 20 and rotmax
    ''' 200, a red of 250 becomes 200 and 5 becomes 20. Color.FromArgb with three arguments gives an
    ''' opaque colour, so alpha is not carried over.
    ''' </summary>
    Public Function ImageColorLevel(ByVal img As Bitmap, ByVal rotmin As Short, ByVal rotmax As Short, ByVal gruenmin As Short, ByVal gruenmax As Short, ByVal blaumin As Short, ByVal blaumax As Short) As Bitmap
        Dim processImg As New class_FastPixel(img)
        processImg.Lock()


        Rmin = rotmin
        Rmax = rotmax
        Gmin = gruenmin
        Gmax = gruenmax
        Bmin = blaumin
        Bmax = blaumax
        For y As Integer = 0 To img.Size.Height - 1
            For x As Integer = 0 To img.Size.Width - 1
                Dim col As Color = processImg.GetPixel(x, y)
                Dim R As Integer = col.R
                Dim G As Integer = col.G
                Dim B As Integer = col.B

                If (col.R < Rmin) Or (col.R > Rmax) Then
                    If (col.R < Rmin) Then
                        R = Rmin
                    ElseIf col.R > Rmax Then
                        R = Rmax
                    End If
                End If
                If (col.G < Gmin) Or (col.G > Gmax) Then
                    If (col.G < Gmin) Then
                        G = Gmin
                    ElseIf col.G > Gmax Then
                        G = Gmax
                    End If
                End If
                If (col.B < Bmin) Or (col.B > Bmax) Then
                    If (col.B < Bmin) Then
                        B = Bmin
                    ElseIf col.B > Bmax Then
                        B = Bmax
                    End If
                End If
                processImg.SetPixel(x, y, Color.FromArgb(R, G, B))
            Next
        Next
        processImg.Unlock(True)
        Return img
    End Function
End Class

Public Class class_effectfunctions
    ''' <summary>
    ''' Kernel weights are indexed as (column, row): Matrix(1, 0) weights the pixel 4 bytes to the
    ''' right of the window's top-left, and Matrix(0, 1) weights the pixel one row below it.
    ''' </summary>
    Public Matrix(,) As Integer = New Integer(2, 2) {{0, 0, 0}, {0, 0, 0}, {0, 0, 0}}
    Public Teiler As Integer = 0
    Public Offset As Integer = 0
    ''' <summary>
    ''' Clamps a filter sum into the byte range, so -12 gives 0 and 300 gives 255.
    ''' </summary>
    Public Function normiere(ByVal Value As Integer) As Byte
        If Value < 0 Then
            Return 0
        ElseIf Value > 255 Then
            Return 255
        Else : Return Convert.ToByte(Value)
        End If
    End Function
    Public Sub Execute(ByVal bmp As Bitmap)
        Dim m_Byte2 As Byte()
        Dim m_Byte As Byte()
        Dim bmpData As System.Drawing.Imaging.BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppRgb)

        Dim bildlänge As Integer = bmp.Width * bmp.Height
        ReDim m_Byte((bildlänge * 4))
        ReDim m_Byte2((4 * bmp.Width * (bmp.Height + 2)))

        ' Both buffers start as the same copy of the pixels. Sums read only from m_Byte2, so
        ' pixels already filtered in m_Byte never feed into their neighbours' results.
        Marshal.Copy(bmpData.Scan0, m_Byte, 0, (bildlänge * 4))
        Marshal.Copy(bmpData.Scan0, m_Byte2, 0, (bildlänge * 4))
        ' Zeiger points at the centre of the 3x3 window whose top-left is Offsetd1, one row and
        ' one pixel further on. Offsetd2 and Offsetd3 are the starts of the window's second and
        ' third rows.
        Dim Zeiger As Integer = (bmp.Width * 4) + 4
        Dim Offsetd1 As Integer = 0
        Dim Offsetd2 As Integer = (bmp.Width * 4)
        Dim Offsetd3 As Integer = (bmp.Width * 8)
        For x As Integer = 0 To ((bmp.Height - 2) * bmp.Width)

            ' Only bytes 0 to 2 of each 4-byte pixel are recomputed; the fourth stays as copied.
            ' With all weights 1, Teiler 9 and Offset 0, nine neighbours of 90 give 810 / 9 = 90,
            ' and the quotient is converted to Integer when passed to normiere.
            m_Byte(Zeiger) = normiere(((CInt(m_Byte2(Offsetd1)) * Matrix(0, 0)) + (CInt(m_Byte2(Offsetd1 + 4)) * Matrix(1, 0)) + (CInt(m_Byte2(Offsetd1 + 8)) * Matrix(2, 0)) + (CInt(m_Byte2(Offsetd2)) * Matrix(0, 1)) + (CInt(m_Byte2(Offsetd2 + 4)) * Matrix(1, 1)) + (CInt(m_Byte2(Offsetd2 + 8)) * Matrix(2, 1)) + (CInt(m_Byte2(Offsetd3)) * Matrix(0, 2)) + (CInt(m_Byte2(Offsetd3 + 4)) * Matrix(1, 2)) + (CInt(m_Byte2(Offsetd3 + 8)) * Matrix(2, 2))) / Teiler + Offset)
            m_Byte(Zeiger + 1) = normiere(((CInt(m_Byte2(Offsetd1 + 1)) * Matrix(0, 0)) + (CInt(m_Byte2(Offsetd1 + 5)) * Matrix(1, 0)) + (CInt(m_Byte2(Offsetd1 + 9)) * Matrix(2, 0)) + (CInt(m_Byte2(Offsetd2 + 1)) * Matrix(0, 1)) + (CInt(m_Byte2(Offsetd2 + 5)) * Matrix(1, 1)) + (CInt(m_Byte2(Offsetd2 + 9)) * Matrix(2, 1)) + (CInt(m_Byte2(Offsetd3 + 1)) * Matrix(0, 2)) + (CInt(m_Byte2(Offsetd3 + 5)) * Matrix(1, 2)) + (CInt(m_Byte2(Offsetd3 + 9)) * Matrix(2, 2))) / Teiler + Offset)
            m_Byte(Zeiger + 2) = normiere(((CInt(m_Byte2(Offsetd1 + 2)) * Matrix(0, 0)) + (CInt(m_Byte2(Offsetd1 + 6)) * Matrix(1, 0)) + (CInt(m_Byte2(Offsetd1 + 10)) * Matrix(2, 0)) + (CInt(m_Byte2(Offsetd2 + 2)) * Matrix(0, 1)) + (CInt(m_Byte2(Offsetd2 + 6)) * Matrix(1, 1)) + (CInt(m_Byte2(Offsetd2 + 10)) * Matrix(2, 1)) + (CInt(m_Byte2(Offsetd3 + 2)) * Matrix(0, 2)) + (CInt(m_Byte2(Offsetd3 + 6)) * Matrix(1, 2)) + (CInt(m_Byte2(Offsetd3 + 10)) * Matrix(2, 2))) / Teiler + Offset)
            Zeiger = Zeiger + 4
            Offsetd1 = Offsetd1 + 4
            Offsetd2 = Offsetd2 + 4
            Offsetd3 = Offsetd3 + 4
        Next
        Marshal.Copy(m_Byte, 0, bmpData.Scan0, (bildlänge * 4))
        bmp.UnlockBits(bmpData)
    End Sub
End Class
