Imports ClassesDraveDex.Configuracoes

''' <summary>
''' Classe que controla os desperdicios
''' </summary>
Public Class Desperdicio
#Region "Atributos Pacote"

    ''' <summary>
    ''' Guarda o nome do produto
    ''' </summary>
    Public NomeProduto As String
    ''' <summary>
    ''' Filled by GetItem from the stock figure, rounded to a whole number.
    ''' </summary>
    Public QuantidadeProduto As Integer
    Public NumeroMesa As Integer
    ''' <summary>
    ''' Both flags stay False unless the constructor finds a non-null value in the control table.
    ''' </summary>
    Public LancarDespedicioCancelamentoItem As Boolean = False
    Public BaixarDespedicioFechamentoCaixa As Boolean = False
#End Region

#Region "Atributos Privados"
    ''' <summary>
    ''' Objectid do desperdicio
    ''' </summary>
    Dim _objectId As String

    ''' <summary>
    ''' Codigo do item
    ''' </summary>
    Dim _codigoProduto As Double
    ''' <summary>
    ''' Código da loja
    ''' </summary>
    Dim _codigoLoja As Integer
    ''' <summary>
    ''' Motivo do desperdicio da mercadoria
    ''' </summary>
    Dim _motivo As String
    ''' <summary>
    ''' Operador que lancou o desperdicio
    ''' </summary>
    Dim _operador As String
    ''' <summary>
    ''' Guarda a quantidade que sera baixada do estoque
    ''' </summary>
    Dim _quantidadeBaixar As Double
    ''' <summary>
    ''' Guarda o terminal em que foi gerado o cancelamento
    ''' </summary>
    Dim _numeroTerminal As String
    ''' <summary>
    ''' Tela em que foi gerado o desperdicio
    ''' </summary>
    Dim _tela As String
    ''' <summary>
    ''' Guarda o status do desperdicio se ainda nao lancou estoque ou ainda esta pendente.
    ''' </summary>
    Dim _status As StatusDesperdicio
#End Region

#Region "Construtor"

    ''' <summary>
    ''' Every new instance, including the one each InserirDesperdicio call creates, reads the two
    ''' control flags from the local database first; a read failure is rethrown and the instance is
    ''' not created.
    ''' </summary>
    Public Sub New()
        GetPropertsDesperdicio()
        _objectId = Guid.NewGuid.ToString
        _codigoProduto = 0
        _codigoLoja = 0
        _motivo = ""
        _operador = ""
        _quantidadeBaixar = 0
        _numeroTerminal = CStr(0)
        _tela = ""
        ' New records start as pending.
        _status = StatusDesperdicio.Pendente
    End Sub

#End Region

