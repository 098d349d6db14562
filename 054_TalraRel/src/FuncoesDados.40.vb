' Gathers helpers for the sales screens. Some open screens behind an access check (unit and combo
' registration, plus an external report builder), and some start or stop Windows services. Two run
' the scheduled-delivery forms, which pass their results back through the shared objEP object.
' Others cancel fractional product items, print a commission report, and spread rounding
' differences across fractional prices shown in a ListView. The gated openers follow one order:
' confirm the stored user, optionally ask for a password and swap user, check access, override
' TemWEB, switch store, act, then switch the store back and restore TemWEB and the user in that
' order. totItensFracaoCanc is module-level state shared across calls.
Imports System.Data.SqlClient
Imports TorneVan
Imports TalraRel.Fidelidade.FidelidadeObj
Imports System.Security.Cryptography
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Win32 Sleep blocks the calling thread for the given number of milliseconds; on the UI thread
    ''' the form stops repainting for that time.
    ''' </summary>
    Public Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Incremented by cancelaProdutoFracionado once per fractional item marked cancelled; this
    ''' module never resets it, so the count accumulates across calls until other code clears it.
    ''' </summary>
    Public totItensFracaoCanc As Integer

    Public Function telaCadastroUnidade(ByVal senha As Boolean, ByVal web As Boolean) As Boolean
        Try
            ' The default result is False, so every early exit and any caught exception reports
            ' failure to the caller.
            telaCadastroUnidade = False

            '---Verifica se o Usuario Armazenado Esta logado
            If UsuarioArmazenaLogado() = False Then
                telaCadastroUnidade = False
                Exit Function
            End If

            ' When senha is False, no password is asked and the currently stored user is the one
            ' checked for access.
            If senha = True Then
                '---Carrega a Tela de Password
                If TelaPassword(False, "CADASTRO DE UNIDADES", "Visualizar", True) = False Then
                    telaCadastroUnidade = False
                    Exit Function
                End If

                '---Verifica se foi Logado e Armazena valores Retornados
                If UsuarioTrocaLogado() = False Then
                    telaCadastroUnidade = False
                    Exit Function
                End If
            End If

            '---Verifica acesso
            If ComCLS.acessoConfirma("CADASTRO DE UNIDADES", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                telaCadastroUnidade = False
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' ValorTemOriginalWEB must succeed before TemWEB is overwritten with the web argument;
            ' VoltaTemOriginalWEB later puts the saved value back.
            If ValorTemOriginalWEB() Then
                ClassesDraveDex.Configuracoes.Config.TemWEB = web
            Else : VoltaUsuarioLogado() : telaCadastroUnidade = False : Exit Function
            End If


            '---TROCA LOJA
            If TrocaLojaPadrao() = False Then
                ' The undo runs in the reverse order of setup: first TemWEB, then the logged user.
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                telaCadastroUnidade = False
                Exit Function
            End If

            Dim Tela As New FRM_Cadastro_Unidade
            ' Retorno1, Retorno2 and Retorno3 are shared ComCLS values read after the access
            ' check; they become the form's insert, save and delete rights.
            Tela.setInserir(ComCLS.Retorno1)
            Tela.setGravar(ComCLS.Retorno2)
            Tela.setExcluir(ComCLS.Retorno3)
            Tela.ShowDialog()

            '---VOLTA LOJA ORIGINAL SE ESTIVER UMA FILIAL
            If TrocaLojaPadrao() = False Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                telaCadastroUnidade = False
                Exit Function
            End If

            If VoltaTemOriginalWEB() = False Then
                telaCadastroUnidade = False : Exit Function
            End If

            '---VOLTA USUARIO LOGADO
            If VoltaUsuarioLogado() = True Then
                telaCadastroUnidade = True
            Else : telaCadastroUnidade = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Starts a Windows service by running "net start" through Shell. Double quotes are removed
    ''' from the name so it stays one quoted argument: My "Svc" becomes Net Start "My Svc". Shell
    ''' does not wait for the service to start. The function has no declared type and never assigns
    ''' a result, so it returns Nothing.
    ''' </summary>
    Public Function IniciarServico(ByVal nomeServico As String)
        '---Executa o Servico
        Try
            Shell("Net Start " & Chr(34) & Replace(nomeServico, Chr(34), "") & Chr(34), AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Mirrors IniciarServico with "net stop", using the same quote stripping; the call returns
    ''' without waiting for the service to stop.
    ''' </summary>
    Public Function PararServico(ByVal nomeServico As String)
        '---Executa o Servico
        Try
            Shell("Net Stop " & Chr(34) & Replace(nomeServico, Chr(34), "") & Chr(34), AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Uses the same gating order as telaCadastroUnidade, but checks rights with ChecaDireitoAcesso
    ''' and launches an external program instead of showing a dialog.
    ''' </summary>
    Public Function TelaConstrutorMeusRelatorios(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Try

            '---Verifica se o Usuario Armazenado Esta logado
            If UsuarioArmazenaLogado() = False Then
                TelaConstrutorMeusRelatorios = False
                Exit Function
            End If

            If PedeSenha = True Then
                '---Carrega a Tela de Password
                If TelaPassword(False, "VISUALIZA RELATORIOS GERADOS", "Visualizar", True) = False Then
                    TelaConstrutorMeusRelatorios = False
                    Exit Function
                End If

                '---Verifica se foi Logado e Armazena valores Retornados
                If UsuarioTrocaLogado() = False Then
                    TelaConstrutorMeusRelatorios = False
                    Exit Function
                End If
            End If

            '---Verifica acesso
            If ComCLS.ChecaDireitoAcesso("VISUALIZA RELATORIOS GERADOS", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                ' After the denial message the function exits without assigning a result, so the
                ' caller receives the Boolean default, False.
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = True Then
                ClassesDraveDex.Configuracoes.Config.TemWEB = WebS
            Else : TelaConstrutorMeusRelatorios = False : Exit Function
            End If

            '---TROCA LOJA
            If TrocaLojaPadrao() = False Then
                TelaConstrutorMeusRelatorios = False
                Exit Function
            End If

            ' Process.Start does not wait for the program to finish. The store switch-back and the
            ' user restore below therefore run right after launch. The arguments are the user
            ' code, then the user name with spaces replaced by "#" so it stays one token ("CAIXA
            ' UM" becomes "CAIXA#UM"), then a fixed key token.
            Dim strExe = "C:\Ms\DraveDex\Uteis\GeradorDeRelatorios.exe"
            System.Diagnostics.Process.Start(strExe, _
            " " & ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo & " " & ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome.Replace(" ", "#") & " <CHAVE_GERADOR_RELATORIOS>")


            '---VOLTA LOJA ORIGINAL SE ESTIVER UMA FILIAL
            If TrocaLojaPadrao() = False Then
                TelaConstrutorMeusRelatorios = False
                Exit Function
            End If

            '---VOLTA LOJA ORIGINAL SE ESTIVER UMA FILIAL
            If VoltaTemOriginalWEB() = False Then
                TelaConstrutorMeusRelatorios = False : Exit Function
            End If

            '---VOLTA USUARIO LOGADO
            If VoltaUsuarioLogado() = True Then
                TelaConstrutorMeusRelatorios = True
            Else : TelaConstrutorMeusRelatorios = False
            End If

        Catch ex As Exception
            ' Errors are shown to the user and also recorded through MontaInsertErro.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns True only when the scheduling form leaves a non-empty DataHoraAgendamento in objEP.
    ''' An empty value means no schedule was confirmed.
    ''' </summary>
    Public Function TelaEntregaProgramada_Agendamento(ByVal Mesa As String, ByVal Pedido As String, ByVal ValorPedido As String, _
                                                      ApresentarTefDLL As Boolean, guidVendaGravar As String, arzCOO As String) As Boolean
        Try
            TelaEntregaProgramada_Agendamento = False
            Dim tela As New FRM_Vendas_Entrega_EP_Agendamento
            ' objEP is the channel between this function and the form. It is cleared and filled
            ' with the table, order and order value before the dialog opens, and read back after
            ' the dialog closes.
            objEP.clearMe()
            objEP.ArmazenaMesa = Mesa
            objEP.ArmazenaPedido = Pedido
            objEP.ArmazenaValorPedido = ValorPedido
            tela.ApresentarTefDLL = False
            tela.guidVendaGravar = guidVendaGravar
            tela.arzCOO = arzCOO
            tela.Formulario = tela
            tela.ShowDialog()

            If objEP.DataHoraAgendamento = "" Then
                TelaEntregaProgramada_Agendamento = False
                Exit Function
            End If


            TelaEntregaProgramada_Agendamento = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows the delivery-map filter form and reports success only when objEP.FiltroPesquisa is
    ''' non-empty afterwards.
    ''' </summary>
    Public Function TelaEntregaProgramada_FiltroMapaEntrega() As Boolean
        Try

            TelaEntregaProgramada_FiltroMapaEntrega = False
            Dim Tela As New FRM_Vendas_Entrega_EP_Filtro_Mapa
            Tela.ShowDialog()

            ' Unlike the scheduling screen, objEP is not cleared first. A FiltroPesquisa left over
            ' from an earlier call therefore also yields True unless the form resets it.
            If objEP.FiltroPesquisa = "" Then
                TelaEntregaProgramada_FiltroMapaEntrega = False
                Exit Function
            End If


            TelaEntregaProgramada_FiltroMapaEntrega = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Counts list rows whose icon index is 1 and forbids the cancel only when exactly one such row
    ''' exists. For example, icons [1,0,1] give 2 and return True, icons [0,1] give 1 and return
    ''' False, and an empty list returns True.
    ''' </summary>
    Public Function podeCancelarItem_EP(ByVal Controle As ListView) As Boolean

        Dim QtdePV As Int16 = 0
        ' The loop counter is Int16, so a list longer than 32767 rows overflows. The exception is
        ' caught, a message is shown, and the result stays True.
        Dim diferente As Int16

        podeCancelarItem_EP = True
        Try
            If Controle.Items.Count > 0 Then
                For diferente = 0 To Controle.Items.Count - 1
                    If Controle.Items(diferente).ImageIndex = 1 Then
                        QtdePV = QtdePV + 1
                    End If
                Next
            End If


            If QtdePV = 1 Then
                podeCancelarItem_EP = False
            End If

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, False)
        End Try

    End Function

   ''' <summary>
   ''' Cancels the list rows of a fractional product sold on a table. A stored procedure loads the
   ''' sold product's details, and the first row flagged "1/3" starts a scan of the ListView for
   ''' rows whose column 6 matches ItemECF. Each match is either just marked cancelled or sent to
   ''' the ECF for cancellation. It returns True when at least one row was marked.
   ''' </summary>
   Private Function cancelaProdutoFracionado(ByVal ModeloECF As String, ByVal ItemECF As String, ByVal Terminal As String, ByVal arzLoja As String, ByVal comTempECF As Boolean, _
                                                                       ByVal ConnL As String, ByVal SerieECF As String, ByVal NumeroECF As String, _
                                                                       ByVal ConnR As String, ByVal arzMesa As String, ByVal Contador As String, ByVal Encerrado As Integer, _
                                                                       ByRef Controle As ListView, ByVal telaTP As String) As Boolean

        Dim cItem As Integer
        Dim Quantidade As String
        Dim SeqItem As Integer
        Dim dr As SqlDataReader
        Dim item As Integer
        Dim QtdeSeparador As Integer = 0


        Dim SQLConnection As String
        Dim DtsLista As New DataSet

        cancelaProdutoFracionado = False 'PARA QUE NÃO CANCELE MAIS UMA VEZ UM PRODUTO FRACIONADO QUE JÁ FOI CANCELADO.
        cItem = 0

        ' An offline terminal reads from the local database instead of the main one.
        If FTPFlexivel.ComCLS.TerminalOffLine = True Then
            SQLConnection = ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal
        Else : SQLConnection = ClassesDraveDex.Configuracoes.Config.ConexaoDados
        End If

        Try

            '---Pesquisa o Produto

            DtsLista = ComCLS.RetornaDataSet(SQLConnection, "Execute Seleciona_Infos_Produto_Vendido " & crtNumero(arzMesa) & "," & crtNumero(Contador) & "," & crtNumero(Encerrado), Config.TemWEB, True)

            ' Only the first product row flagged "1/3" is processed. The Exit For further down
            ' ends the outer loop after it, even when no list row matched.
            For cItem = 0 To DtsLista.Tables(0).Rows.Count - 1
                If Not IsDBNull(DtsLista.Tables(0).Rows(cItem).Item("1/3")) Then
                    If crtBooleano(DtsLista.Tables(0).Rows(cItem).Item("1/3")) = 1 Then

                        For item = 0 To Controle.Items.Count - 1
                            ' Rows whose column 6 is "--" are separators. They are counted so that
                            ' list positions can be turned into ECF item numbers.
                            If Controle.Items(item).SubItems(6).Text.ToString = "--" Then
                                QtdeSeparador = QtdeSeparador + 1
                            End If

                            ' Icon index 3 marks a row as already cancelled, so such rows are
                            ' skipped and are never cancelled twice.
                            If ItemECF = Controle.Items(item).SubItems(6).Text.ToString And Not Controle.Items(item).ImageIndex = 3 Then

                                ' The ECF item number is the list position minus the separators
                                ' seen so far. With rows [A, --, B], B sits at index 2 after one
                                ' separator, so SeqItem = 2 + 1 - 1 = 2.
                                SeqItem = item + 1 - QtdeSeparador

                                'Acrescentado para que não cancele o item fracionado em tela de entrada e tela de entrada em modo de contingência.
                                If telaTP = "Entrega" Or InStr(telaTP, "Contingência") <> 0 Or getPed() Then

                                    ' On the delivery or contingency screens, or when getPed() is
                                    ' true, the row is only marked and counted; no cancel command
                                    ' goes to the ECF.
                                    cancelaProdutoFracionado = True


                                    'se saltar o cancelamento e ser impresso 3x1, colocar a variavel com número de itens fracionados
                                    totItensFracaoCanc = totItensFracaoCanc + 1
                                    Controle.Items(item).ImageIndex = 3

                                ElseIf UsarECF.CancelaItemECF(Config.Config_Perifericos_Modelo_ECF, SeqItem, Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, _
                                  ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF) = True Then

                                    ' The ECF call takes its model, serial and number from Config
                                    ' and ComCLS. Only a True result from it marks the row and
                                    ' bumps the counter.
                                    cancelaProdutoFracionado = True


                                    'se saltar o cancelamento e ser impresso 3x1, colocar a variavel com número de itens fracionados
                                    totItensFracaoCanc = totItensFracaoCanc + 1
                                    Controle.Items(item).ImageIndex = 3

                                End If

                                ' After each matching row the code waits 300 ms and repaints the
                                ' list, whether or not the cancel succeeded. Each extra match adds
                                ' another 300 ms.
                                Threading.Thread.Sleep(300)
                                Controle.Refresh()
                            End If
                        Next

                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks only the access right. Unlike the other screen openers, it asks for no password and
    ''' switches neither user, store nor TemWEB.
    ''' </summary>
    Public Function TelaCadastroCombo() As Boolean
        Try

            '---Verifica acesso
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE COMBO", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Dim Tela As New FRM_Cadastro_Combo

            ' The insert, save and delete rights come from the shared ComCLS.Retorno values left
            ' after the access check.
            Tela.Inserir = ComCLS.Retorno1
            Tela.Gravar = ComCLS.Retorno2
            Tela.Excluir = ComCLS.Retorno3
            Tela.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Builds a plain-text commission report for the period in FuncaoPeriodoInicio and
    ''' FuncaoPeriodoFinall for one store, one line per cash date. It then sends the text either to
    ''' a print file (conference or front-cash mode) or to an ECF management report.
    ''' </summary>
    Public Function ImprimeRelatorioComissoesECF(ByVal Conexao As String, ByVal ModeloECF As String, ByVal UF As String, ByVal SerieECF As String, _
                                                 ByVal ConnL As String, ByVal ConfigDiaECF As String, ByVal arzCaixa As String, ByVal arzLoja As String, _
                                                 ByVal NumeroECF As String) As Boolean

        Dim CabecalhoImp As String = Nullo
        Dim comandoCF As String
        Dim DtsRelatorio As DataSet
        Dim DataTEXTO As String = ""
        Dim txtValor As String = ""
        Dim Total As Double = 0
        Dim TotalFormatado As String = ""
        Dim ContaImp As Integer = 0
        Dim Normal As String
        Dim TelaDestino As String = ""

        Try
            ' Every report line is prefixed with Normal: ComCLS.Normal in conference or front-cash
            ' mode, and a single space otherwise.
            If Config.MODO_SISTEMA = ModoSistema.Conferencia Or Config.MODO_SISTEMA = ModoSistema.FrenteCaixa Then
                Normal = ComCLS.Normal
            Else : Normal = Space(1)
            End If

            '---Imprime Cabeçalho
            CabecalhoImp = CabecalhoImp & Normal & "============================================" & vbCrLf & _
                           Normal & "                 COMISSOES                  " & vbCrLf & _
                           Normal & "============================================" & vbCrLf & _
                           Normal & " Periodo Inicial ...: " & FuncaoPeriodoInicio & vbCrLf & _
                           Normal & " Periodo Final......: " & FuncaoPeriodoFinall & vbCrLf & _
                           Normal & "============================================" & vbCrLf & _
                           Normal & " DATA                                 VALOR " & vbCrLf & _
                           Normal & "============================================" & vbCrLf

            '---Pesquisa as Comissões para imprimir
            comandoCF = ""
            ' Sums the non-tip commissions (Repique = 0) per cash date for the store given by
            ' arzLoja.
            comandoCF = "  SELECT [Data Caixa] Data, SUM(Valor) ValorDia "
            comandoCF = comandoCF & " FROM   [Comissões] "
            comandoCF = comandoCF & " WHERE  [Repique]     = 0 "
            ' CONVERT style 112 renders dates as yyyymmdd, where string order equals date order,
            ' so the period bounds can be compared as text.
            comandoCF = comandoCF & "   AND  CONVERT(VARCHAR(10), [Data Caixa], 112) >= " & Formata_Data_Dados_ST(FuncaoPeriodoInicio, "", True)
            comandoCF = comandoCF & "   AND  CONVERT(VARCHAR(10), [Data Caixa], 112) <= " & Formata_Data_Dados_ST(FuncaoPeriodoFinall, "", True)
            comandoCF = comandoCF & "   AND  [LOJA]        = " & arzLoja
            comandoCF = comandoCF & " GROUP BY [Data Caixa]  "

            '---Recebe a Consulta
            DtsRelatorio = ComCLS.RetornaDataSet(Config.ConexaoDados, comandoCF, Config.TemWEB, True)

            ' An empty period still counts as success: the user gets a message, True is returned,
            ' and nothing is printed.
            If DtsRelatorio.Tables(0).Rows.Count = 0 Then
                MsgBox("Relatório sem movimentação para o período desejado !", MsgBoxStyle.Information, Config.paf_nome)
                ImprimeRelatorioComissoesECF = True
                Exit Function
            End If

            '---Imprime as comissões do dia
            For ContaImp = 0 To DtsRelatorio.Tables(0).Rows.Count - 1
                ' The total accumulates as a Double from the raw ValorDia values, while each row
                ' prints its own formatted value.
                Total = Total + DtsRelatorio.Tables(0).Rows(ContaImp).Item("ValorDia")
                ' The first ten characters of the date's text form the row's date, followed by 25
                ' spaces and the value right-aligned in 9 characters. That gives 44 characters,
                ' the width of the ruler lines. A date text shorter than ten characters throws,
                ' and the exception is logged.
                DataTEXTO = DtsRelatorio.Tables(0).Rows(ContaImp).Item("Data").ToString.Substring(0, 10)
                txtValor = DtsRelatorio.Tables(0).Rows(ContaImp).Item("ValorDia").ToString
                CabecalhoImp = CabecalhoImp & Normal & DataTEXTO & Space(25) & FormatarNumero2Casas(txtValor, True).PadLeft(9) & vbCrLf
            Next

            'Total
            TotalFormatado = FormatarNumero2Casas(Total.ToString, True).PadLeft(9)
            CabecalhoImp = CabecalhoImp & Normal & "============================================" & vbCrLf & _
                           Normal & " TOTAL                             " & TotalFormatado & vbCrLf & _
                           Normal & "" & vbCrLf & _
                           Normal & "" & vbCrLf & _
                           Normal & "============================================" & vbCrLf


            '---Imprime com base no Modelo de ECF
            If Config.MODO_SISTEMA = ModoSistema.Conferencia Or Config.MODO_SISTEMA = ModoSistema.FrenteCaixa Then
                TelaDestino = "CAIXA"
                ' In conference or front-cash mode the report is written as a print file aimed at
                ' the "CAIXA" destination, not printed on the ECF.
                ImprimeRelatorioComissoesECF = ComCLS.CriarArquivoImpressao(Config.ConexaoDadosLocal, TelaDestino, CabecalhoImp, "C:\Ms\Dravedex\dravedex.ini", "", False)

            Else : ImprimeRelatorioComissoesECF = UsarECF.ImprimeRelatorioGerencialECF(ModeloECF, CabecalhoImp, "INFORMATIVOS", UF, True, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "")
            End If

            ' The success message appears only when the chosen print path returned True.
            If ImprimeRelatorioComissoesECF = True Then
                MsgBox("Relatório de Comissões impresso com sucesso !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PAF-ECF")
            End If

        Catch ex As Exception
            ' Errors are only logged here. The function then returns False without showing
            ' anything to the user.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Function


    ''' <summary>
    ''' Makes a fractional product's parts add up exactly to its price. Each part's price is Qtde
    ''' times Preco after FormataPreco, and the parts are summed. The gap between Preco and that sum
    ''' is added to the last non-Nothing part. For example, with Preco 10.00 and three parts each
    ''' priced 3.33, the sum is 9.99, so the last part becomes 3.34.
    ''' </summary>
    Public Sub SetDiferencaListaFracionadoMaiorPreco(ByRef lstProduto As System.Windows.Forms.ListView, ByRef produtosFracionados As ClassesDraveDex.ProdutoFracionado(), ByVal indiceCodigo As Integer, ByVal indiceValor As Integer)
        Dim soma, diferenca As Decimal
        Dim indice_maior As Integer
        Dim precoMaior As Decimal
        soma = 0
        indice_maior = 0
        For i As Integer = 0 To produtosFracionados.Length - 1
            If Not produtosFracionados(i) Is Nothing Then
                produtosFracionados(i).PrecoCalculado = FormataPreco(Convert.ToDecimal(produtosFracionados(i).Qtde) * Convert.ToDecimal(produtosFracionados(i).Preco))
                soma += FormataPreco(Convert.ToDecimal(produtosFracionados(i).Qtde) * Convert.ToDecimal(produtosFracionados(i).Preco))
                ' indice_maior ends on the last non-Nothing entry. If every entry is Nothing, it
                ' stays 0 and the access below throws; this method has no handler for that.
                indice_maior = i
            End If
        Next
        diferenca = 0
        diferenca = Convert.ToDecimal(produtosFracionados(indice_maior).Preco) - soma
        produtosFracionados(indice_maior).PrecoCalculado = Convert.ToDecimal(produtosFracionados(indice_maior).PrecoCalculado) + diferenca

        For i As Integer = 0 To produtosFracionados.Length - 1
            If Not produtosFracionados(i) Is Nothing Then
                For j As Integer = 0 To lstProduto.Items.Count - 1
                    ' Separator rows starting with "---" are skipped. Only the first row with the
                    ' matching code is written, so two parts sharing a code both land on the same
                    ' row.
                    If Not lstProduto.Items(j).SubItems(indiceCodigo).Text.StartsWith("---") AndAlso Convert.ToDecimal(lstProduto.Items(j).SubItems(indiceCodigo).Text) = produtosFracionados(i).Codigo Then
                        lstProduto.Items(j).SubItems(indiceValor).Text = produtosFracionados(i).PrecoCalculado
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' The DataTable overload applies the same correction to rows flagged "1/3". It overwrites
    ''' their Preço in place with Quantidade times Preço, then pushes the rounding gap into the last
    ''' flagged row and mirrors the new values into the ListView.
    ''' </summary>
    Public Sub SetDiferencaListaFracionadoMaiorPreco(ByRef lstProduto As System.Windows.Forms.ListView, ByRef dt As DataTable, ByVal indiceCodigo As Integer, ByVal indiceValor As Integer)
        If dt.Rows.Count > 0 Then
            Dim soma, diferenca, precoUnit As Decimal
            Dim indice_maior As Integer
            Dim precoMaior As Decimal
            soma = 0
            indice_maior = 0 : precoUnit = 0
            For i As Integer = 0 To dt.Rows.Count - 1
                ' The unit price is taken from row 0 before that row's Preço can be overwritten in
                ' the same pass. It is read whether or not row 0 is flagged.
                If i = 0 Then precoUnit = FormataPreco(Convert.ToDecimal(dt.Rows(i).Item("Preço")))
                If Convert.ToBoolean(dt.Rows(i).Item("1/3")) Then
                    dt.Rows(i).Item("Preço") = FormataPreco(Convert.ToDecimal(dt.Rows(i).Item("Quantidade")) * Convert.ToDecimal(dt.Rows(i).Item("Preço")))
                    soma += FormataPreco(Convert.ToDecimal(dt.Rows(i).Item("Preço")))
                    indice_maior = i
                End If
            Next
            diferenca = 0
            ' As in the array overload, the example of three parts each priced 3.33 against a unit
            ' price of 10.00 gives a difference of 0.01, which goes to the last flagged row.
            diferenca = precoUnit - soma
            dt.Rows(indice_maior).Item("Preço") = Convert.ToDecimal(dt.Rows(indice_maior).Item("Preço")) + diferenca

            For i As Integer = 0 To dt.Rows.Count - 1
                If Convert.ToBoolean(dt.Rows(i).Item("1/3")) Then
                    For j As Integer = 0 To lstProduto.Items.Count - 1
                        ' The code column is compared to the row's "Código Produto" after both are
                        ' converted to numbers. Code text that is not numeric and does not start
                        ' with "---" throws.
                        If Not lstProduto.Items(j).SubItems(indiceCodigo).Text.StartsWith("---") AndAlso Convert.ToDecimal(lstProduto.Items(j).SubItems(indiceCodigo).Text) = CDbl(dt.Rows(i).Item("Código Produto").ToString) Then
                            lstProduto.Items(j).SubItems(indiceValor).Text = dt.Rows(i).Item("Preço").ToString
                            Exit For
                        End If
                    Next
                End If
            Next
        End If
    End Sub

End Module
