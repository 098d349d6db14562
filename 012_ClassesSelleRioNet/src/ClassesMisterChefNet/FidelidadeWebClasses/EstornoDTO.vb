' Public data carrier with no logic; callers fill its fields, and TipoEstorno takes a
' TipoLancamentoEnum value.
Imports System

Namespace ClassesMisterChefNet.FidelidadeWebClasses
Public Class EstornoDTO
    Public GuidVenda As Guid
    Public Cpf As String
    Public TipoEstorno As TipoLancamentoEnum
    Public Motivo As String
    Public Token As String
    Public OperadorLoja As String
    Public ExcluirResgate As Boolean
End Class
End Namespace
