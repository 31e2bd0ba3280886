''' <summary>
''' Shows details of the image held by form_mainform when the window appears: pixel format, width
''' and height, horizontal resolution, the stored path, the extension read from the file at that
''' path, and the main form's size value.
''' </summary>
Public Class form_imageattributes
    Private Sub form_bildeigenschaften_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        With form_mainform
            Label1.Text = "Filetype: " & .bild.PixelFormat.ToString
            Label2.Text = "Width/Height: " & .bild.Width.ToString & " x " & .bild.Height.ToString
            Label3.Text = "Resolution: " & .bild.HorizontalResolution.ToString & " Pixel/Zoll"
            Label5.Text = "Path: " & .bildpfad
            Label6.Text = "Extension: " & My.Computer.FileSystem.GetFileInfo(.bildpfad).Extension
            Label4.Text = "Size: " & .bildgroesse
        End With
        
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

End Class
