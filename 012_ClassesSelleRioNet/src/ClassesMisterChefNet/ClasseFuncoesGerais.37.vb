' Builds and runs customer and product updates as stored-procedure call strings, and lays out two
' short receipts: a change note for deliveries and a signed-account slip. Each receipt first gets
' a print header and font from the printer's INI section. It then either writes a file to a spool
' folder or leaves ECF-ready text in the shared TextoCaixaECF field. The database helpers report
' through shared results: ProcuraCampos1 fills Retorno1, and the slip reads the customer name from
' Retorno2 after ProcuraCliente has run. FormataPreco and FormataCasasDecimais shorten numbers to
' a fixed count of decimals by cutting digits, not rounding.
Imports DevExpress.XtraGrid.Views.Card
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports ClassesMisterChefNet.Atualizador
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util
Imports Util.FileIO
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports Util.DatasHoras

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "FUNÇÕES DE FINANCEIRO"
    ' **************************** INICIO FUNÇÕES DE FINANCEIRO *********************************** '

    Public Function ClienteAtualizaEntrega(Conn As String, Operador As String, Telefone As String, TaxaEntrega As String, Cliente As String, Credito As String, Endereco As String, Bairro As String, Observacao As String, Codigo As String, Loja As String, CPF As String, CNPJ As String, TipoPessoa As Integer) As Boolean
        ' Returns True only when InserirAtualizaRegistro reports success. On a False result or a
        ' caught exception the result stays False, and exceptions are also sent to MontaMsgErro
        ' and MontaInsertErro.
        Dim pReturn As Boolean = False
        Try
            ' Arguments are positional, so the order of the appends below must match the parameter
            ' order of Entrega_Update_Cliente. That order is not the order of this method's
            ' parameters. For example, TaxaEntrega goes near the end and TipoPessoa goes last.
            Dim p_strInsert As String = "Execute Entrega_Update_Cliente "
            p_strInsert = p_strInsert & Formata_Numerico_Dados(Codigo)
            p_strInsert = p_strInsert & "," & Formata_Numerico_Dados(Loja)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Cliente)
            ' The update time is this machine's clock when the string is built, not a value the
            ' caller passes.
            p_strInsert = p_strInsert & "," & Formata_DataHora_Dados_ST(Now)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Operador)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Endereco)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Bairro)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Telefone)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Credito)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Observacao)
            p_strInsert = p_strInsert & "," & Formata_Numerico_Dados(TaxaEntrega)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(CPF)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(CNPJ)
            ' TipoPessoa goes through the nullable numeric formatter, unlike Codigo, Loja and
            ' TaxaEntrega.
            p_strInsert = p_strInsert & "," & Formata_Numerico_Nulo_Dados(TipoPessoa)

            If InserirAtualizaRegistro(Conn, p_strInsert,) Then
                pReturn = True
            Else
                pReturn = False
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
        Return pReturn
    End Function

    ''' <summary>
    ''' Takes the same arguments as the shorter overload plus street number, complement and two
    ''' flags. These are appended after CNPJ in the order Numero, Complemento, TipoPessoa,
    ''' FidelidadeWeb, CpfNoCupomFiscal, so the procedure call carries five values after CNPJ
    ''' instead of one.
    ''' </summary>
    Public Function ClienteAtualizaEntrega(Conn As String, Operador As String, Telefone As String, TaxaEntrega As String, Cliente As String, Credito As String, Endereco As String, Numero As String, Complemento As String, Bairro As String, Observacao As String, Codigo As String, Loja As String, CPF As String, CNPJ As String, TipoPessoa As Integer, FidelidadeWeb As Boolean, CpfNoCupomFiscal As Boolean) As Boolean
        Dim pReturn As Boolean = False
        Try
            Dim p_strInsert As String = "Execute Entrega_Update_Cliente "
            p_strInsert = p_strInsert & Formata_Numerico_Dados(Codigo)
            p_strInsert = p_strInsert & "," & Formata_Numerico_Dados(Loja)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Cliente)
            p_strInsert = p_strInsert & "," & Formata_DataHora_Dados_ST(Now)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Operador)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Endereco)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Bairro)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Telefone)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Credito)
            ' Observacao is trimmed before formatting. A Nothing value makes Trim throw, and the
            ' Catch then returns False.
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Observacao.Trim)
            p_strInsert = p_strInsert & "," & Formata_Numerico_Dados(TaxaEntrega)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(CPF)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(CNPJ)
            p_strInsert = p_strInsert & "," & Formata_Numerico_Nulo_Dados(Numero)
            p_strInsert = p_strInsert & "," & Formata_Texto_Dados(Complemento)
            p_strInsert = p_strInsert & "," & Formata_Numerico_Nulo_Dados(TipoPessoa)
            p_strInsert = p_strInsert & "," & Formata_Booelano_Dados(FidelidadeWeb)
            p_strInsert = p_strInsert & "," & Formata_Booelano_Dados(CpfNoCupomFiscal)

            If InserirAtualizaRegistro(Conn, p_strInsert,) Then
                pReturn = True
            Else
                pReturn = False
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
        Return pReturn
    End Function

    ''' <summary>
    ''' Returns True once the text has been written to the spool or placed in TextoCaixaECF. It
    ''' returns False when the header cannot be built, the cut sequence cannot be loaded, the file
    ''' write fails, or an exception is caught.
    ''' </summary>
    Public Function TrocoEntregaImprime(ByVal strConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Telefone As String, ByVal Pedido As String, _
                                   ByVal TrocoDINHEIRO As String, ByVal Balcao As Boolean, ByVal TrocoTICKET As String, ByVal Dinheiro As String, _
                                   ByVal Cheque As String, ByVal Cartao As String, ByVal Ticket As String, ByVal ContraVale As String, ByVal Assinada As String, ByVal Cortesia As String) As Boolean
        TrocoEntregaImprime = False
        ' Cleared first so a failed call never leaves text from an earlier receipt for the ECF
        ' path.
        TextoCaixaECF = ""

        Try
            ' Numbers the payment lines in print order. Only methods with a positive amount use a
            ' number. For example, Dinheiro "50" and Cartao "20" print as lines (1) DINHEIRO and
            ' (2) CARTAO, and no line (3) appears.
            Dim p_intControle As Integer = 1

            ' The header is built before anything else. An empty result is the only signal that
            ' the INI section for this production point could not be read.
            Dim pCabecalho As String = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Config.TerminalNumero)

            CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, Config.TerminalNumero)

            'Verifica se conseguiu montar o cabeçalho do arquivo de impressão
            If pCabecalho = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                Exit Function
            Else
                'É necessário coloca esses dados em ARQUIVO para mandar imprimir o CUPOM
                Dim p_strConteudoArquivo As String = Normal & "========================================" & PulaLinhaImpressao
                p_strConteudoArquivo = p_strConteudoArquivo & Normal & "           TROCO PARA ENTREGA           " & PulaLinhaImpressao
                p_strConteudoArquivo = p_strConteudoArquivo & Normal & "========================================" & PulaLinhaImpressao
                p_strConteudoArquivo = p_strConteudoArquivo & Normal & "Telefone: " & Mid(Telefone, 1, 20) & PulaLinhaImpressao
                p_strConteudoArquivo = p_strConteudoArquivo & Expandido & "Pedido: " & Mid(Pedido, 1, 12) & PulaLinhaImpressao
                p_strConteudoArquivo = p_strConteudoArquivo & Normal & "========================================" & PulaLinhaImpressao

                ' Each method label is padded to 14 characters and each amount to 10, which keeps
                ' the amounts aligned in one column.
                If CDbl2(Dinheiro) > 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Normal & "Forma Pgto (" & p_intControle & "): " & Formata_Texto_Fixo("DINHEIRO", 14, 1) & Formata_Texto_Fixo(FormataPreco(Dinheiro), 10, 3) & PulaLinhaImpressao
                    p_intControle = p_intControle + 1
                End If
                If CDbl2(Cheque) > 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Normal & "Forma Pgto (" & p_intControle & "): " & Formata_Texto_Fixo("CHEQUE", 14, 1) & Formata_Texto_Fixo(FormataPreco(Cheque), 10, 3) & PulaLinhaImpressao
                    p_intControle = p_intControle + 1
                End If
                If CDbl2(Cartao) > 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Normal & "Forma Pgto (" & p_intControle & "): " & Formata_Texto_Fixo("CARTAO", 14, 1) & Formata_Texto_Fixo(FormataPreco(Cartao), 10, 3) & PulaLinhaImpressao
                    p_intControle = p_intControle + 1
                End If
                If CDbl2(Ticket) > 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Normal & "Forma Pgto (" & p_intControle & "): " & Formata_Texto_Fixo("TICKET", 14, 1) & Formata_Texto_Fixo(FormataPreco(Ticket), 10, 3) & PulaLinhaImpressao
                    p_intControle = p_intControle + 1
                End If
                If CDbl2(ContraVale) > 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Normal & "Forma Pgto (" & p_intControle & "): " & Formata_Texto_Fixo("CONTRA-VALE", 14, 1) & Formata_Texto_Fixo(FormataPreco(ContraVale), 10, 3) & PulaLinhaImpressao
                    p_intControle = p_intControle + 1
                End If
                If CDbl2(Assinada) > 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Normal & "Forma Pgto (" & p_intControle & "): " & Formata_Texto_Fixo("ASSINADA", 14, 1) & Formata_Texto_Fixo(FormataPreco(Assinada), 10, 3) & PulaLinhaImpressao
                    p_intControle = p_intControle + 1
                End If
                If CDbl2(Cortesia) > 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Normal & "Forma Pgto (" & p_intControle & "): " & Formata_Texto_Fixo("CORTESIA", 14, 1) & Formata_Texto_Fixo(FormataPreco(Cortesia), 10, 3) & PulaLinhaImpressao
                    p_intControle = p_intControle + 1
                End If

                ' Only one change line prints, and the first match wins. Counter pickup suppresses
                ' change entirely. Ticket change prints as "Contra-Vale" when a ticket payment
                ' exists, and as a plain "Troco.." line when it does not. Cash change is used only
                ' if there is no ticket change.
                If Balcao = True Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Expandido & "Retirada Balcao" & PulaLinhaImpressao
                ElseIf CDbl2(TrocoTICKET) > 0 And CDbl2(Ticket) > 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Expandido & "Contra-Vale: " & Formata_Texto_Fixo(FormataPreco(TrocoTICKET), 7, 3) & PulaLinhaImpressao
                ElseIf CDbl2(TrocoTICKET) > 0 And CDbl2(Ticket) = 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Expandido & "Troco..    : " & Formata_Texto_Fixo(FormataPreco(TrocoTICKET), 7, 3) & PulaLinhaImpressao
                ElseIf CDbl2(TrocoDINHEIRO) > 0 Then
                    p_strConteudoArquivo = p_strConteudoArquivo & Expandido & "Troco      : " & Formata_Texto_Fixo(FormataPreco(TrocoDINHEIRO), 7, 3) & PulaLinhaImpressao
                End If

                ' The amount to collect is the sum of the seven payment amounts and leaves out
                ' change. With Dinheiro 50 and Cartao 20 it prints 70,00.
                p_strConteudoArquivo = p_strConteudoArquivo & Expandido & "Receber    : " & Formata_Texto_Fixo(FormataPreco(CDbl2(Dinheiro) + CDbl2(Cheque) + CDbl2(Cartao) + CDbl2(Ticket) + CDbl2(ContraVale) + CDbl2(Assinada) + CDbl2(Cortesia)), 7, 3) & PulaLinhaImpressao

                p_strConteudoArquivo = p_strConteudoArquivo & Normal & "=============BEMATECH MISTERCHEF==" & PulaLinhaImpressao

                ' The spool file is used when ECF printing is off or the INI is not
                ' misterchefnet.ini. Otherwise the text is prepared for the ECF below.
                If Not VerificaImprimirECF() Or InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                    'finaliza o cupom com o avanço configurado para a impressora
                    p_strConteudoArquivo = p_strConteudoArquivo & "997" & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao

                    'carrega os dados para o corte de papel
                    Dim p_strCorte As String = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)

                    If p_strCorte = "1" Then
                        ' The cut sequence is looked up by the printer model read from the INI,
                        ' and the found value arrives in the shared Retorno1. A failed lookup
                        ' stops the receipt and returns False.
                        If Not ProcuraCampos1("Corte Parcial", strConn, "ImpressoraCaracteres " & Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI))) Then
                            MontaMsgBox("Erro ao carregar o caracter de corte.", 3, Config.paf_nome)
                            Exit Function
                        End If
                        Dim p_strLinha As String = Retorno1
                        p_strConteudoArquivo = p_strConteudoArquivo & "998" & p_strLinha & PulaLinhaImpressao
                    End If

                    p_strConteudoArquivo = p_strConteudoArquivo & "999"

                    'grava o arquivo no spool
                    Dim p_maquina As String = Config.ConsultaNomePC
                    Dim p_impressora As String = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC, ArquivoINI)

                    ' The number from ControleImpressaoRetornaNumero gives each spool file its own
                    ' name on this machine.
                    Dim p_Registro As String = ControleImpressaoRetornaNumero(p_maquina)
                    Dim p_date As String

                    ' A printer on this PC writes to the local spool folder, and any other machine
                    ' gets a UNC path. For machine CAIXA1 and number 15, the local file is
                    ' C:\Ms\Spool\CAIXA115.txt.
                    If Trim(UCase(p_impressora)) = Config.ConsultaNomePC Then
                        p_date = "C:\Ms\Spool\" & p_maquina & p_Registro & ".txt"
                    Else
                        p_date = "\\" & p_impressora & "\Spool\" & p_maquina & p_Registro & ".txt"
                    End If

                    ' When ValidaImpressao is False no file is written, yet the method still
                    ' reaches the True result.
                    If ValidaImpressao() Then
                        If Not Grava_Arquivo_Texto(p_date, pCabecalho & p_strConteudoArquivo) = True Then
                            MontaMsgBox("Erro ao tentar imprimir no computador: " & p_impressora & vbCr & MENSAGEM_ERRO, 3, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                ElseIf ImprimirRelatoriosNaImpressoraCaixa() Then
                    ' The ECF text is only stored in TextoCaixaECF here, not printed. The "CAIXA"
                    ' model is chosen when reports go to the cash-register printer, and the
                    ' configured ECF model is used otherwise.
                    TextoCaixaECF = ExpandidoECF("CAIXA",
                                               Space(1) & ControlChars.NewLine _
                                               & p_strConteudoArquivo, Expandido,
                                               Normal, "C:\ms\misterchefnet\misterchefnet.ini")
                Else
                    TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF,
                                               Space(1) & ControlChars.NewLine _
                                               & p_strConteudoArquivo, Expandido,
                                               Normal, "C:\ms\misterchefnet\misterchefnet.ini")
                End If
            End If

            TrocoEntregaImprime = True
        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Formats to 11 decimals and then drops the last 9 characters, so the value is cut to two
    ''' decimals, not rounded. For example, "2,999" becomes "2,99900000000" and then "2,99". An
    ''' empty string gives "0,00". Text that cannot be parsed is logged and the result is Nothing.
    ''' </summary>
    Public Function FormataPreco(ByVal Preco As String) As String

        Try
            If Not Preco = "" Then
                FormataPreco = FormatNumber(Preco, 11)
                FormataPreco = Mid(FormataPreco, 1, FormataPreco.Length - 9)
            Else
                FormataPreco = "0,00"
            End If

        Catch ex As Exception
            KeyBloqueado(False)
            cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Pads the number to 100 decimal places, splits it at the comma, and keeps the first
    ''' numCasasDecimais digits, which cuts rather than rounds. For example, "3,14159" with 2 gives
    ''' "3,14", and with 0 gives "3". Null or empty input is treated as "0".
    ''' </summary>
    Public Function FormataCasasDecimais(valor As String, numCasasDecimais As Integer) As String

        Try
            Dim stringValorFormatado As String = "0"
            Dim casasDecimaisZero As String = StrDup(100, "0")

            If Not String.IsNullOrEmpty(valor) Then
                ' Convert.ToDecimal and the "0." format string both follow the current culture.
                ' The later Split expects a comma as the decimal separator.
                stringValorFormatado = Convert.ToDecimal(valor).ToString("0." & casasDecimaisZero)
            Else
                stringValorFormatado = Convert.ToDecimal(stringValorFormatado).ToString("0." & casasDecimaisZero)
            End If

            Dim stringValorSeparado() As String = stringValorFormatado.Split(","c)

            stringValorFormatado = stringValorSeparado(0)

            ' A count of zero or less returns only the integer part. Any error in parsing or
            ' splitting is logged, and the function returns Nothing.
            If numCasasDecimais > 0 Then stringValorFormatado = stringValorFormatado & "," & stringValorSeparado(1).Substring(0, numCasasDecimais)

            Return stringValorFormatado

        Catch ex As Exception
            KeyBloqueado(False)
            cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Prints a signed-account slip with the customer's name, the operator, the amount and the
    ''' balance after this charge. The result is False until printing is accepted, except that a
    ''' failed spool write with a non-misterchefnet.ini file still returns True.
    ''' </summary>
    Public Function ImprimeComprovanteFiado(ByVal StringConnR As String, ByVal NomePonto As String, ByVal arqIni As String, ByVal CodigoCliente As String, _
                                            ByVal Operador As String, ByVal Valor As String, ByVal Loja As String, _
                                            ByVal dtHora As String, ByVal Saldo As String) As Boolean
        TextoCaixaECF = Nullo
        ImprimeComprovanteFiado = False

        Try

            Dim arquivoImpressao As String = Nullo
            Dim textoCorte As String = Nullo
            Dim pos As String

            ' A failure to load the print font is ignored on purpose so the slip can still be
            ' printed.
            Try
                CarregaFonteImpressao(StringConnR, NomePonto, arqIni, Config.TerminalNumero)
            Catch ex As Exception
            End Try

            Dim p_cabecalho As String = MontaCabecalhoArquivoImpressao(arqIni, NomePonto, Config.TerminalNumero)
            If p_cabecalho <> "" Then
                ' The result of ProcuraCliente is not checked. The name below is read from the
                ' shared Retorno2 that this lookup fills, so the lookup must come first.
                ProcuraCliente(StringConnR, CodigoCliente, Loja)
            Else
                MsgBox("Erro ao ler arquivo " & arqIni & " de impressão do ponto: " & NomePonto, vbCritical, "Erro de impressora")
                Exit Function
            End If

            Dim nome As String = Retorno2

            ' The balance is Saldo minus Valor. Saldo 100 and Valor 30 print "CREDITO 70,00".
            ' Saldo 20 and Valor 50 give -30, which prints as "DEBITO 30,00". Zero counts as
            ' credit.
            Dim p_pagar As String = CDbl2(Saldo) - CDbl2(Valor)
            If CDbl2(p_pagar) >= 0 Then
                p_pagar = "CREDITO " & FormataPreco(p_pagar)
            Else
                p_pagar = "DEBITO " & FormataPreco(Math.Abs(CDbl2(p_pagar)))
            End If

            arquivoImpressao = arquivoImpressao & Normal & " " & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Normal & "========================================" & Chr(13) & Chr(10)
            ' The store name is cut to 18 characters and placed in a 20-character field.
            arquivoImpressao = arquivoImpressao & Expandido & crtTextoFixo(Mid(Config.ConfigNomeFantasia, 1, 18), 20, 2) & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Expandido & "   CONTA ASSINADA   " & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Normal & "========================================" & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Normal & "Operador... " & crtTextoFixo(Operador, 24, 1) & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Normal & "Data/Hora.. " & dtHora & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Normal & "Cliente.... " & crtTextoFixo(nome, 24, 1) & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Normal & "Saldo...... " & p_pagar & Chr(13) & Chr(10)

            arquivoImpressao = arquivoImpressao & Expandido & " " & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Expandido & "Valor...... " & FormataPreco(Valor) & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Expandido & " " & Chr(13) & Chr(10)
            arquivoImpressao = arquivoImpressao & Expandido & " " & Chr(13) & Chr(10)

            arquivoImpressao = arquivoImpressao & Normal & "Assinatura: ----------------------------" & Chr(13) & Chr(10)

            arquivoImpressao = arquivoImpressao & Expandido & " " & Chr(13) & Chr(10)

            arquivoImpressao = arquivoImpressao & Normal & "=============BEMATECH MISTERCHEF==" & Chr(13) & Chr(10)

            ' The advance and cut lines are collected in textoCorte, apart from the slip body.
            ' They are added only to the spool file, so the ECF text never contains them.
            If Not VerificaImprimirECF() Or InStr(UCase(arqIni), "MISTERCHEFNET.INI") = 0 Then
                'finaliza o cupom com o avanço configurado para a impressora
                arquivoImpressao = arquivoImpressao & "997" & Config.LeDadoArquivoIni("IMPRESSORA " & NomePonto, "Avanco", "8", arqIni) & Chr(13) & Chr(10)

                'carrega os dados para o corte de papel
                Dim p_strCorte As String = Config.LeDadoArquivoIni("IMPRESSORA " & NomePonto, "Corte", "0", arqIni)

                If p_strCorte = "1" Then
                    ' A failed lookup of the cut sequence ends the method with False before any
                    ' output is produced.
                    If Not ProcuraCampos1("Corte Parcial", StringConnR, "ImpressoraCaracteres " & crtTexto(Config.LeDadoArquivoIni("IMPRESSORA " & NomePonto, "Modelo", "MECAF 402", arqIni))) Then
                        ImprimeComprovanteFiado = False
                        Exit Function
                    End If

                    Dim RetornoCaracter As String = Retorno1

                    textoCorte = textoCorte & "998" & RetornoCaracter & Chr(13) & Chr(10)
                End If

                textoCorte = textoCorte & "999"
            End If

            'grava o arquivo no spool

            Dim maquina As String = Config.ConsultaNomePC
            Dim impressora As String = Config.LeDadoArquivoIni("IMPRESSORA " & NomePonto, "Maquina", Config.ConsultaNomePC, arqIni)

            Dim registro As String = ControleImpressaoRetornaNumero(maquina)

            If Trim(UCase(impressora)) = Config.ConsultaNomePC Then
                pos = "C:\Ms\Spool\" & maquina & registro & ".txt"
            Else
                pos = "\\" & impressora & "\Spool\" & maquina & registro & ".txt"
            End If

            ' This test is the inverse of the one that built textoCorte, so a slip that went to
            ' the ECF never has a cut tail.
            If VerificaImprimirECF(False) And InStr(UCase(arqIni), "MISTERCHEFNET.INI") <> 0 Then
                TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF,
                     Space(1) & ControlChars.NewLine _
                     & arquivoImpressao, Expandido,
                     Normal, "C:\ms\misterchefnet\misterchefnet.ini")

                ImprimeComprovanteFiado = True
            Else
                ' ValidaImpressao is checked first. When it is False, no file is written and the
                ' failure branch below runs.
                If ValidaImpressao() AndAlso WriteFileIO(pos, p_cabecalho & arquivoImpressao & textoCorte) Then
                    ImprimeComprovanteFiado = True
                Else
                    ' Only a misterchefnet.ini setup reports the failed write, and the result then
                    ' stays False. Any other INI returns True without printing.
                    If InStr(UCase(arqIni), UCase("Misterchefnet.ini")) <> 0 Then
                        MsgBox("Erro ao tentar imprimir no computador: " & impressora & vbCr & MENSAGEM_ERRO, vbCritical, Config.paf_nome)
                    Else
                        ImprimeComprovanteFiado = True
                    End If
                End If
            End If
        Catch ex As Exception
            ' Exceptions are shown in a message box and return False.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "CLIENTES"
    ''' <summary>
    ''' Runs Clientes_Seleciona_Registro for the code and store, reading the "Código Cliente" and
    ''' "Nome Cliente" columns through ProcuraCampoBD15. Returns False when that lookup fails or
    ''' throws, and True otherwise.
    ''' </summary>
    Public Function ProcuraCliente(ByVal strConn As String, ByVal Codigo As String, ByVal Loja As String) As Boolean
        ProcuraCliente = False

        Try
            Dim p_strSelect As String = "Execute Clientes_Seleciona_Registro "
            p_strSelect = p_strSelect & Formata_Numerico_Dados(Codigo)
            p_strSelect = p_strSelect & "," & Formata_Numerico_Dados(Loja)

            If Not ProcuraCampoBD15("Código Cliente", "Nome Cliente", "", "", "", "", "", "", "", "", "", "", "", "", "", strConn, p_strSelect) Then
                ProcuraCliente = False
                Exit Function
            End If

            ProcuraCliente = True
        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "PRODUCAO"
    ''' <summary>
    ''' Calls Produto_Observacao_Update with mEsa, Codigo and arzCount as numbers and the
    ''' observation as text, in that order. Returns whatever DBUtil.QueryExecuteBD reports. An
    ''' exception is shown in a message box and leaves the result False.
    ''' </summary>
    Public Function ProdutoCondimentoUpdate(ByVal StringConnR As String, ByVal mEsa As String, ByVal Codigo As String, ByVal arzCount As String, ByVal arzObservação As String) As Boolean
        ProdutoCondimentoUpdate = False

        Try
            Dim p_strUpdate As String = "Execute Produto_Observacao_Update "
            p_strUpdate = p_strUpdate & crtNumero(mEsa) & "," & crtNumero(Codigo) & "," & crtNumero(arzCount) & "," & crtTexto(arzObservação)

            If DBUtil.QueryExecuteBD(StringConnR, p_strUpdate) Then
                ProdutoCondimentoUpdate = True
            Else
                ProdutoCondimentoUpdate = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Class
End Namespace
