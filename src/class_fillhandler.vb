''' <summary>
''' Flood fills the bitmap given to the constructor in place and returns that same bitmap.
''' </summary>
Public Class class_fillhandler
    Dim eventhandler As New class_core.eventhandler
    Dim fillbit As Bitmap

    Public Sub New(ByVal bit As Bitmap)
        fillbit = bit
    End Sub

    ''' <summary>
    ''' Füllt eine durch Punkte erzeugte Region, mit der angegebenen Farbe
    ''' </summary>
    ''' <param name="X">der Startpunkt der gefüllt werden soll</param>
    ''' <param name="FillCol">Die Füllfarbe</param>
    Public Function FillRegion(ByVal X As Integer, ByVal Y As Integer, ByVal FillCol As Color) As Bitmap
        Dim aktuellerpixel As Point
        Dim StartCol As Color
        '-------------------------------------------------------------------
        Dim schlange As New Stack
        With schlange
            .Push(New Point(X, Y))
            ' X and Y must lie inside the bitmap, since GetPixel throws otherwise.
            StartCol = fillbit.GetPixel(X, Y)
            ' Filled pixels would still match StartCol and be pushed again forever, so a fill with
            ' the same colour returns at once.
            If StartCol.ToArgb() = FillCol.ToArgb() Then Return fillbit
            Do
                aktuellerpixel = schlange.Pop()
                ' Painting before the neighbour checks stops this pixel being pushed again. A
                ' pixel pushed twice before being popped is just painted twice.
                fillbit.SetPixel(aktuellerpixel.X, aktuellerpixel.Y, FillCol)
                'überprüfen ob der Punkt nach oben gleche likör hat
                If UpPixelHasSameColor(aktuellerpixel.X, aktuellerpixel.Y, StartCol) Then
                    schlange.Push(New Point(aktuellerpixel.X, aktuellerpixel.Y - 1))
                End If
                'überprüfen ob der Punkt nach unten gleche likör hat
                If DownPixelHasSameColor(aktuellerpixel.X, aktuellerpixel.Y, StartCol) Then
                    schlange.Push(New Point(aktuellerpixel.X, aktuellerpixel.Y + 1))
                End If
                'überprüfen ob der Punkt rechts gleche likör hat
                If RightPixelHasSameColor(aktuellerpixel.X, aktuellerpixel.Y, StartCol) Then
                    schlange.Push(New Point(aktuellerpixel.X + 1, aktuellerpixel.Y))
                End If
                'überprüfen ob der Punkt links gleche likör hat
                If LeftPixelHasSameColor(aktuellerpixel.X, aktuellerpixel.Y, StartCol) Then
                    schlange.Push(New Point(aktuellerpixel.X - 1, aktuellerpixel.Y))
                End If
            Loop While schlange.Count > 0
        End With

        Return fillbit
    End Function

    'prüft ob den Punkt mit der definierten Farbe übereinstimmt
    Public Function UpPixelHasSameColor(ByVal X As Integer, ByVal Y As Integer, ByVal Col As Color) As Boolean
        UpPixelHasSameColor = False
        ' The bounds checks in these four functions keep GetPixel inside the bitmap at its edges.
        If Y > 0 Then
            If fillbit.GetPixel(X, Y - 1) = Col Then UpPixelHasSameColor = True
        End If
    End Function

    'prüft ob den Punkt mit der definierten Farbe übereinstimmt
    Public Function DownPixelHasSameColor(ByVal X As Integer, ByVal Y As Integer, ByVal Col As Color) As Boolean
        DownPixelHasSameColor = False
        If Y < fillbit.Height - 1 Then
            If fillbit.GetPixel(X, Y + 1) = Col Then DownPixelHasSameColor = True
        End If
    End Function

    'prüft ob den Punkt mit der definierten Farbe übereinstimmt
    Public Function RightPixelHasSameColor(ByVal X As Integer, ByVal Y As Integer, ByVal Col As Color) As Boolean
        RightPixelHasSameColor = False
        If X < fillbit.Width - 1 Then
            If fillbit.GetPixel(X + 1, Y) = Col Then RightPixelHasSameColor = True
        End If
    End Function

    'prüft ob den Punkt mit der definierten Farbe übereinstimmt
    Public Function LeftPixelHasSameColor(ByVal X As Integer, ByVal Y As Integer, ByVal Col As Color) As Boolean
        LeftPixelHasSameColor = False
        If X > 0 Then
            If fillbit.GetPixel(X - 1, Y) = Col Then LeftPixelHasSameColor = True
        End If
    End Function

End Class
