' Turns product cancellations into plain-text tickets for production-point printers and writes
' each ticket to a spool file in a Spool folder. Both functions follow the same sequence. They
' read the point's header and printer settings from the INI file, load its print font, and
' optionally fetch a paper-cut sequence from the database. They then append the body lines and the
' 997/998/999 control lines, and write the text to a local or network spool folder.
' GerarCancelamentoProducaoConta prints rows handed in by the caller.
' CancelamentoProducaoRecebidaImprime looks up production points and products itself, by coupon
' and cashier number, and writes one ticket per point.
Imports System.IO.Compression
Imports System.Web.Script.Serialization
Imports ClassesSelleRioNet.Configuracoes
Imports Util.Criptografia
Imports Util.FileIO
Imports Util.String
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Builds one cancellation ticket for the rows in dtRows and writes it to the spool file of
    ''' production point PTProducao. Returns True only when that file write succeeds. For Balcão and
    ''' Entrega the identification line uses the class-level values CupomTelaBalcao, NomeTelaBalcao
    ''' and CupomEntrega rather than parameters. Mesa holds both the table and the card number. An
    ''' OpTela outside the four cases prints no identification line.
    ''' </summary>
    Private Function GerarCancelamentoProducaoConta(ByVal Conn As String, ByVal PTProducao As String, ByVal ArquivoINI As String, ByVal Mesa As String, ByVal Operador As String, ByVal dtHora As String, ByVal OpTela As String, ByVal Motivo As String, ByVal CEEntrega As Boolean, ByVal CupomCE As String, ByVal dtRows() As DataRow) As Boolean
        Dim mCorte As String
        Dim CabecalhoAtual As String
        Dim SpoolFile As String
        Dim AuxText, ImpCorte, NameMaquinaImp As String
        Dim Ret As Boolean = False
        Dim ii As Int32
        Try
            CabecalhoAtual = ""
            ' This first header is replaced by the second MontaCabecalhoArquivoImpressao call
            ' below, whose result is the one tested for emptiness.
            CabecalhoAtual = MontaCabecalhoArquivoImpressao(ArquivoINI, PTProducao, Configuracoes.Config.TerminalNumero)
            ImpCorte = ""
            ImpCorte = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + PTProducao, "Corte", "0", ArquivoINI)
            AuxText = ""
            NameMaquinaImp = Configuracoes.Config.ConsultaNomePC
            AuxText = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + PTProducao, "Maquina", Configuracoes.Config.ConsultaNomePC, ArquivoINI)
            SpoolFile = ControleImpressaoRetornaNumero(NameMaquinaImp)
            CabecalhoAtual = MontaCabecalhoArquivoImpressao(ArquivoINI, PTProducao, Configuracoes.Config.TerminalNumero)
            If CabecalhoAtual = "" Then
                ' An INI file whose name does not contain Sellerionet.ini fails silently; only that
                ' file shows a message box. Exit Function then returns False, because the function
                ' name is never assigned.
                If InStr(UCase(ArquivoINI), UCase("Sellerionet.ini")) = 0 Then
                    Return False
                Else
                    MsgBox("Erro ao ler arquivo " + ArquivoINI + " de impressão do ponto: " + PTProducao, MsgBoxStyle.Critical, "Erro de impressora")
                    Exit Function
                End If
            Else
                Try
                    ' Font loading errors are swallowed, so a font problem does not stop the
                    ' ticket from being produced.
                    CarregaFonteImpressao(Conn, PTProducao, ArquivoINI, Configuracoes.Config.TerminalNumero)
                Catch ex As Exception

                End Try
            End If
            ' Only the value "1" turns on cutting. The cut sequence is the "Corte Parcial" field
            ' looked up for the printer model, which defaults to MECAF 402, and it comes back
            ' through Retorno1. Any other value, including the default "0", skips both the lookup
            ' and the 998 line.
            ImpCorte = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + PTProducao, "Corte", "0", ArquivoINI)
            If ImpCorte = "1" Then
                If ProcuraCampos1("Corte Parcial", Conn, "ImpressoraCaracteres " + crtTexto(Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + PTProducao, "Modelo", "MECAF 402", ArquivoINI)), False) Then
                    mCorte = Retorno1
                Else
                    ' A failed cut lookup follows the same rule as an empty header: silent False
                    ' unless the INI path contains Sellerionet.ini, in which case a message is
                    ' shown first.
                    If InStr(UCase(ArquivoINI), UCase("Sellerionet.ini")) = 0 Then
                        Return False
                    Else
                        MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            ' Each body line begins with either the Normal or the Expandido prefix; the closing
            ' 997/998/999 control lines carry neither.
            CabecalhoAtual = CabecalhoAtual + Normal + "========================================" & vbNewLine
            CabecalhoAtual = CabecalhoAtual + Expandido + " CANCEL. DE PRODUTO " & vbNewLine
            CabecalhoAtual = CabecalhoAtual + Expandido + crtTextoFixo((MontaNomeProducaoArquivoImpressao(ArquivoINI, PTProducao, "")), 20, 2) & vbNewLine


            CabecalhoAtual = CabecalhoAtual + Normal + "========================================" & vbNewLine
            ' The case labels are compared exactly, accents included, so "Balcão Touch" matches
            ' none of them here and gets no identification line.
            Select Case OpTela
                Case "Mesa"
                    CabecalhoAtual = CabecalhoAtual + Expandido + "Mesa: " + Mesa + PulaLinhaImpressao
                Case "Cartão"
                    CabecalhoAtual = CabecalhoAtual + Expandido + "Cartao: " + Mesa + PulaLinhaImpressao
                Case "Balcão"
                    CabecalhoAtual = CabecalhoAtual + Expandido + "Cupom Balcao: " + CupomTelaBalcao + PulaLinhaImpressao
                    CabecalhoAtual = CabecalhoAtual + Normal + "Nome: " + NomeTelaBalcao + PulaLinhaImpressao
                Case "Entrega"
                    CabecalhoAtual = CabecalhoAtual + Expandido + "Pedido: " + CupomEntrega + PulaLinhaImpressao
                    ' The central order number is printed only when one was passed; an empty
                    ' CupomCE leaves the line out.
                    If CupomCE <> "" Then
                        CabecalhoAtual = CabecalhoAtual + Normal + "Pedido Central: " + CupomCE + PulaLinhaImpressao
                    End If
            End Select

            CabecalhoAtual = CabecalhoAtual + Normal + "Operador: " + Operador & vbNewLine
            CabecalhoAtual = CabecalhoAtual + Normal + dtHora & vbNewLine
            CabecalhoAtual = CabecalhoAtual + Normal + "Motivo: " + Motivo & vbNewLine
            CabecalhoAtual = CabecalhoAtual + Normal + "========================================" & vbNewLine
            CabecalhoAtual = CabecalhoAtual + Normal + "Qtde. Produto                           " + vbNewLine
            CabecalhoAtual = CabecalhoAtual + Normal + "========================================" & vbNewLine


            ii = 0
            For Each dr As DataRow In dtRows
                ' Rows with a null quantity or product name are skipped without error. An empty
                ' array yields a ticket with only the header and trailer.
                If Not IsDBNull(dr("Quantidade")) And Not IsDBNull(dr("Nome Produto")) Then
                    ' A quantity whose text contains a comma, such as 1,5, is passed to
                    ' crtTextoFixo with 5 instead of 2 as its second argument, while a whole
                    ' quantity such as 2 gets 2.
                    CabecalhoAtual = CabecalhoAtual + Expandido + crtTextoFixo(FormataQTDE(dr("Quantidade")), IIf(dr("Quantidade").ToString.Contains(","), 5, 2), 6) + Space(2) + crtTextoFixo(dr("Nome Produto"), 12, 1) & vbNewLine
                End If
            Next


            ' The trailer is three control lines. The 997 line carries the Avanco count (default
            ' 8). The 998 line carries the cut sequence and appears only when cutting is on. A
            ' bare 999 with no newline is the last thing appended.
            CabecalhoAtual = CabecalhoAtual + Normal + "==============================Ctrl+A====" & vbNewLine
            CabecalhoAtual = CabecalhoAtual + "997" + Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + PTProducao, "Avanco", "8", ArquivoINI) & vbNewLine ' n	Reserved for sequence control character to skip n lines. n > 0 & n < 256.
            If ImpCorte = "1" Then
                CabecalhoAtual = CabecalhoAtual + "998" + mCorte + vbNewLine 'Reserved for sequence control character to paper cut. Configuracao  de tipo e char de Corte esta em IMPRESSORA_CARACTERES.
            End If
            CabecalhoAtual = CabecalhoAtual + "999"
            NameMaquinaImp = Configuracoes.Config.ConsultaNomePC
            ' The Maquina key names the PC whose Spool share receives the file; it defaults to
            ' this PC's own name, which sends the file to the local folder.
            AuxText = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + PTProducao, "Maquina", Configuracoes.Config.ConsultaNomePC, ArquivoINI)
            SpoolFile = ControleImpressaoRetornaNumero(NameMaquinaImp)

            ' Only AuxText is trimmed and upper-cased before the comparison. A match writes under
            ' C:\Ms\Spool\; otherwise the file goes to \\AuxText\Spool\ using the untrimmed INI
            ' value. In both cases the file name is this PC's name followed by the number from
            ' ControleImpressaoRetornaNumero and .txt.
            If Trim(UCase(AuxText)) = Configuracoes.Config.ConsultaNomePC Then
                SpoolFile = "C:\Ms\Spool\" + NameMaquinaImp + SpoolFile + ".txt"
            Else
                SpoolFile = "\\" + AuxText + "\Spool\" + NameMaquinaImp + SpoolFile + ".txt"
            End If
            ' A failed write ends the function through the same Sellerionet.ini rule, returning
            ' False either way.
            If GravaArquivoTexto(SpoolFile, CabecalhoAtual) = True Then
                Ret = True
            Else
                If InStr(UCase(ArquivoINI), UCase("Sellerionet.ini")) = 0 Then
                    Return False
                Else
                    MsgBox("Erro ao tentar imprimir no computador: " + AuxText & Chr(13) & MENSAGEM_ERRO, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If
            Ret = True
        Catch ex As Exception
            ' Any exception is shown in a message box and False is returned, because Ret becomes
            ' True only after the file write.
            MsgBox(ex.Message)
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Prints cancellations for products received from another cashier, one ticket per production
    ''' point found for coupon NCupom and cashier NumCaixa. Nothing is printed unless OpTela is
    ''' Balcão or Balcão Touch, the lookup returns rows, and the operator answers Yes. In each of
    ''' those no-print cases the function still returns True.
    ''' </summary>
    Function CancelamentoProducaoRecebidaImprime(ByVal Conexao As String, ByVal NCupom As Int32, ByVal ArquivoIni As String, ByVal Motivo As String, ByVal Hora As String, ByVal NumCaixa As Int32, ByVal Terminal As Int32, ByVal OpTela As String, ByVal Operador As String) As Boolean
        Dim mCorte As String
        Dim CabecalhoAtual As String
        Dim SpoolFile As String
        Dim AuxText, ImpCorte, NameMaquinaImp As String
        Dim Ret As Boolean = False
        Try
            Dim DsRecebidos As DataSet

            'Como tem alguns casos que é impresso os produtos recebidos por outro caixa já direto no ponto de produção. Isso 
            'estava causando erro na hora de imprimir o cancelemntoonde estava sendo buscado o ponto de produção principal  
            'baseado no numero do caixa que enviou. Agora então eu vou procurar pelo numero do cupom, assim o ponto de produção
            'será o mesmo ao do cupom.

            DsRecebidos = RetornaDataSet(Conexao, "EXEC Seleciona_Infos_Local_Impressao_Recebidos " + Util.Numero.banco(NCupom, False) + "," + Util.Numero.banco(NumCaixa, False), False, True)


            Dim n_i As Integer = 0
            ' The production-point query above runs for every OpTela, but its rows are used only
            ' on the Balcão screens.
            If OpTela = "Balcão" Or OpTela = "Balcão Touch" Then
                If DsRecebidos.Tables(0).Rows.Count > 0 Then
                    ' The operator is asked once, and the answer covers every production point in
                    ' the result.
                    If MsgBox("Imprimir o cancelamento do produto no ponto de produção ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                        Dim _PTProducao As String
                        For n_i = 0 To DsRecebidos.Tables(0).Rows.Count - 1

                            ' Each row names a production point in "Local Impressão"; a null value
                            ' skips that row without affecting the others.
                            If Not IsDBNull(DsRecebidos.Tables(0).Rows(n_i)("Local Impressão")) Then

                                _PTProducao = DsRecebidos.Tables(0).Rows(n_i)("Local Impressão")
                                CabecalhoAtual = ""
                                CabecalhoAtual = MontaCabecalhoArquivoImpressao(ArquivoIni, _PTProducao, Terminal)
                                ImpCorte = ""
                                ImpCorte = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + _PTProducao, "Corte", "0", ArquivoIni)
                                AuxText = ""
                                NameMaquinaImp = Configuracoes.Config.ConsultaNomePC
                                AuxText = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + _PTProducao, "Maquina", Configuracoes.Config.ConsultaNomePC, ArquivoIni)
                                SpoolFile = ControleImpressaoRetornaNumero(NameMaquinaImp)
                                CabecalhoAtual = MontaCabecalhoArquivoImpressao(ArquivoIni, _PTProducao, Terminal)
                                ' A header or cut failure ends the whole loop, so later points get
                                ' no ticket. Without Sellerionet.ini the result is False. With it,
                                ' a message is shown and Return Ret gives the result so far. For
                                ' example, if the first of two points was written and the second
                                ' header is empty, the caller gets True.
                                If CabecalhoAtual = "" Then
                                    If InStr(UCase(ArquivoIni), UCase("Sellerionet.ini")) = 0 Then
                                        Return False
                                    Else
                                        MsgBox("Erro ao ler arquivo " + ArquivoIni + " de impressão do ponto: " + _PTProducao, MsgBoxStyle.Critical, "Erro de impressora")
                                        Return Ret
                                    End If
                                Else
                                    Try
                                        CarregaFonteImpressao(Conexao, _PTProducao, ArquivoIni, Terminal)
                                    Catch ex As Exception

                                    End Try
                                End If
                                ImpCorte = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + _PTProducao, "Corte", "0", ArquivoIni)
                                If ImpCorte = "1" Then
                                    If ProcuraCampos1("Corte Parcial", Conexao, "ImpressoraCaracteres " + crtTexto(Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + _PTProducao, "Modelo", "MECAF 402", ArquivoIni)), False) Then
                                        mCorte = Retorno1
                                    Else
                                        If InStr(UCase(ArquivoIni), UCase("Sellerionet.ini")) = 0 Then
                                            Return False
                                        Else
                                            MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                                            Return Ret
                                        End If
                                    End If
                                End If
                                CabecalhoAtual = CabecalhoAtual + Normal + "========================================" & vbNewLine
                                CabecalhoAtual = CabecalhoAtual + Expandido + " CANCEL. DE PRODUTO " & vbNewLine
                                CabecalhoAtual = CabecalhoAtual + Expandido + crtTextoFixo((MontaNomeProducaoArquivoImpressao(ArquivoIni, _PTProducao, "")), 20, 2) & vbNewLine
                                CabecalhoAtual = CabecalhoAtual + Normal + "========================================" & vbNewLine
                                ' Only the Balcão cases add a line, and they print the NCupom
                                ' parameter. Mesa, Cartão and Entrega return the result so far
                                ' before anything is written for this point.
                                Select Case OpTela
                                    Case "Mesa"
                                        Return Ret
                                    Case "Cartão"
                                        Return Ret
                                    Case "Balcão", "Balcão Touch"
                                        CabecalhoAtual = CabecalhoAtual + Expandido + "Cupom Balcao: " & NCupom & vbNewLine
                                    Case "Entrega"
                                        Return Ret
                                End Select
                                CabecalhoAtual = CabecalhoAtual + Normal + "Operador: " + Operador & vbNewLine
                                CabecalhoAtual = CabecalhoAtual + Normal + Hora & vbNewLine
                                CabecalhoAtual = CabecalhoAtual + Normal + "Motivo: " + Motivo & vbNewLine
                                CabecalhoAtual = CabecalhoAtual + Normal + "========================================" & vbNewLine
                                CabecalhoAtual = CabecalhoAtual + Normal + "Qtde. Produto                           " + vbNewLine
                                CabecalhoAtual = CabecalhoAtual + Normal + "========================================" & vbNewLine


                                Dim ip_n As Integer = 0
                                Dim DsProduto As DataSet
                                ' Products are fetched per production point, so each point's
                                ' ticket lists only the items of coupon NCupom from cashier
                                ' NumCaixa that belong to it.
                                DsProduto = RetornaDataSet(Conexao, "EXEC Seleciona_Infos_Produtos_Recebidos " + Util.Numero.banco(NCupom, False) + "," + Util.Numero.banco(NumCaixa, False) + "," + Util.Texto.banco(_PTProducao, 0, False), False, True)
                                For ip_n = 0 To DsProduto.Tables(0).Rows.Count - 1
                                    If Not IsDBNull(DsProduto.Tables(0).Rows(ip_n)("Quantidade")) And Not IsDBNull(DsProduto.Tables(0).Rows(ip_n)("Nome Produto")) Then
                                        ' Quantities use the Normal prefix with fixed arguments 7
                                        ' and 3 whether or not they contain a comma, unlike the
                                        ' Expandido lines of GerarCancelamentoProducaoConta.
                                        CabecalhoAtual = CabecalhoAtual + Normal + crtTextoFixo(FormataQTDE(DsProduto.Tables(0).Rows(ip_n)("Quantidade")), 7, 3) + Space(2) + crtTextoFixo(DsProduto.Tables(0).Rows(ip_n)("Nome Produto"), 12, 1) & vbNewLine
                                    End If
                                Next
                                CabecalhoAtual = CabecalhoAtual + Normal + "==============================Ctrl+A====" & vbNewLine
                                CabecalhoAtual = CabecalhoAtual + "997" + Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + _PTProducao, "Avanco", "8", ArquivoIni) & vbNewLine ' n	Reserved for sequence control character to skip n lines. n > 0 & n < 256.
                                If ImpCorte = "1" Then
                                    CabecalhoAtual = CabecalhoAtual + "998" + mCorte & vbNewLine 'Reserved for sequence control character to paper cut. Configuracao  de tipo e char de Corte esta em IMPRESSORA_CARACTERES.
                                End If
                                CabecalhoAtual = CabecalhoAtual + "999"
                                NameMaquinaImp = Configuracoes.Config.ConsultaNomePC
                                AuxText = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " + _PTProducao, "Maquina", Configuracoes.Config.ConsultaNomePC, ArquivoIni)
                                SpoolFile = ControleImpressaoRetornaNumero(NameMaquinaImp)

                                ' The routing is the same as in GerarCancelamentoProducaoConta: a
                                ' trimmed, upper-cased Maquina equal to this PC's name writes
                                ' locally, and any other name writes to that machine's Spool
                                ' share.
                                If Trim(UCase(AuxText)) = Configuracoes.Config.ConsultaNomePC Then
                                    SpoolFile = "C:\Ms\Spool\" + NameMaquinaImp + SpoolFile + ".txt"
                                Else
                                    SpoolFile = "\\" + AuxText + "\Spool\" + NameMaquinaImp + SpoolFile + ".txt"
                                End If

                                ' When ValidaImpressao(True) returns False, the ticket is built
                                ' but not written and no message is shown. Ret is left unchanged
                                ' and the loop moves on to the next point.
                                If ValidaImpressao(True) Then
                                    If GravaArquivoTexto(SpoolFile, CabecalhoAtual) = True Then
                                        Ret = True
                                    Else
                                        If InStr(UCase(ArquivoIni), UCase("Sellerionet.ini")) = 0 Then
                                            Return False
                                        Else
                                            MsgBox("Erro ao tentar imprimir no computador: " + AuxText & Chr(13) & MENSAGEM_ERRO, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                                            Return Ret
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    End If

                End If
            End If
            ' Reached after the loop or when nothing was printed, so declining the prompt, finding
            ' no points, or any OpTela other than the Balcão ones still yields True.
            Ret = True
        Catch ex As Exception
            ' An exception is shown in a message box and returns the current Ret, which is True if
            ' an earlier point's file was already written.
            MsgBox(ex.Message)
        End Try
        Return Ret
    End Function
End Class
End Namespace
