''' <summary>
''' Lets the user choose between the small and large bitmaps of an icon and opens the chosen one in
''' the main form. The constructor converts both icons to bitmaps, and the Shown handler places them
''' on the two size buttons. Those buttons set icon_set and show the matching marker. OK passes the
''' matching bitmap and path to form_mainform.openimage, then closes.
''' </summary>
Public Class form_iconselect
    Dim icon_small As Bitmap
    Dim icon_large As Bitmap
    Dim icon_path As String
    ''' <summary>
    ''' The size of the image chosen. The default, Large, matches the designer, where only the large
    ''' marker is visible.
    ''' </summary>
    Dim icon_set As IconSize = IconSize.Large

    Private Sub okbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut1.Click

        ' Only Small or Large is ever assigned to icon_set in this class, so one of the two
        ' branches always runs.
        If icon_set = IconSize.Small Then
            form_mainform.openimage(icon_small, icon_path, True)
        ElseIf icon_set = IconSize.Large Then
            form_mainform.openimage(icon_large, icon_path, True)
        End If
        Me.Close()

    End Sub

    Public Sub New(ByVal iconsmall As Icon, ByVal iconlarge As Icon, ByVal iconpath As String)

        ' Each icon is converted once here, and that bitmap serves as both the button image and
        ' the result passed on.
        icon_small = iconsmall.ToBitmap
        icon_large = iconlarge.ToBitmap
        icon_path = iconpath

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub smallbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smallbut1.Click
        icon_set = IconSize.Small
        markpiclarge1.Visible = False
        markpicsmall1.Visible = True
    End Sub

    Private Sub largebut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles largebut1.Click
        icon_set = IconSize.Large
        markpiclarge1.Visible = True
        markpicsmall1.Visible = False
    End Sub

    Private Sub form_iconselect_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        smallbut1.Image = icon_small
        largebut1.Image = icon_large
    End Sub
End Class
