' Builds printed order slips and per-item tickets as text command files for a print spool.
' ImprimeBoqueta runs a caller-supplied query and assembles a header, a location block, an
' operator line and an item list, each line prefixed with the Normal or Expandido format codes. It
' then repeats the slip for the configured number of copies and writes the file to a spool folder
' on the destination computer. After that it calls GravarBoquetaImpresso to flag the queried rows
' as printed. ticket1a1 loads items from a stored procedure, resolves the ticket number and
' employee, and calls imprimeTicket1a1 once per ticket, numbering each ticket against the total.
' Both methods read shared members such as Retorno1, Retorno2 and TextoCaixaECF right after helper
' calls, so the order of those calls matters.
Imports Util
Imports Util.Conversoes.Converters
Imports Util.FileIO
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Variáveis"

#End Region


    'MÉTODO PARA IMPRIMIR A BOQUETA
    Public Function ImprimeBoqueta(ByVal Conexao As String, _
                                   ByVal Mesa As String, _
                                   ByVal Terminal As String, _
                                   ByVal PTProducao As String, _
                                   ByVal ArquivoIni As String, _
                                   ByVal Rotina As String, _
                                   ByVal TelaTP As String, _
                                   ByVal Comando As String, _
                                   ByVal CupomEntrega As String, _
                                   ByVal Cliente As String, _
                                   ByVal Endereco As String, _
                                   ByVal Bairro As String, _
                                   ByVal Telefone As String, _
                                   ByVal Observacao As String, _
                                   ByVal numeroEndereco As String, _
                                   ByVal DtPrevistaEntrega As String, _
                                   ByVal EntregaRetiradaBalcao As Boolean) As Boolean

        ' The result stays False until a path below sets it, so any exception caught at the end
        ' makes the method return False.
        ImprimeBoqueta = False

        Try


            ' The header read from ArquivoIni must be non-empty; an empty result stops the method
            ' further down. It is prepended only once, after all copies have been joined.
            Dim CabecalhoArquivo As String = MontaCabecalhoArquivoImpressao(ArquivoIni, PTProducao, Terminal)
            ' A failure while loading the print font is swallowed, and the slip is still built
            ' with whatever font state was already set.
            Try
                CarregaFonteImpressao(Conexao, PTProducao, ArquivoIni, Terminal)
            Catch ex As Exception

            End Try


            Dim Cupom As String
            Dim ProdutoSaborAdicional As String
            Dim ComandoFinal As String
            Dim Operador As String
            Dim Boqueta As DataSet
            Dim Quantidade As String
            Dim RetornoCorte As String

            ' Only the ENTREGA screen uses existeEP; it decides whether the delivery block prints
            ' a full date-and-time section or only a time.
            Dim EntregaPedidos As Boolean = IIf(TelaTP = "ENTREGA", existeEP(CupomEntrega), False)

            ' With a missing header, the method returns False silently unless ArquivoIni names the
            ' same ini file that the copy lookup below always reads; in that case a message box is
            ' shown first.
            If Trim(CabecalhoArquivo) = "" Then
                If InStr(UCase(ArquivoIni), "MISTERCHEFNET.INI") = 0 Then
                    ImprimeBoqueta = False
                    Exit Function
                Else
                    MsgBox("Erro ao ler arquivo " & ArquivoIni & " de impressão do ponto: " & PTProducao, MsgBoxStyle.Critical, "Erro de Impressora")
                    Exit Function
                End If
            End If

            ' The optional store-name banner takes at most 32 characters of the configured name
            ' and fits them into a 40-column line.
            If ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Cabecalho_Pedido Then
                ComandoFinal += Normal & "========================================" & vbNewLine
                ComandoFinal += Normal & crtTextoFixo(Mid(ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia, 1, 32), 40, 2) & vbNewLine
            End If

            Dim local As String
            ' Replacing Ã with A lets both accented and plain spellings of BALCAO reach the same
            ' case, while the InStr checks against BALCÃO further down match only the accented
            ' spelling.
            Select Case Replace(UCase(TelaTP), "Ã", "A")
                Case "ENTREGA"
                    local = " - ENTREGA"
                Case "BALCAO", "BALCAO TOUCH"
                    local = " - BALCAO"
                Case Else
                    local = Nullo
            End Select

            ComandoFinal += Normal & "========================================" & vbNewLine
            ComandoFinal += Expandido & crtTextoFixo("PEDIDO" & local, 20, 2) & vbNewLine
            If InStr(UCase(TelaTP), "BALCÃO") <> 0 Then

                ' The PENDENTE line appears only on the accented balcão screen and only when
                ' CupomTelaBalcao is non-empty.
                If CupomTelaBalcao <> "" Then
                    ComandoFinal += Expandido & "      PENDENTE      " & vbNewLine
                End If
            End If
            ComandoFinal += Normal & "========================================" & vbNewLine

            Boqueta = New DataSet
            ' The query must return the columns Comanda, Operador, Nome Funcionário, Quantidade,
            ' Adicional, Nome Produto, Observação and Contador Inteiros. GravarBoquetaImpresso
            ' additionally reads Contador_Unico, Mesa and loja from the same rows.
            Boqueta = RetornaDataSet(Conexao, Comando, False, True)

            ' An empty result returns True with no file written and no rows marked.
            If Boqueta.Tables(0).Rows.Count = 0 Then
                ImprimeBoqueta = True
                Exit Function
            End If

            ' The Comanda value of the first row alone supplies the position or delivery reference
            ' shown under the mesa or cartão heading.
            If IsDBNull(Boqueta.Tables(0).Rows(0).Item("Comanda")) = False Then Cupom = Boqueta.Tables(0).Rows(0).Item("Comanda")


            Select Case Replace(UCase(TelaTP), "Ã", "A")
                Case "MESA"
                    ComandoFinal += Expandido & "Mesa: " & Mesa & vbNewLine
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Entregar_NaMesa = True Then
                        ' On the MESA screen the position prints only when the delivery-to-table
                        ' option is on and Comanda converts to a nonzero number.
                        If CDbl2(Cupom) <> 0 Then
                            ComandoFinal += Expandido & "Posicao: " & Cupom & vbNewLine
                        End If
                    End If

                Case "CARTAO"
                    ComandoFinal += Expandido & "Cartao: " & Mesa & vbNewLine
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Entregar_NaMesa = True Then
                        If Trim(Cupom) <> "" Then ComandoFinal += Expandido & "Entregar: " & Cupom & vbNewLine
                    End If
                Case "BALCAO", "BALCAO TOUCH"

                    ' The balcão slip shows the configured CupomPgto value, not a value from the
                    ' query.
                    ComandoFinal += Expandido & "Cupom: " & ClassesMisterChefNet.Configuracoes.Config.CupomPgto & vbNewLine
                Case "ENTREGA"

                    '-----------------------------
                    ComandoFinal += Expandido & "Pedido: " & CupomEntrega & vbNewLine
                    ComandoFinal += Normal & "========================================" & vbNewLine

                    ' Counter pickup replaces the delivery date and time block entirely.
                    If EntregaRetiradaBalcao Then
                        ComandoFinal += Expandido & "RETIRADA NO BALCAO !" & PulaLinhaImpressao
                    Else
                        If EntregaPedidos Then
                            ComandoFinal += Normal & "                                        " & PulaLinhaImpressao
                            ComandoFinal += Normal & "****************************************" & PulaLinhaImpressao
                            ' DtPrevistaEntrega must be text that CDate can parse; otherwise the
                            ' exception ends the method with False.
                            ComandoFinal += Expandido & "Data...: " & CDate(DtPrevistaEntrega).ToShortDateString & PulaLinhaImpressao
                            ComandoFinal += Expandido & "Hora...: " & CDate(DtPrevistaEntrega).ToLongTimeString & PulaLinhaImpressao
                            ComandoFinal += Normal & "****************************************" & PulaLinhaImpressao
                            ComandoFinal += Normal & "========================================" & PulaLinhaImpressao
                        Else
                            ComandoFinal += Expandido & "Entrega: " & CDate(DtPrevistaEntrega).ToLongTimeString & PulaLinhaImpressao
                        End If
                    End If

                    ' The customer block is printed only when configured. The street number is
                    ' appended to the address with a comma, so Rua A and 10 become Rua A, 10.
                    ' Address, district and note are each passed to Texto_Coluna_Fixo with a
                    ' 40-column width.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Entrega_Imprimir_Dados_Cliente_Pedido = True Then
                        ComandoFinal += Normal & "Cliente: " & Cliente & PulaLinhaImpressao
                        If Trim(numeroEndereco) <> "" Then
                            Endereco = Trim(Endereco) & ", " & numeroEndereco
                        End If
                        ComandoFinal += Texto_Coluna_Fixo("Endereco: " & Endereco, 40, Normal, PulaLinhaImpressao, ArquivoIni, PTProducao, Terminal)

                        If Bairro <> "" Then
                            ComandoFinal += Texto_Coluna_Fixo("Bairro: " & Bairro, 40, Normal, PulaLinhaImpressao, ArquivoIni, PTProducao, Terminal)
                        End If

                        If Observacao <> "" Then
                            ComandoFinal += Texto_Coluna_Fixo("Obs. Entr: " & Observacao, 40, Normal, PulaLinhaImpressao, ArquivoIni, PTProducao, Terminal)
                        End If
                        ComandoFinal += Normal & "Telefone: " & Telefone & PulaLinhaImpressao
                        ComandoFinal += Normal & "========================================" & PulaLinhaImpressao
                    End If

            End Select


            ' On the accented balcão screen only the operator is shown. On other screens the
            ' attendant name from the first row takes precedence, and the operator is the
            ' fallback.
            If InStr(UCase(TelaTP), "BALCÃO") <> 0 Then

                ' Imprime o Operador
                If Not IsDBNull(Boqueta.Tables(0).Rows(0).Item("Operador")) Then Operador = "Op: " & Boqueta.Tables(0).Rows(0).Item("Operador")

            Else

                ' Imprime o Atendente
                If Not IsDBNull(Boqueta.Tables(0).Rows(0).Item("Nome Funcionário")) Then
                    Operador = "Atend: " & Boqueta.Tables(0).Rows(0).Item("Nome Funcionário")
                ElseIf Not IsDBNull(Boqueta.Tables(0).Rows(0).Item("Operador")) Then
                    Operador = "Op: " & Boqueta.Tables(0).Rows(0).Item("Operador")
                End If

            End If

            Dim TerminalMostarPorOperador As String

            ' Obtêm o terminal que será impresso no pedido ===============================================================
            If CDbl2(Terminal) > 31 Then
                ' Terminal numbers above 31 print as a caixa number offset by 31, so terminal 35
                ' prints Cx:4. Terminal 12 prints Term:12.
                TerminalMostarPorOperador = "Cx:" & CDbl2(Terminal) - 31 & Space(1)
            Else
                TerminalMostarPorOperador = "Term:" & Terminal & Space(1)
            End If

            ' The operator text is cut to 17 characters, followed by the current date and time in
            ' dd/MM/yy HH:mm form and the terminal label.
            ComandoFinal += Normal & Mid(Operador, 1, 17) & Space(1) & Format(Now, "dd/MM/yy HH:mm") & Space(1) & TerminalMostarPorOperador & vbNewLine

            If InStr(UCase(TelaTP), "BALCÃO") <> 0 Then
                If NomeTelaBalcao <> "" Then
                    ComandoFinal += Normal & "Nome: " & NomeTelaBalcao & vbNewLine
                End If
            End If

            ComandoFinal += Normal & "========================================" & vbNewLine
            ComandoFinal += Expandido & "Qtde. Produto" & vbNewLine
            ComandoFinal += Normal & "========================================" & vbNewLine

            ' Each row prints its quantity fitted to six characters and then its product name.
            ' When Adicional is true the name gets a leading plus sign, and a non-blank item note
            ' goes on its own line after a >> marker.
            For ControleFor As Integer = 0 To Boqueta.Tables(0).Rows.Count - 1
                If IsDBNull(Boqueta.Tables(0).Rows(ControleFor).Item("Quantidade")) = True Then
                    Quantidade = Nullo
                Else

                    Quantidade = crtTextoFixo(FormataQTDE(Boqueta.Tables(0).Rows(ControleFor).Item("Quantidade")), 6, -1)

                End If

                If IsDBNull(Boqueta.Tables(0).Rows(ControleFor).Item("Adicional")) = False Then
                    ' Se for um produto adicional preparado coloca um "+" na frente do seu nome
                    If C_boolCampo(Boqueta.Tables(0).Rows(ControleFor).Item("Adicional"), False) = True Then
                        If IsDBNull(Boqueta.Tables(0).Rows(ControleFor).Item("Nome Produto")) Then
                            ProdutoSaborAdicional = Nullo
                        Else
                            ProdutoSaborAdicional = " + " & Boqueta.Tables(0).Rows(ControleFor).Item("Nome Produto")
                        End If
                    Else
                        If IsDBNull(Boqueta.Tables(0).Rows(ControleFor).Item("Nome Produto")) Then
                            ProdutoSaborAdicional = Nullo
                        Else
                            ProdutoSaborAdicional = Boqueta.Tables(0).Rows(ControleFor).Item("Nome Produto")
                        End If
                    End If
                Else
                    If IsDBNull(Boqueta.Tables(0).Rows(ControleFor).Item("Nome Produto")) Then
                        ProdutoSaborAdicional = Nullo
                    Else
                        ProdutoSaborAdicional = Boqueta.Tables(0).Rows(ControleFor).Item("Nome Produto")
                    End If
                End If

                Dim ObsItem As String

                If IsDBNull(Boqueta.Tables(0).Rows(ControleFor).Item("Observação")) Then
                    ObsItem = Nullo
                ElseIf Not String.IsNullOrWhiteSpace(CStr(Boqueta.Tables(0).Rows(ControleFor).Item("Observação"))) Then
                    ObsItem = " >> " & Boqueta.Tables(0).Rows(ControleFor).Item("Observação")
                Else
                    ObsItem = ""
                End If

                ComandoFinal += Expandido & Quantidade & ProdutoSaborAdicional & vbNewLine

                If ObsItem <> "" Then
                    ComandoFinal += Expandido & ObsItem & vbNewLine
                End If


                ' A dashed separator follows the last row and every row whose Contador Inteiros
                ' differs from the next row's. Values 5, 5, 7 therefore give separators after the
                ' second and third rows. The grouping holds only if the query returns equal values
                ' next to each other.
                If ControleFor = Boqueta.Tables(0).Rows.Count - 1 Then


                    ComandoFinal += Normal & "----------------------------------------" & vbNewLine

                ElseIf Boqueta.Tables(0).Rows(ControleFor).Item("Contador Inteiros") <> Boqueta.Tables(0).Rows(ControleFor + 1).Item("Contador Inteiros") Then
                    ComandoFinal += Normal & "----------------------------------------" & vbNewLine
                End If

            Next

            ' The footer line carries the configured version text.
            ComandoFinal += Normal & "===www.bematech.com.br==v." & ClassesMisterChefNet.Configuracoes.Config.ConfigTextoVersao & "===" & vbNewLine


            ' The advance setting for this point is added behind the 997 marker, and the cut
            ' character behind 998, before the copies are built, so every copy ends with both.
            ComandoFinal += "997" & MontaAvancoArquivoImpressao(ArquivoIni, PTProducao, Terminal) & vbNewLine

            RetornoCorte = MontaCorteArquivoImpressao(ArquivoIni, PTProducao, Terminal)

            ' A cut setting of 1 requires the Corte Parcial character for the printer model.
            ' Retorno1 is read only after that lookup succeeds. A failed lookup returns False,
            ' with a message box only for the fixed ini file.
            If RetornoCorte = "1" Then
                If ProcuraCampos1("Corte Parcial", Conexao, "ImpressoraCaracteres " & crtTexto(MontaModeloArquivoImpressao(ArquivoIni, PTProducao, Terminal)), False) Then
                    ComandoFinal += "998" & Retorno1 & vbNewLine
                Else
                    If InStr(UCase(ArquivoIni), "MISTERCHEFNET.INI") = 0 Then
                        ImprimeBoqueta = False
                        Exit Function
                    Else
                        MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            Dim ConfigVias As Integer

            ' The number of copies always comes from the fixed ini path, not from ArquivoIni. A
            ' value of 3 appends two more copies of the finished slip, each after a newline, while
            ' 0 or 1 leaves a single copy.
            ConfigVias = CDbl2(MontaViasArquivoImpressao("C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI", PTProducao, Terminal))

            Dim ViaUnica As String = ComandoFinal

            For index As Integer = 2 To ConfigVias
                ComandoFinal += vbNewLine & ViaUnica

            Next

            ' The header goes in front of all copies and 999 goes once at the very end.
            ComandoFinal = CabecalhoArquivo & ComandoFinal & "999"

            Dim NomeComputadorSpool As String = ClassesMisterChefNet.Configuracoes.Config.ConsultaNomePC()
            Dim PontoDestino As String = MontaDestinoArquivoImpressao(ArquivoIni, PTProducao, Terminal)

            ' Retorna o numero do nome do arquivo de impressão
            Dim NomeArquivoSpool As String = ControleImpressaoRetornaNumero(NomeComputadorSpool)

            ' Caminho de impressão ===============================================================================================
            Dim CaminhoArquivoSpool As String

            ' When the destination point names this computer, the file goes to the local spool
            ' folder; otherwise it goes to the Spool share of that computer. The file name joins
            ' the computer name with the number from ControleImpressaoRetornaNumero, so CAIXA1
            ' with 15 gives CAIXA115.txt.
            If Trim(UCase(PontoDestino)) = ClassesMisterChefNet.Configuracoes.Config.ConsultaNomePC() Then
                CaminhoArquivoSpool = "C:\Ms\Spool\" & NomeComputadorSpool & NomeArquivoSpool & ".txt"
            Else
                CaminhoArquivoSpool = "\\" & PontoDestino & "\Spool\" & NomeComputadorSpool & NomeArquivoSpool & ".txt"
            End If

            ' The spool file is written only when ValidaImpressao(True) holds, while the marking
            ' below runs in either case. A failed write returns True without marking any rows,
            ' reporting the error either by message box or through MENSAGEM_ERRO.
            If ValidaImpressao(True) Then
                If Not GravaArquivoTexto(CaminhoArquivoSpool, ComandoFinal) Then
                    If InStr(UCase(ArquivoIni), "MISTERCHEFNET.INI") <> 0 Then
                        MsgBox("Erro ao tentar imprimir no computador: " & PontoDestino & ", Verifique as conexões de rede.", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        ImprimeBoqueta = True
                        Exit Function
                    Else
                        ImprimeBoqueta = True
                        MENSAGEM_ERRO = "ERRO IMPRESSAO !"
                        Exit Function
                    End If

                End If
            End If

            ' The return value of the marking call is not checked, so the method returns True even
            ' if some rows were not flagged.
            GravarBoquetaImpresso(Conexao, Boqueta)

            ImprimeBoqueta = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Each row of the printed dataset is flagged with BoquetaImpresso = 1. A row is matched by its
    ''' Contador_Unico, Mesa and loja values, which are written into the statement unquoted.
    ''' </summary>
    Public Function GravarBoquetaImpresso(ByVal conn As String, _
                                        ByVal ds As DataSet) As Boolean

        Try

            Dim comando As String

            For Each row As DataRow In ds.Tables(0).Rows

                comando = "Update [MOVIMENTAÇÃO] set [BoquetaImpresso] = 1 Where " & _
                                          "[Contador Unico] = " & row.Item("Contador_Unico") & _
                                          " And [Mesa] = " & row.Item("Mesa") & _
                                          " And [Loja Cliente] = " & row.Item("loja")

                ' The first failed update returns False, and the remaining rows are not attempted.
                ' An exception shows its message and leaves the result False.
                If QueryExecuteBD(conn, comando, False, True, False) = False Then
                    GravarBoquetaImpresso = False
                    Exit Function
                End If


            Next

            GravarBoquetaImpresso = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Prints one ticket per unit of plain products and one per row of prepared products. When
    ''' recebimento is set, the ticket number and employee come from the closed account; otherwise
    ''' they are the mesa and the operator passed in.
    ''' </summary>
    Public Function ticket1a1(ByVal conn As String,
                              ByVal mesa As String,
                              ByVal terminal As String,
                              ByVal loja As String,
                              ByVal recebimento As Boolean,
                              ByVal operador As String) As Boolean

        Dim db As Banco = Nothing
        Dim Comando As String
        Dim drt_Produtos, drt_Preparados As DataSet
        Dim fim, paraLinha As Integer
        Dim cupom, funcionario As String

        fim = 0
        paraLinha = 0
        Comando = ""
        cupom = ""
        funcionario = ""

        Try

            ' The same stored procedure call is run twice. A last argument of True returns the
            ' per-unit products and False returns the prepared items.
            Comando = "Execute Impresso_Ticket_1_a_1_Seleciona_Produtos "
            Comando = Comando & Numero.banco(mesa, False)
            Comando = Comando & "," & Numero.banco(terminal, False)
            Comando = Comando & "," & Numero.banco(loja, False)

            db = New Util.Banco(conn)

            drt_Produtos = db.ds(Comando & "," & Booleano.banco(True), False)
            drt_Preparados = db.ds(Comando & "," & Booleano.banco(False), False)

            If Not recebimento Then
                cupom = mesa
                funcionario = operador
            Else
                Dim Comando_recebimento As String
                Comando_recebimento = "Execute Recebimento_Verifica_Conta_Fechada " & Numero.banco(mesa, False)

                ' When the account lookup fails, the method returns False before any ticket
                ' prints. On success, Nº Cupom is read from Retorno1 and Operador from Retorno2.
                If Not CampoOptional(conn, Comando_recebimento, False, False, "Nº Cupom", "Operador") Then
                    Return False
                End If

                cupom = Retorno1
                funcionario = Retorno2

            End If

            ' fim counts every ticket in advance so each one can show its position: quantities 2
            ' and 1 plus two prepared rows give fim = 5 and tickets numbered 1 to 5. A quantity of
            ' zero or less adds nothing.
            For i As Integer = 0 To drt_Produtos.Tables(0).Rows.Count - 1
                If Not IsDBNull(drt_Produtos.Tables(0).Rows(i).Item("Nome Produto")) And
                    Not IsDBNull(drt_Produtos.Tables(0).Rows(i).Item("Quantidade")) Then
                    For Rotulo As Integer = 1 To CInt(drt_Produtos.Tables(0).Rows(i).Item("Quantidade"))
                        fim += 1
                    Next
                End If
            Next

            fim += drt_Preparados.Tables(0).Rows.Count

            ' TextoCaixaECF is cleared so that only text left by this run's ticket calls collects
            ' the 998 separators.
            TextoCaixaECF = ""

            For i As Integer = 0 To drt_Produtos.Tables(0).Rows.Count - 1

                If Not IsDBNull(drt_Produtos.Tables(0).Rows(i).Item("Nome Produto")) And
                    Not IsDBNull(drt_Produtos.Tables(0).Rows(i).Item("Quantidade")) Then
                    For Rotulo As Integer = 1 To CInt(drt_Produtos.Tables(0).Rows(i).Item("Quantidade"))

                        paraLinha += 1
                        ' Plain products pass Nothing as the quantity, since each ticket stands
                        ' for a single unit.
                        If Not imprimeTicket1a1(conn,
                                                "CAIXA",
                                                ConfigFile.file,
                                                terminal,
                                                drt_Produtos.Tables(0).Rows(i).Item("Nome Produto"),
                                                Nothing,
                                                cupom,
                                                funcionario,
                                                recebimento,
                                                C_dsNullCampo(drt_Produtos.Tables(0).Rows(i), "Observação", False, ""),
                                                paraLinha,
                                                fim) Then
                            ' A failed ticket stops the remaining tickets and reports
                            ' failure.
                            Return False
                        End If

                        ' A separator ending in 998 is appended after each ticket only when ticket
                        ' text has been collected.
                        If TextoCaixaECF <> "" Then
                            TextoCaixaECF += Space(1) & vbNewLine & "998" & vbNewLine
                        End If

                    Next

                End If

            Next

            For i As Integer = 0 To drt_Preparados.Tables(0).Rows.Count - 1

                If Not IsDBNull(drt_Preparados.Tables(0).Rows(i).Item("Nome Produto")) And
                    Not IsDBNull(drt_Preparados.Tables(0).Rows(i).Item("Quantidade")) Then

                    paraLinha += 1
                    ' Prepared items print once per row with their quantity fitted to six
                    ' characters, and a failure stops the run with False.
                    If Not imprimeTicket1a1(conn,
                                            "CAIXA",
                                            ConfigFile.file,
                                            terminal,
                                            drt_Preparados.Tables(0).Rows(i).Item("Nome Produto"),
                                            Formata_Texto_Fixo(drt_Preparados.Tables(0).Rows(i).Item("Quantidade"), 6, 1),
                                            cupom,
                                            funcionario,
                                            recebimento,
                                            C_dsNullCampo(drt_Preparados.Tables(0).Rows(i), "Observação", False, ""),
                                            paraLinha,
                                            fim) Then
                        Return False
                    End If

                    If TextoCaixaECF <> "" Then
                        TextoCaixaECF += vbNewLine & "998"
                    End If

                End If

            Next

            Return True

        Catch ex As Exception
            ' After an exception the message is shown and the method returns False.
            MsgBox(ex.Message)
            Exit Function
        Finally
            ' The cleanup runs on every exit, including the early returns, and releases both
            ' datasets and the database connection.
            If drt_Produtos IsNot Nothing Then drt_Produtos.Dispose()
            If drt_Preparados IsNot Nothing Then drt_Preparados.Dispose()
            If db IsNot Nothing Then db.fecha()
        End Try

    End Function

End Class
End Namespace
