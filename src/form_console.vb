Partial Public Class form_console

    ''' <summary>
    ''' Enter runs the typed line as a command and empties the input line.
    ''' </summary>
    Private Sub eingabebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles eingabebox.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Ausfuehren(eingabebox.Text.Trim)
            eingabebox.Clear()
        End If
    End Sub

    ''' <summary>
    ''' A command is the text of one of the main window's menu commands, in the language shown now
    ''' and in any case; "help" lists them all. Only the first of two commands of the same text runs.
    ''' </summary>
    Private Sub Ausfuehren(ByVal befehl As String)
        Dim befehle As New List(Of ToolStripMenuItem)
        BefehleSammeln(form_mainform.MenuLeiste1.Items, befehle)
        ausgabebox.AppendText("> " & befehl & vbNewLine)
        If befehl.ToLower = "help" Then
            For Each menuitem As ToolStripMenuItem In befehle
                ausgabebox.AppendText(menuitem.Text & vbNewLine)
            Next
            Exit Sub
        End If
        Dim treffer As ToolStripMenuItem = befehle.Find(Function(m) String.Equals(m.Text, befehl, StringComparison.OrdinalIgnoreCase))
        If treffer Is Nothing Then
            ausgabebox.AppendText("Unknown command: " & befehl & " (help lists the commands)" & vbNewLine)
        Else
            treffer.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The commands are the menu items without a submenu.
    ''' </summary>
    Private Sub BefehleSammeln(ByVal items As ToolStripItemCollection, ByVal befehle As List(Of ToolStripMenuItem))
        For Each menuitem As ToolStripMenuItem In items.OfType(Of ToolStripMenuItem)()
            If menuitem.HasDropDownItems Then
                BefehleSammeln(menuitem.DropDownItems, befehle)
            Else
                befehle.Add(menuitem)
            End If
        Next
    End Sub

End Class
