''' <summary>
''' Dialog showing a text under the given window title. OK closes it.
''' </summary>
Public Class form_infodialog
    Public Sub New(ByVal text As String, ByVal titel As String)
        InitializeComponent()
        textlbl1.Text = text
        Me.Text = titel
    End Sub

    Private Sub okbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut1.Click
        Me.Close()
    End Sub
End Class
