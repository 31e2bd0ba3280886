''' <summary>
''' The start and end points of a drag over the picture box, in the box's coordinates.
''' </summary>
Public Class CaptureEventArgs
    Inherits EventArgs
    Public ReadOnly Property Startpunkt As Point
    Public ReadOnly Property Endpunkt As Point

    Public Sub New(ByVal start As Point, ByVal ende As Point)
        Startpunkt = start
        Endpunkt = ende
    End Sub
End Class

''' <summary>
''' Measuring line: while Aktiviert is True and the left button drags over the box, a line with its
''' length in pixels is drawn on the screen only, not into the picture. The release raises
''' CaptureFinished with the start and end points.
''' </summary>
Public Class class_MouseRuler
    Public Event CaptureFinished As CaptureFinishedEventHandler
    Public Aktiviert As Boolean
    Private WithEvents box As PictureBox
    Private startpunkt As Point
    Private zieht As Boolean

    Public Sub New(ByVal box As PictureBox)
        Me.box = box
    End Sub

    Private Sub box_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles box.MouseDown
        zieht = Aktiviert And e.Button = MouseButtons.Left
        startpunkt = e.Location
    End Sub

    Private Sub box_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles box.MouseMove
        If zieht And Aktiviert And e.Button = MouseButtons.Left Then
            ' The repaint wipes the line of the previous move.
            box.Refresh()
            Dim laenge As Integer = CInt(Math.Sqrt((e.X - startpunkt.X) ^ 2 + (e.Y - startpunkt.Y) ^ 2))
            Using g As Graphics = box.CreateGraphics()
                g.DrawLine(Pens.Red, startpunkt, e.Location)
                g.DrawString(laenge & " px", box.Font, Brushes.Red, e.X + 8, e.Y + 8)
            End Using
        End If
    End Sub

    Private Sub box_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles box.MouseUp
        If zieht And Aktiviert Then
            zieht = False
            box.Refresh()
            RaiseEvent CaptureFinished(Me, New CaptureEventArgs(startpunkt, e.Location))
        End If
    End Sub

    Public Sub Dispose()
        Aktiviert = False
        box = Nothing
    End Sub
End Class
