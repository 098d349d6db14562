' Declares, inside the form, a private pair type that keeps a value object together with the
' object to display for it, both typed as Object so any kind of key or label fits.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ConfigGeral
Imports ElroTor


Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Private Class ItemCombo
        Private _valueMember As Object = Nothing
        Private _displayMember As Object = Nothing
        ''' <summary>
        ''' Both members stay Nothing until they are set through the properties.
        ''' </summary>
        Sub New()

        End Sub
        Sub New(ByVal valueMember As Object, ByVal displayMember As Object)
            _valueMember = valueMember
            _displayMember = displayMember
        End Sub

        Public Property ValueMember() As Object
            Get
                Return _valueMember
            End Get
            Set(ByVal value As Object)
                _valueMember = value
            End Set
        End Property
        Public Property DisplayMember As Object
            Get
                Return _displayMember
            End Get
            Set(ByVal value As Object)
                _displayMember = value
            End Set
        End Property

    End Class

End Class
