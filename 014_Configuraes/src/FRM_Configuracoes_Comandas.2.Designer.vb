Partial Class FRM_Configuracoes_Comandas
    Inherits System.Windows.Forms.Form

End Class
