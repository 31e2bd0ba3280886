Partial Public Class form_colorbalance

    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core
    Dim effekt As New class_effectfunctions

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        core.RestorePicture()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            With form_mainform
                ' Each slider step shifts its channel by one of 255 levels; the sums are clamped to
                ' 0..255 and alpha stays as it is.
                Dim pixel As New class_FastPixel(.bild)
                ' Lock has to come first, because GetPixel and SetPixel index the array it fills.
                pixel.Lock()
                For y As Integer = 0 To .bild.Height - 1
                    For x As Integer = 0 To .bild.Width - 1
                        Dim farbe As Color = pixel.GetPixel(x, y)
                        ' TrackBar1, TrackBar2 and TrackBar3 feed red, green and blue. Red 250
                        ' with TrackBar1 at 10 gives 260, kept at 255.
                        pixel.SetPixel(x, y, Color.FromArgb(farbe.A, effekt.normiere(farbe.R + TrackBar1.Value), effekt.normiere(farbe.G + TrackBar2.Value), effekt.normiere(farbe.B + TrackBar3.Value)))
                    Next
                Next
                ' Unlock(True) copies the changed array back into .bild. Without it, the new
                ' values would never reach the picture.
                pixel.Unlock(True)

                ' The same bitmap object is passed on, now holding the changed pixels.
                .bildupdate(.bild, True)
            End With

            ' The log entry is written only when no step above threw.
            core.AddLog("Effect: Color Balance")

        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
