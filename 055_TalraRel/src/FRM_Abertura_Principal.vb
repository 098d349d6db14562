Option Strict Off
Option Explicit On 

Imports System.Data.SqlClient
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Drawing
Imports Util


Partial Public Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The whole startup sequence runs in this constructor, before the form is ever shown, and
    ''' every failed step ends the process with End. The order is fixed: config structure, licence,
    ''' terminal reservation, local database, settings, sign-in, then a branch. A forced cash close
    ''' always takes the sales branch, even with Licenca_Office. Otherwise that branch is taken when
    ''' "Tela Selecao" reads 0 or getPed() is true, and Licenca_Office is off. Because that test
    ''' uses Or, getPed() is called even when the setting is already 0. "Tela Selecao" goes through
    ''' CDbl, so a non-numeric value throws instead of choosing a branch.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'começa verificando a estrutura padrao
        UsarCLS.temMisterConfig()

        'agora valida a licenca
        retornoSeguranca = ComSEG.VerificaSeguranca

        '********FUNCOES PARA AS LICENCAS*******
        'se a licenca não existe
        If Trim(retornoSeguranca) = "" Then
            ' An empty licence result means no licence file: the program at UsarCLS.arqAUT is
            ' started without waiting for it, and this instance exits.
            MsgBox("Arquivo de licença não encontrado !", 16, "Licença")
            Shell(UsarCLS.arqAUT, AppWinStyle.NormalFocus, False)
            Application.Exit()
            End
        ElseIf Meio(retornoSeguranca, 1, 4) = "Erro" Then
            'se nao existe arquivo gera exceção
            MsgBox(retornoSeguranca, 16, "Licença")
            ' The result is treated as an error when its first four characters read "Erro". The
            ' text itself is shown as the message.
            Application.Exit()
            End

            'se a licenca existe
        ElseIf Not leSeguranca(retornoSeguranca, Me) Then
            ' leSeguranca receives this form and decides alone whether to continue; no message is
            ' shown here on failure.
            Application.Exit()
            End
        End If


        'trando o terminal para uso exclusivo apenas caso não seja terminal server
        If c_double(Licenca_TerminalServer) = 0.0# Then

            'se for licenca normal trava o sistema no terminal
            If Not tranca("c:\ms\misterchefnet\MisterChefNet.txt") Then
                End
                Return
            End If

            ' On a normal licence the reseller notice comes only after the terminal lock
            ' succeeded. In the terminal-server branch it comes before the server and terminal
            ' checks.
            If c_boolean(Licenca_Revenda) Then
                Formulario.evento()
                MsgBox("Este aplicativo é de uso exclusivo para revendedores. Esta versão não pode ser comercializada. O uso em clientes " & _
                       "para demo por mais de 3 dias uteis caracteriza PIRATARIA. Em caso de duvidas denuncie: " & UsarCLS.telefoneContato, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Else

            'se for revenda,avisa
            If c_boolean(Licenca_Revenda) Then
                Formulario.evento()
                MsgBox("Este aplicativo é de uso exclusivo para revendedores. Esta versão não pode ser comercializada. O uso em clientes " & _
                       "para demo por mais de 3 dias uteis caracteriza PIRATARIA. Em caso de duvidas denuncie: " & UsarCLS.telefoneContato, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If

            'se for licenca terminal server checa externa e interna
            If Not terminalServer(redeAccess) Then
                End
                ' Server, then seat for the Windows user name, then a free terminal number: each
                ' check ends the process on failure, and the later ones are never tried.
                Return
            End If

            'testa se existe o seletor
            If Not terminalSeletor(redeAccess, System.Environment.UserName) Then
                'se nao existe ou se nao existe terminal, fecha o sistema
                End
                Return
            End If

            'testa se existe terminal disponivel
            If Not terminalAtribui(redeAccess, NumeroPcExp) Then
                'se nao existe ou se nao existe terminal, fecha o sistema
                End
                Return
            End If


        End If

        'acertando o caminho automatico dos databases
        If Not UsarCLS.temBanco() Then
            ' The local database is attached before the settings are read; either failure shows a
            ' message and ends the process.
            MsgBox("Não foi possível anexar o banco de dados local !", 16, UsarCLS.paf_nome)
            End
            Return
        End If


        'carregando as configuracoes
        If Not UsarCLS.ConfiguracaoMrCHEF(True) Then
            MsgBox("Erro ao carregar as configurações !", 16, UsarCLS.paf_nome)
            End
            Return
        End If

        md5()

        TelaFuncionarioImporta(True)


        'o funcionario ja resgistrou,mas aqui nao ha controle de acesso, traz esta tela apenas para fazer a checagem
        If Not TelaPassword(True, "ABERTURA DO SISTEMA", "Visualizar", True) Then
            End
            Return
        End If

        '**************************
        'INICIO DA ROTINA DO PELTEBEX
        '**************************
        If ConfigFile.Ler("Dados do Cliente", "Peltebex", "0", UsarCLS.arqConfig) = "1" Then
            ' Runs only when "Peltebex" under "Dados do Cliente" is exactly "1"; a missing key reads
            ' as "0" and skips it.
            UsarCLS.PeltebexOperacoesPPD(redeServer, UsarCLS.ConfigLoja, Now())
        End If

        'sempre vai estar aqui ja:
        If UsarCLS.REQAtualizador = "FORCAR FECHAMENTO CAIXA" OrElse (CDbl(ConfigFile.Ler("Caixa", "Tela Selecao", "1", UsarCLS.arqConfig)) = 0.0# Or getPed()) AndAlso Not Licenca_Office Then
            'frentista

            'pergunta se tem caixa a abrir e fecha se nao fechou, pois chegou este ABERTURADECAIXA desde que pode abrir apos fechar
            If Not UsarCLS.acessoConfirma("ABERTURA DE CAIXA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, True) Then
                'passa aqui se foi cancelada a tela de verificacao de caixa
                'fecha o seletor, pois o caixa ainda nao abriu
                If Not TelaPassword(False, "ABERTURA DE CAIXA", "Visualizar", True) Then
                    'se nao conseguiu logar fecha o sistema
                    End
                    ' Reached when the cash-opening check was cancelled: a second sign-in is
                    ' required, and failing it ends the process without opening the cash.
                    Return

                Else
                    'tenta achar o usuário na tabela de controle de acesso e atribui seu valor ao usuário já registrado
                    If Not ControleAcessoUpdate(UsarCLS.ConfigUsuarioCodigoProvisorio, UsarCLS.TerminalNumero, UsarCLS.ConfigUsuarioCodigo) Then
                        'se não achou, da erro e fecha por onde entrou
                        MsgBox("Erro ao trocar usuário !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                        End
                        ' If the provisional user is not found in the access-control table, the
                        ' process ends and the signed-in user is left unchanged.
                        Return
                    Else
                        'seta o usuario provisorio
                        UsarCLS.ConfigUsuarioNome = UsarCLS.ConfigUsuarioNomeProvisorio
                        ' Name and code are switched together, and only after the access-control
                        ' row was moved to the provisional code, so the session and that table
                        ' name the same user.
                        UsarCLS.ConfigUsuarioCodigo = UsarCLS.ConfigUsuarioCodigoProvisorio
                    End If
                End If
            End If

            'a tela do usuario é invisivel estando o caixa aberto, portanto faz o frentista acessar a tela
            Me.Hide()

            'chamada telas
            telaVendas(False)

            'para o seletor abaixo, foi reativado
            If c_double(Licenca_TerminalServer) <> 0.0# Then
                ' Only a terminal-server licence reserved a slot through terminalAtribui, so only
                ' then is the GUID for the same NumeroPcExp cleared. This runs once telaVendas has
                ' returned.
                terminalZeraGuid(UsarCLS.ConexaoDados, NumeroPcExp)
            End If

            ' When the fiscal printer check fails, the process ends without calling FinalizaECF.
            If Not TelaChecouECF Then
                End
                Return
            End If

            'testa se foi o frentista quem forneceu a senha do seletor de pessoas e fecha
            FinalizaECF()

            End
            ' The sales branch always ends the process here, so the pending-card check and
            ' bloqueio() below are reached only on the management path.
            Return
        End If
        '**************************

        'se usa tef dedicado,checa pendencias
        'se uma licenca temp entrar no dedicado captura a transacao
        'checando pendencia TEF
        If UsarCLS.Config_Perifericos_TEF_Dedicado AndAlso Licenca_TEF Then
            'AQUI É TRAVADO SE TEM PENDENCIA ANTES DE ABRIR O GERENTE
            UsarTEF.Verifica_Pendencias("Dedicado")
        End If

        'qq uma entra aqui
        bloqueio()


    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The designer components are released only on an explicit dispose; the base class is always
    ''' called.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region


    Friend WithEvents PbMenuCalendarioContas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConciliacaoCaixa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFinanceiro As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuLivroCaixa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraNomeProprietario As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastroLojas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroBairros As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents cbLoja As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PbMenuCadastroDescontos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroMotivosCancelamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSeletorVendas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroObservacoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents AxActiveZip1 As AxACTIVEZIPLib.AxActiveZip
    Friend WithEvents PbMenuCadastroFornecedores As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PbMenuCadastroPlanoContas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Barra_Menu As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuGraficos_Geral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroContasPagar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtManutencao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastroClientes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEnviarArquivos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEnviarCadastroProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroTickets As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuReceberArquivos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroCartoesCredito As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuReceberImportarCaixas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroFuncionarios As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuRelatorios As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuRelatoriosDescritivos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroGrupoSubgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuRelatoriosCalendarioAniversarios As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuRelatoriosMalaDireta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProdutos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastroProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuProdutoCotacaoCompras As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProdutoEntradaMercadoria As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtVendas As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuProdutoProducao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PbMenuCalendarioRecebimentos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents pbxLogoBematech As System.Windows.Forms.PictureBox
End Class
