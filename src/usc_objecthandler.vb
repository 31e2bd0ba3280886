Public Class usc_objecthandler
    Dim markimage As Bitmap
    Dim originalimage As Bitmap
    Dim startlocation As Point
    Dim startdraglocation As Point
    Dim cursorx As Integer
    Dim cursory As Integer

    ''' <summary>
    ''' image must not be Nothing, because Load reads its Size.
    ''' </summary>
    Public Sub New(ByVal image As Bitmap)
        markimage = image
        originalimage = image
        InitializeComponent()
    End Sub

    Private Sub mark_handler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Lädt das übergebene Bild und skaliert das Markierungstool danach
        Me.BackgroundImage = markimage
        Me.Size = markimage.Size
    End Sub

    Private Sub usc_objecthandler_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' This clears every control of the picture area, not only this overlay.
            My.Forms.form_mainform.bildanzeige.Controls.Clear()
            Me.Dispose()
        End If
    End Sub

#Region "Drag Object"
    Private Sub pic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        'Wenn der Benutzer mit der Maus auf das Markierungstool gedrückt wird, wird die aktulle Position des selben
        'und Position der Maus in Variablen geschrieben
        If e.Button = MouseButtons.Left Then
            startlocation = Me.Location
            ' Screen coordinates are stored because the control moves during the drag, so client
            ' coordinates would shift along with it.
            startdraglocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub pic_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        'Wenn das Markierungstool bewegt wird werden die aktuellen Positionen des Tools und der Maus ermittelt und als 
        'neue Location des Tools festgelegt. Dies wird solange wiederholt bis die linke Maustaste losgelassen wird. Das
        'erste Event tritt ein sobald die Maus in den Bereich des Tools eintritt und die linke Maustaste gedrückt wird.
        If e.Button = MouseButtons.Left Then
            Dim tmppoint As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' The new location is the start location plus the mouse travel. For example, start
            ' (100,50) with the mouse going from (400,300) to (420,310) gives (120,60).
            Me.Location = New Point(startlocation.X + tmppoint.X - startdraglocation.X, startlocation.Y + tmppoint.Y - startdraglocation.Y)
        End If
    End Sub
#End Region

#Region "Resize Object"
    Public Sub SizeUpdate(ByVal sizex As Integer, ByVal sizey As Integer)
        'Funktion zum Größenänderung des Bildes
        'Die neue Größe wird als Parameter übergeben und das Bild neu gezeichnet
        If sizex < 1 OrElse sizey < 1 Then
            Exit Sub
        End If
        Me.Size = New Size(sizex, sizey)
        ' Each resize resamples the bitmap passed to New, so shrinking and enlarging again keeps
        ' its detail; the previous resampled one is released.
        Dim altesbild As Bitmap = markimage
        markimage = New Bitmap(originalimage, sizex, sizey)
        Me.BackgroundImage = markimage
        If altesbild IsNot originalimage Then altesbild.Dispose()
    End Sub

    Private Sub cornerbutton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cornerbottom.MouseDown, cornerleft.MouseDown, cornerright.MouseDown, cornerbottomleft.MouseDown, cornerbottomright.MouseDown, cornertop.MouseDown, cornertopleft.MouseDown, cornertopright.MouseDown
        'Wenn der Benutzer die Maus auf einem der Eckpunkte drückt, wird die Position der Maus als
        'Variable gespeichert. Somit haben wir die Werte um die Größe des Zielobjekts des benutzers zu ändern
        cursorx = e.X
        cursory = e.Y
    End Sub

    Private Sub cornerbottomright_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cornerbottomright.MouseUp
        'Sobald der Benutzer die linke Maustaste löst wird die Änderung der Größe in die Funktion eingegeben um die Größe
        'des Markierungswindows zu ändern. Da bei einer Größenänderung nur die rechte untere Ecke vergrößert werden kann
        'wird auch nur auf deren Verhalten geachtet.
        If e.Button = MouseButtons.Left Then
            ' e is relative to the corner box that was pressed, so release minus press is the size
            ' change. Pressing at (2,2) and releasing at (30,12) adds 28 by 10.
            Dim tmppointx As Integer = e.X - cursorx
            Dim tmppointy As Integer = e.Y - cursory
            Me.SizeUpdate((Me.Size.Width + tmppointx), (Me.Size.Height + tmppointy))
        End If
    End Sub
#End Region

End Class
