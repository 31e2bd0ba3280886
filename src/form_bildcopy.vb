Imports System.IO
Public Class form_bildcopy
    Dim core As New class_core
    Dim eventhandler As New class_core.eventhandler
    ' The picture types the program opens.
    Dim endungen() As String = {".bmp", ".jpg", ".jpeg", ".png", ".gif", ".tif", ".tiff", ".ico", ".tga", ".psd"}

    Private Sub quellbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quellbut.Click
        If folderdlg1.ShowDialog() = DialogResult.OK Then quelltxt1.Text = folderdlg1.SelectedPath
    End Sub

    Private Sub zielbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zielbut.Click
        If folderdlg1.ShowDialog() = DialogResult.OK Then zieltxt1.Text = folderdlg1.SelectedPath
    End Sub

    Private Sub copybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copybut.Click
        Try
            Dim anzahl As Integer = 0
            ' Only files directly in the source folder are listed, not those in subfolders. An
            ' empty or missing folder path throws and ends in the Catch below.
            For Each datei As String In Directory.GetFiles(quelltxt1.Text)
                ' The ending is lower-cased before the lookup, so PHOTO.JPG matches ".jpg". A file
                ' without an ending gives an empty string and is skipped.
                If Array.IndexOf(endungen, Path.GetExtension(datei).ToLower()) >= 0 Then
                    ' True overwrites a file of the same name already in the target folder.
                    File.Copy(datei, Path.Combine(zieltxt1.Text, Path.GetFileName(datei)), True)
                    anzahl += 1
                End If
            Next
            If anzahl = 0 Then
                statuslbl1.Text = "No pictures found in the source folder."
            Else
                statuslbl1.Text = anzahl.ToString & " picture(s) copied."
                core.AddLog("Transfer Images: " & anzahl.ToString & " copied to " & zieltxt1.Text)
            End If
        Catch ex As Exception
            ' If copying fails part way, the files copied so far stay in the target, but no count
            ' or log entry is written for them.
            statuslbl1.Text = "-"
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub

    Private Sub closebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebut.Click
        Me.Close()
    End Sub
End Class
