Public Class form_kontrast
    Inherits System.Windows.Forms.Form
End Class
