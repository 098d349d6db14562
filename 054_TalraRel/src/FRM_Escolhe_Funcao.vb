' Builds a keyboard- and touch-driven picker of numbered functions, then hands back the chosen
' code through the shared nFuncaoSelecionada. On Load, FrmLoad sets the error-report context,
' resets the selection with FrmClear and fills ListView2 through FuncoesCarrega. FuncoesCarrega
' builds one of two lists: payment-time functions when ComPagamento is True, and cashier and
' management functions otherwise. Each item is filtered by the current sale screen in
' ComCLS.FrmVenda, the ECF and touch flags, licences and configuration. Enter, double-click, the
' OK button or the menu item all run EscolheFuncao, which stores the item's three-digit prefix and
' closes the form. Escape and the close buttons go through FrmClose, which resets the selection to
' VazioTxt before closing.
Imports RenroNex
Imports ClassesMisterChefNet

Public Class FRM_Escolhe_Funcao

    ''' <summary>
    ''' Read only in the condition for item 032, so it must be set before the form loads to have any
    ''' effect.
    ''' </summary>
    Public permiteLancamentoManual As Boolean = False
    ''' <summary>
    ''' Picks which of the two lists FuncoesCarrega builds. It is read during Load, so the caller
    ''' has to set it before showing the form.
    ''' </summary>
    Public ComPagamento As Boolean = False
    ''' <summary>
    ''' Builds the PAF fiscal menu on the bar. cboMenuPaf_Popup refreshes its state every time that
    ''' menu opens.
    ''' </summary>
    Friend WithEvents menu1 As MenuPAF.TaldaviaMenuFiscal = New MenuPAF.TaldaviaMenuFiscal

#Region "Inicialização do Form "

    ''' <summary>
    ''' Adds the PAF menu and registers the skin, then fills the list. If FrmLoad reports failure
    ''' the form closes at once, before it is shown. Exceptions raised here are swallowed.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The PAF menu is added only in BALCÃO_VENDAS mode. Assigning the returned item to
        ' cboMenuPaf binds the Handles cboMenuPaf.Popup handler below to that item.
        If ClassesMisterChefNet.Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.BALCÃO_VENDAS Then
            cboMenuPaf = menu1.AddMenuPaf(barMenu, bmrMenu, 2, 1)
        End If

        ' Registers the skin assembly so its skins can be resolved when the form's DevExpress
        ' controls paint.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try

            ' A False result means FuncoesCarrega failed and has already shown its error.
            ' Returning right after Close stops any further Load work.
            If Not FrmLoad() Then
                Me.Close()
                Return
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Carrega Form"

    ''' <summary>
    ''' Returns True only when the list was filled. FrmLoad starts as False, so any exception shown
    ''' by the message box also leads Load to close the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            ' Sets the form and executable names that the shared error routines use when they
            ' report a failure raised while this form runs.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Escolhe Funcao"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            ' Clears before filling, so a code left by an earlier use of the shared variable
            ' cannot come back if the user leaves without choosing.
            FrmClear()

            If FuncoesCarrega() Then
                FrmLoad = True
            Else
                FrmLoad = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

#End Region

