''' <summary>
''' Shows help texts: picking a topic in TreeView1 puts the matching resource text into
''' hilfetextbox1. On load the first node is selected and the introduction is shown. After that,
''' each selection change compares fixed node positions to choose a text. Button1 selects the first
''' top-level node whose label contains the search text, which in turn raises AfterSelect.
''' </summary>
Public Class form_hilfefenster

    Private Sub hilfefenster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        TreeView1.SelectedNode = TreeView1.Nodes(0)
        hilfetextbox1.Text = My.Resources.hilfeeinfuehrung
        TreeView1.Focus()

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        '####################################################################################
        'Einführung
        '####################################################################################
        If TreeView1.Nodes.Item(0).IsSelected = True Then
            hilfetextbox1.Text = My.Resources.hilfeeinfuehrung
            '####################################################################################
            'Datei
            '####################################################################################
        ElseIf TreeView1.Nodes.Item(1).Nodes(0).Nodes(0).IsSelected = True Then
            hilfetextbox1.Text = My.Resources.hilfeneuesbild
        ElseIf TreeView1.Nodes.Item(1).Nodes(0).Nodes(1).IsSelected = True Then
            hilfetextbox1.Text = My.Resources.hilfeoeffnen
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        For i As Integer = 0 To TreeView1.Nodes.Count - 1 Step 1
            ' Only top-level nodes are searched, with a case-sensitive substring match, and the
            ' first match wins.
            If TreeView1.Nodes.Item(i).Text.Contains(searchtext.Text) Then
                TreeView1.Focus()
                TreeView1.SelectedNode = TreeView1.Nodes.Item(i)
                Exit For
            End If
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
