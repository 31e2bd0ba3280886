Partial Public Class form_hslfilter

    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        core.RestorePicture()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Hue turns by degrees, saturation and lightness move by percent. All three at 0 give
            ' the picture back unchanged.
            Dim filter As New HSLFilter
            filter.Hue = TrackBar1.Value
            filter.Saturation = TrackBar2.Value
            filter.Lightness = TrackBar3.Value

            With form_mainform
                ' A Bitmap made under Mono has 0 dpi, which the filter's SetResolution refuses.
                If .bild.HorizontalResolution = 0 Then .bild.SetResolution(96, 96)
                ' ExecuteFilter returns a new picture, or the same one for formats it can't handle.
                .bildupdate(CType(filter.ExecuteFilter(.bild), Bitmap), True)
            End With

            core.AddLog("Effect: Hue-Saturation-Lightness")

        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
