' Applies a stock count to an item, exports the sales of one store to a fixed-layout text file,
' and left- or right-pads text with zeros. For the stock count, the new quantity is written to the
' main or auxiliary stock table, a movement-history row is logged, the count is stored through the
' Inventario_Insert procedure, and the inventory sheet is refreshed, in that order, stopping if a
' database write fails. The export queries sales rows, formats every row in one of two layouts
' chosen from an ini file, and writes the file into a folder from that same ini file. Connection
' strings, the linked server name and the message-box title come from the shared Config object.
Imports Util
Imports Util.Arquivos
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet.Configuracoes

Imports System.Security.Cryptography
Imports System.Windows.Forms

Imports System.Data.SqlClient

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "   Sub Rotinas "

#Region "   Metodos Públicos "

    ''' <summary>
    ''' Returns True once both the stock update and the Inventario_Insert call succeed. Quantities
    ''' arrive as text and are converted with CDbl2. When chkUNDCompra is set, counted and
    ''' difference quantities are in purchase units and are scaled by Fator.
    ''' </summary>
    Public Function InventarioInsertProduto(ByVal Conn As String, ByVal Codigo As String, ByVal Produto As String, ByVal ContadaQTDE As String, ByVal AtualQTDE As String, ByVal DiferencaQTDE As String, ByVal Valor As String, ByVal Operador As String, ByVal dtCotacao As String, ByVal Operacao As String, ByVal Loja As String, ByVal CodigoInventario As String, ByVal Motivo As String, ByVal Estoque As String, ByVal Preço As String, ByVal Fator As String, ByVal Web As Boolean, ByVal dtOperacao As String, ByVal chkUNDCompra As Boolean, ByVal Unidade As String) As Boolean

        Dim sSQL As String, eAuxiliar As Boolean, eComandoSQL As String, eEstoqueAnterior As String, eEstoqueAtual As String

        ' The Catch block never assigns the result, so an exception leaves whatever value was last
        ' set: False before Inventario_Insert succeeds, True after it.
        InventarioInsertProduto = False

        eAuxiliar = False
        eEstoqueAnterior = ""
        eEstoqueAtual = ""

        Try

            ' An Estoque code of zero targets the main Estoque table. Any other value targets the
            ' [Estoque Auxiliar] row with that Código Estoque.
            If CDbl2(Estoque) = 0 Then

                'pega a quantidade atual em estoque
                eEstoqueAnterior = GetQuantidadeAtualEstoque(Conn, Codigo, Loja, eAuxiliar, Estoque)

                If chkUNDCompra = True Then
                    ' In purchase units the count is multiplied by Fator. For example, 2 boxes
                    ' with Fator 12 store 24.
                    eComandoSQL = "UPDATE Estoque SET [Quantidade Estoque] = " & crtNumero(CDbl2(ContadaQTDE) * CDbl2(Fator)) & " WHERE [Código Produto] = " & crtNumero(Codigo) & " AND [Loja] = " & crtNumero(Loja)
                    ' The "after" figure sent to the history here is the previous quantity minus
                    ' the counted quantity. For example, 30 on hand and 24 counted log 6.
                    eEstoqueAtual = CDbl2(eEstoqueAnterior) - (CDbl2(ContadaQTDE) * CDbl2(Fator))
                Else
                    eComandoSQL = "UPDATE Estoque SET [Quantidade Estoque] = " & crtNumero(ContadaQTDE) & " WHERE [Código Produto] = " & crtNumero(Codigo) & " AND [Loja] = " & crtNumero(Loja)
                    eEstoqueAtual = CDbl2(eEstoqueAnterior) - CDbl2(ContadaQTDE)
                End If
            Else
                ' Set before the lookup so GetQuantidadeAtualEstoque is called for the auxiliary
                ' stock identified by Estoque.
                eAuxiliar = True

                'pega a quantidade atual em estoque
                eEstoqueAnterior = GetQuantidadeAtualEstoque(Conn, Codigo, Loja, eAuxiliar, Estoque)

                If chkUNDCompra = True Then
                    eComandoSQL = "UPDATE [Estoque Auxiliar] SET [Quantidade Estoque] = " & crtNumero(CDbl2(ContadaQTDE) * CDbl2(Fator)) & " WHERE [Código Estoque] = " & crtNumero(Estoque) & " AND [Código Produto] = " & crtNumero(Codigo) & " AND [Loja] = " & crtNumero(Loja)
                    ' In the auxiliary branch the "after" figure is the counted quantity itself,
                    ' not a difference.
                    eEstoqueAtual = (CDbl2(ContadaQTDE) * CDbl2(Fator))
                Else
                    eComandoSQL = "UPDATE [Estoque Auxiliar] SET [Quantidade Estoque] = " & crtNumero(ContadaQTDE) & " WHERE [Código Estoque] = " & crtNumero(Estoque) & " AND [Código Produto] = " & crtNumero(Codigo) & " AND [Loja] = " & crtNumero(Loja)
                    eEstoqueAtual = ContadaQTDE
                End If
            End If

            ' The stock update must succeed before anything else is written. On failure no history
            ' row, no inventory row and no sheet update are produced.
            If InserirAtualizaRegistro(Conn, eComandoSQL, Web) = False Then
                InventarioInsertProduto = False
                Exit Function
            End If

            ' This conversion runs after the UPDATE strings were built, because those strings
            ' already multiply by Fator. Converting earlier would apply the factor twice. The
            ' parameters are strings, so the product is stored back as text, and from here on the
            ' inventory row and the sheet receive base units. AtualQTDE and Valor are not scaled.
            If chkUNDCompra = True Then ContadaQTDE = CDbl2(ContadaQTDE) * CDbl2(Fator)
            If chkUNDCompra = True Then DiferencaQTDE = CDbl2(DiferencaQTDE) * CDbl2(Fator)

            'grava na tabela de histórico de movimentação de estoque
            GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, Codigo, eEstoqueAnterior, eEstoqueAtual, "ENTRADA/SAIDA", "INVENTARIO", Loja, False, "")

            ' The history call above uses Config.ConexaoDados rather than Conn, and its result is
            ' not checked. The 17 arguments below are positional and must follow the procedure's
            ' parameter order. Estoque is sent as text even though it was tested as a number.
            sSQL = "Execute Inventario_Insert "
            sSQL += Formata_Numerico_Dados(Codigo)
            sSQL += "," & Formata_Texto_Dados(Produto)
            sSQL += "," & Formata_Numerico_Dados(ContadaQTDE)
            sSQL += "," & Formata_Numerico_Dados(AtualQTDE)
            sSQL += "," & Formata_Numerico_Dados(DiferencaQTDE)
            sSQL += "," & Formata_Numerico_Dados(Valor)
            sSQL += "," & Formata_Texto_Dados(Operador)
            sSQL += "," & Formata_Data_Dados_ST(dtCotacao)
            sSQL += "," & Formata_Texto_Dados(Operacao)
            sSQL += "," & Formata_Numerico_Dados(Loja)
            sSQL += "," & Formata_Numerico_Dados(CodigoInventario)
            sSQL += "," & Formata_Texto_Dados(Motivo)
            sSQL += "," & Formata_Texto_Dados(Estoque)
            sSQL += "," & Formata_Numerico_Dados(Preço)
            sSQL += "," & Formata_Numerico_Dados(Fator)
            sSQL += "," & Formata_DataHora_Dados_ST(dtOperacao)
            sSQL += "," & Formata_Texto_Dados(Unidade)
            ' Success is decided here. A later failure of the inventory-sheet update does not
            ' change the returned value.
            If InserirAtualizaRegistro(Conn, sSQL, Web) = True Then
                InventarioInsertProduto = True
            Else
                InventarioInsertProduto = False
                Exit Function
            End If

            'Atualiza Folha de Inventário
            If Not Folha_Inventario_Update_inventario(Codigo, ContadaQTDE, dtCotacao, Loja, True, "") Then
                ' Only a warning is shown. The stock and the inventory row are already written, so
                ' the sheet may disagree with them.
                MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
            End If

        Catch ex As System.Exception
            ' Errors are both displayed and recorded through MontaInsertErro. Nothing written
            ' before the exception is undone.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Registers a product with a number of days for a store through a stored procedure, and
    ''' returns whether InserirAtualizaRegistro reported success.
    ''' </summary>
    Public Function ProdutoMarketingInsert(ByVal strConn As String, ByVal Produto As String, ByVal DiasProdutoMarketing As String, ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        ProdutoMarketingInsert = False

        Try
            Dim eComandoSQL As String

            ' The procedure name is used exactly as spelled. The arguments are product, days and
            ' store, in that order.
            eComandoSQL = "Execute Poduto_Marketing_Insert "
            eComandoSQL += Formata_Numerico_Dados(Produto)
            eComandoSQL += "," & Formata_Numerico_Dados(DiasProdutoMarketing)
            eComandoSQL += "," & Formata_Numerico_Dados(Loja)
            If InserirAtualizaRegistro(strConn, eComandoSQL, TemWEB) = True Then
                ProdutoMarketingInsert = True
            Else
                ProdutoMarketingInsert = False
                Exit Function
            End If

        Catch ex As System.Exception
            ' An exception is shown to the user and the function returns its initial False.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Builds and writes the sales export file and returns True only when the file is written.
    ''' Every failure path shows a message box or returns False without one (query failure). inicio
    ''' and fim bound the query only in non-local mode, but inicio, caixa, fechamento and periodo
    ''' always shape the file name.
    ''' </summary>
    Public Function fileMicrosiga(ByVal stringConexao As String, ByVal inicio As String, ByVal fim As String, ByVal periodo As String, ByVal fechamento As String, ByVal caixa As String, ByVal local As Boolean, ByVal loja As String, ByVal web As Boolean) As Boolean

        fileMicrosiga = False

        Dim nomeArquivo As String, comandoSQL As String, conteudoArquivo As String

        Try

            Dim registro As Integer = 0

            comandoSQL = ""
            ' Local mode reads [produto local] and joins it to the estoque table on the configured
            ' server and database through a four-part name.
            If local = True Then

                ' Every column is wrapped in isnull, so the formatting loop never meets DBNull.
                ' Missing numbers become 0, texts become empty, and dates become the server's
                ' current date.
                comandoSQL += "select " & vbNewLine
                comandoSQL += "	    isnull(p.[nº cupom], 0) [nº cupom], " & vbNewLine
                comandoSQL += "	    isnull(p.[data operação], getdate()) [data operação], " & vbNewLine
                comandoSQL += "	    isnull(p.[data/hora venda], getdate()) [data/hora venda], " & vbNewLine
                comandoSQL += "	    isnull(p.[código produto], 0) [código produto], " & vbNewLine
                comandoSQL += "	    isnull(p.[nome produto], '') [nome produto], " & vbNewLine
                comandoSQL += "	    isnull(p.[preço], 0) [preço], " & vbNewLine
                comandoSQL += "	    isnull(p.[quantidade], 0) [quantidade], " & vbNewLine
                comandoSQL += "	    isnull(p.[grupo], '') [grupo], " & vbNewLine
                comandoSQL += "	    isnull(p.[subgrupo], '') [subgrupo], " & vbNewLine
                comandoSQL += "	    isnull(p.[fornecedor], '') [fornecedor], " & vbNewLine
                comandoSQL += "	    isnull(p.[unidade], '') [unidade], " & vbNewLine
                comandoSQL += "	    isnull(p.[operador], '') [operador], " & vbNewLine
                comandoSQL += "     isnull(p.[garçom], 0) [garçom], " & vbNewLine
                comandoSQL += "	    isnull(p.[período], 0) [período], " & vbNewLine
                comandoSQL += "	    isnull(p.[nº caixa], 0) [nº caixa], " & vbNewLine
                comandoSQL += "	    isnull(p.[loja], 0) [loja], " & vbNewLine
                comandoSQL += "	    isnull(p.[data caixa], getdate()) [data caixa], " & vbNewLine
                comandoSQL += "	    isnull(p.[imposto], 0) [imposto], " & vbNewLine
                comandoSQL += "	    isnull(p.[tributo], '') [tributo], " & vbNewLine
                comandoSQL += "	    isnull(e.[código referência], '') [código referência] " & vbNewLine
                comandoSQL += "from " & vbNewLine
                comandoSQL += "	    [produto local] p, [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[estoque] e " & vbNewLine
                comandoSQL += "where " & vbNewLine
                comandoSQL += "	    p.[código produto] = e.[código produto] and " & vbNewLine
                comandoSQL += "	    p.[loja] = e.[loja] and " & vbNewLine
                ' Local mode filters only by store and composição, with no date range, so every
                ' local row of the store is exported.
                comandoSQL += "	    p.[loja] = " & C_numCampo(loja, False) & " and " & vbNewLine
                ' Rows with a nonzero composição are left out in both modes.
                comandoSQL += "	    p.[composição] = 0 " & vbNewLine
                comandoSQL += "order by " & vbNewLine
                comandoSQL += "	    p.[código produto], " & vbNewLine
                comandoSQL += "	    p.[data caixa]"

            Else

                comandoSQL += "select " & vbNewLine
                comandoSQL += "	    isnull(p.[nº cupom], 0) [nº cupom], " & vbNewLine
                comandoSQL += "	    isnull(p.[data operação], getdate()) [data operação], " & vbNewLine
                comandoSQL += "	    isnull(p.[data/hora venda], getdate()) [data/hora venda], " & vbNewLine
                comandoSQL += "	    isnull(p.[código produto], 0) [código produto], " & vbNewLine
                comandoSQL += "	    isnull(p.[nome produto], '') [nome produto], " & vbNewLine
                comandoSQL += "	    isnull(p.[preço], 0) [preço], " & vbNewLine
                comandoSQL += "	    isnull(p.[quantidade], 0) [quantidade], " & vbNewLine
                comandoSQL += "	    isnull(p.[grupo], '') [grupo], " & vbNewLine
                comandoSQL += "	    isnull(p.[subgrupo], '') [subgrupo], " & vbNewLine
                comandoSQL += "	    isnull(p.[fornecedor], '') [fornecedor], " & vbNewLine
                comandoSQL += "	    isnull(p.[unidade], '') [unidade], " & vbNewLine
                comandoSQL += "	    isnull(p.[operador], '') [operador], " & vbNewLine
                comandoSQL += "     isnull(p.[garçom], 0) [garçom], " & vbNewLine
                comandoSQL += "	    isnull(p.[período], 0) [período], " & vbNewLine
                comandoSQL += "	    isnull(p.[nº caixa], 0) [nº caixa], " & vbNewLine
                comandoSQL += "	    isnull(p.[loja], 0) [loja], " & vbNewLine
                comandoSQL += "	    isnull(p.[data caixa], getdate()) [data caixa], " & vbNewLine
                comandoSQL += "	    isnull(p.[imposto], 0) [imposto], " & vbNewLine
                comandoSQL += "	    isnull(p.[tributo], '') [tributo], " & vbNewLine
                comandoSQL += "	    isnull(e.[código referência], '') [código referência] " & vbNewLine
                comandoSQL += "from " & vbNewLine
                comandoSQL += "     [produto] p, [estoque] e " & vbNewLine
                comandoSQL += "where " & vbNewLine
                comandoSQL += "	    p.[código produto] = e.[código produto] and " & vbNewLine
                comandoSQL += "	    p.[loja] = e.[loja] and " & vbNewLine
                ' Non-local mode restricts [data caixa] to the inclusive range inicio to fim,
                ' using the same database as the connection.
                comandoSQL += "	    p.[data caixa] >= " & C_dateCampo(inicio) & " and " & _
                                  "p.[data caixa] <= " & C_dateCampo(fim) & " and " & vbNewLine
                comandoSQL += "	    p.[loja] = " & C_numCampo(loja, False) & " and " & vbNewLine
                comandoSQL += "	    p.[composição] = 0 " & vbNewLine
                comandoSQL += "order by " & vbNewLine
                comandoSQL += "	    p.[código produto], " & vbNewLine
                comandoSQL += "	    p.[data caixa]"
            End If

            Dim eDs As DataSet
            ' If the query fails, the function returns False without showing a message.
            If Not RetornaConsulta(eDs, stringConexao, comandoSQL, web, True) Then
                fileMicrosiga = False
                Exit Function
            End If

            'le os campos da consulta e inicializa a variavel para formatar os campos
            If ReadConfig("Microsiga", "Modelo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then

                ' The first layout is used when the Modelo key reads "1", which is also the
                ' default when the key is absent. Each field goes through formataMicrosiga with
                ' its ini key and a length argument.
                Dim Cupom As String, DataOperacao As String, CodigoProduto As String, NomeProduto As String, Preco As String, Quantidade As String, Grupo As String, Subgrupo As String, Fornecedor As String, Unidade As String, _
                    Operador As String, Garcom As String, PeriodoMicrosiga As String, CaixaMicrosiga As String, LojaMicrosiga As String, DataCaixa As String, _
                    Imposto As String, Tributo As String

                For registro = 0 To eDs.Tables(0).Rows.Count - 1
                    ' For example, cupom 42 becomes "00042" before formatting.
                    Cupom = formataMicrosiga("Microsiga", "Cupom", C_dblCampo(eDs.Tables(0).Rows(registro).Item("nº cupom")).ToString("00000"), 5)
                    DataOperacao = formataMicrosiga("Microsiga", "Data Operação", C_Date(eDs.Tables(0).Rows(registro).Item("data operação"), False), 10)
                    CodigoProduto = formataMicrosiga("Microsiga", "Código Produto", eDs.Tables(0).Rows(registro).Item("código produto"), 15)
                    NomeProduto = formataMicrosiga("Microsiga", "Nome Produto", eDs.Tables(0).Rows(registro).Item("nome produto"), 50)
                    Preco = formataMicrosiga("Microsiga", "Preço", SubstituiVirgulaPonto(C_dblCampo(eDs.Tables(0).Rows(registro).Item("preço")).ToString("0.00")), 14)
                    ' For example, quantity 1.5 becomes "000001.500" or "000001,500" depending on
                    ' the current culture, which is 10 characters. SubstituiVirgulaPonto is
                    ' applied to that text.
                    Quantidade = formataMicrosiga("Microsiga", "Quantidade", SubstituiVirgulaPonto(C_dblCampo(eDs.Tables(0).Rows(registro).Item("quantidade")).ToString("000000.000")), 10)
                    Grupo = formataMicrosiga("Microsiga", "Grupo", eDs.Tables(0).Rows(registro).Item("grupo"), 50)
                    Subgrupo = formataMicrosiga("Microsiga", "Subgrupo", eDs.Tables(0).Rows(registro).Item("subgrupo"), 50)
                    Fornecedor = formataMicrosiga("Microsiga", "Fornecedor", eDs.Tables(0).Rows(registro).Item("fornecedor"), 50)
                    Unidade = formataMicrosiga("Microsiga", "Unidade", eDs.Tables(0).Rows(registro).Item("unidade"), 4)
                    Operador = formataMicrosiga("Microsiga", "Operador", eDs.Tables(0).Rows(registro).Item("operador"), 50)
                    Garcom = formataMicrosiga("Microsiga", "Garçom", eDs.Tables(0).Rows(registro).Item("garçom"), 4)
                    PeriodoMicrosiga = formataMicrosiga("Microsiga", "Periodo", eDs.Tables(0).Rows(registro).Item("período"), 3)
                    CaixaMicrosiga = formataMicrosiga("Microsiga", "Caixa", eDs.Tables(0).Rows(registro).Item("nº caixa"), 3)
                    LojaMicrosiga = formataMicrosiga("Microsiga", "Loja", eDs.Tables(0).Rows(registro).Item("loja"), 3)
                    DataCaixa = formataMicrosiga("Microsiga", "Data Caixa", C_Date(eDs.Tables(0).Rows(registro).Item("data caixa"), False), 10)
                    Imposto = formataMicrosiga("Microsiga", "Imposto", SubstituiVirgulaPonto(C_dblCampo(eDs.Tables(0).Rows(registro).Item("imposto")).ToString("00.00")), 5)
                    ' The line break is appended after formatting, so it is not counted in the
                    ' length of 1. Each record, including the last, ends in a newline.
                    Tributo = formataMicrosiga("Microsiga", "Tributo", eDs.Tables(0).Rows(registro).Item("tributo"), 1) & vbNewLine

                    ' The whole file is accumulated in memory. conteudoArquivo starts as Nothing,
                    ' which VB's & operator treats as an empty string on the first pass.
                    conteudoArquivo = conteudoArquivo & _
                                      Cupom & _
                                      DataOperacao & _
                                      CodigoProduto & _
                                      NomeProduto & _
                                      Preco & _
                                      Quantidade & _
                                      Grupo & _
                                      Subgrupo & _
                                      Fornecedor & _
                                      Unidade & _
                                      Operador & _
                                      Garcom & _
                                      PeriodoMicrosiga & _
                                      CaixaMicrosiga & _
                                      LojaMicrosiga & _
                                      DataCaixa & _
                                      Imposto & _
                                      Tributo

                Next
            Else
                For registro = 0 To eDs.Tables(0).Rows.Count - 1

                    Dim Data As String, Hora As String, CodigoProduto As String, Quantidade As String, Preco As String, Garcom As String, _
                        Cupom As String

                    ' In the second layout, the date loses its "-" separators (8 characters) and
                    ' the time loses its ":" separators (6 characters), both taken from [data/hora
                    ' venda].
                    Data = formataMicrosiga("Microsiga", "Data", Replace(C_Date(eDs.Tables(0).Rows(registro).Item("data/hora venda"), True), "-", ""), 8)
                    Hora = formataMicrosiga("Microsiga", "Hora", Replace(C_Hora(eDs.Tables(0).Rows(registro).Item("data/hora venda")), ":", ""), 6)
                    ' The reference code from the estoque join is left-padded with zeros to 13
                    ' characters by PreencheZeros. A longer code is passed on unshortened.
                    CodigoProduto = formataMicrosiga("Microsiga", "Código Produto", PreencheZeros(eDs.Tables(0).Rows(registro).Item("código referência"), 13, False), 13)
                    ' Removing the comma leaves implied decimals. For example, 1.5 gives "01,50",
                    ' which becomes "0150" under a comma-decimal culture. Under a dot-decimal
                    ' culture the Replace changes nothing.
                    Quantidade = formataMicrosiga("Microsiga", "Quantidade", Replace(C_dblCampo(eDs.Tables(0).Rows(registro).Item("quantidade")).ToString("00.00"), ",", ""), 4)
                    ' Price follows the same rule. For example, 12.5 gives "00000000012,50", which
                    ' becomes the 13 digits "0000000001250".
                    Preco = formataMicrosiga("Microsiga", "Preço", Replace(C_dblCampo(eDs.Tables(0).Rows(registro).Item("preço")).ToString("00000000000.00"), ",", ""), 13)
                    Garcom = formataMicrosiga("Microsiga", "Garçom", C_dblCampo(eDs.Tables(0).Rows(registro).Item("garçom")).ToString("00000"), 5)
                    Cupom = formataMicrosiga("Microsiga", "Cupom", C_dblCampo(eDs.Tables(0).Rows(registro).Item("nº cupom")).ToString("000000"), 6) & vbNewLine

                    conteudoArquivo = conteudoArquivo & _
                                      Data & _
                                      Hora & _
                                      CodigoProduto & _
                                      Quantidade & _
                                      Preco & _
                                      Garcom & _
                                      Cupom

                Next
            End If

            'varia dependendo da modelo
            nomeArquivo = ReadConfig("Microsiga", "Caminho", "C:\Ms\MisterChefNet\Dados\Integracao\Microsiga", "C:\ms\misterchefnet\misterchefnet.ini")
            ' The file name is built from inicio even in local mode, where inicio does not filter
            ' the data. If inicio is not a valid date, CDate throws and the Catch reports it.
            Dim diaPeriodo As String = CDate(inicio).Day.ToString("00")
            Dim mesPeriodo As String = CDate(inicio).Month.ToString("00")
            ' Mid from position 3 keeps the last two digits of a four-digit year.
            Dim anoPeriodo As String = Mid((CDate(inicio).Year).ToString, 3, 4)
            Dim numeroCaixa As String = (C_dblCampo(caixa)).ToString("000")
            ' For example, caixa "1", fechamento "27" and periodo "2" produce a name ending
            ' "Cx001No0027Per02.txt", preceded by "Vendas" and the day, month and two-digit year
            ' of inicio.
            Dim numeroFechamento As String = (C_dblCampo(fechamento)).ToString("0000")


            'valores genericos do arquivo
            Dim nome As String = "Vendas" & diaPeriodo & mesPeriodo & anoPeriodo & "Cx" & numeroCaixa & "No" & numeroFechamento & "Per" & C_dblCampo(periodo).ToString("00") & ".txt"

            ' The folder read from the ini file is created when missing, so the first export to a
            ' new path does not fail.
            If Not System.IO.Directory.Exists(nomeArquivo) Then
                System.IO.Directory.CreateDirectory(nomeArquivo)
            End If

            'Faz a gravação do novo arquivo de dados
            If WriteFileIO(nomeArquivo & "\" & nome, conteudoArquivo, True) Then
                ' True is returned only after WriteFileIO reports success for the full path.
                fileMicrosiga = True
            Else
                MsgBox("Erro ao gerar arquivo (" & nome & ") microsiga !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

        Catch ex As Exception
            ' Any exception, such as a bad date or a missing column, is shown and the function
            ' returns False.
            MsgBox(ex.Message)
        End Try

    End Function


#End Region

    ''' <summary>
    ''' Zeros up to the width: on the left ("42", 5 gives "00042"), or on the right when Direita.
    ''' </summary>
    Public Shared Function PreencheZeros(ByVal Texto As String, ByVal Tamanho As Integer, ByVal Direita As Boolean) As String
        ' Text longer than Tamanho is returned unchanged, because PadLeft and PadRight never
        ' truncate.
        If Direita Then Return Texto.PadRight(Tamanho, "0"c)
        Return Texto.PadLeft(Tamanho, "0"c)
    End Function

End Class
End Namespace
