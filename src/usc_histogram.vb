''' <summary>
''' Zeichnet das Histogramm eines Bildes
''' </summary>
Public Class usc_histogram

    ''' <summary>
    ''' Histogram of the picture passed to ShowHist; Paint reads its per-channel counts and
    ''' maxValue.
    ''' </summary>
    Private h As Histogram
    ''' <summary>
    ''' Current low and high levels, each kept within 0 to 255 and with low below high; StartHC
    ''' holds the values from when the left button was pressed.
    ''' </summary>
    Private hc As HistCorr
    Private StartHC As HistCorr
    Private m_StartPoint As Point
    Private m_EndPoint As Point
    ''' <summary>
    ''' Copy of the shown picture taken in ShowHist, so each edit starts again from the unedited
    ''' pixels.
    ''' </summary>
    Private _PicBackup As Bitmap
    ''' <summary>
    ''' The caller's own bitmap, which MouseUp rewrites in place.
    ''' </summary>
    Private _picOrig As Bitmap
    ''' <summary>
    ''' Stays False until ShowHist has run, so Paint and MouseUp do nothing before a histogram
    ''' exists.
    ''' </summary>
    Private aktualisieren As Boolean = False
    Private histedit As Boolean = True


    ''' <summary>
    ''' Alpha 90 makes the bars see-through, so channels drawn over each other stay visible.
    ''' </summary>
    Private cRed As Color = Color.FromArgb(90, 255, 0, 0)
    Private cGreen As Color = Color.FromArgb(90, 0, 255, 0)
    Private cBlue As Color = Color.FromArgb(90, 0, 0, 255)
    Private cGrey As Color = Color.FromArgb(90, 150, 150, 150)

    ''' <summary>
    ''' alphaakt switches the grey histogram, not an alpha histogram.
    ''' </summary>
    Private alphaakt As Boolean = True
    Private redakt As Boolean = True
    Private greenakt As Boolean = True
    Private blueakt As Boolean = True

