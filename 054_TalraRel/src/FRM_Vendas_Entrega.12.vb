' Handles keyboard entry for the delivery sales form and runs the helpers for the monthly SPED
' inventory. The text of lblOperacoes sets the input mode ("Código", "Entregador", "Operador" and
' others), and the key handlers branch on that mode. In code mode, SelecionaProdutoDigitado fills
' the Armazena* fields from the typed product, and AnalisaTeclaAtalho and the sale routines then
' read those fields. Staff codes go through SelecionaAtendenteDigitado, which checks that the
' employee is enabled and holds VENDAS access. The EstouNoInputDado flag stops the key handler
' from running again while a key is still being handled, and m_GerarBNF is set for the length of a
' single Enter press.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports Util.Conversoes

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns the SPED inventory start time from the first row of the controls configuration
    ''' table, or 08:00 if the query fails or finds no row. A DBNull or unconvertible value makes
    ''' Convert.ToDateTime throw; the catch shows the message and the function still returns 08:00.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As Date
        Dim RetornoHorario As Date = Convert.ToDateTime("08:00:00")
        Try
            Dim TabelaHoraSPED As New Data.DataSet
            Dim select_hora_inicio_inventario As String = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"
            If TabelaHoraSPED IsNot Nothing Then TabelaHoraSPED.Dispose()
            If FuncoesDados.RetornaConsulta(TabelaHoraSPED, Config.ConexaoDados, select_hora_inicio_inventario) = True Then
                If TabelaHoraSPED.Tables(0).Rows.Count > 0 Then
                    RetornoHorario = Convert.ToDateTime(TabelaHoraSPED.Tables(0).Rows(0).Item("hora_inicio_inventario_SPED"))
                Else
                    RetornoHorario = Convert.ToDateTime("08:00:00")
                End If
                TabelaHoraSPED.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return RetornoHorario
    End Function
    ''' <summary>
    ''' Sets Status on the auxiliary inventory rows whose Data_Referencia equals the given date.
    ''' Data_Referencia is written back with the same value, so in effect only Status changes.
    ''' Returns True unless the execute call reports failure or an exception is raised.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(data As String, status As Integer) As Boolean
        AlteraStatusInventarioSPED = True
        Try
            Dim upd As String = _
            "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " + Converters.C_dateCampo(data) + ",  [Status] = " + status.ToString + _
    " WHERE [Data_Referencia] = " + Converters.C_dateCampo(data)
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, upd) = False Then
                AlteraStatusInventarioSPED = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
        End Try

    End Function
    ''' <summary>
    ''' Runs the Inventario_Mensal_SPED procedure with the reference date, the continuation flag and
    ''' the cash register number, and returns whether the execute succeeded. If an exception is
    ''' raised, the function keeps its default result of False. In every case the wait label is
    ''' hidden and the cursor restored.
    ''' </summary>
    Private Function RealizaInventarioSPED(data_ref As String, continua As String) As Boolean
        Try
            lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Me.Cursor = Cursors.WaitCursor
            lblAguarde2.Visible = True
            ' Lets the wait label and cursor repaint before the blocking procedure call holds up
            ' the UI thread.
            System.Windows.Forms.Application.DoEvents()
            Dim executa As String = "Execute Inventario_Mensal_SPED "
            executa = executa + FuncoesDados.C_dateCampo(data_ref) + ", "
            executa = executa + FuncoesDados.C_strCampo(continua) + ", "
            ' CaixaNumero is appended with no formatting, so it goes into the command text exactly
            ' as stored.
            executa = executa + Config.CaixaNumero
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, executa) = True Then
                RealizaInventarioSPED = True
            Else
                RealizaInventarioSPED = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde2.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function


#Region "Variáveis Internas"


