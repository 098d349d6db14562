' Gathers cashier-side helpers. Most Tela functions ask for a confirmation, a TelaPassword check,
' or both. They then open a modal form or call a ComCLS routine and report the outcome to the
' caller as a Boolean. Several results come back through shared state rather than from the form
' itself: CaixaAbriuOk, TrocouConsumacao, Config.ClienteNumeroCFG and ComCLS.VarContaDestino are
' read after ShowDialog returns. The remaining routines fill ListView rows, turn fraction strings
' into decimal text, read a whole text file, fire the cash drawer and write idle text to the
' customer display, choosing the path by configured peripheral model names. Errors are either
' shown and logged through MontaMsgErro and MontaInsertErro or only shown in a MsgBox, depending
' on the routine.
Imports System
Imports System.IO
Imports TorneVan
Imports MisterNetECF.Interop.SweMFD
Imports TalraRel.OrcamentoVenda
Imports System.Data.SqlClient
Imports System.Math
Imports EmissorEletronico
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports Xceed.Chart.Core.TypeConverters
Imports IntegracaoSocioTorcedor
Imports System.Web.Script.Serialization
Imports System.Security.AccessControl
Imports ClassesMisterChefNet.MovimentoTO
Imports Util.Conversoes.Converters

Partial Module FuncoesDados

    ''' <summary>
    ''' Cleared by TelaAbreCaixa before the opening form is shown and read after it closes; only
    ''' something running while the form is open can turn the result True.
    ''' </summary>
    Public CaixaAbriuOk As Boolean
    ''' <summary>
    ''' Read by TelaMudaLimiteConsumacao after its change form closes. This file only reads it, so
    ''' its value is whatever the form or earlier code left there.
    ''' </summary>
    Public TrocouConsumacao As Boolean

