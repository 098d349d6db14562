' Loads a purchase order that still has undelivered quantities into the entry grid, fills the
' supplier header from the first returned row, and recalculates every line. It also handles the
' lookups for the carrier and the two chart-of-accounts fields, moves focus on Enter in some
' controls, and cancels the entry in progress. CarregarPendente reads the order number from
' ArmazenaCodigoCardapio, stores it in PedidoSelecionado, and fills DataSET_Pedido, which
' GridControl1 shows through GridView2. Once the grid is bound, CalculaLinhas calls CalculaLinha
' for each row and PropertyCalcula refreshes the totals. The carrier lookup reads its results back
' from ComCLS.Retorno3 to Retorno5 after the picker closes.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports Util.FileIO
Imports Util.Conversoes.Converters

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after the grid is bound and the header is filled. It returns False when no
    ''' order code is stored, when a product in the order has pending inventory (only checked when
    ''' Tela is False), or when an exception occurs. When Tela is True, FrmPendentge runs first, and
    ''' the code checked next is whatever ArmazenaCodigoCardapio holds after it returns.
    ''' </summary>
    Private Function CarregarPendente(ByVal Tela As Boolean) As Boolean
        Dim Comando As String
        ' Starts at False, so each Exit Function and the Catch path return False unless success is
        ' reached at the end.
        CarregarPendente = False
        Try
            ' Cleared first so a failed load does not leave the previous order number in place.
            PedidoSelecionado = Nothing
            If Tela = True Then

                FrmPendentge()

            End If

            ' A blank or whitespace-only code stops the load before any query runs.
            If Not Trim(ArmazenaCodigoCardapio) = "" Then

                ' Text that is not numeric throws here, and the Catch shows the message and
                ' returns False.
                PedidoSelecionado = CType(ArmazenaCodigoCardapio, Decimal)

            Else

                CarregarPendente = False
                Exit Function

            End If

            ' The pending-inventory check runs only on the path without the selection screen; when
            ' Tela is True, loading continues straight to the main query.
            If Tela = False Then

                Comando = ""
                Comando = Comando & "SELECT "
                Comando = Comando & "	P.[Código Produto] "
                Comando = Comando & "FROM "
                Comando = Comando & "	[Pedidos Compras] P (nolock) "
                Comando = Comando & "INNER JOIN "
                Comando = Comando & "	[Inventario Pendente] I (nolock) ON "
                Comando = Comando & "    P.[Código Produto] = I.[Código Produto] AND P.[Loja] = I.[Loja] "
                Comando = Comando & "WHERE "
                ' Matches lines of this order in the configured store that still have quantity
                ' outstanding and whose product also appears in Inventario Pendente for the same
                ' store. For example, 10 ordered and 10 delivered gives 0, so that line is
                ' excluded.
                Comando = Comando & "	P.[Nº Pedido] = " & crtNumero(PedidoSelecionado) & " AND "
                Comando = Comando & "   (P.[Quantidade Pedido] - P.[Quantidade Entregue]) > 0 AND "
                Comando = Comando & "    P.[Loja] = " & crtNumero(ConfigLoja)

                Dim vDtp As New DataSet
                vDtp = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

                ' No matching rows means no outstanding product is blocked, so loading continues.
                If vDtp.Tables(0).Rows.Count = 0 Then

                    vDtp.Dispose()

                Else

                    MsgBox("Foram encontrados produtos com inventário pendente neste pedido, não é possível continuar a entrada atual ! ", MsgBoxStyle.Exclamation, Config.paf_nome)
                    vDtp.Dispose()
                    ' The stored code is reset, so a later call does not pick up the rejected
                    ' order again.
                    ArmazenaCodigoCardapio = FuncoesDados.Nullo
                    CarregarPendente = False
                    Exit Function

                End If

            End If

            ' Two query variants depend on whether the store-code field is visible. The visible
            ' variant also joins Lojas to return Nome Loja. Neither variant filters by store; both
            ' filter only by order number and outstanding quantity.
            If txtCodigoLoja.Visible = True Then

                Comando = "SELECT  " & vbCrLf
                Comando = Comando & "    P.[Código Produto], " & vbCrLf
                Comando = Comando & "    P.[Data Pedido],  " & vbCrLf
                Comando = Comando & "    E.[Nome Produto], " & vbCrLf
                Comando = Comando & "    E.[Grupo],  " & vbCrLf
                Comando = Comando & "    E.[Subgrupo],  " & vbCrLf
                Comando = Comando & "    E.[CFOP],  " & vbCrLf
                Comando = Comando & "    E.[CST], " & vbCrLf
                Comando = Comando & "    E.[Unidade Compra] AS [Unidade],  " & vbCrLf
                ' The grid quantity is what is still to be delivered. For example, 12 ordered and
                ' 5 delivered gives 7, while Valor is taken from the order unchanged.
                Comando = Comando & "   (P.[Quantidade Pedido] - P.[Quantidade Entregue]) as [Quantidade],  " & vbCrLf
                Comando = Comando & "    P.[Preço],  " & vbCrLf
                Comando = Comando & "    P.[Valor],  " & vbCrLf
                Comando = Comando & "    E.[Redução ICMS] AS [Alíquota ICMS],  " & vbCrLf
                Comando = Comando & "    E.[IPI] AS [Alíquota IPI],  " & vbCrLf
                Comando = Comando & "    P.[Valor IPI],  " & vbCrLf
                Comando = Comando & "    P.[Fornecedor],  " & vbCrLf
                Comando = Comando & "    F.[Código Fornecedor], " & vbCrLf
                Comando = Comando & "    F.[Estado],  " & vbCrLf
                Comando = Comando & "    F.[CGC],  " & vbCrLf
                Comando = Comando & "    F.[Inscrição Estadual],  " & vbCrLf
                Comando = Comando & "    L.[Nome Loja] as [Nome Loja],  " & vbCrLf
                Comando = Comando & "    P.[Loja] as [Código Loja],  " & vbCrLf
                Comando = Comando & "    E.[Tributo Compra],  " & vbCrLf
                Comando = Comando & "    E.[Plano de Contas],  " & vbCrLf
                Comando = Comando & "    E.[Plano de Contas2], " & vbCrLf
                ' These constant columns give the grid fields for the ICMS bases and values, the
                ' surcharge, the discount and the PIS/COFINS data. The money fields start at zero
                ' and the PIS/COFINS fields start as empty strings, for later calculation or
                ' editing.
                Comando = Comando & "    CAST('0' as [money]) as [Base Calculo ICMS], " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Base Calculo ICMS ST], " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Valor ICMS], " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Valor ICMS ST], " & vbCrLf
                Comando = Comando & "    E.[Dividido por], " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Valor Acrescimo],  " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Valor Desconto],  " & vbCrLf
                Comando = Comando & "	CSOSN_Entrada, " & vbCrLf
                Comando = Comando & "	'' as CstPis,  " & vbCrLf
                Comando = Comando & "	'' as TipoCalcPis,  " & vbCrLf
                Comando = Comando & "	'' as AliqPerPis,  " & vbCrLf
                Comando = Comando & "	'' as AliqValorPis,  " & vbCrLf
                Comando = Comando & "	'' as BaseCalcPis,  " & vbCrLf
                Comando = Comando & "	'' as CstCofins,  " & vbCrLf
                Comando = Comando & "	'' as TipoCalcCofins,  " & vbCrLf
                Comando = Comando & "	'' as AliqPerCofins,  " & vbCrLf
                Comando = Comando & "	'' as AliqValorCofins,  " & vbCrLf
                Comando = Comando & "	'' as BaseCalcCofins  " & vbCrLf

                Comando = Comando & "FROM " & vbCrLf
                Comando = Comando & "    [Pedidos Compras] P (nolock) " & vbCrLf
                Comando = Comando & "INNER JOIN " & vbCrLf
                Comando = Comando & "    [Estoque] E (nolock) " & vbCrLf
                Comando = Comando & "ON " & vbCrLf
                Comando = Comando & "    P.[Código Produto] = E.[Código Produto] AND " & vbCrLf
                Comando = Comando & "    P.[Loja] = E.[Loja] " & vbCrLf
                Comando = Comando & "INNER JOIN " & vbCrLf
                Comando = Comando & "    [Fornecedores] F (nolock) " & vbCrLf
                Comando = Comando & "ON " & vbCrLf
                Comando = Comando & "    P.[Código Fornecedor] = F.[Código Fornecedor] " & vbCrLf
                Comando = Comando & "INNER JOIN " & vbCrLf
                Comando = Comando & "    [Lojas] L (nolock) " & vbCrLf
                Comando = Comando & "ON " & vbCrLf
                Comando = Comando & "    P.[Loja] = L.[Código Loja]" & vbCrLf
                Comando = Comando & "WHERE " & vbCrLf
                Comando = Comando & "    P.[Nº Pedido] = " & crtNumero(PedidoSelecionado) & vbCrLf & " AND "
                Comando = Comando & "    (P.[Quantidade Pedido] - P.[Quantidade Entregue]) > 0" & vbCrLf

            Else

                ' Same columns as the branch above, except there is no Lojas join and no Nome Loja
                ' column. Because of this, the header code reads Nome Loja only under the same
                ' visibility check.
                Comando = "SELECT " & vbCrLf
                Comando = Comando & "    P.[Código Produto],  " & vbCrLf
                Comando = Comando & "    P.[Data Pedido],  " & vbCrLf
                Comando = Comando & "    E.[Nome Produto], " & vbCrLf
                Comando = Comando & "    E.[Grupo], " & vbCrLf
                Comando = Comando & "    E.[Subgrupo],  " & vbCrLf
                Comando = Comando & "    E.[CFOP],  " & vbCrLf
                Comando = Comando & "    E.[CST],  " & vbCrLf
                Comando = Comando & "    E.[Unidade Compra] as [Unidade], " & vbCrLf
                Comando = Comando & "   (P.[Quantidade Pedido] - P.[Quantidade Entregue]) as [Quantidade],  " & vbCrLf
                Comando = Comando & "    P.[Preço], " & vbCrLf
                Comando = Comando & "    P.[Valor],  " & vbCrLf
                Comando = Comando & "    E.[Redução ICMS] AS [Alíquota ICMS],  " & vbCrLf
                Comando = Comando & "    E.[IPI] AS [Alíquota IPI],  " & vbCrLf
                Comando = Comando & "    P.[Valor IPI], " & vbCrLf
                Comando = Comando & "    P.[Fornecedor],  " & vbCrLf
                Comando = Comando & "    F.[Código Fornecedor],  " & vbCrLf
                Comando = Comando & "    F.[Estado],  " & vbCrLf
                Comando = Comando & "    F.[CGC],  " & vbCrLf
                Comando = Comando & "    F.[Inscrição Estadual],  " & vbCrLf
                Comando = Comando & "    P.[Loja] as [Código Loja],  " & vbCrLf
                Comando = Comando & "    E.[Tributo Compra],  " & vbCrLf
                Comando = Comando & "    E.[Plano de Contas],  " & vbCrLf
                Comando = Comando & "    E.[Plano de Contas2], " & vbCrLf
                Comando = Comando & "    CAST('0' as [money]) as [Base Calculo ICMS], " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Base Calculo ICMS ST], " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Valor ICMS], " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Valor ICMS ST], " & vbCrLf
                Comando = Comando & "    E.[Dividido por], " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Valor Acrescimo],  " & vbCrLf
                Comando = Comando & "	CAST('0' as [money]) as [Valor Desconto],  " & vbCrLf
                Comando = Comando & "	CSOSN_Entrada, " & vbCrLf
                Comando = Comando & "	'' as CstPis,  " & vbCrLf
                Comando = Comando & "	'' as TipoCalcPis,  " & vbCrLf
                Comando = Comando & "	'' as AliqPerPis,  " & vbCrLf
                Comando = Comando & "	'' as AliqValorPis,  " & vbCrLf
                Comando = Comando & "	'' as BaseCalcPis,  " & vbCrLf
                Comando = Comando & "	'' as CstCofins,  " & vbCrLf
                Comando = Comando & "	'' as TipoCalcCofins,  " & vbCrLf
                Comando = Comando & "	'' as AliqPerCofins,  " & vbCrLf
                Comando = Comando & "	'' as AliqValorCofins,  " & vbCrLf
                Comando = Comando & "	'' as BaseCalcCofins  " & vbCrLf

                Comando = Comando & "FROM " & vbCrLf
                Comando = Comando & "    [Pedidos Compras] P (nolock) " & vbCrLf
                Comando = Comando & "INNER JOIN " & vbCrLf
                Comando = Comando & "    [Estoque] E (nolock) " & vbCrLf
                Comando = Comando & "ON " & vbCrLf
                Comando = Comando & "    P.[Código Produto] = E.[Código Produto] AND " & vbCrLf
                Comando = Comando & "    P.[Loja] = E.[Loja] " & vbCrLf
                Comando = Comando & "INNER JOIN " & vbCrLf
                Comando = Comando & "    [Fornecedores] F (nolock) " & vbCrLf
                Comando = Comando & "ON " & vbCrLf
                Comando = Comando & "    P.[Código Fornecedor] = F.[Código Fornecedor]" & vbCrLf
                Comando = Comando & "WHERE " & vbCrLf
                Comando = Comando & "    P.[Nº Pedido] = " & crtNumero(PedidoSelecionado) & " AND " & vbCrLf
                Comando = Comando & "    (P.[Quantidade Pedido] - P.[Quantidade Entregue]) > 0" & vbCrLf
            End If

            ' Writes the final SQL text to a file at a fixed path before the query runs.
            Grava_Arquivo_Texto("C:\ms\misterchefnet\Comando.txt", Comando)

            ' The grid is detached before DataSET_Pedido is replaced, so it never shows the old
            ' table while the new one loads.
            GridControl1.DataSource = Nothing
            DataSET_Pedido = New DataSet
            ' The DataSet created on the line above is immediately replaced by the one the query
            ' returns.
            DataSET_Pedido = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)
            GridControl1.DataSource = DataSET_Pedido.Tables(0)
            txtNumeroPedidoEncomenda.Text = CType(PedidoSelecionado, String)

            ' Line recalculation runs before the header is filled. With no rows, CalculaLinhas
            ' calls FrmNullo instead, and PropertyCalcula still runs afterwards.
            CalculaLinhas()
            PropertyCalcula()

            ' The header comes from the first row only. Each field is assigned only when its
            ' column is not DBNull, so a null column leaves that text box as it was.
            If DataSET_Pedido.Tables(0).Rows.Count > 0 Then
                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0).Item("Data Pedido")) Then
                    txtDataPedido.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0).Item("Data Pedido"))
                End If
                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0).Item("Fornecedor")) Then
                    txtFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0).Item("Fornecedor"))
                End If
                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0).Item("Código Fornecedor")) Then
                    txtCodigoFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0).Item("Código Fornecedor"))
                End If
                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0).Item("Inscrição Estadual")) Then
                    txtInscricaoFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0).Item("Inscrição Estadual"))
                    ' The CNPJ field's format is chosen as soon as the inscription text is set,
                    ' before the CNPJ text itself is assigned a few lines below.
                    CampoFormata()
                End If
                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0).Item("CGC")) Then
                    txtCNPJFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0).Item("CGC"))
                End If
                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0).Item("Estado")) Then
                    txtEstadoFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0).Item("Estado"))
                End If

                ' Nome Loja exists only in the store-visible query; reading it from the other
                ' result would throw because the column is absent.
                If txtCodigoLoja.Visible = True Then
                    If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0).Item("Nome Loja")) Then
                        txtLoja.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0).Item("Nome Loja"))
                    End If
                End If
                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0).Item("Código Loja")) Then
                    txtCodigoLoja.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0).Item("Código Loja"))
                End If

            End If

            ' Once an order is loaded, the supplier is fixed by that order and can no longer be
            ' typed.
            txtFornecedor.ReadOnly = True

            ' Enables the products menu together with its F4 shortcut.
            DesbloqueiaMenu(btnMenuOperacoesProdutos, Shortcut.F4)

            CarregarPendente = True

        Catch ex As Exception

            ' Any failure along the load shows its message, and the function returns the initial
            ' False.
            MsgBox(ex.Message, , Nothing)

        Finally


        End Try
    End Function
    ''' <summary>
    ''' Picks the supplier document format from the inscription text: trimmed and upper-cased, " pr
    ''' " becomes "PR" and selects Estadual; any other text selects CNPJ. Errors are caught without
    ''' a message.
    ''' </summary>
    Private Sub CampoFormata()
        Try
            If UCase(Trim(txtInscricaoFornecedor.Text)) = "PR" Then

                txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Estadual

            Else

                txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ

            End If

        Catch ex As Exception

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' Enter opens the picker only when the carrier field is empty, F2 opens it in any case, and
    ''' Back or Delete clears all three carrier fields together.
    ''' </summary>
    Private Sub txtTransportadora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransportadora.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtTransportadora.Text = "" Then

                TransportadoraSelect()
                e.Handled = False

            ElseIf e.KeyCode = Keys.F2 Then

                TransportadoraSelect()
                e.Handled = False

            ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then

                TransportadoraCancela()
                e.Handled = False

            End If

        Catch ex As Exception

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' Clears the carrier name, document and state as a unit, so the three fields do not describe
    ''' different carriers.
    ''' </summary>
    Private Sub TransportadoraCancela()
        Try

            EmBranco(txtTransportadora)
            EmBranco(txtCNPJTransportadora)
            EmBranco(txtEstadoTransportadora)

        Catch ex As Exception

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' The return slots are reset before the picker opens, so a cancelled pick writes VazioTxt into
    ''' the fields instead of values from an earlier lookup. Retorno4 chooses the document format,
    ''' Retorno3 fills the document and Retorno5 fills the state. Retorno2 is reset but not read
    ''' here.
    ''' </summary>
    Private Sub TransportadoraSelect()
        Try

            ComCLS.Retorno2 = VazioTxt
            ComCLS.Retorno3 = VazioTxt
            ComCLS.Retorno4 = VazioTxt
            ComCLS.Retorno5 = VazioTxt

            ' The carrier is chosen from the "Fornecedor" list, and the picker writes the chosen
            ' name into txtTransportadora.
            TelaEscolheItem("Fornecedor", txtTransportadora, "", True, "", "")

            ' The format is set before the document text is assigned, so the text is shown in the
            ' chosen layout.
            CampoFormata2(ComCLS.Retorno4)

            txtCNPJTransportadora.Text = ComCLS.Retorno3
            txtEstadoTransportadora.Text = ComCLS.Retorno5

        Catch ex As Exception
            MsgBox(ex.Message, , Nothing)

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Same "PR" rule as CampoFormata, applied to the carrier document field, with the text passed
    ''' in rather than read from a control.
    ''' </summary>
    Private Sub CampoFormata2(ByVal Texto As String)
        Try
            If UCase(Trim(Texto)) = "PR" Then

                txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Estadual

            Else

                txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ

            End If

        Catch ex As Exception

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' After the first-level account is picked with Enter (only when the field is empty) or F2,
    ''' PlanoUmEdita receives both current texts and both controls.
    ''' </summary>
    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtPlano1.Text = "" Then

                TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
                PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False

            ElseIf e.KeyCode = Keys.F2 Then

                TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
                PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False

            ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then

                ' Back or Delete clears only the first level; the second-level field keeps its
                ' value.
                EmBranco(txtPlano1)
                e.Handled = False

            End If

        Catch ex As Exception

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' Both outcomes of PlanoContasSelect set e.Handled to False, so the result only decides
    ''' whether the handler exits early. Unlike txtPlano1, only Back clears this field; Delete is
    ''' not handled.
    ''' </summary>
    Private Sub txtPlano2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtPlano2.Text = "" Then

                If Not PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) Then

                    e.Handled = False
                    Exit Sub
                End If

                e.Handled = False


            ElseIf e.KeyCode = Keys.F2 Then

                If Not PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) Then

                    e.Handled = False
                    Exit Sub
                End If

                e.Handled = False


            ElseIf e.KeyCode = Keys.Back Then

                EmBranco(txtPlano2)
                e.Handled = False

            End If

        Catch ex As Exception

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' Shared by three controls: Enter sends a Tab keystroke, so focus moves to the next control.
    ''' </summary>
    Private Sub chkBonificado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkBonificado.KeyDown, cbFreteporConta.KeyDown, cbSituacao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then ' ENTER

                SendKeys.Send("{Tab}")
                e.Handled = False

            End If

        Catch ex As Exception

        Finally


        End Try

    End Sub
    ''' <summary>
    ''' The menu item only calls FrmCancelar, which asks for confirmation.
    ''' </summary>
    Private Sub cboMenuCancelarPedido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelarPedido.ItemClick
        Try

            FrmCancelar()

        Catch ex As Exception

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' Does nothing while RdTipoPedido is enabled. Otherwise it asks for confirmation: No calls
    ''' FrmNullo, and Yes clears the grid, clears the form and then calls FrmBloqueia, in that
    ''' order.
    ''' </summary>
    Private Sub FrmCancelar()
        Try

            Dim Ans As Integer

            If Not RdTipoPedido.Enabled = True Then

                Ans = MsgBox("Deseja cancelar o pedido atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome)

                If Ans = MsgBoxResult.No Then
                    FrmNullo()
                    Exit Sub
                Else

                    LimpaGrade()
                    FrmClear()
                    FrmBloqueia()

                End If

            End If

        Catch ex As Exception

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' Opens the product picker on a grid click only when three things are true: the grid has no
    ''' rows, the order type text is exactly "Avulso", and a supplier is filled in.
    ''' </summary>
    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridControl1.Click
        Try

            If GridView2.DataRowCount = 0 And RdTipoPedido.Text = "Avulso" And Not txtFornecedor.Text = "" Then

                CarregaCardapio()

            End If

        Catch ex As Exception
        Finally


        End Try
    End Sub
    ''' <summary>
    ''' With an empty grid, FrmNullo runs and no line is calculated. Otherwise each data row is
    ''' recalculated in turn, so n rows trigger n PropertyCalcula calls through CalculaLinha.
    ''' </summary>
    Private Sub CalculaLinhas()
        Try


            Dim Linha As Integer

            If GridView2.DataRowCount = 0 Then

                FrmNullo()
                Exit Sub

            End If

            ' Data row handles run from 0 to DataRowCount - 1, so each row is passed exactly once.
            For Linha = 0 To GridView2.DataRowCount - 1

                CalculaLinha(Linha)

            Next

        Catch ex As Exception

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' Fills in default values for one row and derives its unit price. It returns False for a
    ''' negative row handle, for an empty grid, or when an exception occurs (which shows a message),
    ''' and True after PropertyCalcula runs.
    ''' </summary>
    Private Function CalculaLinha(ByVal Linha As Integer) As Boolean
        CalculaLinha = False

        Try

            If Linha < 0 Then CalculaLinha = False : Exit Function

            If GridView2.DataRowCount = 0 Then CalculaLinha = False : Exit Function

            ' The checks read display text, so a blank cell is treated as missing and given a
            ' default before any arithmetic.
            If GridView2.GetRowCellDisplayText(Linha, "Valor") = "" Then

                GridView2.SetRowCellValue(Linha, "Valor", "0")

            End If

            If GridView2.GetRowCellDisplayText(Linha, "Quantidade") = "" Then

                GridView2.SetRowCellValue(Linha, "Quantidade", "1")

            End If

            ' A quantity that evaluates to zero becomes 1, so the division on the next statement
            ' never divides by zero.
            If C_dblCampo(GridView2.GetRowCellDisplayText(Linha, "Quantidade")) = 0 Then

                GridView2.SetRowCellValue(Linha, "Quantidade", "1")

            End If


            ' Unit price is derived as value divided by quantity. For example, Valor 70 and
            ' Quantidade 7 give Preço 10; a blank value with a zero quantity ends up as 0 / 1 = 0.
            GridView2.SetRowCellValue(Linha, "Preço", CType(GridView2.GetRowCellDisplayText(Linha, "Valor"), Double) / CType(GridView2.GetRowCellDisplayText(Linha, "Quantidade"), Double))

            If GridView2.GetRowCellDisplayText(Linha, "Alíquota ICMS") = "" Then

                GridView2.SetRowCellValue(Linha, "Alíquota ICMS", "0")

            End If
            If GridView2.GetRowCellDisplayText(Linha, "Alíquota IPI") = "" Then

                GridView2.SetRowCellValue(Linha, "Alíquota IPI", "0")

            End If

            ' The IPI value is zeroed only when the rate's display text is exactly "0", which
            ' includes a rate that was just defaulted on the line above.
            If GridView2.GetRowCellDisplayText(Linha, "Alíquota IPI") = "0" Then

                GridView2.SetRowCellValue(Linha, "Valor IPI", 0)

            End If

            ' Totals are refreshed after each row, so the form always reflects the latest line
            ' change.
            PropertyCalcula()

            CalculaLinha = True

        Catch ex As Exception

            MsgBox(ex.Message, , Nothing)

        Finally


        End Try

    End Function
    ''' <summary>
    ''' Enter recalculates the focused row. Because this runs on KeyUp, the grid has already
    ''' processed the key by the time the row is recalculated.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try
            If e.KeyCode = Keys.Enter Then

                ' When the focused handle is negative, CalculaLinha returns False without changing
                ' anything.
                CalculaLinha(GridView2.FocusedRowHandle)

                ' The prompt to add products appears only on the IPI rate column.
                If GridView2.FocusedColumn.FieldName = "Alíquota IPI" Then

                    If MsgBox("Deseja incluir mais produtos ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then

                        e.Handled = False
                        CarregaCardapio()

                    End If

                End If


            End If

        Catch ex As Exception

        Finally


        End Try
    End Sub

End Class
