' Shows a bitmap's red, green, blue and grey histograms and lets the user set the low and high
' limits of a correction by dragging with the left mouse button. ShowHist must run first, because
' it computes the histogram that Paint reads and keeps both the passed bitmap and a separate
' backup of it. A drag in the lower half of the form moves the low limit and a drag in the upper
' half moves the high limit, each measured from its value at mouse-down. On release, the bitmap is
' reset from the backup and clsGrafics.EditHist applies hc to it.
Imports System.Drawing.Drawing2D

Public Class form_showhistogram

    Private Sub frmShowHist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts with the full range 0 to 255.
        hc.LowValue = 0
        hc.HighValue = 255
    End Sub
    Private h As Histogram
    Private hc As HistCorr
    Private StartHC As HistCorr

    ''' <summary>
    ''' An alpha of 90 lets the four overlapping histograms show through each other.
    ''' </summary>
    Private cRed As System.Drawing.Color = System.Drawing.Color.FromArgb(90, 255, 0, 0)
    Private cGreen As System.Drawing.Color = System.Drawing.Color.FromArgb(90, 0, 255, 0)
    Private cBlue As System.Drawing.Color = System.Drawing.Color.FromArgb(90, 0, 0, 255)
    Private cGrey As System.Drawing.Color = System.Drawing.Color.FromArgb(90, 255, 255, 255)

    Private m_StartPoint As Point
    Private m_EndPoint As Point

    ''' <summary>
    ''' The correction is applied to the bitmap passed in, and a separate copy of it is kept in
    ''' _PicBackup, from which each correction starts.
    ''' </summary>
    Public Sub ShowHist(ByRef b As Bitmap)
        h = clsGrafics.GetHistogram(b)
        _picOrig = b
        _PicBackup = New Bitmap(b)
        Usc_histogram1.ShowHist(b)
        Me.Show()
        Me.Invalidate()
    End Sub

    Dim _PicBackup As Bitmap

    Dim _picOrig As Bitmap

    Private Sub frmShowHist_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The start point and the correction at mouse-down are the base for the whole drag, so
            ' each move is applied relative to where the drag began.
            m_StartPoint = e.Location
            StartHC = hc
        End If
    End Sub

    Private Sub frmShowHist_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim deltaX As Integer
            Dim Value As Integer
            Dim Factor As Single
            Dim r As Rectangle

            r = Me.ClientRectangle
            ' Factor is the number of pixels per level. For example, with a width of 512 the
            ' factor is 2, so a drag of 30 pixels moves a limit by CInt(30 / 2) = 15 levels.
            Factor = r.Width / 256

            deltaX = e.Location.X - m_StartPoint.X
            If deltaX <> 0 Then
                ' The half of the form where the drag started decides which limit moves, even if
                ' the mouse later crosses the middle.
                If m_StartPoint.Y > Me.ClientRectangle.Height \ 2 Then
                    Value = StartHC.LowValue + CInt(deltaX / Factor)
                    If Value > 255 Then
                        Value = 255
                    ElseIf Value < 0 Then
                        Value = 0
                    End If
                    ' A low value at or above the high value is set one level below it.
                    If Value >= hc.HighValue Then
                        Value = hc.HighValue - 1
                    End If
                    hc.LowValue = CByte(Value)
                    Me.Invalidate()
                Else
                    Value = StartHC.HighValue + CInt(deltaX / Factor)
                    If Value > 255 Then
                        Value = 255
                    ElseIf Value < 0 Then
                        Value = 0
                    End If
                    ' A high value at or below the low value is set one level above it.
                    If Value <= hc.LowValue Then
                        Value = hc.LowValue + 1
                    End If
                    hc.HighValue = CByte(Value)
                    Me.Invalidate()
                End If

            End If
        End If
    End Sub

    Private Sub frmShowHist_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        ' The release position is handled like a last move before the correction is applied to the
        ' picture. The picture is first set back to the backup, so a second drag does not add to
        ' the first.
        frmShowHist_MouseMove(sender, e)
        ' The correction is applied only when the two limits are not both zero.
        If hc.HighValue <> 0 OrElse hc.LowValue <> 0 Then
            Using g As Graphics = Graphics.FromImage(_picOrig)
                ' SourceCopy writes the backup pixels, alpha included, over the picture instead of
                ' blending with what an earlier correction left.
                g.CompositingMode = CompositingMode.SourceCopy
                g.DrawImage(_PicBackup, 0, 0, _picOrig.Width, _picOrig.Height)
            End Using
            Call clsGrafics.EditHist(_picOrig, hc)
        End If
    End Sub


    Private Sub frmShowHist_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Dim factor As Single
        factor = Me.ClientRectangle.Width / 256

        ' Adding 0.99 to the width lets neighbouring bars touch, so there are no gaps at widths
        ' that are not whole multiples of 256.
        Dim PenR As New Pen(cRed, factor + 0.99F)
        Dim PenG As New Pen(cGreen, factor + 0.99F)
        Dim PenB As New Pen(cBlue, factor + 0.99F)
        Dim PenGr As New Pen(cGrey, factor + 0.99F)
        Dim pen As New Pen(System.Drawing.Color.Black, 0)
        ' The curve is in level units: flat at the bottom from 0 to LowValue, rising to the top at
        ' HighValue, then flat to 255.
        Dim p1 As New PointF(0, 0)
        Dim p2 As New PointF(hc.LowValue, 0)
        Dim p3 As New PointF(hc.HighValue, -h.maxValue)
        Dim p4 As New PointF(255, -h.maxValue)

        Dim points() As PointF = New PointF() {p1, p2, p3, p4}

        Dim g As Graphics
        g = e.Graphics
        g.PageUnit = GraphicsUnit.Pixel
        ' The origin is moved to the bottom left, so counts are drawn as negative y to go upward.
        ' The +1 in the vertical scale keeps the divisor above zero even when maxValue is 0.
        g.TranslateTransform(0, Me.ClientRectangle.Height)
        g.ScaleTransform(factor, CSng(Me.ClientRectangle.Height / (h.maxValue + 1)))
        g.DrawLines(pen, points)

        For x As Integer = 0 To 255
            g.DrawLine(PenR, x, 0, x, -h.HistRed(x))
            g.DrawLine(PenG, x, 0, x, -h.HistGreen(x))
            g.DrawLine(PenB, x, 0, x, -h.HistBlue(x))
            g.DrawLine(PenGr, x, 0, x, -h.HistGrey(x))
        Next
        PenR.Dispose()
        PenG.Dispose()
        PenB.Dispose()
        PenGr.Dispose()
        pen.Dispose()

    End Sub

    Private Sub frmShowHist_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The scale depends on the client size, so the whole histogram is redrawn.
        Me.Invalidate()
    End Sub
End Class