#Region "Tela de Retirada de Caixa"
    ''' <summary>
    ''' Returns True once the withdrawal form has been shown after the password check for the
    ''' Incluir action passes. It returns False when the check fails or when an exception occurs;
    ''' that exception is only shown in a MsgBox, not logged.
    ''' </summary>
    Public Function TelaRetiradaCaixa() As Boolean
        TelaRetiradaCaixa = False
        Dim acessoPermitido As Boolean
        Try
            acessoPermitido = TelaPassword(False, "RETIRADA DE CAIXA", "Incluir", True)
            If acessoPermitido <> True Then
                Return False
                Exit Function
            End If
            Dim frm As New FRM_Retirada_Caixa
            frm.ShowDialog()
            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
#End Region


#Region "Recebe Valor Fracionado e retorna o valor decimal"
    ''' <summary>
    ''' Maps a fixed set of fraction strings to decimal text with a comma as separator. Any other
    ''' input comes back unchanged, e.g. "2" returns "2" and "1/5" returns "1/5". The result is
    ''' text, so callers still have to parse it.
    ''' </summary>
    Public Function ConverteFracaoDecimal(ByVal ValorFracionado As String, ByVal ArredondarUmTerco As Boolean) As String
        ConverteFracaoDecimal = ""
        Try
            Select Case ValorFracionado
                Case "1/2"
                    ConverteFracaoDecimal = "0,5"
                Case "1/3"
                    ' The flag chooses between two three-decimal values for one third: three times
                    ' 0,334 gives 1,002, while three times 0,333 gives 0,999.
                    If ArredondarUmTerco Then
                        ConverteFracaoDecimal = "0,334"
                    Else
                        ConverteFracaoDecimal = "0,333"
                    End If
                Case "1/4"
                    ConverteFracaoDecimal = "0,25"
                ' Two thirds has no rounding option and is always returned as 0,666.
                Case "2/3"
                    ConverteFracaoDecimal = "0,666"
                Case "3/4"
                    ConverteFracaoDecimal = "0,75"
                Case Else
                    ConverteFracaoDecimal = ValorFracionado
            End Select
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Preenche Listview de Produtos Fracionados"
    ''' <summary>
    ''' Appends one row of eight columns (the code plus seven subitems), then scrolls to the new
    ''' last row and selects it. Returns True only when every step finishes without an exception.
    ''' </summary>
    Public Function PreencheListaFracionados(ByVal Controle As ListView, _
                                             ByVal Codigo As String, _
                                             ByVal Nome As String, _
                                             ByVal QtdeDecimal As String, _
                                             ByVal QtdeFracionada As String, _
                                             ByVal Preco As String, ByVal Obs As String) As Boolean
        PreencheListaFracionados = False
        Try
            Dim itm As ListViewItem
            itm = New ListViewItem(Codigo, 0)
            itm.SubItems.Add(Nome)                                      'SubItem1: Nome
            itm.SubItems.Add(QtdeDecimal)                               'SubItem2: Qtd Decimal
            itm.SubItems.Add(QtdeFracionada)                            'SubItem3: Qtd Fracionada
            ' A blank price stays blank in the visible price column instead of being passed to
            ' FormataPreco.
            If Preco <> "" Then
                itm.SubItems.Add(FormataPreco(Preco))                       'SubItem4: Preco
            Else
                itm.SubItems.Add(Preco)
            End If
            ' The line total is quantity times price before formatting, e.g. a quantity of 0.5 and
            ' a price of 20 give 10.
            itm.SubItems.Add(FormataPreco(CDbl2(QtdeDecimal) * CDbl2(Preco)))  'SubItem5: total
            itm.SubItems.Add(Obs)                                       'SubItem6: Obs
            ' The hidden price column always goes through FormataPreco, so it is formatted even
            ' when the visible column above was left blank.
            itm.SubItems.Add(FormataPreco(CDbl2(Preco)))                'SubItem7: Preco escondido
            Controle.Items.Add(itm)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items(Controle.Items.Count - 1).Selected = True
            PreencheListaFracionados = True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela de Gerar Cartões"
    ''' <summary>
    ''' Opens the card-generation form only after the password check for Visualizar passes. Failures
    ''' are both shown and logged, and the result stays False.
    ''' </summary>
    Public Function TelaIntervaloCartao() As Boolean
        TelaIntervaloCartao = False
        Try
            Dim frmPwd As Boolean
            frmPwd = TelaPassword(False, "GERAR CARTÕES", "Visualizar", True)
            If frmPwd <> True Then
                Return False
                Exit Function
            End If
            Dim frm As New FRM_Gerar_Cartoes
            frm.ShowDialog()
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela de Configuração da portaria"
    ''' <summary>
    ''' Both calls go through the form's type name. ShowDialog is an instance method, so the VB
    ''' default instance is the one shown. On an exception the function ends without a Return and
    ''' yields the Boolean default, False.
    ''' </summary>
    Public Function TelaPortaria() As Boolean
        Try
            FRM_Cadastro_Portaria.FrmLayout()
            FRM_Cadastro_Portaria.ShowDialog()
            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
#End Region

#Region "Adiciona Item a Lista de Cartões Bloqueados"
    ''' <summary>
    ''' Adds the card number as a single-column row and selects it. Existing rows are not checked,
    ''' so the same card can appear twice.
    ''' </summary>
    Public Function AdicionaListaBloqueado(ByVal Controle As ListView, ByVal Cartao As String) As Boolean
        AdicionaListaBloqueado = False
        Try
            Dim itm As ListViewItem
            itm = New ListViewItem(Cartao, 0)
            Controle.Items.Add(itm)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items(Controle.Items.Count - 1).Selected = True
            AdicionaListaBloqueado = True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela de Pesquisa de Cliente"
    ''' <summary>
    ''' Seeds the search form with the starting code, store, card flag, CPF and CNPJ. Success is
    ''' then judged only by Config.ClienteNumeroCFG being non-empty after the dialog closes, not by
    ''' anything the form returns.
    ''' </summary>
    Public Function TelaPesquisaCliente(ByVal Codigo As String, ByVal Loja As String, ByVal Cartao As Boolean, Optional ByVal CPF As String = "", Optional ByVal CNPJ As String = "") As Boolean
        TelaPesquisaCliente = False
        Try
            Dim Frm As New FRM_Pagamento_Pesquisa_Cliente
            Frm.ProcuraCartaoArz = Cartao
            Frm.CodigoInicioArz = Codigo
            Frm.LojaInicioArz = Loja
            Frm.CPFArz = CPF
            Frm.CNPJArz = CNPJ
            Frm.ShowDialog()
            If ClassesMisterChefNet.Configuracoes.Config.ClienteNumeroCFG <> "" Then
                Return True
            Else
                Return False
            End If
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela de Eliminar Cadastro do Cartão"
    ''' <summary>
    ''' Runs three gates in order: a Yes/No prompt, the EXCLUIR CARTÃO password check, then
    ''' ComCLS.EliminaCartao with the local and main connection strings and the TemWEB flag. False
    ''' from any gate ends the function with False.
    ''' </summary>
    Public Function TelaEliminaCartao(ByVal NºCartao As String) As Boolean
        TelaEliminaCartao = False
        Dim Msg As String
        Dim resp As String
        Msg = "Deseja excluir o cartão " & NºCartao & " ?"
        Try
            resp = MontaMsgBox(Msg, 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            ' Only an explicit No stops here; any other answer moves on to the password check.
            If resp = vbNo Then Return False : Exit Function
            Dim frmPwd As Boolean
            frmPwd = TelaPassword(False, "EXCLUIR CARTÃO", "Visualizar", True)
            If frmPwd <> True Then
                Return False
                Exit Function
            End If
            Dim frm As Boolean
            frm = ComCLS.EliminaCartao(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, NºCartao, ClassesMisterChefNet.Configuracoes.Config.TemWEB)
            If frm = False Then
                Return False
                Exit Function
            End If
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela de Bloqueio do Cartão"
    ''' <summary>
    ''' Pre-fills the block form's card box with the given number. True only means the form was
    ''' shown and closed, not that the card was blocked.
    ''' </summary>
    Public Function TelaBloquearCartao(ByVal NºCartao As String) As Boolean
        TelaBloquearCartao = False
        Dim frmPwd As Boolean
        Try
            frmPwd = TelaPassword(False, "BLOQUEIO DE CARTÕES", "Gravar", True)
            If frmPwd <> True Then
                Return False
                Exit Function
            End If
            Dim frm As New FRM_Bloqueio2
            frm.txtNCartao.Text = NºCartao
            frm.ShowDialog()
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela para Cobrar Multa no Desbloqueio"
    Public Function CobrarMultaCartao() As Boolean
        CobrarMultaCartao = False
        Try
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function

#End Region

#Region "Tela de Mudar o Limite de Consumação"
    ''' <summary>
    ''' Limite picks between the credit-limit branch and the consumption branch. Each branch has its
    ''' own confirmation text and password action name, and sets a different TelaLimite value on the
    ''' shared change form.
    ''' </summary>
    Public Function TelaMudaLimiteConsumacao(ByVal NumeroCartao As String, ByVal Limite As Boolean) As Boolean
        TelaMudaLimiteConsumacao = False
        Dim frmPwd As Boolean
        Try
            Dim frm As New FRM_Muda_Consumacao
            If Limite Then
                'Limite de Credito
                If MsgBox("Mudar o valor do limite do cartão " & NumeroCartao & " ?", vbQuestion + vbYesNo, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then Return False : Exit Function
                frmPwd = TelaPassword(False, "MUDAR LIMITE", "Gravar", True)
                If frmPwd <> True Then
                    Return False
                    Exit Function
                Else
                    frm.TelaLimite = True
                End If
            Else
                'consumacao
                If MsgBox("Mudar o valor da consumação do cartão " & NumeroCartao & " ?", vbQuestion + vbYesNo, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then Return False : Exit Function
                frmPwd = TelaPassword(False, "MUDAR CONSUMAÇÃO", "Gravar", True)
                If frmPwd <> True Then
                    Return False
                    Exit Function
                Else
                    frm.TelaLimite = False
                End If
            End If
            ' The form is created before the prompts, but it only receives the card number and is
            ' shown once both gates have passed.
            frm.arzCartao = NumeroCartao
            frm.ShowDialog()
            ' The result depends only on TrocouConsumacao as it stands after the dialog closes.
            If TrocouConsumacao = True Then
                Return True
            Else
                Return False
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela de Tirar Consumação Pré-Cadastrada"
    ''' <summary>
    ''' Uses ConexaoFuncoesDados instead of the Config connection pair used by the card-deletion and
    ''' sex-change routines. It passes False as the third argument of TirarConsumacao.
    ''' </summary>
    Public Function TelaTiraConsumacao(ByVal nCartao As String) As Boolean
        TelaTiraConsumacao = False
        Dim Msg As String
        Dim resp As String
        Msg = "Tirar consumação do cartão " & nCartao & " ?"
        Dim frmPwd As Boolean
        Try
            resp = MontaMsgBox(Msg, 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            If resp = vbNo Then Return False : Exit Function
            frmPwd = TelaPassword(False, "TIRAR CONSUMAÇÃO", "Gravar", True)
            If frmPwd <> True Then
                Return False
                Exit Function
            End If
            If ComCLS.TirarConsumacao(ConexaoFuncoesDados, nCartao, False) = False Then
                Return False
                Exit Function
            End If
            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela de Mudar o Sexo do Cliente Cartao"
    ''' <summary>
    ''' Runs a confirmation, then the MUDAR SEXO password check, then ComCLS.CartaoTrocaSexo with
    ''' the local and main connections. That call's Boolean becomes this function's result.
    ''' </summary>
    Public Function TelaMudaSexo(ByVal NumeroCartao As String) As Boolean
        TelaMudaSexo = False
        Dim frmPwd As Boolean
        Dim ResultadoCartao As ClassesMisterChefNet.CartaoTO
        Try
            If MsgBox("Trocar o sexo do cartão " & NumeroCartao & " ?", vbQuestion + vbYesNo, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then Return False : Exit Function
            frmPwd = TelaPassword(False, "MUDAR SEXO", "Gravar", True)
            If frmPwd <> True Then
                Return False
                Exit Function
            End If
            If ComCLS.CartaoTrocaSexo(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, NumeroCartao) Then
                Return True
            Else
                Return False
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
#End Region

#Region "Le texto completo de um arquivo Texto"
    ''' <summary>
    ''' Returns the whole file as one string, or an empty string on any failure such as a missing
    ''' file, so callers cannot tell an empty file from an unreadable one. The Finally block closes
    ''' the reader on both paths. Leitor is still Nothing when the constructor itself threw, hence
    ''' the check.
    ''' </summary>
    Public Function Le_Arquivo_Texto_Completo(ByVal Arquivo As String) As String
        Dim Leitor As StreamReader = Nothing
        Try
            Leitor = New StreamReader(Arquivo)
            Le_Arquivo_Texto_Completo = Leitor.ReadToEnd
        Catch Ex As Exception
            Le_Arquivo_Texto_Completo = ""
        Finally
            If Leitor IsNot Nothing Then
                Leitor.Close()
            End If
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Has no explicit initial value, so an exception after logging returns the Boolean default,
    ''' False.
    ''' </summary>
    Public Function TelaProcuraCartoesPagos() As Boolean
        Try
            Dim frm As New FRM_Procura_Cartoes_Pagos
            frm.ShowDialog()
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function

#Region "Tela de Conciliação de Caixa"
    ''' <summary>
    ''' True only means the reconciliation form was shown and closed; what happened inside it is not
    ''' reported here.
    ''' </summary>
    Public Function TelaConciliacaoCaixa() As Boolean
        TelaConciliacaoCaixa = False
        Try
            Dim Frm As New FRM_Conciliacao_Caixa
            Frm.ShowDialog()
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

    Public Function Atualiza_Configuracoes()

    End Function

#Region "Gaveta de Dinheiro"
    ''' <summary>
    ''' Does nothing unless a drawer model is configured. Otherwise the upper-cased model name picks
    ''' the route: some models go through UsarECF.AbreGavetaECF with a mapped name, others get a raw
    ''' command written twice to the configured port, and one route uses the non-fiscal printer
    ''' class.
    ''' </summary>
    Public Function GavetaDinheito(Optional ByVal Usuario As Boolean = False) As Boolean
        GavetaDinheito = False
        Dim Porta As String
        Dim IP As String
        Try
            If Trim(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_Gaveta) <> "" Then
                ' A password is asked only when the call is made for a user and the configuration
                ' requires it. A refused password returns True without opening the drawer, so
                ' callers see the same result as a successful opening.
                If Usuario Then
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Senha_Abertura_Gaveta Then
                        If TelaPassword(False, "ABERTURA GAVETA", "Visualizar", True) Then
                            Application.DoEvents()
                        Else
                            Return True
                        End If
                    End If
                End If
                ' The port comes from the IMPRESSORA CAIXA section of the fixed INI file,
                ' defaulting to COM1. It is read before the model is examined, even for models
                ' that never use it.
                Porta = ComCLS.ReadConfig("IMPRESSORA CAIXA", "Porta", "COM1", "C:\ms\misterchefnet\misterchefnet.ini")
                ' A configured model that matches no case below sends nothing, and the function
                ' still returns True.
                Select Case UCase(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_Gaveta)
                    Case "G-ECF"
                        ' Only this case forwards the Usuario flag; every other AbreGavetaECF call
                        ' passes False.
                        UsarECF.AbreGavetaECF("G-ECF", Usuario)
                    Case "EPSON FISCAL"
                        UsarECF.AbreGavetaECF("EPSON", False)
                    Case "SWEDA MFD"
                        UsarECF.AbreGavetaECF("SWEDA MFD", False)
                    Case "DARUMA FISCAL"
                        UsarECF.AbreGavetaECF("DARUMA 345", False)
                    Case "BEMATECH FISCAL"
                        UsarECF.AbreGavetaECF("BEMATECH MP20", False)
                    Case "ELGIN WIND", "ELGIN THEA"
                        GalreVia.HardwareCommunicator.WriteOnHardwareTwice(Chr(27) & "p0", Porta)
                    Case "BEMATECH NAO FISCAL"
                        ' When the port setting reads ETH, ignoring case, this model switches to a
                        ' network connection. Its address comes from the same INI section; the
                        ' port is opened, the command sent, and the port closed again.
                        If Porta.Equals("ETH", StringComparison.CurrentCultureIgnoreCase) = True Then
                            IP = ComCLS.ReadConfig("IMPRESSORA CAIXA", "IP", "", "C:\ms\misterchefnet\misterchefnet.ini")
                            ClassesMisterChefNet.ImpressoraNaoFiscal.Abre_Porta_Bematech(IP, "0", True)
                            Dim Comando As String = Chr(27) & "v" & Chr(140)
                            ClassesMisterChefNet.ImpressoraNaoFiscal.ComandoTX(Comando, (Chr(27) & "v" & Chr(140)).Length)
                            ClassesMisterChefNet.ImpressoraNaoFiscal.FechaPorta()
                        Else
                            GalreVia.GavetaDeDinheiro.AbrirGaveta(Porta)
                        End If
                    Case "DARUMA DS600"
                        GalreVia.HardwareCommunicator.WriteOnHardwareTwice(Chr(27) & "v" & Chr(140), Porta)
                    Case "DARUMA DUAL"
                        GalreVia.HardwareCommunicator.WriteOnHardwareTwice(Chr(27) & "p", Porta)
                    Case "DARUMA DR700"
                        ' This model receives both the serial port and the IP setting read from
                        ' the INI file.
                        ClassesMisterChefNet.ImpressoraNaoFiscal.AcionaGavetaDR700(Porta, ComCLS.ReadConfig("IMPRESSORA CAIXA", "IP", "", "C:\Ms\Misterchefnet\Misterchefnet.ini"))
                    Case "MECAF 423"
                        GalreVia.HardwareCommunicator.WriteOnHardwareTwice(Chr(27) & "&0" & Chr(12) & "0", Porta) ' comando de acionamento compatível com o modelo 423 da mecaf
                    Case "EPSON", "MECAF MATRICIAL"
                        GalreVia.HardwareCommunicator.WriteOnHardwareTwice(Chr(27) & "p0", Porta)
                    Case "ZPM"
                        UsarECF.AbreGavetaECF("ZPM", False)
                    Case "ELGIN FIT"
                        UsarECF.AbreGavetaECF("ELGIN LOGGER", False)
                End Select
            End If
            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' All listed display models get the same two lines: the trade name cut to 20 characters and a
    ''' row of 20 asterisks, each fitted to 20 columns by crtTextoFixo. Any other model leaves both
    ''' lines at Nullo.
    ''' </summary>
    Public Sub PreparaDisplay2() 'Coloca na string que vai ser mandada para o displa2 a informação esperada
        Dim frm As String
        Dim frm2 As String
        Try
            frm = Nullo
            frm2 = Nullo
            Select Case UCase(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Display_Torre)
                Case "GRADUAL", "WILBOR"
                    frm = crtTextoFixo(Meio(ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia, 1, 20), 20, 1)
                    frm2 = crtTextoFixo("********************", 20, 3)
                Case "GERTEC", "GERTEC USB"
                    frm = crtTextoFixo(Meio(ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia, 1, 20), 20, 1)
                    frm2 = crtTextoFixo("********************", 20, 3)
                Case "ELO", "LOGIC CONTROLS"
                    frm = crtTextoFixo(Meio(ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia, 1, 20), 20, 1)
                    frm2 = crtTextoFixo("********************", 20, 3)
                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"
                    frm = crtTextoFixo(Meio(ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia, 1, 20), 20, 1)
                    frm2 = crtTextoFixo("********************", 20, 3)
            End Select
            ' The display is written only when at least one line differs from the empty string.
            ' Every exception is swallowed, so a display problem never reaches the caller.
            If frm <> "" Or frm2 <> "" Then
                GalreVia.CustomerDisplay.EnviaDisplayCliente(frm, frm2)
            End If
        Catch Ex As Exception
        End Try
    End Sub

#End Region

#Region "Tela de Conciliação Bancária"
    ''' <summary>
    ''' Shows the transfer form seeded with the origin account and store. The destination chosen
    ''' there comes back through ComCLS.VarContaDestino and ComCLS.VarLojaDestino, and an empty
    ''' destination account makes the function return False.
    ''' </summary>
    Public Function TelaTransferenciaBancaria(ByVal DataLancamento As String, _
                                              ByVal Controle As Object, _
                                              ByVal ContaOrigem As Integer, _
                                              ByVal LojaOrigem As Integer) As Boolean
        Dim qual As String
        TelaTransferenciaBancaria = False
        Try
            Dim Frm As New FRM_Cadastro_Livro_Caixa_Transferencia

            Frm.ContaOrigem = ContaOrigem
            Frm.LojaOrigem = LojaOrigem

            Frm.ShowDialog()
            If ComCLS.VarContaDestino = "" Then
                Return False
                Exit Function
            End If
            ' The launch date is then checked against the destination account's date limit. On
            ' failure, focus goes back to Controle, which is late-bound as Object and so must
            ' expose a Focus method at run time.
            If ComCLS.LivroCaixaDataMaxima(DataLancamento, ComCLS.VarContaDestino, ComCLS.VarLojaDestino, " da conta DESTINO") = False Then
                TelaTransferenciaBancaria = False
                Controle.Focus()
                Exit Function
            End If
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela de Troca Loja Perifericos"
    ''' <summary>
    ''' Replaces the module's ConfigLoja with ComCLS.ConfigLojaPadrao. On an exception the message
    ''' is shown and the Boolean default, False, is returned.
    ''' </summary>
    Public Function TrocaLojaPadrao() As Boolean
        Try
            ConfigLoja = ComCLS.ConfigLojaPadrao

            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
#End Region

#Region "Tela de Abertura de caixa"
    ''' <summary>
    ''' Retries once. If creating or showing the form throws, Tentativa goes from 0 to 1 and control
    ''' jumps back to TentaAbrir. A second exception falls out of the Catch, and the function
    ''' returns its initial False.
    ''' </summary>
    Public Function TelaAbreCaixa() As Boolean
        Dim frm As FRM_Abertura_Caixa
        Dim Tentativa As Integer = 0
        TelaAbreCaixa = False

        CaixaAbriuOk = False

TentaAbrir:
        Try
            frm = New FRM_Abertura_Caixa
            frm.ShowDialog()
            If CaixaAbriuOk Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            If Tentativa = 0 Then
                Tentativa = 1
                GoTo TentaAbrir
            End If
        End Try
    End Function
#End Region

#Region "Seletor entre Vendas para Cartão e Vendas do Posto"
    ''' <summary>
    ''' Passes the touch flag, owner form, sector-prompt flag and optional sector list to the
    ''' selector form. The list is assigned only when one is given, so otherwise the form keeps its
    ''' own m_listaTemp.
    ''' </summary>
    Public Function TelaSeletorVenda(touch As Boolean, ByRef owner As Form, PedeSetor As Boolean, Optional ByVal listSetor As List(Of ClassesMisterChefNet.SetorTO) = Nothing) As Boolean
        TelaSeletorVenda = False
        Try
            Dim frm As FRM_Seletor_Tela_Vendas
            frm = New FRM_Seletor_Tela_Vendas
            frm.frmScreen = touch
            frm.frmOwner = owner
            frm.PedeSetor = PedeSetor
            If listSetor IsNot Nothing Then frm.m_listaTemp = listSetor

            frm.ShowDialog()
            ' frmFim being True after the dialog gives False, and anything else gives True. IIf
            ' returns Object, which is converted back to Boolean on assignment.
            TelaSeletorVenda = IIf(frm.frmFim, False, True)
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

#End Region

End Module
