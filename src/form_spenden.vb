''' <summary>
''' Clicking Button1 opens a donation web page, and any error from starting it is ignored.
''' </summary>
Public Class form_spenden


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Diagnostics.Process.Start("http://donate.example/index.php?group_id=100000")
        Catch ex As Exception
        End Try
    End Sub
End Class
