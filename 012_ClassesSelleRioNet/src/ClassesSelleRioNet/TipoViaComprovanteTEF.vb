' TEF receipt copy: customer, establishment, or single copy, valued 0 to 2.
Namespace ClassesMisterChefNet
Public Enum TipoViaComprovanteTEF
    ViaCliente = 0
    ViaEstabelecimento = 1
    ViaUnica = 2
End Enum
End Namespace
