' Opens the registration screens and the descriptive reports screen, each behind the same guarded
' sequence. Each Tela function first calls UsuarioArmazenaLogado. It can then ask for a password
' and call UsuarioTrocaLogado. It checks the access right named after its screen, calls
' ValorTemOriginalWEB, copies the caller's web flag into UsarCLS.TemWEB and calls TrocaLojaPadrao.
' Then it shows the form modally, ending with TrocaLojaPadrao, VoltaTemOriginalWEB and
' VoltaUsuarioLogado in the reverse order of the setup steps. State is shared through UsarCLS:
' RotinaErro, TemWEB, ConfigUsuarioCodigo and Retorno1 to Retorno3, which become the form's
' insert, save and delete flags. A function returns True only when it reaches its last line, so
' any failed step or caught exception leaves False.
Option Strict Off
Option Explicit On

Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports System.Drawing.Printing
Imports TalraRel.Util
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports ClassesSelleRioNet
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Web
Imports System.Web.Mail
Imports System.Security
Imports System.Math
Imports System.Security.Cryptography
Imports NITGEN.SDK.NBioBSP
Imports NITGEN.SDK.Common

Partial Module FuncoesDados

    ''' <summary>
    ''' Opens FRM_Cadastro_Cartoes_Credito. PedeSenha decides whether a password is asked first, and
    ''' WebS is written to UsarCLS.TemWEB before the form opens.
    ''' </summary>
    Public Function TelaCadastroCartoesCredito(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        ' Default result, so every Exit Function below returns False.
        TelaCadastroCartoesCredito = False
        ' Set before anything can fail, so the routine name is already in place when MontaMsgErro
        ' and MontaInsertErro run in the Catch.
        UsarCLS.RotinaErro = "TelaCadastroCartoesCredito"
        Try

            ' Has to run before the password step, because VoltaUsuarioLogado, called on denial
            ' and at the end, is its counterpart.
            If Not UsuarioArmazenaLogado() Then Exit Function

            If PedeSenha = True Then
                ' The screen name is passed as the title text, and a False result ends the method
                ' with False.
                If Not TelaPassword(False, "CADASTRO DE CARTÕES DE CRÉDITO", "Visualizar", True) Then
                    Exit Function
                End If

                ' Runs only when a password was asked, so the access check below reads
                ' UsarCLS.ConfigUsuarioCodigo as it stands after this call.
                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            ' The right is checked by the same text shown on the password screen. The form flags
            ' below are read from UsarCLS.Retorno1 to Retorno3 right after this check.
            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE CARTÕES DE CRÉDITO", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                ' Its result is ignored here, since the method returns False whatever it reports.
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' Runs before TemWEB is overwritten with WebS; VoltaTemOriginalWEB after the dialog is
            ' its counterpart.
            If Not ValorTemOriginalWEB() Then Exit Function
            UsarCLS.TemWEB = WebS

            ' Called once before and once after the dialog, with no arguments either time.
            If Not TrocaLojaPadrao() Then Exit Function

            Dim CadCartoesCredito As New FRM_Cadastro_Cartoes_Credito
            ' CBool converts each Retorno value at run time under Option Strict Off. A value it
            ' cannot convert throws and lands in the Catch before the form is shown.
            CadCartoesCredito.Inserir = CBool(UsarCLS.Retorno1)
            CadCartoesCredito.Gravar = CBool(UsarCLS.Retorno2)
            CadCartoesCredito.Excluir = CBool(UsarCLS.Retorno3)
            ' ShowDialog blocks until the form closes, and its DialogResult is not used, so any
            ' way of closing the form leads on to the restore steps.
            CadCartoesCredito.ShowDialog()

            ' If one of these three calls returns False, the later ones are skipped and the method
            ' returns False.
            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroCartoesCredito = True
        Catch ex As Exception
            ' The message is shown and then recorded through MontaInsertErro, and the result stays
            ' False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence as the credit card screen, under the right CADASTRO DE CLIENTES, opening
    ''' FRM_Cadastro_Clientes.
    ''' </summary>
    Public Function TelaCadastroClientes(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaCadastroClientes = False
        UsarCLS.RotinaErro = "TelaCadastroClientes"
        Try

            If Not UsuarioArmazenaLogado() Then Exit Function

            If PedeSenha = True Then
                If Not TelaPassword(False, "CADASTRO DE CLIENTES", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            ' The denial path shows its message through MontaMsgBox, the same helper the other
            ' ChecaDireitoAcesso screens use.
            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE CLIENTES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If Not ValorTemOriginalWEB() Then Exit Function
            UsarCLS.TemWEB = WebS

            If Not TrocaLojaPadrao() Then Exit Function

            Dim CadastroClientes As New FRM_Cadastro_Clientes
            ' Retorno1, Retorno2 and Retorno3 map to Inserir, Gravar and Excluir in that order, as
            ' on the other screens.
            CadastroClientes.Inserir = CBool(UsarCLS.Retorno1)
            CadastroClientes.Gravar = CBool(UsarCLS.Retorno2)
            CadastroClientes.Excluir = CBool(UsarCLS.Retorno3)
            CadastroClientes.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroClientes = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens FRM_Relatorios. Unlike the registration screens it sets no insert, save or delete
    ''' flags, so Retorno1 to Retorno3 are not read.
    ''' </summary>
    Public Function TelaRelatoriosDescritivos(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaRelatoriosDescritivos = False
        UsarCLS.RotinaErro = "TelaRelatoriosDescritivos"
        Try

            If Not UsuarioArmazenaLogado() Then Exit Function

            If PedeSenha = True Then
                If Not TelaPassword(False, "RELATÓRIOS DESCRITIVOS", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            If Not UsarCLS.ChecaDireitoAcesso("RELATÓRIOS DESCRITIVOS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If Not ValorTemOriginalWEB() Then Exit Function
            UsarCLS.TemWEB = WebS

            If Not TrocaLojaPadrao() Then Exit Function

            ' The inner Try keeps an exception from the report screen from skipping the restore
            ' steps below. The error is shown and logged, and the method then returns False.
            Dim ErroRelatorio As Boolean = False
            Try
                Dim relDescritivos As New FRM_Relatorios
                relDescritivos.ShowDialog()
            Catch ex As Exception
                UsarCLS.MontaMsgErro(ex.Message, True)
                UsarCLS.MontaInsertErro(ex.Message)
                ErroRelatorio = True
            End Try

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            ' Assigned only after all three restores returned True. A failed restore returns False
            ' even when the report screen raised no error.
            TelaRelatoriosDescritivos = Not ErroRelatorio
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence under the right CADASTRO DE CONTAS A PAGAR, opening FRM_Cadastro_Contas_Pagar.
    ''' </summary>
    Public Function TelaCadastroContasPagar(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaCadastroContasPagar = False
        UsarCLS.RotinaErro = "TelaCadastroContasPagar"
        Try

            If Not UsuarioArmazenaLogado() Then Exit Function

            If PedeSenha = True Then
                If Not TelaPassword(False, "CADASTRO DE CONTAS A PAGAR", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE CONTAS A PAGAR", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If Not ValorTemOriginalWEB() Then Exit Function
            UsarCLS.TemWEB = WebS

            If Not TrocaLojaPadrao() Then Exit Function

            ' The local name differs from the screen name, but the form type and the right are
            ' those of the accounts payable screen.
            Dim CadastroDespesas As New FRM_Cadastro_Contas_Pagar
            CadastroDespesas.Inserir = CBool(UsarCLS.Retorno1)
            CadastroDespesas.Gravar = CBool(UsarCLS.Retorno2)
            CadastroDespesas.Excluir = CBool(UsarCLS.Retorno3)
            CadastroDespesas.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroContasPagar = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    '==========================================================
    '= CADASTRO DE DESCONTOS: LOJA ESCOLHIDA, PWD
    '==========================================================
    Public Function TelaCadastroDesconto(ByVal ComPWD As Boolean, ByVal ComWEB As Boolean) As Boolean

        ' No RotinaErro is set here, so UsarCLS.RotinaErro keeps the value left by the previous
        ' routine.
        TelaCadastroDesconto = False
        Try
            If Not UsuarioArmazenaLogado() Then Exit Function

            If ComPWD = True Then
                If Not TelaPassword(False, "CADASTRO DE DESCONTOS", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            ' Uses acessoConfirma, with False as its eighth argument, instead of
            ' ChecaDireitoAcesso, and this method shows its own denial message below.
            If Not UsarCLS.acessoConfirma("CADASTRO DE DESCONTOS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, False) Then
                ' 48 is the exclamation icon style of MsgBox.
                MsgBox("Acesso negado !", 48, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' Same order as the other screens, written as If/Else: TemWEB is set only when
            ' ValorTemOriginalWEB returns True.
            If ValorTemOriginalWEB() Then
                UsarCLS.TemWEB = ComWEB
            Else
                Exit Function
            End If

            If Not TrocaLojaPadrao() Then Exit Function

            Dim CadastroContas As New FRM_Cadastro_Desconto
            ' The flags are named arzIST, arzUPD and arzDEL on this form but still take Retorno1,
            ' Retorno2 and Retorno3 in the usual order.
            CadastroContas.arzIST = CBool(UsarCLS.Retorno1)
            CadastroContas.arzUPD = CBool(UsarCLS.Retorno2)
            CadastroContas.arzDEL = CBool(UsarCLS.Retorno3)
            CadastroContas.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroDesconto = True
        Catch ex As Exception
            ' Only shows the message. Nothing is logged through MontaInsertErro, and the result
            ' stays False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence under the right CADASTRO DE FORNECEDORES, opening FRM_Cadastro_Fornecedor.
    ''' </summary>
    Public Function TelaCadastroFornecedor(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaCadastroFornecedor = False
        UsarCLS.RotinaErro = "TelaCadastroFornecedor"
        Try

            If Not UsuarioArmazenaLogado() Then Exit Function

            If PedeSenha = True Then
                If Not TelaPassword(False, "CADASTRO DE FORNECEDORES", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE FORNECEDORES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If Not ValorTemOriginalWEB() Then Exit Function
            UsarCLS.TemWEB = WebS

            If Not TrocaLojaPadrao() Then Exit Function

            ' Flags are set before ShowDialog, so the form has them from the moment it is
            ' displayed.
            Dim CadastroFornecedor As New FRM_Cadastro_Fornecedor
            CadastroFornecedor.Inserir = CBool(UsarCLS.Retorno1)
            CadastroFornecedor.Gravar = CBool(UsarCLS.Retorno2)
            CadastroFornecedor.Excluir = CBool(UsarCLS.Retorno3)
            CadastroFornecedor.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroFornecedor = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence. The password and web parameters are named Password and Web here.
    ''' </summary>
    Public Function TelaCadastroFuncionarios(ByVal Password As Boolean, ByVal Web As Boolean) As Boolean
        TelaCadastroFuncionarios = False
        UsarCLS.RotinaErro = "TelaCadastroFuncionarios"
        Try
            If Not UsuarioArmazenaLogado() Then Exit Function

            If Password = True Then
                If Not TelaPassword(False, "CADASTRO DE FUNCIONÁRIOS", "Visualizar", True) Then Exit Function

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            ' Passes Nothing as the third argument where the other ChecaDireitoAcesso screens pass
            ' an empty string.
            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE FUNCIONÁRIOS", UsarCLS.ConfigUsuarioCodigo, Nothing, 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado !", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If Not ValorTemOriginalWEB() Then Exit Function

            UsarCLS.TemWEB = Web

            If Not TrocaLojaPadrao() Then Exit Function

            Dim CadastroFunc As New FRM_Cadastro_Funcionarios
            ' FRM_Cadastro_Funcionarios exposes the flags as AllowInsert, AllowUpdate and
            ' AllowDelete.
            CadastroFunc.AllowInsert = CBool(UsarCLS.Retorno1)
            CadastroFunc.AllowUpdate = CBool(UsarCLS.Retorno2)
            CadastroFunc.AllowDelete = CBool(UsarCLS.Retorno3)
            CadastroFunc.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroFuncionarios = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Like TelaCadastroDesconto, it sets no RotinaErro and only shows the exception text in its
    ''' Catch.
    ''' </summary>
    Public Function TelaCadastroGrupoSubgrupo(ByVal ComPWD As Boolean, ByVal ComWEB As Boolean) As Boolean

        TelaCadastroGrupoSubgrupo = False
        Try
            If Not UsuarioArmazenaLogado() Then Exit Function

            If ComPWD = True Then
                If Not TelaPassword(False, "CADASTRO DE GRUPO E SUBGRUPO", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            ' acessoConfirma gets True as its eighth argument here, and on a False result the
            ' method exits with no message or VoltaUsuarioLogado call of its own.
            If Not UsarCLS.acessoConfirma("CADASTRO DE GRUPO E SUBGRUPO", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) Then
                Exit Function
            End If

            If ValorTemOriginalWEB() Then
                UsarCLS.TemWEB = ComWEB
            Else
                Exit Function
            End If

            If Not TrocaLojaPadrao() Then Exit Function

            Dim CadastroContas As New FRM_Cadastro_Grupo_Subgrupo
            ' Flags on this form are arzInsert, arzUpdate and arzDelete, filled from Retorno1 to
            ' Retorno3.
            CadastroContas.arzInsert = CBool(UsarCLS.Retorno1)
            CadastroContas.arzUpdate = CBool(UsarCLS.Retorno2)
            CadastroContas.arzDelete = CBool(UsarCLS.Retorno3)
            CadastroContas.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroGrupoSubgrupo = True
        Catch ex As Exception
            ' Shows the exception text only, leaving the result False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Here the form is built and given its flags before the web flag is set, and a financial
    ''' account check runs before TrocaLojaPadrao.
    ''' </summary>
    Public Function TelaCadastroLivroCaixa(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaCadastroLivroCaixa = False
        UsarCLS.RotinaErro = "TelaCadastroLivroCaixa"
        Try

            If Not UsuarioArmazenaLogado() Then Exit Function

            If PedeSenha = True Then
                If Not TelaPassword(False, "LIVRO CAIXA", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            If Not UsarCLS.ChecaDireitoAcesso("LIVRO CAIXA", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' Created at this point, so if a later check fails the form is never shown.
            Dim CadastroLivroCaixa As New FRM_Cadastro_Livro_Caixa
            CadastroLivroCaixa.Inserir = CBool(UsarCLS.Retorno1)
            CadastroLivroCaixa.Gravar = CBool(UsarCLS.Retorno2)
            CadastroLivroCaixa.Excluir = CBool(UsarCLS.Retorno3)

            If Not ValorTemOriginalWEB() Then Exit Function
            UsarCLS.TemWEB = WebS

            ' Reads UsarCLS.ConexaoDados and UsarCLS.ConfigLoja as they stand before
            ' TrocaLojaPadrao is called. A False result ends the method with False.
            If Not VerificaContaFinanceiraExiste(UsarCLS.ConexaoDados, UsarCLS.ConfigLoja) Then Exit Function

            If Not TrocaLojaPadrao() Then Exit Function
            ' Shown only after the account check and the store call have both returned True.
            CadastroLivroCaixa.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroLivroCaixa = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence under the right CADASTRO DE FORMAS DE PAGAMENTO, opening
    ''' FRM_Cadastro_Livro_Caixa_Formas_Pgto.
    ''' </summary>
    Public Function TelaCadastroFormasPagto(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaCadastroFormasPagto = False
        UsarCLS.RotinaErro = "TelaCadastroFormasPagto"
        Try

            If Not UsuarioArmazenaLogado() Then Exit Function

            If PedeSenha = True Then
                If Not TelaPassword(False, "CADASTRO DE FORMAS DE PAGAMENTO", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE FORMAS DE PAGAMENTO", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If Not ValorTemOriginalWEB() Then Exit Function
            UsarCLS.TemWEB = WebS

            If Not TrocaLojaPadrao() Then Exit Function

            ' The form's flags use the same Inserir, Gravar and Excluir names as the book screen.
            Dim CadastroFP As New FRM_Cadastro_Livro_Caixa_Formas_Pgto
            CadastroFP.Inserir = CBool(UsarCLS.Retorno1)
            CadastroFP.Gravar = CBool(UsarCLS.Retorno2)
            CadastroFP.Excluir = CBool(UsarCLS.Retorno3)
            CadastroFP.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroFormasPagto = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence under the right CADASTRO DE LOJAS, opening FRM_Cadastro_Lojas.
    ''' </summary>
    Public Function TelaCadastroLoja(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaCadastroLoja = False
        UsarCLS.RotinaErro = "TelaCadastroLoja"
        Try

            If Not UsuarioArmazenaLogado() Then Exit Function

            If PedeSenha = True Then
                If Not TelaPassword(False, "CADASTRO DE LOJAS", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE LOJAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If Not ValorTemOriginalWEB() Then Exit Function
            UsarCLS.TemWEB = WebS

            If Not TrocaLojaPadrao() Then Exit Function

            Dim CadastroLojas As New FRM_Cadastro_Lojas
            ' This form names its flags allowInsert, allowUpdate and allowDelete, and VB matches
            ' those names without regard to case.
            CadastroLojas.allowInsert = CBool(UsarCLS.Retorno1)
            CadastroLojas.allowUpdate = CBool(UsarCLS.Retorno2)
            CadastroLojas.allowDelete = CBool(UsarCLS.Retorno3)
            CadastroLojas.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroLoja = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence under the right CADASTRO DE MOTIVOS DE CANCELAMENTO, opening
    ''' FRM_Cadastro_Motivos_Cancelamentos.
    ''' </summary>
    Public Function TelaCadastroMotivosCancelamentos(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaCadastroMotivosCancelamentos = False
        UsarCLS.RotinaErro = "TelaCadastroMotivosCancelamentos"
        Try

            If Not UsuarioArmazenaLogado() Then Exit Function

            If PedeSenha = True Then
                If Not TelaPassword(False, "CADASTRO DE MOTIVOS DE CANCELAMENTO", "Visualizar", True) Then
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE MOTIVOS DE CANCELAMENTO", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If Not ValorTemOriginalWEB() Then Exit Function
            UsarCLS.TemWEB = WebS

            If Not TrocaLojaPadrao() Then Exit Function

            Dim CadMotivos As New FRM_Cadastro_Motivos_Cancelamentos
            CadMotivos.Inserir = CBool(UsarCLS.Retorno1)
            CadMotivos.Gravar = CBool(UsarCLS.Retorno2)
            CadMotivos.Excluir = CBool(UsarCLS.Retorno3)
            CadMotivos.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If Not VoltaUsuarioLogado() Then Exit Function

            ' Reached only when TrocaLojaPadrao, VoltaTemOriginalWEB and VoltaUsuarioLogado all
            ' returned True after the dialog.
            TelaCadastroMotivosCancelamentos = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Module
