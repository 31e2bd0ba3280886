''' <summary>
''' Rectangle rubber band: while Aktiviert is True and the left button drags over the box, the
''' rectangle between press and cursor is drawn on the screen only. The release raises
''' CaptureFinished with the start and end points.
''' </summary>
Public Class class_MouseRulerRect
    Public Event CaptureFinished As CaptureFinishedEventHandlerRect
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
            box.Refresh()
            Using g As Graphics = box.CreateGraphics()
                g.DrawRectangle(Pens.Red, Math.Min(startpunkt.X, e.X), Math.Min(startpunkt.Y, e.Y), Math.Abs(e.X - startpunkt.X), Math.Abs(e.Y - startpunkt.Y))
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
