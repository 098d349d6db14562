' Builds plain-text print jobs for production points and the till: free-text messages, deposit,
' payment, TEF and free-pass receipts, waiter calls and cash top-ups. Each builder calls
' CarregaFonteImpressao for its point before it concatenates the Normal, Expandido and
' PulaLinhaImpressao sequences. It then hands the body to CriarArquivoImpressao, which adds the
' INI header, the advance, optional cut and closing markers, and writes the file to the printer
' machine's Spool share or the local spool folder. Till receipts instead leave their text in the
' shared TextoCaixaECF when VerificaImprimirECF says this terminal prints on the ECF, and the
' caller prints it. The builders catch errors, show and log them, and return False; RetornaRGB
' fills the shared CorR, CorG and CorB fields from a colour string.
Option Strict Off
Option Explicit On

Imports Util.Impressao
Imports Util.FileIO
Imports Util.Excecoes
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports Util.DataTypes
Imports Util.Diretorios

Imports Util.Eventos
Imports ElroTor.Configuracoes
Imports Util.String
Imports ClassesMisterChefNet.Productions
Imports ClassesMisterChefNet.Configuracoes


Imports ElroTor

Imports ElroTor.Dal

Imports ElroTor.Models

Imports ElroTor.Models.Logistica.Comunicacao

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' CorR, CorG and CorB hold the red, green and blue components as text and are written in this
    ''' file only by RetornaRGB: "255" each when it starts, then the numbers it found.
    ''' </summary>
    Public CorR As String
    Public CorG As String
    Public CorB As String


