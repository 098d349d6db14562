' Holds module-level helpers for the point-of-sale screens, and most of them touch the database
' through ComCLS and its Retorno1 result field. One function picks the other stores that a
' register should be copied to, after a replication dialog and an optional store picker. Several
' entry points check the login and access rights, then open a screen or a modal form.
' ProcessarRecebimentoComanda settles a table's card payments that are already recorded in
' RecebimentoComandaTef by driving the shared _frmPgto form, and CancelarPagamentoComanda undoes
' its database effects when it fails. ObterNFeWSCommunicator and VerificarStatusFiscalManager
' build or configure web-service clients from settings stored in the database.
Imports System.Net
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports EmissorEletronico.Enum
Imports EmissorEletronico.NFeCommunicator
Imports EmissorEletronico.NFCeCommunicator
Imports Util

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Rotina que valida a seleçao multiloja
    ''' </summary>
    ''' <param name="Owner">Entidade proprietária da classe</param>
    ''' <param name="EntradaMercadoria">Caso a tela seja acessada através da Entrada de Mercadoria (Registro apenas na loja matriz)</param>
    ''' <returns>DataSet</returns>
    Function ValidacoesMultilojasRetornaLojas(Optional ByVal owner As Form = Nothing, Optional ByVal EntradaMercadoria As Boolean = False) As DataSet
        ' The function returns Nothing without a multistore licence, for goods entry, when
        ' replication is off, when the user answers "Não", and when the "Parcial" path stops
        ' early; otherwise it returns a DataSet with one column of store codes.
        Dim LOJAS = New DataSet
        LOJAS = Nothing
        If Licenca_Multilojas Then
            Dim SQL As String
            'Se esta escolhendo a loja ou deve ser feito pelo padrao ou nao importa o padrao
            Dim EscolheLoja = False
            ' The INI flag "Escolhe Loja" counts as set only when it reads exactly "1"; a missing
            ' key gives the default "0".
            Dim Multi_Loja_Login_Seta_Loja As String = ReadConfig("Produto", "Escolhe Loja", "0", "C:\ms\misterchefnet\misterchefnet.ini")
            If Multi_Loja_Login_Seta_Loja = "1" Then
                EscolheLoja = True
            End If
            ' This early return comes after the INI read, so goods entry never shows the
            ' replication dialog.
            If EntradaMercadoria = True Then
                Return Nothing
            End If
            ' The dialog appears if per-store replication is on together with the INI flag, or if
            ' register replication is on by itself.
            If (Config.Config_MultiLojas_Replicacao_Por_Loja = True And EscolheLoja = True) Or (Config.Config_MultiLojas_ReplicarCadastro = True) Then
                Dim FRMReplicar = New FRM_ReplicarCadastrosMultilojas
                FRMReplicar.TopLevel = True
                FRMReplicar.Owner = owner
                FRMReplicar.ShowDialog()
                Dim RespostaCadastro = FRMReplicar.RespostaReplicar
                ' LOJAS is still Nothing at this point, so a "Não" answer returns Nothing.
                If RespostaCadastro = "Não" Then
                    Return LOJAS
                End If
                If RespostaCadastro = "Todas" Then
                    ' "Todas" takes every store linked to the current user except the configured
                    ' current store, and at most the number of stores the licence allows.
                    SQL = "SELECT DISTINCT TOP " & Licenca_Multilojas_QTDE.ToString
                    SQL &= " Lojas.[Código Loja]"
                    SQL &= " FROM Lojas"
                    SQL &= " INNER JOIN loja_usuario"
                    SQL &= " ON Lojas.[Código Loja] = loja_usuario.loja"
                    SQL &= " WHERE     (Lojas.[Código Loja] <> " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False) & ")"
                    SQL &= " AND (loja_usuario.usuario = " & Configuracoes.Config.ConfigUsuarioCodigo & ")"
                    SQL &= " ORDER BY Lojas.[Código Loja]"
                End If
                ' "Parcial" first finds the stores the user may reach, other than the default
                ' store, and uses them to limit the store picker.
                If RespostaCadastro = "Parcial" Then
                    Dim COndicaoNaoConsiderarLoja As String = ""
                    Dim SQL2 As String
                    SQL2 = "SELECT DISTINCT TOP " & Licenca_Multilojas_QTDE.ToString
                    SQL2 &= " Lojas.[Código Loja]"
                    SQL2 &= " FROM Lojas"
                    SQL2 &= " INNER JOIN loja_usuario"
                    SQL2 &= " ON Lojas.[Código Loja] = loja_usuario.loja"
                    SQL2 &= " WHERE (loja_usuario.usuario = " & Configuracoes.Config.ConfigUsuarioCodigo & ")"
                    SQL2 &= " AND Lojas.[Código Loja] <> " & ComCLS.ConfigLojaPadrao
                    SQL2 &= " ORDER BY "
                    SQL2 &= "     Lojas.[Código Loja]"
                    Dim Contador As Integer


                    Dim s As String = ""
                    Dim dt As DataTable = New DataTable

                    dt = ComCLS.GetDataTable(Configuracoes.Config.ConexaoDados, SQL2, True)
                    Contador = 0

                    ' The codes are joined with commas, so stores 3 and 5 give "3,5" and the
                    ' filter "WHERE [Código Loja] IN (3,5)".
                    For Each d As DataRow In dt.Rows
                        If Contador > 0 Then
                            s &= ","
                        End If
                        s &= d.Item(0).ToString
                        Contador += 1
                    Next

                    ' With no other reachable store, the user sees a notice and the function
                    ' exits, which returns Nothing.
                    If Not String.IsNullOrEmpty(s) Then
                        COndicaoNaoConsiderarLoja &= "WHERE [Código Loja] IN (" & s & ")"
                    Else
                        MessageBox.Show(owner, "Usuário sem permissão de acesso à(s) outra(s) loja(s)!", Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Function
                    End If

                    ' TelaEscolheLoja receives the IN filter; if it returns False (the picker is
                    ' cancelled), the function exits with Nothing.
                    If TelaEscolheLoja(COndicaoNaoConsiderarLoja, True, False) = False Then
                        Exit Function
                    End If

                    SQL = "SELECT DISTINCT TOP " & Licenca_Multilojas_QTDE.ToString
                    SQL &= " Lojas.[Código Loja]"
                    SQL &= " FROM Lojas"
                    SQL &= " INNER JOIN loja_usuario"
                    SQL &= " ON Lojas.[Código Loja] = loja_usuario.loja"

                    SQL &= " WHERE "
                    ' TextoSelecaoLojas is read after the picker closes, and its "[Loja]"
                    ' placeholder becomes the qualified column so it fits this join.
                    SQL &= "     " & Replace(TextoSelecaoLojas, "[Loja]", "Lojas.[Código Loja]")
                    SQL &= " AND (loja_usuario.usuario = " & Configuracoes.Config.ConfigUsuarioCodigo & ")"
                    SQL &= "ORDER BY "
                    SQL &= "     Lojas.[Código Loja]"
                End If
                ' Whichever SQL the answer built ("Todas" or "Parcial") runs here, on the main
                ' data connection.
                LOJAS = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, SQL, Config.TemWEB, True)
            End If
        End If
        Return LOJAS
    End Function

    ''' <summary>
    ''' Backing field for the lazily created client; the same instance serves every status check,
    ''' and each check sets its URL again.
    ''' </summary>
    Private m_FMCommunicator As ClassesMisterChefNet.FMCommunicator

    Private ReadOnly Property FMCommunicator As ClassesMisterChefNet.FMCommunicator
        Get
            ' Created on first use, as NotaFiscalNFCe does.
            If m_FMCommunicator Is Nothing Then
                m_FMCommunicator = New ClassesMisterChefNet.FMCommunicator
            End If
            Return m_FMCommunicator
        End Get
    End Property

    ''' <summary>
    ''' The Fiscal Manager URL is read again on every call, so a change in the NFe table takes
    ''' effect on the next check; only a WebException is turned into False, and any other exception
    ''' reaches the caller.
    ''' </summary>
    Public Function VerificarStatusFiscalManager() As Boolean
        Try
            ComCLS.CampoOptional(Configuracoes.Config.ConexaoDadosLocal, "SELECT URL_Servico_FM_NFCe FROM NFe", False, False, "URL_Servico_FM_NFCe")
            ' CampoOptional leaves the URL_Servico_FM_NFCe value in ComCLS.Retorno1, and that
            ' value becomes the client's service address.
            FMCommunicator.UrlServicoFiscalManager = ComCLS.Retorno1
            Return FMCommunicator.VerificarStatusFiscalManager()
        Catch ex As WebException
            Return False
        End Try
    End Function


    ''' <summary>
    ''' The user must be logged in and hold the "CADASTRO DE PRODUTOS" right. The function returns
    ''' True once the modal form closes, whatever was done in it, and False when a check fails.
    ''' </summary>
    Public Function TelaCadastroFidelidadeWeb(arzPWD As Boolean, TemWEB As Boolean) As Boolean
        Try
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If
            If Not ComCLS.acessoConfirma("CADASTRO DE PRODUTOS", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, "0", "0", "0", "1", True) Then Return False

            Dim frm As New FRM_CadastroFidelidadeWeb
            frm.ShowDialog()
            Return True

        Catch ex As Exception
            ' After an exception the message is shown and the function ends without a Return, so
            ' it yields False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This follows the same login-then-right-then-modal pattern, with the "DÉBITO AUTOMÁTICO"
    ''' right guarding the debit remittance form.
    ''' </summary>
    Public Function TelaFinanceiroDebitoAutomatico(arzPWD As Boolean, TemWEB As Boolean) As Boolean
        Try
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If
            If Not ComCLS.acessoConfirma("DÉBITO AUTOMÁTICO", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, "0", "0", "0", "1", True) Then Return False

            Dim frm As New FRM_Gera_Remessa_Debito_Automatico
            frm.ShowDialog()
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The royalty invoice form is guarded by the same "DÉBITO AUTOMÁTICO" right name as the debit
    ''' remittance screen.
    ''' </summary>
    Public Function TelaFinanceiroGeraFaturaRoyalty(arzPWD As Boolean, TemWEB As Boolean) As Boolean
        Try
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If
            If Not ComCLS.acessoConfirma("DÉBITO AUTOMÁTICO", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, "0", "0", "0", "1", True) Then Return False

            Dim frm As New FRM_Gera_Fatura_Royalty
            frm.ShowDialog()
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Three checks run in order: the password screen, switching to the logged user, then the right
    ''' itself. The first failure returns False, and only the last one shows the denial message.
    ''' </summary>
    Public Function TelaLiberarCartaoCatraca() As Boolean
        If TelaPassword(False, "LIBERAR CARTAO CATRACA", "Visualizar", True) = False Then Return False
        If Not UsuarioTrocaLogado() Then Return False
        If Not ComCLS.ChecaDireitoAcesso("LIBERAR CARTAO CATRACA", Configuracoes.Config.ConfigUsuarioCodigo, "", "0", "0", "0", "1") Then
            MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True only when the card amounts counted for the sale exactly match a nonzero account
    ''' total. Any exception undoes the payment through CancelarPagamentoComanda and is rethrown.
    ''' The system mode and the consumer-data flag are restored in every case.
    ''' </summary>
    Public Function ProcessarRecebimentoComanda(ByVal guidVenda As Guid, ByVal numeroMesa As String, ByVal valorTotalConta As String, ByVal valorSubtotal As String, ByVal valorServico As String, ByVal valorDesconto As String, ByVal valorAcrescimoFracionado As String) As Boolean
        ' Snapshots of the global settings changed below; the Finally block puts them back.
        Dim ModoSistemaOrigemBKP As ClassesMisterChefNet.Configuracoes.ModoSistema = Config.MODO_SISTEMA
        Dim PedirDadosConsumidorBKP As Boolean = Config.Config_Pedir_Dados_Consumidor_ECF
        Dim first As Boolean = False
        Try
            'RECEBIMENTOTEFCOMANDA

            Dim dt As DataTable = ComCLS.GetDataTable(Config.ConexaoDados, "[GetRecebimentosComandaTef] " + guidVenda.ToString.banco(0, False), False)
            Dim total As Decimal = 0

            Dim msgErro As String = ""
            Dim divideCartaoComanda As Boolean = False

            ' With no rows (or a null table) nothing is settled, total stays 0, and the function
            ' returns False.
            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    msgErro = String.Format("SELECT [Nº Pessoas] FROM [Contas Fechadas] WHERE [Mesa] = {0}", Util.Numero.banco(numeroMesa, False))
                    ComCLS.ProcuraCampos1("Nº Pessoas", Configuracoes.Config.ConexaoDados, msgErro, Configuracoes.Config.TemWEB)
                    Dim n_pessoa As String = ComCLS.Retorno1

                    ' Each unprocessed row starts one closing. Rows already processed only add
                    ' their value to total, so the final check also counts earlier payments.
                    For index = 0 To dt.Rows.Count - 1
                        'Efetua o recebimento da comanda

                        If Not Convert.ToBoolean(dt.Rows(index).Item("Processado").ToString) Then

                            'AQUI INICIA O PROCESSO DEQUITAÇÂO
                            Dim IDecf As String = "0"

                            Dim combo As New RenbeTia.Combo
                            combo.MontarComboBanco(Config.ConexaoDadosLocal, dt.Rows(index).Item("NumeroMesa").ToString, ClasseFuncoesGerais.ConfigLoja)

                            ' The shared payment form is reset before each row so that cards,
                            ' totals and flags from an earlier row cannot carry over.
                            LimpaCampos()

                            _frmPgto.Combo = combo
                            _frmPgto.FrmLoad()
                            ' For any TEF other than "OUTROS", every row of the sale becomes a
                            ' card in a single closing; with "OUTROS", only the current row does.
                            If Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then

                                Dim cartao As Object

                                cartao = New CartaoCredito
                                total = 0
                                ' total is reset and summed over all rows. For example, rows of 60
                                ' and 40 give 100, whatever their Processado state.
                                For i = 0 To dt.Rows.Count - 1

                                    cartao = New CartaoCredito

                                    cartao.CartaoNome = dt.Rows(i).Item("Bandeira").ToString
                                    cartao.CartaoValor = FormataPreco(dt.Rows(i).Item("ValorTransacao").ToString)
                                    cartao.Credito = dt.Rows(i).Item("TipoPagamento").ToString
                                    cartao.NsuTef = Long.Parse(dt.Rows(i).Item("NSU_AUTORIZADORA").ToString)
                                    cartao.TotalConta = valorTotalConta
                                    cartao.CartaoDesconto = FormataPreco(valorDesconto)

                                    CartoesCredito.Add(cartao)
                                    total += CDbl(FormataPreco(dt.Rows(i).Item("ValorTransacao").ToString))
                                Next

                                ' A split is flagged when the cards cover less than the account.
                                ' For example, 60 in cards on a 100 account gives True.
                                divideCartaoComanda = total < C_decCampo(valorTotalConta)

                                _frmPgto.MultiplyPgto = False
                            Else
                                'Caso o TEF seja do tipo Outros, só recebe o cartao se for direto da comanda
                                Dim cartao = New CartaoCredito() With {
                                .CartaoNome = dt.Rows(index).Item("Bandeira").ToString,
                                .CartaoValor = FormataPreco(dt.Rows(index).Item("ValorTransacao").ToString),
                                .Credito = dt.Rows(index).Item("TipoPagamento").ToString,
                                .NsuTef = Long.Parse(dt.Rows(index).Item("NSU_AUTORIZADORA").ToString),
                                .TotalConta = valorTotalConta,
                                .CartaoDesconto = FormataPreco(valorDesconto)
                            }
                                CartoesCredito.Add(cartao)
                                ' With "OUTROS", total is not reset, so it grows row by row: for
                                ' rows of 40 and 60 on a 100 account, the first pass flags a split
                                ' (40 < 100) and the second does not (100).
                                total += CDbl(FormataPreco(dt.Rows(index).Item("ValorTransacao").ToString))

                                divideCartaoComanda = total < C_decCampo(valorTotalConta)
                                _frmPgto.MultiplyPgto = True
                            End If

                            _frmPgto.divideCartaoComanda = divideCartaoComanda
                            _frmPgto.nPessoasCartao = n_pessoa

                            'ValoresJaPagos
                            _frmPgto.txtSubtotal.Text = ComCLS.FormataPreco(valorSubtotal)
                            _frmPgto.txtServico.Text = ComCLS.FormataPreco(valorServico)
                            If Not Config.Licenca_NFCe And Not Config.Licenca_SAT Then
                                ' Without NFC-e or SAT, this amount is the account total minus
                                ' this row's transaction plus the discount; for example, 100 - 60
                                ' + 5 = 45.
                                _frmPgto.valorDescontoRecebidoComanda = C_decCampo(valorTotalConta) - C_decCampo(dt.Rows(index).Item("ValorTransacao").ToString) + C_decCampo(valorDesconto)
                            End If
                            _frmPgto.txtDesconto.Text = ComCLS.FormataPreco(valorDesconto)
                            _frmPgto.txtTotal.Text = ComCLS.FormataPreco(valorTotalConta)



                            'Processarecebimento
                            _frmPgto.txtCartao.Text = ComCLS.FormataPreco(valorTotalConta)
                            _frmPgto.pedidoTopay = False
                            _frmPgto.EscolheuCartao = True
                            _frmPgto.QuantosF2 = 2
                            _frmPgto.ListViewCartaoTicket.Items.Clear()
                            _frmPgto.arzNumero = numeroMesa
                            _frmPgto.ValorAcrescimoFracionado = valorAcrescimoFracionado
                            AddCartoesTicketsEscolhidos(_frmPgto.ListViewCartaoTicket, "Cartão", False)
                            _frmPgto.RecebimentoComanda = True
                            ClienteEcfNfe.CPF = dt.Rows(index).Item("Cpf").ToString
                            ' The CPF comes from the recorded payment, and the prompt for consumer
                            ' data is turned off so that the closing runs without asking.
                            Config.Config_Pedir_Dados_Consumidor_ECF = False

                            ' Once the special mode is set, first becomes True, and only then does
                            ' the Finally block restore the previous mode.
                            Config.DefineModoSistema("a", "RECEBIMENTOTEFCOMANDA")
                            first = True

                            _frmPgto.GuidVendaGravar = guidVenda

                            ' If the closing fails, the payment is undone and the exception below
                            ' also goes to the outer Catch.
                            If Not _frmPgto.FinallyPagamento(True, IDecf, True, guidVenda.ToString, False, False) Then
                                CancelarPagamentoComanda(guidVenda.ToString)
                                Throw New Exception("Ocorreu um problema no fechamento da conta.")
                            End If

                            ' Only this row is marked processed here; with "OUTROS", each later
                            ' row still needs its own pass through the loop.
                            msgErro = String.Format("UPDATE [RecebimentoComandaTef] SET [Processado] = 1 WHERE [Id] = {0}", dt.Rows(index).Item("Id").ToString)

                            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, msgErro, False, True, False) Then
                                Throw New Exception("Ocorreu um problema no fechamento da conta.")
                            End If

                            If Not Config.Licenca_NFCe And Not Config.Licenca_SAT Then
                                ' The value left in IDecf after the closing is stored in NsuGecf,
                                ' and only when neither NFC-e nor SAT is licensed.
                                msgErro = String.Format("UPDATE [RecebimentoComandaTef] SET [NsuGecf] = {0} WHERE [Id] = {1}", IDecf, dt.Rows(index).Item("Id").ToString)

                                If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, msgErro, False, True, False) Then
                                    Throw New Exception("Ocorreu um problema no fechamento da conta.")
                                End If
                            End If

                            'Finaliza a passagem por todo os itens do ListView
                            If Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
                                ' With a TEF other than "OUTROS", one closing has already covered
                                ' every row, so all rows of the sale are marked and the loop ends.
                                msgErro = String.Format("UPDATE [RecebimentoComandaTef] SET [Processado] = 1 WHERE [GuidVenda] = {0}", guidVenda.ToString.banco(0, False))
                                If DBUtil.QueryExecuteBD(Config.ConexaoDados, msgErro, False, True, False) Then
                                    Exit For
                                Else
                                    Throw New Exception("Ocorreu um problema no fechamento da conta.")
                                End If
                            End If
                        Else
                            total += CDbl(FormataPreco(dt.Rows(index).Item("ValorTransacao").ToString))
                        End If

                    Next
                End If
            End If

            'Valida cartoes
            If total = C_decCampo(valorTotalConta) And Not CDbl(valorTotalConta) = 0 Then
                ' An account total of 0 never counts as settled, even when total also equals 0.
                Return True
            End If
        Catch ex As Exception
            ' CancelarPagamentoComanda can itself throw, and that exception would then replace the
            ' original one.
            CancelarPagamentoComanda(guidVenda.ToString)
            Throw ex
        Finally
            ' A saved mode of TEFDLL or TEFFISCAL is brought back as NORMAL rather than as itself.
            If first Then
                If ModoSistema.TEFDLL = ModoSistemaOrigemBKP Or ModoSistema.TEFFISCAL = ModoSistemaOrigemBKP Then
                    ModoSistemaOrigemBKP = ModoSistema.NORMAL
                End If
                Config.DefineModoSistema("a", ModoSistemaOrigemBKP.ToString)
            End If
            ' The consumer-data flag is restored whether or not the mode was changed.
            Config.Config_Pedir_Dados_Consumidor_ECF = PedirDadosConsumidorBKP
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Removes the payment rows the closing wrote and clears Processado for every row of the sale,
    ''' so a later ProcessarRecebimentoComanda call can pick them up again.
    ''' </summary>
    Public Sub CancelarPagamentoComanda(ByVal guidVenda As String)
        Dim msgErro As String = ""
        ' Which table is cleaned depends on the TEF type: PagamentoTefDll for a TEF other than
        ' "OUTROS", and Divide Cupom for "OUTROS".
        If Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
            msgErro = String.Format("DELETE [PagamentoTefDll] WHERE [GuidVenda] = {0}", guidVenda.banco(0, False))
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, msgErro, False, True, False) Then
                Throw New Exception("Ocorreu um problema no fechamento da conta.")
            End If
        Else
            'Caso não houver recebimento deve deletar o registro da [Divide Cupom], pois nao sera necessario gravar a baixa
            msgErro = String.Format("DELETE [Divide Cupom] WHERE [GuidVenda] = {0}", guidVenda.banco(0, False))
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, msgErro, False, True, False) Then
                Throw New Exception("Ocorreu um problema no fechamento da conta.")
            End If
        End If
        ' The reset runs only if the delete succeeded, because a failed delete throws before
        ' reaching this line.
        msgErro = String.Format("UPDATE [RecebimentoComandaTef] SET [Processado] = 0 WHERE [GuidVenda] = {0}", guidVenda.banco(0, False))
        If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, msgErro, False, True, False) Then
            Throw New Exception("Ocorreu um problema no fechamento da conta.")
        End If

    End Sub

    ''' <summary>
    ''' Sets _frmPgto and the related globals to neutral values; ProcessarRecebimentoComanda calls
    ''' it before each row it settles.
    ''' </summary>
    Private Sub LimpaCampos()
        _frmPgto.Combo = Nothing
        _frmPgto.nPessoasCartao = "0"
        _frmPgto.txtSubtotal.Text = "0"
        _frmPgto.txtServico.Text = "0"
        _frmPgto.txtDesconto.Text = "0"
        _frmPgto.txtTotal.Text = "0"
        _frmPgto.txtCartao.Text = "0"
        _frmPgto.pedidoTopay = False
        _frmPgto.EscolheuCartao = True
        _frmPgto.QuantosF2 = 2
        _frmPgto.ListViewCartaoTicket.Items.Clear()
        _frmPgto.arzNumero = "0"
        _frmPgto.ValorAcrescimoFracionado = 0.0
        ' A new list replaces the card list instead of clearing it, so each settled row starts
        ' with no cards.
        CartoesCredito = New List(Of CartaoCredito)
        _frmPgto.MultiplyPgto = False
        _frmPgto.RecebimentoComanda = False
        _frmPgto.valorDescontoRecebidoComanda = 0.0
        ClienteEcfNfe.CPF = ""
        Config.Config_Pedir_Dados_Consumidor_ECF = False
        _frmPgto.GuidVendaGravar = Nothing
        _frmPgto.divideCartaoComanda = False
    End Sub

    ''' <summary>
    ''' Returns Nothing if the store lookup fails. Any later exception is logged, and the client is
    ''' returned as far as it was built.
    ''' </summary>
    Public Function ObterNFeWSCommunicator() As NFeWSCommunicator
        Dim NFeWSCommunicator As NFeWSCommunicator = Nothing
        Try

            Dim conexao As String = Config.ConexaoDados
            ' On an offline terminal, the store's certificate name is read from the local database
            ' instead of the main one.
            If ComCLS.TerminalOffLine Then
                conexao = Config.ConexaoDadosLocal
            End If

            Dim msgErro As String = "p_Obter_Loja_Por_ID " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
            ' A failed read shows a message and no client is built.
            If Not ComCLS.CampoOptional(conexao, msgErro, False, False, "NomeCertificado") Then
                MessageBox.Show("Erro ao recuperar informações da loja.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If

            ' The client is built with the certificate name the store lookup left in Retorno1.
            NFeWSCommunicator = New NFeWSCommunicator(ComCLS.Retorno1)

            msgErro = "SELECT Homologacao FROM NFe"
            If Not ComCLS.CampoOptional(Config.ConexaoDadosLocal, msgErro, False, False, "Homologacao") Then
                MessageBox.Show("Erro ao recuperar configurações da NFe.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' A true Homologacao value selects the homologation environment, and false selects
            ' production.
            NFeWSCommunicator.Ambiente = IIf(System.Convert.ToBoolean(ComCLS.Retorno1), AmbienteEnum.Homologacao, AmbienteEnum.Producao)

            Dim dt As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "select * from [ConfiguracaoAmbienteNFe]", False, False)
            ' Each row of ConfiguracaoAmbienteNFe becomes one service entry built from columns 1,
            ' 2 and 3 by position, with column 2 cast to AmbienteEnum; column 0 is not used.
            NFeWSCommunicator.ConfiguracaoAmbiente = dt.Tables(0).Rows.Cast(Of DataRow)().[Select](Function(s) New NFeConfiguracaoAmbienteServico(s.ItemArray(1), DirectCast(s.ItemArray(2), AmbienteEnum), s.ItemArray(3))).ToList()

        Catch ex As Exception
            ' The error is only logged, so the caller gets Nothing or a client that is partly
            ' configured.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
        Return NFeWSCommunicator
    End Function

End Module
