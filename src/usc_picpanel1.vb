' Draws ruler-style tick marks into two picture boxes and, as the mouse moves over Panel1, a blue
' guide line on each marking the pointer's position. redraw rebuilds both tick bitmaps on load and
' resize. The mouse handler draws straight to the screen, so its lines last only until the next
' Refresh.
Imports System.Drawing.Drawing2D
Public Class usc_picpanel1
    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        ' Refreshing repaints the stored tick bitmap, erasing the previous guide line before the
        ' new one is drawn.
        PictureBox1.Refresh()
        PictureBox2.Refresh()
        Dim x_gr As System.Drawing.Graphics = PictureBox1.CreateGraphics
        Dim y_gr As System.Drawing.Graphics = PictureBox2.CreateGraphics
        x_gr.DrawLine(Pens.Blue, e.X, 0, e.X, PictureBox1.Height)
        y_gr.DrawLine(Pens.Blue, 0, e.Y, PictureBox2.Width, e.Y)
        x_gr.Dispose()
        y_gr.Dispose()
    End Sub

    Public Sub redraw()
        Dim uebergabe_x As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim uebergabe_y As New Bitmap(PictureBox2.Width, PictureBox2.Height)
        Dim lineBreak As Integer = 0
        Dim x_gr As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(uebergabe_x)
        Dim y_gr As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(uebergabe_y)

        ' Ticks fall every 5 pixels. A tick is long (it starts at 2 instead of 8) each time
        ' lineBreak reaches 5, so at x = 25, 50, 75 and so on.
        For i As Integer = 0 To PictureBox1.Size.Width Step 5
            If lineBreak <> 5 Then
                x_gr.DrawLine(Pens.Black, i, 8, i, PictureBox1.Height)
            Else
                x_gr.DrawLine(Pens.Black, i, 2, i, PictureBox1.Height)
                lineBreak = 0
            End If
            lineBreak = lineBreak + 1
        Next
        ' Disposing the replaced bitmap keeps repeated resizes from holding old images.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = uebergabe_x
        lineBreak = 0
        ' The same counting pattern runs down the vertical axis.
        For i As Integer = 0 To PictureBox2.Height Step 5
            If lineBreak <> 5 Then
                y_gr.DrawLine(Pens.Black, 8, i, PictureBox2.Height, i)
            Else
                y_gr.DrawLine(Pens.Black, 2, i, PictureBox2.Height, i)
                lineBreak = 0
            End If
            lineBreak = lineBreak + 1
        Next
        If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
        PictureBox2.Image = uebergabe_y
        x_gr.Dispose()
        y_gr.Dispose()
    End Sub
    
    Private Sub usc_picpanel1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        redraw()
    End Sub

    ''' <summary>
    ''' The bitmaps are sized to the controls, so they must be rebuilt whenever the size changes.
    ''' </summary>
    Private Sub usc_picpanel1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        redraw()
    End Sub
End Class
