' Helpers for a point-of-sale system that build "Execute <procedure>" SQL strings from formatted
' arguments and hand them to shared executors, returning True when the call succeeds.
' RepetePedidoAnterior reads the items of an earlier order through a stored procedure and re-sells
' each row through VendeProdutoMovimento as a delivery sale, stopping at the first failure.
' ContraValeImprime builds a receipt text from printer control strings. It then either passes that
' text to the fiscal-printer path or writes it as a spool text file for the machine named in the
' INI file. Every method except Coloca_Virgula reports exceptions, either through message boxes or
' through the shared error-logging helpers.
Imports ClassesSelleRioNet.Configuracoes.Config
Imports ElroTor
Imports System.Drawing.Printing
Imports System.Web.Script.Serialization
Imports System.Math
Imports System.Runtime.InteropServices
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Re-sells each item of a previous order, identified by cash date, coupon, client and store,
    ''' as an "ENTREGA" sale. It returns True only when every row is sold and ZeraConsulta succeeds.
    ''' After an exception it shows the message and falls through, so the Boolean function returns
    ''' its default, False.
    ''' </summary>
    Public Function RepetePedidoAnterior(ByVal stringConexao As String, ByVal dtCaixa As String, ByVal cupom As String, ByVal cliente As String, ByVal mesa As String, ByVal entregaObservacao As String, ByVal taxa As String, ByVal nome As String, ByVal telefone As String, ByVal terminal As String, ByVal contadorAtual As String, ByVal configDiaECF As String, ByVal capturado As Boolean, ByVal configHappy As Boolean, ByVal configDezPorCentro As Boolean, ByVal operador As String, ByVal loja As String) As Boolean
        Dim ds As DataSet
        Dim po_Codigo, garcom, precoAtual As String
        Dim Promotor, quantidade, loj, Observacao, Periodo, CodigoAU As String
        Dim baixaEstoque, fracionado As Boolean
        Dim AcrescimoFracionado As Decimal = 0
        Dim idFracao = 0
        Try
            Dim x As Integer = 0
            ' Maps each "Código Adicional" value to a GUID that is passed to
            ' VendeProdutoMovimento. The "0" key is seeded so that rows without an additional code
            ' always find an entry.
            Dim IdentificadorVendasValidarControleMovimento_Par_Impar As New Dictionary(Of String, String)
            IdentificadorVendasValidarControleMovimento_Par_Impar.Add("0", System.Guid.NewGuid.ToString)

            Dim nomeProc As String = ""
            ' The argument order must match the procedure's parameters: cash date, coupon, client,
            ' store.
            nomeProc = nomeProc & "Execute Repete_Pedido_Anterior " & C_dateCampo(dtCaixa)
            nomeProc = nomeProc & "," & C_numCampo(cupom, False)
            nomeProc = nomeProc & "," & C_numCampo(cliente, False)
            nomeProc = nomeProc & "," & C_numCampo(loja, False)
            ' If the query fails, the method returns before any item is sold.
            If RetornaConsulta(ds, stringConexao, nomeProc, TemWEB, True) = False Then
                Return False
            End If
            ' The table goes to SetFracionadoMaiorValor before the loop, so the rows resold are
            ' the ones it leaves.
            SetFracionadoMaiorValor(ds.Tables(0))
            For Each rows As DataRow In ds.Tables.Item(0).Rows
                ' These variables are declared outside the loop, so every field sets both its null
                ' and non-null branch; this stops a previous row's value carrying over.
                If IsDBNull(rows.Item("Garçom")) Then : EmBranco(garcom) : Else : garcom = rows.Item("Garçom") : End If
                If IsDBNull(rows.Item("Código Produto")) Then : EmBranco(po_Codigo) : Else : po_Codigo = rows.Item("Código Produto") : End If
                If IsDBNull(rows.Item("Quantidade")) Then : EmBranco(quantidade) : Else : quantidade = rows.Item("Quantidade") : End If
                If IsDBNull(rows.Item("Preço Atual")) Then : EmBranco(precoAtual) : Else : precoAtual = rows.Item("Preço Atual") : End If
                If IsDBNull(rows.Item("Observação")) Then : EmBranco(Observacao) : Else : Observacao = rows.Item("Observação") : End If
                If IsDBNull(rows.Item("Período")) Then : EmBranco(Periodo) : Else : Periodo = rows.Item("Período") : End If
                Dim contador As String
                If IsDBNull(rows.Item("Contador Inteiros")) Then : EmBranco(contador) : Else
                    ' Only when the "price fractions at the higher price" setting is on and the
                    ' row's "1/3" flag is True does the counter stay unchanged. In every other
                    ' case contadorAtual is added. Example: "Contador Inteiros" 3 with
                    ' contadorAtual 10 gives 13, while a fractional row under that setting keeps
                    ' 3.
                    If Not (config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = False OrElse IsDBNull(rows.Item("1/3")) OrElse rows.Item("1/3") = False) Then
                        contador = C_dblCampo(rows.Item("Contador Inteiros"))
                    Else
                        contador = C_dblCampo(rows.Item("Contador Inteiros")) + C_dblCampo(contadorAtual)
                    End If
                End If
                If IsDBNull(rows.Item("Promotor")) Then : EmBranco(Promotor) : Else : Promotor = rows.Item("Promotor") : End If
                ' This overwrites the cliente parameter, so the value from each row is what
                ' VendeProdutoMovimento receives.
                If IsDBNull(rows.Item("Código Cliente")) Then : EmBranco(cliente) : Else : cliente = rows.Item("Código Cliente") : End If
                If IsDBNull(rows.Item("Baixa de Estoque")) Then : baixaEstoque = False : Else : baixaEstoque = rows.Item("Baixa de Estoque") : End If
                If IsDBNull(rows.Item("Loja Cliente")) Then : EmBranco(loj) : Else : loj = rows.Item("Loja Cliente") : End If
                If IsDBNull(rows.Item("1/3")) Then : EmBranco(fracionado) : Else : fracionado = rows.Item("1/3") : End If
                ' A null code becomes "0" through the string conversion, which matches the seeded
                ' dictionary key.
                If IsDBNull(rows.Item("Código Adicional")) Then : CodigoAU = 0 : Else : CodigoAU = rows.Item("Código Adicional") : End If
                If IsDBNull(rows.Item("AcrescimoFracionado")) Then : AcrescimoFracionado = 0 : Else
                    AcrescimoFracionado = rows.Item("AcrescimoFracionado")
                    ' With a positive fractional surcharge, the price sent is the "Preço" column
                    ' instead of "Preço Atual".
                    If AcrescimoFracionado > 0 Then precoAtual = rows.Item("Preço") 'definindo o valor acrescimo
                End If
                If IsDBNull(rows.Item("IdFracao")) Then : idFracao = 0 : Else : idFracao = rows.Item("IdFracao") : End If

                ' Rows that share a non-zero additional code share one GUID across the whole
                ' order.
                If Not IdentificadorVendasValidarControleMovimento_Par_Impar.ContainsKey(CodigoAU) Then IdentificadorVendasValidarControleMovimento_Par_Impar.Add(CodigoAU, System.Guid.NewGuid.ToString)
                ' The "0" entry is regenerated for each row, so each row without an additional
                ' code gets its own GUID.
                IdentificadorVendasValidarControleMovimento_Par_Impar.Item("0") = System.Guid.NewGuid.ToString

                ' A failure returns False at once. Rows already sold stay posted, because nothing
                ' here reverses them.
                If VendeProdutoMovimento(stringConexao, False, mesa, 0, po_Codigo, quantidade, precoAtual, "", "ENTREGA", Observacao, Periodo, entregaObservacao, telefone, nome, "", operador, terminal, fracionado, contador, "", Promotor, taxa, False, "", cliente, "", "", "", False, "", baixaEstoque, "", loja, False, loj, UsandoECF, False, configDiaECF, capturado, configHappy, configDezPorCentro, False, CodigoAU, False, "", "", IdentificadorVendasValidarControleMovimento_Par_Impar(CodigoAU), Nothing, 0, Nothing, Nothing, Nothing, AcrescimoFracionado, 0, idFracao, False, False, False, Nothing) = False Then
                    Return False
                End If
            Next

            ' The final result depends on ZeraConsulta, even after all items were sold.
            If ZeraConsulta(ds) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs Portaria_Update_Produto with table, generated flag, date/time, client and client store.
    ''' Client and store are formatted so that they can go out as null values. On an exception it
    ''' logs and returns False.
    ''' </summary>
    Public Function PortariaUpdateProduto(ByVal strConn As String, ByVal Mesa As String, ByVal Gerado As Boolean, ByVal DataHora As String, ByVal Cliente As String, ByVal LojaCliente As String) As Boolean
        Dim nomeProc As String
        Try
            nomeProc = "Execute Portaria_Update_Produto "
            nomeProc = nomeProc & Formata_Numerico_Dados(Mesa)
            nomeProc = nomeProc & "," & Formata_Booelano_Dados(Gerado)
            nomeProc = nomeProc & "," & Formata_DataHora_Dados_ST(DataHora)
            nomeProc = nomeProc & "," & Formata_Numerico_Nulo_Dados(Cliente)
            nomeProc = nomeProc & "," & Formata_Numerico_Nulo_Dados(LojaCliente)
            If InserirAtualizaRegistro(strConn, nomeProc, False) = False Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Looks up a postal code after removing hyphens, so "12345-678" is sent as "12345678".
    ''' ProcuraCampos is asked for seven named columns and three blank slots. It returns False on a
    ''' failed lookup, and also after an exception because of the default return value.
    ''' </summary>
    Public Function ProcuraCEP(ByVal Conn As String, ByVal CEP As String) As Boolean
        Dim nomeProc As String
        Try

            nomeProc = "Execute CEPBusca "
            nomeProc = nomeProc & Formata_Texto_Dados(Replace(CEP, "-", ""))
            If ProcuraCampos("BAIRRO", "TIPO", "NOME_RUA", "CIDADE", "UF", "Taxa de Entrega", "Contador", "", "", "", Conn, nomeProc, False) Then
                ProcuraCEP = True
            Else
                ProcuraCEP = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a counter-voucher record through Contra_Vale_Inserir; the order of the appended
    ''' arguments must match the procedure. It returns the result of QueryExecuteBD. After an
    ''' exception it shows the message and returns the default False.
    ''' </summary>
    Public Function ContraValeInsert(ByVal StringConexao As String, ByVal DayHour As String, ByVal Operador As String, ByVal Valor As String, ByVal Periodo As String, ByVal DayCaixa As String, ByVal Loja As String, ByVal FrmVenda As String, ByVal Cupom As String, ByVal Caixa As String, ByVal expLive As Boolean, Optional ByVal guidNfe As String = "", Optional ByVal guidVendaGravar As String = Nothing) As Boolean
        Dim sql As String
        Dim Entrega As Boolean
        Try
            ' The comparison is exact and case-sensitive, so "entrega" or "ENTREGA" both give
            ' Entrega = False.
            If FrmVenda = "Entrega" Then
                Entrega = True
            Else
                Entrega = False
            End If

            sql = "Execute Contra_Vale_Inserir "
            sql = sql & C_hourCampo(DayHour)
            sql = sql & "," & C_strCampo(Operador)
            sql = sql & "," & C_numCampo(Valor)
            sql = sql & "," & C_numCampo(Periodo)
            sql = sql & "," & C_dateCampo(DayCaixa)
            sql = sql & "," & C_numCampo(Loja)
            sql = sql + "," + C_boolCampo(Entrega)
            sql = sql & "," & C_numCampo(Cupom)
            sql = sql & "," & C_numCampo(Caixa)
            sql = sql + "," + C_boolCampo(expLive)
            ' A blank, whitespace-only or Nothing guidNfe is sent as the SQL literal NULL.
            If (Not String.IsNullOrWhiteSpace(guidNfe)) Then

                sql &= "," & Util.Texto.banco(guidNfe.ToString())
            Else
                sql &= ", NULL"

            End If
            sql &= "," & crtTextoNullo(guidVendaGravar)
            If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, sql, False, True) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds and prints a counter-voucher slip. It clears TextoCaixaECF first, so a non-ECF print
    ''' leaves it empty.
    ''' </summary>
    Public Function ContraValeImprime(ByVal strConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Operador As String, ByVal Cupom As String, ByVal Valor As String, ByVal ModeloECF As String) As Boolean
        Dim cabecalho, strEtiq, nomeArq, quantidade, MaquinaImp, numMaqui As String
        TextoCaixaECF = ""
        Try
            ' The header comes from the print INI file. An empty header aborts the print with an
            ' error message and returns False.
            cabecalho = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, TerminalNumero)

            ' This runs before the header check, so it runs even when the print is then aborted.
            CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, TerminalNumero)

            If cabecalho = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                Return False
            End If
            '-----Cabecalho
            strEtiq = Normal & ("========================================") & PulaLinhaImpressao
            ' The store name is cut to 36 characters and then fitted into a 40-character field.
            strEtiq = strEtiq & Normal & Formata_Texto_Fixo(Mid(ConfigNomeFantasia, 1, 36), 40, 2) & PulaLinhaImpressao
            strEtiq = strEtiq & Normal & ("========================================") & PulaLinhaImpressao
            strEtiq = strEtiq & Expandido & ("     CONTRA VALE    ") & PulaLinhaImpressao
            strEtiq = strEtiq & Normal & ("========================================") & PulaLinhaImpressao
            strEtiq = strEtiq & Normal & ("Operador... ") & Formata_Texto_Fixo(Operador, 24, 1) & PulaLinhaImpressao
            strEtiq = strEtiq & Normal & ("Data/Hora.. ") & Format(Now(), "dd/MM/yyyy HH:mm") & PulaLinhaImpressao
            strEtiq = strEtiq & Normal & ("No Cupom... ") & Cupom & PulaLinhaImpressao
            ' FormatNumber gives two decimals in the current locale, so "12.5" prints as 12.50 in
            ' a 13-character field.
            strEtiq = strEtiq & Expandido & ("Valor: ") & Formata_Texto_Fixo(FormatNumber(Valor, 2), 13, 3) & PulaLinhaImpressao
            strEtiq = strEtiq & Expandido & PulaLinhaImpressao
            strEtiq = strEtiq & Normal & ("Assinatura: ----------------------------") & PulaLinhaImpressao
            strEtiq = strEtiq & Expandido & PulaLinhaImpressao
            strEtiq = strEtiq & Normal & ("=============BEMATECH SELLERIO==") & PulaLinhaImpressao

            ' The ECF path is only taken when the INI file name contains SELLERIONET.INI, ignoring
            ' case. It then reads the fixed path, not ArquivoINI.
            If VerificaImprimirECF(False) = True And InStr(UCase(ArquivoINI), ("SELLERIONET.INI")) > 0 Then
                TextoCaixaECF = ExpandidoECF(ModeloECF, strEtiq, Expandido, Normal, "C:\ms\sellerionet\sellerionet.ini", "")
            Else

                ' The spool text marks its trailing sections with numeric prefixes: "997" before
                ' the advance value (default "8"), "998" before the cut character, and "999" to
                ' close.
                strEtiq = strEtiq & ("997") & LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao
                Dim Cortando As String = LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)
                'Caracter De Corte
                If Cortando = "1" Then
                    ' The cut character is looked up by the printer model from the INI file
                    ' (default "MECAF 402"). The value ProcuraCampos1 found is then read from
                    ' Retorno1.
                    If ProcuraCampos1("Corte Parcial", strConn, "ImpressoraCaracteres " & Formata_Texto_Dados(LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), False) = False Then
                        MontaMsgBox("Erro ao carregar o caracter de corte.", 3, paf_nome)
                        Return False
                    Else
                        Dim corte As String = Retorno1
                        strEtiq = strEtiq & ("998") & corte & PulaLinhaImpressao
                    End If
                End If
                strEtiq = strEtiq & ("999")
                '-----Configuração da Máquina para Impressão
                nomeArq = ConsultaNomePC()
                ' The target machine defaults to this PC. When the upper-cased and trimmed INI
                ' name equals ConsultaNomePC, the local spool folder is used; otherwise the
                ' machine's "Spool" share is used. Example: PC "CAIXA1" with number "3" gives
                ' C:\Ms\Spool\CAIXA13.txt. The variable quantidade holds this path.
                MaquinaImp = LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", ConsultaNomePC(), ArquivoINI)
                numMaqui = ControleImpressaoRetornaNumero(nomeArq)
                If Trim(UCase(MaquinaImp)) = ConsultaNomePC() Then
                    quantidade = "C:\Ms\Spool\" & nomeArq & numMaqui & ".txt"
                Else
                    quantidade = "\\" & MaquinaImp & "\Spool\" & nomeArq & numMaqui & ".txt"
                End If
                ' When ValidaImpressao(True) is False no file is written, yet the method still
                ' returns True.
                If ValidaImpressao(True) = True Then
                    If Util.FileIO.GravaArquivoTexto(quantidade, cabecalho & strEtiq) = False Then
                        MontaMsgBox("Erro ao tentar imprimir no computador: " & MaquinaImp & vbCr & MENSAGEM_ERRO, 3, paf_nome)
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Registers an operator for a cash register, stamping the current time. It returns False on
    ''' failure, and also after an exception because of the default return value.
    ''' </summary>
    Public Function ConfigInserirOperador(ByVal Conn As String, ByVal Codigo As String, ByVal Operador As String, ByVal Caixa As String) As Boolean
        Dim nomeProc As String
        Try

            nomeProc = "Execute Configuracao_Usuarios_Inserir "
            nomeProc = nomeProc & Formata_Numerico_Dados(Codigo)
            nomeProc = nomeProc & "," & Formata_Texto_Dados(Operador)
            nomeProc = nomeProc & "," & Formata_DataHora_Dados_ST(Now)
            nomeProc = nomeProc & "," & Formata_Numerico_Dados(Caixa)
            If InserirAtualizaRegistro(Conn, nomeProc, False) = True Then
                ConfigInserirOperador = True
            Else
                ConfigInserirOperador = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Marks a payable as deleted with operator, date and reason. The argument order is control,
    ''' store, flag, operator, date, reason. TemWEB is passed through to InserirAtualizaRegistro.
    ''' </summary>
    Public Function ContasPagarDelete(ByVal strConn As String, ByVal Controle As String, ByVal Loja As String, ByVal Deletado As Boolean, ByVal OperadorDel As String, ByVal DataDel As String, ByVal MotivoDel As String) As Boolean
        Dim nomeProc As String
        Try

            nomeProc = "Execute Contas_Pagar_Delete_Registro "
            nomeProc = nomeProc & Formata_Numerico_Dados(Controle)
            nomeProc = nomeProc & "," & Formata_Numerico_Dados(Loja)
            nomeProc = nomeProc & "," & Formata_Booelano_Dados(Deletado)
            nomeProc = nomeProc & "," & Formata_Texto_Dados(OperadorDel)
            nomeProc = nomeProc & "," & Formata_DataHora_Dados_ST(DataDel)
            nomeProc = nomeProc & "," & Formata_Texto_Dados(MotivoDel)
            If InserirAtualizaRegistro(strConn, nomeProc, TemWEB) = False Then
                ContasPagarDelete = False : Exit Function
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Here the date comes before the operator, the reverse of ContasPagarDelete. The order has to
    ''' match Clientes_Delete_Registro's parameters.
    ''' </summary>
    Public Function ClientesDelete(ByVal strConn As String, ByVal Codigo As String, ByVal Loja As String, ByVal Deletado As Boolean, ByVal OperadorDel As String, ByVal DataDel As String) As Boolean
        Dim nomeProc As String
        Try

            nomeProc = "Execute Clientes_Delete_Registro "
            nomeProc = nomeProc & Formata_Numerico_Dados(Codigo)
            nomeProc = nomeProc & "," & Formata_Numerico_Dados(Loja)
            nomeProc = nomeProc & "," & Formata_Booelano_Dados(Deletado)
            nomeProc = nomeProc & "," & Formata_DataHora_Dados_ST(DataDel)
            nomeProc = nomeProc & "," & Formata_Texto_Dados(OperadorDel)
            If InserirAtualizaRegistro(strConn, nomeProc, TemWEB) = False Then
                ClientesDelete = False : Exit Function
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a comma before the last two characters, so "1234" becomes "12,34" and "12" becomes
    ''' ",12". Texts shorter than two characters make Left throw; the empty Catch then returns
    ''' Nothing.
    ''' </summary>
    Public Function Coloca_Virgula(ByVal texto As String) As String
        Dim strRetorno As String
        Try
            strRetorno = Microsoft.VisualBasic.Left(texto, Len(texto) - 2) + "," + Microsoft.VisualBasic.Right(texto, 2)
            Return strRetorno
        Catch ex As Exception

        End Try
    End Function
End Class
End Namespace