#End Region


    ''' <summary>
    ''' When the input box is emptied in code, delivery-person or operator mode, clears the name
    ''' shown in lblExibicao so it no longer refers to the old input. Other modes are left as they
    ''' are.
    ''' </summary>
    Private Sub txtInputDado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputDado.TextChanged
        Try
            Select Case Me.lblOperacoes.Text
                Case "Código", "Entregador", "Operador"
                    If Me.txtInputDado.Text = "" Then
                        Me.lblExibicao.Text = ""
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Maps special keys to form actions. Most branches disable the input box, run the action and
    ''' then hand the box back through LimpaeFoco. The EstouNoInputDado guard drops a key that
    ''' arrives while an earlier key is still being handled, for example one pumped through DoEvents
    ''' inside an action.
    ''' </summary>
    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyDown
        If EstouNoInputDado Then Exit Sub
        Try
            EstouNoInputDado = True
            If e.KeyCode = Keys.Left Then
                Try
                    Me.lstProduto.Focus()
                Catch ex As Exception
                End Try
            ElseIf e.KeyValue = Keys.Escape And TEFAtivado = False Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaEsc()
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyCode = Keys.Space Then
                e.Handled = False
                Call AbreCardapio()
            ElseIf e.KeyValue = Keys.Enter Then
                ' True only for Ctrl+Enter in the two vendor sales modes. The Finally resets it,
                ' so AnalisaEnter sees it only during this one key press.
                m_GerarBNF = (Config.MODO_SISTEMA = ModoSistema.VendasRestauranteVend Or Config.MODO_SISTEMA = ModoSistema.VendasEntregaVend) And e.Control
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaEnter(False)
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.Home Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call ClienteAlteraDado(False)
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.Oemplus Or e.KeyCode = Keys.Add Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaMais()
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.OemMinus Or e.KeyCode = Keys.Subtract Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaMenos()
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.Multiply Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaAsterisco()
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.Divide Then
                Call AnalisaBarra()
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.PageDown Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call BtAtendimentoEspera()
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.PageUp Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.Home Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.End Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call LimpaeFoco(txtInputDado)
            ElseIf e.KeyValue = Keys.Insert Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call LimpaeFoco(txtInputDado)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            m_GerarBNF = False
            EstouNoInputDado = False
        End Try
    End Sub

    ''' <summary>
    ''' Handles a letter shortcut key. It acts only in code mode with an empty input box. It looks
    ''' up the product whose terminal key matches the letter in the current store, puts that code in
    ''' the box and selects it. Returns False when any of these steps fails or when the
    ''' maximum-quantity check blocks the sale. An empty Atalho skips everything and returns True.
    ''' </summary>
    Private Function AnalisaTeclaAtalho(ByVal Atalho As String) As Boolean
        AnalisaTeclaAtalho = False
        Dim Aviso As String
        Dim soma As String
        Try

            If Me.lblOperacoes.Text <> "Código" Or Me.txtInputDado.Text <> "" Then Exit Function
            If Atalho <> "" Then
                If FuncoesDados.ComCLS.ProcuraCampos1("Código Produto", Config.ConexaoDados, _
                                                      "SELECT * FROM [Estoque] WHERE [Tecla Terminal] = '" & Atalho & "' AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja, _
                                                      Config.TemWEB) = False Then
                    AnalisaTeclaAtalho = False
                    Exit Function
                End If
                Me.txtInputDado.Text = FuncoesDados.ComCLS.Retorno1
                System.Windows.Forms.Application.DoEvents()
                If Not SelecionaProdutoDigitado() Then
                    AnalisaTeclaAtalho = False
                    Exit Function
                End If
                ' Uses the normal Enter flow when the no-quantity shortcut setting is off or the
                ' product is pesável. Otherwise it sells the item straight away.
                If Not Config.Config_Vendas_Atalho_Sem_Quantidade Or ArmazenaPesavel Then
                    Call AnalisaEnter(False)
                Else
                    ArmazenaCodigo = txtInputDado.Text
                    ' With no quantity typed beforehand, the shortcut sells one unit.
                    If ArmazenaQuantidade = "" Then
                        ArmazenaQuantidade = "1"
                    End If
                        Dim soma1 As Double = 0
                        Aviso = ""
                        soma = ""
                        ' A maximum of 0 or less, or an empty one, means no limit.
                        If CDbl2(ArmazenaQtdeMaxima) > 0 Then
                            soma = "SELECT "
                            soma = soma & vbTab & "SUM([Quantidade]) AS soma "
                            soma = soma & "FROM "
                            soma = soma & vbTab & "[Movimentação] "
                            soma = soma & "WHERE "
                            ' Adds up the quantity of this product already entered on the current
                            ' terminal's order, stored under Mesa as the negated terminal number
                            ' (terminal 3 gives Mesa = -3). Example: maximum 5, quantity 1. With 4
                            ' already entered the total is 5, which is not above 5, so the sale
                            ' goes ahead. With 5 already entered the total is 6, so the warning is
                            ' shown.
                            soma = soma & vbTab & "[Mesa] = " & (-FuncoesDados.C_dblCampo(Config.TerminalNumero)) & _
                                                " AND [Código Produto] = " & FuncoesDados.C_numCampo(ArmazenaCodigo)
                            If FuncoesDados.ComCLS.ProcuraCampos1("soma", Config.ConexaoDados, soma) Then
                                ' A non-numeric sum, as when no row matches, counts as nothing
                                ' entered yet.
                                If IsNumeric(FuncoesDados.ComCLS.Retorno1) Then
                                    soma1 = FuncoesDados.ComCLS.Retorno1
                                Else
                                    soma1 = 0
                                End If
                                soma1 = soma1 + ArmazenaQuantidade
                                If soma1 > ArmazenaQtdeMaxima Then
                                    Aviso = " AVISO " & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                                    Aviso = Aviso + " Quantidade lançada supera a quantidade máxima permitida." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                                    Aviso = Aviso + " Produto      : " & ArmazenaProduto & " (código " & ArmazenaCodigo & ")" & Chr(13) & Chr(10)
                                    Aviso = Aviso + " Qtde Lançada : " & ArmazenaQuantidade & Chr(13) & Chr(10)
                                    Aviso = Aviso + " Qtde Máxima  : " & ArmazenaQtdeMaxima
                                    MsgBox(Aviso, MsgBoxStyle.Exclamation, Config.paf_nome)
                                    ' When the maximum is exceeded, switches to quantity entry,
                                    ' clears the quantity and returns False without selling.
                                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6)
                                    FrmClearQTDE()
                                    Exit Function
                                End If
                            End If
                        End If
                    ' If the sale succeeds, returns the input to code mode and marks the order as
                    ' started.
                    If Not VendeItemProduto(True, False, True, False, 0, Decimal.Zero, "", Nothing) Then
                        AnalisaTeclaAtalho = False
                        Exit Function
                    Else
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)
                        PedidoComecou = True
                    End If
                End If
            End If
            AnalisaTeclaAtalho = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Needs a customer code in txtCodigo. Opens the delivery customer screen for that phone and
    ''' code. It then reloads the customer row for that code and itemBuscaLoja into the form, and
    ''' recalculates the combo discount and the order totals. Each failed step shows a message or
    ''' stops early, and the rest of the form is left unchanged.
    ''' </summary>
    Private Function ClienteAlteraDado(ByVal CampoFaltaArz As Boolean) As Boolean
        ClienteAlteraDado = False
        Try
            If Me.txtCodigo.Text = "" Then
                ClienteAlteraDado = False
                Exit Function
            End If
            If Not FuncoesDados.TelaClientesEntrega(Me.txtTelefone.Text, "", False, txtCodigo.Text, CampoFaltaArz) Then
                ClienteAlteraDado = False
                Exit Function
            End If
            ' Each RetornoN matches the Nth field name in this list. So Retorno14 is the second
            ' "Taxa Entrega", Retorno16 is Numero and Retorno17 is Complemento.
            If Not FuncoesDados.ComCLS.ProcuraCampos20("Telefone", "Nome Cliente", "Endereço", "Bairro", _
                                                       "CEP", "Cartão de Crédito", "Observação", "Taxa Entrega", _
                                                       "Código Segurança Cartão", "Validade Cartão", "CPF", "CGC", "Homem", "Taxa Entrega", _
                                                       "Cartão de Crédito", "Numero", "Complemento", "", "", "", _
                                                       Config.ConexaoDados, "SELECT * FROM Clientes WHERE [Código Cliente] = " & FuncoesDados.C_numCampo(Me.txtCodigo.Text) & " AND Loja = " & itemBuscaLoja) Then
                Call MontaMsgBox("Erro ao recarregar os dados do cliente !", 3, Config.paf_nome)
                Exit Function
            End If
            Me.txtTelefone.Text = FuncoesDados.ComCLS.Retorno1
            Me.txtNome.Text = FuncoesDados.ComCLS.Retorno2
            Me.txtEndereco.Text = FuncoesDados.ComCLS.Retorno3
            Me.txtBairro.Text = FuncoesDados.ComCLS.Retorno4
            Me.txtObs.Text = FuncoesDados.ComCLS.Retorno7
            Me.txtCartaoCredito.Text = FuncoesDados.ComCLS.Retorno6
            ' Adding 0 converts the returned fee to a number before formatting. The fee is then
            ' copied to txtTaxaReal, which the total calculation below receives.
            Me.txtTaxaCliente.Text = FuncoesDados.FormataPreco(FuncoesDados.ComCLS.Retorno14 + 0)
            Me.txtTaxaReal.Text = Me.txtTaxaCliente.Text
            Me.txtCPF.Text = FuncoesDados.ComCLS.Retorno11
            Me.txtCNPJ.Text = FuncoesDados.ComCLS.Retorno12
            Me.txtNumero.Text = FuncoesDados.ComCLS.Retorno16
            Me.txtComplemento.Text = FuncoesDados.ComCLS.Retorno17
            ' The discount is calculated first because the total calculation takes
            ' comboDesconto.Resumo.ValorCombos as one of its inputs.
            FuncoesDados.CalculaDescontoCombo(comboDesconto, Me.lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, CDec(Me.txtTotal.Text), GuidVendaGravar)
            If Not FuncoesDados.PropertyCalculaNumero(Me.itemNumero, Me.txtSubtotal, Me.txtServico, Me.txtDesconto, Me.txtTotal, Me.txtContadorInteiros, FuncoesDados.ComCLS.FrmVenda, Me.txtTaxaEntrega, Me.txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, 0, 0, False, FuncoesDados.ComCLS.DescontoTrocaFidelidade) Then
                Call MontaMsgBox("Erro ao calcular o total do pedido !", 3, Config.paf_nome)
                Exit Function
            End If
            Call LimpaeFoco(txtInputDado)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' In code mode, a plain letter A–Z with no Ctrl or Shift is treated as a shortcut; Chr gives
    ''' the uppercase letter because Keys.A to Keys.Z equal the character codes 65 to 90. Any other
    ''' key repeats the product lookup so the shown name follows the typed code. In staff modes the
    ''' typed code is checked as an employee. Errors here are logged to the error log.
    ''' </summary>
    Private Sub txtInputDado_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyUp
        Try
            Select Case Me.lblOperacoes.Text
                Case "Código"
                    If e.KeyValue >= Keys.A And e.KeyValue <= Keys.Z And e.Control = False And e.Shift = False Then
                        Me.txtInputDado.Enabled = False
                        e.Handled = False
                        Call AnalisaTeclaAtalho(Chr(e.KeyValue))
                        Call LimpaeFoco(txtInputDado)
                    Else
                        Call SelecionaProdutoDigitado()
                    End If
                Case "Entregador", "Atendente Repique", "Operador"
                    Call SelecionaAtendenteDigitado()
            End Select
        Catch ex As Exception
            Call FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the typed product for the current store through Produto_Seleciona_Dados_Venda. If
    ''' the lookup throws or returns an empty name, it clears ArmazenaProduto and the display and
    ''' returns False. Otherwise it stores the returned columns in the Armazena* fields and returns
    ''' True.
    ''' </summary>
    Private Function SelecionaProdutoDigitado() As Boolean
        SelecionaProdutoDigitado = False
        Try
            If Me.txtInputDado.Text = "" Then
                SelecionaProdutoDigitado = False
                Exit Function
            End If
            Try
                FuncoesDados.ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", _
                                                  "Créditos", "Preço Venda", "Permitir Venda Fracionada", _
                                                  "Subgrupo", "Exige Observação", "", "", _
                                                  ConexaoFuncoesDados, _
                                                  "Execute Produto_Seleciona_Dados_Venda " & crtTexto(txtInputDado.Text) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja))

            Catch ex As Exception
                ArmazenaProduto = Nothing
                Me.lblExibicao.Text = ArmazenaProduto
                Exit Function
            End Try


            If FuncoesDados.ComCLS.Retorno1 = "" Then
                ArmazenaProduto = Nothing
                Me.lblExibicao.Text = ArmazenaProduto
                Exit Function
            End If
            ArmazenaProduto = FuncoesDados.ComCLS.Retorno1
            Me.lblExibicao.Text = ArmazenaProduto
            ' Fields follow the field-name order: ArmazenaQtdeMaxima takes "Quantidade Venda" and
            ' ArmazenaPromotor takes "Créditos".
            ArmazenaPesavel = FuncoesDados.ComCLS.Retorno2
            ArmazenaQtdeMaxima = FuncoesDados.ComCLS.Retorno3
            ArmazenaPromotor = FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.Retorno4)
            ArmazenaPreco = FuncoesDados.ComCLS.Retorno5
            ' CBool throws on an empty or non-boolean value. The outer catch then reports the
            ' error and returns False, and the Armazena* fields assigned before this line keep
            ' their new values.
            ArmazenaVendaFracionada = CBool(FuncoesDados.ComCLS.Retorno6)
            ArmazenaSubgrupo = FuncoesDados.ComCLS.Retorno7
            ArmazenaExigeObservacao = FuncoesDados.CBool2(FuncoesDados.ComCLS.Retorno8)

            SelecionaProdutoDigitado = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function SelecionaAtendenteDigitado() As Boolean
        '=============================================================================================================
        ' Atualiza dados com a informação de Atendentes de Repique, Atendentes de Menu e Operadores de frente de caixa
        ' 1. Se o funcionário for desabilitado, o nome do funcionário NÃO poderá aparecer
        ' 2. O funcionário "9999" SEMPRE tem acesso liberado
        '=============================================================================================================
        Dim sNomeFunc As String = ""
        Dim sHabilitadoFunc As String = ""
        Dim sAcessoIncluirFunc As String = ""
        Dim sAcessoGravarFunc As String = ""
        Dim bFuncionarioOK As Boolean = False
        Dim sSelect As String = ""

        SelecionaAtendenteDigitado = False
        Me.lblExibicao.Text = ""

        Try
            '---------------------------------------------------------
            've se o numero de código está vazio
            '---------------------------------------------------------
            If Me.txtInputDado.Text = "" Then
                SelecionaAtendenteDigitado = False
                Exit Function
            End If

            '---------------------------------------------------------
            'seleciona dados cadastraes do funcionário (nome, habilitado, etc)
            '---------------------------------------------------------
            sSelect = ""
            sSelect += " Select [Nome Funcionário], [Habilitado] From [FUNCIONÁRIOS] "
            sSelect = sSelect & " Where [Código Funcionário] = " & FuncoesDados.Formata_Numerico_Dados(Me.txtInputDado.Text)
            sSelect = sSelect & "   And [Loja]               = " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

            ' If no employee row is found, the function returns False with the display left empty.
            bFuncionarioOK = FuncoesDados.ComCLS.ProcuraCampoBD("Nome Funcionário", "Habilitado", FuncoesDados.ConexaoFuncoesDados, sSelect)
            If bFuncionarioOK = True Then
                sNomeFunc = FuncoesDados.ComCLS.Retorno1
                sHabilitadoFunc = FuncoesDados.ComCLS.Retorno2
                Me.lblExibicao.Text = sNomeFunc
            Else
                Exit Function
            End If

            '---------------------------------------------------------
            've se o cadastro está habilitado
            '---------------------------------------------------------
            If (sHabilitadoFunc.ToLower = "false" Or sHabilitadoFunc = "0") Then
                Me.lblExibicao.Text = ""
                Exit Function
            End If

            '---------------------------------------------------------
            'seleciona dados de acesso e incluir do funcionário
            '---------------------------------------------------------
            sSelect = ""
            'ele incluido na lista de perfis do funcionário? OU é ele próprio? O que primeiro encontrar cai como "incluir!!!"
            sSelect += " select distinct x.Incluir, x.Gravar from"
            sSelect += " ("

            'ele próprio?
            sSelect += " Select Incluir, Gravar From "
            sSelect += " [FUNCIONÁRIOS ACESSO]  "
            sSelect = sSelect & " Where [Código Funcionário] = " & FuncoesDados.Formata_Numerico_Dados(Me.txtInputDado.Text)
            sSelect = sSelect & "   And [Loja]               = " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            sSelect += "   And [Modulo]             = 'VENDAS' "
            sSelect += "   And [Tela]               = 'VENDAS' "

            'perfis?
            sSelect += " union all"

            sSelect += " Select Incluir, Gravar From "
            sSelect += " [FUNCIONÁRIOS] f1"
            sSelect += " left join [FUNCIONÁRIOS]  f2"
            sSelect += " on f1.[Membro de Perfil] = f2.[Código Funcionário]"
            ' When f1's profile is 9999, every employee row matches f2, so the access rows of all
            ' employees for VENDAS in this store become candidates.
            sSelect += " OR f1.[membro de perfil] = 9999"
            sSelect += " inner join [FUNCIONÁRIOS ACESSO]  fa"
            sSelect += " on f2.[Código Funcionário] = fa.[código funcionário]"
            sSelect = sSelect & " Where f1.[Código Funcionário] = " & FuncoesDados.Formata_Numerico_Dados(Me.txtInputDado.Text)
            sSelect = sSelect & "   And fa.[Loja]               = " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            sSelect += "   And fa.[Modulo]             = 'VENDAS' "
            sSelect += "   And fa.[Tela]               = 'VENDAS' "

            sSelect += " ) x"

            ' Only the Incluir and Gravar values this lookup returns are checked. If no row is
            ' found, both stay empty, which counts as no permission.
            bFuncionarioOK = FuncoesDados.ComCLS.ProcuraCampoBD("Incluir", "Gravar", FuncoesDados.ConexaoFuncoesDados, sSelect)
            If bFuncionarioOK = True Then
                sAcessoIncluirFunc = FuncoesDados.ComCLS.Retorno1
                sAcessoGravarFunc = FuncoesDados.ComCLS.Retorno2
            End If

            '---------------------------------------------------------
            'confere os dados retornados e confirma o funcionário
            '---------------------------------------------------------
            If (FuncoesDados.Formata_Numerico_Dados(Me.txtInputDado.Text) = 9999) Or _
               (sAcessoIncluirFunc = "1" Or sAcessoIncluirFunc.ToLower = "true") Or _
               (sAcessoGravarFunc = "1" Or sAcessoGravarFunc.ToLower = "true") Then

                'está liberado para uso
                SelecionaAtendenteDigitado = True
            Else
                'não está liberado para uso (limpa nome...)
                SelecionaAtendenteDigitado = False
                Me.lblExibicao.Text = ""
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

End Class
