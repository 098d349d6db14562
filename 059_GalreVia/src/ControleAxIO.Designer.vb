Partial Class ControleAxIO

    Private WithEvents m_IO1 As AxIOLib.AxIO

End Class
