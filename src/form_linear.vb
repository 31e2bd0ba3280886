Partial Public Class form_linear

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
            ' RadioButton1 chooses the horizontal skew. When it is unchecked, the vertical skew
            ' runs instead.
            With form_mainform
                ' Both return a new, wider or higher picture; the corners the skewed picture leaves
                ' free are left empty.
                If RadioButton1.Checked Then
                    ' winkelvalue.Value is handed on as the skew angle. The result replaces .bild
                    ' through bildupdate, so the old bitmap is no longer shown.
                    .bildupdate(ModAaform.SkewHorizontal(.bild, winkelvalue.Value, Nothing, Color.Transparent), True)
                Else
                    .bildupdate(ModAaform.SkewVertical(.bild, winkelvalue.Value, Nothing, Color.Transparent), True)
                End If
            End With

            ' The log entry is written only when the skew and the update did not throw.
            core.AddLog("Effect: Linear")

        Catch ex As Exception
            ' A failed skew leaves the displayed picture unchanged and shows the error dialog.
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
