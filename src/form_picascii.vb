Partial Public Class form_picascii

    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core
    ''' <summary>
    ''' Kept between clicks: Button1 loads and converts into it, and the save writes from this same
    ''' object.
    ''' </summary>
    Dim ascii As New class_Picture2AscII

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' One character stands for a block of pixels; blocks whose character index is at most
            ' the threshold stay blank.
            ascii.Load(form_mainform.bild)
            ascii.Convert2AscII(columnsvalue.Value, rowsvalue.Value, thresholdvalue.Value)
            TextBox1.Text = ascii.ToString
            ' Saving is offered only once a conversion has succeeded, since an exception above
            ' skips this line.
            Button2.Enabled = True

            core.AddLog("Tools: Image to ASCII")

        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The dialog result is ignored here; the file is written in FileOk, which fires only when
        ' a name is confirmed.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Try
            ' Write failures are shown as errors; the text box keeps its content.
            ascii.Save(SaveFileDialog1.FileName)
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
