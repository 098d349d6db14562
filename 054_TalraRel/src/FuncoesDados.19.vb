' Opens modal screens for store registers, chart of accounts, sales, promoters, commissions,
' registers, loyalty pending items, the product list, production messages and register reprints,
' most of them behind the same guard chain. The chain saves the logged user, optionally asks for a
' password and swaps to the user who typed it, then checks that user's right for a named screen.
' For the registration screens it also saves and overrides the global TemWEB flag and calls
' TrocaLojaPadrao around the form. After the form closes these steps are undone in reverse order.
' The registration screens pass ComCLS.Retorno1 to Retorno3 into the form right after the check.
' Each function returns True only when the form closes and every restore call succeeds.
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports System.Web.UI

Partial Public Module FuncoesDados

#Region "METODOS CADASTRO MISCELANEA"

#Region "CADASTRO_MIX_LOJA"

    ''' <summary>
    ''' Opens the store mix screen; unlike the other screens here it prompts with the "Gravar"
    ''' operation and calls ChecaDireitoAcesso with the flags 1, 1, 0, 1 instead of 0, 0, 0, 1, and
    ''' it passes no insert, save or delete rights to the form.
    ''' </summary>
    Public Function TelaCadastroMixLoja(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        ' Assigning the function name fixes the value returned by Exit Function and by the Catch
        ' path, so every early exit and any exception report False.
        TelaCadastroMixLoja = False

        Try

            ' Runs before the password prompt and the user swap; VoltaUsuarioLogado undoes them on
            ' the denied path and after the form closes. A False result stops before any prompt
            ' appears.
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            ' With PedeSenha False the check below runs for the user already logged in. With True,
            ' a cancelled or rejected prompt ends with False, and an accepted one swaps the
            ' session user before the rights check.
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO MIX LOJA", "Gravar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            ' On denial the message is shown and the saved user is restored before leaving; the
            ' restore result is ignored because the function returns False either way.
            If ComCLS.ChecaDireitoAcesso("CADASTRO MIX LOJA", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 1, 1, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' The current web flag must be saved before TemWEB is overwritten with WebS, and
            ' VoltaTemOriginalWEB runs only after the form closes; reversing these steps would
            ' lose the value that was in effect before the screen opened.
            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            ClassesDraveDex.Configuracoes.Config.TemWEB = WebS
            ' TrocaLojaPadrao brackets the form, once before and once after, and both calls run
            ' while TemWEB still holds WebS.
            If TrocaLojaPadrao() = False Then
                Return False
            End If

            ' ShowDialog blocks until the user closes the form; a form shown modally is not
            ' disposed on close, so Dispose releases it here.
            Dim frm As New FRM_MIX_LOJA
            frm.ShowDialog()
            frm.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ' The error is logged with GravaLogErro and the function returns the False assigned at
            ' the top.
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try

    End Function
#End Region

#Region "CADASTRO_AREA_LOJA"
    ''' <summary>
    ''' Same chain as the mix screen, but the function name is never assigned; a Boolean function
    ''' defaults to False, so Exit Function on denial and the Catch path still return False.
    ''' </summary>
    Public Function TelaCadastroAreaLoja(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Try

            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "AREA LOJA", "Visualizar", True) = False Then
                    Return False
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("AREA LOJA", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            ClassesDraveDex.Configuracoes.Config.TemWEB = WebS
            If TrocaLojaPadrao() = False Then
                Return False
            End If

            ' Retorno1, Retorno2 and Retorno3 are read immediately after the access check and
            ' become the form's insert, save and delete permissions, so no other rights check may
            ' run between the two steps.
            Dim frm As New FRM_Cadastro_Area_Loja
            frm.Inserir = ComCLS.Retorno1
            frm.Gravar = ComCLS.Retorno2
            frm.Excluir = ComCLS.Retorno3
            frm.ShowDialog()
            frm.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Any exception, including one inside the form, is logged here, and the restore steps
            ' below the form are skipped.
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try

    End Function
#End Region

#Region "CADASTRO MODELO LOJA"
    ''' <summary>
    ''' Identical chain to the area screen, checking the "MODELO LOJA" right and passing the same
    ''' three permissions to its form.
    ''' </summary>
    Public Function TelaCadastroModeloLoja(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Try

            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "MODELO LOJA", "Visualizar", True) = False Then
                    Return False
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("MODELO LOJA", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            ClassesDraveDex.Configuracoes.Config.TemWEB = WebS
            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim frm As New FRM_Cadastro_Modelo_Loja
            frm.Inserir = ComCLS.Retorno1
            frm.Gravar = ComCLS.Retorno2
            frm.Excluir = ComCLS.Retorno3
            frm.ShowDialog()
            frm.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try

    End Function
#End Region

#Region "CADASTRO_OBSERVACOES"
    ''' <summary>
    ''' WebS is optional and defaults to False, so callers that omit it run the form with TemWEB set
    ''' to False.
    ''' </summary>
    Public Function TelaCadastroObservacoesPedido(ByVal PedeSenha As Boolean, Optional ByVal WebS As Boolean = False) As Boolean

        TelaCadastroObservacoesPedido = False

        Try

            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE OBSERVAÇÕES", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("CADASTRO DE OBSERVAÇÕES", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            ClassesDraveDex.Configuracoes.Config.TemWEB = WebS
            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim frm As New FRM_Cadastro_Observacao_Pedido
            frm.Inserir = ComCLS.Retorno1
            frm.Gravar = ComCLS.Retorno2
            frm.Excluir = ComCLS.Retorno3
            frm.ShowDialog()
            frm.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Errors are shown with MontaMsgErro and recorded with MontaInsertErro rather than
            ' GravaLogErro.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "CADASTRO_PLANO_DE_CONTAS"
    ''' <summary>
    ''' Uses acessoConfirma instead of ChecaDireitoAcesso and shows no denial message of its own;
    ''' every failure uses Exit Function, so the False assigned at the top is returned.
    ''' </summary>
    Public Function TelaCadastroPlanoContas(ByVal ComPWD As Boolean, ByVal ComWEB As Boolean) As Boolean
        TelaCadastroPlanoContas = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If ComPWD = True Then
                If TelaPassword(False, "CADASTRO DE PLANO DE CONTAS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.acessoConfirma("CADASTRO DE PLANO DE CONTAS", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' The saved flag is written over only when ValorTemOriginalWEB succeeds; otherwise the
            ' function stops before changing TemWEB or the default store.
            If ValorTemOriginalWEB() = True Then
                ClassesDraveDex.Configuracoes.Config.TemWEB = ComWEB
            Else
                Exit Function
            End If

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            Dim frm As New FRM_Cadastro_Plano_Contas

            ' The three permission values go to properties named arzInsert, arzUpdate and
            ' arzDelete on this form, in the same order as the Inserir, Gravar and Excluir
            ' properties above.
            frm.arzInsert = ComCLS.Retorno1
            frm.arzUpdate = ComCLS.Retorno2
            frm.arzDelete = ComCLS.Retorno3

            frm.ShowDialog()
            frm.Dispose()

            If TrocaLojaPadrao() = False Then
                Exit Function
            End If

            If VoltaTemOriginalWEB() = False Then
                Exit Function
            End If

            If VoltaUsuarioLogado() = False Then
                Exit Function
            End If

            ' Reached only when TrocaLojaPadrao, VoltaTemOriginalWEB and VoltaUsuarioLogado all
            ' succeed after the form closes.
            TelaCadastroPlanoContas = True

        Catch ex As Exception
            ' Only the exception message is shown; nothing is logged and the function returns
            ' False.
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#End Region

#Region "VISUALIZA_PRODUTOS_VENDIDOS"

    ''' <summary>
    ''' View-only screen: it neither touches TemWEB nor calls TrocaLojaPadrao, so only the user
    ''' save, swap and restore bracket the form, and no permissions are passed.
    ''' </summary>
    Public Function TelaVisualizaProdutos(ByVal PedeSenha As Boolean) As Boolean
        TelaVisualizaProdutos = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA PRODUTOS VENDIDOS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("VISUALIZA PRODUTOS VENDIDOS", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim frm As New FRM_Visualiza_Produtos_Vendidos
            frm.ShowDialog()
            frm.Dispose()

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same user bracket as TelaVisualizaProdutos, but the right is checked with acessoConfirma
    ''' (last argument True), which leaves any denial message to itself.
    ''' </summary>
    Public Function TelaVisualizaProdutoHora(ByVal ComPWD As Boolean) As Boolean
        TelaVisualizaProdutoHora = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If ComPWD = True Then
                If TelaPassword(False, "VISUALIZA PRODUTOS VENDIDOS POR HORA", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.acessoConfirma("VISUALIZA PRODUTOS VENDIDOS POR HORA", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim frm As New FRM_Visualiza_Produto_Por_Hora
            frm.ShowDialog()
            frm.Dispose()

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "VISUALIZA_PROMOTORES"
    ''' <summary>
    ''' Follows the same view-only chain as TelaVisualizaProdutos, checking the "VISUALIZA
    ''' PROMOTORES" right before opening the form.
    ''' </summary>
    Public Function TelaVisualizaPromoters(ByVal PedeSenha As Boolean) As Boolean
        TelaVisualizaPromoters = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA PROMOTORES", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("VISUALIZA PROMOTORES", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim frm As New FRM_Visualiza_Promotores
            frm.ShowDialog()
            frm.Dispose()

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "FUNÇõES PARA COMISSÕES"

    ''' <summary>
    ''' Same view-only chain, opening the form of pending commissions under the "VISUALIZA
    ''' COMISSÕES" right.
    ''' </summary>
    Public Function TelaVisualizaComissoes(ByVal PedeSenha As Boolean) As Boolean
        TelaVisualizaComissoes = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA COMISSÕES", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("VISUALIZA COMISSÕES", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim frm As New FRM_Visualiza_Comissoes_Pendentes
            frm.ShowDialog()
            frm.Dispose()

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "FUNÇÕES PARA CARDÁPIOS"

    ''' <summary>
    ''' Opens the product list with no user, password or rights checks; only the web flag is saved,
    ''' set to WEB for the form's lifetime and restored. The remaining parameters are copied into
    ''' form properties.
    ''' </summary>
    Public Function TelaCardapio(ByVal IndexBusca As Integer, ByVal TipoBusca As String, Optional ByVal ProdutoInsumo As Boolean = False, Optional ByVal WEB As Boolean = False, Optional ByVal CodReferencia As String = "", Optional ByVal BloqueiaMenuFiscal As Boolean = False, Optional ByVal CadRefProd As String = "", Optional ByVal Fornecedor As Integer = 0, Optional ByVal apenasConsulta As Boolean = False) As Boolean
        TelaCardapio = False
        Try
            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            ' LimpaTxtCardapio runs after the flag is saved and before the form is created.
            LimpaTxtCardapio()
            ClassesDraveDex.Configuracoes.Config.TemWEB = WEB
            Dim frm As New FRM_Lista_Produtos

            frm.IndiceBusca = IndexBusca
            frm.TipoBusca = TipoBusca
            frm.CodReferencia = CodReferencia
            frm.ProdutosInsumos = ProdutoInsumo
            frm.BloqueiaMenuFiscal = BloqueiaMenuFiscal
            frm.CodigoFornecedor = Fornecedor

            ' The consult-only branch runs after BloqueiaMenuFiscal was copied, so it wins: with
            ' apenasConsulta True and BloqueiaMenuFiscal False, the form still opens with the
            ' fiscal menu blocked, the operations combo and select button blocked, and its title
            ' and footer changed.
            If apenasConsulta Then
                frm.BloqueiaMenuFiscal = True
                frm.Text = "Consulta de Produtos"
                frm.lblBarraRodape.Text = "F6 - Tipo Busca  |  F7 - Busca"
                BloqueiaMenu(frm.cboMenuOperacoes)
                BloqueiaMenu(frm.btnMenuOperacoesSeleciona)
                frm.ModoConsulta = True
            End If
            
            ' An empty CadRefProd skips this step. A value such as "ABC" with Fornecedor 12 sends
            ' "ABC" and 12 as the reference and supplier for insertion; Fornecedor was already
            ' copied into CodigoFornecedor above regardless.
            If CadRefProd <> "" Then
                frm.CodRefProdInsert = CadRefProd
                frm.CodFornRefInsert = Fornecedor
            End If

            ' KeyBloqueado(False) is called before the form opens, and the Catch makes the same
            ' call, so it holds on both the normal and the error path.
            ClassesDraveDex.ClasseFuncoesGerais.KeyBloqueado(False)
            frm.ShowDialog()
            frm.Dispose()

            ' The result depends only on restoring the web flag; the form itself returns nothing
            ' to the caller.
            If VoltaTemOriginalWEB() Then
                Return True
            End If

            Return False

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "FUNÇÕES PARA PONTO DE PRODUÇÂO"

    ''' <summary>
    ''' No user, password or rights checks: the table number, attendant and register are copied to
    ''' the message form, and True is returned whenever it opens and closes without an exception.
    ''' </summary>
    Public Function TelaMsgPontoProducao(ByVal NumeroMesa As Integer, ByVal Atendente As String, ByVal Caixa As String) As Boolean
        TelaMsgPontoProducao = False

        Try
            Dim frm As New FRM_Envio_MSG_Ponto_Producao
            frm.Mesa = NumeroMesa
            frm.Atendente = Atendente
            frm.Caixa = Caixa
            frm.ShowDialog()
            frm.Dispose()

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "VISUALIZA_CAIXAS"

    ''' <summary>
    ''' Same view-only chain as TelaVisualizaProdutos, under the "VISUALIZA CAIXAS" right.
    ''' </summary>
    Public Function TelaVisualizaCaixas(ByVal PedeSenha As Boolean) As Boolean
        TelaVisualizaCaixas = False

        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA CAIXAS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("VISUALIZA CAIXAS", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim frm As New FRM_Visualiza_Caixas
            frm.ShowDialog()
            frm.Dispose()

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "VISUALIZA_PENDENCIA_PONTO_FIDELIDADE"

    ''' <summary>
    ''' Prompts with and checks the same "VISUALIZA CAIXAS" right as TelaVisualizaCaixas, so any
    ''' user allowed that screen may also open this one.
    ''' </summary>
    Public Function TelaVisualizaPendenciaEnvioPontoFidelidade(ByVal PedeSenha As Boolean) As Boolean
        TelaVisualizaPendenciaEnvioPontoFidelidade = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA CAIXAS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("VISUALIZA CAIXAS", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim frm As New FRM_Visualiza_Pendencia_Ponto_FidelidadeWeb
            frm.ShowDialog()
            frm.Dispose()

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "REIMPRESSÃO DE FECHAMENTO DE CAIXAS"

    ''' <summary>
    ''' pedeSenha defaults to True, so callers that omit it always get the password prompt.
    ''' </summary>
    Public Function TelaReimprimeFechamentosCaixas(Optional ByVal pedeSenha As Boolean = True) As Boolean
        TelaReimprimeFechamentosCaixas = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If pedeSenha = True Then
                If TelaPassword(False, "REIMPRESSÃO DE CAIXAS", "Visualizar", True) = False Then
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If

            ' acessoConfirma is called with False as its last argument and the denial message is
            ' shown here with MsgBox, after which the saved user is restored.
            If ComCLS.acessoConfirma("REIMPRESSÃO DE CAIXAS", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, False) = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim frm As New Frm_Reimpressao_Caixas
            frm.ShowDialog()
            frm.Dispose()

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Only the exception message is shown, and the function returns the False assigned at
            ' the top.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Module
