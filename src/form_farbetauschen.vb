Public Class form_farbetauschen
    Inherits System.Windows.Forms.Form
End Class
