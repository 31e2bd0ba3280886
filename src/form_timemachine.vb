Public Class form_timemachine
    Inherits System.Windows.Forms.Form
End Class