#Region "Metodos/Funcoes"

    ''' <summary>
    ''' Inseri um desperdicio de produto no banco de dados
    ''' </summary>
    ''' <param name="CodigoLoja">codigo da lojo</param>
    ''' <param name="CodigoProduto">Codigo do produto a ser inserido o desperdicio</param>
    ''' <param name="Quantidade">quantidade a ser baixada informada</param>
    ''' <param name="Motivo">Motivo do desperdicio</param>
    ''' <param name="Operador">Operador de sistema que esta informando o desperdicio</param>
    ''' <returns>True se executar o SP independente do retorno</returns>
    Public Function InserirDesperdicio(ByVal CodigoLoja As Integer, ByVal CodigoProduto As Double, ByVal Quantidade As Double, ByVal Motivo As String, ByVal Operador As String, ByVal Tela As String, ByVal NumeroTerminal As Integer, ByVal status As StatusDesperdicio, ByVal objectId As String) As Boolean
        'Instanciar a classe
        Dim Obj As New Desperdicio
        'Popular o objeto
        Obj._codigoLoja = CodigoLoja
        ' The record is built on a separate instance, so this object's own fields are left
        ' unchanged.
        Obj._codigoProduto = CodigoProduto
        Obj._quantidadeBaixar = Quantidade
        ' A null or empty reason is stored as " Desperdicio PDV ", with its surrounding spaces.
        Obj._motivo = IIf(String.IsNullOrEmpty(Motivo), " Desperdicio PDV ", Motivo)
        Obj._operador = Operador
        Obj._tela = Tela
        Obj._numeroTerminal = NumeroTerminal
        Obj._status = status
        Obj._objectId = objectId
        'Gravando o registro
        Return (InserirDisperdicioDAO(Obj))

    End Function


    ''' <summary>
    ''' Pega um determinado Item
    ''' </summary>
    ''' <remarks>
    ''' Parametros retornados:
    ''' NomeProduto : nome do produto
    ''' QuantidadeProduto = estoque atual do produto
    ''' </remarks>
    Public Sub GetItem(ByVal codigo As Double)
        ' If no product row is found, NomeProduto and QuantidadeProduto keep their previous
        ' values.
        GetProduto(codigo)
    End Sub

    ''' <summary>
    ''' Fazer o tratamento dos desperdicios que serao lancados, requere informar o Indexbd do listview onde sera baixado
    ''' a quantidade de itens de desperdicios
    ''' </summary>
    ''' <param name="Controle">Controle onde esta sendo gerado o desperdicio</param>
    ''' <param name="indexBD">Contador inteira para tratar</param>
    ''' <returns>True, afer tratar os desperdicios para auxiliar na integridade da aplicacao</returns>
    Public Function TrataDisperdicio(ByVal Controle As ListView, ByVal indexBD As Integer, ByVal TelaTP As String, ByVal itemMotivo As String, ByVal mesa As String, ByVal touch As Boolean, ByVal operador As String) As Boolean
        ' Delivery orders are looked up in the movement table under table number -8888.
        If TelaTP = "Entrega" Then mesa = "-8888"

        Dim lstIndexAdicional As New List(Of Integer)
        ' The additional-item lookup runs only when at most one main row shares this counter. With
        ' two or more, the list stays empty and the fractional path is taken.
        If Not VerificaFracionadoMovimentacao(indexBD, mesa) Then 'Verificar se ha mais de um produto a ser removido Controle
            lstIndexAdicional = VerificaAdicionalMovimentacao(indexBD, mesa)
        End If
        ' A one-element list holds only the item itself, so it is handled as a plain item.
        If lstIndexAdicional.Count > 1 Then
            'Tratar adicional
            If touch Then
                ' Touch and non-touch screens lay out their columns differently: touch uses
                ' counter 3, quantity 1, name 0 and code 6; the others use 6, 2, 1 and 0.
                TrataDisperdicioAdicional(Controle, indexBD, TelaTP, itemMotivo, New ListViewIndex() With {.IndexContadorInteirolstView = 3, .IndexQuantidadelstView = 1, .IndexNomelstView = 0, .IndexCodigolstView = 6}, lstIndexAdicional, operador)
            Else
                TrataDisperdicioAdicional(Controle, indexBD, TelaTP, itemMotivo, New ListViewIndex() With {.IndexContadorInteirolstView = 6, .IndexQuantidadelstView = 2, .IndexNomelstView = 1, .IndexCodigolstView = 0}, lstIndexAdicional, operador)
            End If
        Else
            If touch Then
                TrataDisperdicioInteirosFracionados(Controle, indexBD, TelaTP, itemMotivo, New ListViewIndex() With {.IndexContadorInteirolstView = 3, .IndexQuantidadelstView = 1, .IndexNomelstView = 0, .IndexCodigolstView = 6}, operador)
            Else
                TrataDisperdicioInteirosFracionados(Controle, indexBD, TelaTP, itemMotivo, New ListViewIndex() With {.IndexContadorInteirolstView = 6, .IndexQuantidadelstView = 2, .IndexNomelstView = 1, .IndexCodigolstView = 0}, operador)
            End If
        End If

        'Finalizar tratamento
        Return True
    End Function

    ''' <summary>
    ''' Fazer o tratamento dos desperdicios que serao lancados
    ''' </summary>
    ''' <param name="Controle">Controle onde esta sendo gerado o desperdicio</param>
    ''' <param name="contadorInteiro">Contador inteira para tratar</param>
    ''' <returns>True, afer tratar os desperdicios para auxiliar na integridade da aplicacao</returns>
    Public Function TrataDisperdicioAdicional(ByVal Controle As ListView, ByVal contadorInteiro As Integer, ByVal TelaTP As String, ByVal itemMotivo As String, ByVal obj As ListViewIndex, ByVal lstContadorAdicional As List(Of Integer), ByVal operador As String) As Boolean
        'Nao percorrer a ultima linha em caso de Balcao e Contingencia
        Dim incr As Integer
        ' The match is by substring. With incr 1 every row is visited; with incr 2 the last row is
        ' left out. For example, with 5 rows, Balcão and Contingência visit indices 0–4 and other
        ' screens visit 0–3.
        If InStr(TelaTP, "Contingência") <> 0 Or InStr(TelaTP, "Balcão") <> 0 Then
            incr = 1
        Else
            incr = 2
        End If
        'Verificar todos os produtos que estao com determinado contador de interios e setar para zerada a quantidade
        For Each item As Integer In lstContadorAdicional
            For index As Integer = 0 To Controle.Items.Count - incr
                ' Rows whose counter column starts with "--" are skipped.
                If Not Controle.Items.Item(index).SubItems(obj.IndexContadorInteirolstView).Text.StartsWith("--") Then
                    If ComCLS.C_intCampo(Controle.Items.Item(index).SubItems(obj.IndexContadorInteirolstView).Text) = item Then
                        Dim QuantidadeEntrada As Double = C_dblCampo(Controle.Items.Item(index).SubItems(obj.IndexQuantidadelstView).Text)
                        ' The operator is asked for a quantity only when the row holds more than
                        ' 1.
                        QuantidadeEntrada = FRMQuantidadeShow(QuantidadeEntrada, Controle.Items.Item(index).SubItems(obj.IndexCodigolstView).Text.ToString() & " " & Controle.Items.Item(index).SubItems(obj.IndexNomelstView).Text.ToString())
                        'Gravar Desperdicio
                        If QuantidadeEntrada > 0 Then
                            InserirDesperdicio(ComCLS.C_intCampo(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja), ComCLS.C_intCampo(Controle.Items.Item(index).SubItems(obj.IndexCodigolstView).Text.ToString()), QuantidadeEntrada, itemMotivo, operador, TelaTP, ComCLS.C_intCampo(ClassesDraveDex.Configuracoes.Config.TerminalNumero), StatusDesperdicio.Pendente, Guid.NewGuid.ToString)
                        End If
                    End If
                End If
            Next
        Next
    End Function


    ''' <summary>
    ''' Fazer o tratamento dos desperdicios que serao lancados
    ''' </summary>
    ''' <param name="Controle">Controle onde esta sendo gerado o desperdicio</param>
    ''' <param name="contadorInteiro">Contador inteira para tratar</param>
    ''' <returns>True, afer tratar os desperdicios para auxiliar na integridade da aplicacao</returns>
    Public Function TrataDisperdicioInteirosFracionados(ByVal Controle As ListView, ByVal contadorInteiro As Integer, ByVal TelaTP As String, ByVal itemMotivo As String, ByVal obj As ListViewIndex, ByVal operador As String) As Boolean
        'Nao percorrer a ultima linha em caso de Balcao e Contingencia
        Dim incr As Integer
        If InStr(TelaTP, "Contingência") <> 0 Or InStr(TelaTP, "Balcão") <> 0 Then
            incr = 1
        Else
            incr = 2
        End If
        'Verificar todos os produtos que estao com determinado contador de interios e setar para zerada a quantidade
        For index As Integer = 0 To Controle.Items.Count - incr
            If Not Controle.Items.Item(index).SubItems(obj.IndexContadorInteirolstView).Text.StartsWith("--") Then
                If ComCLS.C_intCampo(Controle.Items.Item(index).SubItems(obj.IndexContadorInteirolstView).Text) = contadorInteiro Then
                    ' The second argument is True only for the last row the loop visits.
                    Dim QuantidadeEntrada As Double = C_dblCampo(ConverteFracaoDecimal(Controle.Items.Item(index).SubItems(obj.IndexQuantidadelstView).Text, index = Controle.Items.Count - incr))
                    QuantidadeEntrada = FRMQuantidadeShow(QuantidadeEntrada, Controle.Items.Item(index).SubItems(obj.IndexCodigolstView).Text.ToString() & " " & Controle.Items.Item(index).SubItems(obj.IndexNomelstView).Text.ToString())
                    'Gravar Desperdicio
                    If QuantidadeEntrada > 0 Then
                        InserirDesperdicio(ComCLS.C_intCampo(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja), C_dblCampo(Controle.Items.Item(index).SubItems(obj.IndexCodigolstView).Text.ToString()), QuantidadeEntrada, itemMotivo, operador, TelaTP, ComCLS.C_intCampo(ClassesDraveDex.Configuracoes.Config.TerminalNumero), StatusDesperdicio.Pendente, Guid.NewGuid.ToString)
                    End If
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Verifica se o produto selecionado possui outros adicionais no banco de dados
    ''' Caso, possua, é retornado a Lista de Adicionais
    ''' </summary>
    ''' <param name="Mesa">Mesa referida para verificação</param>
    ''' <param name="contadorInteiro">Contador Inteiro a verificar</param>
    ''' <returns>Lista de Adicionais</returns>
    Public Function VerificaAdicional(ByVal contadorInteiro As Integer, ByVal Mesa As String) As List(Of Integer)
        Return VerificaAdicionalMovimentacao(contadorInteiro, Mesa)
    End Function

#End Region

#Region "Metodos Auxiliares"

    ''' <summary>
    ''' Apresentar a quantidade a disperdicar determinado item
    ''' </summary>
    ''' <param name="Quantidade">Quantidade que deseja visualizar</param>
    ''' <param name="CodigoNomeItem">Nome e codigo do item</param>
    ''' <returns>Retorna a quantidade informada</returns>
    Private Function FRMQuantidadeShow(ByVal Quantidade As Double, ByVal CodigoNomeItem As String) As Double
        ' Quantities of 1 or less, fractions included, are written off as they are, without a
        ' dialog. Otherwise the value left in the form after it closes is returned.
        If Quantidade > 1 Then
            Using Frm As New FRM_Quantidade
                Frm.ItemNome = CodigoNomeItem
                Frm.Quantidade = Quantidade
                Frm.ShowDialog()
                Return Frm.Quantidade
            End Using
        End If
        Return Quantidade
    End Function

    ''' <summary>
    ''' Returns False when no row matches or ENCERRADO is null.
    ''' </summary>
    Public Function GetItemEncerrado(ByVal CodigoItemEncerrado As Double, ByVal NumeroMesa As String, ByVal ContadorUnico As Integer) As Boolean
        Return GetValueItemEncerrado(CodigoItemEncerrado, NumeroMesa, ContadorUnico)
    End Function


    ''' <summary>
    ''' Pegar o nome e quantidade de um determinado produto
    ''' </summary>
    Private Function GetProduto(ByVal codigo As Double) As Boolean
        Dim ds As DataSet
        Dim strCriterio As New System.Text.StringBuilder
        'Retornar os items
        strCriterio.Append("=" & codigo.ToString)
        ds = ComCLS.RetornaDataSet(Config.ConexaoDados, strCriterio.ToString, False, True)
        ' Only the first returned row is used.
        If ds.Tables(0).Rows.Count > 0 Then
            'Atribuir
            If Not IsDBNull(ds.Tables(0).Rows(0)("NomeProduto")) Then NomeProduto = ds.Tables(0).Rows(0)("NomeProduto").ToString()
            ' CInt rounds to the nearest whole number, ties to even: 2.5 gives 2 and 3.5 gives 4.
            If Not IsDBNull(ds.Tables(0).Rows(0)("QuantidadeProduto")) Then QuantidadeProduto = CInt(C_dblCampo(ds.Tables(0).Rows(0)("QuantidadeProduto")))
        End If
    End Function

    ''' <summary>
    ''' Verifica se o produto selecionado possui outros adicionais no banco de dados
    ''' Caso, possua, é retornado a Lista de Adicionais
    ''' </summary>
    ''' <param name="Mesa">Mesa referida para verificação</param>
    ''' <param name="contadorInteiro">Contador Inteiro a verificar</param>
    ''' <returns>Lista de Adicionais</returns>
    Private Function VerificaAdicionalMovimentacao(ByVal contadorInteiro As Integer, ByVal Mesa As String) As List(Of Integer)
        Dim ds As DataSet
        Dim Loop1 As Integer
        Dim listContadores As New List(Of Integer)
        Dim str1 As New System.Text.StringBuilder
        Try
            ' The subquery finds the main row (ADICIONAL = 0) for this table and counter. The
            ' outer query returns the counters of every row sharing its GUIDADICIONAL, the main
            ' row included. Val turns a non-numeric table into 0, and the invariant culture keeps
            ' a dot as the decimal separator.
            str1.Append(" SELECT [CONTADOR INTEIROS]  FROM MOVIMENTAÇÃO WHERE  [GUIDADICIONAL] = " & _
                        "(SELECT [GUIDADICIONAL]  FROM MOVIMENTAÇÃO WHERE [ADICIONAL] = 0 AND  MESA = " & _
                        Val(Mesa).ToString(Globalization.CultureInfo.InvariantCulture) & " AND [CONTADOR INTEIROS] = " & contadorInteiro.ToString & ") ")
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, str1.ToString, False, True)
            If ds.Tables(0).Rows.Count > 0 Then
                For Loop1 = 0 To ds.Tables(0).Rows.Count - 1
                    If Not IsDBNull(ds.Tables(0).Rows.Item(Loop1)("CONTADOR INTEIROS")) Then
                        listContadores.Add(ComCLS.C_intCampo(ds.Tables(0).Rows.Item(Loop1)("CONTADOR INTEIROS")))
                    End If
                Next
                Return listContadores
            Else
                Return listContadores
            End If
        Catch ex As Exception
            ' The exception is rethrown as a plain Exception carrying only the message.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Verifica se o produto selecionado possui outros adicionais no banco de dados
    ''' Caso, possua, é retornado a Lista de Adicionais
    ''' </summary>
    ''' <param name="Mesa">Mesa referida para verificação</param>
    ''' <param name="contadorInteiro">Contador Inteiro a verificar</param>
    ''' <returns>Lista de Adicionais</returns>
    Private Function VerificaFracionadoMovimentacao(ByVal contadorInteiro As Integer, ByVal Mesa As String) As Boolean
        Dim ds As DataSet
        Dim Loop1 As Integer
        Dim valorConfirmacao As Boolean
        Dim str1 As New System.Text.StringBuilder
        Try
            ' Counts the main rows for this table and counter. More than one means the item was
            ' split into fractions.
            str1.Append(" (SELECT COUNT(*) as 'CONTADOR'  FROM MOVIMENTAÇÃO WHERE [ADICIONAL] = 0 AND  " & _
                        "MESA = " & Val(Mesa).ToString(Globalization.CultureInfo.InvariantCulture) & " AND [CONTADOR INTEIROS] = " & contadorInteiro.ToString & ")  ")
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, str1.ToString, False, True)
            If ds.Tables(0).Rows.Count > 0 Then
                For Loop1 = 0 To ds.Tables(0).Rows.Count - 1
                    If Not IsDBNull(ds.Tables(0).Rows.Item(Loop1)("CONTADOR")) Then
                        ' True only when the count exceeds 1. A null count leaves the result
                        ' False.
                        valorConfirmacao = IIf(ComCLS.C_intCampo(ds.Tables(0).Rows.Item(Loop1)("CONTADOR")) > 1, True, False)
                    End If
                Next
                Return valorConfirmacao
            Else
                Return valorConfirmacao
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserir o desconto de estoque na tabela auxiliar
    ''' </summary>
    ''' <param name="obj">Parametros do produto e quantidade que sera utilizado para baixar no processamento da PLC</param>
    ''' <returns>True se executado / False, se deu algum problema</returns>
    Private Function InserirDisperdicioDAO(ByVal obj As Desperdicio) As Boolean
        Dim strSql As String
        Try
            'Montar linha de codigo
            strSql = "Execute Desperdicio_Inserir_Registro "
            ' The values must follow the stored procedure's parameter order: product, quantity,
            ' store, reason, operator, screen, terminal, status, object id.
            strSql &= C_numCampo(obj._codigoProduto, False)
            ' The quantity is formatted in the current culture, so a decimal comma becomes a dot:
            ' 1,5 is sent as 1.5.
            strSql &= ", " & obj._quantidadeBaixar.ToString.Replace(",", ".")
            strSql &= ", " & C_numCampo(obj._codigoLoja, False)
            strSql &= ", " & crtTexto(obj._motivo)
            strSql &= ", " & crtTexto(obj._operador)
            strSql &= ", " & crtTexto(obj._tela)
            strSql &= ", " & C_numCampo(obj._numeroTerminal, False)
            strSql &= ", " & C_numCampo(obj._status, False)
            ' The object id is the only value wrapped in single quotes here.
            strSql &= ", '" & C_numCampo(obj._objectId, False)
            strSql &= "' "

            ' Returns True only when the execution reports success; otherwise the result is False.
            If (ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, strSql, Config.TemWEB, True, False)) Then
                Return True
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Pegar os valores de controle
    ''' </summary>
    Private Sub GetPropertsDesperdicio()
        Dim strCriterio As New System.Text.StringBuilder
        Try
            ' Reads from the local connection, not the data connection, and uses only the first
            ' row.
            strCriterio.Append("Select LancarDespedicioCancelamentoItem, BaixarDespedicioFechamentoCaixa From [Configurações Controles]")
            Dim ds As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, strCriterio.ToString, False, True)
            If ds.Tables(0).Rows.Count > 0 Then
                If Not IsDBNull(ds.Tables(0).Rows(0)("LancarDespedicioCancelamentoItem")) Then LancarDespedicioCancelamentoItem = C_dblBoolean(ds.Tables(0).Rows(0)("LancarDespedicioCancelamentoItem"))
                If Not IsDBNull(ds.Tables(0).Rows(0)("BaixarDespedicioFechamentoCaixa")) Then BaixarDespedicioFechamentoCaixa = C_dblBoolean(ds.Tables(0).Rows(0)("BaixarDespedicioFechamentoCaixa"))
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Retorna o valor de um determinado item se esta ou nao encerrado
    ''' </summary>
    ''' <param name="CodigoItemEncerrado">Codigo do item atendido</param>
    ''' <param name="NumeroMesa">Numero da mesa</param>
    ''' <param name="ContadorUnico">Contador unico</param>
    ''' <returns>Retorna verdadeiro ou falso de acordo com o status da venda</returns>
    Private Function GetValueItemEncerrado(ByVal CodigoItemEncerrado As Double, ByVal NumeroMesa As String, ByVal ContadorUnico As Integer) As Boolean
        Dim ds As DataSet
        Dim bolencerrado As Boolean
        Dim strCriterio As New System.Text.StringBuilder
        Try
            'Retornar os itens do item marcado
            strCriterio.Append("SELECT ENCERRADO  FROM MOVIMENTAÇÃO WHERE [Contador Inteiros] = " & ContadorUnico.ToString & " AND  MESA = " & Val(NumeroMesa).ToString(Globalization.CultureInfo.InvariantCulture) & " AND [código produto] = " & CodigoItemEncerrado.ToString())
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, strCriterio.ToString, False, True)
            If (ds.Tables(0).Rows.Count > 0) Then
                If Not IsDBNull(ds.Tables(0).Rows(0)("ENCERRADO")) Then
                    bolencerrado = C_dblBoolean(ds.Tables(0).Rows(0)("ENCERRADO"))
                    Return bolencerrado
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


