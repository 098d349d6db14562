' Builds the end-of-period cash closing report as a short text (cabetxt) and a full text
' (cabetxtL), reading local cash, sales, withdrawal and signed-account tables through Conn and
' Config.ConexaoDados. Every line starts with a Normal or Expandido marker, and each output joins
' the printer header from the ini file, the report body and a trailer of tag lines. Query results
' arrive through the Retorno1 to Retorno5 fields, so each one must be read right after the call
' that sets it and before the next lookup replaces it. The full text is always saved as a backup
' file. Then, depending on VerificaImprimirECF, the chosen text is either written to a spool file
' or stored in TextoImpressaoPadrao and TextoCaixaECF. Config flags decide which sections are
' built.
Imports System.Transactions
Imports Bematech.ECF
Imports EmissorEletronico
Imports System.Windows.Forms
Imports System.IO.Ports
Imports System.IO
Imports System.Media
Imports System.Management
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports System.Net.Sockets
Imports ACTIVEZIPLib
Imports ICSharpCode.SharpZipLib.Zip
Imports ManipulacaoArquivos
Imports ClassesMisterChefNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Builds two versions of the closing report. cabetxt is the short one and cabetxtL the full
    ''' one, with reconciliation, balance and detail sections. It writes the full one to a backup
    ''' file, then either spools the chosen version or hands it to the fiscal printer. It returns
    ''' True only when it reaches the end; every early Exit Function returns False.
    ''' </summary>
    Public Function imprimeCaixa(ByVal Conn As String, ByVal PTProducao As String, ByVal arqIni As String, ByVal Fechamento As String, ByVal dtHora As String, ByVal Caixa As String, ByVal Loja As String, ByVal Reduzido As Boolean, Optional ByVal tratarErro As Boolean = True) As Boolean
        ' tmpGrp holds the subgroup of the last heading printed in the subgroup layout of PRODUTOS
        ' VENDIDOS. It starts unset and is compared with each row's subgroup, so the first row
        ' with a non-empty subgroup opens a heading.
        Dim tmpGrp As String
        ' Retorno is set to True only as the last statement of the Try. A handled exception with
        ' tratarErro leaves it False as well, and so does any early exit.
        Dim Retorno As Boolean = False
        Try
            ' rst is reassigned by each section's query, and each section appends its text to
            ' cabetxt or cabetxtL as it reads. The reconciliation loop is the one place that
            ' reuses an earlier result instead of running a new query.
            Dim rst As DataSet
            ' NElementosCaixa is the row index for every For loop in the function. The CUPONS
            ' section also reads the row before it, NElementosCaixa - 1, to compare coupon
            ' numbers, which is safe only because the first row is handled separately.
            Dim NElementosCaixa As Integer
            ' CaixaTexto builds the longer SQL texts piece by piece, for ASSINADAS, CREDITOS,
            ' CORTESIAS, CUPONS and COMISSOES, before each one is passed to RetornaDataSet.
            Dim CaixaTexto As String
            Dim cabetxt As String
            Dim cabetxtL As String
            ' ComandoCorte is filled only when the ini asks for a cut. It then goes inside the
            ' "998" tag line of the trailer.
            Dim ComandoCorte As String
            ' tagEspaco is the trailer that follows the body in every output: the backup file, the
            ' spool file and TextoImpressaoPadrao.
            Dim tagEspaco As String
            ' The backup folder is a fixed absolute path on drive C, not a value from the ini file
            ' or Config.
            Dim DiretorioFechamentosImpressos As String
            Dim terminal As String
            ' NumeroImpressao comes from ControleImpressaoRetornaNumero for this PC and becomes
            ' part of the spool file name, so successive reports get different names.
            Dim NumeroImpressao As String
            Dim ImpressoraMaquina As String
            Dim ImpressoraNumero As String
            ' ArquivoTxt is the spool target. It is set only on the non-ECF path, either to a
            ' local folder or to a network share.
            Dim ArquivoTxt As String

            ' Pending standard and ECF print text is cleared first, so nothing from an earlier job
            ' goes out with this report.
            CancelaTxtPadrao()
            ' CancelaTxtECF is called again after each successful spool write further down, so
            ' nothing here is left pending for the fiscal printer on that path.
            CancelaTxtECF()

            ' Texto is a scratch buffer used three times: for the bordero shared by both versions,
            ' for the closing footer, and for the ECF net-sales lines. Each use starts by
            ' assigning it anew.
            Dim Texto As String = Nullo

            Dim tmp As String
            ' tmp is the printer's header from the ini file and is put before every output below.
            ' An empty result means the file could not be read, and the function stops.
            tmp = MontaCabecalhoArquivoImpressao(arqIni, PTProducao, Config.TerminalNumero)
            ' The font is loaded for this printing point and terminal only once the header has
            ' been read, and before any report text is built.
            If tmp <> "" Then
                CarregaFonteImpressao(Conn, PTProducao, arqIni, Config.TerminalNumero)
            Else
                ' This exit happens before anything is saved or printed, so an unreadable ini
                ' leaves no backup file and no spool file.
                MsgBox("Erro ao ler arquivo " & arqIni & " de impressao do ponto: " & PTProducao, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro de impressora")
                Exit Function
            End If

            ' Without an open cash register there is no opening data to report, so the function
            ' stops.
            If Not abertoCaixa(Conn, True) Then
                ' The message speaks of closing the application, but the function itself only
                ' shows it and returns False. The caller decides what follows.
                MsgBox("O caixa não foi aberto, este aplicativo sera encerrado, abra o caixa normalmente !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                Exit Function
            End If
            ' abertoCaixa hands its results back through the shared Retorno fields. They must be
            ' copied right here, because the next ProcuraCampos1 call overwrites Retorno1.
            Dim CaixaOperadorAb As String = Retorno1
            ' CaixaDTFuncao is the opening date and time. It is printed in both headers and in the
            ' detail header, and it is parsed later with CDate to build the backup file name, so
            ' it must be text that CDate can read.
            Dim CaixaDTFuncao As String = Retorno2

            ' ValorDinheiro is the opening cash amount. It is formatted once here and parsed back
            ' with CDbl2 wherever INICIO PERIODO and TOTAL FINAL use it.
            Dim ValorDinheiro As String = FormataPreco(Retorno4)

            ' PeriodoFechamento is printed as the period in both headers and is also fitted to two
            ' digits in the backup file name.
            Dim PeriodoFechamento As String = Retorno5

            'MONTANDO CABECALHO DO RELATORIO

            cabetxt = Normal & "========================================" & vbNewLine
            ' The name is cut to 18 characters and padded to 20 in expanded mode, against
            ' 40-character Normal lines.
            cabetxt = cabetxt & Expandido & Util.Conversoes.Converters.crtTextoFixo(Mid(Config.ConfigNomeFantasia, 1, 18), 20, 2) & vbNewLine
            ' The Normal header lines are 40 characters wide, the printer line width the whole
            ' report is laid out for. Edits must keep that width or the columns shift.
            cabetxt = cabetxt & Normal & "========================================" & vbNewLine
            ' Centred titles are padded by hand with spaces on both sides to fill the 40 columns.
            cabetxt = cabetxt & Normal & "     FECHAMENTO DE CAIXA DO PERIODO     " & vbNewLine
            ' This line is what marks the short version. cabetxtL has the same header without it.
            cabetxt = cabetxt & Normal & "            R E D U Z I D O             " & vbNewLine
            cabetxt = cabetxt & Normal & "========================================" & vbNewLine
            ' Abertura and its date use the Expandido marker, like the store name, so they must
            ' stay short enough to fit the wider characters.
            cabetxt = cabetxt & Expandido & "Abertura" & vbNewLine
            cabetxt = cabetxt & Expandido & CaixaDTFuncao & vbNewLine
            cabetxt = cabetxt & Normal & "Fechamento...... " & dtHora & vbNewLine
            ' Each label such as "Operador Ab..... " takes 17 characters, and the name is fitted
            ' to 21 after it, so these lines use 38 of the 40 columns.
            cabetxt = cabetxt & Normal & "Operador Ab..... " & Util.Conversoes.Converters.crtTextoFixo(CaixaOperadorAb, 21, 1) & vbNewLine
            ' The closing operator is taken from Config.ConfigUsuarioNomeProvisorio rather than
            ' from the data abertoCaixa returned, so it may differ from the opening operator.
            cabetxt = cabetxt & Normal & "Operador Fech... " & Util.Conversoes.Converters.crtTextoFixo(Config.ConfigUsuarioNomeProvisorio, 21, 1) & vbNewLine
            cabetxt = cabetxt & Normal & "Periodo......... " & PeriodoFechamento & vbNewLine
            ' Caixa No prints Config.CaixaNumero, while the backup file name uses the Caixa
            ' argument. If a caller passes a different number, the printout and the file name
            ' disagree.
            cabetxt = cabetxt & Normal & "Caixa No........ " & Config.CaixaNumero & vbNewLine
            ' Fechamento is printed exactly as passed and is fitted to four digits in the file
            ' name.
            cabetxt = cabetxt & Normal & "Fech. No........ " & Fechamento & vbNewLine
            cabetxt = cabetxt & Normal & "========================================" & vbNewLine
            ' A line holding one space still carries the Normal marker, and it gives a blank line
            ' between sections. The same pattern closes most sections below.
            cabetxt = cabetxt & Normal & Space(1) & vbNewLine

            ' cabetxtL repeats the short header line by line without the REDUZIDO line. A change
            ' to one header has to be made in the other as well.
            cabetxtL = Normal & "========================================" & vbNewLine
            cabetxtL = cabetxtL & Expandido & Util.Conversoes.Converters.crtTextoFixo(Mid(Config.ConfigNomeFantasia, 1, 18), 20, 2) & vbNewLine
            cabetxtL = cabetxtL & Normal & "========================================" & vbNewLine
            cabetxtL = cabetxtL & Normal & "     FECHAMENTO DE CAIXA DO PERIODO     " & vbNewLine
            cabetxtL = cabetxtL & Normal & "========================================" & vbNewLine
            cabetxtL = cabetxtL & Expandido & "Abertura" & vbNewLine
            cabetxtL = cabetxtL & Expandido & CaixaDTFuncao & vbNewLine
            cabetxtL = cabetxtL & Normal & "Fechamento...... " & dtHora & vbNewLine
            cabetxtL = cabetxtL & Normal & "Operador Ab..... " & Util.Conversoes.Converters.crtTextoFixo(CaixaOperadorAb, 21, 1) & vbNewLine
            cabetxtL = cabetxtL & Normal & "Operador Fech... " & Util.Conversoes.Converters.crtTextoFixo(Config.ConfigUsuarioNomeProvisorio, 21, 1) & vbNewLine
            cabetxtL = cabetxtL & Normal & "Periodo......... " & PeriodoFechamento & vbNewLine
            cabetxtL = cabetxtL & Normal & "Caixa No........ " & Config.CaixaNumero & vbNewLine
            cabetxtL = cabetxtL & Normal & "Fech. No........ " & Fechamento & vbNewLine
            cabetxtL = cabetxtL & Normal & "========================================" & vbNewLine
            ' From here on, cabetxtL gets the ENTRADAS and SAIDAS block, which the short version
            ' never gets.
            cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

            ' The money accumulators are Strings holding numbers. Sums go through CDbl2 and
            ' convert back on assignment.
            Dim entradas As String = 0
            ' ValeEmitido holds CONTRA VALE payments received, which ZERA CAIXA prints as CONTRA
            ' VALES RECEBIDOS. The separate contValeEmitido, read later, is the vouchers issued.
            Dim ValeEmitido As String = 0
            ' Cortesia is filled from the ENTRADAS result and printed only in ZERA CAIXA. With
            ' that flag off it is never shown.
            Dim Cortesia As String = 0
            ' ValorSangriaFita sums SANGRIA DINHEIRO rows of Caixa Local. It is used three times:
            ' taken off the DINHEIRO line, printed as SANGRIAS in ZERA CAIXA, and added into
            ' EntradasLocal.
            Dim ValorSangriaFita As String = 0

            ' This stays 0 when the lookup fails.
            If ProcuraCampos1("Total", Conn, "SELECT SUM([Valor Total]) AS Total FROM [Caixa Local] WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO'", False) Then
                ' Retorno1 is copied at once, because abertoCaixa's other results were already
                ' copied and the next lookups reuse the same field.
                ValorSangriaFita = Retorno1
            End If

            '*** ENTRADAS
            rst = New DataSet
            ' The rows are read through their Tipo Pagamento and Total columns. An empty result
            ' prints just the ENTRADAS heading and underline, and entradas stays 0.
            rst = RetornaDataSet(Conn, "Execute Fechamento_Caixa_Seleciona_Entradas", False, True)
            cabetxtL = cabetxtL & Normal & "ENTRADAS" & vbNewLine
            cabetxtL = cabetxtL & Normal & "========" & vbNewLine
            ' The loop runs over every row of the first table, whatever its order, because totals
            ' are assigned or added per payment type.
            For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                ' A row with a null type or a null total is skipped entirely, not counted as zero.
                If Not IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento")) And Not IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Total")) Then
                    ' SANGRIA DINHEIRO rows are skipped here because that amount already reaches
                    ' this section through ValorSangriaFita, netted off the DINHEIRO line.
                    If rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento") <> "SANGRIA DINHEIRO" Then
                        ' Totals are assigned here, not added, so each payment type is expected
                        ' once in the result. CONTRA VALE and CORTESIA are neither printed nor
                        ' added to entradas. They are kept for ZERA CAIXA.
                        Select Case rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento")
                            ' The two amounts assigned in these cases are held back from the
                            ' ENTRADAS list and from entradas, and they appear only in ZERA CAIXA.
                            Case "CONTRA VALE"
                                ValeEmitido = rst.Tables(0).Rows(NElementosCaixa).Item("Total")
                            Case "CORTESIA"
                                Cortesia = rst.Tables(0).Rows(NElementosCaixa).Item("Total")
                            Case "DINHEIRO"
                                ' DINHEIRO is shown and added net of the cash withdrawals read
                                ' above. If DINHEIRO totals 500 and the withdrawals 120, the line
                                ' prints 380 and entradas grows by 380.
                                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento"), 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Total")) - Util.Conversoes.Converters.CDbl2(ValorSangriaFita)), 13, 3) & " +" & vbNewLine
                                ' entradas is text, and each sum converts it with CDbl2. The
                                ' numeric result becomes text again when it is assigned.
                                entradas = Util.Conversoes.Converters.CDbl2(entradas) + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Total")) - Util.Conversoes.Converters.CDbl2(ValorSangriaFita)
                            Case Else
                                ' Any other payment type prints at its full total. The label takes
                                ' 25 columns, the amount 13 and " +" 2, for 40 in all.
                                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento"), 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Total")), 13, 3) & " +" & vbNewLine
                                entradas = Util.Conversoes.Converters.CDbl2(entradas) + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Total"))
                        End Select
                    End If
                End If
            Next

            '*** SAIDAS
            rst = New DataSet
            ' The query groups Sangrias Local by type, so each kind of withdrawal appears once
            ' with its sum, in alphabetical order of type.
            rst = RetornaDataSet(Conn, "SELECT [Tipo Pagamento], SUM([Valor]) as [Valor] FROM [Sangrias Local] GROUP BY [Tipo Pagamento] ORDER BY [Tipo Pagamento]", False, True)
            ' The dashed rule starts at column 25, so it sits under the amounts column.
            cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
            ' TOTAL is taken before the withdrawal loop changes entradas, so it shows payments
            ' only. "TOTAL" padded to 16, the amount in 22 and " =" make 40 columns.
            cabetxtL = cabetxtL & Normal & "TOTAL           " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(entradas), 22, 3) & " =" & vbNewLine
            ' INICIO PERIODO is printed but never added into entradas. It joins the sum only in
            ' TOTAL FINAL.
            cabetxtL = cabetxtL & Normal & "INICIO PERIODO  " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Util.Conversoes.Converters.CDbl2(ValorDinheiro)), 22, 3) & " +" & vbNewLine
            For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                ' A row with a null type or value prints nothing and adds nothing to entradas.
                If Not IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento")) AndAlso Not IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Valor")) Then
                    ' RETIRADA and the type name share the 25-character label field, so type names
                    ' longer than 16 characters are cut.
                    cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("RETIRADA " & rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento"), 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Valor")), 13, 3) & " +" & vbNewLine
                    ' Withdrawals are added to entradas, not subtracted. Counted payments plus
                    ' what was taken out gives what passed through the till. With payments 1000,
                    ' opening cash 200 and withdrawals 150, TOTAL shows 1000 and TOTAL FINAL shows
                    ' 1350. The changed entradas is reused in ZERA CAIXA.
                    entradas = Util.Conversoes.Converters.CDbl2(entradas) + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Valor"))
                End If
            Next
            cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
            ' The opening cash goes into this printed sum only. entradas itself stays without
            ' ValorDinheiro, and that is the value ZERA CAIXA later shows as ENTRADAS.
            cabetxtL = cabetxtL & Normal & "TOTAL FINAL     " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Util.Conversoes.Converters.CDbl2(entradas) + Util.Conversoes.Converters.CDbl2(ValorDinheiro)), 22, 3) & " =" & vbNewLine
            cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

            ' DinheiroAp adds up exactly the amounts the bordero prints, so its TOTAL always
            ' matches the lines above it.
            Dim DinheiroAp As String = 0
            rst = New DataSet
            ' Rows marked Informativo_Cancelamento = 1 are left out of both the bordero and the
            ' reconciliation below.
            rst = RetornaDataSet(Conn, "SELECT * FROM [Conciliação de Caixa Local] WHERE [Informativo_Cancelamento] <> 1 ORDER BY [Tipo Pagamento]", False, True)
            Texto = Normal & "BORDERO" & vbNewLine
            Texto = Texto & Normal & "=======" & vbNewLine
            For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                ' A row counts only when its type, counted value and system value are all
                ' non-null. The reconciliation loop below uses the same test.
                If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento"))) And Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Apurado"))) And Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Banco Dados"))) Then
                    ' Vouchers, courtesies, signed accounts and cash withdrawals are not counted
                    ' money, so the bordero skips them.
                    If rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento") = "CONTRA VALE" Or rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento") = "CORTESIA" Or rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento") = "ASSINADA" Or rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                        Continue For
                    ElseIf rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento") = "DINHEIRO-CUPOM AUTOMATICO" Then
                        ' For DINHEIRO-CUPOM AUTOMATICO the system value is used instead of the
                        ' counted one.
                        Texto = Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento"), 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Banco Dados")), 13, 3) & " +" & vbNewLine
                        ' For this type the system value is added, so the TOTAL agrees with the
                        ' amount printed on its line.
                        DinheiroAp = Util.Conversoes.Converters.CDbl2(DinheiroAp) + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Banco Dados"))
                    Else
                        ' Every other type prints and adds Valor Apurado, the counted amount.
                        Texto = Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento"), 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Apurado")), 13, 3) & " +" & vbNewLine
                        DinheiroAp = Util.Conversoes.Converters.CDbl2(DinheiroAp) + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Apurado"))
                    End If
                End If
            Next

            Texto = Texto & Normal & "                        ----------------" & vbNewLine
            ' The label "TOTAL" padded to 10, the amount in 28 and " =" give the 40-column line.
            Texto = Texto & Normal & "TOTAL     " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(DinheiroAp), 28, 3) & " =" & vbNewLine
            Texto = Texto & Normal & Space(1) & vbNewLine
            Texto = Texto & Normal & Space(1) & vbNewLine

            ' The bordero goes into both versions. Everything after this point that is added only
            ' to cabetxtL is missing from the short report.
            cabetxt = cabetxt & Texto
            ' From this point the short version grows only by the closing footer and, on the ECF
            ' path, the net-sales lines.
            cabetxtL = cabetxtL & Texto

            ' DiferencaFaltaTotal holds one row's difference at a time, while DiferencaTotal keeps
            ' the running sum across rows.
            Dim DiferencaFaltaTotal As String = 0
            Dim DiferencaTotal As String = 0
            ' With this flag off, neither the reconciliation heading nor DIFERENCA TOTAL is
            ' printed. Both difference values stay 0 and are not read anywhere else.
            If Config.Config_Caixa_Imprimir_Conciliacao Then
                cabetxtL = cabetxtL & Normal & "CONCILIACAO       BORDERO          CAIXA" & vbNewLine
                cabetxtL = cabetxtL & Normal & "===========       =======          =====" & vbNewLine

                ' This loop reads rst again from the reconciliation query above, so no query may
                ' be assigned to rst between the two loops. Unlike the bordero, it skips only
                ' SANGRIA DINHEIRO, so CONTRA VALE, CORTESIA and ASSINADA rows are listed here
                ' with their differences even though the bordero leaves them out.
                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento"))) And Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Apurado"))) And Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Banco Dados"))) Then
                        If rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                            Continue For
                        End If
                        ' The row layout is type 12, counted value 13, "    -" 5 and system value
                        ' 10, which makes 40. Type names are cut to 12 characters here, shorter
                        ' than in the other sections.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento"), 12, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Apurado")), 13, 3) & "    -" & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Banco Dados")), 10, 3) & vbNewLine
                        ' The rule starts at column 30, under the difference that is printed on
                        ' the next line.
                        cabetxtL = cabetxtL & Normal & "                              ----------" & vbNewLine
                        ' The difference is counted value minus system value. Counted 100 against
                        ' system 95 gives 5, printed with a leading "+". No sign is added for zero
                        ' or negative values.
                        DiferencaFaltaTotal = Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Apurado")) - Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Banco Dados"))

                        Dim sinalDif As String

                        If Util.Conversoes.Converters.CDbl2(DiferencaFaltaTotal) > 0 Then
                            sinalDif = "+"
                        Else
                            sinalDif = Nullo
                        End If

                        ' The signed difference is fitted across the full 40 columns on its own
                        ' line, under the rule.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(sinalDif & FormataPreco(DiferencaFaltaTotal), 40, 3) & vbNewLine

                        ' The signed differences are summed, so a shortage in one type offsets an
                        ' overage in another.
                        DiferencaTotal = Util.Conversoes.Converters.CDbl2(DiferencaTotal) + Util.Conversoes.Converters.CDbl2(DiferencaFaltaTotal)
                        ' Each payment type's block ends with a blank line, so the blocks are
                        ' separated on paper.
                        cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                    End If
                Next
                cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                ' The label "DIFERENCA TOTAL" padded to 20, the amount in 18 and " =" give 40.
                ' Unlike the row differences, this total gets no "+" sign.
                cabetxtL = cabetxtL & Normal & "DIFERENCA TOTAL     " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(DiferencaTotal), 18, 3) & " =" & vbNewLine
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            ' These totals default to 0, and they stay 0 when the procedure returns no row or when
            ' a column is null.
            Dim VCTotalCancelados As String = 0
            Dim AssinadaMovimentadas As String = 0
            Dim TotDesc As String = 0
            Dim TotProd As String = 0
            Dim ValComiss As String = 0
            Dim TotTxEnt As String = 0
            Dim repique As String = 0
            Dim contValeEmitido As String = 0
            Dim ContaCreditoPendura As String = 0
            Dim recebimentosMaior As String = 0
            Dim VendaLiquidaECFTotal As String = 0
            Dim AcrescimoNFeTotal As String = 0
            Dim FreteNFeTotal As String = 0
            Dim SeguroNFeTotal As String = 0
            Dim TotalDescontoEpLocal As String = 0

            rst = New DataSet
            ' This runs whatever the ZERA CAIXA flag says, because TotDesc and
            ' VendaLiquidaECFTotal also feed the ECF net-sales line at the end. Only the first row
            ' is read, and an empty result leaves every total at 0.
            rst = RetornaDataSet(Conn, "Execute Fita_Caixa_Seleciona_Zera_Caixa", False, True)
            If rst.Tables(0).Rows.Count > 0 Then
                ' Convert.ToString keeps each value as text. Every later sum converts it back with
                ' CDbl2.
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("Total Desconto"))) Then TotDesc = Convert.ToString(rst.Tables(0).Rows(0).Item("Total Desconto"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("Total Produto"))) Then TotProd = Convert.ToString(rst.Tables(0).Rows(0).Item("Total Produto"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("Total Comissao"))) Then ValComiss = Convert.ToString(rst.Tables(0).Rows(0).Item("Total Comissao"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("Total Taxa Entrega"))) Then TotTxEnt = Convert.ToString(rst.Tables(0).Rows(0).Item("Total Taxa Entrega"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("Total Repique"))) Then repique = Convert.ToString(rst.Tables(0).Rows(0).Item("Total Repique"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("CV Emitidos"))) Then contValeEmitido = Convert.ToString(rst.Tables(0).Rows(0).Item("CV Emitidos"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("Creditos Pendura"))) Then ContaCreditoPendura = Convert.ToString(rst.Tables(0).Rows(0).Item("Creditos Pendura"))
                ' recebimentosMaior may still be reduced by the scheduled-delivery deposit further
                ' down before it is printed.
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("Recebimentos Maior"))) Then recebimentosMaior = Convert.ToString(rst.Tables(0).Rows(0).Item("Recebimentos Maior"))
                ' VendaLiquidaECFTotal does not appear in ZERA CAIXA. It feeds only the VENDA
                ' LIQUIDA ECF line on the fiscal path.
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("Venda Liquida Produtos ECF"))) Then VendaLiquidaECFTotal = Convert.ToString(rst.Tables(0).Rows(0).Item("Venda Liquida Produtos ECF"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("TotalAcrescimoNFe"))) Then AcrescimoNFeTotal = Convert.ToString(rst.Tables(0).Rows(0).Item("TotalAcrescimoNFe"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("TotalFreteNFe"))) Then FreteNFeTotal = Convert.ToString(rst.Tables(0).Rows(0).Item("TotalFreteNFe"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("TotalSeguroNFe"))) Then SeguroNFeTotal = Convert.ToString(rst.Tables(0).Rows(0).Item("TotalSeguroNFe"))
                If Not (IsDBNull(rst.Tables(0).Rows(0).Item("Desconto EP"))) Then TotalDescontoEpLocal = Convert.ToString(rst.Tables(0).Rows(0).Item("Desconto EP"))
            End If

            ' With this flag off, no ZERA CAIXA block is built and the two signed-account lookups
            ' never run. The totals read above are then used only by the ECF line.
            If Config.Config_Caixa_Imprimir_Zera_Caixa Then

                cabetxtL = cabetxtL & Normal & "ZERA CAIXA" & vbNewLine
                cabetxtL = cabetxtL & Normal & "==========" & vbNewLine

                ' Signed accounts live behind Config.ConexaoDados, not Conn. This line sums
                ' movements that are not deleted and not linked to a cancellation; the next one
                ' sums only the linked ones.
                If ProcuraCampos1("Total", Config.ConexaoDados, "SELECT SUM([Saida]) As 'Total' FROM [Conta Corrente Assinada] WHERE [Nº Caixa Unificado] = " & Util.Conversoes.Converters.crtNumero(Config.ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND Deletado = 0 AND ISNULL([CANCELAMENTO_VINCULADO],0) = 0", False) Then
                    AssinadaMovimentadas = Retorno1
                End If

                ' Together the two lookups split the same filtered Saida rows by
                ' CANCELAMENTO_VINCULADO. A row whose value is null counts with the first, because
                ' of ISNULL.
                If ProcuraCampos1("Total", Config.ConexaoDados, "SELECT SUM([Saida]) As 'Total' FROM [Conta Corrente Assinada] WHERE [Nº Caixa Unificado] = " & Util.Conversoes.Converters.crtNumero(Config.ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND Deletado = 0 AND ISNULL([CANCELAMENTO_VINCULADO],0) = 1", False) Then
                    ' VCTotalCancelados keeps 0 if the lookup fails, and the line below then
                    ' prints 0.
                    VCTotalCancelados = Retorno1
                End If

                ' By this point entradas also holds the withdrawals added in the SAIDAS loop, not
                ' only the payments. Its DINHEIRO part is already net of SANGRIA DINHEIRO, and
                ' that amount comes back in through the SANGRIAS line below.
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("ENTRADAS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(entradas), 13, 3) & " +" & vbNewLine
                ' CONTRA VALES RECEBIDOS and CORTESIAS print the amounts held back from the
                ' ENTRADAS list, so in this block they are added in rather than left out.
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("CONTRA VALES RECEBIDOS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(ValeEmitido), 13, 3) & " +" & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("CORTESIAS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Cortesia), 13, 3) & " +" & vbNewLine
                ' Signed accounts, both the plain ones and the ones linked to a cancellation, are
                ' printed as inflows with "+".
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("ASSINADAS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(AssinadaMovimentadas), 13, 3) & " +" & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("CANCELAMENTO ASSINADAS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(VCTotalCancelados), 13, 3) & " +" & vbNewLine
                ' SANGRIAS prints ValorSangriaFita. This restores the amount that was taken off
                ' DINHEIRO inside entradas.
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("SANGRIAS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(ValorSangriaFita), 13, 3) & " +" & vbNewLine

                ' DESCONTOS prints with "+", as an inflow, so discounts raise the final difference
                ' instead of lowering it.
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("DESCONTOS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(TotDesc), 13, 3) & " +" & vbNewLine
                ' These are the inflows, with DESCONTOS among them. With entradas 1000, vouchers
                ' 50, courtesies 20, signed 30, cancelled signed 0, withdrawals 100 and discounts
                ' 10, EntradasLocal is 1210.
                Dim EntradasLocal As String = Util.Conversoes.Converters.CDbl2(entradas) + Util.Conversoes.Converters.CDbl2(ValeEmitido) + Util.Conversoes.Converters.CDbl2(Cortesia) + Util.Conversoes.Converters.CDbl2(AssinadaMovimentadas) + Util.Conversoes.Converters.CDbl2(VCTotalCancelados) + Util.Conversoes.Converters.CDbl2(ValorSangriaFita) + Util.Conversoes.Converters.CDbl2(TotDesc)

                ' The EP values start as the text "0" and stay so when scheduled delivery is off.
                ' They are read only inside the two scheduled-delivery blocks.
                Dim CreditoEP As String = "0"
                Dim FechamentoEpLocal As String = "0"
                Dim TotalPessoasEpLocal As String = "0"
                Dim SangriaEpLocal As String = "0"

                If Config.Config_Entrega_Habilitar_Entrega_Programada Then

                    ' After this call, its four arguments are used as the deposit received
                    ' (CreditoEP), the finished sale (FechamentoEpLocal), the products
                    ' (TotalPessoasEpLocal) and the delivery fees (SangriaEpLocal), as the EP
                    ' lines below label them.
                    retornaTotaisZeraCaixaLocal(CreditoEP, FechamentoEpLocal, TotalPessoasEpLocal, SangriaEpLocal)

                    ' The deposit already received for scheduled deliveries is taken off
                    ' overpayments, and the result never goes below 0. With overpayments 30 and
                    ' deposits 50 it becomes 0.
                    recebimentosMaior = Util.Conversoes.Converters.CDbl2(recebimentosMaior) - Util.Conversoes.Converters.CDbl2(CreditoEP)

                    ' recebimentosMaior holds numeric text at this point. The comparison with 0
                    ' converts it, and the floor assigns a number that becomes text again.
                    If recebimentosMaior < 0 Then
                        recebimentosMaior = 0
                    End If

                End If

                'Saidas
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("PRODUTOS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(TotProd), 13, 3) & " -" & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("COMISSOES", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(ValComiss), 13, 3) & " -" & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("TAXAS DE ENTREGA", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(TotTxEnt), 13, 3) & " -" & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("REPIQUES", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(repique), 13, 3) & " -" & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("CONTRA VALES EMITIDOS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(contValeEmitido), 13, 3) & " -" & vbNewLine

                ' CREDITOS ASSINADA prints ContaCreditoPendura, which comes from the Creditos
                ' Pendura column of the procedure.
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("CREDITOS ASSINADA", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(ContaCreditoPendura), 13, 3) & " -" & vbNewLine
                ' RECEBIMENTOS A MAIOR shows the value after the scheduled-delivery deduction and
                ' the floor at zero, when that feature is on.
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("RECEBIMENTOS A MAIOR", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(recebimentosMaior), 13, 3) & " -" & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("ACRESCIMO NFE", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(AcrescimoNFeTotal), 13, 3) & " -" & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("FRETE NFE", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(FreteNFeTotal), 13, 3) & " -" & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("SEGURO NFE", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(SeguroNFeTotal), 13, 3) & " -" & vbNewLine

                ' This block runs after the outflow lines are printed. It first takes the finished
                ' EP sale and the deposit off EntradasLocal: with inflows 1210, a sale of 200 and
                ' a deposit of 50, EntradasLocal becomes 960. The + with CreditoEP still adds as
                ' numbers, because its other operand is a Double.
                If Config.Config_Entrega_Habilitar_Entrega_Programada Then

                    'ENTRADAS
                    EntradasLocal = Util.Conversoes.Converters.CDbl2(EntradasLocal) - (Util.Conversoes.Converters.CDbl2(FechamentoEpLocal) + CreditoEP)

                    ' Products are reduced by the EP products. With products 1150 and EP products
                    ' 100, TotProd becomes 1050 for the difference.
                    TotProd = Util.Conversoes.Converters.CDbl2(TotProd) - Util.Conversoes.Converters.CDbl2(TotalPessoasEpLocal)
                    ' Delivery fees are reduced by SangriaEpLocal in the same way. For example,
                    ' fees of 40 and EP fees 15 leave 25.
                    TotTxEnt = Util.Conversoes.Converters.CDbl2(TotTxEnt) - Util.Conversoes.Converters.CDbl2(SangriaEpLocal)

                    ' A blank line of 40 spaces separates the EP detail from the outflow lines
                    ' above it.
                    cabetxtL = cabetxtL & Normal & "                                        " & vbNewLine

                    ' These EP lines explain the adjustments just made. Sale and deposit amounts
                    ' were taken off the inflows, so they print with "-". Products and delivery
                    ' fees were taken off the outflows, which raises the difference, so they print
                    ' with "+".
                    cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("*EP. VENDA FINALIZADA", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(FechamentoEpLocal), 13, 3) & " -" & vbNewLine
                    cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("*EP. SINAL RECEBIDO", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(CreditoEP), 13, 3) & " -" & vbNewLine

                    cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("*EP. PRODUTOS", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(TotalPessoasEpLocal), 13, 3) & " +" & vbNewLine
                    cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("*EP. TAXAS DE ENTREGA", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(SangriaEpLocal), 13, 3) & " +" & vbNewLine

                    ' The floors at zero apply only to the values used in DIFERENCA. The PRODUTOS
                    ' and TAXAS DE ENTREGA lines were printed earlier with the values before the
                    ' EP adjustment.
                    If TotProd < 0 Then
                        TotProd = 0
                    End If

                    If TotTxEnt < 0 Then
                        TotTxEnt = 0
                    End If
                End If

                ' The rule sits above DIFERENCA and ends the list of inflows and outflows.
                cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine

                ' DIFERENCA is inflows minus every outflow. TotalDescontoEpLocal is also
                ' subtracted, though it has no printed line of its own. With inflows 1210,
                ' products 1150, commissions 50 and the rest 0, the difference is 10.
                Dim TotalDiferencaLocal As String = Util.Conversoes.Converters.CDbl2(EntradasLocal) - Util.Conversoes.Converters.CDbl2(TotProd) - Util.Conversoes.Converters.CDbl2(ValComiss) - Util.Conversoes.Converters.CDbl2(TotTxEnt) - Util.Conversoes.Converters.CDbl2(repique) - Util.Conversoes.Converters.CDbl2(contValeEmitido) - Util.Conversoes.Converters.CDbl2(ContaCreditoPendura) - Util.Conversoes.Converters.CDbl2(recebimentosMaior) - Util.Conversoes.Converters.CDbl2(AcrescimoNFeTotal) - Util.Conversoes.Converters.CDbl2(FreteNFeTotal) - Util.Conversoes.Converters.CDbl2(SeguroNFeTotal) - Util.Conversoes.Converters.CDbl2(TotalDescontoEpLocal)

                ' DIFERENCA is printed with " =" and no sign marker. A negative result appears
                ' however FormataPreco formats it.
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("DIFERENCA", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(TotalDiferencaLocal), 13, 3) & " =" & vbNewLine

                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                ' Two blank lines end the ZERA CAIXA block, the same spacing that ends the
                ' ENTRADAS and bordero blocks.
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

            End If

            '*** IMPRESSAO EM DETALHES
            If Config.Config_Caixa_Imprimir_Detalhes_Sangria = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Assinada = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Cortesia = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Contas_Canceladas = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Produtos_Cancelados = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Creditos = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Cupons_Recebidos = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Total_Vendas_Por_Setor = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Contas_Reimpressas = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos_Fornecedores = True _
            Or Config.Config_Caixa_Imprimir_Detalhes_Comissao = True Then

                ' This heading is used when at least one of the twelve listed detail flags is on.
                ' Ticket_Medio and Venda_Hora are not in that list. With only those on, their
                ' sections follow the INFOS ADICIONAIS heading instead.
                cabetxtL = cabetxtL & Normal & "========================================" & vbNewLine
                ' The detail header repeats the opening, closing, register and closing number, but
                ' not the operators or the period.
                cabetxtL = cabetxtL & Normal & "              FITA DETALHE              " & vbNewLine
                cabetxtL = cabetxtL & Normal & "========================================" & vbNewLine
                cabetxtL = cabetxtL & Normal & "Abertura........ " & CaixaDTFuncao & vbNewLine
                cabetxtL = cabetxtL & Normal & "Fechamento...... " & dtHora & vbNewLine
                cabetxtL = cabetxtL & Normal & "Caixa No........ " & Config.CaixaNumero & vbNewLine
                cabetxtL = cabetxtL & Normal & "Fech. No........ " & Fechamento & vbNewLine
                cabetxtL = cabetxtL & Normal & "========================================" & vbNewLine
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            Else
                ' In this branch only a short heading comes before the NUMERO PESSOAS line, and no
                ' closing data is repeated.
                cabetxtL = cabetxtL & Normal & "INFOS ADICIONAIS" & vbNewLine
                cabetxtL = cabetxtL & Normal & "================" & vbNewLine
            End If

            ' ISNULL inside the query makes the sum 0 when Caixa Local has no rows, so an empty
            ' period prints 0 people rather than a blank.
            If Not ProcuraCampoBD1("PESSOAS", Conn, "SELECT ISNULL(SUM([Número Pessoas]), 0) AS PESSOAS FROM [CAIXA LOCAL]", False, True) Then
                MontaMsgBox("Erro ao selecionar o numero de pessoas!", 3, Config.paf_nome)
            End If

            ' The count is read from Retorno1 right after the lookup. It sits in 25 columns after
            ' a 15-character label.
            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("NUMERO PESSOAS", 15, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 25, 3) & vbNewLine
            cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

            ' totalSangriaVales is text. Adding a Double to it makes both numbers, and the result
            ' is stored back as text. The other detail totals below work the same way.
            Dim totalSangriaVales As String = 0

            ' This section lists each SANGRIA DINHEIRO row of Caixa Local, the same rows
            ' ValorSangriaFita sums. Its TOTAL matches that value whenever the earlier lookup
            ' succeeded.
            If Config.Config_Caixa_Imprimir_Detalhes_Sangria = True Then
                '*** SANGRIAS
                rst = New DataSet
                rst = RetornaDataSet(Conn, "SELECT * FROM [CAIXA LOCAL] WHERE [TIPO PAGAMENTO] = 'SANGRIA DINHEIRO'", False, True)

                cabetxtL = cabetxtL & Normal & "SANGRIAS" & vbNewLine
                cabetxtL = cabetxtL & Normal & "========" & vbNewLine
                cabetxtL = cabetxtL & Normal & "OPERADOR                           VALOR" & vbNewLine
                cabetxtL = cabetxtL & Normal & "========                           =====" & vbNewLine
                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Total"))) Then
                        totalSangriaVales = totalSangriaVales + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Total"))
                        ' The operator takes 28 columns, then a 2-space gap and the amount in 10.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Operador"), 28, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Total")), 10, 3) & vbNewLine
                        ' "  (" plus 36 characters plus ")" makes 40, the line width.
                        cabetxtL = cabetxtL & Normal & "  (" & Mid(rst.Tables(0).Rows(NElementosCaixa).Item("Credor"), 1, 36) & ")" & vbNewLine
                    End If
                Next

                cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                cabetxtL = cabetxtL & Normal & "TOTAL ..... " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(totalSangriaVales), 28, 3) & vbNewLine
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            Dim totalASSINADAs As String = 0

            If Config.Config_Caixa_Imprimir_Detalhes_Assinada = True Then

                '*** ASSINADAS
                CaixaTexto = "SELECT ISNULL([Nome Cliente], '') AS [Nome Cliente], [Saida] FROM [Conta Corrente Assinada] LEFT OUTER JOIN "
                ' Nothing separates [Loja] from the WHERE on the next line. The closing bracket
                ' ends the identifier, which lets the query parse. The same holds in the CREDITOS
                ' query.
                CaixaTexto = CaixaTexto & "[Clientes] ON [Conta Corrente Assinada].[Código Cliente] = [Clientes].[Código Cliente] AND [Conta Corrente Assinada].[Loja Cliente] = [Clientes].[Loja]"
                ' These filters match the ASSINADAS total in ZERA CAIXA except that
                ' CANCELAMENTO_VINCULADO is not filtered. Cancelled signed entries are listed here
                ' too, so this total can differ from that line.
                CaixaTexto = CaixaTexto & "WHERE [Saida] > 0 AND [Nº Caixa Unificado] = " & Util.Conversoes.Converters.crtNumero(Config.ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND [Conta Corrente Assinada].Deletado = 0"
                ' Signed-account detail goes through Config.ConexaoDados, like the ZERA CAIXA
                ' signed totals, and not through Conn.
                rst = New DataSet
                rst = RetornaDataSet(Config.ConexaoDados, CaixaTexto, False, True)
                cabetxtL = cabetxtL & Normal & "ASSINADAS" & vbNewLine
                cabetxtL = cabetxtL & Normal & "=========" & vbNewLine
                cabetxtL = cabetxtL & Normal & "CLIENTE                            VALOR" & vbNewLine
                cabetxtL = cabetxtL & Normal & "=======                            =====" & vbNewLine

                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    ' The WHERE clause already asks for Saida > 0, so the null test only guards a
                    ' row that could still come back without a value.
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Saida"))) Then
                        totalASSINADAs = totalASSINADAs + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Saida"))
                        ' A client that is missing from Clientes prints with a blank name, because
                        ' the query turns a null name into an empty string.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nome Cliente"), 28, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Saida")), 10, 3) & vbNewLine
                    End If
                Next

                cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                cabetxtL = cabetxtL & Normal & "TOTAL ..... " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(totalASSINADAs), 28, 3) & vbNewLine
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            Dim totalCreditos As String = 0

            ' CREDITOS lists the Entrada side of the same signed-account table, filtered like
            ' ASSINADAS but with Entrada > 0.
            If Config.Config_Caixa_Imprimir_Detalhes_Creditos = True Then
                '*** CREDITOS
                CaixaTexto = "SELECT ISNULL([Nome Cliente], 'NOME NAO ENCONTRADO') as [Nome Cliente], [Entrada] FROM [Conta Corrente Assinada] LEFT OUTER JOIN "
                ' A missing client is printed as NOME NAO ENCONTRADO here, while ASSINADAS prints
                ' a blank.
                CaixaTexto = CaixaTexto & "[Clientes] ON [Conta Corrente Assinada].[Código Cliente] = [Clientes].[Código Cliente] AND [Conta Corrente Assinada].[Loja Cliente] = [Clientes].[Loja]"
                ' The unified register number goes through crtNumero before it enters the SQL
                ' text, as in every signed-account query.
                CaixaTexto = CaixaTexto & "WHERE [Entrada] > 0 AND [Nº Caixa Unificado] = " & Util.Conversoes.Converters.crtNumero(Config.ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND [Conta Corrente Assinada].Deletado = 0"
                rst = New DataSet
                rst = RetornaDataSet(Config.ConexaoDados, CaixaTexto, False, True)
                cabetxtL = cabetxtL & Normal & "CREDITOS" & vbNewLine
                cabetxtL = cabetxtL & Normal & "========" & vbNewLine
                cabetxtL = cabetxtL & Normal & "CLIENTE                            VALOR" & vbNewLine
                cabetxtL = cabetxtL & Normal & "=======                            =====" & vbNewLine

                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Entrada"))) Then
                        totalCreditos = totalCreditos + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Entrada"))
                        ' Name 28, gap 2 and amount 10 make the usual 40-column detail line.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nome Cliente"), 28, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Entrada")), 10, 3) & vbNewLine
                    End If
                Next

                cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                cabetxtL = cabetxtL & Normal & "TOTAL ..... " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(totalCreditos), 28, 3) & vbNewLine
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            Dim totalCortesias As String = 0

            ' In CORTESIAS the client name comes from a correlated subquery on code and store.
            ' ISNULL takes the type of the name column, so a missing client prints as the text 0.
            If Config.Config_Caixa_Imprimir_Detalhes_Cortesia = True Then
                '*** CORTESIAS
                CaixaTexto = "SELECT ISNULL((SELECT [Nome Cliente] FROM [Clientes] WHERE [Código Cliente] = C.[Código Cliente] AND [Loja] = C.[Loja Cliente]), 0) AS [Nome Cliente], [Valor Total] "
                ' The rows come from Caixa Local through Conn, the same table the CORTESIA total
                ' in ENTRADAS came from.
                CaixaTexto = CaixaTexto & "FROM [Caixa Local] C WHERE [Tipo Pagamento] = 'CORTESIA'"
                rst = New DataSet
                rst = RetornaDataSet(Conn, CaixaTexto, False, True)
                cabetxtL = cabetxtL & Normal & "CORTESIAS" & vbNewLine
                cabetxtL = cabetxtL & Normal & "=========" & vbNewLine
                cabetxtL = cabetxtL & Normal & "CLIENTE                            VALOR" & vbNewLine
                cabetxtL = cabetxtL & Normal & "=======                            =====" & vbNewLine

                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Total"))) Then
                        ' totalCortesias sums the same CORTESIA rows, so it matches the Cortesia
                        ' value from ENTRADAS only when the procedure's total covers the same
                        ' rows.
                        totalCortesias = totalCortesias + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Total"))
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nome Cliente"), 28, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Valor Total")), 10, 3) & vbNewLine
                    End If
                Next

                cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                cabetxtL = cabetxtL & Normal & "TOTAL ..... " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(totalCortesias), 28, 3) & vbNewLine
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            If Config.Config_Caixa_Imprimir_Detalhes_Contas_Canceladas = True Then

                '*** CONTAS CANCELADAS
                rst = New DataSet
                ' Every row of Contas Canceladas Local is listed in the order the table returns
                ' them. Rows with a null coupon number are skipped.
                rst = RetornaDataSet(Conn, "SELECT * FROM [Contas Canceladas Local]", False, True)
                cabetxtL = cabetxtL & Normal & "CONTAS CANCELADAS DO DIA" & vbNewLine
                cabetxtL = cabetxtL & Normal & "========================" & vbNewLine
                cabetxtL = cabetxtL & Normal & "OPERADOR                        No Cupom" & vbNewLine
                cabetxtL = cabetxtL & Normal & "========                        ========" & vbNewLine
                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom"))) Then
                        ' Operator 30, gap 2 and coupon number 8 make 40 columns. The reason
                        ' follows on its own line.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Operador"), 30, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom"), 8, 3) & vbNewLine
                        ' "MOT: " plus 33 characters fills 38 of the 40 columns.
                        cabetxtL = cabetxtL & Normal & "MOT: " & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Motivo"), 33, 1) & vbNewLine
                    End If
                Next
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            If Config.Config_Caixa_Imprimir_Detalhes_Produtos_Cancelados = True Then
                '*** PRODUTOS CANCELADOS
                rst = New DataSet
                ' Ordering by operator keeps each operator's cancelled products together.
                rst = RetornaDataSet(Conn, "SELECT * FROM [Pedidos Cancelados Local] order by Operador", False, True)
                cabetxtL = cabetxtL & Normal & "PRODUTOS CANCELADOS DO DIA" & vbNewLine
                cabetxtL = cabetxtL & Normal & "==========================" & vbNewLine
                cabetxtL = cabetxtL & Normal & "OPERADOR      M/C   COD             QTDE" & vbNewLine
                cabetxtL = cabetxtL & Normal & "========================================" & vbNewLine
                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Código Produto"))) Then
                        ' A Mesa above 0 selects the layout with the table number. Zero or a
                        ' negative number uses the blank layout.
                        If rst.Tables(0).Rows(NElementosCaixa).Item("Mesa") > 0 Then
                            ' Operator 14, space, table 4, space, code 14, two spaces and quantity
                            ' 4 add up to 40.
                            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Operador"), 14, 1) & Space(1) & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Mesa"), 4, 1) & Space(1) & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Código Produto"), 14, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataQTDE(rst.Tables(0).Rows(NElementosCaixa).Item("Quantidade")), 4, 3) & vbNewLine
                        Else
                            ' With no table, six spaces stand in for the 1 + 4 + 1 characters of
                            ' the table column so the code and quantity stay aligned.
                            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Operador"), 14, 1) & "      " & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Código Produto"), 14, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataQTDE(rst.Tables(0).Rows(NElementosCaixa).Item("Quantidade")), 4, 3) & vbNewLine
                        End If

                    End If
                Next

                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            ' These Decimal totals serve both product layouts. The suppliers section also adds to
            ' valorSubTotal.
            Dim qtdeSubTotal As Decimal = 0
            Dim valorSubTotal As Decimal = 0
            Dim qtdeTotal As Decimal = 0
            Dim valorTotal As Decimal = 0
            ' fecharGrupo records that the last row already printed the grand totals, so they are
            ' not printed twice.
            Dim fecharGrupo As Boolean = False

            ' The products section has two layouts, and Produtos_Vendidos_Codigo chooses between
            ' them.
            If Config.Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos = True Then

                ' With the code flag off, products are listed by subgroup with subtotals and grand
                ' totals. With it on, a group summary is printed and then a list by product code.
                If Config.Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo = False Then
                    rst = New DataSet
                    ' With [1/3] = 1 the row total is price × quantity without rounding. Otherwise
                    ' a negative quantity counts as 0 and the product is cut to 2 decimals,
                    ' because ROUND with a non-zero third argument truncates: 3 × 1.333 = 3.999
                    ' gives 3.99. Grouping by name, price and subgroup lists one product twice if
                    ' it sold at two prices.
                    rst = RetornaDataSet(Conn, "SELECT [Nome Produto], SUM([Quantidade]) as [Quantidade], [Preço]," & _
                                         "SUM(convert(DECIMAL(12, 5)," & _
                                         "CASE [1/3] WHEN 1 THEN" & _
                                         " convert(DECIMAL(12, 5), [Preço]) *" & _
                                         " Quantidade" & _
                                         " ELSE" & _
                                         " (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0 THEN 0 ELSE Quantidade END *" & _
                                         " Preço)), 2, 2))" & _
                                         "END)) as [Total], [Subgrupo]" & _
                                         " FROM [Produto Local] WHERE [Composição] = 0 GROUP BY [Nome Produto], [Preço], [Subgrupo] ORDER BY [Subgrupo], [Nome Produto]", False, True)

                    ' The heading is followed by a blank line before the first subgroup heading.
                    cabetxtL = cabetxtL & Normal & "PRODUTOS VENDIDOS" & vbNewLine
                    cabetxtL = cabetxtL & Normal & "=================" & vbNewLine
                    cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

                    For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                        ' A row with a null subgroup opens no heading. It prints under, and adds
                        ' to, the subtotal of the group before it.
                        If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Subgrupo"))) Then
                            If tmpGrp <> rst.Tables(0).Rows(NElementosCaixa).Item("Subgrupo") Then

                                tmpGrp = rst.Tables(0).Rows(NElementosCaixa).Item("Subgrupo")
                                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(tmpGrp, 38, 1) & vbNewLine
                                ' The underline is cut to the subgroup name's length, at most 40
                                ' characters.
                                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(Mid("========================================", 1, tmpGrp.Length), 38, 1) & vbNewLine
                                cabetxtL = cabetxtL & Normal & "PRODUTO                             QTDE" & vbNewLine
                                cabetxtL = cabetxtL & Normal & "=======                             ====" & vbNewLine
                                ' Subtotals reset at each new subgroup heading, while qtdeTotal
                                ' and valorTotal keep running across all rows.
                                qtdeSubTotal = 0
                                valorSubTotal = 0
                            End If
                        End If

                        ' CDbl2 returns a number that is added to a Decimal total, and the
                        ' conversion happens on assignment.
                        qtdeSubTotal = qtdeSubTotal + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Quantidade"))
                        valorSubTotal = valorSubTotal + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Total"))

                        qtdeTotal = qtdeTotal + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Quantidade"))
                        valorTotal = valorTotal + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Total"))

                        ' Each product line shows only the name and the quantity. Its value
                        ' reaches the subtotals but is not printed per product. Name 32, gap 2 and
                        ' quantity 6 give 40.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nome Produto"), 32, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataQTDE(rst.Tables(0).Rows(NElementosCaixa).Item("Quantidade")), 6, 3) & vbNewLine

                        ' The subtotal closes when the next row's subgroup differs. On the last
                        ' row it closes and the grand totals follow. Rows must arrive ordered by
                        ' subgroup, as the ORDER BY gives.
                        If NElementosCaixa + 1 < rst.Tables(0).Rows.Count Then
                            ' Comparing with the next row closes the subtotal exactly when the
                            ' subgroup is about to change. With subgroups A, A, B, the subtotal
                            ' for A prints after the second row.
                            If tmpGrp <> rst.Tables(0).Rows(NElementosCaixa + 1).Item("Subgrupo") Then

                                cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("SUB-TOTAL QTDE.....", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataQTDE(qtdeSubTotal), 10, 3) & vbNewLine
                                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("SUB-TOTAL VALOR....", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(valorSubTotal), 10, 3) & vbNewLine
                                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                            End If

                        Else
                            ' On the last row the subtotal of the final group prints first, then
                            ' the grand totals.
                            cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("SUB-TOTAL QTDE.....", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataQTDE(qtdeSubTotal), 10, 3) & vbNewLine
                            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("SUB-TOTAL VALOR....", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(valorSubTotal), 10, 3) & vbNewLine
                            cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                            cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("TOTAL QTDE......", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataQTDE(qtdeTotal), 10, 3) & vbNewLine
                            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("TOTAL PRODUTOS..", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(valorTotal), 10, 3) & vbNewLine
                            cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                            ' Setting this flag stops the block after the loop from printing the
                            ' grand totals a second time.
                            fecharGrupo = True
                        End If
                    Next

                    ' fecharGrupo is set only on the last row. With no rows the loop never runs,
                    ' and the grand totals are printed here as zeros.
                    If Not fecharGrupo Then
                        cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("TOTAL QTDE......", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataQTDE(qtdeTotal), 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("TOTAL PRODUTOS..", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(valorTotal), 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                    End If
                Else
                    rst = New DataSet
                    ' In this layout totals are plain price × quantity. They lack the rounding and
                    ' negative-quantity rule of the other layout, so the two can show different
                    ' values for the same sales.
                    rst = RetornaDataSet(Conn, "SELECT [Grupo], SUM([Preço] * [Quantidade]) as [Valor], SUM([Quantidade]) as [Quantidade] FROM [Produto Local] WHERE [Composição] = 0 GROUP BY [Grupo] ORDER BY [Grupo]", False, True)

                    ' The group summary line splits into group 20, quantity 6 and value 10, with
                    ' two 2-space gaps.
                    cabetxtL = cabetxtL & Normal & "VENDAS POR GRUPOS       QTDE       VALOR" & vbNewLine
                    cabetxtL = cabetxtL & Normal & "=================       ====       =====" & vbNewLine

                    ' Rows with a null value are skipped. Quantities are printed per group but not
                    ' summed.
                    For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                        If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Valor"))) Then
                            valorSubTotal = valorSubTotal + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Valor"))
                            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Grupo"), 20, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataQTDE(rst.Tables(0).Rows(NElementosCaixa).Item("Quantidade")), 6, 3) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Valor")), 10, 3) & vbNewLine
                        End If
                    Next
                    cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

                    rst = New DataSet
                    ' Products are grouped by code and name and ordered by code, though only the
                    ' name and the quantity are printed.
                    rst = RetornaDataSet(Conn, "SELECT [Código Produto], [Nome Produto], SUM([Quantidade]) as [Quantidade] FROM [Produto Local] WHERE [Composição] = 0 GROUP BY [Código Produto], [Nome Produto] ORDER BY [Código Produto]", False, True)

                    cabetxtL = cabetxtL & Normal & "PRODUTOS VENDIDOS" & vbNewLine
                    cabetxtL = cabetxtL & Normal & "=================" & vbNewLine
                    ' This loop has no null check, so every row returned is printed.
                    For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nome Produto"), 32, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataQTDE(rst.Tables(0).Rows(NElementosCaixa).Item("Quantidade")), 6, 3) & vbNewLine
                    Next

                    cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

                End If

            End If

            If Config.Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos_Fornecedores Then
                '*** VENDAS POR FORNECEDORES
                rst = New DataSet
                ' Fornecedor <> '' leaves out both empty and null suppliers, since a null
                ' comparison is not true in SQL.
                rst = RetornaDataSet(Conn, "SELECT [Fornecedor], SUM([Preço] * [Quantidade]) as [Valor] FROM [Produto Local] WHERE [Fornecedor] <> '' AND [Composição] = 0 GROUP BY [Fornecedor] ORDER BY [Fornecedor]", False, True)

                cabetxtL = cabetxtL & Normal & "VENDAS POR FORNECEDORES" & vbNewLine
                cabetxtL = cabetxtL & Normal & "=======================" & vbNewLine

                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Valor"))) Then
                        valorSubTotal = valorSubTotal + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Valor"))
                        ' Supplier values are formatted with FormatNumber to 2 decimals instead of
                        ' FormataPreco, so their look can differ from the other amounts.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Fornecedor"), 28, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormatNumber(rst.Tables(0).Rows(NElementosCaixa).Item("Valor"), 2), 10, 3) & vbNewLine
                    End If
                Next

                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

            End If

            ' qtdeCupom counts distinct coupons and valorCupom sums their amounts for the CUPONS
            ' section.
            Dim qtdeCupom As Decimal = 0
            Dim valorCupom As Decimal = 0

            If Config.Config_Caixa_Imprimir_Detalhes_Cupons_Recebidos = True Then

                ' Config_Geral_CIB picks one of two queries here and, further down, one of two
                ' line layouts for the same section.
                If Config.Config_Geral_CIB = False Then
                    CaixaTexto = "SELECT "
                    CaixaTexto = CaixaTexto & "    [Nº Cupom], "
                    ' Without CIB there is one row per coupon, and its total already includes the
                    ' signed-account amount. With CIB there is one row per payment type, and the
                    ' signed amount comes in a separate column.
                    CaixaTexto = CaixaTexto & "    SUM([Valor Total]) + ISNULL((SELECT SUM([Saida]) FROM [Conta Corrente Assinada] WHERE [Nº Cupom] = C.[Nº Cupom] AND [Nº Caixa] = C.[Nº Caixa] AND [Gravar em Moviment] = C.[Gravar em Moviment]), 0) as [Total] "
                    CaixaTexto = CaixaTexto & "FROM "
                    CaixaTexto = CaixaTexto & "    [Caixa Local] C "
                    CaixaTexto = CaixaTexto & "WHERE "
                    ' Sangria = 0 keeps withdrawal rows out of the coupon list.
                    CaixaTexto = CaixaTexto & "    [Sangria] = 0 "
                    CaixaTexto = CaixaTexto & "GROUP BY "
                    CaixaTexto = CaixaTexto & "    [Nº Cupom], "
                    CaixaTexto = CaixaTexto & "    [Nº Caixa], "
                    ' Grouping also by register and by Gravar em Moviment can split one coupon
                    ' number into several rows.
                    CaixaTexto = CaixaTexto & "    [Gravar em Moviment]"
                Else
                    CaixaTexto = "SELECT "
                    CaixaTexto = CaixaTexto & "    [Nº Cupom], "
                    CaixaTexto = CaixaTexto & "    SUM([Valor Total]) as [Total], "
                    CaixaTexto = CaixaTexto & "    ISNULL((SELECT SUM([Saida]) FROM [Conta Corrente Assinada] WHERE [Nº Cupom] = C.[Nº Cupom] AND [Nº Caixa] = C.[Nº Caixa] AND [Gravar em Moviment] = C.[Gravar em Moviment]), 0) as [ASSINADA], "
                    CaixaTexto = CaixaTexto & "    [Tipo Pagamento] "
                    CaixaTexto = CaixaTexto & "FROM "
                    CaixaTexto = CaixaTexto & "    [Caixa Local] C "
                    CaixaTexto = CaixaTexto & "WHERE "
                    CaixaTexto = CaixaTexto & "    [Sangria] = 0 "
                    CaixaTexto = CaixaTexto & "GROUP BY "
                    CaixaTexto = CaixaTexto & "    [Nº Cupom], "
                    CaixaTexto = CaixaTexto & "    [Nº Caixa], "
                    CaixaTexto = CaixaTexto & "    [Tipo Pagamento], "
                    CaixaTexto = CaixaTexto & "    [Gravar em Moviment] "
                    ' The ORDER BY keeps every payment row of one coupon together, which the
                    ' coupon count and the once-per-coupon ASSINADA rule both rely on.
                    CaixaTexto = CaixaTexto & "ORDER BY "
                    CaixaTexto = CaixaTexto & "    [Nº Cupom], "
                    CaixaTexto = CaixaTexto & "    [Nº Caixa], "
                    CaixaTexto = CaixaTexto & "    [Gravar em Moviment], "
                    CaixaTexto = CaixaTexto & "    [Tipo Pagamento]"

                End If

                rst = New DataSet
                rst = RetornaDataSet(Conn, CaixaTexto, False, True)
                cabetxtL = cabetxtL & Normal & "CUPONS RECEBIDOS DO DIA" & vbNewLine
                cabetxtL = cabetxtL & Normal & "=======================" & vbNewLine

                ' With no rows, a blank line replaces the column headings, and the QTDE and VALOR
                ' totals still print as 0.
                If rst.Tables(0).Rows.Count = 0 Then
                    cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                Else
                    If Config.Config_Geral_CIB = False Then
                        cabetxtL = cabetxtL & Normal & "No Cupom                           Valor" & vbNewLine
                        cabetxtL = cabetxtL & Normal & "========                           =====" & vbNewLine
                    Else
                        cabetxtL = cabetxtL & Normal & "No Cupom    Tipo Pagamento         Valor" & vbNewLine
                        cabetxtL = cabetxtL & Normal & "========    ==============         =====" & vbNewLine
                    End If

                End If
                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom"))) Then
                        ' CDbl2(NElementosCaixa) = 0 is true only on the first row, and that row
                        ' always counts as a new coupon.
                        If Util.Conversoes.Converters.CDbl2(NElementosCaixa) = 0 Then
                            qtdeCupom = Util.Conversoes.Converters.CDbl2(qtdeCupom) + 1
                        Else
                            ' A coupon is counted only when its number differs from the previous
                            ' row's. Rows of one coupon must therefore come next to each other.
                            ' The same number from another caixa, if adjacent, is counted once.
                            If rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom") <> rst.Tables(0).Rows(NElementosCaixa - 1).Item("Nº Cupom") Then
                                qtdeCupom = Util.Conversoes.Converters.CDbl2(qtdeCupom) + 1
                            End If
                        End If

                        ' Assigning when the sum is zero and adding otherwise gives the same
                        ' result as a plain sum. For example, rows of 10 and 15 give 10 and then
                        ' 25.
                        If Util.Conversoes.Converters.CDbl2(valorCupom) = 0 Then
                            valorCupom = rst.Tables(0).Rows(NElementosCaixa).Item("Total")
                        Else
                            valorCupom = Util.Conversoes.Converters.CDbl2(valorCupom) + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Total"))
                        End If

                        If Config.Config_Geral_CIB Then
                            If Util.Conversoes.Converters.CDbl2(NElementosCaixa) = 0 Then
                                ' In CIB mode the ASSINADA amount repeats on every payment-type
                                ' row of a coupon. It is added and printed only on the coupon's
                                ' first row, so it is counted once per coupon.
                                If rst.Tables(0).Rows(NElementosCaixa).Item("ASSINADA") <> 0 Then
                                    valorCupom = Util.Conversoes.Converters.CDbl2(valorCupom) + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("ASSINADA"))
                                    cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom"), 10, 1) & Space(2) & Util.Conversoes.Converters.crtTextoFixo("ASSINADA", 16, 1) & Space(2) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("ASSINADA")), 10, 3) & vbNewLine
                                End If

                            ElseIf rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom") <> rst.Tables(0).Rows(NElementosCaixa - 1).Item("Nº Cupom") And rst.Tables(0).Rows(NElementosCaixa).Item("ASSINADA") <> 0 Then
                                valorCupom = Util.Conversoes.Converters.CDbl2(valorCupom) + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("ASSINADA"))
                                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom"), 10, 1) & Space(2) & Util.Conversoes.Converters.crtTextoFixo("ASSINADA", 16, 1) & Space(2) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("ASSINADA")), 10, 3) & vbNewLine
                            End If
                        End If

                        If Config.Config_Geral_CIB = False Then
                            ' Without CIB the line is coupon 18, four spaces and total 18.
                            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom"), 18, 1) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Total")), 18, 3) & vbNewLine
                        Else
                            ' With CIB the line is coupon 10, gap 2, payment type 16, gap 2 and
                            ' total 10. Any ASSINADA line for the coupon is printed just before
                            ' its first payment line.
                            cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom"), 10, 1) & Space(2) & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Tipo Pagamento"), 16, 1) & Space(2) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Total")), 10, 3) & vbNewLine
                        End If
                    End If
                Next

                cabetxtL = cabetxtL & Normal & "                        ----------------" & vbNewLine
                ' The coupon count is printed as the raw number, without FormataQTDE.
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("QTDE CUPOM....", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(qtdeCupom, 10, 3) & vbNewLine
                cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("VALOR CUPOM...", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(valorCupom), 10, 3) & vbNewLine
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            If Config.Config_Caixa_Imprimir_Detalhes_Contas_Reimpressas = True Then
                '*** CONTAS REIMPRESSAS
                rst = New DataSet
                ' Every row of Contas Reimpressas Local is listed. Rows with a null coupon number
                ' are skipped.
                rst = RetornaDataSet(Conn, "SELECT * FROM [Contas Reimpressas Local]", False, True)
                cabetxtL = cabetxtL & Normal & "CONTAS REIMPRESSAS DO DIA" & vbNewLine
                cabetxtL = cabetxtL & Normal & "=========================" & vbNewLine
                cabetxtL = cabetxtL & Normal & "OPERADOR              No Cupom     Valor" & vbNewLine
                cabetxtL = cabetxtL & Normal & "========              ========     =====" & vbNewLine
                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom"))) Then
                        ' Operator 20, gap 2, coupon 8, gap 2 and value 8 make the 40-column line.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Operador"), 20, 1) & "  " & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nº Cupom"), 8, 3) & "  " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Valor")), 8, 3) & vbNewLine
                    End If
                Next
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            ' TotalizadorVendasSetor is called once per sector. On success Retorno1 is printed as
            ' the count and Retorno2 as the value, both read before the next call replaces them.
            If Config.Config_Caixa_Imprimir_Detalhes_Total_Vendas_Por_Setor Then

                cabetxtL = cabetxtL & Normal & "VENDAS POR SETOR" & vbNewLine
                cabetxtL = cabetxtL & Normal & "========================" & vbNewLine

                ' A sector is left out when its Nao_Usar flag is on or when the call returns
                ' False. If all are left out, only the heading and a blank line remain.
                If Config.Config_Controle_Nao_Usar_Mesas = False Then
                    If TotalizadorVendasSetor(Conn, "MESA") Then
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("QUANTIDADE MESAS", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("VALOR", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Retorno2), 10, 3) & vbNewLine
                    End If
                End If

                If Config.Config_Controle_Nao_Usar_Cartao = False Then
                    If TotalizadorVendasSetor(Conn, "CARTÃO") Then
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("QUANTIDADE CARTOES", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("VALOR", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Retorno2), 10, 3) & vbNewLine
                    End If
                End If

                If Config.Config_Controle_Nao_Usar_Balcao = False Then
                    If TotalizadorVendasSetor(Conn, "BALCAO") Then
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("QUANTIDADE BALCAO", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("VALOR", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Retorno2), 10, 3) & vbNewLine
                    End If
                End If

                If Config.Config_Controle_Nao_Usar_Delivery = False Then
                    If TotalizadorVendasSetor(Conn, "ENTREGA") Then
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("QUANTIDADE ENTREGAS", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("VALOR", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Retorno2), 10, 3) & vbNewLine
                    End If
                End If

                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

            End If

            ' ValorTicketMedioSetor works like the sector totals: after each successful call,
            ' Retorno1 is printed as people and Retorno2 as the average value.
            If Config.Config_Caixa_Imprimir_Detalhes_Ticket_Medio Then

                cabetxtL = cabetxtL & Normal & "TICKET MEDIO POR SETOR" & vbNewLine
                cabetxtL = cabetxtL & Normal & "========================" & vbNewLine

                If Config.Config_Controle_Nao_Usar_Mesas = False Then
                    If ValorTicketMedioSetor(Conn, "MESA", "MESA") Then
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("PESSOAS MESAS", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("VALOR TICKET MEDIO", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Retorno2), 10, 3) & vbNewLine
                    End If
                End If

                If Config.Config_Controle_Nao_Usar_Cartao = False Then
                    If ValorTicketMedioSetor(Conn, "CARTÃO", "CARTÃO") Then
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("PESSOAS CARTOES", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("VALOR TICKET MEDIO", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Retorno2), 10, 3) & vbNewLine
                    End If
                End If

                If Config.Config_Controle_Nao_Usar_Balcao = False Then
                    ' The counter sector is passed in two spellings, one without and one with the
                    ' tilde, and both are passed exactly as written.
                    If ValorTicketMedioSetor(Conn, "BALCAO", "BALCÃO") Then
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("PESSOAS BALCAO", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("VALOR TICKET MEDIO", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Retorno2), 10, 3) & vbNewLine
                    End If
                End If

                If Config.Config_Controle_Nao_Usar_Delivery = False Then
                    If ValorTicketMedioSetor(Conn, "ENTREGA", "ENTREGA") Then
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("PESSOAS ENTREGAS", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 10, 3) & vbNewLine
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("VALOR TICKET MEDIO", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Retorno2), 10, 3) & vbNewLine
                    End If
                End If

                ' Two empty arguments feed the overall lines, TOTAL PESSOAS and TICKET MEDIO
                ' GERAL. They are printed whatever the Nao_Usar flags say.
                If ValorTicketMedioSetor(Conn, "", "") Then
                    cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("TOTAL PESSOAS", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(Retorno1, 10, 3) & vbNewLine
                    cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo("TICKET MEDIO GERAL", 30, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Retorno2), 10, 3) & vbNewLine
                End If

                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine

            End If

            If Config.Config_Caixa_Imprimir_Detalhes_Venda_Hora Then
                rst = New DataSet
                ' Sales per hour are quantity × price summed by the Hora column, ordered by hour,
                ' with component rows left out through Composição = 0.
                rst = RetornaDataSet(Conn, "SELECT [Hora], SUM([Quantidade] * [Preço]) as [Total] FROM [Produto Local] WHERE [Composição] = 0 GROUP BY [Hora] ORDER BY [Hora]", False, True)
                cabetxtL = cabetxtL & Normal & "VENDA POR HORA" & vbNewLine
                cabetxtL = cabetxtL & Normal & "==============" & vbNewLine

                If rst.Tables(0).Rows.Count = 0 Then
                    cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                Else
                    cabetxtL = cabetxtL & Normal & "Hora                               VALOR" & vbNewLine
                    cabetxtL = cabetxtL & Normal & "====                               =====" & vbNewLine
                End If

                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    ' The code reads the column as lower-case "hora". DataRow looks up column
                    ' names without regard to case when only one column matches.
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("hora"))) Then
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("hora"), 18, 1) & "    " & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Total")), 18, 3) & vbNewLine
                        qtdeCupom = qtdeCupom + 1
                        valorCupom = valorCupom + Util.Conversoes.Converters.CDbl2(rst.Tables(0).Rows(NElementosCaixa).Item("Total"))
                    End If
                Next
                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            If Config.Config_Caixa_Imprimir_Detalhes_Comissao Then
                '*** COMISSÕES RECEBIDAS
                CaixaTexto = "SELECT "
                ' Chr(9) tabs only lay out the SQL text. The server treats them as whitespace.
                CaixaTexto = CaixaTexto & Chr(9) & "F.[Nome Funcionário], "
                ' Esperado is the service-charged sales of each waiter times the configured
                ' service value. If that value is 0.1, sales of 200 give 20.
                CaixaTexto = CaixaTexto & Chr(9) & "ISNULL((SELECT SUM([Quantidade] * [Preço]) * " & Util.Conversoes.Converters.crtNumero(Config.Config_Vendas_Valor_Servico) & " FROM [Produto Local] WHERE [Composição] = 0 AND [Garçom] = C.[Código Vendedor] AND [Cobrar Serviço] = 1), 0) as [Esperado], "
                ' Realizado is the sum of Valor in Comissões Local for the vendor, so it sits next
                ' to the expected value for comparison.
                CaixaTexto = CaixaTexto & Chr(9) & "ISNULL((SELECT SUM([Valor]) FROM [Comissões Local] WHERE [Código Vendedor] = C.[Código Vendedor]), 0) as [Realizado] "
                CaixaTexto = CaixaTexto & "FROM "
                ' The inner join keeps only vendors found in Funcionários, and the WHERE limits
                ' them to the store given by Loja.
                CaixaTexto = CaixaTexto & Chr(9) & "[Comissões Local] C INNER JOIN "
                CaixaTexto = CaixaTexto & Chr(9) & "[Funcionários] F ON C.[Código Vendedor] = F.[Código Funcionário] "
                CaixaTexto = CaixaTexto & "WHERE "
                ' Loja goes through crtNumero before it enters the SQL text, like the other
                ' numeric values in this function.
                CaixaTexto = CaixaTexto & Chr(9) & "F.[Loja] = " & Util.Conversoes.Converters.crtNumero(Loja) & Space(1)
                CaixaTexto = CaixaTexto & "GROUP BY "
                CaixaTexto = CaixaTexto & Chr(9) & "C.[Código Vendedor], "
                CaixaTexto = CaixaTexto & Chr(9) & "F.[Nome Funcionário] "
                CaixaTexto = CaixaTexto & "ORDER BY "
                CaixaTexto = CaixaTexto & Chr(9) & "F.[Nome Funcionário]"
                rst = New DataSet
                rst = RetornaDataSet(Conn, CaixaTexto, False, True)
                ' The section heading is printed exactly as the string literal reads.
                cabetxtL = cabetxtL & Normal & "COMISSOES ATENTENDE" & vbNewLine
                cabetxtL = cabetxtL & Normal & "===================" & vbNewLine
                If rst.Tables(0).Rows.Count = 0 Then
                    cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
                Else
                    cabetxtL = cabetxtL & Normal & "Nome                 Esperado  Realizado" & vbNewLine
                    cabetxtL = cabetxtL & Normal & "====                 ========  =========" & vbNewLine
                End If

                For NElementosCaixa = 0 To rst.Tables(0).Rows.Count - 1
                    If Not (IsDBNull(rst.Tables(0).Rows(NElementosCaixa).Item("Nome Funcionário"))) Then
                        ' 19 + 2 + 8 + 2 + 9 columns make up the 40-character line.
                        cabetxtL = cabetxtL & Normal & Util.Conversoes.Converters.crtTextoFixo(rst.Tables(0).Rows(NElementosCaixa).Item("Nome Funcionário"), 19, 1) & Space(2) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Esperado")), 8, 3) & Space(2) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(rst.Tables(0).Rows(NElementosCaixa).Item("Realizado")), 9, 3) & vbNewLine
                    End If
                Next

                cabetxtL = cabetxtL & Normal & Space(1) & vbNewLine
            End If

            ' Versao is "V." followed by the configured version text.
            Dim Versao = "V." & Config.ConfigTextoVersao
            Texto = Normal & Space(1) & vbNewLine
            Texto = Texto & Normal & "========================================" & vbNewLine
            Texto = Texto & Normal & "        SISTEMA BEMATECH MISTERCHEF         " & vbNewLine
            ' The version sits between 27 and 3 equals signs, so the line is exactly 40 characters
            ' only when Versao is 10 characters long.
            Texto = Texto & Normal & "===========================" & Versao & "===" & vbNewLine

            cabetxt = cabetxt & Texto
            ' The footer goes into both versions, so the short and full reports end the same way.
            cabetxtL = cabetxtL & Texto

            ' The report ends with three tag lines. "997" carries the line advance from the ini
            ' file (default 8). "998", only when a cut is configured, carries the printer's cut
            ' command. "999" closes it.
            tagEspaco = "997" & CampoRetornoINI("IMPRESSORA " & PTProducao, "Avanco", "8", arqIni) & vbNewLine

            Dim Corte As String

            ' Corte defaults to "0", and only the exact text "1" adds the cut tag.
            Corte = CampoRetornoINI("IMPRESSORA " & PTProducao, "Corte", "0", arqIni)

            If Corte = "1" Then

                ' The cut command depends on the printer model in the ini file, default MECAF 402.
                ' If it cannot be loaded, the function stops before the backup and the printing.
                If Not ProcuraCampos1("Corte Parcial", Conn, "ImpressoraCaracteres " & Util.Conversoes.Converters.crtTexto(CampoRetornoINI("IMPRESSORA " & PTProducao, "Modelo", "MECAF 402", arqIni)), False) Then
                    ' The whole report has been built when this exit happens, yet nothing is saved
                    ' or printed.
                    MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
                    Exit Function
                End If

                ' Retorno1 holds the cut characters, read from the Corte Parcial column of the
                ' printer-characters lookup.
                ComandoCorte = Retorno1

                tagEspaco = tagEspaco & "998" & ComandoCorte & vbNewLine

            End If

            ' "999" has no line break after it, so it is the final text of every output.
            tagEspaco = tagEspaco & "999"

            ' The backup folder is created on first use.
            DiretorioFechamentosImpressos = "c:\ms\misterchefnet\PDV\Dados\Fechamentos\Impressos\"

            If Not Directory.Exists(DiretorioFechamentosImpressos) Then
                ' Directory.CreateDirectory also creates any missing parent folders.
                Directory.CreateDirectory(DiretorioFechamentosImpressos)
            End If

            'criando arquivo...
            terminal = "LJ" & Util.Conversoes.Converters.crtNumeroFixo(Loja, 5, 0)

            ' The backup name joins fixed-width numbers, each fitted by crtNumeroFixo: store 5
            ' after LJ, register 3 after CX, then day 2, month 2 and year 4 after DT, closing 4
            ' after No, and period 2 after Per.
            terminal = terminal & "CX" & Util.Conversoes.Converters.crtNumeroFixo(Caixa, 3, 0)
            ' CDate throws if the opening text is not a valid date. The Catch then takes over
            ' before any file is written or printed.
            terminal = terminal & "DT" & Util.Conversoes.Converters.crtNumeroFixo(CDate(CaixaDTFuncao).Day, 2, 0)
            terminal = terminal & Util.Conversoes.Converters.crtNumeroFixo(CDate(CaixaDTFuncao).Month, 2, 0)
            terminal = terminal & Util.Conversoes.Converters.crtNumeroFixo(CDate(CaixaDTFuncao).Year, 4, 0)
            terminal = terminal & "No" & Util.Conversoes.Converters.crtNumeroFixo(Fechamento, 4, 0)
            terminal = terminal & "Per" & Util.Conversoes.Converters.crtNumeroFixo(PeriodoFechamento, 2, 0)

            terminal = terminal & ".txt"

            ' Only the file name is kept here, without the folder.
            ArquivoTxtFechamentoZip = terminal

            ' The backup always holds the full report (cabetxtL) with the printer header and tags,
            ' even when Reduzido prints the short one. If writing fails the user is warned and
            ' printing still goes ahead.
            If Not WriteFileIO(DiretorioFechamentosImpressos & terminal, tmp & cabetxtL & tagEspaco, True) Then
                MsgBox("Erro ao gravar backup da fita de fechamento !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
            End If

            ' ImpressoraMaquina is this PC's own name. It is used in the spool file name on both
            ' spool targets.
            ImpressoraMaquina = Config.ConsultaNomePC()

            ' ImpressoraNumero is the printer host from the ini Maquina key, and it defaults to
            ' this PC's name.
            ImpressoraNumero = CampoRetornoINI("IMPRESSORA " & PTProducao, "Maquina", Config.ConsultaNomePC(), arqIni)

            ' The print number comes from this PC's name, not from the printer host.
            NumeroImpressao = ControleImpressaoRetornaNumero(ImpressoraMaquina)

            ' There are two output paths. Without ECF printing the report becomes a spool file.
            ' With it, the texts are stored in TextoImpressaoPadrao and TextoCaixaECF, and no
            ' spool file is written here.
            If Not VerificaImprimirECF(False) Then

                ' The printer host comes from the ini file and defaults to this PC. When it is
                ' this PC the file goes to the local spool folder. Otherwise it goes to the Spool
                ' share on that host. The file name joins this PC's name with its print number, so
                ' jobs from different PCs do not share a name.
                If Trim(UCase(ImpressoraNumero)) = Config.ConsultaNomePC() Then
                    ' The local spool folder is a fixed path on drive C.
                    ArquivoTxt = "C:\Ms\Spool\" & ImpressoraMaquina & NumeroImpressao & ".txt"
                Else
                    ' A remote host is reached through its Spool share, so the share has to be
                    ' writable from this PC.
                    ArquivoTxt = "\\" & ImpressoraNumero & "\Spool\" & ImpressoraMaquina & NumeroImpressao & ".txt"
                End If

                ' When ValidaImpressao returns False, nothing is written to the spool and the
                ' function still reaches Retorno = True.
                If ValidaImpressao(True) Then
                    ' Reduzido picks which body goes to the spool. The header and trailer are the
                    ' same for both.
                    If Reduzido Then
                        If WriteFileIO(ArquivoTxt, tmp & cabetxt & tagEspaco, True) Then
                            ' After the spool file is written, pending ECF text is cleared so the
                            ' fiscal printer does not print this report as well.
                            CancelaTxtECF()
                        Else
                            MsgBox("Erro ao tentar imprimir no computador: " & ImpressoraNumero & Chr(13) & MENSAGEM_ERRO, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
                            ' This exit returns False, but the backup file written earlier stays
                            ' in place.
                            Exit Function
                        End If
                    Else

                        If WriteFileIO(ArquivoTxt, tmp & cabetxtL & tagEspaco, True) Then
                            CancelaTxtECF()
                        Else
                            MsgBox("Erro ao tentar imprimir no computador: " & ImpressoraNumero & Chr(13) & MENSAGEM_ERRO, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
                            ' The full-report branch handles a failed write the same way as the
                            ' short one.
                            Exit Function
                        End If
                    End If
                End If
            Else

                ' Reduzido picks the body of TextoImpressaoPadrao, which gets the same header and
                ' trailer as the spool file would.
                If Reduzido Then
                    ' TextoImpressaoPadrao is fixed before the ECF net-sales lines are appended,
                    ' so those lines go only into TextoCaixaECF.
                    TextoImpressaoPadrao = tmp & cabetxt & tagEspaco
                Else
                    TextoImpressaoPadrao = tmp & cabetxtL & tagEspaco
                End If

                ' Texto is cleared so that, without UsandoECF, nothing is added to either version
                ' below.
                Texto = ""

                If UsandoECF Then

                    ' These blank and separator lines have no Normal marker. Only the net-sales
                    ' line carries one.
                    Texto = Space(1) & vbNewLine
                    Texto = Texto & Space(1) & vbNewLine
                    Texto = Texto & "========================================" & vbNewLine
                    ' String minus String is numeric here. A net ECF sale of 1500 with discounts
                    ' of 100 prints 1400.
                    Texto = Texto & Normal & Util.Conversoes.Converters.crtTextoFixo("VENDA LIQUIDA ECF", 25, 1) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(VendaLiquidaECFTotal - TotDesc), 13, 3) & " =" & vbNewLine
                    Texto = Texto & "========================================" & vbNewLine
                End If

                cabetxt = cabetxt & Texto
                ' The lines go into both versions, so whichever one becomes TextoCaixaECF includes
                ' them.
                cabetxtL = cabetxtL & Texto

                If Reduzido Then
                    TextoCaixaECF = cabetxt
                Else
                    ' The ECF text includes the net-sales lines appended above, unlike
                    ' TextoImpressaoPadrao.
                    TextoCaixaECF = cabetxtL
                End If

                ' ConfiguracaoMrCHEF(False, False) runs after TextoCaixaECF is chosen and before
                ' ExpandidoECF converts it.
                ConfiguracaoMrCHEF(False, False)

                ' ExpandidoECF receives the ECF model, the chosen text, the Expandido and Normal
                ' markers and a fixed ini path, and its result replaces TextoCaixaECF.
                TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, TextoCaixaECF, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")

            End If

            ' Reaching this line means every step of the chosen output path finished without an
            ' early exit.
            Retorno = True
        Catch ex As Exception
            ' With tratarErro the message is shown and False is returned. Without it, the
            ' exception goes to the caller.
            If tratarErro Then
                ' Only ex.Message is shown, in a plain message box with no title or style.
                MsgBox(ex.Message)
            Else
                Throw ex
            End If
        End Try
        ' Both the normal path and a handled error leave the function here, through Retorno.
        Return Retorno
    End Function

End Class
End Namespace
