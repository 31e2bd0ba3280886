Public Class form_gifanimator
    Inherits System.Windows.Forms.Form
End Class
