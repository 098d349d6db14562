' Exports a DataSet to a collector's response folder in two forms. WriteXMLJson first dumps the
' whole DataSet as XML. It then uses the file kind to pick one row mapper, which turns every row
' of Tables(0) into a typed DTO list, and EscreveArquivoDisco serializes that list as JSON. Both
' files take their name from the folder, the enum member's name and the collector number, so they
' differ only in extension. A kind with no Case branch produces the XML file alone.
Imports System.IO
Imports System.Runtime.Serialization.Json
Imports ComandaEletronica.DTO
Imports ComandaEletronica.Enum
Imports ClassesMisterChefNet
Public Class JsonManager

    ''' <summary>
    ''' Names are appended directly, so the trailing backslash is required.
    ''' </summary>
    Const CAMINHO_ARQUIVO As String = "C:\Ms\Comandas\Resp\"

    Public Sub WriteXMLJson(Ds As DataSet, Tipo As TipoArquivoEnum, Coletor As Integer)
        ' For example, Tipo = PLU and Coletor = 3 gives C:\Ms\Comandas\Resp\PLU3.xml. The XML is
        ' written before any mapping, so it is already on disk even if a mapper later throws.
        Ds.WriteXml(CAMINHO_ARQUIVO & Tipo.ToString() & Coletor & ".xml")
        ' Each Case pairs one mapper with the writer. A Tipo outside these nine members falls
        ' through silently, with no JSON and no error.
        Select Case Tipo
            Case TipoArquivoEnum.MotivoCancelamento : EscreveArquivoDisco(RetornaListaMotivos(Ds), Coletor, Tipo)
            Case TipoArquivoEnum.ObservacaoSubgrupo : EscreveArquivoDisco(RetornaListaObsSubgrupo(Ds), Coletor, Tipo)
            Case TipoArquivoEnum.Observacoes : EscreveArquivoDisco(RetornaListaObservacoes(Ds), Coletor, Tipo)
            Case TipoArquivoEnum.PLU : EscreveArquivoDisco(RetornaListaEstoque(Ds), Coletor, Tipo)
            Case TipoArquivoEnum.Funcionarios : EscreveArquivoDisco(RetornaListaFuncionarios(Ds), Coletor, Tipo)
            Case TipoArquivoEnum.Setores : EscreveArquivoDisco(RetornaListaSetores(Ds), Coletor, Tipo)
            Case TipoArquivoEnum.SubGrupo : EscreveArquivoDisco(RetornaListaSubGrupos(Ds), Coletor, Tipo)
            Case TipoArquivoEnum.Adicional : EscreveArquivoDisco(RetornaListaAdicionais(Ds), Coletor, Tipo)
            Case TipoArquivoEnum.FormasPagamento : EscreveArquivoDisco(RetornaListaFormasPagamento(Ds), Coletor, Tipo)
        End Select

    End Sub

    ''' <summary>
    ''' Every mapper reads only Tables(0). An empty table yields an empty list, serialized as an
    ''' empty JSON array. A missing column or a DBNull in a converted column throws and stops the
    ''' export.
    ''' </summary>
    Private Function RetornaListaMotivos(Ds As DataSet) As List(Of MotivoCancelamentoDTO)
        Dim Lista As New List(Of MotivoCancelamentoDTO)
        Dim Dto As MotivoCancelamentoDTO
        For Each row As DataRow In Ds.Tables(0).Rows
            Dto = New MotivoCancelamentoDTO()
            Dto.CodigoCancelamento = CInt(row("Código Cancelamento"))
            Dto.Cancelamento = CStr(row("Cancelamento"))
            Dto.Operador = CStr(row("Operador"))
            Lista.Add(Dto)
        Next

        Return Lista
    End Function

    Private Function RetornaListaObsSubgrupo(Ds As DataSet) As List(Of ObservacaoSubGrupoDTO)
        Dim Lista As New List(Of ObservacaoSubGrupoDTO)
        Dim Dto As ObservacaoSubGrupoDTO
        For Each row As DataRow In Ds.Tables(0).Rows
            Dto = New ObservacaoSubGrupoDTO()
            Dto.CodigoObservacao = CInt(row("Código Observação"))
            Dto.Subgrupo = CStr(row("Subgrupo"))
            Lista.Add(Dto)
        Next
        Return Lista
    End Function

    Private Function RetornaListaObservacoes(Ds As DataSet) As List(Of ObservacoesDTO)
        Dim Lista As New List(Of ObservacoesDTO)
        Dim Dto As ObservacoesDTO
        For Each row As DataRow In Ds.Tables(0).Rows
            Dto = New ObservacoesDTO()
            Dto.CodigoObservacao = CInt(row("Código Observação"))
            Dto.Observacao = CStr(row("Observação"))
            Dto.Operador = CStr(row("Operador"))
            Dto.DataAtualiacao = CDate(row("Data Atualização"))
            Dto.Tecla = CStr(row("Tecla"))
            Lista.Add(Dto)
        Next
        Return Lista
    End Function

    ''' <summary>
    ''' CInt on a fractional value uses banker's rounding, so a stock quantity of 2.5 becomes 2 and
    ''' 3.5 becomes 4. Several yes/no-style columns stay as strings via CStr, while the
    ''' Exibe/Um/Nao/ExibirComoAdicional columns must convert with CBool.
    ''' </summary>
    Private Function RetornaListaEstoque(Ds As DataSet) As List(Of ProdutosDTO)
        Dim Lista As New List(Of ProdutosDTO)
        Dim Dto As ProdutosDTO
        For Each row As DataRow In Ds.Tables(0).Rows
            Dto = New ProdutosDTO()
            Dto.CobrarConsumacao = CStr(row("Cobrar Consumação"))
            Dto.CobrarServico = CStr(row("Cobrar Serviço"))
            Dto.CodigoProduto = CStr(row("Código Produto"))
            Dto.Creditos = CDec(row("Créditos"))
            Dto.EstoqueOnLine = CStr(row("Estoque OnLine"))
            Dto.Imposto = CDec(row("Imposto"))
            Dto.NomeProduto = CStr(row("Nome Produto"))
            Dto.PrecoVenda = CDec(row("Preço Venda"))
            Dto.Processado = CStr(row("Processado"))
            Dto.ProdutoComposto = CStr(row("Produto Composto"))
            Dto.QuantidadeEstoque = CInt(row("Quantidade Estoque"))
            Dto.CodigoSubGrupo = CInt(row("CodigoSubGrupo"))
            Dto.Subgrupo = CStr(row("Subgrupo"))
            Dto.TextoBotaoPocket = CStr(row("Texto Botao Pocket"))
            Dto.Tributo = CStr(row("Tributo"))
            Dto.PermitirVendaFracionada = CStr(row("Permitir Venda Fracionada"))
            Dto.ExibeAdicional = CBool(row("Exibe Adicional"))
            Dto.ExibeAdicionalemCascata = CBool(row("Exibe Adicional em Cascata"))
            Dto.UmAdicional = CBool(row("Um Adicional"))
            Dto.NaoVenderAdicional = CBool(row("Nao Vender Adicional"))

            Dto.QuantidadeMaximaAdicionais = CInt(row("Quantidade Maxima Adicionais"))
            Dto.QuantidadeMinimaAdicionais = CInt(row("Quantidade Minima Adicionais"))
            Dto.ExibirComoAdicional = CBool(row("ExibirComoAdicional"))
            Dto.LocalImpressao = CStr(row("Local Impressão"))
            Lista.Add(Dto)
        Next
        Return Lista
    End Function

    ''' <summary>
    ''' Columns are read by position (0 code, 1 password, 2 name), so the source query's column
    ''' order must match.
    ''' </summary>
    Private Function RetornaListaFuncionarios(Ds As DataSet) As List(Of FuncionarioDTO)
        Dim Lista As New List(Of FuncionarioDTO)
        Dim classe As ClasseSegurancaInterna = New ClasseSegurancaInterna()
        Dim cripto As SegurancaMisterChef.ClasseCriptografia = New SegurancaMisterChef.ClasseCriptografia()
        Dim Dto As FuncionarioDTO
        For Each row As DataRow In Ds.Tables(0).Rows
            Dto = New FuncionarioDTO()
            Dto.CodigoFuncionario = CInt(row(0))
            ' The password stored in the DTO is whatever CriptografaMisterChef returns for the
            ' column text with the False flag, not the raw column value.
            Dto.Senha = classe.CriptografaMisterChef(CStr(row(1)), False)
            Dto.NomeFuncionario = CStr(row(2))
            Lista.Add(Dto)
        Next
        Return Lista
    End Function

    Private Function RetornaListaSetores(Ds As DataSet) As List(Of SetorDTO)
        Dim Lista As New List(Of SetorDTO)
        Dim Dto As SetorDTO
        For Each row As DataRow In Ds.Tables(0).Rows
            Dto = New SetorDTO()
            Dto.CodigoSetor = CInt(row("CodigoSetor"))
            Dto.Setor = CStr(row("Setor"))
            Lista.Add(Dto)
        Next
        Return Lista
    End Function

    ''' <summary>
    ''' This mapper is also positional: column 0 is the code, 1 the description and 2 the sort
    ''' order.
    ''' </summary>
    Private Function RetornaListaSubGrupos(Ds As DataSet) As List(Of SubGrupoDTO)
        Dim Lista As New List(Of SubGrupoDTO)
        Dim Dto As SubGrupoDTO
        For Each row As DataRow In Ds.Tables(0).Rows
            Dto = New SubGrupoDTO()
            Dto.Codigo = CInt(row(0))
            Dto.Descricao = CStr(row(1))
            Dto.Ordem = CInt(row(2))
            Lista.Add(Dto)
        Next

        Return Lista
    End Function

    ''' <summary>
    ''' Six positional columns are read in order: product, add-on, store, operator, update date and
    ''' counter. The identifiers are widened with CLng.
    ''' </summary>
    Private Function RetornaListaAdicionais(Ds As DataSet) As List(Of AdicionaisDTO)
        Dim Lista As New List(Of AdicionaisDTO)
        Dim Dto As AdicionaisDTO
        For Each row As DataRow In Ds.Tables(0).Rows
            Dto = New AdicionaisDTO()
            Dto.CodigoProduto = CLng(row(0))
            Dto.CodigoAdicional = CLng(row(1))
            Dto.Loja = CInt(row(2))
            Dto.Operador = CStr(row(3))
            Dto.DataAtualiacao = CDate(row(4))
            Dto.Contador = CLng(row(5))
            Lista.Add(Dto)
        Next

        Return Lista
    End Function
    ''' <summary>
    ''' Only columns 0, 1 and 5 are read; columns 2 to 4 are ignored. Reordering the source query
    ''' would therefore change which value lands in TipoCartao.
    ''' </summary>
    Private Function RetornaListaFormasPagamento(Ds As DataSet) As List(Of FormasPagamentoDTO)
        Dim Lista As New List(Of FormasPagamentoDTO)
        Dim Dto As FormasPagamentoDTO
        For Each row As DataRow In Ds.Tables(0).Rows
            Dto = New FormasPagamentoDTO()
            Dto.CodigoCartao = CInt(row(0))
            Dto.NomeCartao = CStr(row(1))
            Dto.TipoCartao = CStr(row(5))
            Lista.Add(Dto)
        Next

        Return Lista
    End Function

    ''' <summary>
    ''' The output name mirrors the XML file's name with a .json extension. FileMode.Create
    ''' truncates any earlier file for the same kind and collector.
    ''' </summary>
    Private Sub EscreveArquivoDisco(ByRef lista As IList, Coletor As Integer, Tipo As TipoArquivoEnum)

        Dim arquivo As FileStream = New FileStream(CAMINHO_ARQUIVO & Tipo.ToString & Coletor & ".json", FileMode.Create)
        ' The serializer is built from the list's runtime type, for example List(Of SetorDTO), not
        ' the IList parameter type. That makes the element DTO's data contract decide the JSON
        ' shape.
        Dim serializador As DataContractJsonSerializer = New DataContractJsonSerializer(lista.GetType)
        serializador.WriteObject(arquivo, lista)
        arquivo.Close()
        arquivo.Dispose()

    End Sub


End Class
