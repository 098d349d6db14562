' Runs radio order terminals for tables and cards: it enrolls and removes collectors, posts the
' items a terminal sends, transfers and closes accounts, prints cancellation slips and sends
' subtotals, balances or consumption back to the terminal's two display lines. Nearly every
' routine goes through the shared ComCLS object, whose Retorno1..RetornoN properties hold the
' columns of the latest lookup, so values must be read right after the call that filled them.
' Order entry runs Lanca_Pedidos, which validates the table, posts each item through Grava_Pedido
' and closes the order with EncerraRegistros. Most failures call CancelaTudo before an error goes
' to the terminal through EnviaInputTerminal. Module fields such as ParteAtual, PrecoMaior and
' Contador_Inteiros_Atual carry fraction state between those calls, and licensing is read at most
' once a day by Verifica_Seguranca_Local, which fills the Licenca_ fields through AtribuiLicencas.
Imports System.IO
Imports System.Runtime.InteropServices
Imports ClassesMisterChefNet
Imports System.Windows.Forms
Imports Util
Imports Util.FileIO
Imports Util.Texto
Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlClient
Imports TorneVan
Imports System.Drawing.Printing
Imports X64.Funcoesx64
Imports RenbeTia
Imports SegurancaMisterChef


Module FuncoesComandas
    ''' <summary>
    ''' License text returned by the security check. Verifica_Seguranca_Local fills it, and
    ''' IncrementaExecucoesSeguranca rebuilds the license file from it, so the increment depends on
    ''' a successful read earlier the same day.
    ''' </summary>
    Private RetornoSeguranca As String
    ''' <summary>
    ''' Short date string of the last license check. Verifica_Seguranca_Local stores today's date
    ''' here before it checks, and returns True at once while the value still equals today, so the
    ''' full check runs at most once per calendar day in a process.
    ''' </summary>
    Public DataAtualSeguranca As String
    ''' <summary>
    ''' Set to True after a collector is enrolled or removed and when an order reaches its closing
    ''' step. No code in this module sets it back to False, so whoever reads it must clear it.
    ''' </summary>
    Public AdicionarLista As Boolean
    Public ColetorAdiciona As String
    ''' <summary>
    ''' SetorAdiciona and AtendenteAdiciona are filled by VerificaTerminalValido from the collector
    ''' row: the sector number and the waiter name.
    ''' </summary>
    Public SetorAdiciona As String
    Public MesaCartaoAdiciona As String
    Public OperacaoAdiciona As String
    Public AtendenteAdiciona As String
    Public ItensAdiciona As String
    Public MsgAntena As String
    Public DataSET_Comandas As DataSet
    ''' <summary>
    ''' Running item counter for the current order. Lanca_Pedidos seeds it with the table's highest
    ''' counter and adds one before each item. Grava_Pedido takes one back while a fraction is still
    ''' open, so all fractions of one item share a number.
    ''' </summary>
    Public Contador_Inteiros_Atual As Integer
    Public AtendenteAtual As String
    ''' <summary>
    ''' Highest unit price among the fractions of the item being built. Lanca_Pedidos and
    ''' ImprimirCancelamento reset it to 0 per batch, and Grava_Pedido resets it when a fraction set
    ''' completes.
    ''' </summary>
    Public PrecoMaior As Decimal
    Public Config_Fechamento As Short
    Public Config_Transferencia As Short
    Public Config_Solicita_Conferencia As Short
    ''' <summary>
    ''' Terminal model name. LeituraTerminais, EncerraTerminais, EnviaInputTerminal and
    ''' IniciaTerminais act only when it reads X64 in any letter case.
    ''' </summary>
    Public ConfigModeloTerminal As String
    Public ConfigSenhaAtendente As Boolean
    Public ConfigPortaHub As Short
    Public ConfigCanais As Integer
    Public ConfigCanaisInicial As Long
    Public ConfigCanaisFinal As Long
    Public ConfigLPTUsada As String
    Public ConfigTimer As String
    Public CodigoAtendente As String
    Public NomeAtendente As String
    Public CodigoProduto As String
    Public NomeProduto As String
    Public QuantidadeMaximaProduto As String
    Public UnidadeVenda As String
    Public ProdutoPesavel As Integer
    Public CodigoBarras As String
    Public QuantidadeBarras As String
    ''' <summary>
    ''' Text shown on the terminal after a failure. Helper routines set it, and Lanca_Pedidos uses
    ''' its own wording only when the text is still empty.
    ''' </summary>
    Public MensagemErro As String
    ''' <summary>
    ''' Sum so far of the fractions of the current item, kept as text. An empty value means no
    ''' fraction is open. A non-empty value after the last item makes Lanca_Pedidos stop with an
    ''' incomplete order.
    ''' </summary>
    Public ParteAtual As String
    ''' <summary>
    ''' License flags and counts, all filled by AtribuiLicencas from fixed positions in the decoded
    ''' license text. A blank field leaves a Boolean at its earlier value and sets most numeric
    ''' counts to 0.
    ''' </summary>
    Public Licenca_Office As Boolean
    Public Licenca_BalcaoNFD As Boolean
    Public Licenca_MesaNFD As Boolean
    Public Licenca_CartaoNFD As Boolean
    Public Licenca_EntregaNFD As Boolean
    Public Licenca_TouchNFD As Boolean
    Public Licenca_BalcaoECF As Boolean
    Public Licenca_MesaECF As Boolean
    Public Licenca_CartaoECF As Boolean
    Public Licenca_EntregaECF As Boolean
    Public Licenca_TouchECF As Boolean
    Public Licenca_TEF As Boolean
    Public Licenca_MT As Integer
    ''' <summary>
    ''' Number of radio collectors allowed. Lanca_Pedidos refuses a new enrollment once the active
    ''' count reaches it, and a value of 0 makes Verifica_Seguranca_Local end the program.
    ''' </summary>
    Public Licenca_RF As Long
    Public Licenca_Pocket As Integer
    Public Licenca_Multilojas As Boolean
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_DiretorioSite As String
    Public Licenca_Promo As Boolean
    Public Licenca_VersaoLiberada As String
    Public Licenca_Revenda As Boolean
    ''' <summary>
    ''' Win32 window calls used by Findtask; the A aliases take and return ANSI text.
    ''' </summary>
    Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Short) As Integer
    Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As Integer) As Integer
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Int32)
    Public Abriu As Boolean = False
    ''' <summary>
    ''' Shared helper for the database, printing and validation calls. Its Retorno properties hold
    ''' the latest lookup's columns and are overwritten by the next lookup, so the order of reads
    ''' matters throughout the module.
    ''' </summary>
    Public ComCLS As New ClasseFuncoesGerais
    Public UsarECF As New ClassesFiscais
    ''' <summary>
    ''' Holds 51 entries, indexes 0 to 50, of the Dados structure.
    ''' </summary>
    Public Banco_Dados_Atualizacao(50) As Dados
    Public Nullo As String = ""

    Public Structure Dados
        Public Caminho As String
    End Structure

    ''' <summary>
    ''' Resets a terminal: it runs CancelaNaoEncerrado for the table, then clears the terminal's
    ''' status record with StatusNumeroDelete. Errors are swallowed, so failure paths and catch
    ''' blocks can call it without raising again. Callers that pass 0 as Mesa skip the happy-hour
    ''' recalculation inside CancelaNaoEncerrado, because CDbl2 of 0 is zero.
    ''' </summary>
    Public Function CancelaTudo(ByRef Terminal As Short, Mesa As String)
        Try
            CancelaNaoEncerrado(Terminal, Mesa)
            ComCLS.StatusNumeroDelete(Configuracoes.Config.ConexaoDados, 0, Terminal, ComCLS.FrmVenda)
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when the terminal's pending-item cancel succeeds and, for a non-zero table
    ''' with happy-hour cards enabled, the happy-hour discount is recalculated. An exception leaves
    ''' the result False.
    ''' </summary>
    Public Function CancelaNaoEncerrado(ByRef Terminal As Short, Mesa As String) As Boolean
        CancelaNaoEncerrado = False
        Try
            If Pdv.Pdv.ProdutoCanceloF8(0, Terminal, ComCLS) = False Then
                Exit Function
            End If
            '20171128
            If Configuracoes.Config.Config_Cartao_Happy_Hour And Util.Conversoes.CDbl2(Mesa) <> 0 Then
                If ComCLS.HappyCalculaDesconto(Configuracoes.Config.ConexaoDados, Mesa, ClasseFuncoesGerais.ConfigLoja) = False Then
                    Exit Function
                End If
            End If
            CancelaNaoEncerrado = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Closes a posted order. It reads the terminal's sector and, when ComPrint is on, prints the
    ''' ticket, sends it to the screen monitor and prints the sector orders. It then closes the
    ''' order with Pdv.EncerrarPedido and clears the terminal status. The steps run in this order
    ''' and stop at the first failure. MensagemErro is set on every failure except the monitor step,
    ''' which sets ComCLS.MENSAGEM_ERRO instead.
    ''' </summary>
    Public Function EncerraRegistros(ByRef Terminal As Short, arMesa As String, EntregarMesa As String) As Boolean
        EncerraRegistros = False
        Dim Setor As String
        Dim Comunicacao As String
        Try
            ComCLS.ConfigTipo = ComCLS.FrmVenda
            Setor = ComCLS.Retorno1
            ' The sector number picks the per-sector ini file used by both print calls; for
            ' example, sector 3 selects Setor3.ini.
            If ComCLS.ProcuraCampos1("Setor", Configuracoes.Config.ConexaoMDB, "Exec Coletores_Select " & Util.Conversoes.crtNumero(Terminal) & ",''") Then
                Setor = ComCLS.Retorno1
            Else
                EncerraRegistros = False
                MensagemErro = "ERRO SETOR !"
                Exit Function
            End If

            If ComCLS.ComPrint = True Then
                'Neste caso o cliente está no padrao faz as devidas impressoes
                If ComCLS.ValidaImpressoBoqueta(Configuracoes.Config.ConexaoDados, arMesa, Terminal, "Rot: Bqt", ComCLS.FrmVenda, "C:\Ms\Comandas\Setores\Setor" & Setor & ".ini", False, "", Nothing, "", "", "", "", "", "", "", False) = False Then
                    MensagemErro = "ERRO IMPRESSAO !"
                    EncerraRegistros = False
                    Exit Function
                End If

                ' When this step fails the function returns False with MensagemErro untouched, so
                ' Lanca_Pedidos shows its generic closing error.
                If ComCLS.ScreenViewImpresso(Configuracoes.Config.ConexaoDados, arMesa, Terminal, ComCLS.FrmVenda, False, ClasseFuncoesGerais.ConfigLoja, 0, EntregarMesa, 0, False, "") = False Then
                    ComCLS.MENSAGEM_ERRO = "ERRO MONITOR !"
                    Exit Function
                End If

                If ComCLS.ImprimirPedidos(Configuracoes.Config.ConexaoDados, "Rot: 5", arMesa, Terminal, ComCLS.FrmVenda, "C:\Ms\Comandas\Setores\Setor" & Setor & ".ini", Configuracoes.Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, False, "") = False Then
                    MensagemErro = "ERRO IMPRESSAO !"
                    EncerraRegistros = False
                    Exit Function
                End If
            End If
            If Pdv.Pdv.EncerrarPedido(Configuracoes.Config.ConexaoDados, arMesa, Terminal) = False Then
                EncerraRegistros = False
                MensagemErro = "ERRO ENCERRA !"
                Exit Function
            End If
            ' Runs after the order is closed, so the terminal status is cleared only for an order
            ' that reached this point.
            If ComCLS.StatusNumeroDelete(Configuracoes.Config.ConexaoDados, "0", Terminal, ComCLS.FrmVenda) = False Then
                EncerraRegistros = False
                MensagemErro = "ERRO STATUS !"
                Exit Function
            End If
            EncerraRegistros = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Looks up the employee name for a code in the current store and keeps it in NomeAtendente.
    ''' The name is cleared first, so a failed lookup never leaves the previous name behind.
    ''' </summary>
    Public Function ProcuraAtendente(ByRef Codigo As String) As Boolean
        ProcuraAtendente = False
        NomeAtendente = ""
        If ComCLS.ProcuraCampos1("Nome Funcionário", Configuracoes.Config.ConexaoDados, "Execute Funcionario_Seleciona_Nome " & Util.Conversoes.Formata_Numerico_Dados(Codigo) & "," & Util.Conversoes.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)) = False Then
            Exit Function
        End If
        NomeAtendente = ComCLS.Retorno1
        ProcuraAtendente = True
    End Function
    ''' <summary>
    ''' Returns the observation text for a code, or an empty string when none exists. It also copies
    ''' the text into NomeProduto, which Lanca_Pedidos then inserts as the observation.
    ''' </summary>
    Public Function ProcuraObservacao(ByRef Codigo As String) As String
        ProcuraObservacao = ""
        If ComCLS.ProcuraCampos1("Observação", Configuracoes.Config.ConexaoDados, "Execute Observacoes_Filtra_Grade_Numerico 'Código Observação'," & Util.Conversoes.Formata_Texto_Dados(Codigo)) = False Then
            Exit Function
        End If
        NomeProduto = ComCLS.Retorno1
        ProcuraObservacao = ComCLS.Retorno1
    End Function
    ''' <summary>
    ''' Loads sale data for a product code in the current store. On success ProdutoPesavel becomes 1
    ''' for True and 0 for False or empty, and any other Pesável text leaves it as it was.
    ''' QuantidadeMaximaProduto comes from Quantidade Venda and UnidadeVenda from Unidade.
    ''' </summary>
    Public Function ProcuraProduto(ByRef Codigo As String) As Boolean
        ProcuraProduto = False
        Dim Conversao As String
        UnidadeVenda = ""
        If ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Unidade", "", "", "", Configuracoes.Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & Util.Conversoes.Formata_Texto_Dados(Codigo) & "," & Util.Conversoes.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), False) = False Then
            Exit Function
        End If
        NomeProduto = ComCLS.Retorno1
        Conversao = ComCLS.Retorno2
        If Conversao = "" Then
            ProdutoPesavel = 0
        ElseIf Conversao = "True" Then
            ProdutoPesavel = 1
        ElseIf Conversao = "False" Then
            ProdutoPesavel = 0
        End If
        QuantidadeMaximaProduto = ComCLS.Retorno3
        UnidadeVenda = ComCLS.Retorno7
        ProcuraProduto = True
    End Function
    ''' <summary>
    ''' Returns the sale price rounded to two decimals by FormatNumber; for example, 7.456 becomes
    ''' 7.46.
    ''' </summary>
    Public Function ProcuraPreco(ByRef Codigo As String) As Double
        ComCLS.ProcuraCampos1("Preço Venda", Configuracoes.Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda  " & Util.Conversoes.Formata_Numerico_Dados(Codigo) & "," & Util.Conversoes.Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja), False)
        ProcuraPreco = FormatNumber(Util.Conversoes.CDbl2(ComCLS.Retorno1), 2)
    End Function
    ''' <summary>
    ''' These three wrappers call ComCLS on the main data connection. The first returns the grouped
    ''' table number, empty when the table is not grouped; the second the highest item counter; the
    ''' third whether the account is already closed.
    ''' </summary>
    Public Function ProcuraMesaAgrupada(ByRef mesa As String) As String
        ProcuraMesaAgrupada = ComCLS.ValidaNumeroAgrupada(Configuracoes.Config.ConexaoDados, mesa)
    End Function
    Public Function ProcuraMaximoContador(ByRef mesa As String) As String
        ProcuraMaximoContador = ComCLS.ValidaContadorMaximo(Configuracoes.Config.ConexaoDados, mesa)
    End Function
    Public Function ProcuraMesaFechada(ByRef mesa As String) As Boolean
        ProcuraMesaFechada = ComCLS.ValidaNumeroFechado(Configuracoes.Config.ConexaoDados, mesa)
    End Function
    ''' <summary>
    ''' A table counts as having movement when its highest counter is non-zero. An empty or zero
    ''' counter gives False.
    ''' </summary>
    Public Function ProcuraMesa(ByRef mesa As String, ByRef Encerrado As Boolean) As Boolean
        Dim Contador As String
        ProcuraMesa = True
        Contador = ProcuraMaximoContador(mesa)
        If Util.Conversoes.CDbl2(Contador) = 0 Then
            ProcuraMesa = False
        End If
    End Function
    ''' <summary>
    ''' Dispatches on ConfigModeloTerminal. Only the X64 model has a handler, so any other model
    ''' makes this call and EncerraTerminais do nothing.
    ''' </summary>
    Public Function LeituraTerminais()
        Select Case UCase(X64.FuncoesComandas.ConfigModeloTerminal)
            Case "X64"
                LeituraTerminaisx64()
        End Select
    End Function
    Public Function EncerraTerminais()
        Select Case UCase(X64.FuncoesComandas.ConfigModeloTerminal)
            Case UCase("X64")
                EncerraTerminalx64()
        End Select
    End Function
    ''' <summary>
    ''' Fixes each display line to 16 characters with Formata_Texto_Fixo before passing both lines
    ''' to the X64 sender. Errors are swallowed, so a failed send does not stop the caller.
    ''' </summary>
    Public Function EnviaInputTerminal(ByRef terminal As Short, ByVal Linha1 As String, ByVal Linha2 As String) As Boolean
        Try
            Linha1 = Util.Conversoes.Formata_Texto_Fixo(Linha1, 16, 1)
            Linha2 = Util.Conversoes.Formata_Texto_Fixo(Linha2, 16, 1)
            Select Case UCase(X64.FuncoesComandas.ConfigModeloTerminal)
                Case "X64"
                    EnviaInputx64(terminal, Linha1, Linha2)
            End Select
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' A terminal is valid when the collectors table has a row for it. On success
    ''' Retorno1..Retorno4 hold Coletor, Código Garçom, Setor and Nome Garçom, and the sector and
    ''' waiter name are copied to SetorAdiciona and AtendenteAdiciona. TransferenciaMesa and
    ''' Solicita_Conta read the waiter code from Retorno2 right after this call.
    ''' </summary>
    Function VerificaTerminalValido(ByVal Terminal As String) As Boolean
        Try
            VerificaTerminalValido = False
            If ComCLS.ProcuraCampos("Coletor", "Código Garçom", "Setor", "Nome Garçom", "", "", "", "", "", "", Configuracoes.Config.ConexaoMDB, "Exec Coletores_Select " & Util.Conversoes.Formata_Numerico_Dados(Terminal) & ",''") Then
                VerificaTerminalValido = True
                SetorAdiciona = ComCLS.Retorno3
                AtendenteAdiciona = ComCLS.Retorno4
            Else
                Exit Function
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Handles one batch from a terminal, with codes in p_plus and quantities in p_qtds. An
    ''' unregistered terminal may only enroll: p_plus(0) is the attendant code and p_plus(1) must be
    ''' 9998. A registered terminal that sends 9997 first is removed. Otherwise each code is posted
    ''' as an item or an observation, and the order is closed through EncerraRegistros. Most
    ''' failures call CancelaTudo and report on the terminal display.
    ''' </summary>
    Public Sub Lanca_Pedidos(ByVal Mesa As String, ByVal EntregarMesa As String, ByVal NumeroPratos As Integer, ByVal Terminal As Integer)
        Try
            Dim Setor As String
            Dim Entrou As Boolean
            Dim Span As Integer
            Dim Codigo As String
            Dim t As Integer

            Dim DsComandas As DataSet
            Dim xt As Integer
            Dim SetorOrigem As String

            ' Zero items means the terminal only opened the session, so it is told to type
            ' products and nothing is claimed or cancelled.
            If NumeroPratos = 0 Then 'Encerra sessao de coleta
                EnviaInputTerminal(Terminal, "Digite produtos", ComCLS.FrmVenda & ":" & Mesa)
                Exit Sub
            End If
            ' Claims the table for this terminal. When refused, the method exits before any
            ' CancelaTudo call, so no cancellation runs for that table.
            If ComCLS.EntraStatusTerminal(Configuracoes.Config.ConexaoDados, Mesa, Terminal) = False Then
                MensagemErro = "EM DIGITACAO   !"
                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
                Exit Sub
            End If
            If VerificaTerminalValido(Terminal) = False Then
                If ProcuraAtendente(p_plus(0)) = False Then
                    CancelaTudo(Terminal, Mesa)
                    EnviaInputTerminal(Terminal, "Erro atendente", "Atend:" & p_plus(0))
                    Exit Sub
                End If
                ' A one-item batch cannot carry both the attendant code and the 9998 marker, so it
                ' is refused.
                If NumeroPratos = 1 Then 'Abre Coleta
                    CancelaTudo(Terminal, Mesa)
                    EnviaInputTerminal(Terminal, "Comanda", "Nao habilitada")
                    Exit Sub
                End If
                If p_plus(1) <> "9998" Then 'Abre Coleta
                    CancelaTudo(Terminal, Mesa)
                    EnviaInputTerminal(Terminal, "Comanda", "Nao habilitada")
                    Exit Sub
                End If
                ' Compares the active collector count with the licensed number. For example, with
                ' Licenca_RF = 5 and five active collectors, a sixth enrollment is refused.
                If SelecionaMaximoColetores(False, True) >= Licenca_RF Then
                    CancelaTudo(Terminal, Mesa)
                    EnviaInputTerminal(Terminal, "MAXIMO  ", "DE COLETORES")
                    Exit Sub
                End If
                ' p_qtds(0) travels as the password and p_qtds(1) as the sector number.
                ' CancelaTudo then resets the terminal before it shows Habilitado.
                If AdicionaListaComandas(Terminal, p_plus(0), p_qtds(0), p_qtds(1)) = False Then
                    CancelaTudo(Terminal, Mesa)
                    EnviaInputTerminal(Terminal, "Erro na ", "autenticacao")
                    Exit Sub
                End If
                '*****CASO TEMRINAL VALIDO, CANCELA E RESETA
                '*****DEPOIS INFORMA NO DISPLAY QUE ESTA HABILITADO
                CancelaTudo(Terminal, Mesa)
                EnviaInputTerminal(Terminal, "Habilitado", "Atend.:" & p_plus(0))
                AdicionarLista = True
                Exit Sub
            End If
            '*************FIM DO CADASTRO DE COLETOR*********

            '*************INICIO DO DESCADASTRO DE COLETOR********
            If p_plus(0) = "9997" Then 'Inativo Coleta
                ' Code 9997 as the first item on a registered terminal deletes its collector row,
                ' and the terminal must enroll again before it can post.
                If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoMDB, "Exec Coletores_Delete " & Util.Conversoes.Formata_Numerico_Dados(Terminal), False) = False Then
                    CancelaTudo(Terminal, Mesa)
                    EnviaInputTerminal(Terminal, "Erro ao", "desconectar")
                    Exit Sub
                End If
                AdicionarLista = True
                EnviaInputTerminal(Terminal, "Comanda", "Desabilitada")
                CancelaTudo(Terminal, Mesa)
                Exit Sub
            End If
            '*************FIM DO REMOVE COLETOR********
            '*************INICIO LANCAMENTO PEDIDOS*****

            'Codigo pode ser <MesaCartao>
            'NumeroPratos pode ser <NumeroDePratos>
            'Terminal indica terminal conectado que enviou produto
            'EntregarMesa inclusão de ítens cartão com label de entrega junto da mesa
            '**********CONFIGURANDO NUMERO AGRUPADA PARA A PRIMEIRA MESA*******************
            Dim MesaAgrupada As String
            ' When the table belongs to a group, items go to the table number the group lookup
            ' returns. The number is then passed through CDbl2 before any validation uses it.
            MesaAgrupada = ProcuraMesaAgrupada(Mesa)
            If MesaAgrupada <> "" Then Mesa = MesaAgrupada
            Mesa = Util.Conversoes.CDbl2(Mesa)
            If ComCLS.ValidaNumeroMC(Mesa, False, ComCLS.FrmVenda) = False Then
                CancelaTudo(Terminal, Mesa)
                MensagemErro = ComCLS.MENSAGEM_ERRO
                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
                Exit Sub
            End If
            If ComCLS.ValidaNumeroFechado(Configuracoes.Config.ConexaoDados, Mesa) Then
                CancelaTudo(Terminal, Mesa)
                MensagemErro = "Conta Fechada ! "
                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
                Exit Sub
            End If
            Dim Consumacao As String
            Dim LimiteHomens As String
            Dim CodCliente As String
            Dim QtdeCartoes As String
            Dim CartaoMenorIdade As Boolean
            Dim CartaoPrePago As Boolean
            Dim LojaCliente As String
            Dim ArmazenaLimite As String

            Dim CartoesAgrupados As DataSet
            Dim ct As Integer
            CodCliente = ""
            LojaCliente = ""
            ArmazenaLimite = ""
            ' Card mode only: works out the spending limit for the card plus every card grouped
            ' under it.
            If InStr(UCase(ComCLS.FrmVenda), "CARTAO") > 0 Then
                CartoesAgrupados = New DataSet
                'Verifica o cartao principal
                If Configuracoes.Config.Config_Cartao_Cadastro_Portaria Or Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes Then
                    ' With entrance registration or generated cards, the main card record supplies
                    ' client code, client store, limit, and the pre-paid and minor flags used
                    ' later by Grava_Pedido. If the record is missing, these stay empty or False.
                    If ComCLS.ProcuraCampos15("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", "Limite", "Homem", "Consumação", "Loja Cliente", "Pre Pago", "Menor de Idade", "", "", "", "", Configuracoes.Config.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & Util.Conversoes.Formata_Numerico_Dados(Mesa), False) Then
                        CodCliente = ComCLS.Retorno1
                        LojaCliente = ComCLS.Retorno9
                        ArmazenaLimite = ComCLS.Retorno6
                        CartaoPrePago = Util.Conversoes.CBool2(ComCLS.Retorno10)
                        CartaoMenorIdade = Util.Conversoes.CBool2(ComCLS.Retorno11)
                    End If
                    CartoesAgrupados = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & Util.Conversoes.Formata_Numerico_Dados(Mesa) & " ORDER BY [Mesa Agrupada]")
                    For ct = 0 To CartoesAgrupados.Tables(0).Rows.Count - 1
                        ' Each grouped card's Limite (Retorno6) is added numerically, because a
                        ' string plus a Double is a numeric addition in VB. For example, main card
                        ' 100 plus grouped cards 50 and 30 gives 180.
                        If ComCLS.ProcuraCampos("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", "Limite", "Homem", "Consumação", "Loja Cliente", "", Configuracoes.Config.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & Util.Conversoes.Formata_Numerico_Dados(CartoesAgrupados.Tables(0).Rows(ct).Item("Mesa Agrupada")), False) Then
                            ArmazenaLimite = ArmazenaLimite + Util.Conversoes.CDbl2(ComCLS.Retorno6)
                        End If
                    Next
                Else
                    ' Without card records, the configured per-person limit is counted once for
                    ' the main card and once per grouped card. For example, a limit of 200 with
                    ' two grouped cards gives 600.
                    ArmazenaLimite = Configuracoes.Config.Config_Limite_Homem
                    CartoesAgrupados = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & Util.Conversoes.Formata_Numerico_Dados(Mesa) & " ORDER BY [Mesa Agrupada]")
                    For xt = 0 To CartoesAgrupados.Tables(0).Rows.Count - 1
                        ArmazenaLimite = ArmazenaLimite + Util.Conversoes.CDbl2(Configuracoes.Config.Config_Limite_Homem)
                    Next
                End If
            End If
            '**********************FIM VALIDA CARTAO AGRUPADO**************************************************
            If ComCLS.ProcuraCampoBD("Código Garçom", "Nome Garçom", Configuracoes.Config.ConexaoMDB, "SELECT * FROM Coletores WHERE Coletor = " & Terminal & " AND X64 = 1", False) = False Then
                CancelaTudo(Terminal, Mesa)
                MensagemErro = "ERRO GARCOM!"
                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
                Exit Sub
            End If
            ' The waiter comes from the collector row marked X64. Its code becomes AtendenteAtual
            ' and its name the user name in shared configuration.
            AtendenteAtual = ComCLS.Retorno1
            Configuracoes.Config.ConfigUsuarioNome = ComCLS.Retorno2
            ' Seeds the counter from the table's highest counter. Each item adds one before
            ' Grava_Pedido, so a table at 12 receives items 13, 14 and so on.
            Contador_Inteiros_Atual = Util.Conversoes.CDbl2(ProcuraMaximoContador(Mesa))
            ' Fraction state is reset for every batch, so a half-built item from an earlier batch
            ' cannot carry over.
            PrecoMaior = 0
            ParteAtual = ""
            For t = 0 To NumeroPratos - 1
                ' A code that is not a product is tried as an observation. An observation is
                ' inserted against the table with its own unique counter, skips the quantity check
                ' and does not advance Contador_Inteiros_Atual.
                If ProcuraProduto(p_plus(t)) = False Then
                    If ProcuraObservacao(p_plus(t)) = "" Then
                        CancelaTudo(Terminal, Mesa)
                        MensagemErro = "CODIGO INVALIDO!"
                        EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa & "->" & p_plus(t))

                        Exit Sub
                    Else
                        Codigo = Util.Conversoes.CDbl2(ComCLS.ContadorUnicoRetorna(Configuracoes.Config.ConexaoDados, Mesa))
                        If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, "Exec Vendas_Geral_Adiciona_Observacao " & Util.Conversoes.Formata_Numerico_Dados(Mesa) & "," & Util.Conversoes.Formata_Numerico_Dados(Codigo) & "," & Util.Conversoes.Formata_Texto_Dados(NomeProduto), False) = False Then
                            CancelaTudo(Terminal, Mesa)
                            MensagemErro = "Erro Observ!"
                            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa & "->" & p_plus(t))

                            Exit Sub
                        End If
                        Continue For
                    End If
                End If
                '***VALIDAR PRODUTO FRACIONADO----
                If Util.Conversoes.CDbl2(p_qtds(t)) = 0 Then
                    ' A zero or non-numeric quantity stops the rest of the batch; items posted
                    ' earlier in the loop were already written by Grava_Pedido.
                    CancelaTudo(Terminal, Mesa)
                    MensagemErro = "QTDE ZERO!"
                    EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa & "->" & p_plus(t))

                    Exit Sub
                Else
                    Contador_Inteiros_Atual = Contador_Inteiros_Atual + 1
                    MensagemErro = ""
                    ' An empty delivery table is sent to Grava_Pedido as 0.
                    If EntregarMesa = "" Then
                        EntregarMesa = "0"
                    End If
                    ' MensagemErro is cleared just before this call, so the generic text appears
                    ' only when Grava_Pedido left no reason of its own.
                    If Grava_Pedido(Terminal, Mesa, EntregarMesa, AtendenteAtual, p_plus(t), p_qtds(t), Contador_Inteiros_Atual, CodCliente, LojaCliente, ArmazenaLimite, CartaoPrePago, CartaoMenorIdade) = False Then
                        CancelaTudo(Terminal, Mesa)
                        If MensagemErro = "" Then MensagemErro = "Erro ao gravar!"
                        EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa & "->" & p_plus(t))
                        Exit Sub
                    End If
                End If
                '*******FIM DA VALIDAÇÃO DO PRODUTO FRACIONADO
            Next
            '*****Antes de encerrar deve verificar se o item permite o encerramento do lançamento de pedidos
            '****Exemplo, se produto n ser fracionado e solicita a mesma 2 vezes porque não sabe quando é pesado, neste caso 
            '****devesse encerrar. 
            If ParteAtual <> "" Then
                ' An open ParteAtual after the loop means the fractions did not reach a whole, for
                ' example a single half with nothing after it, so the order is not closed.
                CancelaTudo(Terminal, Mesa)
                If MensagemErro = "" Then MensagemErro = "Incompleto !"
                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa & "->" & p_plus(t))
                Exit Sub
            End If
            ' AdicionarLista is raised before closing, so it is already True even if
            ' EncerraRegistros then fails.
            AdicionarLista = True
            MensagemErro = ""
            ' Both messages are cleared here. Any text found in ComCLS.MENSAGEM_ERRO after a
            ' successful EncerraRegistros was therefore set during closing, and it is shown
            ' instead of the confirmation.
            ComCLS.MENSAGEM_ERRO = ""
            If EncerraRegistros(Terminal, Mesa, EntregarMesa) = False Then
                CancelaTudo(Terminal, Mesa)
                If MensagemErro = "" Then MensagemErro = "Erro Encerrando!"
                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa & "->" & p_plus(t))
                Exit Sub
            End If
            If ComCLS.MENSAGEM_ERRO <> "" Then
                EnviaInputTerminal(Terminal, ComCLS.MENSAGEM_ERRO, ComCLS.FrmVenda & ":" & Mesa)
                Exit Sub
            End If
            ' The confirmation is optional. The PedidoEnviado key in RF.ini defaults to 1 when
            ' missing, so the message is shown unless the key holds another value.
            If ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "PedidoEnviado", "1", "C:\Ms\Misterchefnet\RF.ini") = "1" Then
                MensagemErro = "Pedido enviado !"
                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
            End If
        Catch ex As Exception
            ' Any exception resets the terminal through CancelaTudo and puts the exception text on
            ' the display.
            CancelaTudo(Terminal, Mesa)
            MensagemErro = ex.Message
            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
        End Try
    End Sub
    ''' <summary>
    ''' Enrolls a terminal. The attendant must pass ChecaInicioPrograma for Incluir on the
    ''' LANÇAMENTO screen, with credentials read directly from p_plus(0) and p_qtds(0), and the
    ''' sector ini file must exist. A collector row is then inserted with terminal, attendant code
    ''' and name, sector, dates and the active flag set.
    ''' </summary>
    Function AdicionaListaComandas(ByVal Terminal As String, ByVal CodigoAtendente As String, ByVal SenhaAtendente As String, ByVal SetorAtendente As String) As Boolean
        Dim SQLStr As String
        '********************************
        AdicionaListaComandas = False
        If ChecaInicioPrograma("LANÇAMENTO", p_plus(0), p_qtds(0), False, Nothing, "Incluir") = False Then
            CancelaTudo(Terminal, 0)
            EnviaInputTerminal(Terminal, "Acesso negado", "Atend:" & p_plus(0))
            Exit Function
        End If
        If IO.File.Exists("C:\Ms\Comandas\Setores\Setor" & SetorAtendente & ".ini") = False Then
            CancelaTudo(Terminal, 0)
            EnviaInputTerminal(Terminal, "Setor nao", "Configurado" & p_plus(0))
            Exit Function
        End If
        ' Arguments to Coletores_Insert are positional, following the order they are appended
        ' here; adding a value in the middle would shift every later argument.
        SQLStr = "Exec Coletores_Insert "
        SQLStr = SQLStr & Util.Conversoes.Formata_Numerico_Dados(Terminal)
        SQLStr = SQLStr & "," & Util.Conversoes.Formata_Numerico_Dados(CodigoAtendente)
        SQLStr = SQLStr & "," & Util.Conversoes.Formata_Texto_Dados(Now) 'Aqui pode ser replicado o login no proprio tablet(garçon acessa o proprio tablet para informar o login)
        '***********DADOS DERIVADOS A SEREM PREENCHIDOS
        If ProcuraAtendente(CodigoAtendente) = False Then
            AdicionaListaComandas = False
        Else
            SQLStr = SQLStr & "," & Util.Conversoes.Formata_Texto_Dados(NomeAtendente)
            SQLStr = SQLStr & "," & Util.Conversoes.Formata_Numerico_Dados(SetorAtendente)
            SQLStr = SQLStr & "," & Util.Conversoes.Formata_Texto_Dados("") 'Nome Garçom
            ' Now appears twice: as full text after the attendant code, and as a short date later
            ' on.
            SQLStr = SQLStr & "," & Util.Conversoes.Formata_Data_Dados_ST(Now.ToShortDateString)
            SQLStr = SQLStr & "," & Util.Conversoes.Formata_Booelano_Dados(False)
            SQLStr = SQLStr & "," & Util.Conversoes.Formata_Booelano_Dados(True) 'Assumindo status como Ativo, ou seja, caso o Coletor seja retirado e inserido como inativo, ele permanece ativo.  
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoMDB, SQLStr) = False Then
                AdicionaListaComandas = False
            Else
                AdicionaListaComandas = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Moves a table's items to another table. The terminal must be enrolled and its waiter must
    ''' have a right on TRANSFERÊNCIA. Both numbers must be above zero, the source must be open and
    ''' have movement, and the destination must not be closed. The transfer uses the destination's
    ''' sale GUID. With happy-hour cards, products on the destination are regrouped and the discount
    ''' recalculated.
    ''' </summary>
    Public Function TransferenciaMesa(ByVal Terminal As Integer, ByRef Mesa_1 As String, ByRef Mesa_2 As String) As Boolean
        '************************
        Dim Senha As String
        Dim GUIDVenda As String
        '******************

        If VerificaTerminalValido(Terminal) = False Then
            CancelaTudo(Terminal, 0)
            EnviaInputTerminal(Terminal, "Comanda", "Nao habilitada")
            Exit Function
        Else
            ' Uses the waiter code that VerificaTerminalValido left in Retorno2. With all three
            ' flags at 1, ChecaAcesso passes if the waiter has any one of Incluir, Gravar or
            ' Excluir.
            If ChecaAcesso("TRANSFERÊNCIA", ComCLS.Retorno2, "", "1", "1", "1") = False Then
                CancelaTudo(Terminal, 0)
                EnviaInputTerminal(Terminal, "Acesso negado", "Atend:" & ComCLS.Retorno2)
                Exit Function
            End If
        End If
        TransferenciaMesa = False

        ' Val reads only leading digits, so text such as "abc" gives 0 and is refused as well.
        If Val(Mesa_1) <= 0 Then
            MensagemErro = "ZERO NAO ACEITO!"
            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa_1)
            Exit Function
        End If

        If Val(Mesa_2) <= 0 Then
            MensagemErro = "ZERO NAO ACEITO!"
            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa_2)
            Exit Function
        End If

        'Bloqueio de transferencia conta fechada
        If ProcuraMesaFechada(Trim(Mesa_1)) Then
            EnviaInputTerminal(Terminal, "Origem Fechada !", ComCLS.FrmVenda & ":" & Mesa_1)
            Exit Function
        End If

        If ProcuraMesa(Trim(Mesa_1), True) = False Then
            EnviaInputTerminal(Terminal, "Sem movimento ! ", ComCLS.FrmVenda & ":" & Mesa_1)
            Exit Function
        End If

        If ProcuraMesaFechada(Mesa_2) Then
            EnviaInputTerminal(Terminal, "Destino Fechada!", ComCLS.FrmVenda & ":" & Mesa_2)
            Exit Function
        End If

        GUIDVenda = ComCLS.GetGuidVenda(Util.Conversoes.C_dblCampo(Mesa_2)).ToString

        If ComCLS.TransfereNumeroMC(Mesa_1, Mesa_2, Configuracoes.Config.ConexaoDados, False, 1, "RADIO FREQUENCIA", ClasseFuncoesGerais.ConfigLoja, Date.Now, Configuracoes.Config.TerminalNumero, Date.Now, False, Configuracoes.Config.ConfigEstado, ComCLS.FrmVenda, Configuracoes.Config.ConexaoDadosLocal, ComCLS.comTempECF, GUIDVenda) = False Then
            '*****************************
            EnviaInputTerminal(Terminal, "Erro na transf !", ComCLS.FrmVenda & ":" & Mesa_1 & "->" & Mesa_2)
            '*****************************
            Exit Function
        End If

        ' Regrouping and discount run only on the destination and only after TransfereNumeroMC
        ' reported success. A failure in either still sends the transfer error text.
        If Config.Config_Cartao_Happy_Hour Then
            If ComCLS.HappyGroupProduto(Configuracoes.Config.ConexaoDados, Mesa_2, ClasseFuncoesGerais.ConfigLoja) = False Then
                EnviaInputTerminal(Terminal, "Erro na transf !", ComCLS.FrmVenda & ":" & Mesa_1 & "->" & Mesa_2)
                Exit Function
            End If
            If ComCLS.HappyCalculaDesconto(Configuracoes.Config.ConexaoDados, Mesa_2, ClasseFuncoesGerais.ConfigLoja) = False Then
                EnviaInputTerminal(Terminal, "Erro na transf !", ComCLS.FrmVenda & ":" & Mesa_1 & "->" & Mesa_2)
                Exit Function
            End If
        End If

        ' Success ends with CancelaTudo on table 0, which clears the terminal status without
        ' touching happy-hour values.
        CancelaTudo(Terminal, 0)
        EnviaInputTerminal(Terminal, "Transf. OK !", ComCLS.FrmVenda & ":" & Mesa_1 & "->" & Mesa_2)
        TransferenciaMesa = True
    End Function
    ''' <summary>
    ''' For the X64 model, passes Porta and Licenca to IniciarTerminalx64; a failure shows a message
    ''' box and returns False. Any other model returns True without opening anything.
    ''' </summary>
    Function IniciaTerminais(ByRef Porta As Short, ByRef Licenca As Long) As Boolean
        Select Case UCase(ConfigModeloTerminal)
            Case "X64"
                If IniciarTerminalx64(Porta, Licenca) = False Then
                    IniciaTerminais = False
                    MsgBox("Erro ao iniciar os terminais, verifique se a serial esta configurada corretamente e o cabo esta conectado.", MsgBoxStyle.Exclamation, "Erro")
                    Exit Function
                End If
        End Select
        IniciaTerminais = True
    End Function
    ''' <summary>
    ''' Posts one item for a table or card. It reads product data, refuses quantities above a
    ''' positive sellable stock and gets the current price through VendaCalculoDesconto. It then
    ''' resolves fraction codes 92, 93 and 94, applies the card age, limit or pre-paid balance
    ''' rules, writes the movement row and flags it as pending print. Any refusal or exception
    ''' leaves the result False; most paths also name the reason in MensagemErro.
    ''' </summary>
    Function Grava_Pedido(ByRef terminal As Short, ByVal MesaCartao As String, ByVal EntregarMesa As String, ByVal AtendenteProduto As String, ByVal CodigoProduto As String, ByVal QuantidadeProduto As String, ByVal ContadorInteiros As String, ByVal CodigoCliente As String, ByVal LojaCliente As String, ByVal ArmazenaLimite As String, ByVal ArmazenaPrePago As Boolean, ByVal CartaoMenorIdade As Boolean) As Boolean

        Try
            Dim LocalEntrega As String
            Dim CodigoGarcom As String
            Dim NomeGarcom As String
            Dim CodigoAtual As String
            Dim PrecoUnitario As String
            Dim Quantidade As String
            Dim NomeProduto As String
            Dim CobrarServico As Boolean
            Dim CobrarConsumacao As Boolean
            Dim ProdutoComposto As Boolean
            Dim Processado As Boolean
            Dim EstoqueOnLine As Boolean
            Dim ProdutoFracionado As Boolean
            Dim CodigoClienteMC As String
            Dim LojaClienteMC As String
            Dim Contador As String
            Dim ObservacaoProduto As String
            Dim EstoqueAtual As String
            Dim CartaoAtual As String
            Dim MencaIdadeComIdade As Boolean
            Dim PrecoNormal As String
            Dim EstoqueVendavel As Decimal
            Dim IDNovo As String
            CartaoAtual = MesaCartao
            CodigoAtual = CodigoProduto

            '************CONEXÃO COM ACESSO MISTERCHEF PARA ANTENA************
            If ComCLS.ProcuraCampos("Imposto", "Tributo", "Cobrar Serviço", "Cobrar Consumação", "Quantidade Estoque", "Produto Composto", "Processado", "Estoque OnLine", "Quantidade Venda", "Menor de Idade", Configuracoes.Config.ConexaoDados, "Execute Produto_Seleciona_Dados " & Util.Conversoes.Formata_Numerico_Dados(CodigoAtual) & "," & Util.Conversoes.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), False) = False Then
                MensagemErro = "Produto inexistente"
                Exit Try
            End If


            ' Each local takes the Retorno slot that matches its position in the column list of
            ' the lookup above.
            PrecoUnitario = ComCLS.Retorno1
            NomeProduto = ComCLS.Retorno2
            CobrarServico = ComCLS.Retorno3
            CobrarConsumacao = ComCLS.Retorno4
            EstoqueAtual = ComCLS.Retorno5
            ProdutoComposto = ComCLS.Retorno6
            Processado = ComCLS.Retorno7
            EstoqueOnLine = ComCLS.Retorno8
            EstoqueVendavel = ComCLS.Retorno9
            MencaIdadeComIdade = Util.Conversoes.CBool2(ComCLS.Retorno10)
            If EstoqueOnLine = True And Configuracoes.Config.Config_Vendas_Baixar_Estoque_OnLine Then
                '************VALIDAR QUANTIDADE EM ESTOQUE ******************************************************
            End If
            Quantidade = QuantidadeProduto
            'AQUI DEVESSE BLOQUEAR SE A QUANTIDADE DA VENDA FOR MAIOR QUE AQUELA QUE ESTÁ NO ESTOQUE

            If Util.Conversoes.CDbl2(EstoqueVendavel) > 0 Then
                ' A sellable stock of zero or less disables this check. Otherwise a larger
                ' quantity is refused; for example, with stock 5 a quantity of 6 fails.
                If Util.Conversoes.CDbl2(Quantidade) > Util.Conversoes.CDbl2(EstoqueVendavel) Then
                    MensagemErro = "Qtde excede !"
                    Exit Try
                End If
            End If
            ' PrecoNormal gets a value in this method only through this call. A False result is
            ' reported on the terminal as Fora horario.
            If ComCLS.VendaCalculoDesconto(Configuracoes.Config.ConexaoDados, CodigoAtual, ProcuraPreco(CodigoAtual), ClasseFuncoesGerais.ConfigLoja, Licenca_Promo, PrecoNormal) = False Then
                MensagemErro = "Fora horario!"
                Exit Try
            End If
            '******************************************************
            If ParteAtual <> "" Then
                ' While a fraction is open, the next item must also be a fraction code, and
                ' VerificarFracoes must allow it after the open amount. Otherwise the terminal
                ' shows Incompleto and nothing is written.
                If Util.Conversoes.CDbl2(Quantidade) <> 92 And Util.Conversoes.CDbl2(Quantidade) <> 93 And Util.Conversoes.CDbl2(Quantidade) <> 94 Then
                    EnviaInputTerminal(terminal, "Incompleto!", ComCLS.FrmVenda & ":" & MesaCartao)
                    Exit Try
                Else
                    If VerificarFracoes(ParteAtual, Util.Conversoes.CDbl2(Quantidade)) = False Then
                        EnviaInputTerminal(terminal, "Incompleto!", ComCLS.FrmVenda & ":" & MesaCartao)
                        Exit Try
                    End If
                End If
            End If
            '***************************
            If Util.Conversoes.CDbl2(Quantidade) = 92 Or Util.Conversoes.CDbl2(Quantidade) = 93 Or Util.Conversoes.CDbl2(Quantidade) = 94 Then
                ' From here on Quantidade holds the fraction's quantity text, such as 0,5 for code
                ' 92.
                Quantidade = ConverteFracaoQtde(Util.Conversoes.CDbl2(Quantidade))
                'JA SERA VALIDADO QUE A QUANTIDADE FRACIONADA NAO VAI SER CALCULADO POR COMBINADO
                'PODE ACONTECER DE O QUE TA NA PARTE ATUAL SER IGUAL AO NOVO CODIGO
                If ParteAtual = "" Then
                    ' The first fraction opens ParteAtual with its own size. A first third is
                    ' posted as 0,334 and later thirds as 0,333, so three thirds add up to exactly
                    ' 1.
                    ParteAtual = ConverteFracaoQtde(Util.Conversoes.CDbl2(Quantidade))
                    If Quantidade = "0,33" Then
                        Quantidade = "0,334"
                    End If
                Else
                    If Util.Conversoes.CDbl2(ParteAtual) = 0 Then
                        ParteAtual = ConverteFracaoQtde(Util.Conversoes.CDbl2(Quantidade))
                    Else
                        ' ParteAtual text plus a Double adds numerically. An open 0,33 plus a new
                        ' 0,33 gives 0,66, and a third code 93 brings it to 0,99, which counts as
                        ' whole further down.
                        ParteAtual = ConverteFracaoQtde(Util.Conversoes.CDbl2(ParteAtual)) + Util.Conversoes.CDbl2(Quantidade)
                    End If
                    If Quantidade = "0,33" Then
                        Quantidade = "0,333"
                    End If
                End If
                ' Keeps the highest price seen among the fractions; for example, halves priced 30
                ' and 40 leave PrecoMaior at 40.
                If PrecoMaior = 0 Then
                    PrecoMaior = PrecoNormal
                Else
                    If PrecoNormal > PrecoMaior Then
                        PrecoMaior = PrecoNormal
                    End If
                End If
                ProdutoFracionado = True
            Else
                ProdutoFracionado = False
            End If
            '******************
            '*******CONDICAO SE O SISTEMA ESTA CONFIGURADO PARA COBRAR APENAS PRECO MAIOR*****************
            If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
                ' When fractions are charged at the highest price, every fraction of the open item
                ' is posted at PrecoMaior, so halves at 30 and 40 are both posted at 40.
                If ParteAtual <> "" Then
                    PrecoNormal = PrecoMaior
                End If
            End If
            ' An empty price stops the sale before any limit check or movement is written.
            If PrecoNormal = "" Then
                MensagemErro = "Preco nulo"
                Exit Try
            End If
            '**************************
            '*************VALIDAR LIMITE ENTRE ADICIONAR E LANCAR PEDIDO******************************
            CodigoGarcom = AtendenteProduto
            NomeGarcom = ""
            Contador = ContadorInteiros
            ObservacaoProduto = ""
            CodigoClienteMC = CodigoCliente
            LojaClienteMC = LojaCliente
            LocalEntrega = EntregarMesa
            ' The terminal is recorded in shared configuration, and Config.TerminalNumero is then
            ' passed to VendeProdutoMovimento.
            Configuracoes.Config.TerminalNumero = terminal
            '*********************CARTAO**************************************************
            '***CONTROLE DE SALDO  SALDO SERÁ PROCESSADO NA VALIDACAO DO CONTADOR DE DECIMAIS ONDE SERÁ VALIDADO DECIMAL *******'
            If InStr(UCase(ComCLS.FrmVenda), "CARTAO") > 0 Then
                ' The minor check applies only with entrance registration and the age-control
                ' option both on. A card marked as a minor may then buy only products whose Menor
                ' de Idade column is True.
                If Config.Config_Cartao_Cadastro_Portaria And Config.Config_Cartao_Controle_Menor_Idade = True And CartaoMenorIdade = True Then
                    If MencaIdadeComIdade = False Then
                        MensagemErro = "MENOR DE IDADE!"
                        Exit Try
                    End If
                End If
                ' Post-paid cards with a positive limit check price times quantity, for example
                ' 12.50 × 2 = 25, against the limit. Pre-paid cards check the same amount against
                ' their balance, with the service settings passed along.
                If Configuracoes.Config.Config_Cartao_Limite And Util.Conversoes.CDbl2(ArmazenaLimite) > 0 And ArmazenaPrePago = False Then
                    '****************GRAVACAO  DO CONTADOR DO CLIENTES **************'
                    Dim CalculaLimite As String
                    CalculaLimite = Util.Conversoes.CDbl2(PrecoNormal) * Util.Conversoes.CDbl2(Quantidade)
                    If ComCLS.ConsultaLimiteDisponivel(CartaoAtual, CalculaLimite, ArmazenaLimite, False, Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior) = False Then
                        MensagemErro = "EXCEDE LIMITE !"
                        Exit Try
                    End If
                ElseIf Configuracoes.Config.Config_Cartao_Pre_Pago And ArmazenaPrePago = True Then
                    Dim CalculaLimite As String
                    CalculaLimite = Util.Conversoes.CDbl2(PrecoNormal) * Util.Conversoes.CDbl2(Quantidade)
                    If ComCLS.ConsultaSaldoDisponivel(CartaoAtual, CalculaLimite, CodigoClienteMC, LojaClienteMC, False, CobrarServico, False, Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.Config_Vendas_Valor_Servico, Config.Config_Vendas_Cobrar_Servico) = False Then
                        MensagemErro = "EXCEDE SALDO  !"
                        Exit Try
                    End If
                End If
            End If
            ' IDNovo is the sale GUID of the card or table and is used again when a fraction set
            ' completes. CodigoGUID is a new identifier for this movement row.
            IDNovo = ComCLS.GetGuidVenda(Util.Conversoes.CDbl2(CartaoAtual)).ToString
            Dim CodigoGUID As String = Guid.NewGuid.ToString
            Dim RetornoMovimento As String = Nothing
            If ComCLS.VendeProdutoMovimento(Configuracoes.Config.ConexaoDados, False, CartaoAtual, CodigoGarcom, CodigoAtual, Quantidade, PrecoNormal, LocalEntrega, "MESA ABERTA", NomeGarcom, Configuracoes.Config.ConfigPeriodo, "", "", ObservacaoProduto, "", Configuracoes.Config.ConfigUsuarioNome, Configuracoes.Config.TerminalNumero, ProdutoFracionado, Contador, "", "", "", False, "", CodigoClienteMC, "", "", "", False, "", EstoqueOnLine, "", ClasseFuncoesGerais.ConfigLoja, False, LojaClienteMC, False, False, Configuracoes.Config.Config_Data_Movimento_ECF, True, Configuracoes.Config.Config_Cartao_Happy_Hour, Configuracoes.Config.Config_Vendas_Cobrar_Servico, False, 0, False, "", "", CodigoGUID, RetornoMovimento, 0, Nothing, Nothing, IDNovo, 0, 0, 0, False, False, False, Nothing) = False Then
                Grava_Pedido = False
                MensagemErro = "Erro ao gravar"
                Exit Try
            End If
            ' After the write, the table's highest unique counter is taken as the new row, and
            ' that row is flagged as pending print. A failed lookup throws into the catch, so the
            ' function returns False.
            Dim SQLSTR As String = ""
            SQLSTR = "  SELECT max([contador unico]) AS contador FROM [Movimentação] "
            SQLSTR = SQLSTR & " WHERE [Mesa]=" & Util.Conversoes.Formata_Numerico_Dados(MesaCartao)
            If ComCLS.ProcuraCampos1("contador", Configuracoes.Config.ConexaoDados, SQLSTR) = False Then Throw New Exception
            Dim Contador_Interno As Integer = ComCLS.Retorno1
            SQLSTR = "Execute Movimentacao_Update_ImpressoPendente " & Contador_Interno
            BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQLSTR, False, True)
            '******************************************************************************
            If ParteAtual <> "" Then
                ' Rewrites the prices of the open item's rows to PrecoMaior, keyed by the shared
                ' item counter.
                If Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
                    If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, "Execute Vendas_Geral_Troca_Preco_Maior " & Util.Conversoes.Formata_Numerico_Dados(MesaCartao) & "," & Util.Conversoes.Formata_Numerico_Dados(Contador_Inteiros_Atual) & "," & Util.Conversoes.Formata_Numerico_Dados(PrecoMaior)) = False Then
                        Grava_Pedido = False
                        MensagemErro = "Erro ao gravar"
                        Exit Try
                    End If
                End If
                ' At 0.99 or more the item is complete, since three thirds reach 0,99. Fraction
                ' ids and the surcharge are then set and the fraction state is cleared. Below
                ' that, the counter is taken back by one, so the next fraction reuses the same
                ' number once Lanca_Pedidos adds one again.
                If Util.Conversoes.CDbl2(ParteAtual) >= 0.99 Then
                    If ProdutoFracionado Then
                        ComCLS.SetIdProdutosFracionados(MesaCartao, Contador_Inteiros_Atual)
                        ComCLS.AtualizaAcrescimoFracionado(IDNovo, Contador_Inteiros_Atual, PrecoMaior)
                    End If
                    ParteAtual = ""
                    ' Assigning Nothing to a Decimal sets it to 0.
                    PrecoMaior = Nothing
                Else
                    Contador_Inteiros_Atual -= 1
                End If
            End If
            '*****************FIM VALIDAR SE ATINGIU INCOMPLETO********************
            Grava_Pedido = True
        Catch ex As Exception
            'Aqui resolvi tratar permitindo lançar ao menos um ítem por vez
        End Try
    End Function
    ''' <summary>
    ''' Closes a table's account from a terminal. After the terminal, fiscal and FECHAMENTO access
    ''' checks, it resolves grouping, turns 0 people into 1, validates the number, claims the table,
    ''' and rejects closed tables or tables without movement. It then picks the print target, works
    ''' out service and combos, and creates the account through NumeroContaInsert. Pending cashier
    ''' text is then printed or stored.
    ''' </summary>
    Function Solicita_Conta(ByRef Mesa As String, ByRef Pessoas As Double, ByRef Terminal As String, ByVal EntrMesa As String) As Boolean
        Dim DiffSelecionado As Boolean
        Dim Frase As String
        Dim CaminhoImpressaoSessao As String
        Dim Setor As String
        Dim Mesa_Agrupada As String

        Dim GUIDConta As Guid

        Solicita_Conta = False
        If VerificaTerminalValido(Terminal) = False Then
            CancelaTudo(Terminal, 0)
            EnviaInputTerminal(Terminal, "Comanda", "Nao habilitada")
            Exit Function
        End If

        ' Refused when neither NFCe nor SAT is licensed, the state is SC or comTempECF is set, and
        ' the ECF model is not G-ECF. AtribuiLicencas sets comTempECF to True, so once it has run,
        ' closing needs NFCe, SAT or G-ECF.
        If Not Configuracoes.Config.Licenca_NFCe And Not Configuracoes.Config.Licenca_SAT And (Configuracoes.Config.ConfigEstado = "SC" Or ComCLS.comTempECF) And Not (Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF") Then
            MensagemErro = "NAO PERMITIDO !"
            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
            Exit Function
        End If


        ' Reads the waiter code left in Retorno2 by VerificaTerminalValido; no other ComCLS lookup
        ' runs in between.
        If ChecaAcesso("FECHAMENTO", ComCLS.Retorno2, "", "1", "1", "1") = False Then
            CancelaTudo(Terminal, 0)
            EnviaInputTerminal(Terminal, "Acesso negado", "Atend:" & ComCLS.Retorno2)
            Exit Function
        End If

        '**************************************VALIDAR MESA AGRUPADA********************************************************************************************

        Mesa_Agrupada = ProcuraMesaAgrupada(Mesa)

        If Mesa_Agrupada <> "" Then
            Mesa = Mesa_Agrupada
        End If

        '*******************************
        If Pessoas = 0 Then
            Pessoas = 1
        End If
        If Val(Mesa) = 0 Then
            MensagemErro = "INVALIDO"

            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)

            Exit Function
        End If
        If InStr(UCase(ComCLS.FrmVenda), "CARTAO") > 0 Then
            If ComCLS.ValidaNumeroMC(Mesa, False, ComCLS.FrmVenda) = False Then
                MensagemErro = ComCLS.MENSAGEM_ERRO

                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)

                Exit Function
            End If
        End If


        ' Same table claim as in Lanca_Pedidos. When refused, it exits without CancelaTudo.
        If ComCLS.EntraStatusTerminal(Configuracoes.Config.ConexaoDados, Mesa, Terminal) = False Then
            MensagemErro = "EM DIGITACAO   !"
            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
            Exit Function
        End If
        '**********************************ROTINA DE BLOQUEIO CONTA FECHADA **********************************************************
        If ComCLS.ValidaNumeroFechado(Configuracoes.Config.ConexaoDados, Mesa) Then
            CancelaTudo(Terminal, 0)
            MensagemErro = "Conta Fechada ! "
            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
            Exit Function
        End If
        If ComCLS.ValidaContadorMaximo(Configuracoes.Config.ConexaoDados, Util.Conversoes.CDbl2(Mesa)) = "" Then
            CancelaTudo(Terminal, 0)
            ComCLS.MENSAGEM_ERRO = "Sem movimento ! "
            EnviaInputTerminal(Terminal, ComCLS.MENSAGEM_ERRO, ComCLS.FrmVenda & ":" & Mesa)
            Exit Function
        End If
        ' Before the account calls, shared configuration gets period 0, this terminal and a user
        ' name such as Comanda 7 for terminal 7.
        Configuracoes.Config.ConfigPeriodo = 0
        Configuracoes.Config.TerminalNumero = Terminal
        Configuracoes.Config.ConfigUsuarioNome = "Comanda " & Terminal

        Dim Servico As String
        Servico = 0

        If ComCLS.ProcuraCampos1("Setor", Configuracoes.Config.ConexaoMDB, "Exec Coletores_Select " & Util.Conversoes.Formata_Numerico_Dados(Terminal) & ",''") = False Then
            Solicita_Conta = False
            CancelaTudo(Terminal, 0)
            MensagemErro = "ERRO SETOR !"
            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
            Exit Function
        End If
        ComCLS.MENSAGEM_ERRO = Nullo
        Setor = ComCLS.Retorno1
        ' Without G-ECF, printing uses the sector's ini and ECF stays off. With G-ECF, the device
        ' must pass ValidaGECF, DiffSelecionado and UsandoECF are set, and the main ini is used.
        If Configuracoes.Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
            DiffSelecionado = False
            ComCLS.UsandoECF = False
            CaminhoImpressaoSessao = "C:\Ms\Comandas\Setores\Setor" & Setor & ".ini"
        Else
            If UsarECF.ValidaGECF(False, False) = False Then
                ComCLS.MENSAGEM_ERRO = "G-ECF Inativo ! "
                CancelaTudo(Terminal, 0)
                EnviaInputTerminal(Terminal, ComCLS.MENSAGEM_ERRO, ComCLS.FrmVenda & ":" & Mesa)
                Exit Function
            End If
            DiffSelecionado = True
            ComCLS.UsandoECF = True
            CaminhoImpressaoSessao = "C:\Ms\Misterchefnet\Misterchefnet.ini"
        End If

        ' Service stays 0 unless service charging is on. In that case CalculaTX_SERVICO leaves the
        ' amount in Retorno1.
        If Configuracoes.Config.Config_Vendas_Cobrar_Servico = True Then
            If ComCLS.CalculaTX_SERVICO(Mesa, Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Configuracoes.Config.Config_Vendas_Valor_Servico) = False Then
                MensagemErro = "Erro na conta ! "
                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
                CancelaTudo(Terminal, 0)
                Exit Function
            Else
                Servico = ComCLS.Retorno1
            End If
        Else
            Servico = 0
        End If

        '*****************************************************************************
        'DEVE SER CALCULADO O DESCONTO SE CONFIGURADO PARA DESCONTAR DIFF AO ENCERRAR

        Dim Combos As New Combo
        Dim TotalCombos As Decimal = 0

        ' Combos are skipped when consumption is charged in card mode. This test compares FrmVenda
        ' with CARTAO exactly, whereas the other card tests search for the word.
        If Configuracoes.Config.Config_Cartao_Cobrar_Consumacao = True And ComCLS.FrmVenda = "CARTAO" Then
            'Nao de ser calculado os combos neste ponto
        Else
            Combos.MontarComboBanco(Configuracoes.Config.ConexaoDados, Mesa, ComCLS.ConfigLojaPadrao)
            TotalCombos = Combos.Resumo.ValorCombos
        End If


        GUIDConta = ComCLS.GetGuidVenda(Util.Conversoes.C_dblCampo(Mesa))

        ' Fidelity offers are checked against the combo total before the account is created.
        ComCLS.VerificaOfertaFidelidade(GUIDConta, TotalCombos)

        Frase = ""
        ' Frase carries the combo total into NumeroContaInsert.
        Frase = ComCLS.C_decCampo(Frase) + Combos.Resumo.ValorCombos



        ' CalculaDIFF_CONSUMO is evaluated first and its result goes in with Servico, TotalCombos
        ' and the fidelity discount. The print path chosen above is passed as
        ' CaminhoImpressaoSessao.
        If ComCLS.NumeroContaInsert(Configuracoes.Config.ConexaoDados, Mesa, Pessoas, Frase, False, "", ComCLS.CalculaDIFF_CONSUMO(Configuracoes.Config.Config_Cartao_Cobrar_Consumacao, ComCLS.FrmVenda, Configuracoes.Config.Config_Happy_Hour_Hora_Inicio, Configuracoes.Config.Config_Happy_Hour_Hora_Fim, Configuracoes.Config.Config_Cartao_Consumacao_Individual_Por_Cartao, Mesa, Configuracoes.Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, Servico, Configuracoes.Config.ConexaoDados), "", True, False, "Rot: 5", CaminhoImpressaoSessao, "", "", "TERMINAL " & Terminal, "", "MESA FECHADA", 0, Terminal, EntrMesa, Configuracoes.Config.ConfigEstado, DiffSelecionado, Configuracoes.Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, False, "", "", "", 0, "", "", 0, TotalCombos, Nothing, ComCLS.DescontoTrocaFidelidade) = False Then
            MensagemErro = "Erro na conta ! "
            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
            CancelaTudo(Terminal, 0)
            Exit Function
        End If

        '***************GERAR IMPRESSAO PENDENTE*********
        If ComCLS.TextoCaixaECF <> "" Then
            ' Pending cashier text is written as a print file under NFCe or SAT, where a failure
            ' is ignored. Under G-ECF it is stored in the G-ECF database, where a failure stops
            ' with an error.
            If Configuracoes.Config.Licenca_NFCe Or Configuracoes.Config.Licenca_SAT Then
                If ComCLS.CriarArquivoImpressao(Configuracoes.Config.ConexaoDados, "CAIXA", ComCLS.TextoCaixaECF, CaminhoImpressaoSessao) = False Then
                    'Nao foi possivel gerar arquivo de impressao
                    ' gerando em spool
                End If
            ElseIf Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                If ComCLS.GravaBancoGECF(Configuracoes.Config.ConexaoDados, False, "0002", Now, "", "", Configuracoes.Config.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, Mesa, ComCLS.TextoCaixaECF, "", "", "", ComCLS.FrmVenda, "", 0, True, "", "", False, 0, 0, False, "CONFER. DE MESA", False, "0", "0", "0", "", 0, 0, Nothing, 0, False, False, True, Nothing, "0", Nothing, False, "Cartao", False) = False Then
                    MensagemErro = "Erro Impresso ! "
                    EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & Mesa)
                    CancelaTudo(Terminal, 0)
                    Exit Function
                End If
            End If

        End If

        EnviaInputTerminal(Terminal, "Conta OK !", ComCLS.FrmVenda & ":" & Mesa)
        CancelaTudo(Terminal, 0)
        Solicita_Conta = True
    End Function
    ''' <summary>
    ''' Maps fraction codes to quantity text with a comma decimal: 92 to 0,5, 93 to 0,33 and 94 to
    ''' 0,25. Any other value is returned as its own text, which is how Grava_Pedido passes an
    ''' already converted amount back through.
    ''' </summary>
    Public Function ConverteFracaoQtde(ByRef Texto As Double) As String
        Select Case Texto
            Case 92
                ConverteFracaoQtde = "0,5"
            Case 93
                ConverteFracaoQtde = "0,33"
            Case 94
                ConverteFracaoQtde = "0,25"
            Case Else
                ConverteFracaoQtde = Texto
        End Select
    End Function
    ''' <summary>
    ''' Decides which fraction code may follow the open amount. After 0.25 or 0.5, a half (92) or a
    ''' quarter (94) may follow; after 0.75 only a quarter; after 0.33 or 0.66 only a third (93).
    ''' Any other open amount returns False, so a half followed by a third is refused.
    ''' </summary>
    Public Function VerificarFracoes(ByRef ParteAtual As String, ByRef ValorDigitado As Double) As Boolean
        VerificarFracoes = False
        Select Case Util.Conversoes.CDbl2(ParteAtual)
            Case 0.25
                If ValorDigitado = 92 Or ValorDigitado = 94 Then
                    VerificarFracoes = True
                End If
            Case 0.5
                If ValorDigitado = 92 Or ValorDigitado = 94 Then
                    VerificarFracoes = True
                End If
            Case 0.75
                If ValorDigitado = 94 Then
                    VerificarFracoes = True
                End If
            Case 0.33, 0.66
                If ValorDigitado = 93 Then
                    VerificarFracoes = True
                End If
        End Select
    End Function
    ''' <summary>
    ''' Returns the text unchanged.
    ''' </summary>
    Public Function ExibeQuantidade(ByRef Texto As String) As String
        ExibeQuantidade = Texto
    End Function
    ''' <summary>
    ''' Prints a table check on the CAIXA point using the terminal's sector ini, after tagging
    ''' configuration with Term N as user and cashier. It returns False, with no display message,
    ''' when the sector lookup or the print fails.
    ''' </summary>
    Function Solicita_Conferencia(ByRef mesa As String, ByRef terminal As String) As Boolean
        Dim Setor As String
        Solicita_Conferencia = False
        Configuracoes.Config.TerminalNumero = terminal
        Configuracoes.Config.ConfigUsuarioNome = "Term " & terminal
        Configuracoes.Config.CaixaNumero = "Term " & terminal
        If ComCLS.ProcuraCampos1("Setor", Configuracoes.Config.ConexaoMDB, "Exec Coletores_Select " & Util.Conversoes.Formata_Numerico_Dados(terminal) & ",''") = False Then
            Exit Function
        End If
        Setor = ComCLS.Retorno1
        If ComCLS.ConferenciaF1Cartao(Configuracoes.Config.ConexaoDados, "CAIXA", "c:\Ms\Comandas\Setores\Setor" & Setor & ".ini", mesa, 0, False, Configuracoes.Config.Config_Perifericos_Modelo_ECF) = False Then
            Exit Function
        End If
        Solicita_Conferencia = True
    End Function
    '******************AUTENTICADO DE LICENCAS********************

    Function Verifica_Seguranca_Local() As Boolean
        ' The first call of the process (empty date) and the first call on a new date fall through
        ' to the full check; a later call on the same date returns True at once. A missing
        ' license, an error reply, a failed parse or a license without radio collectors shows a
        ' message and ends the process.
        Verifica_Seguranca_Local = False
        If DataAtualSeguranca = "" Then
        ElseIf DataAtualSeguranca = DateTime.Now.ToShortDateString Then
            Verifica_Seguranca_Local = True
            Exit Function
        End If
        DataAtualSeguranca = DateTime.Now.ToShortDateString
        Try
            Verifica_Seguranca_Local = False
            Dim Seguranca As New ClasseSegurancaInterna
            RetornoSeguranca = Seguranca.VerificaSeguranca()
            If RetornoSeguranca = "" Then
                MsgBox("Arquivo de Licença não encontrado!", MsgBoxStyle.Critical, "Licença")
                Application.Exit()
                End
                Exit Function
            End If
            ' A reply starting with Erro is an error text and is shown as it is.
            If Mid(RetornoSeguranca, 1, 4) = "Erro" Then
                MsgBox(RetornoSeguranca, MsgBoxStyle.Critical, "Licença")
                Application.Exit()
                End
                Exit Function
            End If
            If AtribuiLicencas(RetornoSeguranca) = False Then End
            ' Only licenses with a radio collector count above zero may run this program.
            If Licenca_RF > 0 Then 'Versão de comandas
                Verifica_Seguranca_Local = True
            Else 'Versao diferente de comandas
                MsgBox("Sua licença de uso não permite o uso de comandas X64 !", MsgBoxStyle.Critical, "Licença")
                Application.Exit()
                End
                Exit Function
            End If
            ' After a successful check, the execution counter in the license file is raised once.
            IncrementaExecucoesSeguranca()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the license with its execution counter raised by one. Characters 1 to 1350 are
    ''' kept, the 10-character counter at 1351 is replaced, and everything from 1361 on is appended
    ''' unchanged; the result is encrypted and saved. For example, a counter of 41 becomes 42 at the
    ''' same width. AtribuiLicencas refuses to run once this counter reaches the limit stored at
    ''' 1361.
    ''' </summary>
    Sub IncrementaExecucoesSeguranca()
        ' DataAtualSeguranca already holds today's date here, so this nested call returns True at
        ' once and RetornoSeguranca keeps the value read moments before.
        Verifica_Seguranca_Local()
        Try
            Dim ContadorDeExecucoes As Integer
            Dim NovoContador As String
            Dim NovoArquivoLicensa As String = ""
            NovoArquivoLicensa = Mid(RetornoSeguranca, 1, 1350)
            ContadorDeExecucoes = Util.Conversoes.CDbl2(Mid(RetornoSeguranca, 1351, 10).Trim)
            ContadorDeExecucoes = ContadorDeExecucoes + 1
            NovoContador = Util.Conversoes.Formata_Texto_Fixo(ContadorDeExecucoes, 10, 0)
            NovoArquivoLicensa = NovoArquivoLicensa & NovoContador
            NovoArquivoLicensa = NovoArquivoLicensa & Mid(RetornoSeguranca, 1361, Len(RetornoSeguranca) - 1360)
            Dim SegurancaNova As New ClasseSegurancaInterna
            NovoArquivoLicensa = SegurancaNova.CriptografaMisterChef(NovoArquivoLicensa, True)
            ' An empty encryption result leaves the existing license file untouched.
            If NovoArquivoLicensa = "" Then Exit Sub
            If Grava_Arquivo_Texto("C:\ms\misterchefnet\Licenca.seg", NovoArquivoLicensa) = False Then
                MsgBox("Erro ao gravar arquivo de licença !", MsgBoxStyle.Critical, "Licença")
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Parses the decoded license text by fixed 1-based positions with Mid. It first requires the
    ''' disk serial to match, today not to be past the expiry date and the execution counter to be
    ''' below its limit. It then fills store data in Config and the Licenca_ fields, and sets
    ''' ComPrint, Licenca_Promo and Licenca_Revenda. A failed requirement shows a message and
    ''' returns False, and Verifica_Seguranca_Local then ends the program.
    ''' </summary>
    Function AtribuiLicencas(ByVal ChaveGeral As String) As Boolean
        AtribuiLicencas = False
        Dim HDs As String
        Dim Comunicacao As ClasseFuncoesGerais
        Dim Seguranca As SegurancaMisterChef.ClasseCriptografia
        Try
            Comunicacao = New ClasseFuncoesGerais
            Seguranca = New SegurancaMisterChef.ClasseCriptografia
            HDs = Seguranca.RetornaSerialHD
            If UCase(HDs) <> UCase(Mid(ChaveGeral, 1131, 100).Trim) Then
                MsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor.", MsgBoxStyle.Critical, "Segurança Pririro Misterchef")
                AtribuiLicencas = False
                Exit Function
            End If
            ' Expiry is inclusive: the check passes on the expiry date itself and fails from the
            ' next day.
            If DateValue(Now.ToShortDateString) > CDate(UCase(Mid(ChaveGeral, 1331, 10).Trim)) Then
                MsgBox("Data de execução expirada.", MsgBoxStyle.Critical, "Segurança Pririro Misterchef")
                AtribuiLicencas = False
                Exit Function
            End If
            'Verificar número de execuções permitidas
            If Util.Conversoes.CDbl2(Mid(ChaveGeral, 1351, 10).Trim) >= Util.Conversoes.CDbl2(Mid(ChaveGeral, 1361, 10).Trim) Then
                MsgBox("Numero máximo de execução expirado.", MsgBoxStyle.Critical, "Segurança Pririro Misterchef")
                AtribuiLicencas = False
                Exit Function
            End If
            ' The cashier number is one character, and the terminal number is that value plus 31,
            ' so 2 gives terminal 33.
            Config.CaixaNumero = CDbl(Mid(ChaveGeral, 11, 1).Trim)
            Config.TerminalNumero = CDbl(Mid(ChaveGeral, 11, 1).Trim) + 31
            Config.ConfigProprietarioLicenca = Mid(ChaveGeral, 31, 100).ToUpper.Trim
            Config.ConfigNomeFantasia = Mid(ChaveGeral, 131, 100).ToUpper.Trim
            Config.ConfigTelefone = Mid(ChaveGeral, 831, 100).ToUpper.Trim
            Config.ConfigEstado = Mid(ChaveGeral, 631, 100).ToUpper.Trim

            ' Blank optional fields are skipped, so a Boolean license keeps its earlier value.
            ' Non-blank text is converted by VB to the Boolean or Integer type of the field it is
            ' assigned to.
            If Mid(ChaveGeral, 1401, 10).Trim <> "" Then
                Licenca_Office = Mid(ChaveGeral, 1401, 10).Trim
            End If
            If Mid(ChaveGeral, 1411, 1).Trim <> "" Then
                Licenca_BalcaoNFD = Mid(ChaveGeral, 1411, 1).Trim
            End If
            If Mid(ChaveGeral, 1412, 1).Trim <> "" Then
                Licenca_MesaNFD = Mid(ChaveGeral, 1412, 1).Trim
            End If
            If Mid(ChaveGeral, 1413, 1).Trim <> "" Then
                Licenca_CartaoNFD = Mid(ChaveGeral, 1413, 1).Trim
            End If
            If Mid(ChaveGeral, 1414, 1).Trim <> "" Then
                Licenca_EntregaNFD = Mid(ChaveGeral, 1414, 1).Trim
            End If
            If Mid(ChaveGeral, 1415, 1).Trim <> "" Then
                Licenca_TouchNFD = Mid(ChaveGeral, 1415, 1).Trim
            End If
            If Mid(ChaveGeral, 1511, 1).Trim <> "" Then
                Licenca_BalcaoECF = Mid(ChaveGeral, 1511, 1).Trim
            End If
            If Mid(ChaveGeral, 1512, 1).Trim <> "" Then
                Licenca_MesaECF = Mid(ChaveGeral, 1512, 1).Trim
            End If
            If Mid(ChaveGeral, 1513, 1).Trim <> "" Then
                Licenca_CartaoECF = Mid(ChaveGeral, 1513, 1).Trim
            End If
            If Mid(ChaveGeral, 1514, 1).Trim <> "" Then
                Licenca_EntregaECF = Mid(ChaveGeral, 1514, 1).Trim
            End If
            If Mid(ChaveGeral, 1515, 1).Trim <> "" Then
                Licenca_TouchECF = Mid(ChaveGeral, 1515, 1).Trim
            End If
            ' Numeric counts fall back to 0 when their field is blank.
            If Mid(ChaveGeral, 1611, 10).Trim <> "" Then
                Licenca_MT = Mid(ChaveGeral, 1611, 10).Trim
            Else
                Licenca_MT = 0
            End If
            If Mid(ChaveGeral, 1621, 10).Trim <> "" Then
                Licenca_RF = CInt(Mid(ChaveGeral, 1621, 10).Trim)
            Else
                Licenca_RF = 0
            End If
            If Mid(ChaveGeral, 1631, 10).Trim <> "" Then
                Licenca_Pocket = Mid(ChaveGeral, 1631, 10).Trim
            Else
                Licenca_Pocket = 0
            End If
            If Mid(ChaveGeral, 1641, 10).Trim <> "" Then
                Licenca_TEF = Mid(ChaveGeral, 1641, 10).Trim
            End If
            ' The store count also sets Licenca_Multilojas: True for a count above zero, False for
            ' zero or a blank field.
            If Mid(ChaveGeral, 1651, 10).Trim <> "" Then
                Licenca_Multilojas_Lojas = Mid(ChaveGeral, 1651, 10).Trim
                If Licenca_Multilojas_Lojas > 0 Then
                    Licenca_Multilojas = True
                Else
                    Licenca_Multilojas = False
                End If
            Else
                Licenca_Multilojas = False
            End If
            If Mid(ChaveGeral, 1661, 10).Trim <> "" Then
                Licenca_Monitoramento = Mid(ChaveGeral, 1661, 10).Trim
            Else
                Licenca_Monitoramento = 0
            End If
            If Mid(ChaveGeral, 1671, 100).Trim <> "" Then
                Licenca_DiretorioSite = Mid(ChaveGeral, 1671, 10).Trim
            Else
                Licenca_DiretorioSite = ""
            End If
            If Mid(ChaveGeral, 1771, 10).Trim <> "" Then
                Licenca_VersaoLiberada = Mid(ChaveGeral, 1771, 10).Trim
            Else
                Licenca_VersaoLiberada = ""
            End If
            ' Keys shorter than 1790 characters carry no reseller phrase, so the default phrase
            ' with the advertising phone is used. A longer key uses up to 40 characters from
            ' position 1821 when that field is not blank.
            If ChaveGeral.Length < 1790 Then
                Config.ConfigFraseRevenda = "MISTER CHEF " + Config.TelefoneMisterchefDivulgacao
            Else
                If Mid(ChaveGeral, 1821, 40).Trim <> "" Then
                    Config.ConfigFraseRevenda = Left(Mid(ChaveGeral, 1821, 40).Trim, 40)
                Else
                    Config.ConfigFraseRevenda = "MISTER CHEF " + Config.TelefoneMisterchefDivulgacao
                End If
            End If

            '***************SEGURANCA MISTERCHEF FISCAL
            ComCLS.comTempECF = True

            ' comTempECF is always set to True here, and ComPrint defaults to True when its field
            ' is blank.
            If Mid(ChaveGeral, 2751, 10).Trim = "" Then
                ComCLS.ComPrint = True
            Else
                ComCLS.ComPrint = Util.Conversoes.CBool2(Mid(ChaveGeral, 2751, 10).Trim)
            End If
            If Trim(Mid(ChaveGeral, 2781, 10)) = "" Then
                Licenca_Promo = False
            Else
                Licenca_Promo = Util.Conversoes.CBool2(Trim(Mid(ChaveGeral, 2781, 10)))
            End If
            ' A blank field at 2751 makes the key need a new authentication: the authenticator
            ' program is launched and this process ends.
            If Trim(UCase(Mid(ChaveGeral, 2751, 10))) <> "" Then
                Licenca_Revenda = CBool(Trim(UCase(Mid(ChaveGeral, 1881, 10))))
            Else
                MsgBox("Para uso desta versão é necessário autenticar novamente esta licença.", MsgBoxStyle.Exclamation, Config.paf_nome)
                Shell("C:\Ms\Misterchefnet\Autenticador.exe", AppWinStyle.NormalFocus)
                Application.Exit()
                End
            End If
            AtribuiLicencas = True
        Catch ex As Exception
            ' Exceptions, such as an expiry field that CDate cannot read, show their message and
            ' leave the result False.
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sends a table's consumed products to a terminal as a list. Each row fills Funcoesx64.p_plus
    ''' and p_qtds at the same index, and code and quantity are packed as four characters each into
    ''' Radio1 and Radio2. A table with no rows gets SEM MOVIMENTO instead.
    ''' </summary>
    Sub Envia_Consumo(ByVal Mesa As String, ByVal Terminal As String, ByVal Total_Conta As String)
        Dim Radio1 As String
        Dim Radio2 As String
        Dim p_plus As String
        Dim p_qtds As Decimal
        Dim Controle As Integer
        Dim Ds As DataSet

        Radio1 = ""
        Radio2 = ""

        Ds = New DataSet

        Ds = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "Execute MovimentaçãoSelecionaProdutoComandaX64 " & Util.Conversoes.Formata_Numerico_Dados(Mesa))

        If Ds.Tables(0).Rows.Count = 0 Then
            EnviaInputTerminal(Terminal, "SEM", "MOVIMENTO")
            Exit Sub
        End If

        Controle = Ds.Tables(0).Rows.Count

        For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1

            p_plus = Ds.Tables(0).Rows(i).Item("Código Produto")
            p_qtds = Ds.Tables(0).Rows(i).Item(1)

            Funcoesx64.p_plus(i) = p_plus
            ' Fractional quantities are sent in thousandths, so 0.5 becomes 500, while whole
            ' quantities such as 2 are sent as 2.
            If Int(p_qtds) < p_qtds Then
                Funcoesx64.p_qtds(i) = p_qtds * 1000
            Else
                Funcoesx64.p_qtds(i) = p_qtds
            End If

            ' Bytes go least significant first: code 1234 (hex 04D2) yields the characters D2, 04,
            ' 00, 00.
            Radio1 &= Chr(Funcoesx64.p_plus(i) And &HFF) 'LSB
            Radio1 &= Chr(CInt((CLng(Funcoesx64.p_plus(i)) >> 8) And &HFF))
            Radio1 &= Chr(CInt((CLng(Funcoesx64.p_plus(i)) >> 16) And &HFF))
            Radio1 &= Chr(CInt((CLng(Funcoesx64.p_plus(i)) >> 24) And &HFF))
            Radio2 &= Chr(Funcoesx64.p_qtds(i) And &HFF) 'LSB
            Radio2 &= Chr(CInt((CLng(Funcoesx64.p_qtds(i)) >> 8) And &HFF))
            Radio2 &= Chr(CInt((CLng(Funcoesx64.p_qtds(i)) >> 16) And &HFF))
            Radio2 &= Chr(CInt((CLng(Funcoesx64.p_qtds(i)) >> 24) And &HFF))
        Next
        ' Controle is the row count and matches the number of 4-character groups in Radio1 and
        ' Radio2.
        radio_send_list4_total(CInt(Terminal), Controle, Mesa, 0, 0, 0, Radio1, Radio2, "", "", 567891)
    End Sub
    ''' <summary>
    ''' Shows the subtotal of a table or card on the terminal. SubtotalNumeroRetorno leaves the
    ''' total in Retorno1, which is shown with two decimals. CancelaTudo resets the terminal status
    ''' before the total is displayed.
    ''' </summary>
    Function Conferencia_Conta(ByVal MesaCartao As String, ByVal Terminal As String) As Boolean
        Conferencia_Conta = False
        If ComCLS.SubtotalNumeroRetorno(MesaCartao, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior) = False Then
            Exit Function
        Else
            CancelaTudo(Terminal, 0)
            EnviaInputTerminal(Terminal, ComCLS.FrmVenda & ":" & MesaCartao, "Total:" & FormatNumber(ComCLS.Retorno1, 2))
            Conferencia_Conta = True
        End If
    End Function
    ''' <summary>
    ''' Binds the first table of CarregaGridTotal's result to any control through a late-bound
    ''' DataSource. Errors are logged and leave the result False.
    ''' </summary>
    Function CarregaGridTotalLocal(ByVal strConn As String, ByVal Controle As Object, ByVal consulta As String) As Boolean
        Try
            CarregaGridTotalLocal = False
            Controle.DataSource = ComCLS.CarregaGridTotal(strConn, consulta, Configuracoes.Config.TemWEB).Tables(0)
            CarregaGridTotalLocal = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' User 9999 is allowed without a lookup. Otherwise the user's Incluir, Gravar and Excluir
    ''' rights for the screen in the current store are read, and access is granted when a requested
    ''' flag is 1 and the matching right reads True.
    ''' </summary>
    Function ChecaAcesso(ByVal Tela As String, ByVal Usuario As String, ByVal GUID As String, ByVal Inserir As String, ByVal Gravar As String, ByVal Excluir As String) As Boolean
        ChecaAcesso = False
        If Usuario = "9999" Then
            ChecaAcesso = True
            Exit Function
        End If
        If ComCLS.ProcuraCampos("Incluir", "Gravar", "Excluir", "", "", "", "", "", "", "", Configuracoes.Config.ConexaoDados, "Exec FuncionariosAcessoSelect " & Util.Conversoes.Formata_Numerico_Dados(Usuario) & "," & Util.Conversoes.Formata_Texto_Dados(Tela) & "," & ClasseFuncoesGerais.ConfigLoja & ", 'PDV'", False) = False Then
            Exit Function
        End If
        If Inserir = "1" And ComCLS.Retorno1 = "True" Then
            ChecaAcesso = True
        ElseIf Gravar = "1" And ComCLS.Retorno2 = "True" Then
            ChecaAcesso = True
        ElseIf Excluir = "1" And ComCLS.Retorno3 = "True" Then
            ChecaAcesso = True
        Else
            ChecaAcesso = False
        End If
    End Function
    ''' <summary>
    ''' Prints a cancellation slip for the items a terminal sent. The first block repeats the
    ''' enrollment and 9997 removal handling of Lanca_Pedidos and returns when either applies.
    ''' Otherwise the slip is built with the sector printer header, table or card, operator, time,
    ''' one line per product, a signature area and the 997, 998 and 999 lines. It is then written as
    ''' a spool file.
    ''' </summary>
    Function ImprimirCancelamento(ByVal MesaCartao As String, ByVal EntregarMesa As String, ByVal NumeroPratos As Integer, ByVal Terminal As Integer) As Boolean
        Dim IniSetor As String
        Dim cortmeio As String
        Dim Corte As String
        Dim Cliente As String
        Dim Vendedor As String
        Dim Vencimento As String
        Dim CaminhoEImpressaoSessao As String
        Dim Setorcan As String
        Dim t As Integer
        ImprimirCancelamento = False
        Try
            If NumeroPratos = 0 Then 'Encerra sessao de coleta
                EnviaInputTerminal(Terminal, "Digite produtos", ComCLS.FrmVenda & ":" & MesaCartao)
                Exit Function
            End If
            If ComCLS.EntraStatusTerminal(Configuracoes.Config.ConexaoDados, MesaCartao, Terminal) = False Then
                MensagemErro = "EM DIGITACAO   !"
                EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & MesaCartao)
                Exit Function
            End If
            If VerificaTerminalValido(Terminal) = False Then
                If ProcuraAtendente(p_plus(0)) = False Then
                    CancelaTudo(Terminal, 0)
                    EnviaInputTerminal(Terminal, "Erro atendente", "Atend:" & p_plus(0))
                    Exit Function
                End If
                ' Unlike Lanca_Pedidos, a one-item batch is not refused on its own and the
                ' licensed collector count is not checked here.
                If p_plus(1) <> "9998" Then 'Abre Coleta
                    CancelaTudo(Terminal, 0)
                    EnviaInputTerminal(Terminal, "Comanda", "Nao habilitada")
                Else
                    If AdicionaListaComandas(Terminal, p_plus(0), p_qtds(0), p_qtds(1)) = False Then
                        CancelaTudo(Terminal, 0)
                        Exit Function
                    End If
                    CancelaTudo(Terminal, 0)
                    EnviaInputTerminal(Terminal, "Habilitado", "Atend.:" & p_plus(0))
                    AdicionarLista = True
                End If
                Exit Function
            End If
            If p_plus(0) = "9997" Then 'Inativo Coleta
                If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoMDB, "Exec Coletores_Delete " & Util.Conversoes.Formata_Numerico_Dados(Terminal), False) = False Then
                    CancelaTudo(Terminal, 0)
                    EnviaInputTerminal(Terminal, "Erro ao", "desconectar")
                    Exit Function
                End If
                AdicionarLista = True
                EnviaInputTerminal(Terminal, "Comanda", "Desabilitada")
                CancelaTudo(Terminal, 0)
                Exit Function
            End If
        Catch ex As Exception
            CancelaTudo(Terminal, 0)
            MensagemErro = ex.Message
            EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & MesaCartao)
            Exit Function
        End Try
        Try
            If ComCLS.ProcuraCampos1("Setor", Configuracoes.Config.ConexaoMDB, "Exec Coletores_Select " & Util.Conversoes.Formata_Numerico_Dados(Terminal) & ",''") = False Then
                CancelaTudo(Terminal, 0)
            Else
                Setorcan = ComCLS.Retorno1
                CaminhoEImpressaoSessao = "C:\Ms\Comandas\Setores\Setor" & Setorcan & ".ini"
                ' An empty header means the sector's printer ini could not be read. A message box
                ' reports it and nothing is printed.
                IniSetor = ComCLS.MontaCabecalhoArquivoImpressao(CaminhoEImpressaoSessao, "CAIXA", Terminal)
                ComCLS.CarregaFonteImpressao(Configuracoes.Config.ConexaoDadosLocal, "CAIXA", CaminhoEImpressaoSessao, Terminal)
                If IniSetor = "" Then
                    CancelaTudo(Terminal, 0)
                    ComCLS.MontaMsgBox("Erro ao ler arquivo " & CaminhoEImpressaoSessao & " de impressão do ponto: CAIXA", 3, "Erro de impressora")
                Else
                    IniSetor = IniSetor & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Expandido & "   CANCELAMENTO RF  " & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    Cliente = MesaCartao
                    Select Case UCase(ComCLS.FrmVenda)
                        Case "MESA"
                            IniSetor = IniSetor & ComCLS.Expandido & "Mesa: " & Cliente & ComCLS.PulaLinhaImpressao
                        Case "CARTÃO", "CARTAO"
                            IniSetor = IniSetor & ComCLS.Expandido & "Cartao: " & Cliente & ComCLS.PulaLinhaImpressao
                    End Select
                    If ComCLS.ProcuraCampos1("Nome Garçom", Configuracoes.Config.ConexaoMDB, "Exec Coletores_Select " & Util.Conversoes.Formata_Numerico_Dados(Terminal) & ",''") = False Then
                        CancelaTudo(Terminal, 0)
                        Exit Function
                    End If
                    Vendedor = ComCLS.Retorno1
                    IniSetor = IniSetor & ComCLS.Normal & "Operador: " & Vendedor & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & Now & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & "PRODUTO                             QTDE" & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

                    PrecoMaior = 0
                    ParteAtual = ""
                    For t = 0 To NumeroPratos - 1
                        If ProcuraProduto(p_plus(t)) = False Then
                            CancelaTudo(Terminal, 0)
                            MensagemErro = "ERRO PRODUTO!"
                            CancelaTudo(Terminal, 0)
                            Exit Function
                        Else
                            ' Each line is the product name fixed to 33 characters plus the
                            ' quantity fixed to 7, which together fill the 40 columns of the
                            ' separator lines.
                            NomeProduto = Util.Conversoes.Formata_Texto_Fixo(NomeProduto, 33, 1)
                            Vencimento = Util.Conversoes.Formata_Texto_Fixo(p_qtds(t), 7, 3)
                            IniSetor = IniSetor & ComCLS.Normal & NomeProduto & Vencimento & ComCLS.PulaLinhaImpressao
                        End If
                    Next

                    If ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "PedidoEnviado", "1", "c:\ms\misterchefnet\RF.ini") = "1" Then
                        MensagemErro = "Cancel enviado !"
                        EnviaInputTerminal(Terminal, MensagemErro, ComCLS.FrmVenda & ":" & MesaCartao)
                    End If
                    IniSetor = IniSetor & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & "               ASSINATURA               " & ComCLS.PulaLinhaImpressao
                    IniSetor = IniSetor & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    ' The 997 line carries the Avanco value from the ini, 8 when missing. The 998
                    ' line carries the partial-cut characters for the printer model, and the text
                    ' ends with 999.
                    IniSetor = IniSetor & "997" & ClasseFuncoesGerais.CampoLeINI("IMPRESSORA CAIXA", "Avanco", "8", CaminhoEImpressaoSessao) & ComCLS.PulaLinhaImpressao
                    Corte = ComCLS.MontaCorteArquivoImpressao(CaminhoEImpressaoSessao, "CAIXA", Terminal)
                    If Corte = "1" Then
                        If ComCLS.ProcuraCampos1("Corte Parcial", Configuracoes.Config.ConexaoDadosLocal, "ImpressoraCaracteres " & Util.Conversoes.Formata_Texto_Dados(ClasseFuncoesGerais.CampoLeINI("IMPRESSORA CAIXA", "Modelo", "MECAF 402", CaminhoEImpressaoSessao))) = False Then
                            CancelaTudo(Terminal, 0)
                            Exit Function
                        End If
                        cortmeio = ComCLS.Retorno1
                        IniSetor = IniSetor & "998" & cortmeio & ComCLS.PulaLinhaImpressao
                    End If
                    IniSetor = IniSetor & "999"
                    '***********INICIO GERACAO DE ARQUIVO SPOL PARA IMPRESSAO*****************************
                    Dim Impresso As String = Configuracoes.Config.ConsultaNomePC()
                    Dim ImpressoComputador As String = ClasseFuncoesGerais.CampoLeINI("IMPRESSORA CAIXA", "Maquina", Configuracoes.Config.ConsultaNomePC(), CaminhoEImpressaoSessao)
                    ' The file name is the PC name plus the next print number. When the ini names
                    ' this PC, the file goes to the local spool folder; otherwise it goes to the
                    ' Spool share of the named machine.
                    Dim NumeroImpresso As String = ComCLS.ControleImpressaoRetornaNumero(Impresso)
                    Dim DiretorioImpresso As String
                    If Trim(UCase(ImpressoComputador)) = Configuracoes.Config.ConsultaNomePC() Then
                        DiretorioImpresso = "C:\Ms\Spool\" & Impresso & NumeroImpresso & ".txt"
                    Else
                        DiretorioImpresso = "\\" & ImpressoComputador & "\Spool\" & Impresso & NumeroImpresso & ".txt"
                    End If
                    '**************SALVAR BLOCO DE INFORMACOES DA NOTA NO SPOOL se arquivo não existir a função abaixo cria**********
                    If Grava_Arquivo_Texto(DiretorioImpresso, IniSetor) = False Then
                        MensagemErro = "ERRO IMPRESSAO"
                        CancelaTudo(Terminal, 0)
                        Exit Function
                    End If
                    '************************************************************************************************
                    ImprimirCancelamento = True
                    CancelaTudo(Terminal, 0)
                End If
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Shows a card's balance. The card must have been generated and must carry both a client code
    ''' and a store. ConsultaSaldoDisponivel is called with amount 0 and leaves the balance text in
    ''' ComCLS.MENSAGEM_ERRO, which is formatted as a price for the display.
    ''' </summary>
    Function ConferenciaSaldo(ByVal Cartao As String, ByVal Terminal As String) As Boolean
        Dim CodigoClientePWB As String
        Dim Loja As String
        ConferenciaSaldo = False
        Try
            If ComCLS.ProcuraCampos("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", "Limite", "Homem", "Consumação", "Loja Cliente", "", Configuracoes.Config.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & Util.Conversoes.Formata_Numerico_Dados(Cartao), False) = False Then
                EnviaInputTerminal(Terminal, ComCLS.FrmVenda & ":" & Cartao, "Nao gerado!")
                Exit Function
            End If
            CodigoClientePWB = ComCLS.Retorno1
            Loja = ComCLS.Retorno9
            If CodigoClientePWB = "" Or Loja = "" Then
                EnviaInputTerminal(Terminal, ComCLS.FrmVenda & ":" & Cartao, "Nao liberado!")
                Exit Function
            End If
            If ComCLS.ConsultaSaldoDisponivel(Cartao, 0, CodigoClientePWB, Loja, False, False, True, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.Config_Vendas_Valor_Servico, Config.Config_Vendas_Cobrar_Servico) = False Then
                ConferenciaSaldo = False
                Exit Function
            End If
            EnviaInputTerminal(Terminal, ComCLS.FrmVenda & ":" & Cartao, "Saldo: " & ComCLS.FormataPreco(ComCLS.MENSAGEM_ERRO))
            ConferenciaSaldo = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Returns the collector count from Coletores_Total as text, or an empty string when the lookup
    ''' fails or throws. X64 is passed as the second flag.
    ''' </summary>
    Function SelecionaMaximoColetores(ByVal Pocket As Boolean, ByVal X64 As Boolean) As String
        SelecionaMaximoColetores = ""
        Try
            If ComCLS.ProcuraCampos1("Contador", Configuracoes.Config.ConexaoMDB, "Execute Coletores_Total " & Util.Conversoes.Formata_Booelano_Dados(False) & "," & Util.Conversoes.Formata_Booelano_Dados(X64), False) = False Then
                SelecionaMaximoColetores = ""
                Exit Function
            Else
                SelecionaMaximoColetores = ComCLS.Retorno1
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Checks an operator's login and a screen right. Code 9999 is the master user: it is created
    ''' when missing and checked with RetornaMasterPassword. Any other code must exist, and its
    ''' stored password, passed through the security class with mode False, must equal the typed one
    ''' ignoring case. Non-master users then need the right, looked up by profile when InicioMCheff
    ''' is set with no operation, otherwise through ChecaDireitoAcesso with one flag raised.
    ''' </summary>
    Function ChecaInicioPrograma(ByVal FRM As String, ByVal Operador As String, ByVal Password As String, ByVal InicioMCheff As Boolean, ByVal ComandoSQL As String, ByVal Operacao As String) As Boolean
        Dim ArquivoINI As String
        Dim Seguranca As ClasseSegurancaInterna
        Dim Perfil As String
        Dim Incluir As String
        Dim Gravar As String
        Dim Excluir As String
        Dim Visualizar As String
        Try
            ChecaInicioPrograma = False
            Seguranca = New ClasseSegurancaInterna
            If ComCLS.ProcuraCampos("Senha", "Nome Funcionário", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Configuracoes.Config.ConexaoDados, "Execute Funcionarios_Seleciona_Usuario " & Util.Conversoes.Formata_Numerico_Dados(Operador) & "," & ClasseFuncoesGerais.ConfigLoja) = False Then
                If Operador = "9999" Then
                    If ComCLS.UsuarioMasterInsert(ClasseFuncoesGerais.ConfigLoja) = False Then
                        ChecaInicioPrograma = False
                        Exit Function
                    End If
                Else
                    ChecaInicioPrograma = False
                    Exit Function
                End If
            End If
            ' The password comparison ignores case, so abc and ABC match.
            If Operador <> "9999" Then
                If Seguranca.CriptografaMisterChef(ComCLS.Retorno1.Trim, False).ToUpper = Password.ToUpper Then
                Else
                    ChecaInicioPrograma = False
                    Exit Function
                End If
            Else
                If ComCLS.RetornaMasterPassword(Password) Then
                    ComCLS.Retorno2 = "USUARIO MASTER"
                Else
                    ChecaInicioPrograma = False
                    Exit Function
                End If
            End If
            Dim Nome As String = ComCLS.Retorno2.Trim
            'VERIFICA DIREITO NO MENU
            If Operador <> "9999" Then
                Perfil = String.Empty
                Incluir = String.Empty
                Gravar = String.Empty
                Excluir = String.Empty
                Visualizar = String.Empty
                'Conferindo primeiramente se existe grupo para usuario
                If InicioMCheff = True And Operacao = Nothing Then
                    ' In VB, Operacao = Nothing is also True for an empty string. The user's
                    ' profile is used when it is non-zero; otherwise the user's own code is used.
                    If ComCLS.ProcuraCampoBD1("Membro de Perfil", Configuracoes.Config.ConexaoDados, "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & Util.Conversoes.Formata_Numerico_Dados(Operador) & " AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja) = False Then
                        ChecaInicioPrograma = False
                        Exit Function
                    End If
                    If Util.Conversoes.CDbl2(ComCLS.Retorno1) <> 0 Then
                        Perfil = ComCLS.Retorno1
                    Else
                        Perfil = Operador
                    End If
                    If ComCLS.ProcuraCampos1(ComandoSQL, Configuracoes.Config.ConexaoDados, "Execute FuncionariosAcessoSelect " & Util.Conversoes.Formata_Numerico_Dados(Perfil) & "," & Util.Conversoes.Formata_Texto_Dados(FRM) & "," & Util.Conversoes.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & "," & Util.Texto.banco(Configuracoes.Config.MODO_SISTEMA.ToString)) = False Then
                        ChecaInicioPrograma = False
                        Exit Function
                    End If
                Else
                    ' A known operation name sets exactly one of the four flags to 1. An unknown
                    ' name leaves all four empty before ChecaDireitoAcesso.
                    If Operacao = "Incluir" Then
                        Incluir = 1
                        Gravar = 0
                        Excluir = 0
                        Visualizar = 0
                    End If
                    If Operacao = "Gravar" Then
                        Incluir = 0
                        Gravar = 1
                        Excluir = 0
                        Visualizar = 0
                    End If
                    If Operacao = "Excluir" Then
                        Incluir = 0
                        Gravar = 0
                        Excluir = 1
                        Visualizar = 0
                    End If
                    If Operacao = "Visualizar" Then
                        Incluir = 0
                        Gravar = 0
                        Excluir = 0
                        Visualizar = 1
                    End If
                    If ComCLS.ChecaDireitoAcesso(FRM, Operador, 1, Incluir, Gravar, Excluir, Visualizar) = False Then
                        ChecaInicioPrograma = False
                        Exit Function
                    End If
                End If
            End If
            ChecaInicioPrograma = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Função retorna o nome dos já abertos
    ''' </summary>
    ''' <param name="f">Atributo:System.WIndows.Forms.Form</param>
    ''' <param name="Nome">Atributo:String</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Function Findtask(ByRef f As Form, ByRef Nome As String) As Boolean
        ' Walks the window list from the first window at the level of f's window (GetWindow with
        ' 0), moving on with GetWindow with 2. It returns True when any window title equals Nome
        ' exactly.
        Dim Encontradas As Object
        Try
            Findtask = False
            Dim Achou As Object
            Dim Handle_ As Object = Nothing
            Dim Janela As Object
            Dim textlen As Object
            Dim TextoJanela As String

            Handle_ = 0
            Janela = GetWindow(f.Handle.ToInt32, 0)
            Achou = 0
            While Janela <> 0
                Achou = Achou + 1
                textlen = GetWindowTextLength(Janela)
                ' The buffer has one extra character for the terminating NUL, which is why a match
                ' is compared with Nome followed by Chr(0).
                TextoJanela = Space(textlen + 1)
                textlen = GetWindowText(Janela, TextoJanela, textlen + 1)
                If textlen > 0 Then
                    If TextoJanela = Nome & Chr(0) Then
                        Handle_ = Janela
                        Encontradas = Encontradas + 1
                    End If
                End If
                Janela = GetWindow(CInt(Janela), 2)
            End While
            If Handle_ > 0 Then
                Findtask = True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
End Module
