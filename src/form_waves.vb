Public Class form_waves
    Inherits System.Windows.Forms.Form
End Class
