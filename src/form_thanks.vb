Public Class form_thanks
    Inherits System.Windows.Forms.Form
End Class
