Imports System.Net.Mail
Imports Vintasoft.Twain
Imports TalraRel.Impressao
Imports TalraRel.Estoque
Imports TalraRel.ClassesVendas.Venda
Imports TalraRel.Seguranca
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseGestaoEstoque
Imports CalendarioDraveDex
Imports RenroNex
Imports RalreTix.Models

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Opens the group and subgroup screen. Setup runs user, then web flag, then store. Teardown
    ''' runs store, web flag, user, the reverse order. It returns True only when every step and
    ''' every restore succeeds. Any exception shows its message and returns False.
    ''' </summary>
    Public Function TelaCadastroGrupoSubgrupo(ByVal ComPWD As Boolean, Optional ByVal ComWEB As Boolean = False) As Boolean

        Dim retorno As Boolean = False

        Try
            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - SE NÃO TIVER PWD  - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE  
            If ComPWD = True Then
                If TelaPassword(False, "CADASTRO DE GRUPO E SUBGRUPO", "Visualizar", True) = False Then
                    Return retorno
                End If
                ' The rights check below reads Config.ConfigUsuarioCodigo after this switch, so
                ' the switch must stay before that check.
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.acessoConfirma("CADASTRO DE GRUPO E SUBGRUPO", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                VoltaUsuarioLogado()
                Return retorno
            End If

            ' Config.TemWEB is overwritten only after ValorTemOriginalWEB succeeds.
            ' VoltaTemOriginalWEB after the dialog is the matching restore.
            If ValorTemOriginalWEB() = True Then
                Config.TemWEB = ComWEB
            Else
                VoltaUsuarioLogado()
                Return retorno
            End If

            ' The same call is repeated after the dialog to switch the store setting back, so keep
            ' the two calls paired around ShowDialog.
            If TrocaLojaPadrao() = False Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Return retorno
            End If

            Dim dialog As New FRM_Cadastro_Grupo_Subgrupo
            ' These come from the acessoConfirma call above, in the order insert, update, delete.
            dialog.arzInsert = ComCLS.Retorno1
            dialog.arzUpdate = ComCLS.Retorno2
            dialog.arzDelete = ComCLS.Retorno3
            dialog.ShowDialog()
            dialog.Dispose()

            ' Teardown runs in reverse of setup: store first, then the web flag, then the user.
            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If

            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            ' Reached only when all three restores returned True.
            Return True

        Catch ex As Exception
            VoltaUsuarioLogado()
            MsgBox(ex.Message)
            Return retorno
        End Try
    End Function

    ''' <summary>
    ''' Opens the cash book screen. A rights denial shows "Acesso negado!" and leaves through Exit
    ''' Function. That returns False, because the implicit return value of the function is never
    ''' set. Exceptions go to MontaMsgErro and MontaInsertErro, and False is returned.
    ''' </summary>
    Public Function TelaCadastroLivroCaixa(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try

            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE  
            If PedeSenha = True Then
                If TelaPassword(False, "LIVRO CAIXA", "Visualizar", True) = False Then
                    Return retorno
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            'REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("LIVRO CAIXA", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim cadastro As New FRM_Cadastro_Livro_Caixa
            ' Here the flags are read before ValorTemOriginalWEB and the account check, not after
            ' the store switch as in the other openers.
            cadastro.Inserir = ComCLS.Retorno1
            cadastro.Gravar = ComCLS.Retorno2
            cadastro.Excluir = ComCLS.Retorno3

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            ' When this returns False the function returns False before the store switch, and the
            ' form is never shown.
            If VerificaContaFinanceiraExiste(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja) = False Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Return retorno
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            cadastro.ShowDialog()
            cadastro.Dispose()

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Opens the accountants screen. Both the password prompt and the rights check use "CADASTRO DE
    ''' CONTABILISTAS". It has the same setup and reverse teardown as the other openers, and returns
    ''' True only when every restore succeeds.
    ''' </summary>
    Public Function TelaCadastroContadores(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try

            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE CONTABILISTAS", "Visualizar", True) = False Then
                    Return retorno
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE CONTABILISTAS", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                ' Exit Function returns False here, the default of the implicit Boolean return
                ' value.
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            Dim cadastro As New FRM_Cadastro_Contador
            cadastro.Inserir = ComCLS.Retorno1
            cadastro.Gravar = ComCLS.Retorno2
            cadastro.Excluir = ComCLS.Retorno3
            cadastro.ShowDialog()
            cadastro.Dispose()

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Opens FRM_Cadastro_Livro_Caixa_Formas_Pgto under "CADASTRO DE FORMAS DE PAGAMENTO". The
    ''' flags are copied only after the store switch succeeds.
    ''' </summary>
    Public Function TelaCadastroFormasPagto(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try

            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE FORMAS DE PAGAMENTO", "Visualizar", True) = False Then
                    Return retorno
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE FORMAS DE PAGAMENTO", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            Dim cadastro As New FRM_Cadastro_Livro_Caixa_Formas_Pgto
            cadastro.Inserir = ComCLS.Retorno1
            cadastro.Gravar = ComCLS.Retorno2
            cadastro.Excluir = ComCLS.Retorno3
            cadastro.ShowDialog()
            cadastro.Dispose()

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Opens the cancellation reasons screen. Exceptions go to ComCLS.cErro.GravaLogErro under
    ''' "FuncoesDados" rather than MontaMsgErro, and the result is still False.
    ''' </summary>
    Public Function TelaCadastroMotivosCancelamentos(ByVal PedeSenha As Boolean, Optional ByVal WebS As Boolean = False) As Boolean
        Dim retorno As Boolean = False
        Try

            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE MOTIVOS DE CANCELAMENTO", "Visualizar", True) = False Then
                    Return retorno
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            'REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE MOTIVOS DE CANCELAMENTO", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            Dim cadastro As New FRM_Cadastro_Motivos_Cancelamentos
            cadastro.Inserir = ComCLS.Retorno1
            cadastro.Gravar = ComCLS.Retorno2
            cadastro.Excluir = ComCLS.Retorno3
            cadastro.ShowDialog()
            cadastro.Dispose()

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Opens the store screen. The form names its flags allowInsert, allowUpdate and allowDelete,
    ''' and they are filled from the same Retorno1 to Retorno3.
    ''' </summary>
    Public Function TelaCadastroLoja(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try

            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE LOJAS", "Visualizar", True) = False Then
                    Return retorno
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE LOJAS", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            Dim cadastro As New FRM_Cadastro_Lojas
            cadastro.allowInsert = ComCLS.Retorno1
            cadastro.allowUpdate = ComCLS.Retorno2
            cadastro.allowDelete = ComCLS.Retorno3
            cadastro.ShowDialog()
            cadastro.Dispose()

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Opens the quote flow. The password action is "Gravar" and the rights call passes 1, 1, 0, 1
    ''' instead of the 0, 0, 0, 1 used by the cadastro screens. owner is passed straight through to
    ''' TelaVerificaEscolhida.
    ''' </summary>
    Public Function TelaOrcamento(ByVal PedeSenha As Boolean, ByVal WebS As Boolean, ByRef owner As Form) As Boolean
        Dim retorno As Boolean = False

        Try
            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE
            If PedeSenha = True Then
                If TelaPassword(False, "ORÇAMENTO", "Gravar", True) = False Then
                    Return retorno
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("ORÇAMENTO", Config.ConfigUsuarioCodigo, "", 1, 1, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If


            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            Dim dialog As New FRM_Seletor_Tela_Vendas
            ' When IniciarSocioTorcedor returns False, no sale screen opens. The restores below
            ' still run, and the function can still return True.
            If IniciarSocioTorcedor(dialog, False) Then
                dialog.TelaVerificaEscolhida("Orçamento", False, owner)
            End If
            ' This only drops the local reference. It does not call Dispose.
            dialog = Nothing

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Opens the consignment return screen. No permission flags are passed to
    ''' FRM_Retorno_Consignado, so the rights check only decides whether the screen opens.
    ''' </summary>
    Public Function TelaRetornoConsignacao(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try

            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE 
            If PedeSenha = True Then
                If TelaPassword(False, "RETORNO DE CONSIGNAÇÃO", "Gravar", True) = False Then
                    ' Exit Function returns False here, the same result as the Return retorno
                    ' lines.
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("RETORNO DE CONSIGNAÇÃO", Config.ConfigUsuarioCodigo, "", 1, 1, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            Dim car As New FRM_Retorno_Consignado
            car.ShowDialog()
            car.Dispose()

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Opens FRM_Controle_Comodato. The password prompt and the rights check both use "RETORNO DE
    ''' COMODATO", and no permission flags reach the form.
    ''' </summary>
    Public Function TelaControleIdentificadores(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try

            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE 
            If PedeSenha = True Then
                If TelaPassword(False, "RETORNO DE COMODATO", "Gravar", True) = False Then
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("RETORNO DE COMODATO", Config.ConfigUsuarioCodigo, "", 1, 1, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            Dim car As New FRM_Controle_Comodato
            car.ShowDialog()
            car.Dispose()

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Opens the billing screen. pedido is optional. With Nothing the form opens with its own
    ''' defaults, and with a value that order is preset before the form is shown.
    ''' </summary>
    Public Function TelaFaturarPedido(ByVal PedeSenha As Boolean, ByVal WebS As Boolean, Optional pedido As Pedido = Nothing) As Boolean
        Dim retorno As Boolean = False
        Try

            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE 
            If PedeSenha = True Then
                If TelaPassword(False, "FATURAR PEDIDO", "Gravar", True) = False Then
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("FATURAR PEDIDO", Config.ConfigUsuarioCodigo, "", 1, 1, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            ' This is set on the shared ComCLS before the form is built. Nothing here resets it
            ' after the dialog closes, so the value stays for later callers.
            ComCLS.FrmVenda = "PedidoVenda"
            Dim FilME As New FRM_Faturamento
            If Not IsNothing(pedido) Then
                ' Both calls happen before ShowDialog, which is when the form's Load event runs.
                FilME.LimparNoLoad = False
                FilME.SetarPedido(pedido)
            End If

            FilME.ShowDialog()
            FilME.Dispose()

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Opens the order flow. It works the same way as TelaOrcamento but passes "Pedido Venda" to
    ''' TelaVerificaEscolhida.
    ''' </summary>
    Public Function TelaPedido(ByVal PedeSenha As Boolean, ByVal WebS As Boolean, ByRef owner As Form) As Boolean
        Dim retorno As Boolean = False

        Try
            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE 
            If PedeSenha = True Then
                If TelaPassword(False, "PEDIDO", "Gravar", True) = False Then
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("PEDIDO", Config.ConfigUsuarioCodigo, "", 1, 1, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            Dim dialog As New FRM_Seletor_Tela_Vendas
            ' When IniciarSocioTorcedor returns False, no order screen opens. The restores still
            ' run, and True can still be returned.
            If IniciarSocioTorcedor(dialog, False) Then
                dialog.TelaVerificaEscolhida("Pedido Venda", False, owner)
            End If
            ' This only clears the local reference. It does not dispose the form.
            dialog = Nothing

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
        Return retorno
    End Function


    ''' <summary>
    ''' Opens FRM_MIX_MODELO without passing permission flags. The rights check only decides whether
    ''' the screen opens.
    ''' </summary>
    Public Function TelaCadastroMixModelo(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try

            ' REGRA 1 - SE NÃO TIVER NO MANEGADOR O DIREITO DE ACESSO PARA ESTA OPÇÃO IGNORA A SOLICITAÇÃO DE ACESSO E SAI 
            If UsuarioArmazenaLogado() = False Then
                Return retorno
            End If

            ' REGRA 2 - PEDINDO PWD E COMPARANDO PWD PARA O USUÁRIO ONLINE. SE INVÁLIDO. VOLTA PARA O USUÁRIO DE ONLINE 
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO MIX MODELO", "Gravar", True) = False Then
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    Return retorno
                End If
            End If

            ' REGRA 3 - VERIFICANDO O ARRAZAMENTO DE DADOS COM O USUÁRIO ARMAZENADO LOGADO
            If ComCLS.ChecaDireitoAcesso("CADASTRO MIX MODELO", Config.ConfigUsuarioCodigo, "", 1, 1, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return retorno
            Else
                Config.TemWEB = WebS
            End If

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            ' The store switch above has already succeeded by this point, and the matching switch
            ' back follows the dialog.
            Dim car As New FRM_MIX_MODELO
            car.ShowDialog()
            car.Dispose()

            If TrocaLojaPadrao() = False Then
                Return retorno
            End If

            If VoltaTemOriginalWEB() = False Then
                Return retorno
            End If
            If VoltaUsuarioLogado() = False Then
                Return retorno
            End If

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
        Return retorno
    End Function

End Module
