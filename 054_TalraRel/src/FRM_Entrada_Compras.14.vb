' Loads the delivered lines of a purchase order into this entry form, starts the NF-e download,
' checks date fields and declares two small item structures. CarregaEntregue first refuses any
' order that still has a product with pending quantity in pending inventory. It then fetches the
' delivered lines joined to stock, store and supplier data, binds them to GridControl1 and copies
' header values from the first row into the form's text boxes. The order number travels through
' the shared PedidoSelecionado field, and DataSET_Pedido keeps the loaded result after the call
' returns.
Imports System.Data.SqlClient
Imports Util.Firebird
Imports Util.FuncoesDiversas
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports Util.FuncoesString

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "variaveis"
#End Region

#Region "controles"
#End Region


#Region "Carrega Entregues"
    ''' <summary>
    ''' Returns True only when the whole load finishes. When Impressao is True it also prints the
    ''' purchase once the form is filled.
    ''' </summary>
    Public Function CarregaEntregue(ByVal Impressao As Boolean) As Boolean
        Dim Comando As String
        ' Every early exit below returns this False, so a caller cannot tell a blank order code
        ' from a blocked order or an error.
        CarregaEntregue = False

        Try
            ' PedidoSelecionado is cleared first, so after a blank-code exit it stays Nothing
            ' rather than keeping the previous order.
            PedidoSelecionado = Nothing
            If Trim(ArmazenaCodigoCardapio) <> "" Then
                PedidoSelecionado = ArmazenaCodigoCardapio
            Else
                Exit Function
            End If

            ' Comando has not been assigned yet. VB string concatenation treats Nothing as an
            ' empty string, so this line yields just "SELECT ".
            Comando = Comando + "SELECT "
            Comando = Comando + "	P.[Código Produto] "
            Comando = Comando + "FROM "
            Comando = Comando + "	[Pedidos Compras] P (nolock) "
            Comando = Comando + "INNER JOIN "
            Comando = Comando + "	[Inventario Pendente] I (nolock) ON "
            Comando = Comando + "    P.[Código Produto] = I.[Código Produto] AND P.[Loja] = I.[Loja] "
            Comando = Comando + "WHERE "
            ' The order number and the store are written straight into the SQL text through
            ' crtNumero, not passed as parameters.
            Comando = Comando + "	P.[Nº Pedido] = " & crtNumero(PedidoSelecionado) & " AND "
            ' An item is pending while ordered minus delivered is above zero. For example, ordered
            ' 10 and delivered 6 gives 4, so the row matches; ordered 10 and delivered 10 gives 0,
            ' so it does not.
            Comando = Comando + "   (P.[Quantidade Pedido] - P.[Quantidade Entregue]) > 0 AND "
            Comando = Comando + "    P.[Loja] = " & crtNumero(ConfigLoja)

            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            ' The test is inverted on purpose. No pending row means the load may go on. Any
            ' pending row exits with False, so an order with an undelivered product still in
            ' pending inventory is never loaded.
            If ds.Tables(0).Rows.Count = 0 Then
                ds.Dispose()
            Else
                Exit Function
            End If

            ' Plain assignment here, unlike the first query, so the text of the pending-check
            ' query is thrown away.
            Comando = "SELECT " & vbCrLf
            Comando = Comando + "    P.[Código Produto],  " & vbCrLf
            Comando = Comando + "    P.[Data Pedido],  " & vbCrLf
            Comando = Comando + "    E.[Nome Produto], " & vbCrLf
            Comando = Comando + "    E.[Grupo], " & vbCrLf
            Comando = Comando + "    E.[Subgrupo],  " & vbCrLf
            Comando = Comando + "    CONVERT(VARCHAR, E.[CFOP]) AS [CFOP],  " & vbCrLf
            Comando = Comando + "    E.[CST],  " & vbCrLf
            Comando = Comando + "    E.[CSOSN_Entrada],  " & vbCrLf
            Comando = Comando + "    E.[Unidade Compra] as [Unidade], " & vbCrLf
            Comando = Comando + "  (P.[Quantidade Entregue]) as [Quantidade],  " & vbCrLf
            Comando = Comando + "    P.[Preço], " & vbCrLf
            Comando = Comando + "    P.[Valor],  " & vbCrLf
            Comando = Comando + "    P.[Valor IPI], " & vbCrLf
            Comando = Comando + "    P.[Fornecedor],  " & vbCrLf
            Comando = Comando + "    F.[Código Fornecedor],  " & vbCrLf
            Comando = Comando + "    F.[Estado],  " & vbCrLf
            Comando = Comando + "    F.[CGC],  " & vbCrLf
            Comando = Comando + "    P.[Loja] as [Código Loja],  " & vbCrLf
            Comando = Comando + "    F.[Inscrição Estadual],  " & vbCrLf
            Comando = Comando + "    P.[Loja] as [Código Loja],  " & vbCrLf
            Comando = Comando + "    E.[Tributo Compra],  " & vbCrLf
            ' P.* brings in the header columns read further down (Modelo NF, Serie NF, NF, Data
            ' Entrega, Data Emissão, Loja, freight and tax values). Those columns are not in the
            ' explicit list, so they must exist in [Pedidos Compras entregues] or reading them by
            ' name will throw.
            Comando = Comando + "	P.*, " & vbCrLf
            Comando = Comando + "    L.[Nome Loja] " & vbCrLf
            Comando = Comando + "FROM " & vbCrLf
            Comando = Comando + "    [Pedidos Compras entregues] P (nolock) " & vbCrLf
            Comando = Comando + "INNER JOIN " & vbCrLf
            Comando = Comando + "    [Estoque] E (nolock) " & vbCrLf
            Comando = Comando + "ON " & vbCrLf
            Comando = Comando + "    P.[Código Produto] = E.[Código Produto] AND " & vbCrLf
            Comando = Comando + "    P.[Loja] = E.[Loja] " & vbCrLf
            Comando = Comando + "INNER JOIN " & vbCrLf
            Comando = Comando + "    [Lojas] L (nolock) " & vbCrLf
            Comando = Comando + "ON " & vbCrLf
            Comando = Comando + "    P.[Loja] = L.[Código Loja] AND " & vbCrLf
            Comando = Comando + "    E.[Loja] = L.[Código Loja] " & vbCrLf
            Comando = Comando + "INNER JOIN " & vbCrLf
            Comando = Comando + "    [Fornecedores] F (nolock) " & vbCrLf
            Comando = Comando + "ON " & vbCrLf
            ' The join uses the column name [Código Fonrnecedor] exactly as spelled. Rows with no
            ' matching supplier drop out of the result, as with the other inner joins.
            Comando = Comando + "    P.[Código Fonrnecedor] = F.[Código Fornecedor] " & vbCrLf
            Comando = Comando + "WHERE " & vbCrLf
            Comando = Comando + "    P.[Nº Pedido] = " & crtNumero(PedidoSelecionado) & " AND " & vbCrLf
            ' This query filters only by order number and delivered quantity above zero. It has no
            ' store condition, unlike the pending check.
            Comando = Comando + "    (P.[Quantidade Entregue]) > 0" & vbCrLf

            ' The final SQL text is written to a local text file on every call, before the query
            ' runs.
            Util.FileIO.Grava_Arquivo_Texto("C:\ms\dravedex\Comando.txt", Comando)

            ' The grid is detached from the old table before DataSET_Pedido is replaced.
            GridControl1.DataSource = Nothing
            DataSET_Pedido = New DataSet
            DataSET_Pedido = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)
            GridControl1.DataSource = DataSET_Pedido.Tables(0)

            txtNumeroPedidoEncomenda.Text = PedidoSelecionado

            ' CalculaLinhas and then PropertyCalcula run after the new table is bound. They also
            ' run when the result has no rows.
            CalculaLinhas()

            PropertyCalcula()

            ' Header boxes are filled only when at least one row came back. With zero rows they
            ' keep whatever values they already had.
            If DataSET_Pedido.Tables(0).Rows.Count > 0 Then

                ' Every header value is read from the first row only and is guarded by IsDBNull. A
                ' null column leaves its control unchanged instead of blanking it.
                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Data Pedido")) Then
                    txtDataPedido.Text = CDate2(DataSET_Pedido.Tables(0).Rows(0)("Data Pedido"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Fornecedor")) Then
                    txtFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Fornecedor"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Código Fornecedor")) Then
                    txtCodigoFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Código Fornecedor"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Inscrição Estadual")) Then
                    txtInscricaoFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Inscrição Estadual"))
                    ' CampoFormata is called only when a state registration value was actually
                    ' loaded.
                    CampoFormata()
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("CGC")) Then
                    txtCNPJFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("CGC"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Estado")) Then
                    txtEstadoFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Estado"))
                End If


                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Modelo NF")) Then
                    txtModeloNota.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Modelo NF"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Serie NF")) Then
                    txtSerieNota.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Serie NF"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("NF")) Then
                    txtNumeroNotaFiscal.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("NF"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Data Entrega")) Then
                    txtDataEntrada.Text = CDate2(DataSET_Pedido.Tables(0).Rows(0)("Data Entrega"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Data Emissão")) Then
                    txtDataEmissao.Text = CDate2(DataSET_Pedido.Tables(0).Rows(0)("Data Emissão"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Nº Pedido")) Then
                    txtPedido.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Nº Pedido"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Transportadora")) Then
                    txtTransportadora.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Transportadora"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Placa Veiculo")) Then
                    txtPlacaVeiculo.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Placa Veiculo"))
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Bonificado")) Then
                    ' The database value is converted implicitly to Boolean on assignment.
                    chkBonificado.Checked = DataSET_Pedido.Tables(0).Rows(0)("Bonificado")
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Valor Frete")) Then
                    ' These monetary values are assigned to Text through implicit conversion, so
                    ' they show in the current culture's default number format.
                    Me.txtValorFrete.Text = DataSET_Pedido.Tables(0).Rows(0)("Valor Frete")
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Valor Seguro")) Then
                    Me.txtValorSeguro.Text = DataSET_Pedido.Tables(0).Rows(0)("Valor Seguro")
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Valor Acrescimo")) Then
                    Me.txtAcrescimo.Text = DataSET_Pedido.Tables(0).Rows(0)("Valor Acrescimo")
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Valor Desconto")) Then
                    Me.txtDesconto.Text = DataSET_Pedido.Tables(0).Rows(0)("Valor Desconto")
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Valor IPI")) Then
                    Me.txtValorIPI.Text = DataSET_Pedido.Tables(0).Rows(0)("Valor IPI")
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Valor ICMS")) Then
                    Me.txtValorICMS.Text = DataSET_Pedido.Tables(0).Rows(0)("Valor ICMS")
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Base Calculo ICMS")) Then
                    Me.txtBaseICMS.Text = DataSET_Pedido.Tables(0).Rows(0)("Base Calculo ICMS")
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Base Calculo ICMS ST")) Then
                    Me.txtBaseICMSST.Text = DataSET_Pedido.Tables(0).Rows(0)("Base Calculo ICMS ST")
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Valor ICMS ST")) Then
                    Me.txtValorICMSST.Text = DataSET_Pedido.Tables(0).Rows(0)("Valor ICMS ST")
                End If

                ' The store name is shown only while the store code box is visible. The store code
                ' below is filled either way.
                If txtCodigoLoja.Visible Then
                    If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Nome Loja")) Then
                        txtLoja.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Nome Loja"))
                    End If
                End If

                If Not IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Loja")) Then
                    txtCodigoLoja.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Loja"))
                End If

            End If

            ' The supplier is locked and the product menu is unlocked even when no delivered rows
            ' were found.
            txtFornecedor.ReadOnly = True

            DesbloqueiaMenu(btnMenuOperacoesProdutos, Shortcut.F4)

            If Impressao Then
                ' Printing comes last, so the report sees the fully populated form and grid.
                ImprimeCompra(True)
            End If

            CarregaEntregue = True
        Catch ex As Exception
            ' Any exception, including a missing column from P.*, is only shown to the user, and
            ' the function returns False.
            MsgBox(ex.Message)
        End Try

    End Function
#End Region


#Region "Txt Datas Leave"
    Private Sub txtDataEntrada_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDataEntrada.Leave
        ' IsDate is also False for empty text, so leaving the box blank triggers this warning too.
        If Not IsDate(txtDataEntrada.Text) Then
            MsgBox("Data de entrada inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(txtDataEntrada, False)
            Exit Sub
        End If

    End Sub

    Private Sub txtDataEmissao_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDataEmissao.Leave
        If Not IsDate(txtDataEmissao.Text) Then
            MsgBox("Data de emissão inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(txtDataEmissao, False)
            Exit Sub
        End If

    End Sub
#End Region

#Region "btnMenuOperacoesNFe_Baixar_ItemClick"
    Private Sub btnMenuOperacoesNFe_Baixar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesNFe_Baixar.ItemClick
        downloadNFe()
    End Sub

    ''' <summary>
    ''' Downloading is refused while an order is in progress. The user must also confirm that the
    ''' entry date will be today.
    ''' </summary>
    Private Sub downloadNFe()
        'Não pode baixar NFes com um pedido iniciado !
        If PedidoIniciado Then
            MsgBox("Encerre o pedido antes de iniciar um novo !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        End If

        If MsgBox("A data de entrada da mercadoria será hoje (" & Now.Date & "), certifique-se de que a mercadoria encontra-se no estoque, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Exit Sub

        Dim frm As New FRM_Download_NFe
        ' Only an OK result hands the chosen XML path to LeDadoNFe. Cancelling the dialog changes
        ' nothing on this form.
        If frm.ShowDialog(Me) = DialogResult.OK Then
            LeDadoNFe(frm.CaminhoXML)
        End If

    End Sub
#End Region


#Region "Estrutura item da NFE"

    ''' <summary>
    ''' Pairs an item's text with a second string named Ultimo. Both fields are public and can be
    ''' changed.
    ''' </summary>
    Structure ItensNFE
        Public Text As String
        Public Ultimo As String
    End Structure

    ''' <summary>
    ''' An id and type-name pair that cannot be changed once built; its values are exposed only
    ''' through the two read-only properties.
    ''' </summary>
    Protected Structure TipoItem

        Private NomeTipo As String
        Private Id As String

        ''' <summary>
        ''' The constructor takes the id first and the type second, the reverse of the order the
        ''' fields are declared in, so callers must pass them in this order.
        ''' </summary>
        Public Sub New(ByVal idIt As String, ByVal tipoIt As String)
            NomeTipo = tipoIt
            Id = idIt
        End Sub

        Public ReadOnly Property getTipo As String
            Get
                Return NomeTipo
            End Get
        End Property


        Public ReadOnly Property getId As String
            Get
                Return Id
            End Get
        End Property


    End Structure

#End Region


End Class
