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
                                      ' As in the program, a background worker reports back on this thread.
                                      SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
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

    ' Handles the next modal dialog (the program's ShowDialog) from a timer, as the user would.
    Public Sub ImDialog(ByVal aktion As Action(Of Form))
        Dim takt As New Windows.Forms.Timer With {.Interval = 100}
        Dim gesehen As Form = Nothing
        AddHandler takt.Tick, Sub()
                                  Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                  ' A dialog is answered once it has been shown for a tick, when it has filled its lists.
                                  If dialog IsNot Nothing AndAlso dialog Is gesehen Then
                                      takt.Stop()
                                      aktion(dialog)
                                  End If
                                  gesehen = dialog
                              End Sub
        takt.Start()
    End Sub

    Public Sub Knopf(ByVal dialog As Form, ByVal text As String)
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    ' Answers the next file dialog with a file name, as typed into its name box and confirmed.
    Public Sub Dateidialog(ByVal pfad As String)
        ImDialog(Sub(dialog)
                     dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = pfad
                     CType(dialog.AcceptButton, Button).PerformClick()
                 End Sub)
    End Sub

    ' The files of one test run, in a folder of their own.
    Private ReadOnly testordner As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "fototest_" & Guid.NewGuid().ToString("N"))).FullName

    Public Function Temppfad(ByVal endung As String) As String
        Return IO.Path.Combine(testordner, Guid.NewGuid().ToString("N") & endung)
    End Function

    ' Closes the error dialogs the program opened and returns how many there were.
    Public Function Fehlerdialoge() As Integer
        Return Run(Function()
                       Dim offen = Application.OpenForms.OfType(Of form_errordialog)().ToList()
                       offen.ForEach(Sub(f) f.Close())
                       Return offen.Count
                   End Function)
    End Function

    ' GIF and JPEG keep colours only roughly.
    Public Sub Aehnlich(ByVal erwartet As Color, ByVal ist As Color)
        Assert.InRange(Math.Abs(CInt(erwartet.R) - ist.R) + Math.Abs(CInt(erwartet.G) - ist.G) + Math.Abs(CInt(erwartet.B) - ist.B), 0, 40)
    End Sub

    ' Serves daten once on 127.0.0.1 while aktion runs with the address; ohneLaenge sends them chunked.
    Public Sub Webserver(ByVal daten As Byte(), ByVal aktion As Action(Of String), Optional ByVal ohneLaenge As Boolean = False)
        Dim port As Integer = New Random().Next(20000, 40000)
        Using server As New Net.HttpListener
            server.Prefixes.Add("http://127.0.0.1:" & port & "/")
            server.Start()
            Dim antwort = Tasks.Task.Run(Sub()
                                             Dim anfrage As Net.HttpListenerContext = server.GetContext()
                                             If ohneLaenge Then anfrage.Response.SendChunked = True Else anfrage.Response.ContentLength64 = daten.Length
                                             anfrage.Response.OutputStream.Write(daten, 0, daten.Length)
                                             anfrage.Response.Close()
                                         End Sub)
            aktion("http://127.0.0.1:" & port & "/datei")
            antwort.Wait()
        End Using
    End Sub

    ' A picture of one colour, saved as a PNG file in the temp folder.
    Public Function Bilddatei(ByVal breite As Integer, ByVal hoehe As Integer, ByVal farbe As Color, Optional ByVal endung As String = ".png") As String
        Dim pfad As String = Temppfad(endung)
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
        Return Oeffnen(breite, hoehe, Function(x, y) farbe)
    End Function

    ' Opens a picture whose pixel (x, y) has the colour farbe(x, y), as File > Open does.
    Public Function Oeffnen(ByVal breite As Integer, ByVal hoehe As Integer, ByVal farbe As Func(Of Integer, Integer, Color)) As String
        Dim pfad As String = Temppfad(".png")
        Using b As New Bitmap(breite, hoehe)
            For y As Integer = 0 To hoehe - 1
                For x As Integer = 0 To breite - 1
                    b.SetPixel(x, y, farbe(x, y))
                Next
            Next
            b.Save(pfad, Imaging.ImageFormat.Png)
        End Using
        Run(Sub()
                Main.dateipfad = pfad
                Main.openimage(pfad, True)
            End Sub)
        Return pfad
    End Function

    ' Waits on the test thread until a dialog's background worker has finished.
    Public Sub Warten(ByVal fertig As Func(Of Boolean))
        Dim bis As Date = Now.AddSeconds(60)
        Do Until Run(fertig)
            If Now > bis Then Throw New TimeoutException()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' The open forms of a type, for dialogs the program shows with Show().
    Public Function Offen(Of T As Form)() As List(Of T)
        Return Run(Function() Application.OpenForms.OfType(Of T)().ToList())
    End Function
End Module
