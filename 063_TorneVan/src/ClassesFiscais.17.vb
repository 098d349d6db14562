Imports System.Data.SqlClient
Imports System.Math
Imports System.Text
Imports SegurancaSelleRio.Seguranca
Imports MisterNetECF.ClasseECFRestaurante
Imports ClassesSelleRioNet.Configuracoes
Imports Util
Imports Util.Conversoes
Imports Util.Conversoes.Converters

Partial Public Class ClassesFiscais

    ''' <summary>Método para preparar as alíquotas de imposto na impressora fiscal.</summary>
    Public Function PreparaAliquotaECF(ByVal ModeloECF As String, ByVal TextoAliquota As String,
                                       ByVal UF As String, ByVal comTempECF As Boolean, ByVal SerieECF As String,
                                       ByVal ConnL As String, ByVal ConfigDiaECF As String, ByVal arzCaixa As String,
                                       ByVal arzLoja As String, ByVal NumeroECF As String) As Boolean

        Dim Linha As Integer, Conexao As String, Text As String
        Dim qtdTotal As Integer
        PreparaAliquotaECF = False
        Try

            ' Limpar matriz de aliquotas.
            RetornoLimpoALQ()

            qtdTotal = 0
            Linha = 1

            ' Each rate takes 4 digits plus one separator, so the loop steps by 5. The 95
            ' characters hold 19 slots, starting at 1, 6, …, 91. For example, "1800" becomes
            ' "18,00".
            TextoAliquota = Left(TextoAliquota, 95).Replace("T", "").Replace("S", "")

            ' Jogar as aliquotas na matriz.
            Do While Linha <= Len(TextoAliquota.Trim())
                ' Armazeno em uma matriz posteriormente transferir para o banco de dados.
                ComCLS.Aliquota(qtdTotal).Valor = Left(Mid(TextoAliquota, Linha, 4), 2) & "," & Right(Mid(TextoAliquota, Linha, 4), 2)
                ' After the first slot, a zero rate keeps its index so later rates keep their
                ' positions in Aliquota. It is not written to the INI file or added to the valid
                ' list.
                If ComCLS.Aliquota(qtdTotal).Valor = "00,00" And Linha > 1 Then qtdTotal += 1 : Linha += 5 : Continue Do
                ' Blanks, null characters or a bare comma past the first slot mark the end of the
                ' rates. The first slot is always stored.
                If ComCLS.Aliquota(qtdTotal).Valor = "  ,  " And Linha > 1 Then Exit Do
                If Trim(ComCLS.Aliquota(qtdTotal).Valor) = "" And Linha > 1 Then Exit Do
                If ComCLS.Aliquota(qtdTotal).Valor = vbNullChar & vbNullChar & "," & vbNullChar & vbNullChar And Linha > 1 Then Exit Do
                If ComCLS.Aliquota(qtdTotal).Valor = "," And Linha > 1 Then Exit Do
                ' The key is the four digits without the comma and the value is the slot index.
                ' For example, key "1800" gets value 2 for the third slot.
                ComCLS.WriteFileINI("ECF ALIQUOTAS", Left(Mid(TextoAliquota, Linha, 4), 2) & Right(Mid(TextoAliquota, Linha, 4), 2), qtdTotal, "c:\ms\sellerionet\PDV\ECF.ini")
                If ComCLS.Aliquota(qtdTotal).Valor IsNot Nothing Then ComCLS.ListaAliquotasValidasECF.Add(ComCLS.Aliquota(qtdTotal).Valor)
                qtdTotal += 1
                Linha += 5
            Loop

            If qtdTotal = 0 Then MsgBox("Não existem alíquotas cadastradas neste ECF !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ECF")

            ' Buscar produtos com imposto e que estejam cadastradas na ECF.
            Dim ProdutosTributados As New DataSet

            ' An offline terminal reads products from the local database.
            If ComCLS.TerminalOffLine = True Then Conexao = Config.ConexaoDadosLocal Else Conexao = Config.ConexaoDados
            ' Only taxed ('T') products shown on the menu of the current store are checked.
            ProdutosTributados = ComCLS.RetornaDataSet(Conexao, "SELECT * FROM [Estoque] WHERE [Tributo] = 'T' AND [Não Exibir no Cardápio] = 0 AND [Loja] = " & C_numCampo(ConfigLoja, False), False, True)

            Dim _aliquotasValidas As New DataSet
            _aliquotasValidas = ComCLS.RetornaDataSet(Conexao, "SELECT  VALOR, TIPO FROM [ECF ALIQUOTAS] ", False, True)

            Dim qtdProdOK As Integer = 0, qtdI As Integer = 0, qtdJ As Integer = 0, qtdProdError As Integer = 0, _alqValidaAchada As Boolean = False
            For qtdI = 0 To ProdutosTributados.Tables(0).Rows.Count - 1
                ' Checar se esta aliquota e valida no ECF.
                _alqValidaAchada = False
                For qtdJ = 0 To qtdTotal - 1
                    ' Rates are compared as numbers, so a product tax of 18 matches "18,00". Zero
                    ' slots are part of this search.
                    If CDbl2(CStr(ProdutosTributados.Tables(0).Rows(qtdI)("Imposto"))) = CDbl2(ComCLS.Aliquota(qtdJ).Valor) Then
                        _alqValidaAchada = True : Exit For
                    End If
                Next
                ' Se nao for uma aliquota valida no ECF armazenar o nome do produto.
                If _alqValidaAchada = False Then
                    ComCLS.ProdutoFiscalErrado(qtdProdError).Codigo = ProdutosTributados.Tables(0).Rows(qtdI)("Código Produto")
                    ComCLS.ProdutoFiscalErrado(qtdProdError).Nome = ProdutosTributados.Tables(0).Rows(qtdI)("Nome Produto")
                    ComCLS.ProdutoFiscalErrado(qtdProdError).Preco = ProdutosTributados.Tables(0).Rows(qtdI)("Preço Venda")
                    ComCLS.ProdutoFiscalErrado(qtdProdError).Imposto = ProdutosTributados.Tables(0).Rows(qtdI)("Imposto")
                    ComCLS.ProdutoFiscalErrado(qtdProdError).Tributo = ProdutosTributados.Tables(0).Rows(qtdI)("Tributo")
                    qtdProdError += 1
                End If
                ' Transferir o cadastro de produtos para matriz temporaria.
                ComCLS.ProdutoFiscal(qtdProdOK).Codigo = ProdutosTributados.Tables(0).Rows(qtdI)("Código Produto")
                ComCLS.ProdutoFiscal(qtdProdOK).Nome = ProdutosTributados.Tables(0).Rows(qtdI)("Nome Produto")
                ComCLS.ProdutoFiscal(qtdProdOK).Preco = ProdutosTributados.Tables(0).Rows(qtdI)("Preço Venda")
                ComCLS.ProdutoFiscal(qtdProdOK).Imposto = ProdutosTributados.Tables(0).Rows(qtdI)("Imposto")
                ComCLS.ProdutoFiscal(qtdProdOK).Tributo = ProdutosTributados.Tables(0).Rows(qtdI)("Tributo")
                ' qtdProdOK counts every taxed product, including those also listed as wrong.
                qtdProdOK += 1
            Next

            ' Pergunta se existem produtos com problemas fiscais ou tributários.
            If qtdProdError <> 0 Then
                Text = Nullo
                ' No is the default button. Answering No leaves without printing the report.
                If MsgBox("Existem " & qtdProdError & " produtos com alíquotas de imposto que não são válidas..." & vbCr & "Imprimir estes produtos ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "ECF") = MsgBoxResult.No Then Exit Function
                Text &= Space(1) & vbCrLf
                Text &= "========================================" & vbCrLf
                Text &= "       ALIQUOTAS VALIDAS NESTE ECF      " & vbCrLf
                Text &= "========================================" & vbCrLf
                Text &= Space(1) & vbCrLf

                For qtdJ = 0 To qtdTotal - 1
                    ' Rows of [ECF ALIQUOTAS] are read by position, one per printer slot. VALOR is
                    ' padded to five characters. For example, "7,5" becomes "7,500", which splits
                    ' into "07" and "50" and prints as 07,50.
                    Dim N As String() = _aliquotasValidas.Tables(0).Rows(qtdJ)("VALOR").ToString.PadRight(5, "0"c).Substring(0, 5).Split(","c)
                    Dim M As Object = N(0).PadLeft(2, "0"c) & "," & N(1).Substring(0, 2)
                    Text += "Aliquota: " & _aliquotasValidas.Tables(0).Rows(qtdJ)("TIPO") & " " & crtNumeroFixo(qtdJ, 2, 0) & Space(1) & M & vbCrLf
                Next

                Text &= Space(1) & vbCrLf
                Text &= "========================================" & vbCrLf
                Text &= "    LISTAGEM DE PRODUTOS E TRIBUTOS " & vbCrLf
                Text &= "    ******** COM PROBLEMAS ********" & vbCrLf
                Text &= "========================================" & vbCrLf
                Text &= Space(1) & vbCrLf

                ' Onde o produto esta com aliquota errada em relação a impressora fiscal !
                For qtdTotal = 0 To qtdProdError - 1
                    ' From here on, qtdTotal is the counter over the wrong products, not the
                    ' number of rates.
                    Text &= "Cod: " & Format(ComCLS.ProdutoFiscalErrado(qtdTotal).Codigo, "0000000000000") & " " & ComCLS.ProdutoFiscalErrado(qtdTotal).Nome & vbCrLf
                    Text &= "Preco: " & Format(ComCLS.ProdutoFiscalErrado(qtdTotal).Preco, "R$ 0.00") & "  Imposto: " & FormatNumber(ComCLS.ProdutoFiscalErrado(qtdTotal).Imposto, 2, , , ) & " " & ComCLS.ProdutoFiscalErrado(qtdTotal).Tributo & vbCrLf
                Next
                ' The list is printed as a management report. A print failure leaves the function.
                If ImprimeRelatorioGerencialECF(ModeloECF, Text, "Gerenciais", UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") = False Then Exit Function
            End If
            PreparaAliquotaECF = True

        Catch ex As Exception
            MsgBox(ex.Message, , )
        End Try

    End Function

    ''' <summary>Imprime o cardápio no ECF para impressora que tem esta opção.</summary>
    Public Function CardapioECFRestaurante(ByVal ModeloECF As String) As Boolean
        CardapioECFRestaurante = False
        frmClear("")
        Try
            ' DARUMA318 does nothing and returns False. Any unlisted model returns True without
            ' printing.
            Select Case ModeloECF
                Case "DARUMA318"
                Case "G-ECF"
                    ' Opção para imprimir o cardápio no ECF para auxiliar no atendimento do cliente !
                    If ClasseGECF.GECFImprimeCardapio() = True Then
                        CardapioECFRestaurante = True
                    Else
                        CardapioECFRestaurante = False
                    End If
                Case "BEMATECH RESTAURANTE"
                    ' The Bematech call returns 0 on failure. The printer's error text goes to
                    ' RetornoErro.
                    If DeclaracoesBematech.Bematech_FIR_ImprimeCardapio() = 0 Then
                        CardapioECFRestaurante = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        ' Finalizada com sucesso, ExibeRetorno() tem o código do Número de Controle do ECF.
                        CardapioECFRestaurante = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If
                Case Else
                    CardapioECFRestaurante = True
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, , )
        End Try

    End Function

    ''' <summary>Registra as vendas em ECF específico de restaurante.</summary>
    ''' <param name="MaiorPreco">Verdadeiro na emissão da fechamento quando tem as frações.</param>
    ''' <param name="RegimeEspecial">Verdadeiro quando a empresa é tributada como regime especial de tributação.</param>
    Public Function RegistraVendas(ByVal ModeloECF As String, ByVal TelaTP As String, ByVal arzMesa As String, ByVal LojaECF As String,
                                          ByVal chkBruta As Boolean, ByVal ConferenciaImprime As Boolean, ByVal RegimeEspecial As Boolean,
                                          ByVal MaiorPreco As Boolean, ByVal Cliente As String, ByVal Endereco As String, ByVal comTempECF As Boolean,
                                          ByVal ConnR As String, ByVal NumeroECF As String, ByVal ConfigDiaECF As String, ByVal arzCaixa As String,
                                          ByVal ConnL As String) As Boolean

        ' The result is True only after every whole and fractional item was printed and marked.
        RegistraVendas = False
        Dim Cont As Integer = 1, ds As DataSet, Sql As String, arzQtd As String, MesaTemp As String, Y As Integer, Z As Integer, Container As DataSet

        Try
            ds = New DataSet()
            Sql = String.Empty

            ' Todos os produtos inteiros.
            Select Case TelaTP
                Case "Mesa", "Cartão"
                    Sql = "SELECT "
                    Sql &= "    [Código Produto], "
                    Sql &= "    [Nome Produto], "
                    Sql &= "    [Preço], "
                    Sql &= "    [Imposto], "
                    Sql &= "    [Tributo], "
                    Sql &= "    SUM([Quantidade]) as [Quantidade] "
                    Sql &= "FROM "
                    Sql &= "    Movimentação "
                    Sql &= "WHERE "
                    ' Whole quantities are summed per product, name, price and tax, so each group
                    ' prints as a single line. Zero-price and already printed rows are excluded.
                    Sql &= "    [Mesa] = " & NumeroSql(arzMesa) & " AND [Preço] > 0 AND [Impresso Fiscal] = 0 AND [Quantidade] = CAST([Quantidade] as Integer) "
                    Sql &= "GROUP BY "
                    Sql &= "    [Código Produto], "
                    Sql &= "    [Nome Produto], "
                    Sql &= "    [Preço], "
                    Sql &= "    [Imposto], "
                    Sql &= "    [Tributo]"

                Case Else

            End Select

            Y = 0
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)
            ' Formatar itens de frações de produtos que foram vendidos em quantidades inteiras.
            For Y = 0 To ds.Tables(0).Rows.Count - 1
                ' Imprimir as quantidades cheias do produto e marcar como impresso.

                If PreparaItemECF(ModeloECF, arzMesa, LojaECF, CStr(ds.Tables(0).Rows(Y)("Código Produto")), CStr(ds.Tables(0).Rows(Y)("Quantidade")), CStr(ds.Tables(0).Rows(Y)("Preço")), "0", "", "", "", True, chkBruta, ConferenciaImprime, RegimeEspecial, Cliente, Endereco, comTempECF, ConnR, NumeroECF, ConfigDiaECF, arzCaixa, ConnL, 0, 0, 0, False, True, True, Nothing) = True Then
                    Cont += 1
                Else
                    ' A failure stops at once. Items already sent stay marked as printed.
                    RegistraVendas = False : Exit Function
                End If
                ' Marking right after each printed item means a new run after a failure does not
                ' send the same items again.
                If ClassesSelleRioNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE Movimentação SET [Impresso Fiscal] = 1 WHERE [Mesa] = " & NumeroSql(arzMesa) & " AND [Código Produto] = " & ds.Tables(0).Rows(Y)("Código Produto") & " AND Quantidade = CAST(Quantidade As Integer)", False) = False Then RegistraVendas = False : Exit Function
            Next

            ' Todos os produtos que tem fração de um mesmo número inteiro.
            ' Ou seja, acumular as frações que vendemos uma vez e imprimir somente uma vez.
            Select Case TelaTP
                Case "Mesa", "Cartão"
                    Sql = "SELECT "
                    Sql &= "    [Código Produto], "
                    Sql &= "    [Nome Produto], "
                    Sql &= "    [Preço], "
                    Sql &= "    [Imposto], "
                    Sql &= "    [Tributo], "
                    Sql &= "    Quantidade, "
                    Sql &= "    [Contador Inteiros], "
                    Sql &= "    [1/3] "
                    Sql &= "FROM "
                    Sql &= "    Movimentação "
                    Sql &= "WHERE "
                    ' Only rows with a fractional quantity are read here; whole quantities were
                    ' handled above.
                    Sql &= "    [Mesa] = " & NumeroSql(arzMesa) & " AND [Preço] > 0 AND [Impresso Fiscal] = 0 AND [Quantidade] <> CAST([Quantidade] as Integer) "
                    Sql &= "ORDER BY "
                    Sql &= "    [Contador Inteiros]"
                Case Else

            End Select

            ' Variáveis temporárias.
            MesaTemp = CStr(0)
            ' Limpar o dataset que já recebeu as quantidades inteiras.
            ds.Dispose()

            Container = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)

            ' Formatar itens de frações de produtos que foram vendidos em quantidades inteiras.
            For Z = 0 To Container.Tables(0).Rows.Count - 1

                ' Rows come ordered by Contador Inteiros, so fractions of the same whole item are
                ' adjacent. MesaTemp holds the last counter printed. With MaiorPreco, the first
                ' [1/3] row of a counter prints quantity 1 and the later rows of that counter are
                ' skipped. For example, three rows of 0,333 with counter 7 print one line of
                ' quantity 1.
                If MaiorPreco = False Then
                    ' Não é impresso o maior preço em arredondamento.
                    arzQtd = Container.Tables(0).Rows(Z)("Quantidade")
                Else
                    ' Imprimir o subtotal na impressora fiscal.
                    ' Existem registros com a quantidade inteira preenchida, que devem ser evitados pelo login do software.
                    If IsDBNull(Container.Tables(0).Rows(Z)("Contador Inteiros")) = True Or IsDBNull(Container.Tables(0).Rows(Z)("1/3")) = True Then
                        ' A row lacking Contador Inteiros or [1/3] cannot be grouped, so it prints
                        ' its own fractional quantity.
                        arzQtd = Container.Tables(0).Rows(Z)("Quantidade")
                    Else
                        ' Calcular o maior preço.
                        ' Somar as frações e pegar a maior quantidade para imprimir no ECF
                        ' Fazer a validação, se ja passou por esta mesma posição antes ou não !
                        If CBool(Container.Tables(0).Rows(Z)("1/3")) = True Then
                            ' Fazer dentro do if para certificar que so eh feita esta linha se ( [1/3] = true)
                            ' Verificar se ja passou pela posição deste produto !
                            If CDbl(Container.Tables(0).Rows(Z)("Contador Inteiros")) = CDbl(MesaTemp) Then Continue For
                            ' Pegar a maior quantidade que entrou na tabela.
                            arzQtd = CInt(1)
                        Else
                            ' Não é impresso o maior preço em arredondamento.
                            arzQtd = Container.Tables(0).Rows(Z)("Quantidade")
                        End If
                        ' Armazenar a posição que foi impresso o maior preço.
                        MesaTemp = CStr(Container.Tables(0).Rows(Z)("Contador Inteiros"))
                    End If
                End If

                ' Imprimir a fração no ECF como produto inteiro e marcar este item como impresso.
                If PreparaItemECF(ModeloECF, arzMesa, LojaECF, CStr(Container.Tables(0).Rows(Z)("Código Produto")), arzQtd, CStr(Container.Tables(0).Rows(Z)("Preço")), "0", "", "", "", True, chkBruta, ConferenciaImprime, RegimeEspecial, Cliente, Endereco, comTempECF, ConnR, NumeroECF, ConfigDiaECF, arzCaixa, ConnL, 0, 0, 0, False, True, True, Nothing) = True Then
                    Cont += 1
                Else
                    RegistraVendas = False : Exit Function
                End If
                ' This marks every row with this Contador Inteiros, including the [1/3] rows
                ' skipped above, so none of them is printed again.
                If ClassesSelleRioNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE Movimentação SET [Impresso Fiscal] = 1 WHERE [Mesa] = " & NumeroSql(arzMesa) & " AND [Contador Inteiros]" & If(IsDBNull(Container.Tables(0).Rows(Z)("Contador Inteiros")), " IS NULL AND [Código Produto] = " & Container.Tables(0).Rows(Z)("Código Produto"), " = " & Container.Tables(0).Rows(Z)("Contador Inteiros")), False) = False Then RegistraVendas = False : Exit Function
            Next

            RegistraVendas = True

        Catch ex As Exception
            ' An exception leaves the result False, because True is set only after both loops
            ' finish.
            MsgBox(ex.Message, , )
        End Try

    End Function

    ''' <summary>Transfere o total de uma mesa para outra em equipamento específico de restaurante.</summary>
    Public Function TransfereMesaTotalECFRestaurante(ByVal ModeloECF As String, ByVal Num1ECF As String, ByVal Num2ECF As String) As Boolean

        TransfereMesaTotalECFRestaurante = False
        frmClear("")
        Try
            ' DARUMA318 does nothing and returns False. Unlisted models return True, as if the
            ' transfer had been done.
            Select Case ModeloECF
                Case "DARUMA318"
                Case "G-ECF"
                    If ClasseGECF.GECFTransferenciaMesa(Num1ECF, Num2ECF) = True Then
                        TransfereMesaTotalECFRestaurante = True
                    Else
                        TransfereMesaTotalECFRestaurante = False
                    End If
                Case "BEMATECH RESTAURANTE"
                    ' Se o número da primeira e segunda mesa forem válidos começa a transferência de itens.
                    If _ecfBema.BematechTransfereMesaTotal(Num1ECF, Num2ECF) = False Then
                        ' Ocorreu um erro na transferência de mesa. Exibir retorno do equipamento.
                        TransfereMesaTotalECFRestaurante = False
                        ' The printer's error text is kept in RetornoErro for the caller to show.
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        ' Finalizada com sucesso, ExibeRetorno() tem o código do Número de Controle do ECF.
                        TransfereMesaTotalECFRestaurante = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If
                Case Else
                    TransfereMesaTotalECFRestaurante = True
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, , )
        End Try
    End Function
    ''' <summary>Transfere o total de um item para outra mesa em equipamento específico de restaurante.</summary>
    ''' <param name="LojaECF">Loja PAF-ECF.</param>
    ''' <param name="Item">Número do item.</param>
    ''' <param name="GECF">Verdadeiro se a impressora é equipamento fiscal de restaurante.</param>
    ''' <param name="arzNSU">Texto de documento de backup.</param>
    Public Function TransfereMesaItemECFRestaurante(ByVal ModeloECF As String, ByVal Num1ECF As String, ByVal Num2ECF As String,
                                               ByVal LojaECF As String, ByVal Item As String, ByVal GECF As Boolean,
                                               ByVal arzNSU As String) As Boolean

        TransfereMesaItemECFRestaurante = False
        frmClear("")
        Dim Qtde As String, Preco As String, Aliquota As String
        Dim Teste As String, TempCod As String, TempCont As String
        Try

            ' A G-ECF item is found in [G-ECF Dados] by NSU. Otherwise it is found in Movimentação
            ' by source table, both by Contador Inteiros.
            If GECF = True Then

                ' Validar se podemos transferir o item para a mesa de destino. Pegar o codigo, quantidade e tributo do produto que esta na mesa.
                If ComCLS.ProcuraCampos("Código Produto", "Quantidade", "Preço", "", "", "", "", "", "", "", Config.ConexaoDados, "SELECT * FROM [G-ECF Dados] WHERE [Nsu] = " & NumeroSql(arzNSU) & " AND [Contador Inteiros] = " & NumeroSql(Item), False) = False Then
                    MsgBox("Erro na busca do produto !", MsgBoxStyle.Exclamation, "ECF") : Exit Function
                End If

            Else

                ' Validar se podemos transferir o item para a mesa de destino. Pegar o codigo, quantidade e tributo do produto que esta na mesa.
                If ComCLS.ProcuraCampos("Código Produto", "Quantidade", "Preço", "", "", "", "", "", "", "", Config.ConexaoDados, "SELECT * FROM [Movimentação] WHERE [Mesa] = " & NumeroSql(Num1ECF) & " AND [Contador Inteiros] = " & NumeroSql(Item), False) = False Then
                    MsgBox("Erro na busca do produto !", MsgBoxStyle.Exclamation, "ECF") : Exit Function
                End If

            End If

            ' No matching item counts as success with nothing to transfer.
            If ComCLS.Retorno1 = "" Then TransfereMesaItemECFRestaurante = True : Exit Function
            TempCod = ComCLS.Retorno1
            Qtde = ComCLS.Retorno2
            ' Preço ajustado para visualização.
            Preco = Format(CDbl(ComCLS.Retorno3), "00000000000.00")

            ' Buscar alíquota e tributo que será informado na impressora fiscal.
            If ComCLS.ProcuraCampos("Imposto", "Tributo", "Texto Fiscal", "", "", "", "", "", "", "", Config.ConexaoDados, "EstoqueSelectProduto " & TempCod & "," & NumeroSql(LojaECF), False) = False Then
                MsgBox("Erro na busca do produto !", MsgBoxStyle.Exclamation, "ECF") : Exit Function
            End If

            ' Without a fiscal text the item cannot be described on the printer, so the transfer
            ' stops.
            If ComCLS.Retorno3 = "" Then
                MsgBox("O produto com código " & TempCod & " não possui descrição para ECF, por favor ajuste seu cadastro antes de tentar imprimir este cupom novamente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Aliquota = FormaAliquotaECF(ModeloECF, ComCLS.Retorno1, ComCLS.Retorno2)

            If VerificaDecimais(Qtde) = True Then
                Teste = "F"
                ' A fractional quantity gets three decimals. For example, 0,5 becomes 00,500.
                Qtde = Format(CDbl(Qtde), "00.000")
            Else
                Teste = "I"
                Qtde = Qtde
            End If

            TempCont = Format(CDbl(TempCont), "00000000000.00")

            ' ComCLS.Retorno3 now holds Texto Fiscal, which Bematech receives as the item
            ' description.
            Select Case ModeloECF
                Case "DARUMA318"
                Case "G-ECF"
                    ' Efetuar a transferência de itens entre mesas.
                    If ClasseGECF.GECFTransferenciaMesaItem(Num1ECF, Num2ECF, Item) = True Then
                        TransfereMesaItemECFRestaurante = True
                    Else
                        TransfereMesaItemECFRestaurante = False
                    End If
                Case "BEMATECH RESTAURANTE"
                    ' Efetuar a transferência de itens entre mesas.
                    If _ecfBema.BematechTransfereMesaItem(Num1ECF, Num2ECF, TempCod, ComCLS.Retorno3, Aliquota, FormatNumber(Qtde, 3), FormatNumber(Preco, 2), "A", FormatNumber(TempCont, 2)) = False Then
                        ' Ocorreu um erro na transferência de mesa. Exibir retorno do equipamento.
                        TransfereMesaItemECFRestaurante = False
                        ' The printer's error text is kept in RetornoErro for the caller to show.
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        ' Finalizada com sucesso, ExibeRetorno() tem o código do Número de Controle do ECF.
                        TransfereMesaItemECFRestaurante = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If
                Case Else
                    TransfereMesaItemECFRestaurante = True
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, , )
        End Try

    End Function

    ''' <summary>Mantém somente os caracteres de um número para montar a instrução SQL.</summary>
    Private Shared Function NumeroSql(ByVal valor As String) As String
        ' Only digits, dots and a minus before any kept character survive. For example, " 12a-3 "
        ' gives "123" and "-4.5" stays "-4.5". Nothing is returned as Nothing.
        If valor Is Nothing Then Return valor
        Dim sb As New StringBuilder()
        For Each ch As Char In valor.Trim()
            If Char.IsDigit(ch) OrElse ch = "."c OrElse (ch = "-"c AndAlso sb.Length = 0) Then sb.Append(ch)
        Next
        Return sb.ToString()
    End Function

End Class