#Region "Limpa Form"
    ''' <summary>
    ''' Resets the shared selection to VazioTxt, the value a caller finds when the form closes
    ''' without a choice.
    ''' </summary>
    Private Sub FrmClear()

        Try
            nFuncaoSelecionada = VazioTxt

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Carrega Funções no ListView"

    ''' <summary>
    ''' Only the first three characters of each item's text are ever returned, by EscolheFuncao. The
    ''' prefix therefore has to stay exactly three digits. The label after it may vary by context
    ''' while the code stays the same, as with 030 and 036. Returns True only after the whole list
    ''' has been built.
    ''' </summary>
    Private Function FuncoesCarrega() As Boolean
        FuncoesCarrega = False

        Try

            ' This first instance is always replaced before anything is added. Each item below
            ' gets a new ListViewItem, because one item can belong to only one ListView entry.
            Dim funcoes As New ListViewItem

            ' Payment-time list. Item 000 is added unconditionally, which guarantees that Items(0)
            ' exists when it is selected at the end of this branch.
            If ComPagamento Then

                funcoes = New ListViewItem("000 - Calculadora")

                ListView2.Items.Add(funcoes)

                ' CPF/CNPJ entry (001). Without an ECF it depends on the NFD consumer-data
                ' setting; with an ECF it depends on the ECF setting.
                If ComCLS.FrmVenda <> "Entrega" Then

                    If Not ComCLS.UsandoECF Then
                        If Not Config.Config_Pedir_Dados_Consumidor_NFD Then

                            funcoes = New ListViewItem("001 - CPF ou CNPJ Cliente")
                            ListView2.Items.Add(funcoes)

                        End If

                    Else
                        If Not Config.Config_Pedir_Dados_Consumidor_ECF Then

                            ' InStr returns 0 when "Balcão" is absent. The item therefore appears
                            ' on any non-counter screen, or on any screen when the special-regime
                            ' setting is on. Or evaluates both sides in every case.
                            If InStr(ComCLS.FrmVenda, "Balcão") = 0 Or Config.Config_Vendas_Regime_Especial Then
                                funcoes = New ListViewItem("001 - CPF ou CNPJ Cliente")
                                ListView2.Items.Add(funcoes)

                            End If

                        End If

                    End If

                End If

                funcoes = New ListViewItem("003 - Desconto")
                ListView2.Items.Add(funcoes)

                ' Records whether 005 was offered; item 010 is gated on this flag further down.
                Dim ControleFidelidade As Boolean = False

                ' On the PedidoVenda screen, items 004 to 010 are all skipped.
                If ComCLS.FrmVenda <> "PedidoVenda" Then
                    If InStr(ComCLS.FrmVenda, "Balcão") = 0 And ComCLS.UsandoTouch = False Then
                        funcoes = New ListViewItem("004 - Valetes")
                        ListView2.Items.Add(funcoes)
                    End If

                    If Config.Config_Controle_Fidelidade Then
                        If ComCLS.FrmVenda <> "Entrega" And ComCLS.FrmVenda <> "Crédito" Then
                            ' On the Cartão screen, Fidelidade needs
                            ' Config_Cartao_Cadastro_Portaria to be off. Every other screen that
                            ' reaches this test passes it, since Entrega and Crédito were already
                            ' excluded above.
                            If (ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Cadastro_Portaria = False) Or ComCLS.FrmVenda <> "Cartão" Then
                                ControleFidelidade = True
                                funcoes = New ListViewItem("005 - Fidelidade")
                                ListView2.Items.Add(funcoes)
                            End If
                        End If
                    End If

                    ' TEF entries need both an ECF and the TEF licence. The Hipercard variant
                    ' appears only when TEF is not dedicated.
                    If ComCLS.UsandoECF AndAlso Licenca_TEF Then

                        funcoes = New ListViewItem("006 - TEF Padrao")
                        ListView2.Items.Add(funcoes)

                        If Not Config.Config_Perifericos_TEF_Dedicado Then
                            funcoes = New ListViewItem("007 - TEF Hipercard")
                            ListView2.Items.Add(funcoes)
                        End If
                    End If

                    ' Offered when either web loyalty is both configured and licensed, or local
                    ' loyalty is both licensed and enabled.
                    If (Config.Config_Fidelidade_FidelidadeWeb And ClassesMisterChefNet.Configuracoes.Config.Licenca_FidelidadeWeb) Or (Licenca_Fidelidade And ClassesMisterChefNet.Configuracoes.Config.Config_Controle_Fidelidade) Then
                        funcoes = New ListViewItem("008 - Fidelidade Web")
                        ListView2.Items.Add(funcoes)
                    End If

                    ' The parentheses group the ECF-or-delivery-mode test. The split-coupon
                    ' setting must also be on, and the upper-cased screen name must not contain
                    ' "BALC", so both "Balcão" and "Balcão Touch" are excluded.
                    If (ComCLS.UsandoECF Or Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_RESTAURANTE_DELIVERY Or Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_VENDAS_DELIVERY) And _
                        Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito And InStr(UCase(ComCLS.FrmVenda), "BALC") = 0 Then
                        funcoes = New ListViewItem("009 - Divide Cupom Fiscal")
                        ListView2.Items.Add(funcoes)
                    End If


                    'Loyalty
                    If ControleFidelidade And Licenca_Fidelidade Then
                        funcoes = New ListViewItem("010 - Liquidar Pontos Fidelidade")
                        ListView2.Items.Add(funcoes)
                    End If

                End If

                ' BNF receiving applies only in the two delivery system modes.
                If Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_RESTAURANTE_DELIVERY Or Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_VENDAS_DELIVERY Then
                    ' In VB, And binds tighter than Or, so this reads as three pairs, each pairing
                    ' a screen with its own BNF licence. For example, "Balcão Touch" upper-cases
                    ' to "BALCÃO TOUCH", contains "BALCÃO", and so needs Licenca_BalcaoBNF.
                    If InStr(ComCLS.FrmVenda.ToUpper, "BALCÃO") > 0 And Licenca_BalcaoBNF Or InStr(ComCLS.FrmVenda.ToUpper, "MESA") > 0 And Licenca_MesaBNF Or InStr(ComCLS.FrmVenda.ToUpper, "CARTÃO") > 0 And Licenca_CartaoBNF Then

                        funcoes = New ListViewItem("011 - Receber BNF")
                        ListView2.Items.Add(funcoes)

                        ' The "BALC" test keeps the BNF split-coupon item off counter screens, so
                        ' it can only appear on Mesa or Cartão in this block.
                        If Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito And InStr(UCase(ComCLS.FrmVenda), "BALC") = 0 Then
                            funcoes = New ListViewItem("012 - Divide Cupom Fiscal BNF")
                            ListView2.Items.Add(funcoes)
                        End If


                        If Licenca_TEF Then
                            funcoes = New ListViewItem("013 - TEF BNF")
                            ListView2.Items.Add(funcoes)
                        End If

                    End If
                End If

                ' Selects the first item so that Enter or OK works immediately and the arrow
                ' buttons start from index 0.
                ListView2.Items(0).Selected = True

            Else

                ' Cashier and management list. As in the payment branch, 000 is always added
                ' first.
                funcoes = New ListViewItem("000 - Abertura Gaveta")
                ListView2.Items.Add(funcoes)

                If ComCLS.FrmVenda <> "Entrega" Then
                    funcoes = New ListViewItem("001 - Cancela Último Cupom")
                    ListView2.Items.Add(funcoes)
                End If

                ' Screen swap is offered with an ECF when the terminal is not launch-only and the
                ' screen is not "Contingência Touch", or whenever NFC-e or SAT is licensed.
                If (ComCLS.UsandoECF And Licenca_Terminal_Lancamento = False And ComCLS.FrmVenda <> "Contingência Touch") Or Config.Licenca_NFCe Or Config.Licenca_SAT Then
                    funcoes = New ListViewItem("002 - Troca de Tela")
                    ListView2.Items.Add(funcoes)
                End If

                If ComCLS.FrmVenda = "Mesa" Or ComCLS.FrmVenda = "Cartão" Then
                    funcoes = New ListViewItem("003 - Resumo de Movimento")
                    ListView2.Items.Add(funcoes)
                End If

                funcoes = New ListViewItem("004 - Fechamento de Caixa")
                ListView2.Items.Add(funcoes)

                funcoes = New ListViewItem("005 - Consulta de Preços e Códigos")
                ListView2.Items.Add(funcoes)

                funcoes = New ListViewItem("006 - Produtos Vendidos")
                ListView2.Items.Add(funcoes)

                funcoes = New ListViewItem("007 - Visualiza Caixas")
                ListView2.Items.Add(funcoes)

                If ComCLS.FrmVenda = "Cartão" Then
                    funcoes = New ListViewItem("008 - Teste de Performance")
                    ListView2.Items.Add(funcoes)
                End If

                funcoes = New ListViewItem("009 - Visualiza Cupons")
                ListView2.Items.Add(funcoes)

                If Licenca_Terminal_Lancamento = False Then
                    funcoes = New ListViewItem("010 - Sangria")
                    ListView2.Items.Add(funcoes)
                End If

                If Licenca_Terminal_Lancamento = False Then

                    funcoes = New ListViewItem("011 - Troco Extra")
                    ListView2.Items.Add(funcoes)

                End If
                ' Commission control applies to Mesa and Cartão, and to "Balcão Touch" only when
                ' the counter asks for an attendant.
                If ComCLS.FrmVenda = "Mesa" Or ComCLS.FrmVenda = "Cartão" Or (ComCLS.FrmVenda = "Balcão Touch" And Config.Config_Balcao_PedirAtendenteAgente = True) Then
                    funcoes = New ListViewItem("012 - Controle de Comissões")
                    ListView2.Items.Add(funcoes)
                End If

                If ComCLS.UsandoTouch Then
                    funcoes = New ListViewItem("013 - Lateralidade")
                    ListView2.Items.Add(funcoes)
                End If

                funcoes = New ListViewItem("014 - Cardápio")
                ListView2.Items.Add(funcoes)

                funcoes = New ListViewItem("015 - Assinadas")
                ListView2.Items.Add(funcoes)

                If ComCLS.UsandoTouch AndAlso (ComCLS.FrmVenda = "Mesa" Or ComCLS.FrmVenda = "Cartão") Then
                    funcoes = New ListViewItem("016 - Reabertura")
                    ListView2.Items.Add(funcoes)
                End If

                If ComCLS.UsandoTouch Then
                    funcoes = New ListViewItem("017 - Desconto")
                    ListView2.Items.Add(funcoes)
                End If

                If ComCLS.UsandoTouch AndAlso Not Config.Config_Controle_Nao_Usar_Delivery Then
                    funcoes = New ListViewItem("018 - Saída de Entregador")
                    ListView2.Items.Add(funcoes)
                End If

                If InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
                    funcoes = New ListViewItem("019 - Cancelamento total do pedido")
                    ListView2.Items.Add(funcoes)
                End If


                ' With both ECF and touch, a non-counter screen needs only the touch BNF licence,
                ' while a counter screen needs both the counter and touch BNF licences.
                If ComCLS.UsandoECF And ComCLS.UsandoTouch Then
                    If InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
                        If Licenca_TouchBNF Then
                            funcoes = New ListViewItem("020 - Ajusta Numeração do BNF")
                            ListView2.Items.Add(funcoes)
                        End If
                    Else
                        If Licenca_BalcaoBNF And Licenca_TouchBNF Then
                            funcoes = New ListViewItem("020 - Ajusta Numeração do BNF")
                            ListView2.Items.Add(funcoes)
                        End If
                    End If
                End If

                ' The same screen-and-licence pairing as in the payment branch, here for the
                ' delivery modes.
                If Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_RESTAURANTE_DELIVERY Or Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_VENDAS_DELIVERY Then
                    If InStr(ComCLS.FrmVenda.ToUpper, "BALCÃO") > 0 And Licenca_BalcaoBNF Or InStr(ComCLS.FrmVenda.ToUpper, "MESA") > 0 And Licenca_MesaBNF Or InStr(ComCLS.FrmVenda.ToUpper, "CARTÃO") > 0 And Licenca_CartaoBNF Then
                        funcoes = New ListViewItem("020 - Ajusta Numeração do BNF")
                        ListView2.Items.Add(funcoes)
                    End If
                End If

                If ComCLS.UsandoECF And ComCLS.UsandoTouch Then
                    If InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
                        If Licenca_TouchBNF Then
                            funcoes = New ListViewItem("021 - Desbloqueia Número Atual do BNF")
                            ListView2.Items.Add(funcoes)
                        End If
                    Else
                        If Licenca_BalcaoBNF And Licenca_TouchBNF Then
                            funcoes = New ListViewItem("021 - Desbloqueia Número Atual do BNF")
                            ListView2.Items.Add(funcoes)
                        End If
                    End If
                End If

                If Licenca_Terminal_Lancamento = False Then
                    funcoes = New ListViewItem("022 - Retirada de Caixa")
                    ListView2.Items.Add(funcoes)
                End If

                funcoes = New ListViewItem("023 - Visualiza Produtos Vendidos por Hora")
                ListView2.Items.Add(funcoes)

                If ComCLS.UsandoTouch And InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
                    ' The label carries the screen name, for example "024 - Transferência de
                    ' Mesa"; the returned code is still "024".
                    funcoes = New ListViewItem("024 - Transferência de " & ComCLS.FrmVenda)
                    ListView2.Items.Add(funcoes)
                End If

                ' Excludes both counter and delivery screens by upper-casing before the partial
                ' matches.
                If InStr(UCase(ComCLS.FrmVenda), "BALC") = 0 And InStr(UCase(ComCLS.FrmVenda), "ENTREG") = 0 Then
                    funcoes = New ListViewItem("025 - Agrupamento de " & ComCLS.FrmVenda)
                    ListView2.Items.Add(funcoes)
                End If

                If ComCLS.UsandoTouch And InStr(UCase(ComCLS.FrmVenda), "BALC") = 0 And InStr(UCase(ComCLS.FrmVenda), "ENTREG") = 0 Then
                    funcoes = New ListViewItem("026 - Conta sem serviço")
                    ListView2.Items.Add(funcoes)
                End If

                If ComCLS.UsandoTouch Then
                    ' Loads the sector list from the data layer on every touch-mode load. 027
                    ' appears only when at least one sector exists.
                    Dim setores As List(Of SetorTO) = claSetores.DalSetores.ListarSetores(Nothing, Nothing)
                    'Switch Restaurante/Balcao
                    If setores.Count > 0 Then
                        funcoes = New ListViewItem("027 - Trocar Setor")
                        ListView2.Items.Add(funcoes)
                    End If
                    'Switch Restaurante/Balcao
                End If

                If (ComCLS.UsandoECF Or Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_RESTAURANTE_DELIVERY Or Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_VENDAS_DELIVERY) And Licenca_TEF Then
                    funcoes = New ListViewItem("029 - TEF ADM GP")
                    ListView2.Items.Add(funcoes)
                    ' Only the label depends on the configured TEF name; upper-casing makes the
                    ' "OUTROS" match case-insensitive. Both variants return "030".
                    If ClassesMisterChefNet.Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" Then
                        funcoes = New ListViewItem("030 - TEF Cancelamento GP")
                    Else
                        funcoes = New ListViewItem("030 - TEF Cancelamento")
                    End If
                    ListView2.Items.Add(funcoes)
                End If

                funcoes = New ListViewItem("031 - Visualiza Recebimentos no Caixa")
                ListView2.Items.Add(funcoes)

                ' Manual note entry needs all of the following: neither delivery mode, permission
                ' granted by the caller, touch mode, a screen name containing "Balcão"
                ' (case-sensitive), getPed() False, and a PAF check of Liberado or
                ' SomenteRequesitoXXVIII. And and Or evaluate every operand, so getPed() and the
                ' PAF check both run even when an earlier term is False.
                If (Not (Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_RESTAURANTE_DELIVERY) And Not (Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_VENDAS_DELIVERY)) And permiteLancamentoManual = True And ComCLS.UsandoTouch = True And ComCLS.FrmVenda.Contains("Balcão") = True And getPed() = False And _
                    (ComCLS.VerificaBloqueioPafRequisitoXXVIII() = BloqueioPaf.Liberado Or ComCLS.VerificaBloqueioPafRequisitoXXVIII() = BloqueioPaf.SomenteRequesitoXXVIII) Then
                    funcoes = New ListViewItem("032 - Lançar Notas Manual")
                    ListView2.Items.Add(funcoes)
                End If

                funcoes = New ListViewItem("033 - Visualiza Último Recebimento no Caixa")
                ListView2.Items.Add(funcoes)

                If ComCLS.UsandoECF And Licenca_TEF Then
                    If Not Config.Config_Perifericos_TEF_Dedicado Then
                        funcoes = New ListViewItem("034 - TEF ADM HIPERCARD")
                        ListView2.Items.Add(funcoes)
                        funcoes = New ListViewItem("035 - TEF Cancelamento HIPERCARD")
                        ListView2.Items.Add(funcoes)
                    End If
                End If

                ' Only one map item is added. Mesa and Cartão match by substring, while Entrega
                ' must match exactly.
                If InStr(ComCLS.FrmVenda, "Mesa") > 0 Then
                    funcoes = New ListViewItem("036 - Mapa de Mesas")
                    ListView2.Items.Add(funcoes)
                ElseIf InStr(ComCLS.FrmVenda, "Cartão") > 0 Then
                    funcoes = New ListViewItem("036 - Mapa de Cartões")
                    ListView2.Items.Add(funcoes)
                ElseIf ComCLS.FrmVenda = "Entrega" Then
                    funcoes = New ListViewItem("036 - Mapa de Entregas")
                    ListView2.Items.Add(funcoes)
                End If
                funcoes = New ListViewItem("037 - Calculadora")
                ListView2.Items.Add(funcoes)

                If InStr(ComCLS.FrmVenda, "Balcão") = 0 And ComCLS.UsandoTouch = False Then
                    funcoes = New ListViewItem("038 - Serviço de Valetes")
                    ListView2.Items.Add(funcoes)
                End If

                ' Leitura X and Redução Z are ECF-only.
                If ComCLS.UsandoECF Then
                    funcoes = New ListViewItem("039 - Leitura X")
                    ListView2.Items.Add(funcoes)
                    funcoes = New ListViewItem("040 - Redução Z")
                    ListView2.Items.Add(funcoes)
                End If

                ' Exact-match cases. For each screen, the PED label needs an ECF plus that
                ' screen's NFD licence, and the ECF label falls back on that screen's ECF licence.
                ' Any other screen name gets no 041.
                Select Case ComCLS.FrmVenda
                    Case "Mesa"
                        If ComCLS.UsandoECF And Licenca_MesaNFD Then
                            funcoes = New ListViewItem("041 - Mister Chef PED")
                            ListView2.Items.Add(funcoes)
                        ElseIf Licenca_MesaECF Then
                            funcoes = New ListViewItem("041 - Mister Chef ECF")
                            ListView2.Items.Add(funcoes)
                        End If
                    Case "Cartão"
                        If ComCLS.UsandoECF And Licenca_CartaoNFD Then
                            funcoes = New ListViewItem("041 - Mister Chef PED")
                            ListView2.Items.Add(funcoes)
                        ElseIf Licenca_CartaoECF Then
                            funcoes = New ListViewItem("041 - Mister Chef ECF")
                            ListView2.Items.Add(funcoes)
                        End If
                    Case "Entrega"
                        If ComCLS.UsandoECF And Licenca_EntregaNFD Then
                            funcoes = New ListViewItem("041 - Mister Chef PED")
                            ListView2.Items.Add(funcoes)
                        ElseIf Licenca_EntregaECF Then
                            funcoes = New ListViewItem("041 - Mister Chef ECF")
                            ListView2.Items.Add(funcoes)
                        End If
                    Case "Balcão", "Balcão Touch"
                        If ComCLS.UsandoECF And Licenca_BalcaoNFD Then
                            funcoes = New ListViewItem("041 - Mister Chef PED")
                            ListView2.Items.Add(funcoes)
                        ElseIf Licenca_BalcaoECF Then
                            funcoes = New ListViewItem("041 - Mister Chef ECF")
                            ListView2.Items.Add(funcoes)
                        End If
                End Select

                If ComCLS.FrmVenda = "Mesa" Then
                    funcoes = New ListViewItem("042 - Liberar Mesa Travada")
                    ListView2.Items.Add(funcoes)
                End If
                If (ComCLS.FrmVenda = "Cartão") Then
                    funcoes = New ListViewItem("042 - Liberar Cartão Travado")
                    ListView2.Items.Add(funcoes)
                End If

                ' The label has two spaces before the dash. Mid still returns "043", because only
                ' the first three characters are taken.
                If ComCLS.FrmVenda = "Entrega" Then
                    funcoes = New ListViewItem("043  - Visualiza Pedidos (Abertos e Recebidos)")
                    ListView2.Items.Add(funcoes)
                End If

                funcoes = New ListViewItem("044 - Visualiza Resumo de Movimento")
                ListView2.Items.Add(funcoes)

                If ComCLS.UsandoECF Then
                    funcoes = New ListViewItem("045 - MF por Período de Tempo")
                    ListView2.Items.Add(funcoes)
                    funcoes = New ListViewItem("046 - MF por CRZ")
                    ListView2.Items.Add(funcoes)
                End If

                ' And binds tighter than Or, so this is Mesa Or (Cartão And ECF And ped False). On
                ' Mesa the item is always added; on Cartão it needs an ECF and ped False.
                If ComCLS.FrmVenda = "Mesa" Or ComCLS.FrmVenda = "Cartão" And ComCLS.UsandoECF And ped = False Then
                    funcoes = New ListViewItem("047 - Mensagem para Ponto de Produção")
                    ListView2.Items.Add(funcoes)
                End If

                ' Outside touch mode, the list offers a switch to each other sale screen that
                ' FrmCaixaBloqueia does not report as blocked.
                If Not ComCLS.UsandoTouch Then

                    If ComCLS.FrmVenda <> "Mesa" Then
                        If Not FrmCaixaBloqueia("Mesa") Then
                            funcoes = New ListViewItem("051 - Tela de Mesa")
                            ListView2.Items.Add(funcoes)
                        End If
                    Else
                        If ComCLS.UsandoTouch Then
                            If Not FrmCaixaBloqueia("Mesa") Then
                                funcoes = New ListViewItem("051 - Tela de Mesa")
                                ListView2.Items.Add(funcoes)
                            End If
                        End If
                    End If


                    If ComCLS.FrmVenda <> "Cartão" Then
                        If Not FrmCaixaBloqueia("Cartão") Then
                            funcoes = New ListViewItem("052 - Tela de Cartão")
                            ListView2.Items.Add(funcoes)
                        End If
                    Else
                        If ComCLS.UsandoTouch Then
                            If Not FrmCaixaBloqueia("Cartão") Then
                                funcoes = New ListViewItem("052 - Tela de Cartão")
                                ListView2.Items.Add(funcoes)
                            End If
                        End If
                    End If


                    If ComCLS.FrmVenda <> "Entrega" Then
                        If Not FrmCaixaBloqueia("Entrega") Then
                            funcoes = New ListViewItem("053 - Tela de Entregas")
                            ListView2.Items.Add(funcoes)
                        End If
                    End If

                    If ComCLS.FrmVenda <> "Balcão" Then
                        If Not FrmCaixaBloqueia("Balcão") Then
                            funcoes = New ListViewItem("054 - Tela de Balcão")
                            ListView2.Items.Add(funcoes)
                        End If
                    End If


                End If

                ' Tests both the accented and the unaccented spelling, so any counter screen is
                ' excluded from Repique.
                If Licenca_Terminal_Lancamento = False And InStr(UCase(ComCLS.FrmVenda), "BALCÃO") = 0 And InStr(UCase(ComCLS.FrmVenda), "BALCAO") = 0 Then
                    funcoes = New ListViewItem("055 - Lançamento Repique")
                    ListView2.Items.Add(funcoes)
                End If

                If Licenca_Terminal_Lancamento = False Then
                    funcoes = New ListViewItem("056 - Baixa de Desperdícios")
                    ListView2.Items.Add(funcoes)
                End If

                ' The four network diagnostics are only for an ECF with dedicated and licensed
                ' TEF.
                If ComCLS.UsandoECF And Config.Config_Perifericos_TEF_Dedicado AndAlso Licenca_TEF Then
                    funcoes = New ListViewItem("060 - VPN TEF")
                    ListView2.Items.Add(funcoes)

                    funcoes = New ListViewItem("061 - Ping IP TEF")
                    ListView2.Items.Add(funcoes)

                    funcoes = New ListViewItem("062 - Ping IP Mister Chef")
                    ListView2.Items.Add(funcoes)

                    funcoes = New ListViewItem("063 - Ping IP Externo")
                    ListView2.Items.Add(funcoes)
                End If

                funcoes = New ListViewItem("096 - Aplicativo de Acesso Remoto")
                ListView2.Items.Add(funcoes)

                funcoes = New ListViewItem("097 - Licenças")
                ListView2.Items.Add(funcoes)

                funcoes = New ListViewItem("098 - Reimprime Fechamento de Caixa Antigo")
                ListView2.Items.Add(funcoes)

                funcoes = New ListViewItem("099 - Relatórios Descritivos")
                ListView2.Items.Add(funcoes)

                ' The code stays "100" in both modes; only the label names the output device.
                If Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_RESTAURANTE_DELIVERY Or Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_VENDAS_DELIVERY Then
                    funcoes = New ListViewItem("100 - Relatório de Comissões na Impressora")
                    ListView2.Items.Add(funcoes)
                Else
                    funcoes = New ListViewItem("100 - Relatório de Comissões no ECF")
                    ListView2.Items.Add(funcoes)
                End If

                If Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.BALCÃO_RESTAURANTE_DELIVERY Then
                    funcoes = New ListViewItem("101 - Inutilizar Notas NFC-e")
                    ListView2.Items.Add(funcoes)
                End If

                ' The web-loyalty tools need both the setting and the licence; printing the
                ' balance also needs its own setting.
                If Config.Config_Fidelidade_FidelidadeWeb And ClassesMisterChefNet.Configuracoes.Config.Licenca_FidelidadeWeb Then

                    If Config.Config_Fidelidade_ImprimirSaldo Then
                        funcoes = New ListViewItem("102 - Imprimir Saldo Fidelidade")
                        ListView2.Items.Add(funcoes)
                    End If

                    funcoes = New ListViewItem("103 - Visualiza Envio de Ponto Pendente")
                    ListView2.Items.Add(funcoes)

                    funcoes = New ListViewItem("104 - Fidelidade Web")
                    ListView2.Items.Add(funcoes)

                End If

                If ComCLS.FrmVenda.Contains("Cartão") Then
                    funcoes = New ListViewItem("105 - Liberar Cartão Catraca")
                    ListView2.Items.Add(funcoes)
                End If

                funcoes = New ListViewItem("106 - Sobre")
                ListView2.Items.Add(funcoes)

                ListView2.Items(0).Selected = True

            End If

            ' Reached only when every step above ran without an exception. On an error the
            ' function keeps False, and Load closes the form.
            FuncoesCarrega = True

        Catch ex As Exception

            MsgBox(ex.Message)
            Exit Function

        End Try

    End Function

