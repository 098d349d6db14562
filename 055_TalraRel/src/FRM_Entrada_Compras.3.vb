' Purchase-entry form that loads and edits supplier purchase orders and builds their installment
' tables. On load, FrmLoad sets the error context, hides the store fields when there is no
' multi-store licence, clears the grid and fields, locks the entry fields and loads the CFOP/CST
' lookups. FrmBloqueia and FrmDesbloqueia are mirror images: the locked state enables the F7/F9
' order searches, and the unlocked state disables them while fields are editable. FrmDataset
' (typed count) or PreparaDatasetNFe (NF-e XML duplicates) each rebuild the shared
' dsMultiploPgto/DataTABLE_Pedido installment table and bind it to DtVencimentoVarios. Supplier
' and order choices come back through UsarCLS.Retorno* fields and ArmazenaCodigoCardapio, which
' are cleared before each chooser opens.
Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception here is swallowed. The form closes only when FrmLoad returns False, which
    ''' includes the case where FrmLoad caught its own error and already showed a message.
    ''' </summary>
    Private Sub FRM_Entrada_Compras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not FrmLoad() Then
                Me.Close()
            End If
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every setup step ran without throwing. FrmOpen is set True in the
    ''' Finally block, so it is True even after a failed load.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Dim rs As Boolean = False
        Try
            ' Set first so that any error raised by the later steps is reported under this form
            ' and program.
            UsarCLS.FormularioProgramaErro = "Entrada de Compras"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            If Licenca_Multilojas = False Then
                txtLoja.Visible = False
                txtCodigoLoja.Visible = False
                lblLoja.Visible = False
            End If

            ConfiguraMenusNFE()
            LimpaGrade()

            ' FrmClear runs before FrmBloqueia, so the form starts with empty fields that are also
            ' disabled until an order is started.
            FrmClear()
            FrmBloqueia()
            CarregaCodigosFiscais()
            rs = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        Finally
            FrmOpen = True
        End Try
        Return rs
    End Function

    ''' <summary>
    ''' Rebuilds the installment table and returns True only when it ends with at least one row.
    ''' When arzExibe is False, no prompt is shown, the count is fixed at 1 and no rows are added
    ''' here, so the row-count check returns False.
    ''' </summary>
    Private Function FrmDataset(ByVal arzExibe As Boolean) As Boolean
        Dim rs As Boolean = False

        Try
            If arzExibe = False Then
                UsarCLS.RespostaInputBox = 1
            Else
                ' A cancelled prompt returns before dsMultiploPgto is replaced, so the previous
                ' installment table stays in place.
                If UsarCLS.TelaInputBoxPadrao("Quantos pagamentos?", "Varios Pagamentos", "2", 60) = False Then
                    Return False
                End If
            End If

            ' A new DataSet and DataTable are created on every call, so the Clear on the fresh
            ' DataSet has nothing to remove.
            dsMultiploPgto = New DataSet
            DataTABLE_Pedido = New DataTable

            dsMultiploPgto.Tables.Clear()
            DataTABLE_Pedido.TableName = "Pedido"

            ' Tipo codes used by FrmColuna: 3 is DateTime, 2 is String and 1 is Decimal. The
            ' second column is given an empty name.
            FrmColuna(DataTABLE_Pedido, "Data Vencimento", 3)
            FrmColuna(DataTABLE_Pedido, "", 2)
            FrmColuna(DataTABLE_Pedido, "Valor", 1)
            FrmColuna(DataTABLE_Pedido, "Documento", 2)
            FrmColuna(DataTABLE_Pedido, "Histórico", 2)

            dsMultiploPgto.Tables.Add(DataTABLE_Pedido)

            Dim aData As DateTime
            aData = Now
            If arzExibe = True Then
                ' Example: an answer of 3 and note number 1234 give rows dated now, now+30 and
                ' now+60 days, all valued at zero. Their documents are 1234/A, 1234/B and 1234/C,
                ' because Chr(64+1) is "A". Their histories end "parc. 1/3", "parc. 2/3" and
                ' "parc. 3/3". Above 26 installments the suffix runs past "Z" into punctuation
                ' characters.
                For Ct As Integer = 1 To CInt(UsarCLS.RespostaInputBox)
                    FrmItemLista(CStr(aData), FormataPreco(CStr(0)), txtNumeroNotaFiscal.Text & "/" & Chr(64 + Ct), "Ref. Pedido Compra: " & txtPedido.Text & " parc. " & Ct & "/" & UsarCLS.RespostaInputBox)
                    aData = DateAdd(DateInterval.Day, 30, aData)
                Next

                ' The dialog is given the note total and is shown modally after the rows are
                ' filled. ArmazenaVerifica is set only when that total is above zero.
                Dim tela As New FRM_Varios_Pagamentos
                If C_dblCampo(txtTotalNota.Text) > 0 Then
                    tela.ArmazenaVerifica = True
                End If
                tela.ArmazenaValor = txtTotalNota.Text
                tela.ShowDialog()
                tela.Dispose()
            End If
            If dsMultiploPgto.Tables(0).Rows.Count = 0 Then
                Return False
            End If
            ' The due-date lookup is rebound only in multi-payment mode; otherwise it keeps
            ' whatever source it had before.
            If arzExibe = True Then
                DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)
            End If
            rs = True
        Catch Erro As Exception
            MsgBox(Erro.Message)
        End Try
        Return rs
    End Function

    ''' <summary>
    ''' arzExibe is the number of "dup" nodes to read from the XML. Only values above 1 produce
    ''' rows, so 0 or 1 leaves the table empty and the method returns False. A date that CDate
    ''' cannot convert jumps to the Catch block, shows a message and returns False.
    ''' </summary>
    Private Function PreparaDatasetNFe(ByVal arzExibe As Integer, ByVal arqXML As String) As Boolean
        Dim rs As Boolean = False

        Try
            Dim aData As DateTime
            Dim aVlr, aParc As String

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

            If arzExibe > 1 Then ' duplicata
                ' Ct is a 0-based node index, while the history uses Ct+1. With two duplicates the
                ' histories are "parc. 1/2" and "parc. 2/2". The document column takes nDup
                ' unformatted, whereas dVenc and vDup go through FormataCampo with codes 4 and 5.
                For Ct As Integer = 0 To arzExibe - 1
                    aData = CDate(FormataCampo(UsarCLS.ArqXmlLeNode(Ct, "", 0, "dup", "dVenc", "", arqXML), 4))
                    aVlr = FormataCampo(UsarCLS.ArqXmlLeNode(Ct, "", 0, "dup", "vDup", "", arqXML), 5)
                    aParc = UsarCLS.ArqXmlLeNode(Ct, "", 0, "dup", "nDup", "", arqXML)
                    FrmItemLista(CStr(aData), FormataPreco(aVlr), aParc, "Ref. Pedido Compra: " & txtPedido.Text & " parc. " & Ct + 1 & "/" & arzExibe)
                Next
            End If

            If dsMultiploPgto.Tables(0).Rows.Count = 0 Then
                Return False
            End If
            If arzExibe > 1 Then
                DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)
            End If
            rs = True
        Catch Erro As Exception
            MsgBox(Erro.Message)
        End Try
        Return rs
    End Function

    ''' <summary>
    ''' Adds one typed column to dt. Any Tipo other than 1, 2 or 3 leaves the DataColumn's default
    ''' String type. A duplicate column name makes Add throw, which is reported by message box and
    ''' returns False.
    ''' </summary>
    Private Function FrmColuna(ByVal dt As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Dim rs As Boolean = False
        Try
            Dim tipodecampo As New DataColumn
            tipodecampo.ColumnName = Coluna

            Select Case Tipo
                Case Is = 1 ' Numérico
                    tipodecampo.DataType = System.Type.GetType("System.Decimal")
                Case Is = 2 ' Caracter
                    tipodecampo.DataType = System.Type.GetType("System.String")
                Case Is = 3 ' Data
                    tipodecampo.DataType = System.Type.GetType("System.DateTime")
            End Select
            dt.Columns.Add(tipodecampo)
            rs = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
        Return rs
    End Function

    ''' <summary>
    ''' Fills the CFOP and CST lookup repositories, each sorted by its code. Any failure is silently
    ''' ignored and leaves the lookups unbound.
    ''' </summary>
    Private Sub CarregaCodigosFiscais()
        Try
            CFOPRepositorio.DataSource = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código CFOP],[Nome CFOP] FROM [CFOP] Order by [Código CFOP]", UsarCLS.TemWEB).Tables(0)

            CSTRepositorio.DataSource = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código CST],[Nome CST] FROM [CST] Order by [Código CST]", UsarCLS.TemWEB).Tables(0)

        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the same product list of the configured store twice: once ordered by code for the code
    ''' lookup and once by name for the name lookup, so each dropdown lists rows in its own order.
    ''' ConfigLoja is concatenated straight into the SQL text.
    ''' </summary>
    Private Sub CarregaProdutos()
        Try
            CodigoRepositorio.DataSource = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código Produto],[Nome Produto] FROM [Estoque] Where Loja=" & UsarCLS.ConfigLoja & " Order by [Código Produto]", UsarCLS.TemWEB).Tables(0)

            ProdutoRepositorio.DataSource = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código Produto],[Nome Produto] FROM [Estoque] Where Loja=" & UsarCLS.ConfigLoja & " Order by [Nome Produto]", UsarCLS.TemWEB).Tables(0)

        Catch Ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch Ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' RdTipoPedido is disabled while an order is open, and FrmClear re-enables it. Closing is
    ''' refused in that state, so the form can only close once the order has been ended.
    ''' </summary>
    Private Sub FrmClose()
        Try

            If RdTipoPedido.Enabled = False Then
                MsgBox("Encerre o pedido de compra antes de fechar a tela !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            Me.Close()

        Catch Ex As Exception
        End Try
    End Sub

    Private Sub LimpaGrade()
        Try

            GridControl1.DataSource = Nothing

        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to its no-order state. Flags, menu text and fields are reset, and
    ''' RdTipoPedido is re-enabled, which FrmClose relies on to allow closing.
    ''' </summary>
    Private Sub FrmClear()
        Try

            Entrada = False        'Entramos ou nao em uma comanda
            PbMenuOperacoesIniciarPedido.Text = "Iniciar Pedido"
            PbMenuOperacoesProdutos.Enabled = False
            PbMenuOperacoesProdutos.Shortcut = Shortcut.None

            PedidoIniciado = False

            chkBonificado.Checked = False

            txtFornecedor.ReadOnly = False

            ' EmBranco empties text fields and EmZero resets the numeric fields. CampoFormata and
            ' CampoFormata2 are called right after the two CNPJ fields are cleared.
            EmBranco(txtDataPedido)
            EmBranco(txtNumeroPedidoEncomenda)
            EmBranco(txtLoja)
            EmBranco(txtCodigoLoja)

            RdTipoPedido.ResetText()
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

            cbFreteporConta.SelectedIndex = 0

            ' The old installment DataSet is disposed but the field still refers to it; FrmDataset
            ' or PreparaDatasetNFe must create a new one before it is used again.
            If dsMultiploPgto Is Nothing = False Then
                dsMultiploPgto.Dispose()
            End If

            ' Single-date entry is shown and the multi-installment date lookup is hidden; only one
            ' of the pair is visible at a time.
            txtDataVencimento.Visible = True
            DtVencimentoVarios.Visible = False
            chkImpostoPorItem.Checked = False
            chkAcrescimoDescontoPorItem.Checked = False

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlocks the entry fields for editing. It also disables the F7/F9 search menus and removes
    ''' their shortcuts, so no order search can start while an order is being edited.
    ''' </summary>
    Private Sub FrmDesbloqueia()
        Try

            PbMenuOperacoesPedidosEntregues.Enabled = False
            PbMenuOperacoesPedidosEntregues.Shortcut = Shortcut.None
            PbMenuOperacoesPedidosPendentes.Enabled = False
            PbMenuOperacoesPedidosPendentes.Shortcut = Shortcut.None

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

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Locks all entry fields and re-enables the searches, with F7 for pending orders and F9 for
    ''' delivered ones. As in FrmDesbloqueia, the freight combo is reset to its first entry and
    ''' focus goes to the order type.
    ''' </summary>
    Private Sub FrmBloqueia()
        Try

            PbMenuOperacoesPedidosPendentes.Enabled = True
            PbMenuOperacoesPedidosPendentes.Shortcut = Shortcut.F7
            PbMenuOperacoesPedidosEntregues.Enabled = True
            PbMenuOperacoesPedidosEntregues.Shortcut = Shortcut.F9

            txtBaseICMS.Enabled = False
            txtBaseICMSST.Enabled = False
            txtBaseICMSST.Enabled = False
            txtCNPJFornecedor.Enabled = False
            txtCNPJTransportadora.Enabled = False
            txtCodigoFornecedor.Enabled = False
            txtDataEmissao.Enabled = False
            txtDataEntrada.Enabled = False
            txtDataVencimento.Enabled = False
            txtEstadoFornecedor.Enabled = False
            txtEstadoTransportadora.Enabled = False
            txtFornecedor.Enabled = False
            txtInscricaoFornecedor.Enabled = False
            txtModeloNota.Enabled = False
            txtNumeroNotaFiscal.Enabled = False
            txtAcrescimo.Enabled = False
            txtDesconto.Enabled = False
            txtPedido.Enabled = False
            txtPlacaVeiculo.Enabled = False
            txtPlano1.Enabled = False
            txtPlano2.Enabled = False
            txtSerieNota.Enabled = False
            txtTotalNota.Enabled = False
            txtTotalProdutos.Enabled = False
            txtTransportadora.Enabled = False
            txtValorFrete.Enabled = False
            txtValorICMS.Enabled = False
            txtValorICMSST.Enabled = False
            txtValorICMSST.Enabled = False
            txtValorIPI.Enabled = False
            txtValorSeguro.Enabled = False
            chkBonificado.Enabled = False
            cbFreteporConta.Enabled = False

            cbFreteporConta.SelectedIndex = 0

            RdTipoPedido.Focus()

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    Private Sub PbMenuOperacoesPedidosPendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesPedidosPendentes.Click
        Try
            FrmPendentge()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refuses to search while GridView2 holds item rows. ArmazenaCodigoCardapio is blanked before
    ''' the list opens, so a blank value afterwards means no order was picked and the method stops.
    ''' Otherwise the order type is reset to its first option and FrmPedido(False) loads the chosen
    ''' order.
    ''' </summary>
    Private Sub FrmPendentge()
        Try

            If GridView2.DataRowCount <= 0 Then
                ArmazenaCodigoCardapio = Nullo
            Else
                MsgBox("Cancele ou finalize o pedido antes de iniciar uma pesquisa !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            Dim Tela As New FRM_Lista_Pedidos_Compras
            Tela.RdEntregues.Checked = False
            Tela.RdEntregues.Enabled = False
            Tela.RdPendentes.Checked = True
            Tela.RdPendentes.Enabled = True
            Tela.btFiltrar.Enabled = False
            Tela.txtBuscaRapida.Enabled = False
            Tela.cbPesquisa.Enabled = False
            Tela.ShowDialog()

            If SeVazio(ArmazenaCodigoCardapio) = True Then
                RdTipoPedido.Focus()
                Exit Sub
            End If

            RdTipoPedido.SelectedIndex = 0

            FrmPedido(False)

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    Private Sub PbMenuOperacoesPedidosEntregues_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesPedidosEntregues.Click
        Try
            FrmEntregues()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same guard against open item rows, but opens the list on delivered orders with
    ''' filtering enabled. Nothing is read back after the dialog closes.
    ''' </summary>
    Private Sub FrmEntregues()
        Try

            If GridView2.DataRowCount > 0 Then
                MsgBox("Cancele ou finalize o pedido antes de iniciar uma pesquisa !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            Dim Tela As New FRM_Lista_Pedidos_Compras
            Tela.RdEntregues.Checked = True
            Tela.RdEntregues.Enabled = True
            Tela.RdPendentes.Checked = False
            Tela.RdPendentes.Enabled = False
            Tela.btFiltrar.Enabled = True
            Tela.txtBuscaRapida.Enabled = True
            Tela.cbPesquisa.Enabled = True
            Tela.ShowDialog()

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Enter on an empty supplier field, or F2 at any time, opens the supplier chooser. Backspace
    ''' and Delete clear the supplier through ForncedorCancela. In every case e.Handled stays False,
    ''' so the key still reaches the editor.
    ''' </summary>
    Private Sub txtFornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtFornecedor.Text = "" Then
                FornecedorSelect()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F2 Then
                FornecedorSelect()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                ForncedorCancela()
                e.Handled = False
                Exit Sub
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Retorno2 to Retorno7 are cleared first so that a chooser closed without a pick cannot leave
    ''' values from an earlier pick. The results then map as follows: Retorno2 is the code, 3 the
    ''' CNPJ, 4 the inscription, 5 the state, and 6 and 7 the two plans.
    ''' </summary>
    Private Sub FornecedorSelect()
        Try
            UsarCLS.Retorno2 = ""
            UsarCLS.Retorno3 = ""
            UsarCLS.Retorno4 = ""
            UsarCLS.Retorno5 = ""
            UsarCLS.Retorno6 = ""
            UsarCLS.Retorno7 = ""
            TelaEscolheItem("Fornecedor", txtFornecedor, "")
            txtCodigoFornecedor.Text = UsarCLS.Retorno2
            txtInscricaoFornecedor.Text = UsarCLS.Retorno4
            CampoFormata()
            txtCNPJFornecedor.Text = UsarCLS.Retorno3
            txtEstadoFornecedor.Text = UsarCLS.Retorno5

            ' A plan is filled from the supplier only when its field is still blank, so a plan
            ' already entered by the user is kept.
            If txtPlano1.Text = Nullo Then
                txtPlano1.Text = UsarCLS.Retorno6
            End If

            If txtPlano2.Text = Nullo Then
                txtPlano2.Text = UsarCLS.Retorno7
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

End Class
