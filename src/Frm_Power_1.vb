Public Class Frm_Power_1
    Inherits System.Windows.Forms.Form
End Class
