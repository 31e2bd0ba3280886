''' <summary>
''' These three delegates share one signature but are distinct, non-assignable types.
''' </summary>
Public Delegate Sub CaptureFishedEventHandlerRect(ByVal sender As Object, ByVal e As Foto_Editor.CaptureEventArgs)

Public Delegate Sub CaptureFishedEventHandler(ByVal sender As Object, ByVal e As Foto_Editor.CaptureEventArgs)

Public Delegate Sub CaptureFishedEventHandlerMark(ByVal sender As Object, ByVal e As Foto_Editor.CaptureEventArgs)
