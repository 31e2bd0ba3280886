Public Class form_console
    Inherits System.Windows.Forms.Form
End Class
