Partial Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

End Class
