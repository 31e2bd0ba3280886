''' <summary>
''' Dialog showing an error text and its code, with the code prefixed by "Code: ". The OK button
''' closes it.
''' </summary>
Public Class form_errordialog
    Public Sub New(ByVal text As String, ByVal code As String)
        InitializeComponent()
        textlbl1.Text = text
        codelbl1.Text = "Code: " & code
    End Sub

    Private Sub okbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut1.Click
        Me.Close()
    End Sub
End Class
