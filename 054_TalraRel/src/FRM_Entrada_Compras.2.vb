' Sets up and manages a purchase-entry screen. On load it hides the store fields when there is no
' multi-store license, fills the document-situation and freight-responsibility combos, resets the
' fields and loads the CFOP and CST lookups. Installment rows are built in the form-level
' dsMultiploPgto and DataTABLE_Pedido, either from a count the user types or from the duplicate
' entries of an NF-e XML, and are then bound to DtVencimentoVarios. FrmClear returns the fields
' and the per-item string totals to their defaults, and FrmDesbloqueia enables the fields for
' typing. The form will not close while RdTipoPedido is disabled.
Imports System

Imports System.Data.SqlClient

Imports ClassesMisterChefNet.Configuracoes

Imports ClassesMisterChefNet.ClasseFuncoesGerais

Imports TalraRel.FuncoesDados

Imports TalraRel.TEF


Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The form closes only when FrmLoad returns False. That happens when an exception occurs
    ''' before FrmLoad sets its result to True, because the function's default return value is
    ''' False.
    ''' </summary>
    Private Sub FRM_Entrada_Compras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Any failure after the result is set to True still counts as success. The Finally block sets
    ''' FrmOpen to True whether or not loading worked.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Try
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Entrada de Compras"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            If Licenca_Multilojas = False Then
                txtLoja.Visible = False
                txtCodigoLoja.Visible = False
                lblLoja.Visible = False
            End If

            ' The binding below uses DisplayMember "getTipo" and ValueMember "getId", so each
            ' TipoItem must expose both members. FrmClear and FrmDesbloqueia select the first item
            ' by setting SelectedValue to its id, "00".
            Dim cbTipoPedido As New ArrayList
            cbTipoPedido.Add(New TipoItem("00", "00-Documento regular"))
            cbTipoPedido.Add(New TipoItem("01", "01-Escrituração extemporânea de documento regular"))
            cbTipoPedido.Add(New TipoItem("06", "06-Documento Fiscal Complementar"))
            cbTipoPedido.Add(New TipoItem("07", "07-Escrituração extemporânea de documento complementar"))
            cbTipoPedido.Add(New TipoItem("08", "08-Documento Fiscal emitido com base em Regime Especial ou Norma Específica"))
            With cbSituacao
                .DataSource = cbTipoPedido
                .DisplayMember = "getTipo"
                .ValueMember = "getId"
            End With
            Me.cbSituacao.SelectedIndex = 0

            Dim cbFreteConta As New ArrayList
            ' The freight combo gets a data source only when PreencheCbFrete finds at least one
            ' row for register C100, field IND_FRT, valid as of today. Otherwise it stays unbound.
            If PreencheCbFrete(cbFreteConta, Today, "C100", "IND_FRT") = True Then
                With cbFreteporConta
                    .DataSource = cbFreteConta
                    .DisplayMember = "getTipo"
                    .ValueMember = "getId"
                End With
            End If
            Me.cbSituacao.SelectedIndex = 0
            ' The order of these calls matters. FrmClear unchecks chkImpostoPorItem and
            ' chkAcrescimoDescontoPorItem, so the two checks set below must come after it to make
            ' per-item taxes and per-item discount/surcharge the default.
            ConfiguraMenusNFE()
            LimpaGrade()
            FrmClear()
            FrmBloqueia()
            CarregaCodigosFiscais()
            FrmLoad = True
            chkImpostoPorItem.Checked = True
            chkAcrescimoDescontoPorItem.Checked = True

            ' isnull turns a missing setting into 0. The download-XML menu item is hidden only
            ' when the lookup succeeds and returns False. If the lookup fails, the item stays
            ' visible.
            Dim Sql = "Select isnull(EntradaMercadoriaBaixarXMLNFe,0) EntradaMercadoriaBaixarXMLNFe From [Configurações Controles]"
            If ComCLS.CampoOptional(Config.ConexaoDadosLocal, Sql, False, False, "EntradaMercadoriaBaixarXMLNFe") AndAlso Not CBool(ComCLS.Retorno1) Then
                btnMenuOperacoesNFe_Baixar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FrmOpen = True
        End Try
    End Function

    ''' <summary>
    ''' The inner query finds the latest Vigencia on or before dataVigencia for the given Registro
    ''' and Campo. The outer query then returns every row of Vigencia_Campos_SPED that has that
    ''' Vigencia value. Each row with both Valor and Descricao present becomes a TipoItem. Appending
    ''' to the caller's list is the only way the items reach the caller.
    ''' </summary>
    Private Function PreencheCbFrete(ByVal listaFrete As ArrayList, ByVal dataVigencia As Date, ByVal Registro As String, ByVal Campo As String) As Boolean
        Dim command As SqlCommand
        Dim Reader As SqlDataReader
        Dim Connection0 As SqlConnection
        Try
            PreencheCbFrete = False
            Connection0 = New SqlConnection(Config.ConexaoDados)
            command = New SqlClient.SqlCommand("SELECT * FROM " _
            + "[Vigencia_Campos_SPED] (nolock) WHERE Vigencia = " & _
            "(SELECT TOP 1 [Vigencia] FROM [Vigencia_Campos_SPED] (nolock) " _
            + "WHERE [Vigencia] <= " + C_dateCampo(dataVigencia) + " AND Registro = " + C_strCampo(Registro) + " AND Campo = " + C_strCampo(Campo) + " ORDER BY Vigencia DESC)", Connection0)

            Connection0.Open()
            Reader = command.ExecuteReader()

            Do While Reader.Read()
                If Not IsDBNull(Reader("Valor")) And Not IsDBNull(Reader("Descricao")) Then
                    listaFrete.Add(New TipoItem(Reader("Valor"), Reader("Descricao")))
                End If
            Loop

            ' An empty result returns False. So does any exception, because the result was set to
            ' False before the query and the Catch ignores the error.
            If listaFrete.Count = 0 Then
                PreencheCbFrete = False
                Exit Function
            End If

            PreencheCbFrete = True
        Catch ex As Exception
        Finally
            ' Reader can still be Nothing here when Open or ExecuteReader failed, so both cleanup
            ' calls check for it first.
            If Reader IsNot Nothing Then Reader.Close()
            If Connection0 IsNot Nothing Then Connection0.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' With arzExibe False the count is forced to 1, but no rows are added because the loop and
    ''' dialog run only when arzExibe is True. The table is therefore created empty and the function
    ''' returns False. With True, the user enters the number of payments, or cancels and gets False.
    ''' </summary>
    Private Function FrmDataset(ByVal arzExibe As Boolean) As Boolean
        Try

            If arzExibe = False Then
                ComCLS.RespostaInputBox = 1
            ElseIf ComCLS.TelaInputBoxPadrao("Quantos pagamentos?", "Varios Pagamentos", "2", 60) = False Then
                FrmDataset = False
                Exit Function
            End If

            dsMultiploPgto = New DataSet
            DataTABLE_Pedido = New DataTable

            dsMultiploPgto.Tables.Clear()

            DataTABLE_Pedido.TableName = "Pedido"
            ' These are the same five columns, in the same order, as in PreparaDatasetNFe: a
            ' DateTime due date, an unnamed String column, a Decimal value, and String document
            ' and history columns.
            FrmColuna(DataTABLE_Pedido, "Data Vencimento", 3)
            FrmColuna(DataTABLE_Pedido, "", 2)
            FrmColuna(DataTABLE_Pedido, "Valor", 1)
            FrmColuna(DataTABLE_Pedido, "Documento", 2)
            FrmColuna(DataTABLE_Pedido, "Histórico", 2)
            dsMultiploPgto.Tables.Add(DataTABLE_Pedido)

            Dim strVencimento As Date = Now

            Dim i As Integer
            If arzExibe = True Then
                For i = 1 To ComCLS.RespostaInputBox
                    ' Installment documents get letter suffixes starting at A, from Chr(64 + i).
                    ' The first due date is now, and each later one is 30 days after the previous
                    ' one. For note 123 with 3 payments the rows are 123/A, 123/B and 123/C, due
                    ' now, now+30 and now+60, each with value 0 and history "... parc. 1/3"
                    ' through "parc. 3/3". Counts above 26 move past Z to other characters.
                    FrmItemLista(strVencimento, FormataPreco(0), Me.txtNumeroNotaFiscal.Text & "/" & Chr(64 + i), "Ref. Pedido Compra: " & Me.txtPedido.Text & " parc. " & i & "/" & ComCLS.RespostaInputBox)
                    strVencimento = DateAdd(DateInterval.Day, 30, strVencimento)
                Next

                Dim frmVariosPagamentos As New FRM_Varios_Pagamentos
                ' The dialog always receives the note total as text. ArmazenaVerifica is set only
                ' when that total parses to more than zero.
                If C_dblCampo(txtTotalNota.Text) > 0 Then frmVariosPagamentos.ArmazenaVerifica = True
                frmVariosPagamentos.ArmazenaValor = txtTotalNota.Text
                frmVariosPagamentos.ShowDialog()
                frmVariosPagamentos.Dispose()
            End If

            If dsMultiploPgto.Tables(0).Rows.Count = 0 Then
                FrmDataset = False
                Exit Function
            End If

            If arzExibe = True Then DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)

            FrmDataset = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' arzExibe is the number of duplicate nodes to read. For each zero-based index i, it reads
    ''' that node's dVenc, vDup and nDup values from the XML file and adds one row. The history
    ''' numbers the installments from 1, so two duplicates give "parc. 1/2" and "parc. 2/2".
    ''' </summary>
    Private Function PreparaDatasetNFe(ByVal arzExibe As Integer, ByVal arqXML As String) As Boolean
        'Verificando se o XML possui dados de cobrança
        Dim strVencimento As Date
        Dim Documento As String
        Dim Valor As String
        Dim i As Integer
        Try

            dsMultiploPgto = New DataSet
            DataTABLE_Pedido = New DataTable

            dsMultiploPgto.Tables.Clear()

            DataTABLE_Pedido.TableName = "Pedido"
            FrmColuna(DataTABLE_Pedido, "Data Vencimento", 3)
            FrmColuna(DataTABLE_Pedido, "", 2)
            FrmColuna(DataTABLE_Pedido, "Valor", 1)
            FrmColuna(DataTABLE_Pedido, "Documento", 2)
            FrmColuna(DataTABLE_Pedido, "Histórico", 2)
            dsMultiploPgto.Tables.Add(DataTABLE_Pedido)

            ' Rows are added only for two or more duplicates. With 0 or 1 the table stays empty,
            ' so the function returns False and DtVencimentoVarios is left unbound.
            If arzExibe > 1 Then
                For i = 0 To arzExibe - 1
                    strVencimento = FormataCampo(ComCLS.ArqXmlLeNode(i, "", 0, "dup", "dVenc", "", arqXML, False), 4)
                    Valor = FormataCampo(ComCLS.ArqXmlLeNode(i, "", 0, "dup", "vDup", "", arqXML, False), 5)
                    Documento = ComCLS.ArqXmlLeNode(i, "", 0, "dup", "nDup", "", arqXML, False)
                    FrmItemLista(strVencimento, FormataPreco(Valor), Documento, "Ref. Pedido Compra: " & Me.txtPedido.Text & " parc. " & i + 1 & "/" & arzExibe)
                Next
            End If

            If dsMultiploPgto.Tables(0).Rows.Count = 0 Then
                PreparaDatasetNFe = False
                Exit Function
            End If

            If arzExibe > 1 Then DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)

            PreparaDatasetNFe = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Tipo 1 maps to Decimal, 2 to String and 3 to DateTime. Any other value leaves the DataColumn
    ''' default type, which is String. Adding a column whose name already exists throws; the message
    ''' is shown and the function returns False.
    ''' </summary>
    Private Function FrmColuna(ByVal dt As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Try
            Dim objcolumn As New DataColumn
            objcolumn.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    objcolumn.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    objcolumn.DataType = System.Type.GetType("System.String")
                Case 3
                    objcolumn.DataType = System.Type.GetType("System.DateTime")
            End Select
            dt.Columns.Add(objcolumn)
            FrmColuna = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Both lookups are bound to the tables the queries return, sorted by code. Any error is
    ''' ignored, and the repositories then keep whatever data source they already had.
    ''' </summary>
    Private Sub CarregaCodigosFiscais()
        Try

            'Carrega CFOP
            CFOPRepositorio.DataSource = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Código CFOP],[Nome CFOP] FROM [CFOP] (nolock) Order by [Código CFOP]", Config.TemWEB).Tables(0)

            'Carrega CST
            CSTRepositorio.DataSource = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Código CST],[Nome CST] FROM [CST] (nolock) Order by [Código CST]", Config.TemWEB).Tables(0)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both lists come from the same Estoque rows for the configured store, which is concatenated
    ''' into the SQL text. Codes are sorted by code and products by name, so each lookup lists the
    ''' same items in its own order.
    ''' </summary>
    Private Sub CarregaProdutos()
        Try

            ' Carrega lista Codigos
            CodigoRepositorio.DataSource = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Código Produto],[Nome Produto] FROM [Estoque] (nolock) Where Loja=" + ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja + " Order by [Código Produto]", Config.TemWEB).Tables(0)

            ' Carrega lista Produtos
            ProdutoRepositorio.DataSource = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Código Produto],[Nome Produto] FROM [Estoque] (nolock) Where Loja=" + ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja + " Order by [Nome Produto]", Config.TemWEB).Tables(0)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FrmClear re-enables RdTipoPedido, so while it is disabled an order is treated as in progress
    ''' and closing is refused.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If Me.RdTipoPedido.Enabled = False Then
                MsgBox("Encerre o pedido de compra antes de fechar a tela !", vbExclamation, Config.paf_nome)
                Exit Sub
            End If
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaGrade()
        Try
            Me.GridControl1.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to the no-order state: the order flags are reset, the button caption goes
    ''' back to "Iniciar Pedido", the product menu and its shortcut are turned off, and numeric
    ''' fields are set to zero while text fields are blanked.
    ''' </summary>
    Private Sub FrmClear()
        Try
            Entrada = False
            btnMenuOperacoesIniciarPedido.Caption = "Iniciar Pedido"
            btnMenuOperacoesProdutos.Enabled = False
            btnMenuOperacoesProdutos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
            PedidoIniciado = False
            chkBonificado.Checked = False
            txtFornecedor.ReadOnly = False

            EmBranco(txtDataPedido)
            EmBranco(txtNumeroPedidoEncomenda)
            EmBranco(txtLoja)
            EmBranco(txtCodigoLoja)
            RdTipoPedido.ResetText()
            ' Re-enabling RdTipoPedido is what lets FrmClose close the form again.
            RdTipoPedido.SelectedIndex = 0
            RdTipoPedido.Enabled = True

            EmZero(txtBaseICMS)
            EmZero(txtBaseICMSST)
            EmBranco(txtCNPJFornecedor)
            CampoFormata()
            EmBranco(txtCNPJTransportadora)
            CampoFormata2("")
            EmBranco(txtCodigoFornecedor)
            EmBranco(txtDataEmissao)
            EmBranco(txtDataEntrada)
            EmBranco(txtDataVencimento)
            EmBranco(txtEstadoFornecedor)
            EmBranco(txtEstadoTransportadora)
            EmBranco(txtFornecedor)
            EmBranco(txtInscricaoFornecedor)
            EmBranco(txtModeloNota)
            EmBranco(txtNumeroNotaFiscal)
            EmZero(txtAcrescimo)
            EmZero(txtDesconto)
            EmBranco(txtPedido)
            EmBranco(txtPlacaVeiculo)
            EmBranco(txtPlano1)
            EmBranco(txtPlano2)
            EmBranco(txtSerieNota)
            EmZero(txtTotalNota)
            EmZero(txtTotalProdutos)
            EmBranco(txtTransportadora)
            EmZero(txtValorFrete)
            EmZero(txtValorICMS)
            EmZero(txtValorICMSST)
            EmZero(txtValorICMSST)
            EmZero(txtValorIPI)
            EmZero(txtValorSeguro)
            EmBranco(txtChaveNFe)
            cbFreteporConta.SelectedIndex = 0
            ' The dataset is disposed but the variable keeps its reference. FrmDataset and
            ' PreparaDatasetNFe always build a new dataset before using it.
            If dsMultiploPgto IsNot Nothing Then dsMultiploPgto.Dispose()
            ' Goes back to the single due-date field. DtVencimentoVarios, which is shown only for
            ' multiple installments, is hidden.
            Me.txtDataVencimento.Visible = True
            Me.DtVencimentoVarios.Visible = False
            chkImpostoPorItem.Checked = False
            chkAcrescimoDescontoPorItem.Checked = False
            cbSituacao.SelectedValue = "00"
            ' The per-item totals are kept as strings and reset to "0", not to empty, so they
            ' still read as zero amounts.
            itemDesconto = "0"
            itemAcrescimo = "0"
            ItemIPI = "0"
            ItemQuantidade = "0"
            itemSeguro = "0"
            itemFrete = "0"
            ItemICMSST = "0"
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' While a document is being typed in, the menus for pending and delivered orders and their
    ''' shortcuts are disabled. The entry fields are enabled, but txtChaveNFe stays disabled so the
    ''' access key cannot be typed by hand. The freight and situation combos return to their first
    ''' item, and focus moves to the order-type choice.
    ''' </summary>
    Private Sub FrmDesbloqueia()
        Try
            btnMenuOperacoesPedidosEntregues.Enabled = False
            btnMenuOperacoesPedidosEntregues.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
            Me.btnMenuOperacoesPedidosPendentes.Enabled = False
            Me.btnMenuOperacoesPedidosPendentes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
            txtBaseICMS.Enabled = True
            txtBaseICMSST.Enabled = True
            txtBaseICMSST.Enabled = True
            txtCNPJFornecedor.Enabled = True
            txtCNPJTransportadora.Enabled = True
            txtCodigoFornecedor.Enabled = True
            txtDataEmissao.Enabled = True
            txtDataEntrada.Enabled = True
            txtDataVencimento.Enabled = True
            txtEstadoFornecedor.Enabled = True
            txtEstadoTransportadora.Enabled = True
            txtFornecedor.Enabled = True
            txtInscricaoFornecedor.Enabled = True
            txtModeloNota.Enabled = True
            txtNumeroNotaFiscal.Enabled = True
            txtAcrescimo.Enabled = True
            txtDesconto.Enabled = True
            txtPedido.Enabled = True
            txtPlacaVeiculo.Enabled = True
            txtPlano1.Enabled = True
            txtPlano2.Enabled = True
            txtSerieNota.Enabled = True
            txtTotalNota.Enabled = True
            txtTotalProdutos.Enabled = True
            txtChaveNFe.Enabled = False
            txtTransportadora.Enabled = True
            txtValorFrete.Enabled = True
            txtValorICMS.Enabled = True
            txtValorICMSST.Enabled = True
            txtValorICMSST.Enabled = True
            txtValorIPI.Enabled = True
            txtValorSeguro.Enabled = True
            chkBonificado.Enabled = True
            cbFreteporConta.Enabled = True
            cbFreteporConta.SelectedIndex = 0
            RdTipoPedido.Focus()
            cbSituacao.Enabled = True
            cbSituacao.SelectedValue = "00"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
