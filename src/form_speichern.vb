''' <summary>
''' Shows a picture's name and a preview of it, then either saves the preview bitmap or quits. The
''' constructor keeps the name and a clone of the bitmap, and Load puts both into the controls and
''' clears form_mainform.bildoffen. Saving asks for a file name, chooses the image format from its
''' extension, writes the clone, and then closes this form and the main form. The other button
''' closes both forms without saving.
''' </summary>
Public Class form_speichern
    Dim eventhandler As New class_core.eventhandler
    Private bildname As String = ""
    Private vorschaubit As Bitmap

    Public Sub New(ByVal text As String, ByVal vorschaubild As Bitmap)
        MyBase.New()
        bildname = text
        ' The preview and the saved file use this clone, so later changes to the passed bitmap do
        ' not reach them.
        vorschaubit = vorschaubild.Clone
        InitializeComponent()
    End Sub

    Private Sub form_speichern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An error while filling the label or the preview is ignored, and bildoffen is cleared
        ' either way.
        Try

            bildnamelbl.Text = bildname
            vorschaupic.Image = vorschaubit

        Catch ex As Exception

        End Try
        form_mainform.bildoffen = False
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' If the dialog is cancelled nothing is written and both forms stay open.
        bildspeichern1.FileName = "Picture1"
        If bildspeichern1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' A name without one of the listed extensions writes nothing, yet both forms are still
        ' closed below. For example, "photo.JPEG" lowercases to end in ".jpeg" and is saved as
        ' Jpeg.
        If bildspeichern1.FileName <> "" Then
            ' The format follows the extension, in upper or lower case.
            If bildspeichern1.FileName.ToLower.EndsWith(".bmp") Then
                vorschaubit.Save(bildspeichern1.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
            ElseIf bildspeichern1.FileName.ToLower.EndsWith(".jpg") Or bildspeichern1.FileName.ToLower.EndsWith(".jpeg") Then
                vorschaubit.Save(bildspeichern1.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            ElseIf bildspeichern1.FileName.ToLower.EndsWith(".png") Then
                vorschaubit.Save(bildspeichern1.FileName, System.Drawing.Imaging.ImageFormat.Png)
            ElseIf bildspeichern1.FileName.ToLower.EndsWith(".gif") Then
                vorschaubit.Save(bildspeichern1.FileName, System.Drawing.Imaging.ImageFormat.Gif)
            ElseIf bildspeichern1.FileName.ToLower.EndsWith(".emf") Then
                vorschaubit.Save(bildspeichern1.FileName, System.Drawing.Imaging.ImageFormat.Emf)
            ElseIf bildspeichern1.FileName.ToLower.EndsWith(".wmf") Then
                vorschaubit.Save(bildspeichern1.FileName, System.Drawing.Imaging.ImageFormat.Wmf)
            ElseIf bildspeichern1.FileName.ToLower.EndsWith(".tif") Or bildspeichern1.FileName.ToLower.EndsWith(".tiff") Then
                vorschaubit.Save(bildspeichern1.FileName, System.Drawing.Imaging.ImageFormat.Tiff)
            ElseIf bildspeichern1.FileName.ToLower.EndsWith(".exif") Then
                vorschaubit.Save(bildspeichern1.FileName, System.Drawing.Imaging.ImageFormat.Exif)
            ElseIf bildspeichern1.FileName.ToLower.EndsWith(".ico") Then
                vorschaubit.Save(bildspeichern1.FileName, System.Drawing.Imaging.ImageFormat.Icon)
            End If
        End If
        Me.Close()
        form_mainform.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Quitting closes this form and the main form without writing anything.
        Me.Close()
        form_mainform.Close()
    End Sub

End Class
