Partial Public Class form_noise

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
            ' With numbar1 at 3, each pixel copies one whose x and y offsets are each a random
            ' whole number from -3 to 3, so a diagonal source can lie further off; sources outside
            ' take the nearest border pixel, and each run differs.
            With form_mainform
                ' Each pixel takes a random one at most this many pixels away.
                AACustomFilters.BitmapFilter.Noise(.bild, numbar1.Value)
                .bildupdate(.bild, True)
            End With

            core.AddLog("Effect: Noise")

        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub

End Class
