''' <summary>
''' Shows a pick-list of numbered functions in ListView2 and returns the chosen function's
''' three-digit code. When the form loads, FrmLoad clears the previous choice. It then has
''' FuncoesCarrega fill the list, closing the form again if that fails. ComPagamento, which the
''' caller must set before the form loads, selects between two menus. One is a short menu used
''' during payment; the other is the full cashier menu. Each entry is kept or dropped according to
''' the sale mode in UsarCLS.FrmVenda, the ECF and touch flags, configuration switches and the
''' Licenca_ flags. Enter, double-click and the OK buttons all go through EscolheFuncao, which
''' stores the code in nFuncaoSelecionada and closes the form; Escape and the end buttons clear that
''' code first.
''' </summary>
Public Class FRM_Escolhe_Funcao
#Region "Variáveis"   
    ''' <summary>
    ''' Read only while the form loads, so changing it after the form is shown has no effect on the
    ''' list. True builds the payment menu (codes 000 to 009) and False builds the full function
    ''' menu.
    ''' </summary>
    Public ComPagamento As Boolean = False
#End Region

    ''' <summary>
    ''' The four direction buttons are wired here with AddHandler, while every other control in this
    ''' form is wired through a Handles clause.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        AddHandler PbDown_Touch.Click, AddressOf PbDown_Touch_Click
        AddHandler PbUP_Touch.Click, AddressOf PbUP_Touch_Click
        AddHandler PbRight_Touch.Click, AddressOf PbRight_Touch_Click
        AddHandler PbLeft_Touch.Click, AddressOf PbLeft_Touch_Click
    End Sub

#Region "Eventos"
    ''' <summary>
    ''' If FrmLoad reports failure, the form is closed before the user sees it. Any exception raised
    ''' here is swallowed, so the form may then still show with whatever the list holds.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch Excepton As Exception

        End Try
    End Sub
#End Region

