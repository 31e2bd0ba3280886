Partial Public Class form_ueber

    ''' <summary>
    ''' Name and version come from the program's assembly.
    ''' </summary>
    Private Sub form_ueber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        namelbl.Text = My.Application.Info.ProductName
        versionlbl.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Me.Close()
    End Sub

End Class
