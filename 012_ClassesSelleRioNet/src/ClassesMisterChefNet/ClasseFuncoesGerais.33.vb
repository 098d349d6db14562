' Builds printed tickets and runs stored procedures against sales data. imprimeTicket1a1 sends one
' item to one of three outputs: a label layout object, the text buffer TextoCaixaECF, or a spool
' text file whose lines carry numeric prefixes (997 advance, 998 cut, 999 end);
' PrintCartoesGerados writes a card list through the same spool-file scheme. The Ticket1a1ECF and
' TicketECF methods keep a per-terminal table of tickets queued for the ECF path, and
' imprimeTicket1a1 inserts into it. The other methods each build one EXECUTE statement from
' formatted arguments and return a Boolean, showing or logging errors instead of throwing.
Imports System.IO.Ports

Imports ClassesMisterChefNet.Utilidades
Imports System.Drawing.Imaging
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports Util.Conversoes.Converters
Imports System.Drawing.Drawing2D
Imports System.Web.Script.Serialization
Imports System.Runtime.Serialization.Formatters.Binary


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Prints one item as its own ticket and returns True once the output is handed off: to the
    ''' label object, to TextoCaixaECF, or to a written spool file. Every early Exit Function and
    ''' every caught exception leaves the default result False. itemAtual and itensTotal are joined
    ''' into the "n/total" item text, and on the ECF path itemAtual is also used as the ticket
    ''' number, so there it must convert with CInt.
    ''' </summary>
    Public Function imprimeTicket1a1(ByVal conn As String, ByVal ponto As String, ByVal ini As String, ByVal terminal As String, ByVal produto As String, ByVal qtde As String, ByVal cupom As String, ByVal operador As String, ByVal recebimento As Boolean, ByVal obs As String, ByVal itemAtual As String, itensTotal As String) As Boolean
        'A funçao: imprimeTicket1a1 será responsável pela impressao no estilo TICKET 1 A 1
        Dim ret1 As String = ""
        Dim cabecalho4 As String = ""
        Dim rodape As String = ""
        Dim corte As String = ""
        Dim CaracterCorte As String = ""
        Dim NomeComputadorImpressao As String = ""
        Dim ControleImpressao As String = ""
        Dim ArqSpoolW As String = ""
        Dim destinoZebra As String = ""
        Try
            'begin do IF
            If Util.ConfigFile.Ler("IMPRESSORA CODIGO BARRAS", "Ticket1a1", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                ' The barcode branch stamps only the time; the text branch below uses day, month,
                ' year and time.
                rodape = Format(Now, "HH:mm:ss")
                Dim modeloZpl As String = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA CODIGO BARRAS", "Modelo", "", "C:\ms\misterchefnet\misterchefnet.ini")
                ' A model name containing "LB" in any case takes the label-layout object, which
                ' builds its own output, so the method returns before any spool file is made.
                If modeloZpl.ToUpper().Contains("LB") Then

                    Dim goImpZplLB As New ImpressoraCodigoBarrasBematechLB1000

                    goImpZplLB.nomeProduto = produto
                    goImpZplLB.observacao = obs
                    goImpZplLB.quantidade = qtde
                    goImpZplLB.textoItem = "ITEM " + itemAtual + "/" + itensTotal
                    goImpZplLB.rodape = rodape
                    goImpZplLB.MontarLayoutEtiqueta("Ticket1a1", "C:\ms\misterchefnet\misterchefnet.ini", False)
                    Return True

                End If

                ' Overwriting ponto makes every later ini lookup here and the spool destination
                ' below read the barcode printer's section instead of the caller's production
                ' point.
                ponto = "CODIGO BARRAS"
                ' In this branch the header goes straight into ret1 and cabecalho4 stays empty, so
                ' prepending cabecalho4 later adds nothing.
                ret1 = MontaCabecalhoArquivoImpressao(ini, ponto, terminal)
                ret1 += ImpremeZebraProduto("BALCAO", Me.NomeTelaBalcao, qtde, produto, obs, itemAtual + "/" + itensTotal, rodape)

                ' Fixed cut line for the barcode printer; no advance or cut settings are read
                ' here.
                ret1 = ret1 + "99800" + vbCrLf

            Else 'Begin do ELSE

                'carrega a expandida e normal ja atualizadas
                If CarregaFonteImpressao(conn, ponto, ini, terminal) = False Then
                    ' The font load must succeed before the header is built, because Normal and
                    ' Expandido are joined into every body line below.
                    MsgBox("Ocorreu um erro ao ler as fontes da impressora!", MsgBoxStyle.YesNoCancel, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                'inicio do cabecalho! 
                cabecalho4 = MontaCabecalhoArquivoImpressao(ini, ponto, terminal)

                'monta data completa
                rodape = Format(Now, "dd/MM/yy HH:mm")

                'verifica se existe cabeçalho e retorno de linha
                If cabecalho4 = "" Then
                    ' An empty header means the ini section for this point could not be read, and
                    ' nothing is printed without it.
                    MsgBox("Ocorreu  um erro ao ler arquivo " & ini & " de impressão do ponto: " & ponto, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                'monta cabecalho do corpo (desconsiderando as 4 ultimas linhas em negrito)
                If Not Configuracoes.Config.Config_Vendas_Cabecalho_Pedido Then
                    ' When the order header option is off, a blank line replaces the separator and
                    ' store name.
                    ret1 = ret1 + Normal + Space(1) + vbCrLf
                Else
                    ret1 = ret1 + Normal + "========================================" + vbCrLf
                    ' The store name is cut to 32 characters and then fitted to a 40-column line.
                    ret1 = ret1 + Normal + Texto.fixo(Mid(Configuracoes.Config.ConfigNomeFantasia, 1, 32), 40, 2) + vbCrLf
                End If
                ret1 = ret1 + Normal + "========================================" + vbCrLf

                ' Quantity and product are joined with no separator and fitted to 20 columns in
                ' expanded font, half the 40 normal columns.
                ret1 = ret1 + Expandido + Texto.fixo(qtde + produto, 20, 1) + vbCrLf
                If recebimento = False Then
                    ' Without recebimento, the line shows the card number; with it, the cupom and
                    ' operator line appears only when a keyword is configured.
                    ret1 = ret1 + Normal + "Cartao: " + cupom + " Op: " + operador + vbCrLf
                Else

                    If Configuracoes.Config.Config_Balcao_Palavra_Chave_Ticket_1_a_1 <> "" Then
                        ' The configured keyword is cut to 16 characters so that "PC: " plus the
                        ' keyword fits the 20 expanded columns.
                        ret1 = ret1 + Expandido + "PC: " + Mid(Configuracoes.Config.Config_Balcao_Palavra_Chave_Ticket_1_a_1, 1, 16) + vbCrLf

                        ret1 = ret1 + Normal + "Cupom: " + cupom + " Op: " + operador + vbCrLf
                    End If
                End If
                ' The footer puts the date and time from rodape inside the ticket's separator
                ' line.
                ret1 = ret1 + Normal + "====Ticket==============" + rodape + "==" + vbCrLf

                Dim ExecutaTicketECF As Boolean = VerificaImprimirECF(False)
                Dim ImprimirRelatorioECF = Me.ImprimirRelatoriosNaImpressoraCaixa()

                ' When the ECF ticket is enabled and reports are not sent to the cashier printer,
                ' the ticket text is appended to TextoCaixaECF and no spool file is written.
                If ExecutaTicketECF = True And ImprimirRelatorioECF = False Then
                    Me.ConfiguracaoMrCHEF(False, False)

                    ' Only the counter screen, spelled with or without the accent, records the
                    ' ticket in the ECF table.
                    If UCase(Me.FrmVenda) = "BALCAO" Or UCase(Me.FrmVenda) = "BALCÃO" Then
                        ' The insert happens only when the lookup for this ticket and terminal
                        ' succeeds and the value read from Retorno1 right after it is empty; a
                        ' failed insert makes the method return False.
                        If CampoOptional(Configuracoes.Config.ConexaoDadosLocal, "SELECT * FROM [MISTERCHEFNET].[dbo].[Ticket 1a1 ECF] WHERE [Nº Ticket] = " + numero.banco(itemAtual, False) + " AND [Nº Terminal] = " + numero.banco(terminal, False), False, True, "Nº Ticket") Then
                            If Retorno1 = "" Then
                                If Not Me.Ticket1a1ECF_Insert(CInt(itemAtual), produto, obs, CInt(terminal)) Then
                                    Exit Function
                                End If
                            End If
                        End If
                    End If

                    ' ExpandidoECF receives the whole ticket text together with the current font
                    ' codes, and its result is added to any text already in TextoCaixaECF.
                    Me.TextoCaixaECF = TextoCaixaECF + Me.ExpandidoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, ret1, Me.Expandido, Me.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")

                    Dim qtdeSaltoLinha = Util.ConfigFile.Ler("ECF", "SaltoCorte", "3", "C:\ms\misterchefnet\misterchefnet.ini")
                    ' The loop runs from 0 to the setting inclusive, so the default of "3" appends
                    ' four blank lines before the return.
                    For i As Integer = 0 To CInt(qtdeSaltoLinha)
                        Me.TextoCaixaECF = TextoCaixaECF + Space(1) + vbCrLf
                    Next

                    Return True
                End If

                ''início do final do ticket e tabela
                ret1 = ret1 + "997" + MontaAvancoArquivoImpressao(ini, ponto, terminal) + vbCrLf
                'pega destino da impressao (compartilhado ou nome da maquina)
                corte = MontaCorteArquivoImpressao(ini, ponto, terminal)
                'finaliza a impressao, conforme retorno da funcao...
                If corte = "1" Then
                    'continuar
                    If CampoOptional(conn, "ImpressoraCaracteres " + Texto.banco(MontaModeloArquivoImpressao(ini, ponto, terminal), 0, False), False, False, "Corte Parcial") Then
                        ' The cut characters for the configured printer model are read from
                        ' Retorno1 right after the lookup and written after the "998" prefix.
                        CaracterCorte = Retorno1
                        ret1 = ret1 + "998" + CaracterCorte + vbCrLf
                    Else
                        MsgBox("Ocorreu um erro ao carregar o caracter de corte!", MsgBoxStyle.YesNoCancel, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If

            End If 'end do IF

            ret1 = ret1 + "999"   'termina impressao no excell (em notepad ficaria dentro de outra linha)

            '1 coloca cabecalho
            ret1 = cabecalho4 + ret1

            '2 grava arquivo
            NomeComputadorImpressao = Util.Computador.nome()

            '3 pega destino da impressao (compartilhado ou nome da maquina)
            destinoZebra = MontaDestinoArquivoImpressao(ini, ponto, terminal)
            '4 pegar nome do arquivo...
            ControleImpressao = ControleImpressaoRetornaNumero(NomeComputadorImpressao)

            ' The names are trimmed and compared without regard to case. A matching destination
            ' writes to the local spool folder; any other destination writes to the spool share on
            ' that machine. For computer CAIXA1 and control number 7 the file name is CAIXA17.txt.
            If Trim(UCase(destinoZebra)) = UCase(NomeComputadorImpressao) Then
                ArqSpoolW = "c:\ms\spool\" & NomeComputadorImpressao & ControleImpressao & ".txt"
            Else
                ArqSpoolW = "\\" & destinoZebra & "\spool\" & NomeComputadorImpressao & ControleImpressao & ".txt"
            End If

            ' Only when ValidaImpressao allows printing and the file write succeeds does this path
            ' return True; otherwise control falls to the end and the result stays False.
            If ValidaImpressao(True) = True AndAlso WriteFileIO(ArqSpoolW, ret1, True) Then
                Return True
            End If
            ''fim do arquivo

        Catch ex As Exception
            ' The exception is shown to the user and not rethrown, so the caller only sees False.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Marks one ticket of one terminal as printed through a stored procedure on the local
    ''' connection. It returns True only when the query succeeds, and shows a message on failure or
    ''' exception.
    ''' </summary>
    Public Function TicketECF_Atualiza_Impresso(ByVal NTicket As Integer, ByVal NTerminal As Integer) As Boolean
        Dim Retorno As Boolean = False
        Try
            ' Both integers are converted to strings and formatted as numbers, ticket first and
            ' terminal second, to match the procedure's argument order.
            Dim Query As String = "EXECUTE [Ticket_1a1_ECF_Atualiza_Impressos] " + numero.banco(CStr(NTicket), False) + "," + numero.banco(CStr(NTerminal), False)
            If QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, Query, False, True, False) = False Then
                MsgBox("Erro ao atualizar Ticket impresso!", MsgBoxStyle.Critical, "Bematech MisterChef")
                Exit Function
            End If
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Clears the queued ECF tickets for a terminal through a stored procedure on the local
    ''' connection; it returns False after any failure.
    ''' </summary>
    Public Function TicketECF_Limpa(ByVal NTerminal As Integer) As Boolean
        Dim Retorno As Boolean = False
        Try
            Dim Query As String = "EXECUTE [Ticket_1a1_ECF_Limpa] " + numero.banco(CStr(NTerminal), False)
            If QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, Query, False, True, False) = False Then
                MsgBox("Erro ao atualizar Ticket impresso!", MsgBoxStyle.Critical, "Bematech MisterChef")
                Exit Function
            End If
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Queues a ticket in the ECF table through a stored procedure. Arguments go in order: ticket,
    ''' product name, observation, a printed flag that is always False, then terminal. It returns
    ''' True only when the query runs.
    ''' </summary>
    Public Function Ticket1a1ECF_Insert(ByVal NTicket As Integer, ByVal NomeProduto As String, ByVal Obs As String, ByVal NTerminal As Integer) As Boolean
        Dim Retorno As Boolean = False
        Try
            Dim Query As String = "EXECUTE [Ticket_1a1_ECF_Insert] " & vbNewLine
            Query = Query + numero.banco(CStr(NTicket), False) + ","
            Query = Query + texto.banco(NomeProduto, 0, False) + ","
            Query = Query + texto.banco(Obs, 0, False) + ","
            Query = Query + CStr(booleano.banco(False)) + ","
            Query = Query + numero.banco(CStr(NTerminal), False)

            If QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, Query, False, True, False) = False Then
                MsgBox("Erro ao inserir [Ticket 1a1 ECF]", MsgBoxStyle.Critical, "Bematech MisterChef")
                Exit Function
            End If

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Queries the ticket and terminal pair through a stored procedure. It returns True when the
    ''' lookup succeeds and the value read from Retorno1 right after it is empty, and False when
    ''' that value is not empty. A failed lookup or an exception also gives False.
    ''' </summary>
    Public Function Ticket1a1ECF_TicketImpresso(ByVal NTicket As Integer, ByVal NTerminal As Integer) As Boolean
        Dim Retorno As Boolean = False
        Try
            If CampoOptional(Configuracoes.Config.ConexaoDadosLocal, "EXECUTE [Ticket_1a1_ECF_Select_Ticket_Terminal] " + numero.banco(CStr(NTicket), False) + "," + numero.banco(CStr(NTerminal), False), False, True, "Nº Ticket") Then
                If Retorno1 = "" Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "Bematech MisterChef")
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Runs the counter pending-item procedure for a terminal and a destination table, returning
    ''' True only when the statement succeeds.
    ''' </summary>
    Public Function BalcaoArrumaPendente(ByVal strConn As String, ByVal Terminal As String, ByVal MesaDestino As String) As Boolean
        Dim tmp_sql As String
        BalcaoArrumaPendente = False
        Try
            ' The terminal is passed negated, so terminal "3" goes to the procedure as -3; a
            ' non-numeric terminal is handled by CDbl2 before the sign flip.
            tmp_sql = "Execute Balcao_Arruma_Pendente " + Formata_Numerico_Dados(CStr(-CDbl2(Terminal))) + "," + Formata_Numerico_Dados(MesaDestino)
            If InserirAtualizaRegistro(strConn, tmp_sql, False) = False Then
                BalcaoArrumaPendente = False
                Exit Function
            Else
                BalcaoArrumaPendente = True
            End If
        Catch ex As Exception
            ' Errors are shown and also logged, and the result stays False.
            MontaMsgErro(ex.Message, True) : MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces a product on an existing sales line with a new code, name, price and tax settings
    ''' through one stored procedure. The statement order differs from the parameter order: table,
    ''' old code, terminal, line number (Inteiro), new code, product, price, printer, service flag,
    ''' consumacao flag, tax, point, tribute, credit. Loja is accepted but not sent.
    ''' </summary>
    Public Function AlteraProdutoMovimentacao(ByVal Conn As String, ByVal Mesa As String, ByVal CodigoNovo As String, ByVal CodigoAntigo As String, ByVal Inteiro As String, ByVal Terminal As String, ByVal Loja As String, ByVal Produto As String, ByVal Impressora As String, ByVal Servico As Boolean, ByVal Consumacao As String, ByVal Imposto As String, ByVal Ponto As String, ByVal Tributo As String, ByVal Credito As String, ByVal Preco As String) As Boolean
        Dim tmp_sql As String = ""
        AlteraProdutoMovimentacao = False
        Try
            tmp_sql = "Execute Vendas_Geral_Update_Produto "
            tmp_sql = tmp_sql + Formata_Numerico_Dados(Mesa)
            tmp_sql = tmp_sql + "," + Formata_Numerico_Dados(CodigoAntigo)
            tmp_sql = tmp_sql + "," + Formata_Numerico_Dados(Terminal)
            tmp_sql = tmp_sql + "," + Formata_Numerico_Dados(Inteiro)
            tmp_sql = tmp_sql + "," + Formata_Numerico_Dados(CodigoNovo)
            tmp_sql = tmp_sql + "," + Formata_Texto_Dados(Produto)
            tmp_sql = tmp_sql + "," + Formata_Numerico_Dados(Preco)
            tmp_sql = tmp_sql + "," + Formata_Texto_Dados(Impressora)
            tmp_sql = tmp_sql + "," + CStr(Formata_Booelano_Dados(Servico))
            ' Consumacao arrives as text and goes through CBool, so "True", "False" or numeric
            ' text work; other text throws and is logged, and the result stays False.
            tmp_sql = tmp_sql + "," + CStr(Formata_Booelano_Dados(CBool(Consumacao)))
            tmp_sql = tmp_sql + "," + Formata_Numerico_Dados(Imposto)
            tmp_sql = tmp_sql + "," + Formata_Numerico_Dados(Ponto)
            tmp_sql = tmp_sql + "," + Formata_Texto_Dados(Tributo)
            tmp_sql = tmp_sql + "," + Formata_Numerico_Dados(Credito)
            If InserirAtualizaRegistro(Conn, tmp_sql, False) = True Then
                AlteraProdutoMovimentacao = True
            Else
                AlteraProdutoMovimentacao = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message(), True) : MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Changes the quantity of one sales line. Arguments are sent as table, code, line count, new
    ''' quantity, point, credit, and the original quantity last, so the procedure receives both
    ''' values.
    ''' </summary>
    Public Function VendaEditaQuantidade(ByVal StringConnR As String, ByVal arzMesa As String, ByVal arzCodigo As String, ByVal arzQuantidade As String, ByVal arzCount As String, ByVal arzPonto As String, ByVal arzCredito As String, ByVal orgQuantidade As String) As Boolean
        Dim tmp_sql As String
        VendaEditaQuantidade = False
        Try
            tmp_sql = "Execute Vendas_Geral_Troca_Qtde "
            tmp_sql = tmp_sql & crtNumero(arzMesa)
            tmp_sql = tmp_sql & "," & crtNumero(arzCodigo)
            tmp_sql = tmp_sql & "," & crtNumero(arzCount)
            tmp_sql = tmp_sql & "," & crtNumero(arzQuantidade)
            tmp_sql = tmp_sql & "," & crtNumero(arzPonto)
            tmp_sql = tmp_sql & "," & crtNumero(arzCredito)
            tmp_sql = tmp_sql & "," & crtNumero(orgQuantidade)
            ' The result is exactly the execution result; the procedure is run with the same flags
            ' as the ECF table calls.
            If QueryExecuteBD(StringConnR, tmp_sql, False, True, False) = True Then
                VendaEditaQuantidade = True
            Else
                VendaEditaQuantidade = False
            End If
        Catch ex As Exception
            ' KeyBloqueado(False) is called before the message on an exception, and the result
            ' stays False.
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    '----------------------------------------------------------------------------
    Public Function DesbloqueiaCliente(ByVal StrConn As String, ByVal Codigo_Cliente As String, ByVal Bloquear As Boolean, ByVal Motivo As String, ByVal Operador As String, ByVal Loja As String) As Boolean
        Dim SQLQuery As String = ""
        DesbloqueiaCliente = False
        Try
            SQLQuery = "Execute Bloqueia_Desbloqueia_Cliente "
            SQLQuery = SQLQuery & Formata_Numerico_Dados(Codigo_Cliente)
            SQLQuery = SQLQuery & "," & Formata_Numerico_Dados(Loja)
            SQLQuery = SQLQuery & "," & Formata_DataHora_Dados_ST(CStr(Now))
            SQLQuery = SQLQuery & "," & Formata_Texto_Dados(Operador)
            SQLQuery = SQLQuery & "," & CStr(Formata_Booelano_Dados(Bloquear))
            SQLQuery = SQLQuery & "," & Formata_Texto_Dados(Motivo)

            If InserirAtualizaRegistro(StrConn, SQLQuery, Config.TemWEB) = True Then
                DesbloqueiaCliente = True
            Else
                DesbloqueiaCliente = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True) : MontaInsertErro(ex.Message)
        End Try
    End Function

    '----------------------------------------------------------------------------
    Public Function PrintCartoesGerados(ByVal StrConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal TipoTela As String, ByVal PassouPortaria As Integer) As Boolean
        Dim Impr_ArquivoSpoolW As String
        Dim ImpressaoData As String
        Dim ImpressaoControle As String
        Dim ImpressaoMaquina As String
        Dim ImpressaoCorteString As String
        Dim ImpressaoCorte As String
        Dim Impr_CabecalhoString As String
        Dim sqlCartao As String = ""
        Dim sqlNome As String = ""
        Dim dsSQL As DataSet

        PrintCartoesGerados = False

        Try
            'Montando a String de Impressao
            Impr_CabecalhoString = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Config.TerminalNumero)
            ' The font load runs before any font codes are joined, because Normal and Expandido
            ' appear on every line; its result is not checked here, only the header.
            CarregaFonteImpressao(StrConn, PontoProducao, ArquivoINI, Config.TerminalNumero) 'carrega a expandida e normal ja atualizadas
            'verifica se existe cabecalho não permitindo que a impressao seja enviada sem cabecalho
            If Impr_CabecalhoString = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, CStr(3), "Erro de impressora")
                Exit Function
            End If

            'monta cabecalho do corpo (desconsiderando as 4 ultimas linhas em negrito)
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & "========================================" & PulaLinhaImpressao

            ' Only 0 and 1 add a title line; any other value prints the list with no title.
            Select Case PassouPortaria
                Case 0
                    Impr_CabecalhoString = Impr_CabecalhoString & Normal & "            CARTOES GERADOS             " & PulaLinhaImpressao
                Case 1
                    Impr_CabecalhoString = Impr_CabecalhoString & Normal & "    CARTOES REGISTRADOS NA PORTARIA     " & PulaLinhaImpressao
            End Select
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & "========================================" & PulaLinhaImpressao
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & " " & PulaLinhaImpressao
            Impr_CabecalhoString = Impr_CabecalhoString & Expandido & Format(Now, "dd/MM/yyyy HH:mm") & PulaLinhaImpressao
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & " " & PulaLinhaImpressao
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & "CARTAO          NOME                    " & PulaLinhaImpressao
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & "======          ====                    " & PulaLinhaImpressao

            Dim Total As String = CStr(0)
            Dim i As Integer
            dsSQL = New DataSet
            ' The same PassouPortaria value filters the cards returned, so the title and the rows
            ' match.
            dsSQL = RetornaDataSet(StrConn, "Execute Cartoes_Gerados_Seleciona " + Formata_Numerico_Dados(CStr(PassouPortaria)), False, True)
            For i = 0 To dsSQL.Tables(0).Rows.Count - 1

                ' Null card or name columns print as blank fields instead of throwing on the CStr
                ' conversion.
                If Not IsDBNull(dsSQL.Tables(0).Rows(i)("Cartão")) Then
                    sqlCartao = CStr(dsSQL.Tables(0).Rows(i)("Cartão"))
                Else
                    sqlCartao = ""
                End If
                If Not IsDBNull(dsSQL.Tables(0).Rows(i)("Nome Cliente")) Then
                    sqlNome = CStr(dsSQL.Tables(0).Rows(i)("Nome Cliente"))
                Else
                    sqlNome = ""
                End If

                ' The card takes 13 columns, then 3 spaces, then the name in 24 columns, filling
                ' the 40-column line.
                Impr_CabecalhoString = Impr_CabecalhoString & Normal & Formata_Texto_Fixo(sqlCartao, 13, 1) & "   " & Formata_Texto_Fixo(sqlNome, 24, 1) & PulaLinhaImpressao
                ' Total counts the printed rows, so it equals the row count of the first table;
                ' with no rows it prints 0.
                Total = CStr(CDbl2(Total) + 1)
            Next

            Impr_CabecalhoString = Impr_CabecalhoString & Normal & " " & PulaLinhaImpressao
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & "========================================" & PulaLinhaImpressao
            Impr_CabecalhoString = Impr_CabecalhoString & Expandido & "TOTAL: " & Formata_Texto_Fixo(FormatNumber((Total), 0), 13, 3) & PulaLinhaImpressao
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & "========================================" & PulaLinhaImpressao
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & "        SISTEMA BEMATECH MISTERCHEF         " & PulaLinhaImpressao
            Dim sqlTextoVersao As String = "V." & Config.ConfigTextoVersao
            Impr_CabecalhoString = Impr_CabecalhoString & Normal & "==========================" & sqlTextoVersao & "===" & PulaLinhaImpressao

            ' Unlike the ticket method, the advance is read straight from the ini section with a
            ' default of 8.
            Impr_CabecalhoString = Impr_CabecalhoString & "997" & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao

            'continuar
            ImpressaoCorteString = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)

            If ImpressaoCorteString = "1" Then
                ' The cut characters for the configured model, with a default model when none is
                ' set, are read from Retorno1 right after the lookup succeeds; a failed lookup
                ' aborts with False.
                If ProcuraCampos1("Corte Parcial", StrConn, "ImpressoraCaracteres " & Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), False) = True Then
                    ImpressaoCorte = Retorno1
                    Impr_CabecalhoString = Impr_CabecalhoString + "998" + ImpressaoCorte + PulaLinhaImpressao
                Else
                    MontaMsgBox("Erro ao carregar o caracter de corte.", CStr(3), Config.paf_nome)
                    Exit Function
                End If
            End If

            Impr_CabecalhoString = Impr_CabecalhoString + "999" 'termina impressao no excell (em notepad ficaria dentro de outra linha)

            '2ª grava arquivo
            ImpressaoData = Config.ConsultaNomePC()

            '3ª pega destino da impressao (compartilhado ou nome da maquina)
            ImpressaoMaquina = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC(), ArquivoINI)

            '4ª pegar nome do arquivo...
            ImpressaoControle = ControleImpressaoRetornaNumero(ImpressaoData)

            ' The configured machine is trimmed and upper-cased, then compared with this PC's
            ' name; a match writes to the local spool folder and anything else writes to that
            ' machine's spool share.
            If Trim(UCase(ImpressaoMaquina)) = Config.ConsultaNomePC() Then
                Impr_ArquivoSpoolW = "C:\Ms\Spool\" & ImpressaoData & ImpressaoControle & ".txt"
            Else
                Impr_ArquivoSpoolW = "\\" & ImpressaoMaquina & "\Spool\" & ImpressaoData & ImpressaoControle & ".txt"
            End If
            ' A refusal from ValidaImpressao returns False with no message; a failed write shows
            ' the machine name and the stored error text.
            If ValidaImpressao(True) = False Then
                Exit Function
            ElseIf Util.FileIO.Grava_Arquivo_Texto(Impr_ArquivoSpoolW, Impr_CabecalhoString) = False Then
                MontaMsgBox("Erro ao tentar imprimir no computador: " & ImpressaoMaquina & vbCr & MENSAGEM_ERRO, CStr(3), Config.paf_nome)
                Exit Function
            End If
            'fim do arquivo
            PrintCartoesGerados = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True) : MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks through a stored procedure whether the client already has a delivery order on the
    ''' given table. The result starts as True and becomes False only when the lookup of the "Mesa"
    ''' field fails, so an exception leaves it True.
    ''' </summary>
    Public Function VerificaClienteTemPedido(ByVal StrConn As String, ByVal Mesa As String, ByVal Cliente As String) As Boolean
        Dim tmp_sql As String
        VerificaClienteTemPedido = True
        Try
            tmp_sql = "Execute Verifica_Pedido_Cliente_Entrega " + Formata_Numerico_Dados(Mesa) + "," + Formata_Numerico_Dados(Cliente)
            If ProcuraCampos1("Mesa", StrConn, tmp_sql, False) = False Then
                VerificaClienteTemPedido = False
                Exit Function
            Else
                VerificaClienteTemPedido = True
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
End Namespace
