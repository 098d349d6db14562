' Builds printer jobs as text files dropped into a spool folder, and runs a set of database
' routines for the point of sale: discounts, table counters, receipt cleanup, composition copying,
' purchase cost updates and stock write-offs. The two printing functions build each job in the
' same order: an INI header, font loading, the body, an ESC 997 advance block, an optional ESC 998
' cut block whose character comes from the ImpressoraCaracteres lookup, and a closing ESC 999. The
' result is written to a local or network Spool folder under a name made of the PC name and a
' control number. The database routines build Execute strings for stored procedures, run them
' through shared helpers and stop at the first failed step. Most functions report failure by
' returning False after jumping to the sair label, with exceptions shown or logged instead of
' propagated, except where tratarErro is False.
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Vendas
Imports EmissorEletronico
Imports RenroNex
Imports ICSharpCode.SharpZipLib.Zip
Imports Util.Conversoes
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.ServicoWebRemoto1
Imports ECF.Bematech
Imports ElroTor.ClasseSat
Imports RalreTix.Models

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' Wraps a caller-supplied configuration text in the same header, advance, cut and end blocks
    ''' used by TesteImpressora and writes it as one spool file. It returns True only when the file
    ''' was written, and False when the cut character is missing, the write fails or an exception is
    ''' caught.
    ''' </summary>
    Function EnviaConfigImpressora(ByVal TextoConfig As String, ByVal PontoProducao As String, _
        ByVal ArquivoINI As String, ByVal Terminal As String) As Boolean
        Dim arr As Boolean = False
        Try
            'IMPRESSÃO CABEÇALHO ARQUIVO TCP/IP
            Dim texto As String = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Terminal)
            'CARREGA TAMANHO E NOME DE FONTE DA IMPRESSORA COM O ARQUIVO INI
            CarregaFonteImpressao(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, PontoProducao, ArquivoINI, Terminal)

            ' The header must come first; the caller's text is appended unchanged, so any
            ' formatting codes it needs must already be inside TextoConfig.
            texto = texto & TextoConfig

            ' The advance text from the INI is framed by ESC plus 997 and followed by a line
            ' break, before any cut block.
            texto = texto & Chr(27) & "997" & MontaAvancoArquivoImpressao(ArquivoINI, PontoProducao, _
                Terminal) & PulaLinhaImpressao

            'IMPRESSÃO CORTE DE PAPEL NO ARQUIVO 
            Dim Corte As String = MontaCorteArquivoImpressao(ArquivoINI, PontoProducao, Terminal)
            ' Only the exact string "1" turns on the cut; any other value, including an empty one,
            ' leaves the cut block out.
            If Corte = "1" Then
                'SELECT PARA VERIFICAR SE JÁ É CADASTRADO O CARACTER DE CORTE NA IMPRESSORA.
                Dim achou2 As Boolean = ProcuraCampos1("Corte Parcial", ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, _
                    "ImpressoraCaracteres " & Formata_Texto_Dados(MontaModeloArquivoImpressao(ArquivoINI, PontoProducao, _
                        Terminal)), False)
                ' A printer model with no Corte Parcial entry aborts the job before anything is
                ' written, so no file without its cut reaches the spool.
                If achou2 = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, _
                         ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo sair
                Else
                    ' After a successful lookup the cut character is read from Retorno1, so no
                    ' other call may run between ProcuraCampos1 and this line.
                    Dim caracterCorte As String = Retorno1
                    texto = texto & Chr(27) & "998" & caracterCorte & PulaLinhaImpressao
                End If
            End If

            ' ESC plus 999 closes the text whether or not the cut block was added.
            texto = texto & Chr(27) & "999"

            'GRAVA VARIÁVEIS DO CÓDIGO DA IMPRESSÃO
            Dim computador As String = ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC
            Dim destino As String = MontaDestinoArquivoImpressao(ArquivoINI, PontoProducao, Terminal)
            ' The control number is concatenated straight after the PC name with no separator: PC
            ' CAIXA1 and number 15 give the file name CAIXA115.txt.
            Dim numero As String = ControleImpressaoRetornaNumero(computador)

            ' VERIFICA SE É LOCAL ENTÃO
            'Copiar o arquivo para o terminal de serviços.
            Dim destiArquivo As String
            ' The destination counts as local only when, trimmed and uppercased, it equals
            ' ConsultaNomePC() exactly; then the fixed C:\Ms\Spool folder is used, otherwise the
            ' Spool share of that machine, for example \\COZINHA\Spool\CAIXA115.txt.
            If Trim(UCase(destino)) = ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC() Then
                destiArquivo = "C:\Ms\Spool\" & computador & numero & ".txt"
            Else
                destiArquivo = "\\" & destino & "\Spool\" & computador & numero & ".txt"
            End If

            'Gravar o arquivo na pasta específica
            Dim Retorno As Boolean = Util.FileIO.Grava_Arquivo_Texto(destiArquivo, texto)
            ' A failed write shows the destination and MENSAGEM_ERRO and returns False; the caller
            ' gets no exception.
            If Retorno = False Then
                MontaMsgBox("Erro ao tentar imprimir no computador: " & destino & vbCr & _
                        MENSAGEM_ERRO, 3, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                GoTo sair
            End If
            arr = True
sair:
        Catch ex As Exception
            ' Exceptions are both shown and recorded, and the function returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return arr
    End Function

    ''' <summary>
    ''' Prints Numero test pages, each built and written inside the loop as a separate spool file,
    ''' so the font, destination and control number are looked up again for every copy. A failure on
    ''' copy k stops the loop with the earlier k-1 files already written and returns False. With
    ''' Numero zero or negative the loop does not run and the result is True.
    ''' </summary>
    Function TesteImpressora(ByVal Numero As Integer, ByVal PTProducao As String, _
        ByVal ArquivoINI As String, ByVal Terminal As String, _
        ByVal Modelo As String) As Boolean
        Dim arr As Boolean = False
        Try
            Dim I As Integer
            Dim Y As Integer
            For I = 1 To Numero
                'CARREGA TAMANHO E NOME DE FONTE DA IMPRESSORA COM O ARQUIVO INI
                CarregaFonteImpressao(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, PTProducao, _
                        ArquivoINI, Terminal)
                'IMPRESSÃO CABEÇALHO ARQUIVO TCP/IP()
                Dim texto As String = MontaCabecalhoArquivoImpressao(ArquivoINI, PTProducao, Terminal)
                ' When the Geral/UsaTxtNomePontoProducao INI flag is 1, the title is the
                ' NomePontoProducao value from the printer's own section, falling back to the
                ' production-point code; otherwise the code itself is printed.
                If ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("Geral", "UsaTxtNomePontoProducao", _
                    "0", ArquivoINI) = 1 Then
                    texto = texto & Me.Expandido & _
                        ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, _
                            "NomePontoProducao", PTProducao, ArquivoINI) & PulaLinhaImpressao
                Else
                    texto = texto & Me.Expandido & PTProducao & PulaLinhaImpressao
                End If

                ' Machine and port come from the instance's ComputadorTeste and PortaTeste values,
                ' not from the parameters.
                texto = texto & Me.Normal & "Maquina: " & Me.ComputadorTeste & " - Porta: " & _
                    Me.PortaTeste & PulaLinhaImpressao
                texto = texto & Me.Normal & "Modelo: " & Modelo & PulaLinhaImpressao
                texto = texto & Me.Normal & "Impressao No.: " & I & PulaLinhaImpressao

                texto = texto & Me.Normal & "========================================" & _
                            PulaLinhaImpressao

                ' Linhas from the printer's INI section, default 50, sets how many filler lines
                ' follow; a non-numeric value makes CInt throw, which the Catch turns into False.
                Dim Linhas As String = ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Linhas", "50", _
                    ArquivoINI)
                For Y = 1 To CInt(Linhas)
                    texto = texto & Me.Normal & "######################################" & Formata_Numero_Fixo(Y, 2, 0) & _
                            PulaLinhaImpressao
                Next

                texto = texto & Me.Normal & "========================================" & _
                            PulaLinhaImpressao

                ' From here the blocks match EnviaConfigImpressora: advance, optional cut, end
                ' marker.
                texto = texto & Chr(27) & "997" & MontaAvancoArquivoImpressao(ArquivoINI, _
                    PTProducao, Terminal) & Me.PulaLinhaImpressao

                'IMPRESSÃO CORTE DE PAPEL NO ARQUIVO 
                Dim Corte As String = MontaCorteArquivoImpressao(ArquivoINI, PTProducao, Terminal)
                If Corte = "1" Then
                    'SELECT PARA VERIFICAR SE JÁ É CADASTRADO O CARACTER DE CORTE NA IMPRESSORA.
                    Dim achou2 As Boolean = ProcuraCampos1("Corte Parcial", ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, "ImpressoraCaracteres " & _
                                        Formata_Texto_Dados(MontaModeloArquivoImpressao _
                                        (ArquivoINI, PTProducao, Terminal)), False)
                    If achou2 = False Then
                        MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Critical, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                        GoTo sair
                    Else
                        Dim caracterCorte As String = Retorno1
                        texto = texto & Chr(27) & "998" & caracterCorte & Me.PulaLinhaImpressao
                    End If
                End If


                texto = texto & Chr(27) & "999"

                'GRAVA VARIÁVEIS DO CÓDIGO DA IMPRESSÃO
                Dim computador As String = ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC
                Dim destino As String = MontaDestinoArquivoImpressao(ArquivoINI, PTProducao, _
                    Terminal)
                ' The control number is requested again for each copy, and it becomes part of that
                ' copy's file name.
                Dim numeroImpressao As String = ControleImpressaoRetornaNumero(computador)

                ' VERIFICA SE É LOCAL ENTÃO
                'Copiar o arquivo para o terminal de serviços.
                Dim destiArquivo As String
                If Trim(UCase(destino)) = ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC() Then
                    destiArquivo = "C:\Ms\Spool\" & computador & numeroImpressao & ".txt"
                Else
                    destiArquivo = "\\" & destino & "\Spool\" & computador & numeroImpressao & ".txt"
                End If

                'Gravar o arquivo na pasta específica
                Dim Retorno As Boolean = Util.FileIO.GravaArquivoTexto(destiArquivo, texto)
                If Retorno = False Then
                    MsgBox("Erro ao tentar imprimir no computador: " & destino & vbCr & _
                            Me.MENSAGEM_ERRO, MsgBoxStyle.Critical, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo sair
                End If
            Next
            ' Reached only after all Numero copies were written.
            arr = True
sair:
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return arr
    End Function

    ''' <summary>
    ''' Saves the discount details of a table through Desconto_Atualiza_Infos, but only when
    ''' Recebimento_Verifica_Conta_Fechada finds the Mesa field for that table. When it does not,
    ''' nothing is written and the function still returns True. Exceptions are only shown in a
    ''' MsgBox, not logged, and give False.
    ''' </summary>
    Function AtualizaDesconto(ByVal StringConexao As String, ByVal mEsa As String, _
        ByVal Operador As String, ByVal Explique As String, ByVal Cliente As String, _
        ByVal lojaCliente As String, ByVal Valor As String, ByVal Validador As String, _
        ByVal descontoCombo As Decimal, ByVal descontoFidelidade As Decimal) As Boolean
        Dim arr As Boolean = False
        Try
            If ProcuraCampos1("Mesa", StringConexao, "Execute Recebimento_Verifica_Conta_Fechada " & Converters.crtNumero(mEsa), False) = True Then
                ' Valor becomes the net value, with both other discounts taken off before it is
                ' passed on: Valor "30", combo 5 and loyalty 2 give 23. The decimal result is
                ' stored back into the String parameter.
                Valor = (C_decCampo(Valor) - descontoCombo) - descontoFidelidade
                Dim strSelect As String = "Execute Desconto_Atualiza_Infos "
                strSelect = strSelect & Converters.crtNumero(mEsa)
                strSelect = strSelect & "," & Converters.crtTexto(Operador)
                strSelect = strSelect & "," & Converters.crtTexto(Explique)
                strSelect = strSelect & "," & Converters.crtNumeroNullo(Cliente)
                strSelect = strSelect & "," & Converters.crtNumeroNullo(lojaCliente)
                ' Parameter order must match the procedure: table, operator, explanation, client,
                ' client store, net value, validator, combo, loyalty.
                strSelect = strSelect & "," & Converters.crtNumero(Valor)
                strSelect = strSelect & "," & Converters.crtTextoTP(Validador, 3, False)
                strSelect = strSelect & "," & Converters.crtNumero(descontoCombo)
                strSelect = strSelect & "," & Converters.crtNumero(descontoFidelidade)
                If DBUtil.QueryExecuteBD(StringConexao, strSelect, False, True, False) = False Then
                    arr = False
                    GoTo sair
                End If
            End If
            arr = True
sair:
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return arr
    End Function

    ''' <summary>
    ''' Runs Contador_Inteiros_Update with the table, the old counter and the new counter, in that
    ''' order, each passed through Formata_Numerico_Dados. It returns False if
    ''' InserirAtualizaRegistro fails or an exception is caught.
    ''' </summary>
    Function AlteraContadorInteiros(ByVal strConn As String, ByVal Mesa As String, _
       ByVal AntigoContador As String, ByVal NovoContador As String) As Boolean
        Dim arr As Boolean = False
        Try
            Dim comandoInsertAtualiza As String = ""
            comandoInsertAtualiza = "Execute Contador_Inteiros_Update "
            comandoInsertAtualiza = comandoInsertAtualiza & Formata_Numerico_Dados(Mesa)
            comandoInsertAtualiza = comandoInsertAtualiza & "," & Formata_Numerico_Dados(AntigoContador)
            comandoInsertAtualiza = comandoInsertAtualiza & "," & Formata_Numerico_Dados(NovoContador)

            If InserirAtualizaRegistro(strConn, comandoInsertAtualiza, False) = False Then
                arr = False
                GoTo sair
            End If
            arr = True
sair:
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return arr
    End Function

    ''' <summary>
    ''' Follows the pattern of AlteraContadorInteiros, calling Sequencia_Mesa_Update with table,
    ''' sequence and counter in that order.
    ''' </summary>
    Function AlteraSequenciaMesa(ByVal strConn As String, ByVal Mesa As String, _
    ByVal Sequencia As String, ByVal Contador As String) As Boolean
        Dim arr As Boolean = False
        Try
            Dim comandoInsertAtualiza As String = ""
            comandoInsertAtualiza = "Execute Sequencia_Mesa_Update "
            comandoInsertAtualiza = comandoInsertAtualiza & Formata_Numerico_Dados(Mesa)
            comandoInsertAtualiza = comandoInsertAtualiza & "," & Formata_Numerico_Dados(Sequencia)
            comandoInsertAtualiza = comandoInsertAtualiza & "," & Formata_Numerico_Dados(Contador)

            If InserirAtualizaRegistro(strConn, comandoInsertAtualiza, False) = False Then
                arr = False
                GoTo sair
            End If
            arr = True
sair:
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return arr
    End Function


    ''' <summary>
    ''' Replaces the caller's dsC with the DataSet from RetornaDataSet and returns True whenever
    ''' that call does not throw. The contents, including whether any table is present, are not
    ''' checked, so callers that read Tables(0) rely on the query returning a result set.
    ''' </summary>
    Function RetornaConsulta(ByRef dsC As DataSet, ByVal StringConexao As String, _
            ByVal QueryCmd As String, Optional ByVal TemWEB As Boolean = False, Optional ByVal mostrarMensagemErro As Boolean = True) As Boolean
        Dim arr As Boolean = False
        Try
            dsC = New DataSet
            dsC = RetornaDataSet(StringConexao, QueryCmd, TemWEB, mostrarMensagemErro)
            arr = True
        Catch ex As Exception
            ' On failure the key lock is released with KeyBloqueado(False) before the error is
            ' logged, and mostrarMensagemErro decides whether the error is also shown.
            KeyBloqueado(False)
            cErro.GravaLogErro(ex, Me, "", mostrarMensagemErro)
        End Try
        Return arr
    End Function

    ''' <summary>
    ''' Disposes the DataSet if there is one; the caller's variable still points at the disposed
    ''' object. An input of Nothing returns True.
    ''' </summary>
    Function ZeraConsulta(ByRef dsC As DataSet) As Boolean
        Dim arr As Boolean = False
        Try
            If dsC IsNot Nothing Then
                dsC.Dispose()
            End If
            arr = True
        Catch ex As Exception
            KeyBloqueado(False)
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return arr
    End Function

    ''' <summary>
    ''' Clears a table after payment in this order: the main table, then the ECF ticket of this
    ''' terminal, then every table grouped with it, each through Recebimento_Limpeza with the same
    ''' card flag and coupon number. Nothing is rolled back, so a failure partway leaves the earlier
    ''' steps done and returns False.
    ''' </summary>
    Function RecebimentoPedidoDelete(ByVal StringConexao As String, _
        ByVal NumeroMesa As String, ByVal CartaoPortariaDelete As Boolean, _
        ByVal NumeroCupom As String, ByVal TemWEB As Boolean) As Boolean


        Dim arr As Boolean = False
        Dim DsMesaAgrupada As DataSet
        Dim resultado As Boolean
        Try
            ' The grouped tables are read before any cleanup runs, so the list reflects the state
            ' before Recebimento_Limpeza changes the main table.
            If RetornaConsulta(DsMesaAgrupada, StringConexao, _
                "Execute Vendas_Seleciona_Mesa_Agrupada " & _
                    C_numCampo(NumeroMesa), TemWEB) = False Then
                arr = False
                GoTo sair
            End If

            resultado = DBUtil.QueryExecuteBD(StringConexao, _
                                  "Execute Recebimento_Limpeza " & C_numCampo(NumeroMesa) & _
                                  "," & C_boolCampo(CartaoPortariaDelete) & "," & _
                                  C_numCampo(NumeroCupom), TemWEB)

            If resultado = False Then
                arr = False
                GoTo sair
            End If


            ' TerminalNumero must convert with CInt; a non-numeric value throws and ends in the
            ' MsgBox with False.
            If TicketECF_Limpa(CInt(Configuracoes.Config.TerminalNumero)) = False Then
                arr = False
                GoTo sair
            End If

            Dim x As Integer
            For x = 0 To DsMesaAgrupada.Tables(0).Rows.Count - 1
                ' Rows whose Mesa Agrupada is null are skipped; the others are cleaned with the
                ' same CartaoPortariaDelete and NumeroCupom as the main table.
                If Not IsDBNull(DsMesaAgrupada.Tables(0).Rows(x)("Mesa Agrupada")) Then
                    resultado = DBUtil.QueryExecuteBD(StringConexao, _
                                               "Execute Recebimento_Limpeza " & _
                                               C_numCampo(DsMesaAgrupada.Tables(0).Rows(x)("Mesa Agrupada")) & _
                                               "," & C_boolCampo(CartaoPortariaDelete) & "," & _
                                               C_numCampo(NumeroCupom), TemWEB)

                    If resultado = False Then
                        arr = False
                        GoTo sair
                    End If
                End If
            Next
            ' Both outcomes of the dispose lead to True, so only the cleanup steps above decide
            ' the result.
            If ZeraConsulta(DsMesaAgrupada) = False Then
                arr = True
                GoTo sair
            End If

            arr = True
sair:
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return arr
    End Function

    'Cópia Composição
    Function ComposiçãoCopia(ByVal StringConnR As String, ByVal OrigemLoja As String, _
        ByVal CodigoOrigem As String, ByVal LojaDestino As String, ByVal CodigoDestino As String, _
        ByVal TemWEB As Boolean, ByVal Operador As String) As Boolean
        ' Replaces the composition of the destination product and store with a copy of the
        ' origin's. The destination rows in [Composições] are deleted first, then each origin row
        ' from Composicao_Select is inserted by ComposiçãoInsert with the Operador and the current
        ' time. A failed insert leaves the destination holding only the rows copied so far, since
        ' the delete has already run.
        Dim arr As Boolean = False
        Dim conn As SqlConnection = Nothing
        Dim dr As SqlDataReader = Nothing
        Try
            If DBUtil.QueryExecuteBD(StringConnR, "DELETE FROM [Composições] " & _
                    "WHERE [Código Composto] = " & crtNumero(CodigoDestino) & _
                    " AND [Loja] = " & crtNumero(LojaDestino), TemWEB, True, False) = False Then
                arr = False
                GoTo sair
            End If

            ' Without the web service, the origin rows are streamed with a SqlDataReader on a
            ' direct connection; with it, they come as a DataSet from RetornaDataSet. Both
            ' branches pass the same three columns: product code, quantity and Exibir Venda.
            If TemWEB = False Then
                conn = New SqlConnection(StringConnR)
                conn.Open()
                Dim cmd1 As New SqlCommand("Execute Composicao_Select " & _
                    crtNumero(CodigoOrigem) & "," & crtNumero(OrigemLoja), conn)
                dr = cmd1.ExecuteReader

                Do While dr.Read()
                    ' ComposiçãoInsert is given the connection string, not the open conn that the
                    ' reader is using.
                    If ComposiçãoInsert(StringConnR, _
                            CodigoDestino, _
                            dr("Código Produto"), dr("Quantidade"), _
                            LojaDestino, Operador, Now, TemWEB, dr("Exibir Venda")) = False Then
                        arr = False
                        GoTo sair
                    End If
                Loop
                If conn.State = ConnectionState.Open Then
                    conn.Close()
                End If
            Else

                Dim DS As DataSet

                Dim servicoWeb As New Servico2
                DS = RetornaDataSet(StringConnR, "Execute Composicao_Select " & _
                    crtNumero(CodigoOrigem) & "," & crtNumero(OrigemLoja), TemWEB, True)

                Dim x As Integer
                ' An empty origin inserts nothing and still returns True, leaving the destination
                ' with no composition rows.
                For x = 0 To DS.Tables(0).Rows.Count - 1
                    If ComposiçãoInsert(StringConnR, _
                            CodigoDestino, _
                            DS.Tables(0).Rows(x)("Código Produto"), DS.Tables(0).Rows(x)("Quantidade"), _
                            LojaDestino, Operador, Now, TemWEB, DS.Tables(0).Rows(x)("Exibir Venda")) = False Then
                        arr = False
                        GoTo sair

                    End If
                Next
                If DS IsNot Nothing Then
                    DS.Dispose()
                End If
            End If

            arr = True
sair:
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the reader and connection on every exit, including the GoTo and exception
            ' paths; in the web branch both stay Nothing.
            If dr IsNot Nothing Then
                dr.Close()
            End If
            If conn IsNot Nothing Then
                conn.Close()
            End If
        End Try
        Return arr
    End Function

    ''' <summary>
    ''' Copies purchase prices onto imported products. For each product code from
    ''' Seleciona_Produtos_Importacao_Ajuste_Preco_Compra on strConn, it reads Preço Compra for that
    ''' product and Loja on Config.ConexaoDados. When the price is non-blank, it writes it through
    ''' Preco_Compra_Atualiza_Importacao_Caixa on Config.ConexaoDadosLocal. strConn supplies only
    ''' the product list.
    ''' </summary>
    Public Function atualizaCustoCompraProduto(ByVal strConn As String, ByVal Loja As String, _
        Optional ByVal tratarErro As Boolean = True) As Boolean

        Dim arr As Boolean = False
        Dim connNFeImportacao As SqlConnection
        Dim reader As SqlDataReader

        Try

            connNFeImportacao = New SqlConnection(strConn)
            connNFeImportacao.Open()
            Dim commandSelect As New SqlCommand("Execute Seleciona_Produtos_Importacao_Ajuste_Preco_Compra", connNFeImportacao)
            reader = commandSelect.ExecuteReader
            ' Column 0 of each row is used as the product code.
            Do While reader.Read()
                If CampoOptional(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "Execute EstoqueSelectProduto " & _
                    C_numCampo(reader(0), False) & _
                    "," & C_numCampo(Loja, False), False, False, "Preço Compra") = True Then
                    ' The price is read from Retorno1 after CampoOptional succeeds; a blank price
                    ' skips the product without failing.
                    If Trim(Me.Retorno1) <> "" Then
                        ' Procedure order is price, product, store.
                        If DBUtil.QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, _
                            "Execute Preco_Compra_Atualiza_Importacao_Caixa " & _
                            C_numCampo(Me.Retorno1, False) & "," & C_numCampo(reader(0), False) & "," & C_numCampo(Loja, False), False, True, False) = False Then
                            arr = False
                            GoTo sair
                        End If
                    End If
                End If
            Loop
            arr = True
sair:
        Catch ex As Exception
            ' With tratarErro True the error is shown and False is returned; with False it is
            ' rethrown for the caller, after Finally closes the connection.
            If tratarErro = True Then
                MsgBox(ex.Message)
            Else
                Throw ex
            End If
        Finally
            If connNFeImportacao.State = ConnectionState.Open Then
                connNFeImportacao.Close()
            End If
        End Try
        Return arr
    End Function

    ''' <summary>
    ''' Writes off stock for the products grouped in the local database. Each row from
    ''' Baixa_Estoque_Seleciona_Produtos_Agrupados is deducted through VerificaBaixaEstoque on
    ''' strServer and only then marked done locally with Baixa_Estoque_True_Agrupados, by product,
    ''' terminal and print location. Because marking follows the deduction, a row whose deduction
    ''' fails stays unmarked; the loop stops there, and rows already handled stay marked.
    ''' </summary>
    Public Function SelectProdutosParaBaixarEstoque(ByVal strLocal As String, _
            ByVal strServer As String, ByVal Loja As String, ByVal TemWEB As Boolean, _
            Optional ByVal EstoqueOnline As Boolean = False, Optional ByVal tratarErro As Boolean = True) As Boolean

        Dim arr As Boolean = False

        Dim connLocal As SqlConnection
        Dim commandSelect As SqlCommand
        Dim reader As SqlDataReader

        Try
            connLocal = New SqlConnection(strLocal)
            connLocal.Open()

            commandSelect = New SqlCommand("Execute Baixa_Estoque_Seleciona_Produtos_Agrupados", connLocal)
            reader = commandSelect.ExecuteReader


            Do While reader.Read()
                ' The row's own Data Caixa is passed, and Composição is converted with
                ' C_boolCampo. EstoqueOnline and TemWEB come from the caller; the other flags are
                ' fixed.
                If VerificaBaixaEstoque(strServer, False, reader("Código Produto"), reader("Quantidade"), _
                    reader("Nº Terminal").ToString, reader("Local Impressão").ToString, Loja, _
                    False, TemWEB, reader("Data Caixa"), True, False, EstoqueOnline, _
                    C_boolCampo(reader("Composição"), False), False, True) = False Then
                    ' Every exit closes the reader and connection explicitly, and the Finally
                    ' block also closes them.
                    reader.Close()
                    connLocal.Close()
                    arr = False
                    GoTo sair
                End If
                Dim Comando As String = "Execute Baixa_Estoque_True_Agrupados "
                Comando = Comando & crtNumero(reader("Código Produto").ToString)
                Comando = Comando & "," & crtNumero(reader("Nº Terminal").ToString)
                Comando = Comando & "," & crtTexto(reader("Local Impressão").ToString)
                ' The marking runs through InserirAtualizaRegistro with strLocal while the reader
                ' is still open on connLocal.
                If InserirAtualizaRegistro(strLocal, Comando, False) = False Then
                    reader.Close()
                    connLocal.Close()
                    arr = False
                    GoTo sair
                End If


            Loop
            reader.Close()
            connLocal.Close()

            arr = True
sair:
        Catch ex As Exception
            If tratarErro = True Then
                MsgBox(ex.Message)
            Else
                Throw ex
            End If
        Finally
            If reader IsNot Nothing Then
                reader.Close()
            End If
            If connLocal IsNot Nothing Then
                connLocal.Close()
            End If
        End Try
        Return arr
    End Function

    ''' <summary>
    ''' Writes off stock for the items of one order closure. PEDIDO_LISTAR_ITENS_BAIXA_ESTOQUE lists
    ''' the items on the server, and each goes through VerificaBaixaEstoque with dataCaixa as the
    ''' cash date. After all items succeed, PEDIDO_ITEM_ESTOQUE runs once for the whole closure. The
    ''' first failed item ends the loop before that final call, so no closure-level update is made.
    ''' </summary>
    Public Function SelectProdutosParaBaixarEstoquePedidoVenda(ByVal strServer As String, _
            ByVal Loja As String, ByVal numeroFechamento As Long, ByVal dataCaixa As Date) _
                        As Boolean


        Dim arr As Boolean = False

        Dim connServer As SqlConnection
        Dim commandSelect As SqlCommand
        Dim reader As SqlDataReader

        Try
            connServer = New SqlConnection(strServer)
            connServer.Open()
            Dim comando As String
            ' Unlike the other commands in this class, this query passes store and closure number
            ' as SQL parameters, both sent as strings.
            comando = "Execute [dbo].[PEDIDO_LISTAR_ITENS_BAIXA_ESTOQUE] @Loja, @NumeroFechamento"
            commandSelect = New SqlCommand(comando, connServer)
            commandSelect.Parameters.AddWithValue("@Loja", Loja.ToString)
            commandSelect.Parameters.AddWithValue("@NumeroFechamento", numeroFechamento.ToString)
            reader = commandSelect.ExecuteReader
            Do While reader.Read()

                ' TemWEB is taken from Config, not a parameter, and EstoqueOnline and composition
                ' are fixed to False.
                If VerificaBaixaEstoque(strServer, False, reader("Código Produto"), reader("Quantidade"), _
                    reader("Nº Terminal"), reader("Local Impressão"), Loja, _
                    False, ClassesSelleRioNet.Configuracoes.Config.TemWEB, dataCaixa.ToString, True, False, False, False, False, True) = False Then
                    reader.Close()
                    connServer.Close()
                    arr = False
                    GoTo sair
                End If
            Loop

            ' numeroFechamento is appended as its plain digits, while Loja goes through crtNumero.
            comando = "EXECUTE dbo.[PEDIDO_ITEM_ESTOQUE] "
            comando = comando & numeroFechamento.ToString
            comando = comando & "," & crtNumero(Loja.ToString)
            If InserirAtualizaRegistro(strServer, comando, False) = False Then
                reader.Close()
                connServer.Close()
                arr = False
                GoTo sair
            End If


            reader.Close()
            connServer.Close()

            arr = True
sair:
        Catch ex As Exception
            ' Errors are logged and shown through GravaLogErro under the name classeFuncoesGerais
            ' and are not rethrown, so the result is False.
            cErro.GravaLogErro(ex, "classeFuncoesGerais", "", True)
        Finally
            If reader IsNot Nothing Then
                reader.Close()
            End If
            If connServer IsNot Nothing Then
                connServer.Close()
            End If
        End Try
        Return arr
    End Function

End Class
End Namespace
