Public Class form_linear
    Inherits System.Windows.Forms.Form
End Class
