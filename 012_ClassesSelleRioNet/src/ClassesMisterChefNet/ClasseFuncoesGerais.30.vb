' Builds printed receipts and runs stored-procedure writes for coupon cancellation, paid cards,
' customer credit and pending counter sales. The two print functions build a text buffer from a
' header returned by MontaCabecalhoArquivoImpressao, the Normal and Expandido markers and database
' lookups. They then either write the header plus buffer as a spool text file on this or a
' configured remote machine, or pass the buffer through ExpandidoECF into TextoCaixaECF for the
' caller to send on. Lookup results are read from the shared Retorno fields straight after each
' lookup call, so another lookup between the call and the read would replace the value. Each
' function sets its result to False first, so an early Exit Function or a caught exception returns
' False.
Imports System.Windows.Forms
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports ElroTor

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Impressão"
    ''' <summary>
    ''' Prints a cancellation slip for one coupon, listing its payment methods and a total. When
    ''' TabelaLocal is True the coupon table is filtered by coupon number only; when False the
    ''' caixa, caixa date and store filters are added as well. Ultimo adds the "ANTERIOR" heading
    ''' line and chooses the Ctrl+A footer instead of the Visualiza one.
    ''' </summary>
    Public Function CancelaCupomImprime(ByVal ConnLocal As String, ByVal ConnServer As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Cupom As String, ByVal Operador As String, ByVal DataHora As String, ByVal Motivo As String, ByVal Ultimo As Boolean, ByVal DataCaixa As String, ByVal Loja As String, ByVal Caixa As String, ByVal TabelaCaixa As String, ByVal TabelaLocal As Boolean) As Boolean
        CancelaCupomImprime = False
        ' Cleared so that a spool print or a failure leaves no ECF text from an earlier call for
        ' the caller to pick up.
        TextoCaixaECF = ""
        Try

            Dim BufferImp As String
            Dim ImpCupom As String, Corte As String, CortePapel As String
            Dim i As Integer
            Dim TotalFatura As String
            ' Monta o cabeçalho de todas as mensagens
            ImpCupom = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Config.TerminalNumero)

            ' An empty header means the INI section of this production point could not be read, so
            ' nothing is printed and the result stays False.
            If ImpCupom = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                Exit Function
            End If

            CarregaFonteImpressao(ConnLocal, PontoProducao, ArquivoINI, Config.TerminalNumero)

            ' Corte defaults to "0". CDbl throws on a non-numeric value, which ends in the Catch
            ' block. When it is 1, the cut character for the configured printer model (default
            ' "MECAF 402") is read into CortePapel for the 998 line further down.
            Corte = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)
            If CDbl(Corte) = 1 Then
                If Not ProcuraCampos1("Corte Parcial", ConnLocal, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function
                Else
                    CortePapel = Retorno1
                End If
            End If

            Dim StrSQL As String

            Dim SetorImp As String
            ' Takes the distinct sectors of the coupon's rows and prints only the one value left
            ' in Retorno1 as the receiving sector. A failed lookup ends the function with False
            ' and no message.
            StrSQL = "SELECT DISTINCT([Setor]) As Setor "
            StrSQL = StrSQL & "FROM [" & TabelaCaixa & "] WHERE [Nº Cupom] = " & Formata_Numerico_Dados(Cupom)
            If TabelaLocal = False Then
                StrSQL = StrSQL & " AND [Nº Caixa] = " & Formata_Numerico_Dados(Caixa)
                StrSQL = StrSQL & " AND [Data Caixa] = " & Formata_Data_Dados_ST(DataCaixa)
                StrSQL = StrSQL & " AND [Loja] = " & Formata_Numerico_Dados(Loja)
            End If
            If Not ProcuraCampoBD("Setor", "", ConnLocal, StrSQL, False) Then
                CancelaCupomImprime = False
                Exit Function
            End If
            SetorImp = Retorno1

            ' BufferImp starts as Nothing, and VB string concatenation treats Nothing as an empty
            ' string, so the first append works.
            BufferImp = BufferImp & Normal & "========================================" & PulaLinhaImpressao

            If Ultimo Then
                BufferImp = BufferImp & Expandido & "  CANCEL. DE CUPOM  " & PulaLinhaImpressao
                BufferImp = BufferImp & Expandido & "      ANTERIOR      " & PulaLinhaImpressao
            Else
                BufferImp = BufferImp & Expandido & "  CANCEL. DE CUPOM  " & PulaLinhaImpressao
            End If

            BufferImp = BufferImp & Normal & "========================================" & PulaLinhaImpressao

            BufferImp = BufferImp & Expandido & "Cupom: " & Cupom & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & "Setor Recebimento: " & SetorImp & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & "Operador: " & Operador & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & DataHora & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & "Motivo: " & Motivo & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & "========================================" & PulaLinhaImpressao

            ' The header row is 40 characters wide, matching the 25-character method column plus
            ' the 15-character value column of the lines below.
            BufferImp = BufferImp & Normal & "FORMA DE PAGAMENTO                 VALOR" & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & "========================================" & PulaLinhaImpressao

            Dim FormaPagamento As String, ValorTotal As String
            Dim Cancela As Boolean

            ' The stored procedure is run on the server connection, not the local one, and returns
            ' the amount charged to the customer's tab in "Saida". A positive amount is printed as
            ' an ASSINADA line and starts TotalFatura. For example, Saida 35.5 prints "ASSINADA"
            ' padded to 25 characters, followed by 35.50 in a 15-character field.
            StrSQL = "Execute Visualiza_Cupons_Seleciona_Conta_Corrente "
            StrSQL = StrSQL & Formata_Numerico_Dados(Cupom)
            StrSQL = StrSQL & "," & Formata_Numerico_Dados(Caixa)
            StrSQL = StrSQL & "," & Formata_Data_Dados_ST(DataCaixa)
            StrSQL = StrSQL & "," & Formata_Numerico_Dados(Loja)
            If Not ProcuraCampoBD("Saida", "", ConnServer, StrSQL, False) Then
                CancelaCupomImprime = False
                Exit Function
            Else
                If CDbl2(Retorno1) > 0 Then
                    TotalFatura = TotalFatura + CDbl2(Retorno1)
                    BufferImp = BufferImp & Normal & Formata_Texto_Fixo("ASSINADA", 25, 1) & Formata_Texto_Fixo(FormatNumber(Retorno1, 2), 15, 3) & PulaLinhaImpressao
                End If
            End If

            Dim dtsFormas As New DataSet

            ' With no tab amount, every payment row of the coupon is listed. With a tab amount,
            ' only rows whose Valor Total is above zero are listed, so a tab of 20 adds the "> 0"
            ' filter to the query below.
            If CDbl2(TotalFatura) = 0 Then
                Cancela = True
            Else
                Cancela = False
            End If

            StrSQL = "SELECT [Tipo Pagamento], [Valor Total] "
            StrSQL = StrSQL & "FROM [" & TabelaCaixa & "] WHERE [Nº Cupom] = " & Formata_Numerico_Dados(Cupom)
            If TabelaLocal = False Then
                StrSQL = StrSQL & " AND [Nº Caixa] = " & Formata_Numerico_Dados(Caixa)
                StrSQL = StrSQL & " AND [Data Caixa] = " & Formata_Data_Dados_ST(DataCaixa)
                StrSQL = StrSQL & " AND [Loja] = " & Formata_Numerico_Dados(Loja)
            End If
            If Not Cancela Then
                StrSQL = StrSQL & " AND [Valor Total] > 0"
            End If
            StrSQL = StrSQL & " ORDER BY [Tipo Pagamento]"
            dtsFormas.Tables.Clear()
            dtsFormas = RetornaDataSet(ConnLocal, StrSQL, False, True)

            ' Each row gives one 40-column line. A null method prints as 25 spaces and a null
            ' value as 0.00. The total is built by parsing each formatted value back with CDbl2.
            ' For example, a tab of 20 plus rows Dinheiro 30 and Cartão 10 prints TOTAL 60.00.
            For i = 0 To dtsFormas.Tables(0).Rows.Count - 1
                FormaPagamento = Space(25)
                ValorTotal = Util.Conversoes.Converters.Formata_Texto_Fixo(FormatNumber(0, 2), 15, 3)
                If Not IsDBNull(dtsFormas.Tables(0).Rows(i)("Tipo Pagamento")) Then
                    FormaPagamento = Util.Conversoes.Converters.Formata_Texto_Fixo(dtsFormas.Tables(0).Rows(i)("Tipo Pagamento"), 25, 1)
                End If
                If Not IsDBNull(dtsFormas.Tables(0).Rows(i)("Valor Total")) Then
                    ValorTotal = Util.Conversoes.Converters.Formata_Texto_Fixo(FormatNumber(dtsFormas.Tables(0).Rows(i)("Valor Total"), 2), 15, 3)
                End If
                TotalFatura = TotalFatura + CDbl2(ValorTotal)
                BufferImp = BufferImp & Normal & FormaPagamento & ValorTotal & PulaLinhaImpressao
            Next

            BufferImp = BufferImp & Normal & "                              ----------" & PulaLinhaImpressao
            ' "TOTAL" is five characters, and the 35-character field brings the line to the same
            ' 40-column width.
            BufferImp = BufferImp & Normal & "TOTAL" & Util.Conversoes.Converters.Formata_Texto_Fixo(FormatNumber(TotalFatura, 2), 35, 3) & PulaLinhaImpressao

            If Ultimo Then
                BufferImp = BufferImp & Normal & "==============================Ctrl+A====" & PulaLinhaImpressao
            Else
                BufferImp = BufferImp & Normal & "===========================Visualiza====" & PulaLinhaImpressao
            End If

            ' Four blank lines leave room for a handwritten signature above the rule and the
            ' ASSINATURA caption.
            BufferImp = BufferImp & Normal & " " & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & " " & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & " " & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & " " & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & "========================================" & PulaLinhaImpressao
            BufferImp = BufferImp & Normal & "               ASSINATURA               " & PulaLinhaImpressao

            ' The spool path is used when printing is not going to the ECF, or when the INI path
            ' does not contain MISTERCHEFNET.INI (checked in upper case). Control lines are then
            ' appended after the text: 997 with the Avanco value (default 8), 998 with the cut
            ' character only when Corte is "1", and 999 last.
            If Not VerificaImprimirECF(False) Or InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                BufferImp = BufferImp & "997" & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao
                If Corte = "1" Then
                    BufferImp = BufferImp & "998" & CortePapel & PulaLinhaImpressao
                End If
                BufferImp = BufferImp & "999"

                Dim StringImpressora As String, StringLocal As String
                Dim Arquivo As String, Numero As String

                ' The file name is this PC's name followed by the number from
                ' ControleImpressaoRetornaNumero. The file goes to C:\Ms\Spool when the Maquina
                ' setting equals this PC's name, otherwise to the Spool share of that machine. For
                ' example, PC CAIXA1, number 15 and Maquina COZINHA give
                ' \\COZINHA\Spool\CAIXA115.txt.
                StringImpressora = Config.ConsultaNomePC()
                StringLocal = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC(), ArquivoINI)
                Numero = ControleImpressaoRetornaNumero(StringImpressora)

                If Trim(UCase(StringLocal)) = Config.ConsultaNomePC() Then
                    Arquivo = "C:\Ms\Spool\" & StringImpressora & Numero & ".txt"
                Else
                    Arquivo = "\\" & StringLocal & "\Spool\" & StringImpressora & Numero & ".txt"
                End If

                ' When ValidaImpressao returns False, no file is written and the function still
                ' returns True.
                If ValidaImpressao(True) Then
                    If Not Util.FileIO.Grava_Arquivo_Texto(Arquivo, ImpCupom & BufferImp) Then
                        MontaMsgBox("Erro ao tentar imprimir no computador: " & StringLocal & vbCr & MENSAGEM_ERRO, 3, Config.paf_nome)
                        Exit Function
                    End If
                End If
            Else
                ' ECF path: a leading blank line is prepended and the result is left in
                ' TextoCaixaECF for the caller. No control lines are added and no file is written
                ' here.
                TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Space(1) & vbCrLf & BufferImp, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
            End If

            Return True

        Catch ex As Exception
            ' The error is shown and also logged through MontaInsertErro; the result stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


