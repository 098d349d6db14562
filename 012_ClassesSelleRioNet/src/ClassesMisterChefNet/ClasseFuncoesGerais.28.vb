' Prints a product cancellation slip for a table, card, counter or delivery order, and passes the
' cancellation on to production. CancelamentoPedidoImprime builds the slip text from the printer
' settings in the given ini file and from rows returned by a stored procedure. It writes that text
' as a file into a spool folder, then sends one production cancellation per kitchen print location
' through GerarCancelamentoProducaoConta. It also marks the same items as cancelled in the Monitor
' table. The public CupomEntrega field must hold the delivery order number before the call when
' OpTela is "Entrega".
#Region "Imports"

Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Linq
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports System.Drawing.Printing
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports ClassesMisterChefNet.BancoDados
Imports System
Imports Util.Conversoes.Converters
Imports Util.FileIO

Imports ElroTor
Imports ClassesMisterChefNet.Impressoras
Imports ClassesMisterChefNet.Impressoras.Impressao
Imports ClassesMisterChefNet.Impressoras.Configuracao
Imports System.Data.OleDb

#End Region

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' Order number printed on the slip for the "Entrega" screen. The Numero parameter is ignored
    ''' in that case, so callers must set this field before calling.
    ''' </summary>
    Public CupomEntrega As String


    ''' <summary>
    ''' Returns True once the slip and production steps have run, even if some Monitor updates
    ''' failed or nothing was written. Returns False on a missing header, missing cut characters, a
    ''' failed spool write or any exception. ProdutoHappyHour swaps the product query,
    ''' NaoImprimirProducao skips both the spool file and the production step, and
    ''' perguntarCancelamento decides whether the user is asked before production is notified.
    ''' </summary>
    Public Function CancelamentoPedidoImprime(ByVal Conexao As String,
                                              ByVal PTProducao As String, ByVal ArquivoIni As String,
                                              ByVal Numero As String, ByVal Contador As String,
                                              ByVal Operador As String, ByVal dtHora As String,
                                              ByVal OpTela As String, ByVal Motivo As String,
                                              ByVal Encerrado As Integer, ByVal Alerta As Boolean,
                                              ByVal CaixaPRT As Boolean, ByVal CupomBalcao As String,
                                              ByVal NomeBalcao As String, ByVal Terminal As String,
                                              ByVal IsAdcional As Boolean, ByVal TerminalDeLancamento As Boolean,
                                              IsFracionado As Boolean,
                                              Optional ByVal ProdutoHappyHour As Boolean = False,
                                              Optional ByVal NaoImprimirProducao As Boolean = False,
                                              Optional ByVal perguntarCancelamento As Boolean = True) As Boolean

        ' Setting the result up front means every Exit Function below returns False.
        CancelamentoPedidoImprime = False
        Try
            Dim CabecPRT As String
            Dim Resultado1 As Boolean
            Dim Carac_Corte As String
            Dim TextoImp As String
            Dim Local_Spool As String

            Dim NumCupomImpresso As String

            Dim Maquina As String

            Dim TextoPrinter As String
            Dim x As DataSet
            Dim Retorno As Integer

            Dim CancelaImprimir As Boolean

            ' An empty header means the printer section for this point could not be read, so
            ' nothing can be printed.
            CabecPRT = MontaCabecalhoArquivoImpressao(ArquivoIni, PTProducao, Terminal)

            TextoPrinter = ""

            If CabecPRT = "" Then
                ' Failures are reported by message box only when the ini path contains
                ' "Misterchefnet.ini", compared case-insensitively. For any other ini file the
                ' method returns False silently.
                If InStr(UCase(ArquivoIni), UCase("Misterchefnet.ini")) = 0 Then
                    Return False
                Else
                    MsgBox("Erro ao ler arquivo " & ArquivoIni & " de impressão do ponto: " & PTProducao, MsgBoxStyle.Critical, "Erro de Impressora")
                    Exit Function
                End If
            End If

            Try
                ' Errors while loading the print font are ignored, and the slip is still built.
                CarregaFonteImpressao(Conexao, PTProducao, ArquivoIni, Terminal)
            Catch ex As Exception

            End Try

            ' Corte defaults to "0", so cut characters are looked up only when the section sets
            ' Corte=1.
            Carac_Corte = LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Corte", "0", ArquivoIni)

            If Carac_Corte = "1" Then
                ' The "Corte Parcial" entry is looked up in the characters table for the
                ' configured printer model, and its value is read from Retorno1 after a True
                ' result.
                Resultado1 = ProcuraCampos1("Corte Parcial", Conexao, "ImpressoraCaracteres " & Formata_Texto_Dados(LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Modelo", "MECAF 402", ArquivoIni)), False)

                If Resultado1 Then
                    TextoImp = Retorno1
                Else
                    If InStr(UCase(ArquivoIni), UCase("Misterchefnet.ini")) = 0 Then
                        Return False
                    Else
                        MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            'Impressão
            TextoPrinter = TextoPrinter & Normal & "========================================" & vbNewLine

            'Tipo de pedido
            TextoPrinter = TextoPrinter & Expandido & " CANCEL. DE PRODUTO " & vbNewLine
            TextoPrinter = TextoPrinter & Normal & "========================================" & vbNewLine
            'Número cupom
            Select Case OpTela
                Case "Mesa"
                    TextoPrinter = TextoPrinter & Expandido & "Mesa: " & Numero & vbNewLine
                Case "Cartão"
                    TextoPrinter = TextoPrinter & Expandido & "Cartao: " & Numero & vbNewLine
                Case "Balcão", "Balcão Touch"


                    TextoPrinter = TextoPrinter & Expandido & "Cupom Balcao: " & CupomBalcao & vbNewLine
                    If NomeBalcao <> "" Then
                        TextoPrinter = TextoPrinter & Normal & "Nome: " & NomeBalcao & vbNewLine
                    End If
                Case "Entrega"
                    ' This line uses the CupomEntrega field and a different line ending from the
                    ' other cases. Any other OpTela value prints no identifier line at all.
                    TextoPrinter = TextoPrinter & Expandido & "Pedido: " & CupomEntrega & qln
            End Select

            TextoPrinter = TextoPrinter & Normal & "Operador: " & Operador & vbNewLine
            'Data e Hora
            TextoPrinter = TextoPrinter & Normal & dtHora & vbNewLine

            TextoPrinter = TextoPrinter & Normal & "Motivo: " & Motivo & vbNewLine

            TextoPrinter = TextoPrinter & Normal & "========================================" & vbNewLine
            TextoPrinter = TextoPrinter & Normal & "PRODUTO        QTDE VALOR UN.      VALOR" & vbNewLine

            TextoPrinter = TextoPrinter & Normal & "========================================" & vbNewLine

            x = New DataSet

            ' Product rows for this order and counter, filtered by the additional and fractional
            ' flags.
            x = RetornaDataSet(Conexao, "Execute GetProdutosAdicionais " & crtNumero(Numero) & "," & crtNumero(Contador) & "," & crtBooleano(IsAdcional) & "," & crtBooleano(IsFracionado), False, True)

            If ProdutoHappyHour Then
                ' When set, this result replaces the previous one entirely rather than adding to
                ' it.
                x = RetornaDataSet(Conexao, "Execute GetProdutosHappyHour " & crtNumero(Numero) & "," & crtNumero(Contador), False, True)
            End If


            ' Rows with a null name, quantity or price are left off the slip. They still take part
            ' in the production and Monitor steps below.
            For Retorno = 0 To x.Tables(0).Rows.Count - 1
                If Not IsDBNull(x.Tables(0).Rows(Retorno)("Nome Produto")) And
                            Not IsDBNull(x.Tables(0).Rows(Retorno)("Quantidade")) And
                            Not IsDBNull(x.Tables(0).Rows(Retorno)("Preço")) Then


                    ' Column widths 12 + 7 + 10 + 11 add up to 40, matching the separator lines.
                    ' The last column is quantity times unit price. For example, 2 × 7.50 prints
                    ' 15.00.
                    TextoPrinter = TextoPrinter & Normal & crtTextoFixo(x.Tables(0).Rows(Retorno).Item("Nome Produto"), 12, 1) & crtTextoFixo(FormataQTDE(x.Tables(0).Rows(Retorno).Item("Quantidade")), 7, 3) & crtTextoFixo(FormataPreco(x.Tables(0).Rows(Retorno).Item("Preço")), 10, 3) & crtTextoFixo(FormataPreco((CDbl2(x.Tables(0).Rows(Retorno).Item("Quantidade")) * CDbl2(x.Tables(0).Rows(Retorno).Item("Preço")))), 11, 3) & vbNewLine
                End If
            Next Retorno


            TextoPrinter = TextoPrinter & Normal & "==============================Del=======" & vbNewLine


            ' Blank lines leave room for the signature above the rule.
            TextoPrinter = TextoPrinter & Normal & Space(1) & vbNewLine
            TextoPrinter = TextoPrinter & Normal & Space(1) & vbNewLine
            TextoPrinter = TextoPrinter & Normal & Space(1) & vbNewLine
            TextoPrinter = TextoPrinter & Normal & Space(1) & vbNewLine
            TextoPrinter = TextoPrinter & Normal & "========================================" & vbNewLine

            TextoPrinter = TextoPrinter & Normal & "               ASSINATURA               " & vbNewLine

            ' Control lines starting with 997, 998 and 999 are added only when printing does not
            ' go through the ECF check. The 997 line carries the Avanco setting, which defaults to
            ' "8".
            If Not VerificaImprimirECF(False) Then
                TextoPrinter = TextoPrinter & "997" & LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Avanco", "8", ArquivoIni) & vbNewLine
            End If


            ' TextoImp holds the cut characters loaded earlier and is only set when Corte=1.
            If Carac_Corte = "1" Then
                TextoPrinter = TextoPrinter & "998" & TextoImp & vbNewLine
            End If

            If Not VerificaImprimirECF(False) Then
                TextoPrinter = TextoPrinter & "999"
            End If


            Dim CabecPRT1 As String
            CabecPRT1 = ConsultaNomePC()
            ' The target machine defaults to this PC's name when the section has no Maquina key.
            Maquina = LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Maquina", ConsultaNomePC(), ArquivoIni)

            ' The spool file name is this PC's name followed by the control number. For example,
            ' "CAIXA01" and "15" give "CAIXA0115.txt".
            NumCupomImpresso = ControleImpressaoRetornaNumero(CabecPRT1)

            ' A launch terminal, or a call with CaixaPRT False, produces no slip output of any
            ' kind.
            If Not TerminalDeLancamento And CaixaPRT Then
                If Not VerificaImprimirECF(False) And Not NaoImprimirProducao Then

                    ' When the target machine is this PC, the file goes to the local spool folder.
                    ' Otherwise it goes to the Spool share on that machine.
                    If Trim(UCase(Maquina)) = ConsultaNomePC() Then
                        Local_Spool = "C:\Ms\Spool\" & CabecPRT1 & NumCupomImpresso & ".txt"
                    Else
                        Local_Spool = "\\" & Maquina & "\Spool\" & CabecPRT1 & NumCupomImpresso & ".txt"
                    End If

                    ' The header is prepended only for the spool file. The ECF branch receives the
                    ' text without it.
                    TextoPrinter = CabecPRT & TextoPrinter

                    ' When ValidaImpressao fails, no file is written and no error is raised, so
                    ' execution continues to the production step.
                    If ValidaImpressao(True) Then
                        ' A failed file write stops the method before production is notified or
                        ' the Monitor is updated.
                        CancelaImprimir = GravaArquivoTexto(Local_Spool, TextoPrinter)
                        If Not CancelaImprimir Then
                            If InStr(UCase(ArquivoIni), UCase("Misterchefnet.ini")) = 0 Then
                                Return False
                            Else
                                MsgBox("Erro ao tentar imprimir no computador: " & Maquina & vbCr & MENSAGEM_ERRO, MsgBoxStyle.Critical, Config.paf_nome)
                                Exit Function
                            End If
                        End If
                    End If
                Else
                    ''Impressao NFCe, se for um terminal de Lançamento não imprime NadA
                    TextoCaixaECF = ExpandidoECF(Config_Perifericos_Modelo_ECF, TextoPrinter, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                End If
            End If

            ' Production notification is skipped entirely when NaoImprimirProducao is set.
            If Not NaoImprimirProducao Then
                If x.Tables(0).Rows.Count > 0 Then
                    ' Collects the distinct print locations of rows whose Tipo contains "COZINHA",
                    ' compared in upper case. Only these locations receive a production
                    ' cancellation.
                    Dim LocaisImpressao As String() = x.Tables(0).Rows.
                        Cast(Of Object).Select(Function(r) DirectCast(r, DataRow)).Where(Function(r) r("Tipo").ToString.ToUpper.Contains("COZINHA")).Select(Function(r) CStr(r("Local Impressão"))).Distinct.ToArray

                    If LocaisImpressao.Length > 0 Then
                        ' When asking is enabled and the user answers No, neither the production
                        ' slips nor the Monitor updates happen. The Else branch below does both
                        ' without asking.
                        If perguntarCancelamento Then
                            If MsgBox("Imprimir o cancelamento do produto no ponto de produção ?",
                                      MsgBoxStyle.YesNo + MsgBoxStyle.Question,
                                      Config.paf_nome) = MsgBoxResult.Yes Then

                                For Each LocalImpressao As String In LocaisImpressao
                                    ' Single quotes in the location are doubled for the DataTable
                                    ' filter. The filter matches on location only, so non-kitchen
                                    ' rows with the same location are passed along too.
                                    GerarCancelamentoProducaoConta(Conexao, LocalImpressao, ArquivoIni, Numero, Operador, dtHora, OpTela, Motivo, False, "", x.Tables(0).Select("[Local Impressão] = '" & Replace(LocalImpressao, "'", "''") & "'"))
                                Next

                                ' Every row in the result is updated, not only the kitchen rows.
                                ' Only Monitor rows still flagged Apagado = 1 are matched, and
                                ' these are flipped to ItemCancelado = 1, Apagado = 0.
                                For Retorno = 0 To x.Tables(0).Rows.Count - 1
                                    'muda o status do item para cancelado
                                    Dim Sql As String = ""
                                    Sql = String.Format("UPDATE [Monitor] SET ItemCancelado = 1, Apagado = 0 WHERE [Contador Inteiros] = {0} AND [Código Produto] = {1} AND GuidVendaGravar = {2} AND Apagado = 1 ",
                                                           crtNumero(x.Tables(0).Rows(Retorno).Item("Contador Inteiros")),
                                                           crtNumero(x.Tables(0).Rows(Retorno).Item("Código Produto")),
                                                           crtTexto(x.Tables(0).Rows(Retorno).Item("GuidVenda").ToString))

                                    ' The update runs against Config.ConexaoDados, not the Conexao
                                    ' parameter. A failure shows a message but the loop continues,
                                    ' and the method still returns True.
                                    If Not QueryExecuteBD(Config.ConexaoDados, Sql, Config.TemWEB, True, False) Then
                                        MsgBox("Erro ao tentar imprimir no Monitor KDS " & ControlChars.Cr & MENSAGEM_ERRO,
                                               MsgBoxStyle.Critical,
                                               Config.paf_nome)
                                    End If
                                Next
                            End If
                        Else
                            ' Same notification and Monitor update as the confirmed branch above,
                            ' run without asking the user.
                            For Each LocalImpressao As String In LocaisImpressao
                                GerarCancelamentoProducaoConta(Conexao, LocalImpressao, ArquivoIni, Numero, Operador, dtHora, OpTela, Motivo, False, "", x.Tables(0).Select("[Local Impressão] = '" & Replace(LocalImpressao, "'", "''") & "'"))
                            Next

                            For Retorno = 0 To x.Tables(0).Rows.Count - 1
                                'muda o status do item para cancelado
                                Dim Sql As String = ""
                                Sql = String.Format("UPDATE [Monitor] SET ItemCancelado = 1, Apagado = 0 WHERE [Contador Inteiros] = {0} AND [Código Produto] = {1} AND GuidVendaGravar = {2} AND Apagado = 1 ",
                                                       crtNumero(x.Tables(0).Rows(Retorno).Item("Contador Inteiros")),
                                                       crtNumero(x.Tables(0).Rows(Retorno).Item("Código Produto")),
                                                       crtTexto(x.Tables(0).Rows(Retorno).Item("GuidVenda").ToString))

                                If Not QueryExecuteBD(Config.ConexaoDados, Sql, Config.TemWEB, True, False) Then
                                    MsgBox("Erro ao tentar imprimir no Monitor KDS " & ControlChars.Cr & MENSAGEM_ERRO,
                                           MsgBoxStyle.Critical,
                                           Config.paf_nome)
                                End If
                            Next
                        End If
                    End If
                End If
            End If

            ' Reached even when no rows were found or the print validation skipped the file.
            Return True
        Catch ex As Exception
            ' Any exception is shown and recorded as an error, and the method returns the False
            ' set at the start.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function



End Class
End Namespace
