Partial Public Class form_thanks

    ''' <summary>
    ''' Nothing is saved or changed; OK just closes the window.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Me.Close()
    End Sub

End Class