#End Region

#Region "Fecha Tela"

#Region "Por Click do Pai Menu"
    ''' <summary>
    ''' Menu close path. It goes through FrmClose, so the selection is cleared.
    ''' </summary>
    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Por Click do Filho Menu Toolbar"
    ''' <summary>
    ''' Touch close button, which shares the same clear-then-close path.
    ''' </summary>
    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Subrotina de Fechamento"
    ''' <summary>
    ''' Clearing before closing makes leaving without a choice always hand VazioTxt back through the
    ''' shared selection.
    ''' </summary>
    Private Sub FrmClose()

        Try
            FrmClear()
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub
#End Region

#End Region

#Region "Touch"

#Region "Botões"

    ''' <summary>
    ''' Finds the first selected index; if nothing is selected, ind stays 0. Moving up from index 0
    ''' does nothing. Focus goes back to the list so that the next Enter reaches ListView2_KeyDown.
    ''' </summary>
    Private Sub btnUP_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUP_Touch.Click

        Try
            Dim lvi As New ListViewItem
            Dim ind As Integer

            For Each lvi In ListView2.Items
                If ListView2.Items(lvi.Index).Selected = True Then
                    ind = lvi.Index
                    Exit For
                End If
            Next

            If ind - 1 >= 0 Then
                ListView2.EnsureVisible(ind - 1)
                ListView2.Items(ind - 1).Selected = True
            End If

            ListView2.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves down one item and stops at the last one. On an empty list the test 1 &lt;= -1 fails,
    ''' so nothing happens.
    ''' </summary>
    Private Sub btnDown_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown_Touch.Click
        Try
            Dim lvi As New ListViewItem
            Dim ind As Integer

            For Each lvi In ListView2.Items
                If ListView2.Items(lvi.Index).Selected Then
                    ind = lvi.Index
                    Exit For
                End If
            Next

            If ind + 1 <= ListView2.Items.Count - 1 Then
                ListView2.EnsureVisible(ind + 1)
                ListView2.Items(ind + 1).Selected = True
            End If

            ListView2.Focus()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Jumps five items up, clamped to the top. For example, from index 3 the target 3 - 5 = -2 is
    ''' below 0, so item 0 is selected.
    ''' </summary>
    Private Sub btnLeft_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft_Touch.Click

        Try
            Dim lvi As New ListViewItem
            Dim ind As Integer

            For Each lvi In ListView2.Items
                If ListView2.Items(lvi.Index).Selected Then
                    ind = lvi.Index
                    Exit For
                End If
            Next

            If ind - 5 >= 0 Then
                ListView2.EnsureVisible(ind - 5)
                ListView2.Items(ind - 5).Selected = True
            Else
                ListView2.EnsureVisible(0)
                ListView2.Items(0).Selected = True
            End If
            ListView2.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Jumps five items down, clamped to the bottom. For example, with 12 items and the selection
    ''' at 9, the target 14 exceeds 11, so item 11 is selected.
    ''' </summary>
    Private Sub btnRight_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight_Touch.Click

        Try
            Dim lvi As New ListViewItem
            Dim ind As Integer

            For Each lvi In ListView2.Items
                If ListView2.Items(lvi.Index).Selected Then
                    ind = lvi.Index
                    Exit For
                End If
            Next

            If ind + 5 <= ListView2.Items.Count - 1 Then
                ListView2.EnsureVisible(ind + 5)
                ListView2.Items(ind + 5).Selected = True
            Else
                ListView2.EnsureVisible(ListView2.Items.Count - 1)
                ListView2.Items(ListView2.Items.Count - 1).Selected = True
            End If

            ListView2.Focus()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Lista"

