Public Class MainWindowTests
    <Fact>
    Public Sub Open_ShowsThePictureAndEnablesTheMenus()
        Dim pfad As String = UI.Oeffnen(40, 30, Color.Red)
        UI.Run(Sub()
                   Assert.True(Main.bildoffen)
                   Assert.Equal(New Size(40, 30), Main.bild.Size)
                   Assert.Equal(Color.Red.ToArgb(), Main.bild.GetPixel(5, 5).ToArgb())
                   Assert.True(Main.SpeichernToolStripMenuItem.Enabled)
                   Assert.Equal(pfad, Main.zpfadmenuitem.Text)
               End Sub)
    End Sub
End Class
