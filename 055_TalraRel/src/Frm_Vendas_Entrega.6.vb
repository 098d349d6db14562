' Handles the Enter key on the delivery sales form. The text of the PBOperacoes label acts as the
' current input mode, and TxtInputDado holds what was typed. Each Enter checks the input, carries
' out that mode's action and usually moves to the next mode through MudaStatusDigitacao. Fields
' such as ArmazenaQuantidade, ArmazenaCodigo and itemValorRepique carry values from one Enter
' press to the next, so modes chain together: "Valor Repique" leads to "Atendente Repique", and
' "Quantidade Produtos" leads to "Código". From "Código" the code either asks for a "Quantidade"
' or goes straight to the sale. Any exception is shown and logged through UsarCLS.
#Region " Imports "
Imports MisterChefNet.FuncoesDados
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports Pelvatra.PowerTouch
Imports Controles
#End Region

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarações"

#End Region

#Region " Analisa Enter "

    Private Sub AnalisaEnter()
        UsarCLS.RotinaErro = "AnalisaEnter"
        Try
            ' All three conditions must hold to block the operation: ECF in use, ECF not OK and
            ' TemBNF false. When they do, Enter is refused whatever the mode.
            If UsarCLS.UsandoECF And Not ECF_OK And Not TemBNF() Then MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net") : Exit Sub

            ' The label text picks the branch, so these strings must match exactly what
            ' MudaStatusDigitacao writes into PBOperacoes.
            Select Case PBOperacoes.Text
                Case "Função"
                    ' If nothing was typed, the function picker opens and its chosen number fills
                    ' the input. Cancelling the picker leaves through AnalisaEsc instead.
                    If TxtInputDado.Text = "" Then
                        If TelaEscolheFuncao(UsarCLS.FrmVenda, False) Then
                            TxtInputDado.Text = nFuncaoSelecionada
                        Else
                            AnalisaEsc()
                            Exit Sub
                        End If
                    Else
                        ' C_dblCampo returns 0 here for a typed zero and for text that does not
                        ' convert, and both are rejected.
                        If C_dblCampo(TxtInputDado.Text) = 0 Then
                            MontaMsgBox("Função inválida!", 2, UsarCLS.paf_nome)
                            Exit Sub
                        End If
                    End If
                    AnalisaFuncao()
                    LimpaeFoco(TxtInputDado, True)
                    Exit Sub

                Case "Troco Extra"
                    If C_dblCampo(TxtInputDado.Text) = 0 Then MsgBox("Digite um valor de troco válido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Sub
                    ' If the cash operation fails, the mode stays "Troco Extra" and the input is
                    ' cleared for another try.
                    If Not CaixaTrocoExtra(UsarCLS.ConexaoDadosLocal, TxtInputDado.Text) Then LimpaeFoco(TxtInputDado, False) : Exit Sub

                    ' Returns to the idle "Telefone" mode. DoEvents lets the form repaint before
                    ' the cash drawer routines run.
                    PBExibicao.Text = ""
                    MudaStatusDigitacao(PBOperacoes, TxtInputDado, "Telefone", 50, "")
                    Application.DoEvents()
                    GavetaDinheito(IO1, False)
                    ControleGaveta()

                Case "Atendente Repique"
                    ' PBExibicao holds the name found for the typed attendant code. If it is
                    ' empty, the code did not resolve.
                    If PBExibicao.Text = "" Then MsgBox("Digite um atendente válido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Sub
                    If Not JogaRepique() Then LimpaeFoco(TxtInputDado, False) : Exit Sub

                    ' Prints the tip amount as a supply entry, on the ECF or as a non-fiscal slip.
                    ' If printing fails, the method exits before the drawer opens and the mode is
                    ' unchanged.
                    If UsarCLS.UsandoECF Then
                        If Not UsarECF.SuprimentoImprimeECF(UsarCLS.Config_Perifericos_Modelo_ECF, itemValorRepique, "DINHEIRO", UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.ConfigEstado) Then Exit Sub
                    Else
                        If Not UsarCLS.TrocoExtraImprime(UsarCLS.ConexaoDadosLocal, "CAIXA", UsarCLS.arqConfig, UsarCLS.ConfigUsuarioNomeProvisorio, itemValorRepique) Then
                            MsgBox("Erro ao imprimir suprimento !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                            Exit Sub
                        End If
                    End If

                    PBExibicao.Text = ""
                    MudaStatusDigitacao(PBOperacoes, TxtInputDado, "Telefone", 50, "")
                    Application.DoEvents()
                    GavetaDinheito(IO1, False)
                    ControleGaveta()

                Case "Valor Repique"
                    If C_dblCampo(TxtInputDado.Text) = 0 Then MsgBox("Digite um valor de repique válido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Sub
                    ' Kept as text until "Atendente Repique" confirms the attendant and prints it.
                    itemValorRepique = TxtInputDado.Text
                    MudaStatusDigitacao(PBOperacoes, TxtInputDado, "Atendente Repique", 4, "*")

                Case "Telefone"
                    ' The form closes if no user is connected.
                    If Not usuarioConectado(True, True) Then
                        CloseFRM(True)
                        Exit Sub
                    End If
                    ' An empty phone number opens the delivery map instead of a phone lookup.
                    If TxtInputDado.Text = "" Then TelaMapaEntregas(True) : Exit Sub
                    If Not EnterTelefone("Telefone", TxtInputDado.Text, 0, False) Then Exit Sub

                Case "Pedido"
                    If C_dblCampo(TxtInputDado.Text) <> 0 Then EnterNoPedido(False) : Exit Sub
                    MsgBox("Pedido inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Sub

                Case "Pedido Central"
                    If C_dblCampo(TxtInputDado.Text) = 0 Then MontaMsgBox("Pedido inválido !", 2, UsarCLS.paf_nome) : Exit Sub
                    ' Finds the local coupon number for the central order number typed. The number
                    ' is formatted with the invariant culture so the SQL gets a "." decimal
                    ' separator; for example, 1234 becomes "1234". The result comes back in
                    ' UsarCLS.Retorno1.
                    If Not UsarCLS.ProcuraCampoBD1("Nº Cupom Entrega", UsarCLS.ConexaoDados, "SELECT [Nº Cupom Entrega] FROM [Movimentação] WHERE [Nº Cupom Entrega Central] = " & C_dblCampo(TxtInputDado.Text).ToString(Globalization.CultureInfo.InvariantCulture), False) Then MontaMsgBox("Erro ao localizar o pedido !", 2, UsarCLS.paf_nome) : Exit Sub
                    ' If a coupon is found, it replaces the input and the order opens exactly as
                    ' if it had been typed in "Pedido" mode.
                    If C_dblCampo(UsarCLS.Retorno1) <> 0 Then TxtInputDado.Text = UsarCLS.Retorno1 : EnterNoPedido(False) Else MontaMsgBox("Pedido não encontrado !", 2, UsarCLS.paf_nome) : Exit Sub

                Case "Entregador"
                    If Not DeliveryExpede() Then Exit Sub
                Case "Quantidade Produtos"
                    ' Lets a quantity of up to 6 characters be typed before the product. Because
                    ' ArmazenaQuantidade is then not empty, the "teste" step keeps it rather than
                    ' overwriting it.
                    If Not ChecaTxtNumerico2(TxtInputDado.Text, 6, False) Then LimpaeFoco(TxtInputDado, True) : Exit Sub
                    ArmazenaQuantidade = TxtInputDado.Text
                    MudaStatusDigitacao(PBOperacoes, TxtInputDado, "Código", 13, "")
                    Exit Sub
                Case "Código"
                    ' An empty code either opens the menu or finishes the delivery, depending on
                    ' configuration.
                    If TxtInputDado.Text = "" Then
                        If UsarCLS.Config_Vendas_Enter_Para_Cardapio Then
                            AbreCardapio() : Exit Sub
                        Else
                            FinalizaEntrega(False, False, False)
                            Exit Sub
                        End If
                    End If
                    '-----------------
                    'VERIFICA PERMISSÃO
                    '-----------------
                    If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado And Not UsarCLS.Config_Entrega_Central_de_Entrega_Central Then MsgBox("Digitação não permitida, apenas a central tem acesso a essa função !", MsgBoxStyle.Exclamation, "Mister Chet.net") : LimpaeFoco(TxtInputDado, True) : Exit Sub
                    '-----------------
                    'VERIFICA PERMISSÃO
                    '-----------------
                    If Not ChecaTxtNumerico2(TxtInputDado.Text, 13, False) Then LimpaeFoco(TxtInputDado, True) : Exit Sub
                    ' A 13-character code with no product shown is first tried with
                    ' Verifica_Produto. On success the code jumps to "teste", so the code and
                    ' product storage and the scale reading below do not run on that path.
                    If TxtInputDado.Text.Length = 13 And PBExibicao.Text = "" Then
                        If Verifica_Produto() Then GoTo teste
                    End If
                    ' Otherwise the product is looked up from the typed code. If PBExibicao is
                    ' still empty afterwards, the product is not registered.
                    If PBExibicao.Text = "" And TxtInputDado.Text <> "" Then
                        SelecionaProdutoDigitado()
                        If PBExibicao.Text = "" Then MsgBox("Produto não cadastrado !", MsgBoxStyle.Exclamation, "Mister Chet.net") : Exit Sub
                    End If
                    ArmazenaCodigo = TxtInputDado.Text
                    ArmazenaProduto = PBExibicao.Text

                    ' For a weighed product, a non-empty scale reading sets the quantity from
                    ' ArmazenaQuantidadeLocal. An empty reading falls through to the manual
                    ' quantity path.
                    If ArmazenaPesavel Then
                        Dim retorno As String
                        retorno = LeituraBalanca(IO1)
                        If retorno <> "" Then
                            ArmazenaQuantidade = ArmazenaQuantidadeLocal
                            GoTo teste
                        End If
                    End If
                    If UsarCLS.Config_Vendas_Codigo_Barras Then
                        ' In barcode mode with no stored quantity, the quantity becomes 1 and the
                        ' code jumps to "vende", skipping the maximum-quantity check. With a
                        ' stored quantity, it falls through to "GoTo teste".
                        If ArmazenaQuantidade = "" Then
                            ArmazenaQuantidade = "1"
                            GoTo vende
                        End If
                    Else
                        ' The empty branch means that, when the shortcut setting is on and a
                        ' quantity is already stored, the code goes on to "teste". Otherwise it
                        ' asks for a quantity with 1 prefilled.
                        If UsarCLS.Config_Vendas_Atalho_Sem_Quantidade AndAlso ArmazenaQuantidade <> "" Then
                        Else
                            MudaStatusDigitacao(PBOperacoes, TxtInputDado, "Quantidade", 6, "")
                            TxtInputDado.Text = "1"
                            If ArmazenaExigeObservacao Then
                                AnalisaAsterisco()
                            End If
                            LimpaeFoco(TxtInputDado, False)
                            Exit Sub
                        End If
                    End If

                    GoTo teste
                Case "Quantidade"
                    If C_dblCampo(TxtInputDado.Text) = 0 Then MontaMsgBox("Quantidade inválida!", 2, UsarCLS.paf_nome) : Exit Sub
teste:
                    ' In "Quantidade" mode the stored value is usually empty, so the typed value
                    ' is used. After "Quantidade Produtos" 3, the stored "3" is kept.
                    If ArmazenaQuantidade = "" Then ArmazenaQuantidade = TxtInputDado.Text

                    ' A maximum of 0 means no limit. For example, with a maximum of "5", a
                    ' quantity of "6" shows the message and goes back to "Quantidade".
                    If CDbl(ArmazenaQtdeMaxima) > 0 Then
                        If CDbl(ArmazenaQuantidade) > CDbl(ArmazenaQtdeMaxima) Then
                            MsgBox("Qtde máxima permitida: " & ArmazenaQtdeMaxima, MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            MudaStatusDigitacao(PBOperacoes, TxtInputDado, "Quantidade", 6, "")
                            FrmClearQTDE()
                            Exit Sub
                        End If
                    End If
vende:
                    ' If the sale fails, the mode stays the same and only the focus is restored,
                    ' so the user can retry.
                    If Not VendeItemProduto(True, False) Then
                        TxtInputDado.Focus()
                        Exit Sub
                    End If
                    MudaStatusDigitacao(PBOperacoes, TxtInputDado, "Código", 13, "")
                    ' Marks that the order has at least one item sold.
                    PedidoComecou = True

                Case "Sangria"
                    If C_dblCampo(TxtInputDado.Text) = 0 Then MsgBox("Digite um valor de sangria válido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Sub
                    ' A failed withdrawal keeps "Sangria" mode. A successful one returns to
                    ' "Telefone".
                    If Not CaixaRealizaSangria(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, TxtInputDado.Text, UsarCLS.FrmVenda, True, "DINHEIRO", False) Then LimpaeFoco(TxtInputDado, False) : Exit Sub

                    PBExibicao.Text = ""
                    MudaStatusDigitacao(PBOperacoes, TxtInputDado, "Telefone", 50, "")

                Case "Operador"
                    If TxtInputDado.Text = "" Then MsgBox("Código do Operador em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Sub
                    ' As with the attendant, PBExibicao must already show the operator found for
                    ' the typed code.
                    If PBExibicao.Text = "" Then MsgBox("Código do operador inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Sub
                    ArmazenaCodigoOperador = TxtInputDado.Text
                    ArmazenaOperador = PBExibicao.Text
                    MudaStatusDigitacao(PBOperacoes, TxtInputDado, "Código", 13, "")

                Case "Suprimento"

            End Select


        Catch ex As Exception
            ' The message is shown and also recorded through MontaInsertErro. The method then
            ' returns normally, leaving the mode as it was.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region


#Region " Controles "

#End Region


End Class
