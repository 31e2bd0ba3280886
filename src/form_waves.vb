Partial Public Class form_waves

    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub
    Private Sub closebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebut.Click
        Me.Close()
    End Sub
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Try
            ' With numbar1 at 20, a pixel's x shift depends on its row: row 5 samples 5 pixels
            ' right, row 10 none, row 15 5 left; its y shift follows its column likewise, and
            ' sources are mixed from four pixels.
            With form_mainform
                ' The wave length in pixels; the waves move pixels by up to 5 pixels.
                AACustomFilters.BitmapFilter.Waves(.bild, numbar1.Value)
                .bildupdate(.bild, True)
            End With

            core.AddLog("Effect: Waves")

        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub

End Class
