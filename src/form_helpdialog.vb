''' <summary>
''' Dialog that shows the given help text. OK closes it.
''' </summary>
Public Class form_helpdialog
    Public Sub New(ByVal text As String)
        InitializeComponent()
        textlbl1.Text = text
    End Sub

    Private Sub okbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut1.Click
        Me.Close()
    End Sub
End Class
