' Builds the non-fiscal conference receipt for a table or card and sends it either to the fiscal
' printer text or to a spool text file, and records invoice and fiscal-coupon data for deliveries
' through stored procedures. ConferenciaFinalizacaoMT reads the print point's settings from the
' INI file, lists the table's items from Movimentação in two passes (whole quantities, then
' fractional ones), adds a footer and printer control text, and chooses an output path. The same
' three-part test (ECF enabled, main MISTERCHEFNET.INI in use, ECF_OK) is repeated at each step,
' so all of them must stay in agreement. The two insert functions each build one Execute command
' and pass it to DBUtil.QueryExecuteBD.
#Region "Imports"

Imports System.IO.FileStream
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports AxACTIVEZIPLib.AxZip
Imports System.Text.RegularExpressions
Imports System.DirectoryServices
Imports DevExpress.XtraEditors
Imports System.Management
Imports System.IO.Compression
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports Util
Imports Util.Conversoes
Imports Util.EmissorEletronico.FuncoesNota
Imports ClassesMisterChefNet.Configuracoes

#End Region

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
#Region "Funcoes Impressao"

    ''' <summary>
    ''' Returns True when the receipt was handed to the ECF text or written to the spool (or
    ''' printing is disabled by ValidaImpressao), and False on a setup error or exception. Errors
    ''' are reported by message box only when ArquivoINI is the main MISTERCHEFNET.INI; for any
    ''' other INI the function returns quietly, so that caller must check the result.
    ''' </summary>
    Public Function ConferenciaFinalizacaoMT(ByVal Conn As String, ByVal Mesa As String, ByVal OperacaoFRM As String, ByVal PTImpressao As String, ByVal ArquivoINI As String, ByVal Rotina As String, ByVal Operador As String, ByVal Terminal As String, ByVal EntregaNaMesa As String, ByVal Estado As String, ByVal ECF_OK As Boolean) As Boolean
        Try
            Dim Destino As String
            Dim Cabecalho As String = Nothing
            Dim StrCupomReimpressao As String = Nothing

            ' An empty header means the print point could not be read from the INI. In the
            ' message-box branch, Exit Function returns the Boolean default, False.
            Cabecalho = MontaCabecalhoArquivoImpressao(ArquivoINI, PTImpressao, Terminal)
            CarregaFonteImpressao(Conn, PTImpressao, ArquivoINI, Terminal)

            If Cabecalho = "" Then
                If InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                    Return False
                Else
                    MsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PTImpressao, MsgBoxStyle.Critical, "Erro de impressora")
                    Exit Function
                End If
            End If

            Dim ds As New DataSet
            Dim CorpoDoc As String
            Dim Codigo, Nome, Valor, ValorTotal As String
            Dim Quantidade As String
            Dim ValorParcial As String
            Dim I As Integer
            Dim ItemCup, TotalPasso As Integer
            Dim MovimentoEncontrado As Boolean

            ' The title is centred in 20 columns because it is printed in expanded mode, while the
            ' Normal lines below are 40 columns wide. The "MESA" test ignores case, but the later
            ' "Entrega" test does not.
            If UCase(OperacaoFRM) = "MESA" Then
                CorpoDoc = CorpoDoc & Expandido & Conversoes.Formata_Texto_Fixo("*** Mesa: " & Mesa & " ***", 20, eAlinhamento.Centralizado) & PulaLinhaImpressao
            Else
                CorpoDoc = CorpoDoc & Expandido & Conversoes.Formata_Texto_Fixo("*** Cartao: " & Mesa & " ***", 20, eAlinhamento.Centralizado) & PulaLinhaImpressao
            End If

            ' Only the first 32 characters of the operator name are kept, so "Op: " plus the name
            ' fits in 40 columns.
            If Not Operador = "" Then CorpoDoc = CorpoDoc & Normal & "Op: " & Mid(Operador, 1, 32) & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "========================================" & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "**** CUPOM PARA SIMPLES CONFERENCIA ****" & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "******** NAO E DOCUMENTO FISCAL ********" & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "========================================" & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "Qtde   Produto                     Valor" & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "========================================" & PulaLinhaImpressao
            Dim sSQL As String = Nothing
            ' ValorTotal and ContadorIntAntigo are Strings that hold numbers. They are reset to
            ' "0" and always read back through CDbl2.
            ValorTotal = 0
            ItemCup = 0
            TotalPasso = 0
            MovimentoEncontrado = False
            Dim ContadorIntAntigo As String
            ContadorIntAntigo = 0
            Try
                ds.Dispose()
            Catch ex As Exception
            End Try

            '****************************************************************************************
            'INICIO DO ACERTO COM INTEIROS VIA QUERY
            '****************************************************************************************

            sSQL = "SELECT "
            sSQL = sSQL & vbTab & "[Mesa], "
            sSQL = sSQL & vbTab & "[Mesa Antes Tranferencia], "
            sSQL = sSQL & vbTab & "[Código Produto], "
            sSQL = sSQL & vbTab & "[Nome Produto], "
            sSQL = sSQL & vbTab & "[Preço], "
            sSQL = sSQL & vbTab & "SUM(Quantidade) As Quantidade, "
            sSQL = sSQL & vbTab & "[Cobrar Serviço] "
            sSQL = sSQL & "FROM "
            sSQL = sSQL & vbTab & "Movimentação "
            sSQL = sSQL & "WHERE "
            'Na query , estou verificando se a quantidade é um inteiro e não uma fração
            'com casa decimal porque, no laço mais abaixo,as quantidades decimais não
            'caem na parte da rotina "Estatistica"
            sSQL = sSQL & vbTab & "Mesa = " & Str(Val(Mesa)) & " AND Quantidade = CAST(Quantidade As Integer) "
            sSQL = sSQL & "GROUP BY "
            sSQL = sSQL & vbTab & "[Mesa], "
            sSQL = sSQL & vbTab & "[Mesa Antes Tranferencia], "
            sSQL = sSQL & vbTab & "[Código Produto], "
            sSQL = sSQL & vbTab & "[Nome Produto], "
            sSQL = sSQL & vbTab & "[Preço], "
            sSQL = sSQL & vbTab & "[Cobrar Serviço] "
            sSQL = sSQL & "ORDER BY "
            sSQL = sSQL & vbTab & "[Código Produto] "

            ' First pass: rows whose quantity is a whole number are summed per product, price and
            ' service flag, so two rows of 1 and 2 units of the same item print as one line of 3.
            ds = RetornaDataSet(Conn, sSQL, False, True)
            ' Null columns fall back to placeholder text or zero so that a bad row still prints
            ' instead of failing the conversion.
            For I = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(I).Item("Código Produto")) Then
                    Codigo = "SEM CODIGO"
                Else
                    Codigo = ds.Tables(0).Rows(I).Item("Código Produto")
                End If
                If IsDBNull(ds.Tables(0).Rows(I).Item("Nome Produto")) Then
                    Nome = "SEM NOME"
                Else
                    Nome = ds.Tables(0).Rows(I).Item("Nome Produto")
                End If
                If IsDBNull(ds.Tables(0).Rows(I).Item("Quantidade")) Then
                    Quantidade = 0
                Else
                    Quantidade = ds.Tables(0).Rows(I).Item("Quantidade")
                End If
                If IsDBNull(ds.Tables(0).Rows(I).Item("Preço")) Then
                    Valor = 0
                Else
                    Valor = ds.Tables(0).Rows(I).Item("Preço")
                End If
                If Not Valor = "" Then
                    ' Line value is price times summed quantity, for example Preço 12.50 and
                    ' Quantidade 3 gives 37.50.
                    ValorParcial = FormataPreco(CDbl2(Valor) * CDbl2(Quantidade))
                Else
                    ValorParcial = FormataPreco(CDbl2(0) * CDbl2(Quantidade))
                End If
                If Not CorpoDoc = "" Then
                    ' The item line is 6 + 1 + 22 + 1 + 10 = 40 characters: quantity left-aligned,
                    ' name cut to 22, value right-aligned.
                    CorpoDoc = CorpoDoc & Normal & Conversoes.Formata_Texto_Fixo(FormataQTDE(Quantidade), 6, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(Nome, 22, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(FormataPreco(ValorParcial), 10, eAlinhamento.Direita) & PulaLinhaImpressao
                End If
                If Not ValorTotal = "" Then
                    ValorTotal = CDbl2(ValorTotal) + CDbl2(ValorParcial)
                Else
                    ValorTotal = CDbl2(ValorParcial)
                End If

                MovimentoEncontrado = True

                'QUANTIDADE QUE CORTA O PAPEL
                'linhas de corte papel
                ItemCup = ItemCup + 1
                ' ItemCup is shared by both passes, so the count runs on from whole items into
                ' fractional ones. For example, 7 whole items and then 3 fractional ones insert
                ' the notice after the third fractional line. The counter then restarts at 0.
                If ItemCup = 10 Then
                    CorpoDoc = CorpoDoc & Normal & "******** NAO E DOCUMENTO FISCAL ********" & PulaLinhaImpressao
                    ' The licence phrase is repeated only when the configured resale phrase is
                    ' exactly this text.
                    If Config.ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA" Then
                        CorpoDoc = CorpoDoc & Normal & "ESTA LICENCA NAO PODE SER COMERCIALIZADA" & PulaLinhaImpressao
                    End If
                    ItemCup = 0
                End If

            Next I

            '****************************************************************************************
            'FINAL DO ACERTO COM INTEIROS
            '****************************************************************************************

            '****************************************************************************************
            'INICIO DO ACERTO COM FRACOES VIA QUERY
            '****************************************************************************************

            Try
                ds.Dispose()
            Catch ex As Exception
            End Try

            sSQL = "SELECT "
            sSQL = sSQL & vbTab & "[Mesa], "
            sSQL = sSQL & vbTab & "[Mesa Antes Tranferencia], "
            sSQL = sSQL & vbTab & "[Código Produto], "
            sSQL = sSQL & vbTab & "[Nome Produto], "
            sSQL = sSQL & vbTab & "[Preço], "
            sSQL = sSQL & vbTab & "Quantidade, "
            sSQL = sSQL & vbTab & "[Cobrar Serviço], "
            sSQL = sSQL & vbTab & "[Contador Inteiros], "
            sSQL = sSQL & vbTab & "[1/3] "
            sSQL = sSQL & "FROM "
            sSQL = sSQL & vbTab & "Movimentação "
            sSQL = sSQL & "WHERE "
            ' Second pass: fractional rows are not grouped, so each row prints on its own line.
            ' Ordering by Contador Inteiros puts rows that share a counter next to each other,
            ' which the comparison with ContadorIntAntigo below depends on.
            sSQL = sSQL & vbTab & "Mesa = " & Str(Val(Mesa)) & " AND Quantidade <> CAST(Quantidade As Integer) "
            sSQL = sSQL & "ORDER BY "
            sSQL = sSQL & vbTab & "[Contador Inteiros]"


            ds = RetornaDataSet(Conn, sSQL, False, True)
            For I = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(I).Item("Código Produto")) Then
                    Codigo = "SEM CODIGO"
                Else
                    Codigo = ds.Tables(0).Rows(I).Item("Código Produto")
                End If
                If IsDBNull(ds.Tables(0).Rows(I).Item("Nome Produto")) Then
                    Nome = "SEM NOME"
                Else
                    Nome = ds.Tables(0).Rows(I).Item("Nome Produto")
                End If
                If IsDBNull(ds.Tables(0).Rows(I).Item("Quantidade")) Then
                    Quantidade = 0
                Else
                    Quantidade = ds.Tables(0).Rows(I).Item("Quantidade")
                End If
                If IsDBNull(ds.Tables(0).Rows(I).Item("Preço")) Then
                    Valor = 0
                Else
                    Valor = ds.Tables(0).Rows(I).Item("Preço")
                End If
                ' The configuration flag chooses between plain price-times-quantity pricing and
                ' the rule that charges the full unit price for a group of fractions.
                If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = False Then

                    '************************************************************************************************
                    'INICIO - INSERE PRODUTOS FRACIONADOS NORMALMENTE SEM COBRAR PELO PREÇO MAIOR
                    '************************************************************************************************

                    If Not Valor = "" Then
                        ValorParcial = FormataPreco(CDbl2(Valor) * CDbl2(Quantidade))
                    Else
                        ValorParcial = FormataPreco(CDbl2(0) * CDbl2(Quantidade))
                    End If

                    If Not CorpoDoc = "" Then
                        CorpoDoc = CorpoDoc & Normal & Conversoes.Formata_Texto_Fixo(FormataQTDE(Quantidade), 6, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(Nome, 22, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(FormataPreco(ValorParcial), 10, eAlinhamento.Direita) & PulaLinhaImpressao
                    End If

                    '************************************************************************************************
                    'FINAL - INSERE PRODUTOS FRACIONADOS NORMALMENTE SEM COBRAR PELO PREÇO MAIOR
                    '************************************************************************************************

                Else

                    '************************************************************************************************
                    'INICIO - INSERE PRODUTOS FRACIONADOS COBRANDO PELO PREÇO MAIOR
                    '************************************************************************************************

                    If IsDBNull(ds.Tables(0).Rows(I).Item("Contador Inteiros")) Or IsDBNull(ds.Tables(0).Rows(I).Item("1/3")) Then

                        'NOS PRODUTOS COM FRACAO NIVEIS ABAIXO DE 1/4 QUARTO DE KG POR EXEMPLO
                        'ESTA CONDICAO JA FOI COBERTA PELOS PRODUTOS INTEIROS
                        If Not Valor = "" Then
                            ' When either Contador Inteiros or 1/3 is null, the row cannot belong
                            ' to a group, so it is priced normally.
                            ValorParcial = FormataPreco(CDbl2(Valor) * CDbl2(Quantidade))
                        Else
                            ValorParcial = FormataPreco(CDbl2(0) * CDbl2(Quantidade))
                        End If

                        If Not CorpoDoc = "" Then
                            CorpoDoc = CorpoDoc & Normal & Conversoes.Formata_Texto_Fixo(FormataQTDE(Quantidade), 6, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(Nome, 22, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(FormataPreco(ValorParcial), 10, eAlinhamento.Direita) & PulaLinhaImpressao
                        End If

                    Else

                        ' When 1/3 is false, the row is priced by its quantity just like an
                        ' ungrouped fraction.
                        If CBool2(ds.Tables(0).Rows(I).Item("1/3")) = False Then 'registros com inteiro +

                            If Not Valor = "" Then
                                ValorParcial = FormataPreco(CDbl2(Valor) * CDbl2(Quantidade))
                            Else
                                ValorParcial = FormataPreco(CDbl2(0) * CDbl2(Quantidade))
                            End If

                            If Not CorpoDoc = "" Then
                                CorpoDoc = CorpoDoc & Normal & Conversoes.Formata_Texto_Fixo(FormataQTDE(Quantidade), 6, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(Nome, 22, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(FormataPreco(ValorParcial), 10, eAlinhamento.Direita) & PulaLinhaImpressao
                            End If

                        Else

                            ' A counter that differs from the previous row's value starts a new
                            ' group, and that row is charged the full Preço whatever its quantity.
                            ' For example, Preço 30 and Quantidade 0.5 gives 30. ContadorIntAntigo
                            ' starts at 0, so a first row whose counter is 0 falls into the
                            ' zero-value branch.
                            If Not CDbl2(ds.Tables(0).Rows(I).Item("Contador Inteiros")) = CDbl2(ContadorIntAntigo) Then 'Registros com INT = 0 e 1

                                If Not Valor = "" Then
                                    ValorParcial = FormataPreco(CDbl2(Valor))
                                Else
                                    ValorParcial = FormataPreco(0)
                                End If

                                If Not CorpoDoc = "" Then
                                    CorpoDoc = CorpoDoc & Normal & Conversoes.Formata_Texto_Fixo(FormataQTDE(Quantidade), 6, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(Nome, 22, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(FormataPreco(ValorParcial), 10, eAlinhamento.Direita) & PulaLinhaImpressao
                                End If

                            Else

                                'SE MULTIPLO DE QUATRO APENAS LISTA O INTEIRO DO MULTIPLO , MAS COM VALOR 0 (ZERO)

                                If Not Valor = "" Then
                                    ' Both branches give zero, so later rows of the same group add
                                    ' nothing to the total.
                                    ValorParcial = FormataPreco(0)
                                Else
                                    ValorParcial = FormataPreco(0)
                                End If

                                If Not CorpoDoc = "" Then
                                    ' This line has no value column (6 + 1 + 22 = 29 characters),
                                    ' so a grouped follow-up row shows only its quantity and name.
                                    CorpoDoc = CorpoDoc & Normal & Conversoes.Formata_Texto_Fixo(FormataQTDE(Quantidade), 6, eAlinhamento.Esquerda) & Space(1) & Conversoes.Formata_Texto_Fixo(Nome, 22, eAlinhamento.Esquerda) & PulaLinhaImpressao
                                End If

                            End If

                        End If

                        If IsDBNull(ds.Tables(0).Rows(I).Item("Contador Inteiros")) Then
                            ContadorIntAntigo = Nothing
                        Else
                            ' The previous counter is updated only in the higher-price branch,
                            ' after the row has been compared. Rows priced without the rule leave
                            ' it unchanged.
                            ContadorIntAntigo = ds.Tables(0).Rows(I).Item("Contador Inteiros")
                        End If

                    End If
                    '************************************************************************************************
                    'FINAL - INSERE PRODUTOS FRACIONADOS COBRANDO PELO PREÇO MAIOR
                    '************************************************************************************************

                End If

                ' The total adds each row's ValorParcial. For a group priced by the rule, only its
                ' first row adds a value.
                If Not ValorTotal = "" Then
                    ValorTotal = CDbl2(ValorTotal) + CDbl2(ValorParcial)
                Else
                    ValorTotal = CDbl2(0) + CDbl2(ValorParcial)
                End If

                ' Set by either pass, so the "no movement" line prints only when both queries
                ' return no rows.
                MovimentoEncontrado = True

                '********************************************************************************************************
                'VERIFICO LINHAS EM BRANCO PARA AVANCO DE PAPEL E CORTES
                '********************************************************************************************************

                'linhas de corte papel
                ItemCup = ItemCup + 1
                If ItemCup = 10 Then
                    CorpoDoc = CorpoDoc & Normal & "******** NAO E DOCUMENTO FISCAL ********" & PulaLinhaImpressao
                    If Config.ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA" Then
                        CorpoDoc = CorpoDoc & Normal & "ESTA LICENCA NAO PODE SER COMERCIALIZADA" & PulaLinhaImpressao
                    End If
                    ItemCup = 0
                End If

                '********************************************************************************************************
                'FIM LINHAS EM BRANCO PARA AVANCO DE PAPEL E CORTES
                '********************************************************************************************************

            Next I

            '****************************************************************************************
            'FINAL DO ACERTO COM FRACOES VIA QUERY
            '****************************************************************************************

            If Not MovimentoEncontrado Then
                ' The padding centres the text in the 40-column line.
                CorpoDoc = CorpoDoc & Normal & "       (((( SEM MOVIMENTACAO ))))       " & PulaLinhaImpressao
            End If
            ' 30 spaces plus 10 "=" sit exactly over the 10-column value field of the item lines.
            CorpoDoc = CorpoDoc & Normal & Space(30) & "==========" & PulaLinhaImpressao
            ' "Valor " (6 characters) plus the total right-aligned in 34 columns makes a
            ' 40-character line.
            CorpoDoc = CorpoDoc & Normal & "Valor " & Conversoes.Formata_Texto_Fixo(FormataPreco(ValorTotal), 34, eAlinhamento.Direita) & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "========================================" & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "** SOLICITE SEU CUPOM FISCAL NO CAIXA **" & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "***** CONTROLE INTERNO DE CONSUMO ******" & PulaLinhaImpressao
            CorpoDoc = CorpoDoc & Normal & "===www.bematech.com.br==V." & Config.ConfigTextoVersao & "===" & PulaLinhaImpressao

            ' A timestamp such as 05/03/2024 21:07 ends the printed body. It comes before the
            ' control text added below.
            CorpoDoc = CorpoDoc & Normal & Format(Now(), "dd/MM/yyyy HH:mm") & PulaLinhaImpressao

            If VerificaImprimirECF(False) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 And ECF_OK = True Then
                'IMPRIMIR NA ECF
            Else
                ' For the spool path, the paper-advance text from the INI is appended after the
                ' "997" prefix. The ECF path gets no advance or cut text.
                CorpoDoc = CorpoDoc & "997" & MontaAvancoArquivoImpressao(ArquivoINI, PTImpressao, Terminal) & PulaLinhaImpressao
            End If

            If VerificaImprimirECF(False) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 And ECF_OK = True Then
                'IMPRIMIR NA ECF
            Else
                Dim CaractereCorte As String
                CaractereCorte = MontaCorteArquivoImpressao(ArquivoINI, PTImpressao, Terminal)

                ' Cutting text is added only when the INI cut setting is "1". The "Corte Parcial"
                ' value is looked up for the printer model named in the INI, and the value
                ' ProcuraCampos1 leaves in Retorno1 is appended after the "998" prefix.
                If CaractereCorte = "1" Then

                    If ProcuraCampos1("Corte Parcial", Conn, "ImpressoraCaracteres " & Conversoes.Formata_Texto_Dados(MontaModeloArquivoImpressao(ArquivoINI, PTImpressao, Terminal)), False) Then
                        Dim RetornoCorte As String
                        RetornoCorte = Retorno1
                        CorpoDoc = CorpoDoc & "998" & RetornoCorte & PulaLinhaImpressao
                    Else
                        ' When the cut text is missing, the main-INI case shows a message and
                        ' exits, which returns the default False. Other INIs return False
                        ' silently.
                        If InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                            Return False
                        Else
                            MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Critical, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                End If

            End If

            If VerificaImprimirECF(False) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 And ECF_OK = True Then
                'IMPRIMIR NA ECF
            Else
                ' StrCupomReimpressao stays Nothing on the ECF path, and is appended to the file
                ' only on the spool path.
                StrCupomReimpressao = "999"
            End If

            Dim NomePC As String = Config.ConsultaNomePC
            Dim CaminhoRede As String = MontaDestinoArquivoImpressao(ArquivoINI, PTImpressao, Terminal)
            ' The print number makes each spool file name unique for this PC.
            Dim NumeroImpressao As String = ControleImpressaoRetornaNumero(NomePC)

            ' When the INI destination names another machine, the file goes to that machine's
            ' Spool share; otherwise it goes to the local spool folder. For example, destination
            ' CAIXA01, PC BAR02 and number 15 give \\CAIXA01\Spool\BAR0215.txt.
            If Not Trim(UCase(CaminhoRede)) = Config.ConsultaNomePC Then
                Destino = "\\" & CaminhoRede & "\Spool\" & NomePC & NumeroImpressao & ".txt"
            Else
                Destino = "C:\Ms\Spool\" & NomePC & NumeroImpressao & ".txt"
            End If

            'ECF
            TextoCaixaECF = Nothing
            If VerificaImprimirECF(False) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 And ECF_OK = True Then

                ' The configuration is reloaded before ExpandidoECF converts the body for the
                ' configured ECF model. The result is left in TextoCaixaECF and not printed here.
                Call ConfiguracaoMrCHEF(False, False)
                TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, CorpoDoc, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")

            Else

                ' Extra copies apply only when OperacaoFRM is exactly "Entrega". With 3 copies the
                ' loop runs for 2 and 3, giving three bodies in total. A value of 0 or 1 leaves a
                ' single body.
                Dim ViasCupomLnha As Integer = CDbl2(MontaViasArquivoImpressao(ArquivoINI, PTImpressao, Terminal))
                Dim TextoImpressao As String = CorpoDoc

                If OperacaoFRM = "Entrega" Then
                    For I = 2 To ViasCupomLnha
                        TextoImpressao = TextoImpressao & CorpoDoc
                    Next
                End If

                ' When ValidaImpressao returns False, nothing is written, yet the function still
                ' returns True.
                If ValidaImpressao(True) = True Then
                    ' The file holds the INI header, the body (one or more copies) and the "999"
                    ' text, in that order.
                    If GravaArquivoTexto(Destino, Cabecalho & TextoImpressao & StrCupomReimpressao) = False Then
                        If InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                            ' For a non-main INI, a write failure is signalled only through
                            ' MENSAGEM_ERRO while the function still returns True, so callers on
                            ' that path must read MENSAGEM_ERRO.
                            MENSAGEM_ERRO = "ERRO CONFERENCIA"
                            Return True
                        Else
                            MsgBox("Erro ao tentar imprimir no computador: " & CaminhoRede, MsgBoxStyle.Critical, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                End If

            End If
            Return True

        Catch ex As Exception
            ' After the error is shown and logged, the function returns the Boolean default,
            ' False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "EntregaNotaFiscal"

    ''' <summary>
    ''' Registers invoice number, series and subseries for the table through the
    ''' Contas_Fechadas_Insert_NFD procedure. It returns the QueryExecuteBD result, or the default
    ''' False after showing the exception message.
    ''' </summary>
    Public Function EntregaNotaFiscalInsert(ByVal StringConnR As String, ByVal arzMesa As String, ByVal OrdemNFD As String, ByVal SerieNFD As String, ByVal SubserieNFD As String, Optional ByVal Web As Boolean = False) As Boolean
        Dim SelectSQL As String
        Try
            SelectSQL = "Execute Contas_Fechadas_Insert_NFD "
            ' Arguments are positional and are formatted by crtNumero and crtTexto, so their order
            ' must match the procedure's parameter list.
            SelectSQL = SelectSQL & crtNumero(arzMesa)
            SelectSQL = SelectSQL & "," & crtTexto(OrdemNFD)
            SelectSQL = SelectSQL & "," & crtTexto(SerieNFD)
            SelectSQL = SelectSQL & "," & crtTexto(SubserieNFD)
            If DBUtil.QueryExecuteBD(StringConnR, SelectSQL, Web, True, False) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Entrega Fiscal"

    ''' <summary>
    ''' Records how a delivery coupon was made fiscal (ECF, NFC-e or SAT) through
    ''' Entrega_Fiscal_Insert_COO. It returns the QueryExecuteBD result, or the default False after
    ''' logging an exception through cErro.
    ''' </summary>
    Public Function EntregaFiscalInsertCOO(ByVal StringConnR As String, ByVal Cupom As String, ByVal ECF As Boolean, Optional ByVal ImpressoFiscal As Boolean = False, Optional ByVal COO As String = "", Optional ByVal SerieECF As String = "", Optional ByVal NumeroECF As String = "", Optional ByVal Web As Boolean = False, Optional ByVal NFCe As Boolean = False, Optional ByVal SAT As Boolean = False, Optional ByVal chaveCFe As String = "") As Boolean
        Dim SelectSQL As String
        Try
            SelectSQL = "Execute Entrega_Fiscal_Insert_COO "
            ' The argument order differs from the parameter order of this function (ImpressoFiscal
            ' comes before SerieECF and ECF), and it must follow the procedure's positional
            ' parameters. Optional text values left out are sent as empty strings.
            SelectSQL = SelectSQL & crtNumero(Cupom)
            SelectSQL = SelectSQL & "," & crtBooleano(ImpressoFiscal)
            SelectSQL = SelectSQL & "," & crtTexto(SerieECF)
            SelectSQL = SelectSQL & "," & crtBooleano(ECF)
            SelectSQL = SelectSQL & "," & crtTexto(NumeroECF)
            SelectSQL = SelectSQL & "," & crtNumero(COO)
            SelectSQL = SelectSQL & "," & crtBooleano(NFCe)
            SelectSQL = SelectSQL & "," & crtBooleano(SAT) 'true or false
            SelectSQL = SelectSQL & "," & crtTexto(chaveCFe)
            If DBUtil.QueryExecuteBD(StringConnR, SelectSQL, Web, True, False) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function
#End Region


End Class
End Namespace
