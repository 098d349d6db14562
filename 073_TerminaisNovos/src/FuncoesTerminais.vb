' Holds the shared state and helpers that the terminal sales screens use. INI settings, attendant
' and product lookup results, and licence flags are kept as module-level globals. Callers read
' these globals after a lookup returns True. Hardware actions such as beeps, reading, closing and
' display input are dispatched on ConfigModeloTerminal to the Colleter or Gradual routines.
' ListView helpers treat each row as one terminal. The closing and cancelling routines chain
' ComCLS and Pdv calls in a fixed order and report failures through ComCLS.MENSAGEM_ERRO.
Imports System.Drawing.Printing
Imports System
Imports System.Timers
Imports RalreTix.Models

Partial Module FuncoesTerminais


    ''' INICIO VARIAVEIS DE CONFIGURACAO DO INI
    Public Config_Fechamento As Int16
    Public Config_Transferencia As Int16
    Public Config_Solicita_Conferencia As Int16
    ''' <summary>
    ''' Compared upper-cased by every dispatcher below. Only "COLLETER", "GRADUAL" and "GRADUAL
    ''' TCP/IP" lead to an action, so "PASSO", "TERMOPRINTER" or any other value makes those calls
    ''' do nothing.
    ''' </summary>
    Public ConfigModeloTerminal As String
    Public ConfigSenhaAtendente As Boolean
    Public ConfigPortaHub As Int16
    Public ConfigCanais As Integer
    Public ConfigCanaisInicial As Integer
    Public ConfigCanaisFinal As Integer
    Public ConfigLPTUsada As String
    Public ConfigTimer As String

    'DECLATACAO DE VARIAVEIS DO SISTEMA
    Public ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais
    Public CodigoAtendente As String
    Public NomeAtendente As String
    Public CodigoProduto As String
    ''' <summary>
    ''' Written by both ProcuraProduto and ProcuraObservacao, so a successful observation lookup
    ''' replaces the last product name.
    ''' </summary>
    Public NomeProduto As String
    Public QuantidadeMaximaProduto As String
    Public UnidadeVenda As String
    ''' <summary>
    ''' Holds 1 for a weighable product and 0 otherwise. The lookup's True converts to -1 through
    ''' CInt and is then remapped to 1.
    ''' </summary>
    Public ProdutoPesavel As Integer
    ''' <summary>
    ''' Reset to 0 on each successful product lookup, then filled from the ninth returned field.
    ''' </summary>
    Public ProdutoPromoter As Decimal
    Public CodigoBarras As String
    Public QuantidadeBarras As String
    Public MensagemErro As String
    Public ArmazenaCobrarServico As Boolean
    Public ProdutoMenorIdade As Boolean
    Public ProdutoPreco As String
    Public ConfigTempoLimpa As Integer

    Public Nullo As String = ""
    Public DigitoMaximoMesaArz As Integer
    Public CompletaDigitoMesaArz As Integer

    Private RetornoSeguranca As String
    Private DataAtualSeguranca As String

    '    DECLARACOES DE CONTROLES LICENCIAMENTO
    Public Abriu As Boolean = False
    Public UsarECF As New TorneVan.ClassesFiscais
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
    Public Licenca_RF As Integer
    Public Licenca_Pocket As Integer
    Public Licenca_Multilojas As Boolean
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_DiretorioSite As String
    Public Licenca_Promo As Boolean
    Public Licenca_VersaoLiberada As String
    Public Licenca_Revenda As Boolean
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 51 elements, indices 0 to 50.
    ''' </summary>
    Public Banco_Dados_Atualizacao(50) As Dados
    ''' <summary>
    ''' The interval is 10000 ms (10 s). A Timers.Timer raises Elapsed only after it is started.
    ''' </summary>
    Private Timer3 As New Timers.Timer(10000)

    Public Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Short) As Short
    ''' <summary>
    ''' The ANSI entry point copies at most cch - 1 characters into lpString, so the caller must
    ''' pass a string already sized to cch.
    ''' </summary>
    Public Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Public Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As Integer) As Integer
    Public Declare Function GetActiveWindow Lib "user32" () As Short
    Public Declare Function SetFocus Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function SetActiveWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Clears the terminal's row, cancels its open items, then deletes the terminal's status
    ''' number. An error stops the remaining steps and leaves its message in ComCLS.MENSAGEM_ERRO.
    ''' </summary>
    Public Function CancelaTudo(ByRef Lista As ListView, ByRef Terminal As Short) As Object
        Try
            LimpaTudo(Lista, Terminal)
            ' Its Boolean result is not checked here, so StatusNumeroDelete still runs when
            ' cancellation returns False without throwing.
            CancelaNaoEncerrado(Lista, Terminal)
            ComCLS.StatusNumeroDelete(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, CStr(0), CStr(Terminal), ComCLS.FrmVenda, False, False)
        Catch ex As Exception
            ComCLS.MENSAGEM_ERRO = ex.Message
        End Try
        ' Always Nothing; a caller can only detect failure by inspecting ComCLS.MENSAGEM_ERRO.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True only when the F8 cancel succeeds and, if applicable, the happy-hour discount
    ''' recalculates. An exception is swallowed and leaves the result False with no message set.
    ''' </summary>
    Public Function CancelaNaoEncerrado(ByVal Lista As Object, ByRef Terminal As Short) As Boolean
        Dim Cartao As String
        Try
            If Not ClassesMisterChefNet.Pdv.Pdv.ProdutoCanceloF8(CStr(0), CStr(Terminal), ComCLS) Then
                Exit Function
            End If
            ' The terminal number is used directly as the row index, and column 2 holds the card.
            ' LeLista returns "" for a missing row or column, which skips the discount step.
            Cartao = LeLista(Lista, Terminal, 2)
            If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Happy_Hour And Cartao <> "" Then
                If Not ComCLS.HappyCalculaDesconto(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Cartao, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) Then
                    Exit Function
                End If
            End If
            CancelaNaoEncerrado = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Closes a table or order in this order: print check, monitor, order printing, Pdv close,
    ''' optional conference, status deletion. The first failing step sets its fixed message and
    ''' returns False, so the later steps never run.
    ''' </summary>
    Public Function EncerraRegistros(ByRef Terminal As Short, ByVal arzMesa As String, ByVal EntregarMesa As String) As Boolean
        Try
            ComCLS.ConfigTipo = ComCLS.FrmVenda
            ' Reset so the caller sees only errors from this call. An exception stores its message
            ' here while still returning False.
            ComCLS.MENSAGEM_ERRO = ""
            ' The three print and monitor steps run only when ComPrint is set; otherwise the flow
            ' goes straight to EncerrarPedido.
            If ComCLS.ComPrint Then
                If Not ComCLS.ValidaImpressoBoqueta(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, arzMesa, CStr(Terminal), "Rot: Bqt", ComCLS.FrmVenda, "C:\Ms\Misterchefnet\Terminais.ini", False, "", Nothing, "", "", "", "", "", "", "", False) Then
                    ComCLS.MENSAGEM_ERRO = "ERRO IMPRESSAO !"
                    Exit Function
                End If
                If Not ComCLS.ScreenViewImpresso(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, arzMesa, CStr(Terminal), ComCLS.FrmVenda, False, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, CStr(0), EntregarMesa, CStr(0), False, "") Then
                    ComCLS.MENSAGEM_ERRO = "ERRO MONITOR !"
                    Exit Function
                End If
                If Not ComCLS.ImprimirPedidos(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Rot: 5", arzMesa, CStr(Terminal), ComCLS.FrmVenda, "C:\Ms\Misterchefnet\Terminais.ini", ClassesMisterChefNet.Configuracoes.Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, False, "") Then
                    ComCLS.MENSAGEM_ERRO = "ERRO IMPRESSAO !"
                    Exit Function
                End If
            End If
            If Not ClassesMisterChefNet.Pdv.Pdv.EncerrarPedido(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, arzMesa, CStr(Terminal)) Then
                ComCLS.MENSAGEM_ERRO = "ERRO FINALIZACAO"
                Exit Function
            End If
            ' Conference is skipped when ConfigEstado is "SC" or comTempECF is set.
            If ClassesMisterChefNet.Configuracoes.Config.ConfigEstado <> "SC" And Not ComCLS.comTempECF Then
                ' The INI default "0" means a missing key disables conference for this terminal.
                If ComCLS.CampoRetornoINI("OPERACOES TERMINAL " & CStr(Terminal), "Conferencia Finalizacao", "0", "C:\Ms\Misterchefnet\Terminais.ini") <> "0" Then
                    If Not ComCLS.ConferenciaFinalizacaoMT(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, arzMesa, ComCLS.FrmVenda, "Caixa", "C:\Ms\Misterchefnet\Terminais.ini", Nothing, "TERMINAL " & CStr(Terminal), CStr(Terminal), Nothing, ClassesMisterChefNet.Configuracoes.Config.ConfigEstado, False) Then
                        ComCLS.MENSAGEM_ERRO = "ERRO CONFERENCIA"
                        Exit Function
                    End If
                End If
            End If
            ' Runs last, so any earlier failure leaves the terminal's status number in place.
            If Not ComCLS.StatusNumeroDelete(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "0", CStr(Terminal), ComCLS.FrmVenda, False, False) Then
                ComCLS.MENSAGEM_ERRO = "ERRO STATUS !"
                Exit Function
            End If
            EncerraRegistros = True
        Catch ex As Exception
            ComCLS.MENSAGEM_ERRO = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Clears NomeAtendente first, so a failed lookup leaves it "". The code and the store are both
    ''' passed through crtNumero before being concatenated into the procedure call.
    ''' </summary>
    Public Function ProcuraAtendente(ByRef Codigo As String) As Boolean
        Dim Retorno As Boolean = False
        NomeAtendente = ""
        If ComCLS.ProcuraCampos1("Nome Funcionário", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Funcionario_Seleciona_Nome " & Util.Conversoes.Converters.crtNumero(Codigo) & "," & Util.Conversoes.Converters.crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False) Then
            NomeAtendente = ComCLS.Retorno1
            Retorno = True
        End If
        Return Retorno
    End Function

    ''' <summary>
    ''' Returns "" when nothing is found, and NomeProduto keeps its previous value in that case.
    ''' </summary>
    Public Function ProcuraObservacao(ByRef Codigo As String) As String
        Dim Retorno As String = ""
        If ComCLS.ProcuraCampos1("Observação", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Observacoes_Filtra_Grade_Numerico 'Código Observação'," & Util.Conversoes.Converters.Formata_Texto_Dados(Codigo), False) Then
            NomeProduto = ComCLS.Retorno1
            Retorno = ComCLS.Retorno1
        End If
        Return Retorno
    End Function

    ''' <summary>
    ''' Accepts only whole-number codes. For example, "12.5" fails because Int gives 12, which is
    ''' not 12.5, while "12" passes. A failed lookup or an exception returns False and leaves the
    ''' product globals unchanged.
    ''' </summary>
    Public Function ProcuraProduto(ByRef Codigo As String) As Boolean
        Try
            If Not IsNumeric(Codigo) Then
                Exit Function
            End If
            If Int(Codigo) <> CDbl(Codigo) Then
                Exit Function
            End If
            ' The fields map by position: Retorno1 is the name, 2 pesável, 3 max quantity, 5
            ' price, 7 unit, 8 service charge, 9 credits and 10 the minor-age flag.
            If Not ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Unidade", "Cobrar Serviço", "Créditos", "Menor de Idade", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & Util.Conversoes.Converters.Formata_Texto_Dados(Codigo) & "," & Util.Conversoes.Converters.crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False) Then
                ProcuraProduto = False
                Exit Function
            End If
            ProdutoPromoter = 0
            NomeProduto = ComCLS.Retorno1
            ProdutoPesavel = CInt(Util.Conversoes.Converters.CBool2(ComCLS.Retorno2))
            If ProdutoPesavel = -1 Then
                ProdutoPesavel = 1
            End If
            QuantidadeMaximaProduto = ComCLS.Retorno3
            UnidadeVenda = ComCLS.Retorno7
            ArmazenaCobrarServico = Util.Conversoes.Converters.CBool2(ComCLS.Retorno8)
            ProdutoPromoter = CDec(Util.Conversoes.Converters.CDbl2(ComCLS.Retorno9))
            ProdutoMenorIdade = Util.Conversoes.Converters.CBool2(ComCLS.Retorno10)
            ProdutoPreco = ComCLS.Retorno5
            ProcuraProduto = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' An exception returns the default 0.
    ''' </summary>
    Public Function ProcuraPreco(ByRef Codigo As String) As Double
        Try
            ' The lookup's result is not checked; the price is taken from ComCLS.Retorno1 as it
            ' stands afterwards.
            ComCLS.ProcuraCampos1("Preço Venda", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda  " & Util.Conversoes.Converters.crtNumero(Codigo) & "," & Util.Conversoes.Converters.Formata_Texto_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False)
            ' Rounds to two decimals through FormatNumber and back. For example, 3.456 becomes
            ' "3.46" and then 3.46 under the current culture.
            ProcuraPreco = CDbl(FormatNumber(Util.Conversoes.Converters.CDbl2(ComCLS.Retorno1), 2))
        Catch ex As Exception
        End Try
    End Function

    Public Function ProcuraMesaAgrupada(ByRef mesa As String) As String
        Return ComCLS.ValidaNumeroAgrupada(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, mesa)
    End Function

    Public Function ProcuraMaximoContador(ByRef mesa As String) As String
        Return ComCLS.ValidaContadorMaximo(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, mesa)
    End Function

    Public Function ProcuraMesaFechada(ByRef mesa As String) As Boolean
        Return ComCLS.ValidaNumeroFechado(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, mesa)
    End Function

    ''' <summary>
    ''' Reports a table as present when ValidaContadorMaximo's value converts to a non-zero number.
    ''' For example, "0" gives False and "3" gives True.
    ''' </summary>
    Public Function ProcuraMesa(ByRef mesa As String, ByRef Encerrado As Boolean) As Boolean
        Dim Retorno As Boolean = True
        Dim Contador As String = ProcuraMaximoContador(mesa)
        If Util.Conversoes.Converters.CDbl2(Contador) = 0 Then
            Retorno = False
        End If
        Return Retorno
    End Function

    ''' <summary>
    ''' Only the Colleter model emits a beep; the other models do nothing. The function always
    ''' returns Nothing.
    ''' </summary>
    Public Function EnviaBeep(ByRef Hub As Short, ByRef terminal As Short, ByRef Bips As Short) As Object
        Select Case UCase(ConfigModeloTerminal)
            Case "COLLETER"
                FuncoesColleter.EnviaBeepColleter(Hub, terminal, Bips)
            Case "GRADUAL", "GRADUAL TCP/IP"
            Case "PASSO"
            Case "TERMOPRINTER"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Routes the periodic read of all terminals to the model-specific routine, which receives both
    ''' lists as given.
    ''' </summary>
    Public Function LeituraTerminais(ByRef Lista As ListView, ByRef Lista2 As Object) As Object
        Select Case UCase(ConfigModeloTerminal)
            Case "COLLETER"
                FuncoesColleter.LeituraTerminaisColleter(Lista, Lista2)
            Case "GRADUAL", "GRADUAL TCP/IP"
                FuncoesGradual.LeituraTerminaisGradual(Lista, Lista2)
            Case "PASSO"
            Case "TERMOPRINTER"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Pads the row with "Aff" subitems until index coluna exists. For example, with 3 subitems and
    ''' coluna 5 the loop runs for 0 to 2, adding 3, so index 5 becomes valid. When coluna is
    ''' already below Count the loop end is negative and nothing is added.
    ''' </summary>
    Private Function GetReadListViewItem(ByRef Lista As ListView, ByRef linha As Short, ByRef coluna As Short) As ListViewItem
        Dim Item As ListViewItem = Lista.Items(linha)
        For Indice As Integer = 0 To coluna - Item.SubItems.Count
            Item.SubItems.Add("Aff")
        Next
        Return Item
    End Function

    ''' <summary>
    ''' Replaces the cell and sets the row icon. Omitting Icone resets the icon to 0 on every write.
    ''' An exception, such as a row index out of range, returns False.
    ''' </summary>
    Public Function EscreveLista(ByRef Lista As ListView, ByRef linha As Short, ByRef coluna As Short, ByRef Conteudo As String, Optional ByRef Icone As Short = 0) As Boolean
        Try
            Dim Item As ListViewItem = GetReadListViewItem(Lista, linha, coluna)
            ' Subitem 0 is the item's own text, so coluna 0 overwrites the first column.
            Item.SubItems(coluna) = New ListViewItem.ListViewSubItem(Item, Conteudo)
            Item.ImageIndex = Icone
            EscreveLista = True
        Catch ex As Exception
            EscreveLista = False
        End Try
    End Function

    ''' <summary>
    ''' Matches the terminal number against the numeric value of each row's first column. A
    ''' non-numeric terminal makes CDbl throw, which is caught and returns False.
    ''' </summary>
    Public Function ProcuraTerminalLista(ByRef Lista As ListView, ByRef terminal As String) As Boolean
        Dim Indice As Object
        Try
            ProcuraTerminalLista = False
            For Indice = 0 To Lista.Items.Count - 1
                If Util.Conversoes.Converters.CDbl2(CStr(Lista.Items(Indice).Text)) = CDbl(terminal) Then
                    ProcuraTerminalLista = True
                    Exit Function
                End If
            Next
        Catch ex As Exception
            ProcuraTerminalLista = False
        End Try
    End Function

    ''' <summary>
    ''' Returns "" when the row or column does not exist, instead of throwing.
    ''' </summary>
    Public Function LeLista(ByRef Lista As ListView, ByRef linha As Short, ByRef coluna As Short) As String
        Try
            LeLista = ""
            LeLista = Lista.Items(linha).SubItems(coluna).Text
        Catch ex As Exception
            LeLista = ""
        End Try
    End Function

    Public Function EncerraTerminais(ByRef Porta As Short, ByRef Lista As ListView) As Object
        Select Case UCase(ConfigModeloTerminal)
            Case "COLLETER"
                ' Converts the one-based port to the zero-based index the model routine expects;
                ' for example, port 1 becomes 0.
                FuncoesColleter.EncerraTerminalColleter(Porta - 1, Lista)
            Case "GRADUAL", "GRADUAL TCP/IP"
                FuncoesGradual.EncerraTerminalGradual(Porta - 1, Lista)
            Case "PASSO"
            Case "TERMOPRINTER"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Colleter uses the hub, input type, size, keyboard and serial parameters. Gradual instead
    ''' uses InverterLinha, Lista, LimparCampo and ColunaTela. The function returns False whatever
    ''' happens.
    ''' </summary>
    Public Function EnviaInputTerminal(ByVal InverterLinha As Integer, ByVal Lista As Object, ByVal LimparCampo As Integer, ByVal ColunaTela As Integer, ByRef Hub As Short, ByRef terminal As Short, ByRef Limpa As Short, ByRef linha As Short, ByRef coluna As Short, ByRef Texto As String, ByRef tipoinput As Short, ByRef tamanhoinput As Short, ByRef funcoesteclado As String, Optional ByRef funcaoserial As Short = 0, Optional ByRef TorreSerial As Short = 0, Optional ByRef Bips As Short = 0, Optional ByVal Senha As Integer = 0) As Boolean
        Select Case UCase(ConfigModeloTerminal)
            Case "COLLETER"
                FuncoesColleter.EnviaInputColleter(Hub, terminal, Limpa, linha, coluna, Texto, tipoinput, tamanhoinput, funcoesteclado, funcaoserial, TorreSerial, Bips, Senha)
            Case "GRADUAL", "GRADUAL TCP/IP"
                ' CShort throws OverflowException for LimparCampo or ColunaTela values above
                ' 32767.
                FuncoesGradual.EnviaDisplay(InverterLinha, Lista, CShort(LimparCampo), CShort(ColunaTela), Limpa, linha, coluna, terminal, Texto, funcaoserial)
            Case "PASSO"
            Case "TERMOPRINTER"
        End Select
        Return False
    End Function
End Module