#Region "Public Sub/Function/Property"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Setzt fest welche Farbkanäle angezeigt werden sollen.
    ''' </summary>
    ''' <param name="alpha">Alphakanal</param>
    ''' <param name="red">Rotkanal</param>
    ''' <param name="green">Grünkanal</param>
    ''' <param name="blue">Blaukanal</param>
    Public Sub SetARGB(ByVal alpha As Boolean, ByVal red As Boolean, ByVal green As Boolean, ByVal blue As Boolean)
        alphaakt = alpha
        redakt = red
        greenakt = green
        blueakt = blue
        Me.Invalidate()
    End Sub


    Public Property EditHistogram() As Boolean
        Get
            Return histedit
        End Get
        Set(ByVal value As Boolean)
            histedit = value
        End Set
    End Property

    Public Sub ShowHist(ByRef b As Bitmap)
        h = clsGrafics.GetHistogram(b)
        _picOrig = b
        ' The previous backup is freed before it is replaced, since only one is kept.
        If _PicBackup IsNot Nothing Then _PicBackup.Dispose()
        _PicBackup = New Bitmap(b)
        ' A new picture starts with the full range, which leaves it unchanged until a level is
        ' dragged.
        hc.LowValue = 0
        hc.HighValue = 255
        aktualisieren = True
        Me.Show()
        Me.Invalidate()
    End Sub

#End Region

#Region "Private"

    Private Sub usc_histogram_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hc.LowValue = 0
        hc.HighValue = 255
    End Sub

    Private Sub usc_histogram_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And histedit Then
            m_StartPoint = e.Location
            ' The drag is measured from this snapshot, so moving back to the start point restores
            ' the levels it began with.
            StartHC = hc
        End If
    End Sub

    Private Sub usc_histogram_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left And histedit Then
            Try
                Dim bildbreit As Single, dif As Integer
                ' Pixels per histogram level, e.g. a width of 512 gives 2. A width of 0 gives 0,
                ' which makes the division below overflow in CInt and end in the Catch.
                bildbreit = CType((Me.ClientRectangle.Width / 256), Single)
                dif = e.Location.X - m_StartPoint.X
                If dif <> 0 Then
                    ' A press in the lower half of the control moves the low level, and one in the
                    ' upper half moves the high level. With 2 pixels per level, dragging 20 pixels
                    ' right moves the level up by 10.
                    If m_StartPoint.Y > (ClientRectangle.Height \ 2) Then
                        Dim t As Integer
                        t = StartHC.LowValue + CInt(dif / bildbreit)
                        ' Clamps to the 0 to 255 range of a level.
                        If t > 255 Then t = 255 Else If t < 0 Then t = 0
                        ' Keeps the low value below the high value.
                        If t >= hc.HighValue Then t = hc.HighValue - 1
                        hc.LowValue = t
                        Me.Invalidate()
                    Else
                        Dim t As Integer
                        t = StartHC.HighValue + CInt(dif / bildbreit)
                        If t > 255 Then t = 255 Else If t < 0 Then t = 0
                        ' Keeps the high value at least one above the low value.
                        If t <= hc.LowValue Then t = hc.LowValue + 1
                        hc.HighValue = t
                        Me.Invalidate()
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub usc_histogram_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        ' Applies the release position first, so the last move counts before the picture is
        ' changed.
        usc_histogram_MouseMove(sender, e)
        ' Only the left button while editing, once a histogram is shown. The image is first set
        ' back to the backup, so a second drag does not add to the first.
        If e.Button = Windows.Forms.MouseButtons.Left And histedit And aktualisieren Then
            ' SourceCopy replaces every pixel, alpha included, instead of blending the backup over
            ' the edited picture.
            Using g As Graphics = Graphics.FromImage(_picOrig)
                g.CompositingMode = Drawing2D.CompositingMode.SourceCopy
                g.DrawImage(_PicBackup, 0, 0, _picOrig.Width, _picOrig.Height)
            End Using
            ' The levels in hc are applied to the restored picture.
            clsGrafics.EditHist(_picOrig, hc)
        End If
    End Sub

    Private Sub usc_histogram_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If aktualisieren Then

            Dim bildbreit As Single

            Try
                bildbreit = CType((Me.ClientRectangle.Width / 256), Single)

                Dim redpen As New Pen(cRed, bildbreit + 0.99F)
                Dim greenpen As New Pen(cGreen, bildbreit + 0.99F)
                Dim bluepen As New Pen(cBlue, bildbreit + 0.99F)
                Dim greypen As New Pen(cGrey, bildbreit + 0.99F)
                ' Width 0 draws one pixel wide whatever the scale transform is.
                Dim blackpen As New Pen(Color.Black, 0)

                ' Curve of the level mapping: flat at 0 up to the low level, rising to full height
                ' at the high level, then flat to 255.
                Dim pToY0 As New PointF(0, 0), pToY1 As New PointF(hc.LowValue, 0), pToY2 As New PointF(hc.HighValue, -h.maxValue), pToY3 As New PointF(255, -h.maxValue)
                Dim l() As PointF = {pToY0, pToY1, pToY2, pToY3}

                Dim ZeichenFlaeche As Graphics = e.Graphics
                ZeichenFlaeche.PageUnit = GraphicsUnit.Pixel
                ' Origin at the bottom edge, so the negated counts below draw bars upward.
                ZeichenFlaeche.TranslateTransform(0, Me.ClientRectangle.Height)
                ' One unit per level across, and height/(maxValue+1) per count upward; the +1
                ' avoids dividing by zero. With a height of 200 and maxValue 999, one count is 0.2
                ' pixels.
                ZeichenFlaeche.ScaleTransform(bildbreit, CType(Me.ClientRectangle.Height / (h.maxValue + 1), Single))

                ZeichenFlaeche.DrawLines(blackpen, l)

                For i As Integer = 0 To 255
                    If redakt = True Then ZeichenFlaeche.DrawLine(redpen, i, 0, i, -h.HistRed(i))
                    If greenakt = True Then ZeichenFlaeche.DrawLine(greenpen, i, 0, i, -h.HistGreen(i))
                    If blueakt = True Then ZeichenFlaeche.DrawLine(bluepen, i, 0, i, -h.HistBlue(i))
                    If alphaakt = True Then ZeichenFlaeche.DrawLine(greypen, i, 0, i, -h.HistGrey(i))
                Next
                redpen.Dispose()
                greenpen.Dispose()
                bluepen.Dispose()
                greypen.Dispose()
                blackpen.Dispose()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub usc_histogram_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The scale depends on the client size, so the control is redrawn after each resize.
        Me.Invalidate()
    End Sub

#End Region

End Class