#End Region

#Region "Social"

    ''' <summary>
    ''' Records the card as paid against this caixa and coupon, then does the same for every card
    ''' listed as grouped with it. Each card's customer data is read afresh before its insert.
    ''' </summary>
    Public Function CartaoPagoInsert(ByVal strConn As String, ByVal Cartao As String, ByVal Caixa As String, ByVal Cupom As String, ByVal DataCaixa As String, ByVal Loja As String, ByVal Periodo As String, ByVal guidVendaGravar As String) As Boolean
        CartaoPagoInsert = False

        Try

            Dim StrSql, NomeCliente, RG As String, ValorConsumacao, Telefone As String
            ' Captured once, so the main card and all grouped cards get the same timestamp.
            ' Assigning Now to a String formats it with the current culture before
            ' Formata_DataHora_Dados_ST parses it.
            Dim DataHora As String = Now
            Dim dts As DataSet
            Dim Cont As Short
            Dim Cartão2 As String
            Dim Homem, Homem2 As Boolean
            ' Homem2 takes the Homem flag (Retorno3) and chooses the price: the men's consumption
            ' value (Retorno5) when true, the women's (Retorno6) otherwise. The variable named
            ' Homem receives the Consumação flag (Retorno4). For example, true, 40 and 30 give
            ' ValorConsumacao 40.
            If Not ProcuraCampoBD15("Nome Cliente", "RG", "Homem", "Consumação", "Valor Consumação Homem", "Valor Consumação Mulher", "Telefone", "Código Cliente", "", "", "", "", "", "", "", strConn, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & Formata_Numerico_Dados(Cartao), False, True) Then
                CartaoPagoInsert = False
                Exit Function
            Else
                NomeCliente = Retorno1
                RG = Retorno2
                Homem2 = CBoolMister(Retorno3)
                Homem = CBoolMister(Retorno4)
                If Homem2 Then
                    ValorConsumacao = Retorno5
                Else
                    ValorConsumacao = Retorno6
                End If
                Telefone = Retorno7
            End If

            ' The arguments are positional, so their order must match the stored procedure's
            ' parameter list. The Periodo and guid arguments go through the null-aware formatters.
            StrSql = "Execute Cartoes_Pagos_Inserir "
            StrSql = StrSql & Formata_Numerico_Dados(Cartao)
            StrSql = StrSql & "," & Formata_Numerico_Dados(Caixa)
            StrSql = StrSql & "," & Formata_Numerico_Dados(Cupom)
            StrSql = StrSql & "," & Formata_Texto_Dados(NomeCliente)
            StrSql = StrSql & "," & Formata_Texto_Dados(RG)
            StrSql = StrSql & "," & Formata_DataHora_Dados_ST(DataHora)
            StrSql = StrSql & "," & Formata_Booelano_Dados(Homem2)
            StrSql = StrSql & "," & Formata_Booelano_Dados(Homem)
            StrSql = StrSql & "," & Formata_Numerico_Dados(ValorConsumacao)
            StrSql = StrSql & "," & Formata_Data_Dados_ST(DataCaixa)
            StrSql = StrSql & "," & Formata_Numerico_Dados(Loja)
            StrSql = StrSql & "," & Formata_Texto_Dados(Telefone)
            StrSql = StrSql & "," & Formata_Numerico_Nulo_Dados(Periodo)
            StrSql = StrSql & "," & crtTextoNullo(guidVendaGravar)

            ' A failed insert shows a message and returns False before any grouped card is
            ' processed.
            If Not InserirAtualizaRegistro(strConn, StrSql, False) Then
                MontaMsgBox("Erro ao inserir cartão pago!", 3, Config.paf_nome)
                Exit Function
            End If

            ' Each grouped card with a non-null "Mesa Agrupada" repeats the lookup and the insert
            ' with the same caixa, coupon, date and store. This code opens no transaction, so a
            ' failure partway through leaves the cards already inserted in place.
            dts = CarregaGridTotal(strConn, "Execute Vendas_Seleciona_Mesa_Agrupada " & Formata_Numerico_Dados(Cartao), Config.TemWEB)

            For Cont = 0 To dts.Tables(0).Rows.Count - 1

                If Not IsDBNull(dts.Tables(0).Rows(Cont)("Mesa Agrupada")) Then
                    Cartão2 = dts.Tables(0).Rows(Cont)("Mesa Agrupada")

                    ' Same price choice as for the main card, now applied to the grouped card's
                    ' own flags.
                    If Not ProcuraCampoBD15("Nome Cliente", "RG", "Homem", "Consumação", "Valor Consumação Homem", "Valor Consumação Mulher", "Telefone", "Código Cliente", "", "", "", "", "", "", "", strConn, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & Formata_Numerico_Dados(Cartão2), False, True) Then
                        CartaoPagoInsert = False
                        Exit Function
                    Else
                        NomeCliente = Retorno1
                        RG = Retorno2
                        Homem2 = CBoolMister(Retorno3)
                        Homem = CBoolMister(Retorno4)
                        If Homem2 Then
                            ValorConsumacao = Retorno5
                        Else
                            ValorConsumacao = Retorno6
                        End If
                        Telefone = Retorno7
                    End If

                    ' The string is reset for each grouped card, so one grouped card's arguments
                    ' do not carry over into the next command.
                    StrSql = ""
                    StrSql = StrSql & "Execute Cartoes_Pagos_Inserir "
                    StrSql = StrSql & Formata_Numerico_Dados(Cartão2)
                    StrSql = StrSql & "," & Formata_Numerico_Dados(Caixa)
                    StrSql = StrSql & "," & Formata_Numerico_Dados(Cupom)
                    StrSql = StrSql & "," & Formata_Texto_Dados(NomeCliente)
                    StrSql = StrSql & "," & Formata_Texto_Dados(RG)
                    StrSql = StrSql & "," & Formata_DataHora_Dados_ST(DataHora)
                    StrSql = StrSql & "," & Formata_Booelano_Dados(Homem2)
                    StrSql = StrSql & "," & Formata_Booelano_Dados(Homem)
                    StrSql = StrSql & "," & Formata_Numerico_Dados(ValorConsumacao)
                    StrSql = StrSql & "," & Formata_Data_Dados_ST(DataCaixa)
                    StrSql = StrSql & "," & Formata_Numerico_Dados(Loja)
                    StrSql = StrSql & "," & Formata_Texto_Dados(Telefone)
                    StrSql = StrSql & "," & Formata_Numerico_Nulo_Dados(Periodo)
                    StrSql = StrSql & "," & crtTextoNullo(guidVendaGravar)

                    If Not InserirAtualizaRegistro(strConn, StrSql, False) Then
                        MontaMsgBox("Erro ao inserir cartão pago!", 3, Config.paf_nome)
                        Exit Function
                    End If

                End If
            Next

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Removes the paid-card records of the card in the given store through Cartoes_Pagos_Deletar.
    ''' On failure it shows a message and returns False.
    ''' </summary>
    Public Function CartaoPagoDelete(ByVal strConn As String, ByVal Cartao As String, ByVal Loja As String) As Boolean
        CartaoPagoDelete = False
        Try

            Dim StrSql As String
            Dim DataHora As String = Now

            StrSql = "Execute Cartoes_Pagos_Deletar "
            StrSql = StrSql & Formata_Numerico_Dados(Cartao)
            StrSql = StrSql & "," & Formata_Numerico_Dados(Loja)

            If Not InserirAtualizaRegistro(strConn, StrSql, False) Then
                MontaMsgBox("Erro ao Deletar cartão pago !", 3, Config.paf_nome)
                Exit Function
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "Crédito"

    ''' <summary>
    ''' Adds a credit amount to a customer. The procedure takes client, store and value in that
    ''' order, which is not the order of this function's parameters. Unlike the other writes here,
    ''' Config.TemWEB is passed to InserirAtualizaRegistro. No message is shown on failure, so the
    ''' caller must handle a False result.
    ''' </summary>
    Public Function Inserir_Credito_Cliente(ByVal strConn As String, ByVal Cliente As String, ByVal Valor As String, ByVal Loja As String) As Boolean
        Inserir_Credito_Cliente = False

        Try

            Dim StrSql As String

            StrSql = "Execute Credito_Pendura_Inserir "
            StrSql = StrSql & Formata_Numerico_Dados(Cliente)
            StrSql = StrSql & "," & Formata_Numerico_Dados(Loja)
            StrSql = StrSql & "," & Formata_Numerico_Dados(Valor)

            If Not InserirAtualizaRegistro(strConn, StrSql, Config.TemWEB) Then
                Inserir_Credito_Cliente = False
                Exit Function
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints a non-fiscal receipt for a credit amount given to a customer, showing operator,
    ''' current date and time, customer name and value. It returns True only when the ECF text is
    ''' produced or the spool file is written.
    ''' </summary>
    Public Function ImprimeCredito(ByVal StringConnR As String, ByVal NomePonto As String, ByVal arqIni As String, ByVal CodigoCliente As String, ByVal Operador As String, ByVal Valor As String, ByVal Loja As String) As Boolean

        ImprimeCredito = False
        TextoCaixaECF = Nullo

        Try

            Dim StrSql As String
            Dim ImpCupom As String
            Dim BufferImpressora As String

            BufferImpressora = Nullo
            ImpCupom = MontaCabecalhoArquivoImpressao(arqIni, NomePonto, Config.TerminalNumero)

            Try
                ' Errors while loading the font are swallowed, so printing continues with whatever
                ' font settings are already in place.
                CarregaFonteImpressao(StringConnR, NomePonto, arqIni, Config.TerminalNumero)
            Catch ex As Exception
            End Try

            If ImpCupom = "" Then
                MsgBox("Erro ao ler arquivo " & arqIni & " de impressão do ponto: " & NomePonto, MsgBoxStyle.Critical, "Erro de impressora")
                Exit Function
            End If

            ' The customer name is read from Retorno1 in the layout below, before the
            ' cut-character lookup (which also fills Retorno1) runs.
            StrSql = "Execute Visualiza_Cupons_Seleciona_Cliente " & Util.Conversoes.Converters.crtNumero(CodigoCliente) & "," & Util.Conversoes.Converters.crtNumero(Loja)
            If Not ProcuraCampoBD("Nome Cliente", "", StringConnR, StrSql, False) Then
                ImprimeCredito = False
                Exit Function
            End If

            'LAYOUT O RECIBO NÃO FISCAL
            BufferImpressora = BufferImpressora & Normal & "========================================" & vbCrLf
            BufferImpressora = BufferImpressora & Expandido & "  CREDITO ASSINADA  " & vbCrLf
            BufferImpressora = BufferImpressora & Normal & "========================================" & vbCrLf
            BufferImpressora = BufferImpressora & Normal & "Operador... " & Util.Conversoes.Converters.crtTextoFixo(Operador, 24, 1) & vbCrLf
            ' The date and time come from the clock at print time, not from the caller.
            BufferImpressora = BufferImpressora & Normal & "Data/Hora.. " & Util.Conversoes.Converters.CDate2(Now, False) & Space(1) & Util.Conversoes.Converters.CHora2(Now) & vbCrLf
            BufferImpressora = BufferImpressora & Normal & "Cliente.... " & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 24, 1) & vbCrLf
            ' FormatNumber throws on a non-numeric Valor, which ends in the Catch block with a
            ' False result.
            BufferImpressora = BufferImpressora & Normal & "Valor...... " & FormatNumber(Valor, 2) & vbCrLf
            BufferImpressora = BufferImpressora & Normal & "=============BEMATECH MISTERCHEF==" & vbCrLf

            Dim BufferImp As String = Nullo
            ' The control lines are split across two buffers: 997 goes into BufferImpressora,
            ' while 998 and 999 go into BufferImp. The file receives header, BufferImpressora and
            ' then BufferImp, so the order is 997, 998, 999. On the ECF path BufferImp stays
            ' unused.
            If Not VerificaImprimirECF(False) Then
                BufferImpressora = BufferImpressora & "997" & CampoRetornoINI("IMPRESSORA " & NomePonto, "Avanco", "8", arqIni) & vbCrLf

                ' The Corte setting is compared as text here; only exactly "1" adds the cut line.
                If CampoRetornoINI("IMPRESSORA " & NomePonto, "Corte", "0", arqIni) = "1" Then
                    If ProcuraCampos1("Corte Parcial", StringConnR, "ImpressoraCaracteres " & Util.Conversoes.Converters.crtTexto(CampoRetornoINI("IMPRESSORA " & NomePonto, "Modelo", "MECAF 402", arqIni)), False) Then
                        BufferImp = BufferImp & "998" & Retorno1 & vbCrLf
                    Else
                        MsgBox("Erro ao carregar o caracter de corte.", MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    End If
                End If

                BufferImp = BufferImp & "999"
            End If

            'IMPRESSORA NÃO FISCAL
            If VerificaImprimirECF(False) Then
                TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Space(1) & vbCrLf & BufferImpressora, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                Return True
            Else
                Dim StringImpressora As String
                Dim StringLocal As String
                Dim Arquivo As String
                Dim TodoTexto As String, Numero As String
                'Imprimindo cupom na impressora
                StringImpressora = Config.ConsultaNomePC()
                StringLocal = CampoRetornoINI("IMPRESSORA " & NomePonto, "Maquina", Config.ConsultaNomePC(), arqIni)
                TodoTexto = Nullo
                Numero = ControleImpressaoRetornaNumero(StringImpressora)

                If Trim(UCase(StringLocal)) = Config.ConsultaNomePC() Then
                    Arquivo = "C:\Ms\Spool\" & StringImpressora & Numero & ".txt"
                Else
                    Arquivo = "\\" & StringLocal & "\Spool\" & StringImpressora & Numero & ".txt"
                End If

                ' Unlike the cancellation slip, a False ValidaImpressao here returns False.
                If ValidaImpressao(True) Then
                    If WriteFileIO(Arquivo, ImpCupom & BufferImpressora & BufferImp, True) Then
                        Return True
                    Else
                        MsgBox("Erro ao tentar imprimir no computador: " & StringLocal & vbCr & MENSAGEM_ERRO, MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    End If
                End If

            End If

        Catch ex As Exception
            ' Exceptions are only shown in a message box and are not logged.
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "Balcao Pendente"
    ''' <summary>
    ''' Suspends a counter coupon as pending under a name. The destination is passed to
    ''' Balcao_Pendente before the origin, the reverse of this function's parameter order. Returns
    ''' True only when the procedure call succeeds.
    ''' </summary>
    Public Function SuspendeBalcao(ByVal StringConnR As String, ByVal Cupom As String, ByVal Nome As String, ByVal arzOrigem As String, ByVal arzDestino As String) As Boolean

        SuspendeBalcao = False

        Try
            Dim StrSql As String

            StrSql = "Execute Balcao_Pendente "
            StrSql = StrSql & Util.Conversoes.Converters.crtNumero(Cupom)
            StrSql = StrSql & "," & Util.Conversoes.Converters.crtTexto(Nome)
            StrSql = StrSql & "," & Util.Conversoes.Converters.crtNumero(arzDestino)
            StrSql = StrSql & "," & Util.Conversoes.Converters.crtNumero(arzOrigem)

            If InserirAtualizaRegistro(StringConnR, StrSql, False) Then
                SuspendeBalcao = True
            Else
                SuspendeBalcao = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Moves a pending counter coupon to a new destination through Balcao_Pendente_Muda_Mesa. It
    ''' runs through DBUtil.QueryExecuteBD instead of InserirAtualizaRegistro, and returns True only
    ''' when that call succeeds.
    ''' </summary>
    Public Function CupomBalcaoUpdate(ByVal StringConnR As String, ByVal Cupom As String, ByVal arzDestino As String) As Boolean

        CupomBalcaoUpdate = False

        Try
            Dim StrSql As String

            StrSql = "Execute Balcao_Pendente_Muda_Mesa "
            StrSql = StrSql & Util.Conversoes.Converters.crtNumero(Cupom)
            StrSql = StrSql & "," & Util.Conversoes.Converters.crtNumero(arzDestino)

            If DBUtil.QueryExecuteBD(StringConnR, StrSql, False, True, False) Then
                CupomBalcaoUpdate = True
            Else
                CupomBalcaoUpdate = False
                Exit Function
            End If

        Catch ex As Exception
            ' The exception is shown to the user and not logged; the result stays False.
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

End Class
End Namespace
