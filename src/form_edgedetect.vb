''' <summary>
''' A dialog that applies one of six edge-detection filters to the main form's shared image
''' form_mainform.bild. The combo box's selected item picks the filter, and its change handler
''' enables only the numeric inputs that filter is called with. Apply passes bild to the chosen
''' AACustomFilters.BitmapFilter method, then redraws it through form_mainform.bildupdate and writes
''' a log entry. Button1 calls core.RestorePicture instead.
''' </summary>
Public Class form_edgedetect
    Private eventhandler As New class_core.eventhandler
    Private core As New class_core

    Private Sub cancelbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelbut1.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        ' With no valid choice both inputs are disabled, so neither can be edited for a filter
        ' that will not run.
        If CheckIfComboItemIsSelected() = False Then
            numbar1.Enabled = False
            numbar2.Enabled = False
            Exit Sub
        End If

        ' Items 0, 4 and 5 lead to filters called with the bitmap alone, item 1 to one taking both
        ' values, and items 2 and 3 to ones taking only numbar2, matching the branches in
        ' applybut1_Click.
        If ComboBox1.SelectedItem = ComboBox1.Items(0) Then
            numbar1.Enabled = False
            numbar2.Enabled = False
        ElseIf ComboBox1.SelectedItem = ComboBox1.Items(1) Then
            numbar1.Enabled = True
            numbar2.Enabled = True
        ElseIf ComboBox1.SelectedItem = ComboBox1.Items(2) Then
            numbar1.Enabled = False
            numbar2.Enabled = True
        ElseIf ComboBox1.SelectedItem = ComboBox1.Items(3) Then
            numbar1.Enabled = False
            numbar2.Enabled = True
        ElseIf ComboBox1.SelectedItem = ComboBox1.Items(4) Then
            numbar1.Enabled = False
            numbar2.Enabled = False
        ElseIf ComboBox1.SelectedItem = ComboBox1.Items(5) Then
            numbar1.Enabled = False
            numbar2.Enabled = False
        End If
    End Sub

    Private Sub applybut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applybut1.Click
        If CheckIfComboItemIsSelected() = False Then
            eventhandler.ShowError("Please select a valid edge detection type!")
            ' Leaving here skips the redraw and the log entry, so an invalid choice changes
            ' neither.
            Exit Sub
        Else
            If ComboBox1.SelectedItem = ComboBox1.Items(0) Then
                AACustomFilters.BitmapFilter.EdgeDetectQuick(form_mainform.bild)
            ElseIf ComboBox1.SelectedItem = ComboBox1.Items(1) Then
                AACustomFilters.BitmapFilter.EdgeDetectConvolution(form_mainform.bild, numbar1.Value, numbar2.Value)
            ElseIf ComboBox1.SelectedItem = ComboBox1.Items(2) Then
                AACustomFilters.BitmapFilter.EdgeDetectDifference(form_mainform.bild, numbar2.Value)
            ElseIf ComboBox1.SelectedItem = ComboBox1.Items(3) Then
                AACustomFilters.BitmapFilter.EdgeDetectHomogenity(form_mainform.bild, numbar2.Value)
            ElseIf ComboBox1.SelectedItem = ComboBox1.Items(4) Then
                AACustomFilters.BitmapFilter.EdgeDetectVertical(form_mainform.bild)
            ElseIf ComboBox1.SelectedItem = ComboBox1.Items(5) Then
                AACustomFilters.BitmapFilter.EdgeDetectHorizontal(form_mainform.bild)
            End If
        End If
        ' Runs after whichever filter branch ran, so the main form shows bild as that filter left
        ' it.
        form_mainform.bildupdate(form_mainform.bild, True)

        core.AddLog("Effect: Edge Detect")
    End Sub

    Function CheckIfComboItemIsSelected() As Boolean
        ' True only when the selection equals one of the first six items; Items(0) through
        ' Items(5) must exist, or indexing them throws.
        If Not ComboBox1.SelectedItem = ComboBox1.Items(0) And Not ComboBox1.SelectedItem = ComboBox1.Items(1) And Not ComboBox1.SelectedItem = ComboBox1.Items(2) And Not ComboBox1.SelectedItem = ComboBox1.Items(3) And Not ComboBox1.SelectedItem = ComboBox1.Items(4) And Not ComboBox1.SelectedItem = ComboBox1.Items(5) Then
            Return False
        Else
            Return True
        End If
    End Function
End Class