#Region "Procedimentos do Form"
    ''' <summary>
    ''' Returns True only when FuncoesCarrega finished without an exception. If an exception escapes
    ''' the steps here, its message is shown and the result stays False, which makes the Load
    ''' handler close the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            ' Records this screen and program name in the shared FuncoesDados.UsarCLS fields
            ' before any step that can fail.
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Escolhe Funcao"
            FuncoesDados.UsarCLS.ExeProgramaErro = "TalraRel"

            FrmClear() 'Limpa Variáveis Formulário
            
            If FuncoesCarrega() = False Then
                FrmLoad = False
            Else
                FrmLoad = True
            End If
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets the shared nFuncaoSelecionada to VazioTxt. Because this runs both on load and on
    ''' every cancel path, a form closed without a choice never hands back a code left from an
    ''' earlier use.
    ''' </summary>
    Private Sub FrmClear()
        Try
            nFuncaoSelecionada = VazioTxt
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills ListView2 with "NNN - label" entries. Only the first three characters are ever
    ''' returned, so the numbers in these strings are what the caller gets back. Some numbers are
    ''' never used (002 in the payment menu, 019, 025 to 028). Some numbers carry different labels
    ''' depending on the mode, for example 036 and 042. Returns False only if an exception occurs,
    ''' after showing its message.
    ''' </summary>
    Private Function FuncoesCarrega() As Boolean
        FuncoesCarrega = False
        Try
            If ComPagamento = True Then
                Dim LinhaEscolhe As ListViewItem

                ' Added unconditionally and first, so Items(0) always exists when the first entry
                ' is selected at the end of this branch.
                LinhaEscolhe = New ListViewItem("000 - Calculadora")
                ListView2.Items.Add(LinhaEscolhe)

                ' In Entrega mode the customer-document entry is never offered, whatever the ECF
                ' flags say.
                If UsarCLS.FrmVenda <> "Entrega" Then
                    If UsarCLS.UsandoECF = False Then
                        If UsarCLS.Config_Pedir_Dados_Consumidor_NFD = False Then
                            LinhaEscolhe = New ListViewItem("001 - CPF ou CNPJ Cliente")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    Else
                        ' Example: ECF in use, Config_Pedir_Dados_Consumidor_ECF False and
                        ' FrmVenda "Balcão Touch". InStr finds "Balcão" and returns a nonzero
                        ' position, so 001 is added only when Config_Vendas_Regime_Especial is
                        ' True. For "Mesa", InStr returns 0 and 001 is added.
                        If UsarCLS.Config_Pedir_Dados_Consumidor_ECF = False AndAlso (InStr(UsarCLS.FrmVenda, "Balcão") = 0 Or UsarCLS.Config_Vendas_Regime_Especial = True) Then
                            LinhaEscolhe = New ListViewItem("001 - CPF ou CNPJ Cliente")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    End If
                End If

                LinhaEscolhe = New ListViewItem("003 - Desconto")
                ListView2.Items.Add(LinhaEscolhe)

                ' InStr searches for a substring, so both "Balcão" and "Balcão Touch" suppress
                ' this entry. It also needs a non-touch terminal.
                If InStr(UsarCLS.FrmVenda, "Balcão") = 0 And UsarCLS.UsandoTouch = False Then
                    LinhaEscolhe = New ListViewItem("004 - Valetes")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' A True Config_Cartao_Cadastro_Portaria hides Fidelidade only in Cartão.
                ' Entrega and Crédito never show it.
                If UsarCLS.Config_Controle_Fidelidade = True AndAlso (UsarCLS.FrmVenda <> "Entrega" And UsarCLS.FrmVenda <> "Crédito" And (UsarCLS.FrmVenda <> "Cartão" Or UsarCLS.Config_Cartao_Cadastro_Portaria = False)) Then
                    LinhaEscolhe = New ListViewItem("005 - Fidelidade")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' 006 needs both the ECF and the TEF licence. 007 additionally needs
                ' Config_Perifericos_TEF_Dedicado to be False, so with a dedicated TEF only 006
                ' appears.
                If UsarCLS.UsandoECF = True AndAlso Licenca_TEF = True Then
                    LinhaEscolhe = New ListViewItem("006 - TEF Padrao")
                    ListView2.Items.Add(LinhaEscolhe)

                    If UsarCLS.Config_Perifericos_TEF_Dedicado = False Then
                        LinhaEscolhe = New ListViewItem("007 - TEF Hipercard")
                        ListView2.Items.Add(LinhaEscolhe)
                    End If
                End If

                If Licenca_Fidelidade = True Then
                    LinhaEscolhe = New ListViewItem("008 - Fidelidade Web")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' With the non-short-circuit And, both flags are read, and both must be True.
                If UsarCLS.UsandoECF = True And UsarCLS.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = True Then
                    LinhaEscolhe = New ListViewItem("009 - Divide Cupom Fiscal")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' The first entry starts selected, so pressing Enter straight away returns 000.
                ListView2.Items(0).Selected = True
            Else
                Dim LinhaEscolhe As ListViewItem
                ' Also always added first in this branch, which keeps the Items(0) selection at
                ' the end valid.
                LinhaEscolhe = New ListViewItem("000 - Abertura Gaveta")
                ListView2.Items.Add(LinhaEscolhe)

                If UsarCLS.FrmVenda <> "Entrega" Then
                    LinhaEscolhe = New ListViewItem("001 - Cancela Último Cupom")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                If UsarCLS.UsandoECF = True Then
                    LinhaEscolhe = New ListViewItem("002 - MENU FISCAL")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' These are exact string comparisons, so a mode such as "Balcão Touch" matches
                ' neither value.
                If UsarCLS.FrmVenda = "Mesa" Or UsarCLS.FrmVenda = "Cartão" Then
                    LinhaEscolhe = New ListViewItem("003 - Resumo de Movimento")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                LinhaEscolhe = New ListViewItem("004 - Fechamento de Caixa")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("005 - Consulta de Preços e Códigos")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("006 - Produtos Vendidos")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("007 - Visualiza Caixas")
                ListView2.Items.Add(LinhaEscolhe)

                If UsarCLS.FrmVenda = "Cartão" Then
                    LinhaEscolhe = New ListViewItem("008 - Teste de Performance")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                LinhaEscolhe = New ListViewItem("009 - Visualiza Cupons")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("010 - Sangria")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("011 - Troco Extra")
                ListView2.Items.Add(LinhaEscolhe)

                If UsarCLS.FrmVenda = "Mesa" Or UsarCLS.FrmVenda = "Cartão" Then
                    LinhaEscolhe = New ListViewItem("012 - Controle de Comissões")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' 013, 017 and 018 appear only on touch terminals. 018 additionally needs
                ' Config_Controle_Nao_Usar_Delivery to be False.
                If UsarCLS.UsandoTouch = True Then
                    LinhaEscolhe = New ListViewItem("013 - Lateralidade")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                LinhaEscolhe = New ListViewItem("014 - Cardápio")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("015 - Assinadas")
                ListView2.Items.Add(LinhaEscolhe)

                If UsarCLS.UsandoTouch = True AndAlso (UsarCLS.FrmVenda = "Mesa" Or UsarCLS.FrmVenda = "Cartão") Then
                    LinhaEscolhe = New ListViewItem("016 - Reabertura")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                If UsarCLS.UsandoTouch = True Then
                    LinhaEscolhe = New ListViewItem("017 - Desconto")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                If UsarCLS.UsandoTouch = True AndAlso UsarCLS.Config_Controle_Nao_Usar_Delivery = False Then
                    LinhaEscolhe = New ListViewItem("018 - Saída de Entregador")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' Outside Balcão modes, 020 needs only Licenca_TouchBNF. In any mode containing
                ' "Balcão", it needs Licenca_BalcaoBNF as well. The block at 206 applies the same
                ' rule to 021.
                If UsarCLS.UsandoECF = True And UsarCLS.UsandoTouch = True Then
                    If InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then
                        If Licenca_TouchBNF = True Then
                            LinhaEscolhe = New ListViewItem("020 - Ajusta Numeração do BNF")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    Else
                        If Licenca_BalcaoBNF = True And Licenca_TouchBNF = True Then
                            LinhaEscolhe = New ListViewItem("020 - Ajusta Numeração do BNF")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    End If
                End If

                If UsarCLS.UsandoECF = True And UsarCLS.UsandoTouch = True Then
                    If InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then
                        If Licenca_TouchBNF = True Then
                            LinhaEscolhe = New ListViewItem("021 - Desbloqueia Número Atual do BNF")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    Else
                        If Licenca_BalcaoBNF = True And Licenca_TouchBNF = True Then
                            LinhaEscolhe = New ListViewItem("021 - Desbloqueia Número Atual do BNF")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    End If
                End If

                LinhaEscolhe = New ListViewItem("022 - Retirada de Caixa")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("023 - Visualiza Produtos Vendidos por Hora")
                ListView2.Items.Add(LinhaEscolhe)

                ' The label takes the mode name, so FrmVenda "Mesa" gives "024 - Transferência de
                ' Mesa". The returned code is still just "024".
                If UsarCLS.UsandoTouch = True And InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then
                    LinhaEscolhe = New ListViewItem("024 - Transferência de " + UsarCLS.FrmVenda)
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' 029 and 030 are added together. They need only ECF and the TEF licence, unlike
                ' 034 and 035 below, which also need a non-dedicated TEF.
                If UsarCLS.UsandoECF = True And Licenca_TEF = True Then
                    LinhaEscolhe = New ListViewItem("029 - TEF ADM GP")
                    ListView2.Items.Add(LinhaEscolhe)

                    LinhaEscolhe = New ListViewItem("030 - TEF Cancelamento GP")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                LinhaEscolhe = New ListViewItem("031 - Visualiza Recebimentos no Caixa")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("033 - Visualiza Último Recebimento no Caixa")
                ListView2.Items.Add(LinhaEscolhe)

                If UsarCLS.UsandoECF = True And Licenca_TEF = True And UsarCLS.Config_Perifericos_TEF_Dedicado = False Then
                    LinhaEscolhe = New ListViewItem("034 - TEF ADM HIPERCARD")
                    ListView2.Items.Add(LinhaEscolhe)

                    LinhaEscolhe = New ListViewItem("035 - TEF Cancelamento HIPERCARD")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' This test is a substring match, checked in order, so only one 036 label is ever
                ' added. Mesa is tested first, then Cartão, and Entrega must match exactly. Any
                ' other mode gets no 036.
                If InStr(UsarCLS.FrmVenda, "Mesa") > 0 Then
                    LinhaEscolhe = New ListViewItem("036 - Mapa de Mesas")
                    ListView2.Items.Add(LinhaEscolhe)
                ElseIf InStr(UsarCLS.FrmVenda, "Cartão") > 0 Then
                    LinhaEscolhe = New ListViewItem("036 - Mapa de Cartões")
                    ListView2.Items.Add(LinhaEscolhe)
                ElseIf UsarCLS.FrmVenda = "Entrega" Then
                    LinhaEscolhe = New ListViewItem("036 - Mapa de Entregas")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                LinhaEscolhe = New ListViewItem("037 - Calculadora")
                ListView2.Items.Add(LinhaEscolhe)

                ' Same condition as 004 in the payment menu: no "Balcão" in the mode name and a
                ' non-touch terminal.
                If InStr(UsarCLS.FrmVenda, "Balcão") = 0 And UsarCLS.UsandoTouch = False Then
                    LinhaEscolhe = New ListViewItem("038 - Serviço de Valetes")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                If UsarCLS.UsandoECF = True Then
                    LinhaEscolhe = New ListViewItem("039 - Leitura X")
                    ListView2.Items.Add(LinhaEscolhe)

                    LinhaEscolhe = New ListViewItem("040 - Redução Z")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' Case labels match exactly, so an unlisted FrmVenda adds no 041 entry. The PED
                ' label needs ECF in use plus the mode's NFD licence. Otherwise the ECF label
                ' appears whenever the mode's ECF licence is set, even if ECF is in use.
                Select Case UsarCLS.FrmVenda
                    Case "Mesa"
                        ' Example: UsandoECF True, Licenca_MesaNFD False, Licenca_MesaECF True
                        ' gives "041 - Mister Chef ECF".
                        If UsarCLS.UsandoECF = True And Licenca_MesaNFD = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef PED")
                            ListView2.Items.Add(LinhaEscolhe)
                        ElseIf Licenca_MesaECF = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef ECF")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    Case "Cartão"
                        If UsarCLS.UsandoECF = True And Licenca_CartaoNFD = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef PED")
                            ListView2.Items.Add(LinhaEscolhe)
                        ElseIf Licenca_CartaoECF = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef ECF")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    Case "Entrega"
                        If UsarCLS.UsandoECF = True And Licenca_EntregaNFD = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef PED")
                            ListView2.Items.Add(LinhaEscolhe)
                        ElseIf Licenca_EntregaECF = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef ECF")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    Case "Balcão"
                        If UsarCLS.UsandoECF = True And Licenca_BalcaoNFD = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef PED")
                            ListView2.Items.Add(LinhaEscolhe)
                        ElseIf Licenca_BalcaoECF = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef ECF")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    Case "Balcão Touch"
                        If UsarCLS.UsandoECF = True And Licenca_BalcaoNFD = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef PED")
                            ListView2.Items.Add(LinhaEscolhe)
                        ElseIf Licenca_BalcaoECF = True Then
                            LinhaEscolhe = New ListViewItem("041 - Mister Chef ECF")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                End Select

                ' Mesa and Cartão both use code 042 with different labels. Entrega uses 043, and
                ' that label has two spaces before the dash, which does not affect the
                ' three-character code.
                If UsarCLS.FrmVenda = "Mesa" Then
                    LinhaEscolhe = New ListViewItem("042 - Liberar Mesa Travada")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                If UsarCLS.FrmVenda = "Cartão" Then
                    LinhaEscolhe = New ListViewItem("042 - Liberar Cartão Travado")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                If UsarCLS.FrmVenda = "Entrega" Then
                    LinhaEscolhe = New ListViewItem("043  - Visualiza Pedidos (Abertos e Recebidos)")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                LinhaEscolhe = New ListViewItem("044 - Visualiza Resumo de Movimento")
                ListView2.Items.Add(LinhaEscolhe)

                ' 045 and 046, like 002, 039 and 040, appear only when UsandoECF is True.
                If UsarCLS.UsandoECF = True Then
                    LinhaEscolhe = New ListViewItem("045 - MF por Período de Tempo")
                    ListView2.Items.Add(LinhaEscolhe)

                    LinhaEscolhe = New ListViewItem("046 - MF por CRZ")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                ' On non-touch terminals, this offers a jump to each sale screen other than the
                ' current mode. A screen is skipped when FrmCaixaBloqueia returns True for its
                ' name.
                If UsarCLS.UsandoTouch = False Then
                    If UsarCLS.FrmVenda <> "Mesa" Then
                        If FrmCaixaBloqueia("Mesa") = False Then
                            LinhaEscolhe = New ListViewItem("051 - Tela de Mesa")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    Else
                        If UsarCLS.UsandoTouch = True Then
                            If FrmCaixaBloqueia("Mesa") = False Then
                                LinhaEscolhe = New ListViewItem("051 - Tela de Mesa")
                                ListView2.Items.Add(LinhaEscolhe)
                            End If
                        End If
                    End If

                    If UsarCLS.FrmVenda <> "Cartão" Then
                        If FrmCaixaBloqueia("Cartão") = False Then
                            LinhaEscolhe = New ListViewItem("052 - Tela de Cartão")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    Else
                        If UsarCLS.UsandoTouch = True Then
                            If FrmCaixaBloqueia("Cartão") = False Then
                                LinhaEscolhe = New ListViewItem("052 - Tela de Cartão")
                                ListView2.Items.Add(LinhaEscolhe)
                            End If
                        End If
                    End If

                    If UsarCLS.FrmVenda <> "Entrega" Then
                        If FrmCaixaBloqueia("Entrega") = False Then
                            LinhaEscolhe = New ListViewItem("053 - Tela de Entregas")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    End If
                    ' This is an exact comparison, so in "Balcão Touch" mode 054 is still offered
                    ' if FrmCaixaBloqueia("Balcão") is False.
                    If UsarCLS.FrmVenda <> "Balcão" Then
                        If FrmCaixaBloqueia("Balcão") = False Then
                            LinhaEscolhe = New ListViewItem("054 - Tela de Balcão")
                            ListView2.Items.Add(LinhaEscolhe)
                        End If
                    End If
                End If

                ' AndAlso binds more loosely than And, so this reads as (UsandoECF And
                ' TEF_Dedicado) AndAlso Licenca_TEF. All three must be True for the four network
                ' entries 060 to 063.
                If UsarCLS.UsandoECF = True And UsarCLS.Config_Perifericos_TEF_Dedicado = True AndAlso Licenca_TEF = True Then
                    LinhaEscolhe = New ListViewItem("060 - VPN TEF")
                    ListView2.Items.Add(LinhaEscolhe)
                    LinhaEscolhe = New ListViewItem("061 - Ping IP TEF")
                    ListView2.Items.Add(LinhaEscolhe)
                    LinhaEscolhe = New ListViewItem("062 - Ping IP Mister Chef")
                    ListView2.Items.Add(LinhaEscolhe)
                    LinhaEscolhe = New ListViewItem("063 - Ping IP Externo")
                    ListView2.Items.Add(LinhaEscolhe)
                End If

                LinhaEscolhe = New ListViewItem("096 - Aplicativo de Acesso Remoto")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("097 - Licenças")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("098 - Reimprime Fechamento de Caixa Antigo")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("099 - Relatórios Descritivos")
                ListView2.Items.Add(LinhaEscolhe)

                LinhaEscolhe = New ListViewItem("100 - Sobre")
                ListView2.Items.Add(LinhaEscolhe)

                ' The first entry, 000, is preselected as in the payment branch, so Enter alone
                ' returns it.
                ListView2.Items(0).Selected = True
            End If

            ' Set only after every entry has been added. An exception partway through leaves a
            ' partly filled list and a False result.
            FuncoesCarrega = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "Botoes do Menu"
    ''' <summary>
    ''' The menu end button and the touch end button share FrmClose, so both cancel in the same way
    ''' as Escape.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clearing before Close ensures that a cancelled form leaves nFuncaoSelecionada at VazioTxt
    ''' rather than at a code from an earlier choice.
    ''' </summary>
    Private Sub FrmClose()
        Try
            FrmClear() 'Limpa Variáveis Formulário
            Me.Close() 'Descarrega Formulário
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only Enter is acted on, and Handled is left False so the key is not marked as consumed.
    ''' </summary>
    Private Sub ListView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                EscolheFuncao()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.DoubleClick
        Try
            EscolheFuncao()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbOk_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOk_Touch.Click
        Try
            EscolheFuncao()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuEsolheFuncao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEsolheFuncao.Click
        Try
            EscolheFuncao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Takes the first selected item and keeps its first three characters; "003 - Desconto" gives
    ''' "003". If nothing is selected, the loop ends without storing a code and the form stays open.
    ''' </summary>
    Private Sub EscolheFuncao()
        Try
            Dim i As Integer
            For i = 0 To ListView2.Items.Count - 1
                If ListView2.Items(i).Selected = True Then
                    nFuncaoSelecionada = Mid(ListView2.Items(i).Text.ToString, 1, 3)
                    ' The form is closed before the loop exits. Exit For then stops the scan, so
                    ' at most one code is stored.
                    Me.Close()

                    Exit For
                End If
            Next
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Escape cancels through FrmClose, leaving nFuncaoSelecionada cleared, as the end buttons do.
    ''' </summary>
    Private Sub FRM_Escolhe_Funcao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
