Public Class usc_sidebar
    Inherits System.Windows.Forms.UserControl
    Friend WithEvents texturpanel1 As New Panel
    Friend WithEvents ebenenpanel1 As New Panel
    Friend WithEvents Usc_histogram1 As New usc_histogram
    Friend WithEvents vorschaupic As New PictureBox
    Friend WithEvents vorschaubildbearbeiten As New ToolStripMenuItem
    Friend WithEvents vorschaubildspeichern As New ToolStripMenuItem
    Friend WithEvents vorschaubildzwischenablage As New ToolStripMenuItem
    Friend WithEvents colorpic1 As New PictureBox With {.BackColor = Color.Black}
    Friend WithEvents we_gr1 As New NumericUpDown With {.Minimum = 1, .Value = 1}
    Public Sub ToolMagnifier(ByVal anzeigen As Boolean)
    End Sub
    Public Sub bildhinzufuegen(ByVal slot As Integer, ByVal bild As Bitmap)
    End Sub
End Class
