''' <summary>
''' Three event signatures of the same shape, one per drag tool (rectangle, measuring line, dashed
''' frame), pass a finished drag's start and end points to subscribers.
''' </summary>
Public Delegate Sub CaptureFinishedEventHandlerRect(ByVal sender As Object, ByVal e As Foto_Editor.CaptureEventArgs)

Public Delegate Sub CaptureFinishedEventHandler(ByVal sender As Object, ByVal e As Foto_Editor.CaptureEventArgs)

Public Delegate Sub CaptureFinishedEventHandlerMark(ByVal sender As Object, ByVal e As Foto_Editor.CaptureEventArgs)
