' Opens the program's registration and viewing screens modally, each behind a similar gate, and
' compresses a single file into a password-protected archive. Most screen functions follow the
' same fixed order. They save the logged-in user, optionally prompt for a password and switch
' user, check the named access right, optionally set UsarCLS.TemWEB and the store, and then show
' the dialog. Afterwards they undo those steps in reverse and return True only if every step
' succeeds. Option Strict Off is required because ZipaArquivo calls members on a parameter typed
' Object, which is late binding.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Color
Imports System.Drawing
Imports ClassesSelleRioNet.ClasseCorCouvert
Imports System.Data.SqlClient
Imports System.IO
Imports System.Math
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Windows.Forms.Clipboard
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports DevExpress.XtraEditors

Partial Module FuncoesDados

#Region "Cadastros"


    ''' <summary>
    ''' Gate for the order-notes registration screen. PedeSenha decides whether a password prompt
    ''' and user switch happen first, and WebS becomes UsarCLS.TemWEB while the dialog is open.
    ''' </summary>
    Public Function TelaCadastroObservacoesPedido(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaCadastroObservacoesPedido = False
        ' The routine name is stored in UsarCLS before the Try, so it is already set when the
        ' Catch calls MontaMsgErro and MontaInsertErro.
        UsarCLS.RotinaErro = "TelaCadastroObservacoesPedido"
        Try

            ' This must run before TelaPassword and UsuarioTrocaLogado, because the later
            ' VoltaUsuarioLogado calls are paired with it.
            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            ' With PedeSenha False the current user is checked as is. With True, a failed or
            ' cancelled prompt or a failed switch ends the function returning False.
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE OBSERVAÇÕES", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            ' The right is checked for UsarCLS.ConfigUsuarioCodigo, which after the optional
            ' switch is the user who typed the password. On denial, VoltaUsuarioLogado is called
            ' before leaving, the same call made after the dialog closes.
            If UsarCLS.ChecaDireitoAcesso("CADASTRO DE OBSERVAÇÕES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' TemWEB is overwritten only after ValorTemOriginalWEB succeeds, and
            ' VoltaTemOriginalWEB is called after the dialog closes. If this call fails, the
            ' caller's WebS value is never applied.
            If ValorTemOriginalWEB() = False Then
                TelaCadastroObservacoesPedido = False
                Exit Function
            Else
                UsarCLS.TemWEB = WebS
            End If

            ' TrocaLojaPadrao is called here and again once the dialog closes. Both calls must
            ' succeed for the function to return True.
            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            Dim FRM_Cadastro_Obs As New FRM_Cadastro_Observacao_Pedido

            ' The values UsarCLS.Retorno1 to Retorno3 hold after the access check are copied into
            ' the form's Inserir, Gravar and Excluir properties.
            FRM_Cadastro_Obs.Inserir = UsarCLS.Retorno1
            FRM_Cadastro_Obs.Gravar = UsarCLS.Retorno2
            FRM_Cadastro_Obs.Excluir = UsarCLS.Retorno3

            ' ShowDialog blocks until the form closes, so the restore calls below run only after
            ' the user is finished.
            FRM_Cadastro_Obs.ShowDialog()

            ' The restore calls run in reverse order of setup: store, then WEB flag, then user.
            ' Any one failing leaves the result False.
            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            If VoltaTemOriginalWEB() = False Then
                Exit Function
            End If

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaCadastroObservacoesPedido = True

        Catch ex As Exception
            ' The error is shown and also passed to MontaInsertErro. The function keeps its
            ' initial False result.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same gate as the order-notes screen, for the chart of accounts. Permissions are copied into
    ''' arzInsert, arzUpdate and arzDelete, and errors are reported with a plain MsgBox.
    ''' </summary>
    Public Function TelaCadastroPlanoContas(ByVal ComPWD As Boolean, ByVal ComWEB As Boolean) As Boolean

        TelaCadastroPlanoContas = False

        Try
            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If ComPWD = True Then
                If TelaPassword(False, "CADASTRO DE PLANO DE CONTAS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            ' acessoConfirma replaces ChecaDireitoAcesso here and receives True as its last
            ' argument. This function shows no denial message and makes no VoltaUsuarioLogado call
            ' before exiting.
            If UsarCLS.acessoConfirma("CADASTRO DE PLANO DE CONTAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                Exit Function
            End If


            ' Reversed form of the WEB check used elsewhere. ComWEB is applied only when
            ' ValorTemOriginalWEB returns True.
            If ValorTemOriginalWEB() = True Then
                UsarCLS.TemWEB = ComWEB
            Else
                TelaCadastroPlanoContas = False
                Exit Function
            End If

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            Dim FRMPlanoContas As New FRM_Cadastro_Plano_Contas

            FRMPlanoContas.arzInsert = UsarCLS.Retorno1
            FRMPlanoContas.arzUpdate = UsarCLS.Retorno2
            FRMPlanoContas.arzDelete = UsarCLS.Retorno3

            FRMPlanoContas.ShowDialog()

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            If VoltaTemOriginalWEB() = False Then
                Exit Function
            End If

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaCadastroPlanoContas = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' View-only gate for products sold. It has no WEB flag and no store change, so only the user
    ''' is restored after the dialog.
    ''' </summary>
    Public Function TelaVisualizaProdutos(ByVal PedeSenha As Boolean) As Boolean

        TelaVisualizaProdutos = False
        UsarCLS.RotinaErro = "TelaVisualizaProdutos"
        Try

            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA PRODUTOS VENDIDOS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            If UsarCLS.ChecaDireitoAcesso("VISUALIZA PRODUTOS VENDIDOS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' The form receives no permission values, unlike the registration screens.
            Dim FRMProdutos As New FRM_Visualiza_Produtos_Vendidos

            FRMProdutos.ShowDialog()

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaVisualizaProdutos = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Hourly products-sold view, built like TelaVisualizaProdutos but checked with acessoConfirma.
    ''' Errors only reach a MsgBox and are not passed to MontaInsertErro.
    ''' </summary>
    Public Function TelaVisualizaProdutoHora(ByVal ComPWD As Boolean) As Boolean
        TelaVisualizaProdutoHora = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If ComPWD = True Then
                If TelaPassword(False, "VISUALIZA PRODUTOS VENDIDOS POR HORA", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            If UsarCLS.acessoConfirma("VISUALIZA PRODUTOS VENDIDOS POR HORA", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                Exit Function
            End If

            Dim FRMProdutoPorHora As New FRM_Visualiza_Produto_Por_Hora

            FRMProdutoPorHora.ShowDialog()

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaVisualizaProdutoHora = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' View-only gate for promoters: password, ChecaDireitoAcesso with message, dialog, then user
    ''' restore.
    ''' </summary>
    Public Function TelaVisualizaPromoters(ByVal PedeSenha As Boolean) As Boolean

        TelaVisualizaPromoters = False
        UsarCLS.RotinaErro = "TelaVisualizaPromoters"
        Try

            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA PROMOTORES", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            If UsarCLS.ChecaDireitoAcesso("VISUALIZA PROMOTORES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim FRM As New FRM_Visualiza_Promotores

            FRM.ShowDialog()

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaVisualizaPromoters = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' View-only gate for pending commissions, with the same sequence and error handling as
    ''' TelaVisualizaPromoters.
    ''' </summary>
    Public Function TelaVisualizaComissoes(ByVal PedeSenha As Boolean) As Boolean

        TelaVisualizaComissoes = False
        UsarCLS.RotinaErro = "TelaVisualizaComissoes"
        Try

            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA COMISSÕES", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            If UsarCLS.ChecaDireitoAcesso("VISUALIZA COMISSÕES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim FRM As New FRM_Visualiza_Comissoes_Pendentes

            FRM.ShowDialog()

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaVisualizaComissoes = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Opens the product list with search parameters and no login, password or access check. The
    ''' result is True only when the WEB flag is restored after the dialog.
    ''' </summary>
    Public Function TelaCardapio(ByVal IndexBusca As Integer, ByVal TipoBusca As String, ByVal ProdutoInsumo As Boolean, ByVal WEB As Boolean, Optional ByVal CodReferencia As String = "") As Boolean
        TelaCardapio = False
        Try

            ' Must succeed before TemWEB is overwritten with WEB. Otherwise the function returns
            ' False without opening the list.
            If ValorTemOriginalWEB() = False Then
                TelaCardapio = False
                Exit Function
            End If

            ' LimpaTxtCardapio runs before the form is created, so it acts ahead of the new
            ' FRM_Lista_Produtos instance.
            LimpaTxtCardapio()

            UsarCLS.TemWEB = WEB

            Dim FRMCardapio As New FRM_Lista_Produtos
            ' IndexBusca, TipoBusca and CodReferencia are passed through unchanged. CodReferencia
            ' defaults to an empty string when omitted.
            FRMCardapio.IndiceBusca = IndexBusca
            FRMCardapio.TipoBusca = TipoBusca
            FRMCardapio.CodReferencia = CodReferencia
            FRMCardapio.ProdutosInsumos = ProdutoInsumo

            FRMCardapio.ShowDialog()

            ' The return value mirrors VoltaTemOriginalWEB. For example, if the list closes
            ' normally but the restore fails, the result is False.
            If VoltaTemOriginalWEB() = True Then
                TelaCardapio = True
            Else
                TelaCardapio = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' View-only gate for cash registers, with the same sequence as the promoters and commissions
    ''' screens.
    ''' </summary>
    Public Function TelaVisualizaCaixas(ByVal PedeSenha As Boolean) As Boolean
        TelaVisualizaCaixas = False
        UsarCLS.RotinaErro = "TelaVisualizaCaixas"
        Try

            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA CAIXAS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            If UsarCLS.ChecaDireitoAcesso("VISUALIZA CAIXAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim FRM As New FRM_Visualiza_Caixas

            FRM.ShowDialog()

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaVisualizaCaixas = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reprint gate for cash closings. The access check passes False as its last argument, and this
    ''' function shows its own denial message.
    ''' </summary>
    Public Function TelaReimprimeFechamentosCaixas(ByVal pedeSenha As Boolean) As Boolean
        TelaReimprimeFechamentosCaixas = False
        Try

            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If pedeSenha = True Then
                If TelaPassword(False, "REIMPRESSÃO DE CAIXAS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            ' This function calls VoltaUsuarioLogado on denial, unlike the other acessoConfirma
            ' gates, which exit without restoring.
            If UsarCLS.acessoConfirma("REIMPRESSÃO DE CAIXAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, False) = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim FRMREIMPRESSAO As New Frm_Reimpressao_Caixas
            FRMREIMPRESSAO.ShowDialog()

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaReimprimeFechamentosCaixas = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Product registration gate. The optional NFe_ arguments let a caller open the form prefilled
    ''' with invoice item data. Called with only the two required arguments, NFe_NewRowNFe is False
    ''' and every string is empty.
    ''' </summary>
    Public Function TelaCadastroProdutos(ByVal arzPWD As Boolean, ByVal TemWEB As Boolean, Optional ByVal NFe_NewRowNFe As Boolean = False, Optional ByVal NFe_CodigoProdutoNF As String = "", Optional ByVal NFe_NomeProdutoNF As String = "", Optional ByVal NFe_NomeFornecedorNF As String = "", Optional ByVal NFe_CodFornecedorNF As String = "", Optional ByVal NFe_UnCompra As String = "") As Boolean

        TelaCadastroProdutos = False

        Try
            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If arzPWD = True Then
                If TelaPassword(False, "CADASTRO DE PRODUTOS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            If UsarCLS.acessoConfirma("CADASTRO DE PRODUTOS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                Exit Function
            End If

            ' ValorTemOriginalWEB must succeed here before TemWEB is overwritten.
            If ValorTemOriginalWEB() = True Then
                UsarCLS.TemWEB = TemWEB
            Else
                TelaCadastroProdutos = False
                Exit Function
            End If

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            Dim FRMProdutos As New FRM_Cadastro_Produtos_Servicos

            ' All invoice values are assigned to the form before ShowDialog, so the form has them
            ' as soon as it starts showing.
            FRMProdutos.arzNewRowNFe = NFe_NewRowNFe
            FRMProdutos.arzCodigoRefNFe = NFe_CodigoProdutoNF
            FRMProdutos.arzNomeProdutoNfe = NFe_NomeProdutoNF
            FRMProdutos.arzFornecedorNFe = NFe_NomeFornecedorNF
            FRMProdutos.arzCodFornecedorNFe = NFe_CodFornecedorNF
            FRMProdutos.arzUnCompra = NFe_UnCompra
            ' Permissions from the access check go into insere, altera and deleta, which are this
            ' form's names for insert, update and delete.
            FRMProdutos.insere = UsarCLS.Retorno1
            FRMProdutos.altera = UsarCLS.Retorno2
            FRMProdutos.deleta = UsarCLS.Retorno3

            FRMProdutos.ShowDialog()

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            If VoltaTemOriginalWEB() = False Then
                Exit Function
            End If

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaCadastroProdutos = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Gate for the touch product-ordering screen, with the same password, access, WEB and store
    ''' sequence as product registration. The form receives no permission values.
    ''' </summary>
    Public Function TelaOrdenacaoProdutos(ByVal arzPWD As Boolean, ByVal TemWEB As Boolean) As Boolean

        TelaOrdenacaoProdutos = False

        Try
            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If arzPWD = True Then
                If TelaPassword(False, "ORDENACAO PRODUTOS TOUCH", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            If UsarCLS.acessoConfirma("ORDENACAO PRODUTOS TOUCH", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                Exit Function
            End If

            If ValorTemOriginalWEB() = True Then
                UsarCLS.TemWEB = TemWEB
            Else
                TelaOrdenacaoProdutos = False
                Exit Function
            End If

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            ' The dialog runs between the two TrocaLojaPadrao calls, matching the other
            ' store-aware screens.
            Dim FrmOrdenacao As New Frm_Ordenacao_Produtos_Toch
            FrmOrdenacao.ShowDialog()

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            If VoltaTemOriginalWEB() = False Then
                Exit Function
            End If

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaOrdenacaoProdutos = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Gate for the administrative functions screen. It changes the store around the dialog but
    ''' never touches the WEB flag.
    ''' </summary>
    Public Function TelaTEFADM(ByVal Password As Boolean) As Boolean
        TelaTEFADM = False
        UsarCLS.RotinaErro = "TelaTEFADM"
        Try

            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If Password = True Then
                If TelaPassword(False, "FUNÇÕES ADMINISTRATIVAS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            ' Denial is shown with MsgBox instead of MontaMsgBox, and VoltaUsuarioLogado is called
            ' before leaving.
            If UsarCLS.ChecaDireitoAcesso("FUNÇÕES ADMINISTRATIVAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' Store setup comes only after the access check passes, so a denied user never
            ' triggers TrocaLojaPadrao.
            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            Dim FRMTEFADM As New FRM_TEF_ADM
            FRMTEFADM.ShowDialog()

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaTEFADM = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Ticket registration gate, identical in order to the order-notes gate: password,
    ''' ChecaDireitoAcesso, WEB flag, store, then dialog with permissions.
    ''' </summary>
    Public Function TelaCadastroTickets(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        TelaCadastroTickets = False
        UsarCLS.RotinaErro = "TelaCadastroTickets"
        Try

            If UsuarioArmazenaLogado() = False Then
                Exit Function
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE TICKETS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Exit Function
                    End If
                End If
            End If

            If UsarCLS.ChecaDireitoAcesso("CADASTRO DE TICKETS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                TelaCadastroTickets = False
                Exit Function
            Else
                UsarCLS.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            Dim FRM_Cadastro_Ticket As New FRM_Cadastro_Tickets

            ' Permission values are copied just before ShowDialog, after the store change, as in
            ' the order-notes gate.
            FRM_Cadastro_Ticket.Inserir = UsarCLS.Retorno1
            FRM_Cadastro_Ticket.Gravar = UsarCLS.Retorno2
            FRM_Cadastro_Ticket.Excluir = UsarCLS.Retorno3

            FRM_Cadastro_Ticket.ShowDialog()

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            If VoltaTemOriginalWEB() = False Then
                Exit Function
            End If

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            TelaCadastroTickets = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Opens the access-control form for one employee or profile. It has no user save, no password
    ''' prompt and no restore, only the access check.
    ''' </summary>
    Public Function TelaControleAcesso(ByVal Codigo As String, ByVal Funcionario As String, ByVal Perfil As Boolean) As Boolean

        TelaControleAcesso = False

        Try

            ' vbNullString is passed where the other gates pass an empty string literal.
            If UsarCLS.acessoConfirma("CONTROLE DE ACESSO", UsarCLS.ConfigUsuarioCodigo, vbNullString, 0, 0, 0, 1, True) = False Then
                Exit Function
            End If

            Dim frmControleAcesso As New FRM_Controle_Acesso

            ' Codigo and Funcionario are written directly into form controls before the dialog is
            ' shown.
            frmControleAcesso.lblCodigoFuncionario.Text = Codigo
            frmControleAcesso.txtNomeFuncionario.Text = Funcionario

            ' Perfil only selects the group box caption. Both branches then show the same dialog,
            ' so the result is True whenever no exception occurs.
            If Perfil = True Then
                frmControleAcesso.gbox1.Text = " Perfil"
                frmControleAcesso.ShowDialog()
            Else
                frmControleAcesso.gbox1.Text = " Funcionário"
                frmControleAcesso.ShowDialog()
            End If

            TelaControleAcesso = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Compresses one file into a password-protected archive through a late-bound object exposing
    ''' CreateZip, AddFile and Close. Paths are joined by plain concatenation, so CaminhoZIP and
    ''' Caminho must end with a separator. For example, "C:\tmp\" &amp; "a.zip" gives C:\tmp\a.zip,
    ''' while "C:\tmp" &amp; "a.zip" gives C:\tmpa.zip.
    ''' </summary>
    Public Function ZipaArquivo(ByVal Controle As Object, ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String, ByVal Senha As String) As Boolean

        ZipaArquivo = False
        Dim Aberto As Boolean = False
        UsarCLS.RotinaErro = "ZipaArquivo"
        Try

            ' Any archive already at the target path is deleted first. This happens even if the
            ' source check below then fails.
            If File.Exists(CaminhoZIP & NomeArquivoZip) = True Then
                File.Delete(CaminhoZIP & NomeArquivoZip)
            End If

            ' A missing source file is reported with MontaMsgBox and returns False before the
            ' archive object is touched.
            If File.Exists(Caminho & NomeArquivo) = False Then
                MontaMsgBox("Arquivo " & Caminho & NomeArquivo & " não foi encontrado para ser comprimido!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            With Controle
                ' Password is set before CreateZip, so it is in place when the archive is created.
                .Password = Senha
                .CreateZip(CaminhoZIP & NomeArquivoZip, "")
                ' Aberto is True only between CreateZip and Close. The Catch uses it to decide
                ' whether the archive must still be closed.
                Aberto = True
                ' PreservePaths and BasePath are set after CreateZip but before AddFile, so they
                ' are in place for the single file added.
                .PreservePaths = False
                .BasePath = ""
                .AddFile(Caminho & NomeArquivo, "")
                .Close()
                ' Clearing Aberto right after Close keeps the Catch from closing the archive a
                ' second time.
                Aberto = False
            End With

            ZipaArquivo = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            ' When the error happened while the archive was open, it is closed here before the
            ' function ends with False.
            If Aberto Then
                Try
                    ' Errors from Close are swallowed, so the message already shown and logged
                    ' stays the one from the original failure.
                    Controle.Close()
                Catch
                End Try
            End If
        End Try

    End Function

#End Region

End Module
