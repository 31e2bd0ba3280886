Public Class form_ueber
    Inherits System.Windows.Forms.Form
End Class
