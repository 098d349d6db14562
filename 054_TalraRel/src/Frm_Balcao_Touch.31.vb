' Handles the touch sales screen's item entry, checks on the required add-ons ("complementos") of
' ordered products, barcode keystrokes, the alert banner, the surcharge and subtotal display, card
' grouping and loyalty offers. Order rows live in lstProduto and are read by column index through
' GetLstTexto, while YesUmProduto and ListaIndexRetorna decide which row counts as a product and
' which is selected. VendeItemTouch is the common selling call, and lblQtde and lblObservacao are
' filled before it runs and cleared after it. ComCLS.FrmVenda picks the sale mode (Balcão, Mesa,
' Cartão, Contingência), and objLock serializes the keyboard handlers.
Imports RenroNex
Imports System.Windows.Forms
Imports TalraRel.FuncoesDados
Imports ProcPAF.ClasseManipulaArquivo
Imports System.Drawing.Printing
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.Util
Imports Util

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Metódos"

    ''' <summary>
    ''' Scans lstProduto from the last row back to row 0 and returns column 7 of the first row for
    ''' which YesUmProduto is True. For example, with rows 0..2 where only rows 0 and 1 qualify, row
    ''' 1's value is returned. It returns 0 on an empty list or when no row qualifies.
    ''' </summary>
    Private Function QuantidadeUltimoItem() As Decimal
        QuantidadeUltimoItem = 0
        Try

            Dim intItemUltimoCount As Integer
            Dim intItemUltimo As Integer = 0
            intItemUltimoCount = lstProduto.Items.Count - 1
            For intItemUltimo = intItemUltimoCount To 0 Step -1
                If YesUmProduto(intItemUltimo) = True Then
                    ' The column text converts to Decimal on assignment; a non-numeric text
                    ' raises, shows its message and leaves the result at 0.
                    QuantidadeUltimoItem = GetLstTexto(lstProduto, intItemUltimo, 7)
                    Exit Function
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Repeats the check for row index until it settles. Every path that ends without an exception
    ''' returns True; only an exception leaves the default False.
    ''' </summary>
    Private Function FRM_Complemento_Minimo_Verifica(ByVal index As Integer) As Boolean

        Try

            Dim arrIngredientes As Object()


            'SE QUANTIDADE DE INGREDIENTES SELECIONADOS AUMENTAR, FAZ VERIFICACAO DE NOVO
            Do

                Dim indexLista As Integer = index
                ' Column 11 is reread on each pass, so a restart through Continue Do rechecks the
                ' same row.
                Dim ingredienteEscolhidoRepetir As Boolean = Booleano.c_boolean(GetLstTexto(lstProduto, indexLista, 11))

                'CASO UTILIZE O GAR"OT" E TIVER TECLA REPETIR, NAO DEIXA CARREGAR A TELA DE COMPLEMENTO...BUSCA O ADICIONAL REPETIR DE OUTRO ITEM...
                If ingredienteEscolhidoRepetir = True Then
                    ' Yes reopens the add-on choice for the product code in column 3 and stops the
                    ' loop.
                    If MsgBox("Refazer os adicionais do produto " & GetLstTexto(lstProduto, indexLista, 0) & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_aplicativo) = MsgBoxResult.Yes Then
                        Call EscolheComplemento(False, False, 0, "", False, "", GetLstTexto(lstProduto, indexLista, 3))
                        Exit Do
                    Else

                        'CASO PRODUTO TENHA INGRED OBRIGATORIO E CLIENTE N ESCOLHEU, SOBE ITEM DA LISTA PARA REFAZER O PEDIDO DO PRODUTO COMPLEMENTO
                        If YesUmProduto(ListaIndexRetorna) = False Then
                            ' indexLista is reused as the counter here. If row 0 is passed without
                            ' reaching a product row, the loop ends and so does the Do.
                            For indexLista = index To 0 Step -1
                                ListaSobeItem()
                                If YesUmProduto(ListaIndexRetorna) = True Then
                                    ' A failed delete reselects row index and restarts the Do,
                                    ' which asks the question again.
                                    If ItemPedidoDeleta(False, False, True, False, False, False, False, True) = False Then
                                        lstProduto.Items(index).Selected = True
                                        Continue Do
                                    Else
                                        FRM_Complemento_Minimo_Verifica = True
                                        Exit Function
                                    End If
                                End If
                            Next
                            Exit Do
                        Else
                            ' The selected row is already a product, so it is deleted directly. If
                            ' the delete fails, row index is reselected and the Do repeats.
                            If ItemPedidoDeleta(False, False, True, False, False, False, False, True) = False Then
                                lstProduto.Items(index).Selected = True
                            Else
                                Exit Do
                            End If
                        End If

                    End If

                Else

                    Exit Do

                End If

            Loop
            FRM_Complemento_Minimo_Verifica = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns False when any grid row after itemCount has a nonzero Quantidade. Example: itemCount
    ''' 2 in a 5-row grid checks rows 3 and 4. With itemCount at or past the last row, nothing is
    ''' checked and the result is True.
    ''' </summary>
    Private Function CampoLast(ByVal itemCount As Integer) As Boolean
        CampoLast = True
        Try
            Dim x As Integer
            For x = itemCount + 1 To FRM_Especial.GridView1.DataRowCount - 1
                If C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(x, "Quantidade")) <> 0 Then
                    CampoLast = False
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sells one item by code and name through VendeItemTouch and, when an observation is given,
    ''' adds it as a condiment row. Returns True only when both succeed.
    ''' </summary>
    Private Function VendeItemEspecial(ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal ItemLast As Boolean, ByVal codigoAdicional As String, ByVal ObservacaoAdicional As String, ByVal contadorInteiro As String) As Boolean

        Dim txtTextEspecial As New TextBox
        VendeItemEspecial = False
        Try
            ' The code goes in Tag and the name in Text of a temporary TextBox, which takes the
            ' first argument slot where the product click handler passes the clicked button.
            txtTextEspecial.Tag = Codigo
            txtTextEspecial.Text = Produto
            lblQtde.Text = Quantidade
            lblObservacao.Text = ObservacaoAdicional

            If VendeItemTouch(txtTextEspecial, lstProduto, 1, True, ItemLast, codigoAdicional, Quantidade, "", "", Nothing, contadorInteiro, Nothing) = True Then
                If ObservacaoAdicional.Trim <> "" Then
                    ' The observation is inserted one row below the current selection, which
                    ' places it right after the item just sold.
                    If VendeCondimento(lstProduto, ObservacaoAdicional, Codigo, GetLstIndex(lstProduto) + 1) = False Then
                        MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If
                End If
                VendeItemEspecial = True
            Else
                VendeItemEspecial = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' lblObservacao only holds the observation for this sale, so clearing it here keeps it
            ' from reaching later sales; the temporary TextBox is released as well.
            lblObservacao.Text = ""
            txtTextEspecial.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Appends a word plus one space to lblObservacao. "Sem" then "Cebola" gives "Sem Cebola ".
    ''' </summary>
    Private Sub TextoLabel(ByVal Texto As String)
        Try
            If lblObservacao.Text = "" Then
                lblObservacao.Text = Texto & Space(1)
            Else
                lblObservacao.Text = lblObservacao.Text & Texto & Space(1)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    ''' <summary>
    ''' frmConfig runs on every repaint, so the alert check and the column width are reapplied each
    ''' time the form paints.
    ''' </summary>
    Private Sub Frm_Balcao_Touch_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        frmConfig()

    End Sub

    Private Sub frmConfig()
        frmAlerta()

        ' When FrmSize is True, the product column grows by however much the form is wider than
        ' the primary screen, from a base of 134. Otherwise it grows by the width above 1024, from
        ' a base of 150: a 1280-wide form gives 150 + 256 = 406.
        If FrmSize() Then

            Dim intX As Integer
            intX = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
            Col_Produto.Width = 134 + (Me.Width - intX)

        Else

            Col_Produto.Width = 150 + (Me.Width - 1024)

        End If
    End Sub

    ''' <summary>
    ''' With barcode sales enabled, each digit typed on the form is appended to btnCodigoApaga's
    ''' caption, up to 14 characters, and focus moves to txtCodBarra.
    ''' </summary>
    Private Sub Frm_Balcao_Touch_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try

            SyncLock objLock
                If Config.Config_Vendas_Codigo_Barras = True AndAlso IsNumeric(e.KeyChar) = True Then
                    If btnCodigoApaga.Text.Length < 14 Then
                        ' "Código" is the empty caption, so the first digit replaces it: "Código"
                        ' plus 7 gives "7", and "789" plus 1 gives "7891". Past 14 characters,
                        ' further digits are ignored.
                        If btnCodigoApaga.Text <> "Código" Then
                            btnCodigoApaga.Text &= e.KeyChar
                            e.Handled = False
                            txtCodBarra.Focus()
                        Else
                            txtCodBarra.Focus()
                            btnCodigoApaga.Text = e.KeyChar
                            e.Handled = False
                        End If
                    End If
                End If
            End SyncLock
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the barcode box first runs ProdutoDigitado and then VendeDigitado(True), and the
    ''' box is emptied for the next scan. Any error is swallowed.
    ''' </summary>
    Private Sub txtCodBarra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodBarra.KeyPress
        Try

            SyncLock objLock
                If Config.Config_Vendas_Codigo_Barras = True AndAlso e.KeyChar = Chr(13) Then 'Ou Exits da Codigo_Barras do Produto manda pra este trecho
                    ProdutoDigitado()
                    VendeDigitado(True)
                    e.Handled = False
                    txtCodBarra.Text = ""
                End If
            End SyncLock
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Frm_Balcao_Touch_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        frmAlerta()
    End Sub

    ''' <summary>
    ''' Sets the text and visibility of the top alert label from the fiscal mode; it runs on
    ''' activation and on every paint.
    ''' </summary>
    Private Sub frmAlerta()
        Try

            ' Contingency counts as the ECF path with the ECF unavailable, so the Else branch and
            ' its ElseIf handle it.
            If ModoContingencia = True Then
                FuncoesDados.ComCLS.UsandoECF = True
                FuncoesDados.ECF_OK = False
            End If

            If FuncoesDados.ComCLS.UsandoECF = False Then


                lblAlerta.Visible = False

                If FuncoesDados.ComCLS.nfe_Emite = True And FuncoesDados.Licenca_Terminal_Lancamento = False _
                    And Config.MODO_SISTEMA <> ModoSistema.PRODUTOR And Config.MODO_SISTEMA <> ModoSistema.app_PISTROSADM Then
                    ' Checks the NFe homologation flag for the configured store, and only when
                    ' NF-e is emitted outside the launch terminal and the PRODUTOR and
                    ' app_PISTROSADM modes.
                    If FuncoesDados.ComCLS.ProcuraCampoBD("Homologacao", "", ConexaoFuncoesDados, "SELECT Homologacao FROM NFe WHERE [Loja] = " & ClasseFuncoesGerais.ConfigLoja, False) = True Then

                        If (FuncoesDados.ComCLS.Retorno1 <> "") Then

                            ' CBool raises on text that is not boolean-like; that goes to the
                            ' Catch, which logs the error and shows its message.
                            If CBool(ComCLS.Retorno1) Then
                                lblAlerta.Visible = True
                                lblAlerta.Text = "Nota fiscal eletrônica em modo de Homologação."

                            End If

                        End If

                    End If

                End If

            Else
                If ECF_OK = True Then
                    If TipoVenda = "LancamentoManualTouch" Then
                        lblAlerta.Text = "Lançamento de Notas Manuais"
                        lblAlerta.Visible = True
                    Else
                        ' The contingency text is set but stays hidden.
                        lblAlerta.Text = "Tela para lançamento de itens em modo de contingência!"
                        lblAlerta.Visible = False
                    End If
                ElseIf FuncoesDados.getPed Or (InStr(FuncoesDados.ComCLS.FrmVenda, "Mesa") <> 0 Or InStr(FuncoesDados.ComCLS.FrmVenda, "Cartão") <> 0) Then
                    lblAlerta.Visible = True
                End If

            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub

    Private Sub btnAgupaCartoes_Click(sender As Object, e As EventArgs) Handles btnAgupaCartoes.Click
        ' Timer2's prior state is kept, the timer is stopped while grouping runs, and the state is
        ' restored on each normal exit.
        Dim blnTimer As Boolean = Timer2.Enabled

        Try

            TempoParado = 0
            Timer2.Enabled = False
            ' Grouping is refused while an order is open: in Balcão mode when the counter box is
            ' nonzero, otherwise when a table number is filled.
            If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") <> 0 Then
                If C_dblCampo(txtContadorInteiros.Text) <> 0 Then
                    MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Timer2.Enabled = blnTimer
                    Exit Sub
                End If
            Else
                If C_dblCampo(txtMesa.Text) <> 0 Then
                    MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Timer2.Enabled = blnTimer
                    Exit Sub
                End If
            End If
            CartaoAgrupaFRM(True)
            Timer2.Enabled = blnTimer
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the promotor stored for a card, or "" for card 0, a failed lookup or a missing
    ''' promotor.
    ''' </summary>
    Private Function SelecionaPromotorCartao(pCartao As Integer) As String
        Dim strSQL As String = ""
        SelecionaPromotorCartao = ""

        Try

            If pCartao = 0 Then SelecionaPromotorCartao = "" : Exit Function

            ' ISNULL makes a NULL promotor come back as 0, so the check below covers both cases.
            strSQL = " SELECT ISNULL([Promotor],0) AS Promotor FROM [Cartoes Gerados] WHERE [Cartão] = " & pCartao

            ' A lookup that raises returns "" quietly, without the outer error reporting.
            Try
                ComCLS.ProcuraCampos1("Promotor", ConexaoFuncoesDados, strSQL, False)
            Catch ex As Exception
                SelecionaPromotorCartao = ""
                Exit Function
            End Try

            Dim strPromotor As String = ComCLS.Retorno1

            ' For example, card 15 with a NULL promotor yields "0" and therefore "".
            If strPromotor = "0" Then strPromotor = ""

            SelecionaPromotorCartao = strPromotor

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' opcao False hides the surcharge fields (in Balcão mode only) and the second subtotal. opcao
    ''' True labels the service field and shows a subtotal that swaps the typed service for the
    ''' stored service value.
    ''' </summary>
    Private Sub trataAcrescimoFracTela(ByVal opcao As Boolean)

        If FrmSize() = True Then

            If opcao = False Then
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                    Me.lblServico.Text = "Servico"
                    Me.lblServico.Visible = False
                    Me.txtServico.Visible = False
                End If

                Me.txtSubtotal2.Text = ""
                Me.txtSubtotal2.Visible = False

            Else
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                    Me.lblServico.Text = "Acrescimo"
                    Me.lblServico.Visible = True
                    Me.txtServico.Visible = True
                Else
                    Me.lblServico.Text = "Acres/Serv"
                End If

                ' Example: subtotal 100.00, txtServico 12.00 and stored service 10.00 give 100 -
                ' 12 + 10 = 98.00.
                Me.txtSubtotal2.Text = FormataPreco(C_dblCampo(Me.txtSubtotal.Text) - C_dblCampo(Me.txtServico.Text) + C_dblCampo(FuncoesDados.ArmazenaServicoFuncao))
                Me.txtSubtotal2.Visible = True
            End If

        Else

            If opcao = False Then
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                    Me.lblServico.Text = "Servico"
                    Me.lblServico.Visible = False
                    Me.txtServico.Visible = False
                End If

                Me.txtSubtotal2.Text = ""
                Me.txtSubtotal2.Visible = False

            Else
                ' In this layout, Contingência Touch mode or a setting that charges no service
                ' also gets the plain "Acrescimo" label with the service box shown.
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência Touch") <> 0 Or Config.Config_Vendas_Cobrar_Servico = False Then
                    Me.lblServico.Text = "Acrescimo"
                    Me.lblServico.Visible = True
                    Me.txtServico.Visible = True
                Else
                    Me.lblServico.Text = "Acres/Serv"
                End If

                Me.txtSubtotal2.Text = FormataPreco(C_dblCampo(Me.txtSubtotal.Text) - C_dblCampo(Me.txtServico.Text) + C_dblCampo(FuncoesDados.ArmazenaServicoFuncao))
                Me.txtSubtotal2.Visible = True
            End If

        End If

    End Sub

    Private Sub btnMenuFiscal_Click(sender As Object, e As EventArgs) Handles btnMenuFiscal.Click
        Try
            ' The fiscal menu button gets the current ECF context, and it offers the ECF items
            ' only when the list is empty and the counter is zero (both sides are evaluated).
            btnMenuFiscal.ComCLS = FuncoesDados.ComCLS
            btnMenuFiscal.UsarECF = FuncoesDados.UsarECF
            btnMenuFiscal.ExibirItensECF = (lstProduto.Items.Count = 0 And C_dblCampo(txtContadorInteiros.Text) = 0)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub


    ''' <summary>
    ''' One handler serves all 36 product buttons. Only a left click sells, and the clicked button
    ''' itself is passed to VendeItemTouch as the product.
    ''' </summary>
    Private Sub btnProduto18_OnCliqueDoMouse(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnProduto1.OnCliqueDoMouse, btnProduto2.OnCliqueDoMouse, btnProduto3.OnCliqueDoMouse, btnProduto4.OnCliqueDoMouse, btnProduto5.OnCliqueDoMouse, btnProduto6.OnCliqueDoMouse, btnProduto7.OnCliqueDoMouse, btnProduto8.OnCliqueDoMouse, btnProduto9.OnCliqueDoMouse, btnProduto10.OnCliqueDoMouse, btnProduto11.OnCliqueDoMouse, btnProduto12.OnCliqueDoMouse, btnProduto13.OnCliqueDoMouse, btnProduto14.OnCliqueDoMouse, btnProduto15.OnCliqueDoMouse, btnProduto16.OnCliqueDoMouse, btnProduto17.OnCliqueDoMouse, btnProduto18.OnCliqueDoMouse, btnProduto19.OnCliqueDoMouse, btnProduto20.OnCliqueDoMouse, btnProduto21.OnCliqueDoMouse, btnProduto22.OnCliqueDoMouse, btnProduto23.OnCliqueDoMouse, btnProduto24.OnCliqueDoMouse, btnProduto25.OnCliqueDoMouse, btnProduto26.OnCliqueDoMouse, btnProduto27.OnCliqueDoMouse, btnProduto28.OnCliqueDoMouse, btnProduto29.OnCliqueDoMouse, btnProduto30.OnCliqueDoMouse, btnProduto31.OnCliqueDoMouse, btnProduto32.OnCliqueDoMouse, btnProduto33.OnCliqueDoMouse, btnProduto34.OnCliqueDoMouse, btnProduto35.OnCliqueDoMouse, btnProduto36.OnCliqueDoMouse
        Try

            TempoParado = 0
            If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

            ' blnVendeItemTouch stays False during the sale and DoEvents, so clicks processed
            ' meanwhile skip selling; this blocks double sales from repeated taps.
            If blnVendeItemTouch Then
                blnVendeItemTouch = False
                VendeItemTouch(sender, lstProduto, 1, False, True, "0", "", "", "", Nothing, "0", Nothing)
                Application.DoEvents()

            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            ' Reset in Finally so an error, or a non-left click, never leaves the buttons locked.
            blnVendeItemTouch = True
        End Try
    End Sub

    ''' <summary>
    ''' Trata os itens de oferta de fidelidade escolhidos
    ''' </summary>
    Private Sub TrataItensFidelidadeWeb(exibirMensagem As Boolean)
        ' Does nothing without the FidelidadeWeb license and needs at least one item. It can
        ' identify the customer, let them pick offers, and then sell product offers or apply
        ' discount offers, recomputing totals after each. Any failed recompute cancels everything
        ' through CancelaTudo.
        If Config.Licenca_FidelidadeWeb Then

            If lstProduto.Items.Count = 0 Then
                MessageBox.Show(Me, "Pedido não iniciado!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' This checks for an exact, case-insensitive "Mesa" or "Cartão", unlike the substring
            ' tests used elsewhere for FrmVenda.
            If IsNothing(ClienteEcfNfe.CPF) And
               (UCase(ComCLS.FrmVenda) = UCase("Mesa") Or UCase(ComCLS.FrmVenda) = UCase("Cartão")) And
               ClienteEcfNfe.PontosFidelidade Then

                FidelidadeWeb.GetCpfClienteFidelidade(GuidVendaGravar.ToString())
                If Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then FidelidadeWeb.CarregarPontoFidelidade(ClienteEcfNfe.CPF, False)

            End If

            If lstProduto.Items.Count > 0 Then

                If String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) Then
                    If MessageBox.Show("Deseja identificar o cliente?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                        ' True unless the sale is both Balcão and on the ECF; in that one case the
                        ' CPF-on-receipt flag is forced to False below.
                        Dim blnDescontoFrac As Boolean = (InStr(ComCLS.FrmVenda, "Balcão") = 0) Or (ComCLS.UsandoECF = False)
                        FidelidadeWeb.TrataCpfFidelidade(GuidVendaGravar.ToString(), ModoContingencia, False, False, blnDescontoFrac)

                        If Not String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) Then
                            ClienteEcfNfe.CpfNoCupomFiscal = (ClienteEcfNfe.CpfNoCupomFiscal And blnDescontoFrac)
                            ' Stores the identified CPF and both flags against the open table
                            ' through the Fidelidade_Identificar_Cliente_Mesa_Aberta procedure.
                            Dim strSqlMesaCliente As String = "Fidelidade_Identificar_Cliente_Mesa_Aberta " & Numero.banco(txtMesa.Text, False)
                            strSqlMesaCliente &= "," & Texto.banco(ClienteEcfNfe.CPF, 0, False)
                            strSqlMesaCliente &= "," & Booleano.banco(ClienteEcfNfe.CpfNoCupomFiscal)
                            strSqlMesaCliente &= "," & Booleano.banco(ClienteEcfNfe.PontosFidelidade)
                            DBUtil.QueryExecuteBD(Config.ConexaoDados, strSqlMesaCliente, False, True, False)
                        End If

                    End If
                End If

                ' Offers are handled only after FidelidadeWeb.VerificarPermissao accepts the
                ' current CPF.
                If FidelidadeWeb.VerificarPermissao(ClienteEcfNfe.CPF, exibirMensagem) Then

                    If FidelidadeWeb.AbrirTelaSelecaoOfertaFidelidade(exibirMensagem, GuidVendaGravar, txtTotal.Text, False) Then

                        For Each item In FidelidadeWeb.listaOfertasFidelidade
                            ' A product offer is sold like a button tap with the offer passed
                            ' along, and its redemption is recorded under the table's unique
                            ' counter.
                            If item.CodigoProduto > 0 Then

                                ' A failed sale stops here; offers already processed stay sold and
                                ' recorded.
                                If Not VendeItemTouch(btnProduto, lstProduto, 1, False, True, "0", "", "", "", item, "0", Nothing) Then
                                    MessageBox.Show(Me, "Erro ao realizar a venda do produto!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Exit Sub
                                End If

                                FidelidadeWeb.FidelidadeWebResgateInsert(GuidVendaGravar, item.ID,
                                                             ComCLS.ContadorUnicoRetorna(Config.ConexaoDados, txtMesa.Text),
                                                             item.PontoTroca, item.DescontoTroca, item.ValorTroca)

                            Else

                                ' A discount offer is recorded first, and combo discounts are
                                ' recomputed only if recording succeeds.
                                If FidelidadeWeb.FidelidadeWebResgateInsert(GuidVendaGravar, item.ID, 0, item.PontoTroca, item.DescontoTroca, item.ValorTroca) Then
                                    CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)
                                End If

                                ' Table and card sales recompute their totals, with the loyalty
                                ' discount included, through PropertyCalculaNumero.
                                If InStr(ComCLS.FrmVenda, "Balcão") = 0 And InStr(ComCLS.FrmVenda, "Contingência") = 0 Then
                                    If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros,
                                                          ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, valorDescontoTelaDeDesconto,
                                                          contadorDescontoTelaDeDesconto, False, ComCLS.DescontoTrocaFidelidade) = False Then
                                        CancelaTudo(False, False)
                                        Exit Sub
                                    End If
                                End If

                                If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Or
                                        (InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência") <> 0) Then
                                    If (InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência") <> 0) Then
                                        ' Balcão and contingency sales rebuild the discount as
                                        ' loyalty plus combos plus screen discount: 5.00 + 3.00 +
                                        ' 2.00 gives 10.00.
                                        txtDesconto.Text = FormataPreco(ComCLS.DescontoTrocaFidelidade + comboDesconto.Resumo.ValorCombos + valorDescontoTelaDeDesconto)
                                    End If
                                    If PropertyCalcula() = False Then
                                        CancelaTudo(False, False)
                                        Exit Sub
                                    End If
                                End If

                            End If
                        Next

                    End If

                    ' When FidelidadeWeb.DescontoZerado is set, the totals are recomputed once
                    ' more, and a failure cancels the sale.
                    If FidelidadeWeb.DescontoZerado Then
                        If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros,
                                          ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, valorDescontoTelaDeDesconto,
                                          contadorDescontoTelaDeDesconto, False, ComCLS.DescontoTrocaFidelidade) = False Then
                            CancelaTudo(False, False)
                            Exit Sub
                        End If
                    End If

                End If

            Else
                MessageBox.Show(Me, "Função não disponível!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub


#End Region

End Class
