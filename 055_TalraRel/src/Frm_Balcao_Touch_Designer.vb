Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

End Class
