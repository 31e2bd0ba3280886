''' <summary>
''' Lets the user pick the interface language: only the exact texts "Deutsch" and "English" are
''' accepted, handed to the language handler, and the form closes; any other text shows an info
''' message instead.
''' </summary>
Public Class form_selectlang
    Dim eventhandler As New class_core.eventhandler
    Dim sprachhandler As New class_core.sprachhandler

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.Text = "Deutsch" Or ComboBox1.Text = "English" Then
            If ComboBox1.Text = "English" Then
                sprachhandler.SetLanguage(class_core.language.english)
            ElseIf ComboBox1.Text = "Deutsch" Then
                sprachhandler.SetLanguage(class_core.language.german)
            End If
            Me.Close()
        Else
            eventhandler.ShowInfo("Keine Sprache ausgewählt!", "Information")
        End If
    End Sub

End Class