#Region "KeyDown"
    Private Sub ListView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView2.KeyDown
        Try
            ' Enter confirms the current item. Leaving Handled False lets the key continue its
            ' normal processing.
            If e.KeyCode = Keys.Enter Then
                Call EscolheFuncao()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "DoubleClick "
    ''' <summary>
    ''' Double-clicking an item confirms it, just like Enter.
    ''' </summary>
    Private Sub ListView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.DoubleClick

        Try
            Call EscolheFuncao()
        Catch ex As Exception
        End Try

    End Sub
#End Region

#End Region

    Private Sub btnOk_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk_Touch.Click

        Try
            EscolheFuncao()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnMenuEsolheFuncao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEsolheFuncao.ItemClick
        Try
            EscolheFuncao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first selected item, stores its three-character code and closes the form. For
    ''' example, "017 - Desconto" gives "017". If nothing is selected, the loop ends without a
    ''' choice and the form stays open.
    ''' </summary>
    Private Sub EscolheFuncao()
        Try
            Dim i As Integer

            For i = 0 To ListView2.Items.Count - 1
                If ListView2.Items(i).Selected = True Then
                    ' The selection is set before Close so that it is already in place when the
                    ' caller regains control.
                    nFuncaoSelecionada = Mid(ListView2.Items(i).Text.ToString, 1, 3)
                    Me.Close()
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Escape cancels through FrmClose, clearing any code before the form closes.
    ''' </summary>
    Private Sub FRM_Escolhe_Funcao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Copies the current ComCLS and UsarECF into the PAF menu each time it opens, so the menu acts
    ''' on the sale's present state. Errors go to the error log instead of a message box.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            menu1.ComCLS = ComCLS
            menu1.UsarECF = UsarECF
            menu1.ExibirItensECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
End Class
