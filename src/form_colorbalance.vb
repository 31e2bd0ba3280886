Public Class form_colorbalance
    Inherits System.Windows.Forms.Form
End Class
