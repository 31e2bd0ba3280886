Public Class form_bildcopy
    Inherits System.Windows.Forms.Form
End Class
