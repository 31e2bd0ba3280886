Partial Public Class form_kontrast

    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core
    Dim effekthandler As New class_core.effecthandler

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        core.RestorePicture()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            With form_mainform
                ' The slider runs -100 to 100; Contrast turns it into the factor 0 to 2 around the
                ' middle grey 128. The default of 0 leaves the picture as it is.
                effekthandler.Contrast(.bild, TrackBar1.Value)

                .bildupdate(.bild, True)
            End With

            core.AddLog("Effect: Contrast")

        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