#End Region
    ''' <summary>
    ''' Recupera todos registros de desperdicios pendentes.
    ''' </summary>
    Public Function GetDesperdicio() As DataTable

        Dim sql As New System.Text.StringBuilder
        Dim dt As Data.DataTable


        Try
            ' The inner join with Estoque on product and store leaves out waste rows that have no
            ' stock item in the same store.
            sql.AppendLine(" SELECT D.OBJECTID AS IdDesperdicio ")
            sql.AppendLine("  ,D.[CodigoProduto] AS [Código Produto] ")
            sql.AppendLine("  ,E.[Nome Produto] ")
            sql.AppendLine("  ,E.[Grupo] ")
            sql.AppendLine("  ,E.[SubGrupo] ")
            sql.AppendLine("  ,E.[Fornecedor] ")
            sql.AppendLine("  ,E.[Unidade Compra] ")
            sql.AppendLine("  ,E.[Preço Compra] ")
            sql.AppendLine("  ,E.[Dividido Por] ")
            sql.AppendLine("  ,E.[Unidade] ")
            sql.AppendLine("  ,E.[Quantidade Estoque] ")
            sql.AppendLine("  ,D.[Quantidade] ")
            sql.AppendLine("  ,E.[Produto Composto] ")
            sql.AppendLine("  ,E.[Processado] ")
            sql.AppendLine("  ,ISNULL(D.[Motivo], '') AS MotivoDesperdicio ")
            sql.AppendLine("  ,ISNULL(D.[Operador], '') AS OperadorDesperdicio ")
            sql.AppendLine("  ,D.[CodigoLoja] AS CodigoLoja ")
            sql.AppendLine(" FROM [Desperdicio] D ")
            sql.AppendLine(" INNER JOIN [Estoque] E ON E.[Código Produto] = D.[CodigoProduto] ")
            sql.AppendLine("  AND E.[LOJA] = D.[CodigoLoja] ")
            sql.AppendLine(" WHERE D.[CodigoLoja] = " & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
            ' Only this store's rows with STATUS 1 are listed.
            sql.AppendLine(" AND D.[STATUS] = 1 ")

            dt = ComCLS.GetDataTable(Config.ConexaoDados, sql.ToString, True)

        Catch ex As Exception
            ' Errors are logged, not rethrown. The function then returns Nothing, so callers must
            ' handle a missing table.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return dt

    End Function
    ''' <summary>
    ''' Atualiza o status de um determinado desperdicio, alterando para integrado caso ele tenha sido integrado com o item da notal corretamente
    ''' </summary>
    ''' <param name="idDesperdicio"></param>
    ''' <param name="deletar">Quando deletar é true antera o status do item para 2</param>
    Public Function AtualizaDesperdicio(ByVal idDesperdicio As String, Optional ByVal deletar As Boolean = False) As Boolean

        Dim sql As New System.Text.StringBuilder
        Dim retorno As Boolean

        Try

            ' deletar True sets STATUS 2 and False sets 0; either way the row leaves the STATUS 1
            ' list. Single quotes in the id are doubled, and only this store's row is changed.
            sql.AppendFormat(" UPDATE [Desperdicio] SET  [STATUS] = {0}, DataAtualizacao = GETDATE() WHERE OBJECTID = '{1}' AND [CodigoLoja] = {2}",
                             IIf(deletar, 2, 0), Replace(idDesperdicio, "'", "''"), ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)


            retorno = ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sql.ToString, Config.TemWEB, True, False)

        Catch ex As Exception
            ' On error the failure is logged and False is returned.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return retorno

    End Function
    ''' <summary>
    ''' Carrega a saida de almoxarifado e grava a transferencia dos desperdicios no fechamento do caixa
    ''' </summary>
    Public Function ConfirmacaoDesperdicioFechamentoCaixa() As Boolean
        ' Returns True only when the form loads and the transfer is saved; otherwise the result is
        ' False.
        Dim FrmDesperdicio As New FRM_Saida_Almoxarifado

        If FrmDesperdicio.FrmLoad Then
            If FrmDesperdicio.GravaTransferencia(False) Then
                Return True
            End If
        End If
    End Function
End Class
