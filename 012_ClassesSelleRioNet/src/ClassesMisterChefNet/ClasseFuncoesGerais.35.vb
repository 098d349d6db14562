' Holds sales-counter helpers that compute a payment due date through a stored procedure, convert
' fraction quantity text to decimal-comma text, and build and spool text print jobs.
' ValidaImpressoBoquetaECF calls MontaTextoBoquetaFiscal once for each enabled production point
' and appends each returned block to the shared field TextoBoquetaBalcaoFiscal. It then wraps the
' result with an INI-derived header and the 997/998/999 trailer lines and writes it as a .txt file
' into a local or network Spool folder. ImprimeValetesEstacionamento uses the same header, trailer
' and spool path for a parking-valet ticket. Every method catches exceptions, shows and logs the
' message, and returns whatever result was set by then.
Imports Util.Conversoes.Converters
Imports Util.Criptografia.Criptografia
Imports Util.FileIO.Strings
Imports Util.FileIO
Imports ClassesMisterChefNet.Geradores.Geradores
Imports System.Windows.Forms
Imports System.Security.Cryptography
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Collects the production-point text between the appends in ValidaImpressoBoquetaECF. It is
    ''' set to Nothing only after the spool file is written. When UsandoECF is True, ValidaImpressao
    ''' returns False or the write fails, the text stays in this field after the call.
    ''' </summary>
    Public TextoBoquetaBalcaoFiscal As String

    ''' <summary>
    ''' Returns the due date as text: today plus the number of days that
    ''' Conciliacao_Seleciona_Data_Vcto finds for the payment type, card flag and store. For a card
    ''' whose second returned value is true, the days count from DataCaixa instead. For example, a
    ''' Retorno1 of 30 adds 30 days to today, or to DataCaixa when that flag applies.
    ''' </summary>
    Public Function ProcuraDataVencimento(ByVal strConn As String, ByVal TipoPagamento As String, ByVal Cartao As Boolean, ByVal Loja As String, ByVal TemWebService As Boolean, ByVal DataCaixa As String) As String

        '**************************************************************************************************
        '************função para procurar a data de vencimento conforme tipo de cartão************************
        '***************************************************************************************************
        Dim DataVencimeto As Date
        Dim MsgBox1 As String
        Dim Comando As String

        ' The empty string is the result when the lookup finds nothing or an exception is caught
        ' before any date is assigned.
        ProcuraDataVencimento = ""

        Try
            Comando = "Execute Conciliacao_Seleciona_Data_Vcto "
            Comando = Comando & Formata_Texto_Dados(TipoPagamento)
            Comando = Comando & "," & Formata_Booelano_Dados(Cartao)
            Comando = Comando & "," & Formata_Numerico_Dados(Loja)

            ' Only card lookups pass a message text to ProcuraCampoBD; non-card lookups pass an
            ' empty one.
            If Cartao = False Then
                MsgBox1 = ""
            Else
                MsgBox1 = "Fechar Data Caixa"
            End If

            ' Retorno1 (the day count) and Retorno2 (a true/false flag) are read right after this
            ' call returns True, so nothing that could change them may run in between.
            If ProcuraCampoBD("No Dias", MsgBox1, strConn, Comando, TemWebService) = True Then
                ' DateValue drops the time of day, so whole days are added; the Date is turned
                ' into text by the implicit Date-to-String conversion of the String result.
                DataVencimeto = DateValue(Now)
                ProcuraDataVencimento = DateAdd(DateInterval.Day, CDbl2(Retorno1), DataVencimeto)
                If Cartao = True Then
                    If CBoolMister(Retorno2) = True Then
                        ' An unparseable DataCaixa throws here and goes to the Catch, so the
                        ' today-based value already assigned above is what gets returned.
                        ProcuraDataVencimento = DateAdd(DateInterval.Day, CDbl2(Retorno1), DateValue(DataCaixa))
                    End If
                End If
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Maps fraction text to a decimal-comma string by exact match only; anything else, including
    ''' "0,5", "1.5" or an empty string, is returned unchanged.
    ''' </summary>
    Public Function ConverteQTDE(ByVal Qtde As String, ByVal PrimeiroTerco As Boolean) As String

        ConverteQTDE = ""

        Try
            Select Case Qtde
                Case "1/2"
                    ConverteQTDE = "0,5"
                Case "1/4"
                    ConverteQTDE = "0,25"
                ' If one unit is split into thirds, with one call where PrimeiroTerco is True and
                ' two where it is False, the parts are 0,334 + 0,333 + 0,333 = 1,000. The caller
                ' decides which item gets the flag.
                Case "1/3", "0,33"
                    'aqui distribui a dízima do terço, dois primeiro itens da ordem de pedidos, recebe 0,34 
                    'os terceiros itens, em diante, recebem 0,33 quando um mesmo produto tem terço
                    If PrimeiroTerco Then
                        ConverteQTDE = "0,334"
                    Else
                        ConverteQTDE = "0,333"
                    End If
                ' 0,666 pairs with a 0,334 third to total exactly 1,000.
                Case "2/3", "0,66"
                    ConverteQTDE = "0,666"
                Case "3/4"
                    ConverteQTDE = "0,75"
                Case Else
                    ConverteQTDE = Qtde
            End Select

        Catch ex As Exception
            'desbloqueia o teclado
            KeyBloqueado(False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Prints the counter slips for each production point enabled in configuration, but only when
    ''' FrmVenda contains "Balcão" and the counter-print flag is set. Returns False when the cut
    ''' character cannot be found, the spool file cannot be written or an exception occurs.
    ''' Otherwise it returns True, including when nothing was printed.
    ''' </summary>
    Public Function ValidaImpressoBoquetaECF(ByVal Conn As String, ByVal Mesa As String, ByVal Terminal As String, ByVal Rotina As String, ByVal TipoTela As String) As Boolean
        Dim ConteudoImprimir As String
        Dim UsandoCorteParcial, CaracterCorte, DestinoImpressao, ArquivoImpressao, CorpoArquivo, NumeroImpressao, NomePC As String
        Try
            ValidaImpressoBoquetaECF = False

            EmBranco(TextoBoquetaBalcaoFiscal)

            'Se houver fonte a ser carregada, então a carrega
            If InStr(FrmVenda, "Balcão") > 0 Then
                ' Fonts are loaded once, for the CAIXA point, before any production-point block is
                ' built; the points below do not reload them.
                If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Fiscal Then
                    CarregaFonteImpressao(Conn, "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", Terminal)
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Bar_Fiscal Then
                        ' Each enabled point appends its block in a fixed order: BAR, COPA, COPA 2
                        ' to COPA 10, COZINHA, NENHUM. That is the order on the printout. A point
                        ' with no products returns Nothing and adds no text.
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "BAR", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa2_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA 2", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa3_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA 3", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa4_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA 4", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa5_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA 5", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa6_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA 6", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa7_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA 7", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa8_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA 8", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa9_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA 9", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Copa10_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COPA 10", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Cozinha_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "COZINHA", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    If Configuracoes.Config.Config_Boqueta_Imprimir_Balcao_Nenhum_Fiscal Then
                        TextoBoquetaBalcaoFiscal = TextoBoquetaBalcaoFiscal & MontaTextoBoquetaFiscal(Conn, Mesa, Terminal, "NENHUM", "C:\Ms\Misterchefnet\Misterchefnet.ini", Rotina, TipoTela)
                    End If
                    ' A spool file is written here only for non-ECF printing; with UsandoECF True
                    ' the collected text is left in the field.
                    If TextoBoquetaBalcaoFiscal.Trim <> "" And UsandoECF = False Then

                        ' The final file is the header, then the production blocks, then the
                        ' trailer lines. The trailer is 997 followed by the
                        ' MontaAvancoArquivoImpressao value, then optionally 998 followed by the
                        ' cut character, and 999 last.
                        CorpoArquivo = MontaCabecalhoArquivoImpressao("C:\Ms\Misterchefnet\Misterchefnet.ini", "CAIXA", Terminal)

                        ConteudoImprimir = "997" & MontaAvancoArquivoImpressao("C:\Ms\Misterchefnet\Misterchefnet.ini", "CAIXA", Terminal) & PulaLinhaImpressao

                        UsandoCorteParcial = MontaCorteArquivoImpressao("C:\Ms\Misterchefnet\Misterchefnet.ini", "CAIXA", Terminal)

                        ' A Corte value of "1" adds the 998 line. The cut character comes from
                        ' ImpressoraCaracteres for the CAIXA printer model, and a failed lookup
                        ' exits with False before anything is written.
                        If UsandoCorteParcial = "1" Then

                            'manda carregar caracter de corte
                            If ProcuraCampos1("Corte Parcial", Conn, "ImpressoraCaracteres " & Formata_Texto_Dados(MontaModeloArquivoImpressao("C:\Ms\Misterchefnet\Misterchefnet.ini", "CAIXA", Terminal)), False) = False Then
                                MontaMsgBox("Erro ao procurar o caracter de corte !", 3, Configuracoes.Config.paf_nome)
                                Exit Function
                            End If
                            ' Retorno1 is read right after ProcuraCampos1 succeeds, so nothing may
                            ' run in between.
                            CaracterCorte = Retorno1
                            'monta o arquivo
                            ConteudoImprimir = ConteudoImprimir & "998" & CaracterCorte & PulaLinhaImpressao
                        End If

                        ConteudoImprimir = ConteudoImprimir & "999"

                        TextoBoquetaBalcaoFiscal = CorpoArquivo & TextoBoquetaBalcaoFiscal & ConteudoImprimir

                        'Carrega variaveis de impressão conforme ponto de produção
                        NomePC = Configuracoes.Config.ConsultaNomePC()
                        'manda carregar a destino de impressao de spool
                        DestinoImpressao = MontaDestinoArquivoImpressao("C:\Ms\Misterchefnet\Misterchefnet.ini", "CAIXA", Terminal)
                        ' The file name joins the PC name and the number from
                        ' ControleImpressaoRetornaNumero. When the destination differs from this
                        ' PC (trimmed, case-insensitive), the file goes to that machine's Spool
                        ' share: destination SRV, PC CX1 and number 12 give \\SRV\Spool\CX112.txt.
                        ' Otherwise it goes to C:\Ms\Spool.
                        NumeroImpressao = ControleImpressaoRetornaNumero(NomePC)

                        '--------------grava arquivo texto-------------------------
                        If UCase(DestinoImpressao.Trim) <> UCase(NomePC.Trim) Then
                            'monta o arquivo no servidor
                            ArquivoImpressao = "\\" & DestinoImpressao & "\Spool\" & NomePC & NumeroImpressao & ".txt"
                        Else
                            ArquivoImpressao = "C:\Ms\Spool\" & NomePC & NumeroImpressao & ".txt"
                        End If

                        ' When ValidaImpressao(True) is False, nothing is written, the text stays
                        ' in the field, and the method still returns True.
                        If ValidaImpressao(True) Then
                            'grava o arquivo de impressao
                            If Util.FileIO.GravaArquivoTexto(ArquivoImpressao, TextoBoquetaBalcaoFiscal) Then
                                ' The field is cleared only after a successful write, so on a
                                ' failed write the text remains in it.
                                TextoBoquetaBalcaoFiscal = Nothing
                            Else
                                MontaMsgBox("Erro ao tentar imprimir no computador: " & DestinoImpressao & vbCr & MENSAGEM_ERRO, 3, Configuracoes.Config.paf_nome)
                                Exit Function
                            End If

                        End If
                    End If
                End If
            End If

            ' This line is also reached when the screen is not a counter screen or nothing was
            ' printed.
            ValidaImpressoBoquetaECF = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds one production point's slip text from the products that
    ''' Impresso_Boqueta_Seleciona_Produtos returns for the table or card number and the terminal.
    ''' The slip has a header, identification lines, an operator-and-terminal line, one line per
    ''' product with its note, and a version footer.
    ''' </summary>
    Public Function MontaTextoBoquetaFiscal(ByVal StrConn As String, ByVal Mesa As String, ByVal Terminal As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Rotina As String, ByVal TipoTela As String) As String

        Dim Descricao, Observacao, Quantidade, Operador As String
        Dim cont1 As Object
        Dim cont2 As Integer
        Dim Comando, TextoPonto As String
        Dim DsBuscaProdutos As DataSet
        Dim Comanda As String
        Dim TextoTerminal As String

        MontaTextoBoquetaFiscal = Nothing

        Try

            'busca os produtos da comanda para o ponto de produção, para montar o texto de impressao
            Comando = "Execute Impresso_Boqueta_Seleciona_Produtos "
            ' The procedure takes 18 positional arguments. Only table, terminal, production point,
            ' store, a False flag and a final True flag carry values, and their order must match
            ' the procedure's parameter list.
            Comando = Comando & Formata_Numerico_Dados(Mesa)
            Comando = Comando & "," & Formata_Numerico_Dados(Terminal)
            Comando = Comando & "," & Formata_Texto_Dados(PontoProducao)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            'Não envia por que o flag faz o serviço
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Numerico_Dados(ConfigLoja)

            'aqui é se reimprimir, mas FOOD SENSOR todos os itens  serão reimpressos
            Comando = Comando & "," & Formata_Booelano_Dados(False)

            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)
            Comando = Comando & "," & Formata_Texto_Dados(Nothing)

            'Aqui é se imprime produtos com checkout
            'Foi pedido para testar com produto fiscal e produto de boqueta que ficasse impresso sem checkout
            Comando = Comando & "," & Formata_Booelano_Dados(True)

            DsBuscaProdutos = RetornaDataSet(StrConn, Comando, False, True)

            ' With no products the method exits before the final assignment, so the result stays
            ' Nothing and the caller's concatenation adds nothing.
            If DsBuscaProdutos.Tables(0).Rows.Count = 0 Then
                Exit Function
            End If

            'carrega parametros da comanda
            If Configuracoes.Config.Config_Vendas_Cabecalho_Pedido Then

                TextoPonto = TextoPonto & Normal & "========================================" & PulaLinhaImpressao
                ' The store name is cut to 32 characters, then Formata_Texto_Fixo fits it to 40
                ' characters, the same length as the separator lines.
                TextoPonto = TextoPonto & Normal & Formata_Texto_Fixo(Mid(Configuracoes.Config.ConfigNomeFantasia, 1, 32), 40, 2) & PulaLinhaImpressao
            End If

            TextoPonto = TextoPonto & Normal & "========================================" & PulaLinhaImpressao

            ' The production point's title is read from the INI and fitted to 20 characters in
            ' expanded print.
            TextoPonto = TextoPonto & Expandido & Formata_Texto_Fixo(MontaNomeProducaoArquivoImpressao(ArquivoINI, PontoProducao, Terminal), 20, 2) & PulaLinhaImpressao

            'coloca só se for balcao o campo pedido, quando este não está em branco
            If TipoTela = "Balcão" And CupomTelaBalcao <> "" Then
                ' PENDENTE is printed only on the exact "Balcão" screen when CupomTelaBalcao is
                ' not empty, not on "Balcão Touch".
                TextoPonto = TextoPonto & Expandido & "      PENDENTE      " & PulaLinhaImpressao
            End If

            TextoPonto = TextoPonto & Normal & "========================================" & PulaLinhaImpressao

            ' Comanda is taken from the first row only and stays Nothing when null. A Nothing
            ' string compares equal to "" in VB, so no Entregar line is printed for it.
            If IsDBNull(DsBuscaProdutos.Tables(0).Rows(0).Item("Comanda")) = False Then
                Comanda = CStr(DsBuscaProdutos.Tables(0).Rows(0).Item("Comanda"))
            End If

            Select Case TipoTela
                Case "Mesa"
                    TextoPonto = TextoPonto & Expandido & "Mesa: " & Mesa & PulaLinhaImpressao
                    'aqui verifica se dar para entregar na mesa em entrada em cartão
                    'pega da comanda a entrada
                    If Configuracoes.Config.Config_Cartao_Entregar_NaMesa And CDbl2(Comanda) > 0 Then
                        ' Posicao prints only when the deliver-to-table option is on and Comanda
                        ' converts to a number above zero.
                        TextoPonto = TextoPonto & Expandido & "Posicao: " & Comanda & PulaLinhaImpressao
                    End If
                Case "Cartão"
                    TextoPonto = TextoPonto & Expandido & "Cartao: " & Mesa & PulaLinhaImpressao

                    If Configuracoes.Config.Config_Cartao_Entregar_NaMesa And Comanda <> "" Then
                        TextoPonto = TextoPonto & Expandido & "Entregar: " & Comanda & PulaLinhaImpressao
                    End If
                Case "Balcão", "Balcão Touch"

                    ' Counter screens print the coupon from Configuracoes.Config.CupomPgto rather
                    ' than the Mesa argument.
                    TextoPonto = TextoPonto & Expandido & "Cupom: " & Configuracoes.Config.CupomPgto & PulaLinhaImpressao
            End Select

            ' The exact "Balcão" screen uses the Operador column. Every other screen, including
            ' "Balcão Touch", prefers Nome Funcionário labelled Atend and falls back to Operador.
            ' If both are null, the operator text stays empty.
            If TipoTela = "Balcão" Then

                If IsDBNull(DsBuscaProdutos.Tables(0).Rows(0).Item("Operador")) = False Then
                    Operador = "Op: " & DsBuscaProdutos.Tables(0).Rows(0).Item("Operador")
                End If
            Else
                If IsDBNull(DsBuscaProdutos.Tables(0).Rows(0).Item("Nome Funcionário")) = False Then

                    Operador = "Atend: " & DsBuscaProdutos.Tables(0).Rows(0).Item("Nome Funcionário")

                ElseIf IsDBNull(DsBuscaProdutos.Tables(0).Rows(0).Item("Operador")) = False Then

                    Operador = "Op: " & DsBuscaProdutos.Tables(0).Rows(0).Item("Operador")

                End If

            End If

            ' Terminal numbers above 31 print as cash-register numbers offset by 31: terminal 33
            ' gives "Cx:2 ", while terminal 5 gives "Term:5 ".
            If CDbl2(Terminal) > 31 Then
                TextoTerminal = "Cx:" & CDbl2(Terminal) - 31 & " "
            Else
                TextoTerminal = "Term:" & Terminal & " "
            End If

            ' The operator text is cut to 17 characters and followed by the current time as
            ' dd/MM/yy HH:mm and the terminal label on one normal line.
            TextoPonto = TextoPonto & _
            Normal & Mid(Operador, 1, 17) & " " & _
            Format(Now, "dd/MM/yy HH:mm") & " " & _
            TextoTerminal & PulaLinhaImpressao


            'caso esteja na tela do balcao do caixa
            If TipoTela = "Balcão" And NomeTelaBalcao <> "" Then
                TextoPonto = TextoPonto & Normal & "Nome: " & NomeTelaBalcao & PulaLinhaImpressao

            End If

            TextoPonto = TextoPonto & Normal & "========================================" & PulaLinhaImpressao

            TextoPonto = TextoPonto & Expandido & "Qtde. Produto" & PulaLinhaImpressao
            TextoPonto = TextoPonto & Normal & "========================================" & PulaLinhaImpressao

            ' cont1 is the last row index; rows print in the order the procedure returns them.
            cont1 = DsBuscaProdutos.Tables(0).Rows.Count - 1

            For cont2 = 0 To cont1

                If IsDBNull(DsBuscaProdutos.Tables(0).Rows(cont2).Item("Quantidade")) Then
                    ' A null quantity prints as a plain 0, without the 6-character padding used
                    ' for the other quantities.
                    Quantidade = 0
                Else
                    Quantidade = Formata_Texto_Fixo(FormataQTDE(CStr(DsBuscaProdutos.Tables(0).Rows(cont2).Item("Quantidade"))), 6, -1)
                End If

                If IsDBNull(DsBuscaProdutos.Tables(0).Rows(cont2).Item("Nome Produto")) Then
                    Descricao = "SEM DESCRICAO"
                Else
                    Descricao = DsBuscaProdutos.Tables(0).Rows(cont2).Item("Nome Produto")
                End If

                'envia para a impressora código para impressão negrito + subitem

                TextoPonto = TextoPonto & Expandido & Quantidade & Descricao & PulaLinhaImpressao

                If IsDBNull(DsBuscaProdutos.Tables(0).Rows(cont2).Item("Observação")) = False Then
                    Observacao = DsBuscaProdutos.Tables(0).Rows(cont2).Item("Observação")
                Else
                    Observacao = ""
                End If

                ' A note prints on its own expanded line only when it is not blank.
                If Observacao.Trim <> "" Then
                    TextoPonto = TextoPonto & Expandido & Observacao & PulaLinhaImpressao
                End If

                ' A dashed separator follows the last row and every row whose Contador Inteiros
                ' differs from the next row's. For values 1, 1, 2 the dashes appear after the
                ' second and third rows, so rows with equal values stay together.
                If cont2 + 1 <= cont1 Then
                    If DsBuscaProdutos.Tables(0).Rows(cont2).Item("Contador Inteiros") <> DsBuscaProdutos.Tables(0).Rows(cont2 + 1).Item("Contador Inteiros") Then
                        TextoPonto = TextoPonto & Normal & "----------------------------------------" & PulaLinhaImpressao
                    End If
                Else
                    TextoPonto = TextoPonto & Normal & "----------------------------------------" & PulaLinhaImpressao
                End If

            Next

            ' The footer puts ConfigTextoVersao after a run of equals signs.
            TextoPonto = TextoPonto & _
            Normal & "===========================V." & _
            Configuracoes.Config.ConfigTextoVersao & "==" & PulaLinhaImpressao

            'mandada impressao de avanço de linha
            If UsandoECF = False Then
                ' Without ECF, two blank lines with the Normal prefix end the block. With ECF, the
                ' whole block first goes through ExpandidoECF with the ECF model and both print
                ' codes, then two blank lines are added without the Normal prefix.
                TextoPonto = TextoPonto & Normal & Space(1) & PulaLinhaImpressao
                TextoPonto = TextoPonto & Normal & Space(1) & PulaLinhaImpressao
            Else
                'aqui passa por uma funçao caso esteja sendo usado ECF para imprimir a mensagem na impressora fiscal
                TextoPonto = ExpandidoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, TextoPonto, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")

                TextoPonto = TextoPonto & Space(1) & PulaLinhaImpressao
                TextoPonto = TextoPonto & Space(1) & PulaLinhaImpressao

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' This is assigned after the Try, so a caught exception still returns the partial text
        ' built so far.
        MontaTextoBoquetaFiscal = TextoPonto

    End Function


    ''' <summary>
    ''' Prints a parking-valet ticket with the store name, prism and plate for one production point.
    ''' It reads that point's INI section "IMPRESSORA &lt;point&gt;" for advance, cut, printer model
    ''' and destination machine. Returns False when the header is empty, the cut character is not
    ''' found, the write fails or an exception occurs.
    ''' </summary>
    Public Function ImprimeValetesEstacionamento(ByVal strConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Prisma As String, ByVal Placa As String) As Boolean
        'esta função imprime o valete do estacionamento
        Dim CorpoArquivo, UsandoCorteParcial As String

        ImprimeValetesEstacionamento = False

        Try


            'MONTA CABEÇALHO
            CorpoArquivo = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Configuracoes.Config.TerminalNumero)

            'Carrega variaveis de impressão conforme ponto de produção
            CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, Configuracoes.Config.TerminalNumero)

            Dim ConteudoImprimir As String
            ' An empty header stops the method with False before any file is written.
            If CorpoArquivo = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                Exit Function
            End If
            ConteudoImprimir = Normal & "========================================" & PulaLinhaImpressao
            ConteudoImprimir = ConteudoImprimir & Expandido & Formata_Texto_Fixo(Mid(Configuracoes.Config.ConfigNomeFantasia, 1, 18), 20, 2) & PulaLinhaImpressao
            ConteudoImprimir = ConteudoImprimir & Normal & "========================================" & PulaLinhaImpressao
            ConteudoImprimir = ConteudoImprimir & Expandido & " SERVICO DE VALETES " & PulaLinhaImpressao
            ConteudoImprimir = ConteudoImprimir & Normal & "========================================" & PulaLinhaImpressao
            ' Prism and plate are upper-cased and fitted to 10 characters each.
            ConteudoImprimir = ConteudoImprimir & Expandido & "PRISMA..: " & Formata_Texto_Fixo(Prisma.ToUpper, 10, 1) & PulaLinhaImpressao
            ConteudoImprimir = ConteudoImprimir & Expandido & "PLACA...: " & Formata_Texto_Fixo(Placa.ToUpper, 10, 1) & PulaLinhaImpressao
            ConteudoImprimir = ConteudoImprimir & Normal & "=============BEMATECH MISTERCHEF==" & PulaLinhaImpressao

            ' Defaults when an INI key is missing: Avanco "8", Corte "0", Modelo "MECAF 402", and
            ' Maquina this PC's name.
            ConteudoImprimir = ConteudoImprimir & "997" & Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao

            UsandoCorteParcial = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)

            Dim CaracterCorte As String
            Dim CaracterCorteFinal As String = ""
            ' A Corte value of "1" adds the 998 line with the cut character found for the INI
            ' printer model; 999 is always the last line.
            If UsandoCorteParcial = "1" Then

                'manda carregar caracter de corte
                If ProcuraCampos1("Corte Parcial", strConn, "ImpressoraCaracteres " & Formata_Texto_Dados(Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte.", 3, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
                CaracterCorte = Retorno1
                'monta o arquivo
                CaracterCorteFinal = CaracterCorteFinal & "998" & CaracterCorte & PulaLinhaImpressao

            End If

            CaracterCorteFinal = CaracterCorteFinal & "999"

            'manda carregar a destino de impressao de spool
            Dim NumeroImpressao, NomePC, ArquivoImpressao, DestinoImpressao As String
            NomePC = Configuracoes.Config.ConsultaNomePC
            ' The section name is "IMPRESSORA " plus the point, so point CAIXA reads the section
            ' IMPRESSORA CAIXA.
            DestinoImpressao = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Configuracoes.Config.ConsultaNomePC, ArquivoINI)
            ' The local C:\Ms\Spool path is used only when the trimmed, upper-cased destination
            ' equals ConsultaNomePC exactly; any other value writes to that destination's Spool
            ' share.
            NumeroImpressao = ControleImpressaoRetornaNumero(NomePC)

            '--------------grava arquivo texto-------------------------
            If Trim(UCase(DestinoImpressao)) <> Configuracoes.Config.ConsultaNomePC Then

                'monta o arquivo no servidor
                ArquivoImpressao = "\\" & DestinoImpressao & "\Spool\" & NomePC & NumeroImpressao & ".txt"
            Else
                ArquivoImpressao = "C:\Ms\Spool\" & NomePC & NumeroImpressao & ".txt"
            End If

            ' The written content is header, ticket body and trailer, in that order. When
            ' ValidaImpressao(True) is False, no file is written and the method still returns
            ' True.
            If ValidaImpressao(True) Then
                'grava o arquivo de impressao
                If Util.FileIO.Grava_Arquivo_Texto(ArquivoImpressao, CorpoArquivo + ConteudoImprimir + CaracterCorteFinal) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & DestinoImpressao & vbCr & MENSAGEM_ERRO, 3, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

            End If

            ImprimeValetesEstacionamento = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

End Class
End Namespace