#Region "Impressão"

    ''' <summary>
    ''' Prints a free-text message on a production point and writes its own spool file instead of
    ''' going through CriarArquivoImpressao. The file holds the INI header, a banner with the point
    ''' name, the table, the attendant, time and till, then the message wrapped at 40 columns and
    ''' the advance, cut and closing markers. Here the advance, cut flag and target machine are read
    ''' straight from the point's INI section. Returns False on blank text, a missing header, a
    ''' failed cut lookup or a failed write.
    ''' </summary>
    Public Function ImprimeTextoPontoProducao(ByVal Texto As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Mesa As Double, ByVal Atendente As String, ByVal Caixa As String) As Boolean
        Dim NomeArquivo As String
        Dim TextoArquivo As String
        Dim NomePCDestino As String
        Dim PartNumber As String
        Dim MaquinaImpressora As String
        Dim codigoBarra As String
        Dim CorteImpressora As String
        Try
            ' Set first so that every early Exit Function and the Catch report failure.
            ImprimeTextoPontoProducao = False

            '=== MONTA LINHAS DO PRODUTO E SEUS COMPLEMENTOS
            Dim mensagemAImprimir As String = Texto.Trim
            ' The text is trimmed first, so a message made only of spaces is rejected here before
            ' any file work.
            If mensagemAImprimir = "" Then
                MontaMsgBox("Texto da mensagem a enviar inexistente!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' The header is read with the configured terminal number, and an empty result aborts
            ' at the check below. CarregaFonteImpressao runs before any Normal or Expandido
            ' sequence is concatenated.
            TextoArquivo = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Configuracoes.Config.TerminalNumero)

            Call CarregaFonteImpressao(Configuracoes.Config.ConexaoDadosLocal, PontoProducao, ArquivoINI, Configuracoes.Config.TerminalNumero)

            If TextoArquivo = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                Exit Function
            End If

            TextoArquivo = TextoArquivo & Normal & "========================================" & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo(PontoProducao.ToUpper, 20, 2) & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Normal & "========================================" & PulaLinhaImpressao

            ' A Mesa of zero or below prints no table line, so messages not tied to a table pass
            ' 0.
            If Mesa > 0 Then
                TextoArquivo = TextoArquivo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("MESA: " & Mesa.ToString, 20, 1) & PulaLinhaImpressao
            End If

            ' The attendant is cut to 10 characters and left-aligned in a 10-wide field, which
            ' keeps the date and till on the same 40-column line; for example "Atendente01" prints
            ' as "Atendente0".
            TextoArquivo = TextoArquivo & Normal & Util.Conversoes.Converters.Formata_Texto_Fixo(String.Format("Atend: {0,-10} {1:dd/MM/yy HH:mm} Cx:{2}", Microsoft.VisualBasic.Left(Atendente, 10), Now, Caixa), 40, 1) & PulaLinhaImpressao

            TextoArquivo = TextoArquivo & Expandido & "====================" & PulaLinhaImpressao & PulaLinhaImpressao

            ' Each pass prints the remaining text fitted to 40 columns and then drops its first 40
            ' characters. A 95-character message prints as three lines: 95 leaves 55, 55 leaves
            ' 15, and 15 minus 40 is negative, so the text is cleared and the loop ends.
            While mensagemAImprimir <> String.Empty
                TextoArquivo = TextoArquivo & Normal & Util.Conversoes.Converters.Formata_Texto_Fixo(mensagemAImprimir, 40, 1) & PulaLinhaImpressao
                If (mensagemAImprimir.Length - 40) > 0 Then
                    mensagemAImprimir = Microsoft.VisualBasic.Right(mensagemAImprimir, (mensagemAImprimir.Length - 40))
                Else
                    mensagemAImprimir = ""
                End If
            End While

            TextoArquivo = TextoArquivo & Normal & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Expandido & "====================" & PulaLinhaImpressao

            ' The "997" line carries the point's Avanco value from the INI, or 8 when it is unset.
            TextoArquivo = TextoArquivo & "997" & Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao

            ' Corte "1" requests a cut. The cut characters come from ImpressoraCaracteres for the
            ' point's Modelo, read through ProcuraCampos1 and its Retorno1. Any other value,
            ' including the default 0, adds no "998" line.
            CorteImpressora = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)
            If CorteImpressora = "1" Then
                If Not ProcuraCampos1("Corte Parcial", Configuracoes.Config.ConexaoDadosLocal, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte.", 3, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
                PartNumber = Retorno1
                TextoArquivo = TextoArquivo & "998" & PartNumber & PulaLinhaImpressao
            End If

            ' "999" closes the job and is written without a trailing line break.
            TextoArquivo = TextoArquivo & "999"
            '===

            '=== GRAVA O ARQUIVO NO COMPUTADOR DESTINO
            NomePCDestino = Configuracoes.Config.ConsultaNomePC()
            ' Maquina defaults to this PC's name, so a point without that key spools locally.
            MaquinaImpressora = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArquivoINI)

            ' The file name is this PC's name followed by the number from
            ' ControleImpressaoRetornaNumero; PC2 and 15 give PC215.txt.
            codigoBarra = ControleImpressaoRetornaNumero(NomePCDestino)

            ' A different machine is reached through its Spool share by UNC path: Maquina "PC3" on
            ' PC "PC1" writes \\PC3\Spool\PC1<n>.txt. Otherwise the file goes to C:\Ms\Spool on
            ' this PC.
            If Trim(UCase(MaquinaImpressora)) <> Configuracoes.Config.ConsultaNomePC() Then
                NomeArquivo = "\\" & MaquinaImpressora & "\Spool\" & NomePCDestino & codigoBarra & ".txt"
            Else
                NomeArquivo = "C:\Ms\Spool\" & NomePCDestino & codigoBarra & ".txt"
            End If

            ' When ValidaImpressao returns False no file is written, yet the function still
            ' returns True below.
            If ValidaImpressao(True) Then
                If Not Grava_Arquivo_Texto(NomeArquivo, TextoArquivo) Then
                    MsgBox("Erro ao tentar imprimir no computador: " & MaquinaImpressora & Chr(13) & MENSAGEM_ERRO, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If
            '===

            ImprimeTextoPontoProducao = True
        Catch ex As Exception
            ' The exception message is shown and also recorded through MontaInsertErro, and the
            ' result stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints a non-fiscal deposit receipt headed by the licence owner and CNPJ. Each payment kind
    ''' above zero gets its own line and adds to a total, which is printed as SINAL above the
    ''' itemised kinds. The body is spooled through CriarArquivoImpressao with no terminal. That
    ''' call's result is not checked, so True is returned whenever no exception occurs.
    ''' </summary>
    Public Function ComprovanteSinalImprime(ByVal strConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Pedido As String _
                              , ByVal Dinheiro As String, ByVal Cheque As String, ByVal Cartao As String, ByVal Ticket As String, ByVal ContraVale As String _
                              , ByVal Assinada As String, ByVal Cortesia As String) As Boolean
        Dim strTextoImpressao As String
        Dim strValoresPagamento As String
        Dim decTotal As Decimal
        Dim strVersao As String
        Try
            Call CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, "")
            strVersao = "V." & Configuracoes.Config.ConfigTextoVersao

            strValoresPagamento = ""
            decTotal = 0

            ' Amounts arrive as strings and are read with CDbl2; a zero or negative amount is left
            ' out of both the lines and the total.
            If CDbl2(Dinheiro) > 0 Then
                strValoresPagamento = strValoresPagamento & Normal & Formata_Texto_Fixo("Dinheiro", 14, 1) & Formata_Texto_Fixo(FormataPreco(Dinheiro), 26, 3) & PulaLinhaImpressao
                ' decTotal is a Decimal that takes the Double from CDbl2, which Option Strict Off
                ' converts implicitly.
                decTotal += CDbl2(Dinheiro)
            End If

            If CDbl2(Cheque) > 0 Then
                strValoresPagamento = strValoresPagamento & Normal & Formata_Texto_Fixo("Cheque", 14, 1) & Formata_Texto_Fixo(FormataPreco(Cheque), 26, 3) & PulaLinhaImpressao
                decTotal += CDbl2(Cheque)
            End If

            If CDbl2(Cartao) > 0 Then
                strValoresPagamento = strValoresPagamento & Normal & Formata_Texto_Fixo("Cartao", 14, 1) & Formata_Texto_Fixo(FormataPreco(Cartao), 26, 3) & PulaLinhaImpressao
                decTotal += CDbl2(Cartao)
            End If

            If CDbl2(Ticket) > 0 Then
                strValoresPagamento = strValoresPagamento & Normal & Formata_Texto_Fixo("Ticket", 14, 1) & Formata_Texto_Fixo(FormataPreco(Ticket), 26, 3) & PulaLinhaImpressao
                decTotal += CDbl2(Ticket)
            End If

            If CDbl2(ContraVale) > 0 Then
                strValoresPagamento = strValoresPagamento & Normal & Formata_Texto_Fixo("Contra-Vale", 14, 1) & Formata_Texto_Fixo(FormataPreco(ContraVale), 26, 3) & PulaLinhaImpressao
                decTotal += CDbl2(ContraVale)
            End If

            If CDbl2(Assinada) > 0 Then
                strValoresPagamento = strValoresPagamento & Normal & Formata_Texto_Fixo("Assinada", 14, 1) & Formata_Texto_Fixo(FormataPreco(Assinada), 26, 3) & PulaLinhaImpressao
                decTotal += CDbl2(Assinada)
            End If

            If CDbl2(Cortesia) > 0 Then
                strValoresPagamento = strValoresPagamento & Normal & Formata_Texto_Fixo("Cortesia", 14, 1) & Formata_Texto_Fixo(FormataPreco(Cortesia), 26, 3) & PulaLinhaImpressao
                decTotal += CDbl2(Cortesia)
            End If

            ' The payment lines are built before this header because the total they sum is printed
            ' above them; Dinheiro 10 and Cartao 25.50 give SINAL 35.50, followed by those two
            ' lines.
            strTextoImpressao = Normal & "       Identificacao do Estabele-       " & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "             cimento Emitente           " & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & Configuracoes.Config.ConfigProprietarioLicenca & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "CNPJ: " & Configuracoes.Config.ConfigCNPJ & PulaLinhaImpressao

            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "Data " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & PulaLinhaImpressao

            ' The Pedido line appears only when a non-blank order is given.
            If Not String.IsNullOrWhiteSpace(Pedido) Then
                strTextoImpressao = strTextoImpressao & Normal & "Pedido " & Pedido & PulaLinhaImpressao
            End If

            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "         COMPROVANTE NAO FISCAL         " & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao

            strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("SINAL", 14, 1) & Formata_Texto_Fixo(FormataPreco(decTotal), 26, 3) & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "----------------------------------------" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & strValoresPagamento
            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
            ' The footer ends with "V." followed by the configured version text.
            strTextoImpressao = strTextoImpressao & Normal & "===www.exemplo.example===" & strVersao & "===" & PulaLinhaImpressao

            Call CriarArquivoImpressao(strConn, PontoProducao, strTextoImpressao, ArquivoINI, "", False)

            ComprovanteSinalImprime = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The payment receipt of a paid bill: the bill's values, the payment lines the payment screen
    ''' built (TextoPagamento) and the service actually paid (ServicoReal), printed on the till's
    ''' point "CAIXA"; where the terminal prints on the ECF the text, expanded for ModeloECF, is
    ''' left in TextoCaixaECF instead, which the payment screen prints as a management report.
    ''' </summary>
    Public Function imprimeComprovante(ByVal FrmVenda As String, ByVal TextoPagamento As String, ByVal TotalPago As Decimal, ByVal Subtotal As String,
                                       ByVal Total As String, ByVal ValorMaior As Decimal, ByVal Servico As String, ByVal ServicoReal As String,
                                       ByVal Mesa As String, ByVal Usuario As String, ByVal CupomPgto As String, ByVal ArqIni As String,
                                       ByVal ValorComplementoConsumo As Decimal, ByVal Conexao As String, ByVal Terminal As String,
                                       ByVal Desconto As String, ByVal Caixa As String, ByVal ModeloECF As String) As Boolean
        Dim strTextoImpressao As String
        Try
            ' Cleared at entry so that text left by an earlier receipt is never printed for this
            ' one when this receipt is spooled instead.
            TextoCaixaECF = ""
            ' Fonts are loaded for the till's point "CAIXA" on the given terminal, the same point
            ' and terminal the spool call below uses.
            Call CarregaFonteImpressao(Conexao, "CAIXA", ArqIni, Terminal)

            strTextoImpressao = Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "        COMPROVANTE DE PAGAMENTO        " & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo(FrmVenda & ": " & Mesa, 24, 1) & Formata_Texto_Fixo("Cupom: " & CupomPgto, 16, 3) & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("Caixa: " & Caixa, 16, 1) & Formata_Texto_Fixo(Date.Now.ToString("dd/MM/yyyy HH:mm"), 24, 3) & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "Operador: " & Usuario & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "----------------------------------------" & PulaLinhaImpressao

            ' Only SUBTOTAL, TOTAL and TOTAL PAGO always print; the discount, service and
            ' consumption-complement lines appear only when above zero.
            strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("SUBTOTAL", 20, 1) & Formata_Texto_Fixo(FormataPreco(Subtotal), 20, 3) & PulaLinhaImpressao
            If CDbl2(Desconto) > 0 Then
                strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("DESCONTO", 20, 1) & Formata_Texto_Fixo(FormataPreco(Desconto), 20, 3) & PulaLinhaImpressao
            End If
            If CDbl2(Servico) > 0 Then
                strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("SERVICO", 20, 1) & Formata_Texto_Fixo(FormataPreco(Servico), 20, 3) & PulaLinhaImpressao
            End If
            If ValorComplementoConsumo > 0 Then
                strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("COMPL. CONSUMACAO", 20, 1) & Formata_Texto_Fixo(FormataPreco(ValorComplementoConsumo), 20, 3) & PulaLinhaImpressao
            End If
            strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("TOTAL", 20, 1) & Formata_Texto_Fixo(FormataPreco(Total), 20, 3) & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("TOTAL PAGO", 20, 1) & Formata_Texto_Fixo(FormataPreco(TotalPago), 20, 3) & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao

            ' TextoPagamento is inserted exactly as given, so it has to carry its own font
            ' sequences and line breaks.
            strTextoImpressao = strTextoImpressao & TextoPagamento

            If CDbl2(ServicoReal) > 0 Then
                strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("SERVICO PAGO", 20, 1) & Formata_Texto_Fixo(FormataPreco(ServicoReal), 20, 3) & PulaLinhaImpressao
            End If
            ' ValorMaior prints as REPIQUE after the payment lines, and only when positive.
            If ValorMaior > 0 Then
                strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("REPIQUE", 20, 1) & Formata_Texto_Fixo(FormataPreco(ValorMaior), 20, 3) & PulaLinhaImpressao
            End If
            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "         COMPROVANTE NAO FISCAL         " & PulaLinhaImpressao

            ' As the till's reports: printed on the ECF when this terminal prints there, else spooled.
            If VerificaImprimirECF(False) Then
                ' On the ECF path nothing is spooled, and True is returned with the expanded text
                ' waiting in TextoCaixaECF.
                TextoCaixaECF = ExpandidoECF(ModeloECF, strTextoImpressao, Expandido, Normal, ArqIni, Terminal)
                Return True
            End If

            ' Otherwise the result is that of CriarArquivoImpressao, so a missing header, a failed
            ' cut lookup or a failed write returns False.
            Return CriarArquivoImpressao(Conexao, "CAIXA", strTextoImpressao, ArqIni, Terminal, False)
        Catch ex As Exception
            ' Any exception is shown and logged, and the function falls through returning False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The FREE PASS of a paid card (Config_Cartao_Imprimi_Free_Pass): the card, the time and the
    ''' pass keyword of the configuration, printed on PTProducao, or left for the ECF in
    ''' TextoCaixaECF where the terminal prints there, as imprimeComprovante does.
    ''' </summary>
    Public Function PassImprimeFREE(ByVal Conn As String, ByVal PTProducao As String, ByVal ArqIni As String, ByVal Mesa As String,
                                    ByVal ModeloECF As String, ByVal Terminal As String) As Boolean
        Dim strTextoImpressao As String
        Try
            TextoCaixaECF = ""
            Call CarregaFonteImpressao(Conn, PTProducao, ArqIni, Terminal)

            strTextoImpressao = Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Expandido & "     FREE PASS" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "Cartao: " & Mesa & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "Data " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & PulaLinhaImpressao
            ' The keyword line prints only when a keyword is configured; without one the slip
            ' shows just the card and the time.
            If Configuracoes.Config.Config_Cartao_Palavra_Chave_Free_Pass <> "" Then
                strTextoImpressao = strTextoImpressao & Normal & Configuracoes.Config.Config_Cartao_Palavra_Chave_Free_Pass & PulaLinhaImpressao
            End If
            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao

            If VerificaImprimirECF(False) Then
                TextoCaixaECF = ExpandidoECF(ModeloECF, strTextoImpressao, Expandido, Normal, ArqIni, Terminal)
                Return True
            End If

            ' Spooled on PTProducao for the given terminal, returning the result of the write.
            Return CriarArquivoImpressao(Conn, PTProducao, strTextoImpressao, ArqIni, Terminal, False)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints each via of a TEF transaction result as its own non-fiscal slip on the point.
    ''' Customer and single vias get the store header and date. Unless the slip is for a
    ''' cancellation, those vias also get the note number and series when given, and the purchase
    ''' and payment values when a transaction is present. Returns False only for a missing result or
    ''' list, or on an exception; failed spool writes still leave the result True.
    ''' </summary>
    Public Function ComprovanteTEFNaoFiscalImprime(ByVal strConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal comprovanteTEF As ResultadoTransacaoTEF, Optional ByVal numeroNota As Integer = Nothing, Optional ByVal serieNota As String = "", Optional ByVal qtdeVias As Integer = 1, Optional ByVal cancelamento As Boolean = Nothing) As Boolean
        Dim strTextoImpressao As String
        Dim strVersao As String
        Try
            ' A missing result or receipt list prints nothing and returns False before any fonts
            ' are loaded.
            If (comprovanteTEF Is Nothing) OrElse (comprovanteTEF.Comprovantes Is Nothing) Then Return False

            Call CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, "")
            strVersao = "V." & Configuracoes.Config.ConfigTextoVersao

            For Each comprovante As ComprovanteTEF In comprovanteTEF.Comprovantes
                ' Vias whose MensagemFormatada is blank are skipped, while the printed lines come
                ' from Mensagem.
                If Not String.IsNullOrWhiteSpace(comprovante.MensagemFormatada) Then
                    strTextoImpressao = ""

                    If (comprovante.TipoVia = TipoViaComprovanteTEF.ViaCliente) Or (comprovante.TipoVia = TipoViaComprovanteTEF.ViaUnica) Then
                        strTextoImpressao = strTextoImpressao & Normal & "       Identificacao do Estabele-       " & PulaLinhaImpressao
                        strTextoImpressao = strTextoImpressao & Normal & "             cimento Emitente           " & PulaLinhaImpressao
                        strTextoImpressao = strTextoImpressao & Normal & PulaLinhaImpressao
                        strTextoImpressao = strTextoImpressao & Normal & Configuracoes.Config.ConfigProprietarioLicenca & PulaLinhaImpressao
                        strTextoImpressao = strTextoImpressao & Normal & "CNPJ: " & Configuracoes.Config.ConfigCNPJ & PulaLinhaImpressao

                        strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
                        strTextoImpressao = strTextoImpressao & Normal & "Data " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & PulaLinhaImpressao
                    End If

                    strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
                    strTextoImpressao = strTextoImpressao & Normal & "         COMPROVANTE NAO FISCAL         " & PulaLinhaImpressao
                    strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao

                    ' cancelamento defaults to Nothing, which a Boolean reads as False, so only an
                    ' explicit True drops the note and value lines. numeroNota defaults to 0,
                    ' which prints no note line.
                    If Not cancelamento Then
                        If (comprovante.TipoVia = TipoViaComprovanteTEF.ViaCliente) Or (comprovante.TipoVia = TipoViaComprovanteTEF.ViaUnica) Then
                            If numeroNota > 0 Then
                                strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("Numero Nota", 18, 1) & Formata_Texto_Fixo(numeroNota, 22, 3) & PulaLinhaImpressao
                            End If
                            If Not String.IsNullOrWhiteSpace(serieNota) Then
                                strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("Serie Nota", 18, 1) & Formata_Texto_Fixo(serieNota, 22, 3) & PulaLinhaImpressao
                            End If

                            If comprovanteTEF.Transacao IsNot Nothing Then
                                strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("Valor da compra R$", 18, 1) & Formata_Texto_Fixo(FormataPreco(comprovanteTEF.Transacao.ValorConta), 22, 3) & PulaLinhaImpressao
                                strTextoImpressao = strTextoImpressao & Normal & Formata_Texto_Fixo("Valor do pagamento R$", 18, 1) & Formata_Texto_Fixo(FormataPreco(comprovanteTEF.Transacao.ValorOperacao), 22, 3) & PulaLinhaImpressao
                            End If
                        End If
                    End If


                    For i As Integer = 0 To comprovante.Mensagem.Length - 1
                        If (comprovante.TipoVia = TipoViaComprovanteTEF.ViaUnica) And (i = comprovante.LinhaCorte) Then
                            If qtdeVias = 1 Then Exit For Else strTextoImpressao = strTextoImpressao & "998" & PulaLinhaImpressao
                        End If
                        strTextoImpressao = strTextoImpressao & Normal & comprovante.Mensagem(i) & PulaLinhaImpressao
                    Next

                    strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
                    strTextoImpressao = strTextoImpressao & Normal & "===www.exemplo.example===" & strVersao & "===" & PulaLinhaImpressao

                    ' Each via goes to its own spool file, and the result of each write is
                    ' ignored.
                    Call CriarArquivoImpressao(strConn, PontoProducao, strTextoImpressao, ArquivoINI, "", False)
                End If
            Next

            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints a waiter call for table numeroMesa on the point with the date and time, spooled
    ''' through CriarArquivoImpressao; returns True unless an exception occurs.
    ''' </summary>
    Public Function SolicitarGarcomImprime(ByVal strConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal numeroMesa As String) As Boolean
        ' Starting from Nothing works because VB string concatenation treats Nothing as an empty
        ' string.
        Dim strTextoImpressao As String = Nothing
        Dim strVersao As String
        Try
            Call CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, "")
            strVersao = "V." & Configuracoes.Config.ConfigTextoVersao

            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Expandido & "SOLICITACAO DE GARCOM         " & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Expandido & "Mesa: " & numeroMesa & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "Data/Hora: " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "========================================" & PulaLinhaImpressao
            strTextoImpressao = strTextoImpressao & Normal & "===www.exemplo.example===" & strVersao & "===" & PulaLinhaImpressao

            Call CriarArquivoImpressao(strConn, PontoProducao, strTextoImpressao, ArquivoINI, "", False)

            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints a SUPRIMENTO slip with the operator, time, value and a signature line. The slip is
    ''' either spooled on the point or left in TextoCaixaECF for the ECF. Returns True once it is
    ''' routed; only an exception returns False, for example when Valor is not numeric for
    ''' FormatNumber.
    ''' </summary>
    Public Function TrocoExtraImprime(ByVal strConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Operador As String, ByVal Valor As String) As Boolean
        Dim TextoArquivo As String
        Dim Data_Hora_Cx As String

        TrocoExtraImprime = False

        'Função usada para imprimir os comprovantes de troco de caixa e recebimentos diversos
        TextoCaixaECF = ""

        Try
            Call CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, "")

            ' Date and time use the machine's short culture formats, unlike the fixed formats on
            ' the other slips.
            Data_Hora_Cx = Now.ToShortDateString & " " & Now.ToShortTimeString

            TextoArquivo = Normal & "========================================" & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Expandido & "     SUPRIMENTO     " & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Normal & "========================================" & PulaLinhaImpressao
            ' The operator name is fitted to 24 columns after the 12-character label.
            TextoArquivo = TextoArquivo & Normal & "Operador  : " & Formata_Texto_Fixo(Operador, 24, 1) & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Normal & "Data/Hora : " & Data_Hora_Cx & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Normal & PulaLinhaImpressao
            ' FormatNumber prints the value with two decimal places.
            TextoArquivo = TextoArquivo & Expandido & "Valor: " & FormatNumber(Valor, 2) & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Normal & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Normal & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Normal & "Assinatura:__________________________" & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Normal & PulaLinhaImpressao
            TextoArquivo = TextoArquivo & Normal & "=============EXEMPLO MISTERCHEF==" & PulaLinhaImpressao

            ' PED mode or the till-printer report setting always sends the slip to the spool on
            ' the given point.
            If Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.PED Or ImprimirRelatoriosNaImpressoraCaixa() Then
                Call CriarArquivoImpressao(strConn, PontoProducao, TextoArquivo, ArquivoINI, "", False)
            ElseIf Not VerificaImprimirECF(False) Or InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                Call CriarArquivoImpressao(strConn, PontoProducao, TextoArquivo, ArquivoINI, "", False)
            Else
                ' The ECF text starts with a one-space line and is expanded with the fixed INI
                ' path and no terminal, not with ArquivoINI.
                TextoCaixaECF = ExpandidoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, Space(1) & vbNewLine & TextoArquivo, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
            End If

            TrocoExtraImprime = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Spools a print body on a production point. It adds the INI header, optionally reformats a
    ''' till reprint, and appends the point's advance, optional cut characters and the closing
    ''' "999". Advance, cut flag and machine come from the ConfiguracaoPontoProducao values, read
    ''' after CarregaFonteImpressao has run for this point. There is no Try, so exceptions reach the
    ''' callers' Catch blocks; returns False on an empty header, a failed cut lookup or a failed
    ''' write.
    ''' </summary>
    Public Function CriarArquivoImpressao(ByVal strConn As String, ByVal PontoProducao As String, ByVal TextoImpressao As String, ByVal ArquivoINI As String, Optional ByVal terminal As String = "", Optional ByVal reimpressaoCaixa As Boolean = False) As Boolean
        Dim TextoArquivo As String
        Dim NomeArquivo As String
        Dim NomePCDestino As String
        Dim PartNumber As String
        Dim MaquinaImpressora As String
        Dim codigoBarra As String
        Dim CorteImpressora As String

        'Gera o arquivo de impressão
        TextoArquivo = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, terminal)
        Call CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, terminal)

        If reimpressaoCaixa Then
            ' Reprint formatting runs before the header check, so it is applied even when the
            ' header turns out to be empty.
            TextoImpressao = FormatacaoReimpressaoDeCaixa(strConn, PontoProducao, TextoImpressao, ArquivoINI, terminal)
        End If

        ' An empty header stops the job here, before anything is appended or written.
        If TextoArquivo = "" Then
            MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
            Exit Function
        End If

        ' The same "997" advance line as in ImprimeTextoPontoProducao, taken from the loaded point
        ' setting rather than read from the INI with a default of 8.
        TextoImpressao = TextoImpressao & "997" & ConfiguracaoPontoProducaoAvanco & PulaLinhaImpressao

        CorteImpressora = ConfiguracaoPontoProducaoCorte
        If CorteImpressora = "1" Then
            ' Cut characters are looked up on the connection passed in, not on the local data
            ' connection.
            If Not ProcuraCampos1("Corte Parcial", strConn, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), False) Then
                MontaMsgBox("Erro ao carregar o caracter de corte.", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            PartNumber = Retorno1
            TextoImpressao = TextoImpressao & "998" & PartNumber & PulaLinhaImpressao
        End If

        TextoImpressao = TextoImpressao & "999"

        'Obtem o nome do PC de destino
        NomePCDestino = Configuracoes.Config.ConsultaNomePC()
        MaquinaImpressora = ConfiguracaoPontoProducaoMaquina

        ' As in ImprimeTextoPontoProducao, the file name is this PC's name plus the number from
        ' ControleImpressaoRetornaNumero. The file lands on the machine's share when the point's
        ' machine differs from this PC.
        codigoBarra = ControleImpressaoRetornaNumero(NomePCDestino)

        If Trim(UCase(MaquinaImpressora)) <> Configuracoes.Config.ConsultaNomePC() Then
            NomeArquivo = "\\" & MaquinaImpressora & "\Spool\" & NomePCDestino & codigoBarra & ".txt"
        Else
            NomeArquivo = "C:\Ms\Spool\" & NomePCDestino & codigoBarra & ".txt"
        End If

        ' Header and body are joined only at write time, so the body passed in and built above
        ' never contains the header.
        If Not Grava_Arquivo_Texto(NomeArquivo, TextoArquivo & TextoImpressao) Then
            MontaMsgBox("Erro ao tentar imprimir no computador: " & MaquinaImpressora & Chr(13) & MENSAGEM_ERRO, 3, Configuracoes.Config.paf_nome)
            Exit Function
        End If

        CriarArquivoImpressao = True
    End Function

    ''' <summary>
    ''' Parses a colour string into CorR, CorG and CorB by collecting runs of digits in order.
    ''' Returns False and leaves all three at "255" for an empty string or one without a space;
    ''' otherwise returns True.
    ''' </summary>
    Public Function RetornaRGB(ByVal Texto As String) As Boolean
        Dim SubTexto As String
        Dim NovoTexto As String
        Dim Cor(3) As String
        Dim Classifica As Integer
        Try
            RetornaRGB = False
            ' Assigning the number 255 to these String fields relies on Option Strict Off and
            ' stores the text "255".
            CorR = 255
            CorG = 255
            CorB = 255

            If Texto = "" Then Exit Function

            If InStr(Texto, " ") = 0 Then Exit Function
            ' The trailing space acts as a final separator so the last run of digits is stored;
            ' without it "12 200 7" would lose the 7.
            Texto = Texto & " "
            Classifica = 0
            ' Each digit extends the current run, and any other character, such as a space or a
            ' letter, ends it. "12 200 7" fills Cor with "12", "200" and "7", and "R12G200B7"
            ' gives the same result. With only two numbers CorB is left as Nothing.
            For i As Integer = 1 To Texto.Length
                SubTexto = Mid(Texto, i, 1)
                If IsNumeric(SubTexto) Then
                    NovoTexto = NovoTexto & SubTexto
                Else
                    If NovoTexto <> "" Then
                        Cor(Classifica) = NovoTexto
                        Classifica = Classifica + 1
                        NovoTexto = ""
                    End If
                End If
            Next

            CorR = Cor(0)
            CorG = Cor(1)
            CorB = Cor(2)

            RetornaRGB = True
        Catch ex As Exception
            ' Errors are logged through cErro instead of being shown, and the result stays False.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Runs Numero_Cupom_Gera_Sequencial and returns its "Nº Cupom Atual" field as the next receipt
    ''' number. A lookup that returns False and a swallowed exception both yield 0, so 0 means no
    ''' number was obtained.
    ''' </summary>
    Private Function GeraProximoCupom(ByVal strConn As String) As Integer
        Dim strSQL As String
        GeraProximoCupom = 0
        Try
            strSQL = "Execute Numero_Cupom_Gera_Sequencial"
            If Not ProcuraCampos1("Nº Cupom Atual", strConn, strSQL, False) Then
                GeraProximoCupom = 0
                Exit Function
            End If
            GeraProximoCupom = Retorno1
        Catch ex As Exception

        End Try
    End Function

#End Region

End Class
End Namespace
