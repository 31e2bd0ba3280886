Partial Public Class form_gammaeffekt


    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core
    Dim effekthandler As New class_core.effecthandler
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()

    End Sub
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click

        Try
            With form_mainform
                ' The slider runs 0 to 20, so the gamma passed is 0.0 to 2.0. The default of 10
                ' gives 1.0.
                effekthandler.Gamma(.bild, tb1.Value / 10)

                ' Runs after Gamma, so the refresh hands the main form the bild that Gamma was
                ' just given.
                .bildupdate(.bild, True)
            End With

            ' Reached only if Gamma and bildupdate both return without throwing, so failed
            ' attempts are not logged.
            core.AddLog("Effect: Gamma")

        Catch ex As Exception
            ' Exceptions from the effect, the refresh or the log call are reported here rather
            ' than leaving the click handler.
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub

End Class
