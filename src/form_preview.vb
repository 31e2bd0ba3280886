''' <summary>
''' Stores a caller's bitmap, shows it as the preview box background when the form loads, and closes
''' on the exit button.
''' </summary>
Public Class form_preview
    Private bit As Bitmap
    Public Sub New(ByVal bild As Bitmap)
        ' The bitmap is kept until Load because the preview box only exists after
        ' InitializeComponent runs.
        bit = bild
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub form_preview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        previewbox1.BackgroundImage = bit
    End Sub

    Private Sub exitbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut1.Click
        Me.Close()
    End Sub
End Class
