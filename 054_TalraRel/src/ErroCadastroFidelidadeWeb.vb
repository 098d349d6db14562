''' <summary>
''' Plain holder that pairs a Windows Forms control with a text describing an error on it; the
''' properties only read and write their fields, with no validation.
''' </summary>
Public Class ErroCadastroFidelidadeWeb

#Region "Atributos Privados"
    ''' <summary>
    ''' Stores a reference to the control, so later changes to that control show through this
    ''' property.
    ''' </summary>
    Dim _CampoErro As System.Windows.Forms.Control
    Dim _DescricaoErro As String
#End Region

#Region "Propriedades Publicas"

    Public Property CampoErro() As System.Windows.Forms.Control
        Get
            Return _CampoErro
        End Get
        Set(ByVal value As System.Windows.Forms.Control)
            _CampoErro = value
        End Set
    End Property

    Public Property DescricaoErro() As String
        Get
            Return _DescricaoErro
        End Get
        Set(ByVal value As String)
            _DescricaoErro = value
        End Set
    End Property

#End Region

End Class
