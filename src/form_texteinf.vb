Partial Public Class form_texteinf

    Private Sub fontbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fontbut.Click
        ' The text box shows the chosen font; Cancel keeps the font chosen before.
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Font = FontDialog1.Font
        End If
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' The next left click on the picture draws the text there.
        With form_mainform
            .txt = TextBox1.Text
            .txtfont = FontDialog1.Font
            .txteinf = True
        End With
        Me.Close()
    End Sub

End Class
