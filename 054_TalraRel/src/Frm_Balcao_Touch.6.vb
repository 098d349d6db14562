' Controls the touch sales screen's button layout, a clock and terminal-session check on a timer,
' the operator and sector prompt, and the reset between orders. FrmConfigBotao decides between the
' product grid and a numeric code keypad, and between extra product buttons and observation
' buttons, from the balcão flags, then calls FrmConfigFracao for the group buttons. FrmErase is
' the main reset path. It clears sale, discount and loyalty state held on the form and in ComCLS,
' reloads groups, subgroups and observations from the database, then may run FrmSenha at once or
' defer it through Timer2. FrmSenha loops until a sector is accepted, refreshes the operator
' labels through TrocarUsuario, and then either starts Timer2 or asks for the customer CPF.
Imports System.Data.SqlClient
Imports System.Globalization.CultureInfo
Imports ClassesDraveDex
Imports ClassesDraveDex.TO
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.ClasseVendas
Imports ClassesDraveDex.ClasseSped
Imports ClassesDraveDex.ClasseImpressao
Imports ClassesDraveDex.ClasseFiscal
Imports ClassesDraveDex.GlobaisSetores
Imports ClassesDraveDex.ClasseCupomFiscalEletronico
Imports NOTAMISTER
Imports MisterNetECF.GlobNFe
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets button visibility in two independent passes. The first pass covers products 25–36
    ''' against the observation panel. The second covers products 1–24 against the numeric keypad.
    ''' The second pass runs after the first, so the code-entry flag decides the final state of the
    ''' keypad and main grid whatever the observation flag is.
    ''' </summary>
    Private Sub FrmConfigBotao()
        Try
            ' With this flag False, the bottom twelve product slots give way to the observation
            ' buttons. btnProdutoDesce is then moved up to line up with slot 24, so the
            ' scroll-down button stays next to the last visible product.
            If Config_Balcao_Nao_Usar_Observacao_Touch = False Then
                btnProduto25.Visible = False
                btnProduto26.Visible = False
                btnProduto27.Visible = False
                btnProduto28.Visible = False
                btnProduto29.Visible = False
                btnProduto30.Visible = False
                btnProduto31.Visible = False
                btnProduto32.Visible = False
                btnProduto33.Visible = False
                btnProduto34.Visible = False
                btnProduto35.Visible = False
                btnProduto36.Visible = False

                btnObservacoes1.Visible = True
                btnObservacoes2.Visible = True
                btnObservacoes3.Visible = True
                btnObservacoes4.Visible = True
                btnObservacoes5.Visible = True
                btnObservacoes6.Visible = True
                btnObservacoes7.Visible = True
                btnObservacoes8.Visible = True
                btnObservacoes9.Visible = True
                btnObservacoes10.Visible = True
                btnObservacoes11.Visible = True
                btnObservacoes12.Visible = True
                btnObservacoes13.Visible = True
                btnObservacoes14.Visible = True
                btnObservacoes15.Visible = True
                btnObservacoes16.Visible = True
                btnObservacoes17.Visible = True
                btnObservacoes18.Visible = True
                btnObservacaoDigitada.Visible = True
                btnObservacoesSobe.Visible = True
                btnObservacoesDesce.Visible = True
                btnProdutoDesce.Top = btnProduto24.Top
            Else
                ' With observations off, slots 25–36 are shown only in grid mode. In code-entry
                ' mode they stay hidden, because the keypad takes their place.
                If Config_Balcao_Digitacao_Codigo_Touch = False Then

                    btnProduto25.Visible = True
                    btnProduto26.Visible = True
                    btnProduto27.Visible = True
                    btnProduto28.Visible = True
                    btnProduto29.Visible = True
                    btnProduto30.Visible = True
                    btnProduto31.Visible = True
                    btnProduto32.Visible = True
                    btnProduto33.Visible = True
                    btnProduto34.Visible = True
                    btnProduto35.Visible = True
                    btnProduto36.Visible = True

                Else

                    btnProduto25.Visible = False
                    btnProduto26.Visible = False
                    btnProduto27.Visible = False
                    btnProduto28.Visible = False
                    btnProduto29.Visible = False
                    btnProduto30.Visible = False
                    btnProduto31.Visible = False
                    btnProduto32.Visible = False
                    btnProduto33.Visible = False
                    btnProduto34.Visible = False
                    btnProduto35.Visible = False
                    btnProduto36.Visible = False

                End If


                btnObservacoes1.Visible = False
                btnObservacoes2.Visible = False
                btnObservacoes3.Visible = False
                btnObservacoes4.Visible = False
                btnObservacoes5.Visible = False
                btnObservacoes6.Visible = False
                btnObservacoes7.Visible = False
                btnObservacoes8.Visible = False
                btnObservacoes9.Visible = False
                btnObservacoes10.Visible = False
                btnObservacoes11.Visible = False
                btnObservacoes12.Visible = False
                btnObservacoes13.Visible = False
                btnObservacoes14.Visible = False
                btnObservacoes15.Visible = False
                btnObservacoes16.Visible = False
                btnObservacoes17.Visible = False
                btnObservacoes18.Visible = False
                btnObservacaoDigitada.Visible = False
                btnObservacoesSobe.Visible = False
                btnObservacoesDesce.Visible = False
                ' With slots 25–36 available, the scroll-down button is aligned with slot 36, the
                ' last product slot.
                btnProdutoDesce.Top = btnProduto36.Top
            End If

            ' Grid mode shows products 1–24 and the scroll buttons and hides the digit keys,
            ' btnProduto and btnCodigoApaga. Code-entry mode does the reverse. Both branches then
            ' refresh the group buttons through FrmConfigFracao.
            If Config_Balcao_Digitacao_Codigo_Touch = False Then
                btnProduto1.Visible = True
                btnProduto2.Visible = True
                btnProduto3.Visible = True
                btnProduto4.Visible = True
                btnProduto5.Visible = True
                btnProduto6.Visible = True
                btnProduto7.Visible = True
                btnProduto8.Visible = True
                btnProduto9.Visible = True
                btnProduto10.Visible = True
                btnProduto11.Visible = True
                btnProduto12.Visible = True
                btnProduto13.Visible = True
                btnProduto14.Visible = True
                btnProduto15.Visible = True
                btnProduto16.Visible = True
                btnProduto17.Visible = True
                btnProduto18.Visible = True
                btnProduto19.Visible = True
                btnProduto20.Visible = True
                btnProduto21.Visible = True
                btnProduto22.Visible = True
                btnProduto23.Visible = True
                btnProduto24.Visible = True
                btnProdutoDesce.Visible = True
                btnProdutoSobe.Visible = True

                btnNumero0.Visible = False
                btnNumero1.Visible = False
                btnNumero2.Visible = False
                btnNumero3.Visible = False
                btnNumero4.Visible = False
                btnNumero5.Visible = False
                btnNumero6.Visible = False
                btnNumero7.Visible = False
                btnNumero8.Visible = False
                btnNumero9.Visible = False
                btnProduto.Visible = False
                btnCodigoApaga.Visible = False

                FrmConfigFracao()
            Else

                btnProduto1.Visible = False
                btnProduto2.Visible = False
                btnProduto3.Visible = False
                btnProduto4.Visible = False
                btnProduto5.Visible = False
                btnProduto6.Visible = False
                btnProduto7.Visible = False
                btnProduto8.Visible = False
                btnProduto9.Visible = False
                btnProduto10.Visible = False
                btnProduto11.Visible = False
                btnProduto12.Visible = False
                btnProduto13.Visible = False
                btnProduto14.Visible = False
                btnProduto15.Visible = False
                btnProduto16.Visible = False
                btnProduto17.Visible = False
                btnProduto18.Visible = False
                btnProduto19.Visible = False
                btnProduto20.Visible = False
                btnProduto21.Visible = False
                btnProduto22.Visible = False
                btnProduto23.Visible = False
                btnProduto24.Visible = False
                btnProdutoDesce.Visible = False
                btnProdutoSobe.Visible = False

                btnNumero0.Visible = True
                btnNumero1.Visible = True
                btnNumero2.Visible = True
                btnNumero3.Visible = True
                btnNumero4.Visible = True
                btnNumero5.Visible = True
                btnNumero6.Visible = True
                btnNumero7.Visible = True
                btnNumero8.Visible = True
                btnNumero9.Visible = True
                btnProduto.Visible = True
                btnCodigoApaga.Visible = True

                FrmConfigFracao()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only ever sets group buttons to visible, never hides them. In code-entry mode, groups 1–6
    ''' and the group scroll buttons therefore keep whatever visibility they already had. FrmErase
    ''' also calls this on every reset.
    ''' </summary>
    Private Sub FrmConfigFracao()
        Try

            ' In code-entry mode, only groups 7–12 are turned on, and CarregaFracao fills them.
            If Config_Balcao_Digitacao_Codigo_Touch = True Then
                btnGrupo7.Visible = True
                btnGrupo8.Visible = True
                btnGrupo9.Visible = True
                btnGrupo10.Visible = True
                btnGrupo11.Visible = True
                btnGrupo12.Visible = True
                CarregaFracao()
            Else
                btnGrupo1.Visible = True
                btnGrupo2.Visible = True
                btnGrupo3.Visible = True
                btnGrupo4.Visible = True
                btnGrupo5.Visible = True
                btnGrupo6.Visible = True
                btnGrupo7.Visible = True
                btnGrupo8.Visible = True
                btnGrupo9.Visible = True
                btnGrupo10.Visible = True
                btnGrupo11.Visible = True
                btnGrupo12.Visible = True
                btnGrupoSobe.Visible = True
                btnGrupoDesce.Visible = True
                ' Groups 7–12 get bottom-centred captions in grid mode only. The code-entry branch
                ' leaves their alignment as it is.
                AlinhaTexto(btnGrupo7, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo8, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo9, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo10, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo11, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo12, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The attribute makes the debugger step over this handler, so stepping through code is not
    ''' interrupted on each tick.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Shows a two-digit day/month/year followed by a 24-hour hours:minutes time.
            lblHora.Text = Format(Now, "dd/MM/yy HH:mm")

            ' The session check runs only while an ECF is in use, ECF_OK is True and TemBNF
            ' returns False.
            If ComCLS.UsandoECF = True And ECF_OK = True And TemBNF() = False Then
                If ComCLS.TSSessionCount > 0 Then
                    ' The timer is stopped before the blocking message box, so later ticks cannot
                    ' show it again while it is open. Exceptions in this handler are swallowed, so
                    ' a failed check leaves the screen as it is.
                    Timer1.Enabled = False
                    MsgBox("Não é permitida a utilização de ECF com Serviço de Terminal!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    AllowClose2 = True

                    ' AllowClose2 is set and FrmVenda is cleared before Close, so the close goes
                    ' ahead and no sale mode remains selected.
                    ComCLS.FrmVenda = Nothing
                    Me.Close()
                    Exit Sub

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmSenha()
        Dim Codigo As String
        Dim nome As String
        Dim sair As Boolean
        Dim SetoresDeAcesso As List(Of SetorTO)
        Dim ListaTemp As List(Of SetorTO)
        Try
            Codigo = Config.ConfigUsuarioCodigo
            nome = Config.ConfigUsuarioNome

            ' This repeats until a sector is accepted. If the operator answers No, the prompts
            ' start again. If the operator has no sector in the profile while a sector is
            ' selected, the prompts start again only when the attendant prompt is shown.
            Do While sair = False
                ' The normal password prompt appears when attendant prompting is configured and
                ' the sale mode text does not contain "Balcão". In Balcão mode with agent
                ' prompting on, the attendant/agent keypad is shown instead, and the method
                ' returns without any sector check.
                If Config.Config_Vendas_Pedir_Atendente = True And (ComCLS.FrmVenda.Contains("Balcão") = False) Then
                    FrmTeclado("VENDAS TOUCH SCREEN", "Senha", PbAtendenteCodigo, False, "")
                Else
                    If ComCLS.FrmVenda.Contains("Balcão") And Config_Balcao_PedirAtendenteAgente = True Then
                        FrmTeclado("", "Atendente / Agente", PbAtendenteCodigo, False, "")
                        Exit Sub
                    End If
                End If

                Dim NomeDoSetor As String
                SetoresDeAcesso = New List(Of SetorTO)
                ListaTemp = New List(Of SetorTO)
                ' The sector name is the sale-mode text up to its first space, taken as is. For
                ' "Balcão Touch" that gives "Balcão". Only a single-word mode is uppercased, so
                ' "Balcão" alone becomes "BALCÃO". The Description match below therefore depends
                ' on which form was produced.
                If ComCLS.FrmVenda.IndexOf(" ") < 0 Then
                    NomeDoSetor = ComCLS.FrmVenda.ToUpper
                Else
                    NomeDoSetor = ComCLS.FrmVenda.Substring(0, ComCLS.FrmVenda.IndexOf(" "))
                End If

                ' Sectors are listed for the provisional user code, and this list drives both the
                ' store-and-name match below and the sector picker.
                SetoresDeAcesso = claSetores.DalSetores.ListarSetores(NomeDoSetor, Config.ConfigUsuarioCodigoProvisorio)
                If GlobaisSetores.SetorSelecionado IsNot Nothing Then
                    ' A selected sector counts as accessible only when a listed sector has the
                    ' current store code and a description exactly equal to NomeDoSetor.
                    ListaTemp = SetoresDeAcesso.Where(Function(cd) cd.CodigoLoja = ConfigLoja And cd.Descricao = NomeDoSetor).ToList
                    If ListaTemp.Count > 0 Then
                        TrocarUsuario()
                        sair = True
                    Else
                        If SetoresDeAcesso.Count > 0 Then
                            If MsgBox("Operador não possui este setor em seu perfil de acesso !" _
                           + vbNewLine + "  Deseja selecionar outro setor ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.Yes Then
                                ' TelaSeletorVenda ends the loop only when it returns True. Any
                                ' other result goes round the loop again, prompting for the
                                ' password first when that applies.
                                If TelaSeletorVenda(True, Me, True, SetoresDeAcesso) = True Then
                                    TrocarUsuario()
                                    sair = True
                                End If
                            End If
                        Else
                            MsgBox("Operador não possui este setor em seu perfil de acesso !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            If Not (Config.Config_Vendas_Pedir_Atendente = True And ComCLS.FrmVenda.Contains("Balcão") = False) Then Exit Sub
                        End If
                    End If
                Else
                    ' With no sector selected, an operator who has sectors must choose one, while
                    ' an operator with none is accepted without a choice.
                    If SetoresDeAcesso.Count > 0 Then
                        If TelaSeletorVenda(True, Me, True, SetoresDeAcesso) = True Then
                            TrocarUsuario()
                            sair = True
                        End If
                    Else
                        TrocarUsuario()
                        sair = True
                    End If

                End If
            Loop


            ' A filled txtMesa hands control to Timer2. Otherwise the order goes straight on to
            ' the CPF request.
            If txtMesa.Text <> "" Then
                Timer2.Enabled = True
            Else
                PedidoSolicitaCPF()
            End If
        Catch ex As Exception
            ' Errors here are written to the error log rather than shown in a message box, unlike
            ' the other methods in this file.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the given user back into Config as well as onto the screen, whereas TrocarUsuario only
    ''' copies Config onto the labels.
    ''' </summary>
    Private Sub VoltarUsuario(ByVal CodigoUsuarioAntigo As String, ByVal NomeUsuarioAntigo As String)
        Config.ConfigUsuarioCodigo = CodigoUsuarioAntigo
        Config.ConfigUsuarioNome = NomeUsuarioAntigo
        PbAtendenteCodigo.Text = Config.ConfigUsuarioCodigo
        PbAtendenteNome.Text = "Operador: " & Config.ConfigUsuarioNome
    End Sub

    ''' <summary>
    ''' Shows the user currently held in Config. It does not change Config, so the prompt must
    ''' already have stored the chosen user there.
    ''' </summary>
    Private Sub TrocarUsuario()
        PbAtendenteCodigo.Text = Config.ConfigUsuarioCodigo
        PbAtendenteNome.Text = "Operador: " & Config.ConfigUsuarioNome
    End Sub
    ''' <summary>
    ''' Resets the screen for a new order. When arzLoad is True, the operator prompt is deferred to
    ''' Timer2 instead of being shown immediately.
    ''' </summary>
    Private Sub FrmErase(ByVal arzLoad As Boolean)
        Try


            ' The fraction surcharge is undone only in modes whose name contains "Balcão" or
            ' "Cartão", while charging fractions at the highest price is configured.
            If Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True And (InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Cartão") <> 0) Then
                trataAcrescimoFracTela(False)
            End If

            ArmazenaServicoFuncao = "0"
            txtSubtotal2.Text = ""
            txtSubtotal2.Visible = False
            NumeroClosed = False
            ComeçouPedido = False
            btnProduto.Text = Nullo
            btnCodigoApaga.Text = "Código"
            limpaVendaConsumidor()
            arzExigeCondimento = False
            lblObservacao.Text = Nullo
            arzCancelouUltimo = False
            Touch_Controle_Desconto_Automatico = False
            Touch_Codigo_Gerador_Desconto_Auto = ""
            Touch_Contador_Desconto_Auto = 0
            Touch_Valor_Desconto_Auto = 0
            lblDesconto.Text = "Desconto:"
            ComCLS.ExpliqueDescontoImprimir = ""
            ComCLS.ExpliqueDesconto = ""
            ComCLS.ExpliqueDescontoCombo = ""
            ComCLS.DescontoNormal = 0
            ComCLS.DescontoCombo = 0
            ComCLS.DescontoObtido = 0
            ComCLS.NomeDesconto = ""
            Touch_Pode_Cancelar_Desconto = False
            itemCondimento = ""
            arzLinhaTrocaProduto = -1
            btnTrocaProduto.Text = "Troca Item"
            arzMaiorPreco = 0
            arzParteFracao = 0
            TempoParado = 0
            Timer2.Enabled = False
            ' Runs after the fraction counters above are zeroed, so group buttons hidden during
            ' the last order are shown again.
            FrmConfigFracao()

            arzCodigoCliente = Nullo
            arzLojaCliente = Nullo
            ModuloClienteCodigo = Nullo
            ModuloClienteLoja = Nullo

            arzSemServico = False
            arzOperadorConta = Nullo
            arzNumeroPessoa = Nullo
            lblnPessoas.Text = Nullo
            lblFecharOperador.Text = Nullo
            txtEntregarMesa.Text = Nullo
            ' The operator labels are blanked here. FrmSenha, if it runs further down, fills them
            ' again through TrocarUsuario.
            PbAtendenteCodigo.Text = Nullo
            PbAtendenteNome.Text = "Operador:"
            FrmEraseBotaoProduto()
            FrmEraseBotaoSubgrupo()
            FrmEraseBotaoObservacao()
            txtSubtotal.Text = FormataPreco(0)
            txtServico.Text = FormataPreco(0)
            txtDesconto.Text = FormataPreco(0)
            txtTotal.Text = FormataPreco(0)
            lstProduto.Items.Clear()
            lblItens.Text = 0
            lblQtde.Text = 1
            GroupIndex = 0
            IndexProduto = 0
            ObservaçãoIndex = 0
            txtContadorInteiros.Text = 0
            txtContador_ECF.Text = 0
            ValorComplementoConsumo = 0
            ComCLS.ValorConsumoTotal = 0
            ComCLS.CleanAtualTxtBNF()
            CarregaSubgrupo()
            ZeraValorCombo()
            ComCLS.PontosGanhos = 0
            ComCLS.PontosResgate = 0
            ComCLS.DescontoTrocaFidelidade = 0

            FidelidadeWeb.saldoCliente.ConsultarSaldoResult = Nothing
            FidelidadeWeb.SaldoImpresso = False

            ComCLS.PontosDobroSemanaAniversario = False

            Dim strCon As String
            Config.ConfigAgenteCodigo = ""
            Config.ConfigAgenteNome = ""
            ' Every query below, and the release of the table number, uses the local database when
            ' the terminal is offline and the main one otherwise.
            If FTPFlexivel.ComCLS.TerminalOffLine Then
                strCon = Config.ConexaoDadosLocal

            Else
                strCon = Config.ConexaoDados
            End If

            ' The best-sellers button and group are used only when at least one stock item in this
            ' store is flagged as a best seller. Otherwise the first group is loaded and the
            ' button is hidden.
            If ComCLS.CampoOptional(strCon, "SELECT [Código Produto] FROM [Estoque] WHERE [Mais Vendidos] = 1 AND [Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja), False, False, "Código Produto") = True Then
                btnMaisVendidos.Visible = True
                GrupoMaisVendido()
            Else
                CarregaGrupo1()
                btnMaisVendidos.Visible = False
            End If

            ' Observations are loaded once here only when they are not tied to subgroups.
            If Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then CarregaObservação(False, "")
            If Config_Perifericos_Display_Torre <> "" Then PreparaDisplay2()

            ' A positive number in txtMesa is released from this terminal's status before the
            ' field is blanked, so the next order does not find it still held.
            If C_dblCampo(txtMesa.Text) > 0 Then
                ComCLS.StatusNumeroDelete(strCon, txtMesa.Text, Config.TerminalNumero, ComCLS.FrmVenda, False, False)
                EmBranco(txtMesa)
            End If
            FrmEvento()

            ' In VB, And binds tighter than Or. The prompt therefore runs either for non-Balcão
            ' modes outside contingency, or for Balcão mode with attendant/agent prompting on.
            If InStr(ComCLS.FrmVenda, "Balcão") = 0 And ModoContingencia = False Or ComCLS.FrmVenda.Contains("Balcão") And Config_Balcao_PedirAtendenteAgente = True Then
                If arzLoad = False Then
                    FrmSenha()
                Else
                    ' TempoParado is set to 60, so the prompt is left for Timer2 to start.
                    TempoParado = 60
                    Timer2.Enabled = True
                End If
            End If

            CupomProximo()

            BloqueiaMenuFiscal()
            ' A fresh GUID is stored for the next sale recorded in Balcão or Contingência mode.
            ' Other modes keep the previous value.
            If ComCLS.FrmVenda.Contains("Balcão") Or ComCLS.FrmVenda.Contains("Contingência") Then
                Dim g As Guid = System.Guid.NewGuid()
                GuidVendaGravar = g
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnCancelaTudo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelaTudo.Click
        Try
            ' AllowClose is held False while everything is cancelled. If CancelaTudo throws, the
            ' empty Catch skips the line that sets it back to True.
            AllowClose = False
            CancelaTudo(True, False)
            AllowClose = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when lstProduto holds at least one item and False when it is empty. An
    ''' exception while reading the list also gives False.
    ''' </summary>
    Private Function TemProduto() As Boolean
        TemProduto = False
        Try
            If lstProduto.Items.Count = 0 Then
                TemProduto = False
            Else
                TemProduto = True
            End If
        Catch ex As Exception

        End Try
    End Function

End Class
