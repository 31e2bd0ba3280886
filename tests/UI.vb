Imports System.Reflection
Imports System.Threading

' Runs the program's forms on one thread of their own with a message loop, as the program does,
' and reaches them through their default instances.
Friend Module UI
    Private ReadOnly aufgaben As New Concurrent.BlockingCollection(Of Action)
    Private uithread As Thread

    Friend ReadOnly Property Forms As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

    ' The main window, shown once on the UI thread.
    Friend ReadOnly Property Main As form_mainform
        Get
            Return Forms.form_mainform
        End Get
    End Property

    Public Sub Run(ByVal aufgabe As Action)
        Starten()
        Dim fehler As Exception = Nothing
        Dim fertig As New ManualResetEventSlim
        aufgaben.Add(Sub()
                         Try
                             If Not Main.Visible Then Main.Show()
                             aufgabe()
                             Application.DoEvents()
                         Catch ex As Exception
                             fehler = ex
                         End Try
                         fertig.Set()
                     End Sub)
        fertig.Wait()
        If fehler IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fehler).Throw()
    End Sub

    Public Function Run(Of T)(ByVal aufgabe As Func(Of T)) As T
        Dim ergebnis As T
        Run(Sub() ergebnis = aufgabe())
        Return ergebnis
    End Function

    Private Sub Starten()
        SyncLock aufgaben
            If uithread IsNot Nothing Then Return
            uithread = New Thread(Sub()
                                      Dim takt As New Windows.Forms.Timer With {.Interval = 5}
                                      AddHandler takt.Tick, Sub()
                                                                Dim aufgabe As Action = Nothing
                                                                While aufgaben.TryTake(aufgabe)
                                                                    aufgabe()
                                                                End While
                                                            End Sub
                                      takt.Start()
                                      Application.Run()
                                  End Sub)
            uithread.IsBackground = True
            uithread.SetApartmentState(ApartmentState.STA)
            uithread.Start()
        End SyncLock
    End Sub

    ' Raises a mouse event on a control as the control itself does (OnMouseDown, OnMouseMove, ...).
    Public Sub Maus(ByVal ziel As Control, ByVal ereignis As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal taste As MouseButtons = MouseButtons.Left)
        Ausloesen(ziel, ereignis, New MouseEventArgs(taste, 1, x, y, 0))
    End Sub

    ' Calls a control's protected On... method, which raises the event its handlers listen to.
    Public Sub Ausloesen(ByVal ziel As Control, ByVal ereignis As String, ByVal args As EventArgs)
        ziel.GetType().GetMethod("On" & ereignis, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(ziel, {args})
    End Sub

    ' A picture of one colour, saved as a PNG file in the temp folder.
    Public Function Bilddatei(ByVal breite As Integer, ByVal hoehe As Integer, ByVal farbe As Color, Optional ByVal endung As String = ".png") As String
        Dim pfad As String = IO.Path.Combine(IO.Path.GetTempPath(), "fototest_" & Guid.NewGuid().ToString("N") & endung)
        Using b As New Bitmap(breite, hoehe)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(farbe)
            End Using
            b.Save(pfad, Imaging.ImageFormat.Png)
        End Using
        Return pfad
    End Function

    ' Opens a new picture of one colour in the main window, as File > Open does, and returns its path.
    Public Function Oeffnen(ByVal breite As Integer, ByVal hoehe As Integer, ByVal farbe As Color) As String
        Dim pfad As String = Bilddatei(breite, hoehe, farbe)
        Run(Sub()
                Main.dateipfad = pfad
                Main.openimage(pfad, True)
            End Sub)
        Return pfad
    End Function

    ' The open forms of a type, for dialogs the program shows with Show().
    Public Function Offen(Of T As Form)() As List(Of T)
        Return Run(Function() Application.OpenForms.OfType(Of T)().ToList())
    End Function
End Module
