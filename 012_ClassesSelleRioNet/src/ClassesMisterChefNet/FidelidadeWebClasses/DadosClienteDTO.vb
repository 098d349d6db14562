' Friend-scoped data carrier with no logic, visible only inside its assembly, grouping a Cpf, ids,
' token and a date range.
Namespace ClassesMisterChefNet.FidelidadeWebClasses
Friend Class DadosClienteDTO
    Public Cpf As String
    Public DominioId As Integer
    Public DiasAVencer As Integer
    Public Token As String
    Public dataInicio As Date
    Public dataFim As Date
    Public LojaId As Integer
End Class
End Namespace
