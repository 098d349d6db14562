''' <summary>
''' Base form for progress displays; subclasses override the message, bar style and progress value.
''' </summary>
Public MustInherit Class IBarraProgresso : Inherits Windows.Forms.Form

    Public Overridable Property Mensagem() As String

    Public Overridable Property [Style]() As Windows.Forms.ProgressBarStyle

    Public Overridable Property Progresso() As Integer

End Class
