Partial Class FRM_Atendimento_Suporte_Detalhe
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtRelease As Controles.TextoNumerico
    Friend WithEvents txtPrograma As Controles.TextoNumerico
    Friend WithEvents txtTipoContato As Controles.TextoNumerico
End Class
