Imports TalraRel.FuncoesDados
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Compras_Seleciona_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs once. An edit opened from the purchase grid (arzEdicaoProduto) loads the row's product
    ''' and then shows the values the row holds.
    ''' </summary>
    Private Sub FRM_Compras_Seleciona_Produto_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If TelaAtivada Then Exit Sub
            TelaAtivada = True
            If Not arzEdicaoProduto Then Exit Sub

            txtCodigoProduto.Text = arzCodigoProduto
            If Not AnalisaEnterProduto(txtCodigoProduto) Then Exit Sub

            txtQtde.Text = arzQtd
            txtPrecoUn.Text = arzPrecoUn
            txtBaseICMS.Text = arzBaseCalculoICMS
            txtValorICMS.Text = arzValorICMS
            txtBaseICMSST.Text = arzBaseCalculoICMSST
            txtValorICMSST.Text = arzValorICMSST
            cb_CFOP.Text = arzCFOP
            If arzCSOSN_Entrada Then
                cb_CSOSN.Text = arzCST
            Else
                cb_CST.Text = arzCST
            End If
            txtICMS.Text = arzICMS
            cb_Tributo.Text = arzTRIBUTO
            txtIPI.Text = arzIPI
            txtValorAcrescimo.Text = arzAcrescimo
            txtValorDesconto.Text = arzDesconto
            ' The total goes last: the surcharge and discount boxes recompute it as they change.
            txtValor.Text = arzValor

            cbTipoCalculoPis.SelectedItem = arzTipoCalculoPis
            txtCstPis.Text = arzCstPis
            txtAliqPerPis.Text = arzAliqPerPis
            txtAliqValorPis.Text = arzAliqValorPis
            txtBaseCalcPis.Text = arzBaseCalcPis
            cbTipoCalcCofins.SelectedItem = arzTipoCalcCofins
            txtCstCofins.Text = arzCstCofins
            txtAliqPerCofins.Text = arzAliqPerCofins
            txtAliqValorCofins.Text = arzAliqValorCofins
            txtBaseCalcCofins.Text = arzBaseCalcCofins

            LimpaeFoco(txtQtde, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FRM_Compras_Seleciona_Produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds the item to the purchase open in FRM_Compras, or rewrites the grid row being edited and
    ''' closes. A new item clears the screen for the next one.
    ''' </summary>
    Private Sub AdicionaProduto()
        Try
            If Not AnalizeQuantidade() Then Exit Sub
            ' Only one of CST and CSOSN is chosen at a time (each clears the other).
            Dim csosn As Boolean = cb_CSOSN.SelectedIndex > 0
            Dim cst As String = If(csosn, cb_CSOSN.Text, cb_CST.Text)
            If arzEdicaoProduto Then
                If FRM_Compras.FrmItemGlobalProdutoEdit(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtUnCompra.Text, cb_CFOP.Text, cst, txtIPI.Text, txtICMS.Text, txtPrecoUn.Text, txtValor.Text, txtQtde.Text, cb_Tributo.Text,
                                                       txtBaseICMS.Text, txtValorICMS.Text, txtBaseICMSST.Text, txtValorICMSST.Text, TxtPlano1.Text, TxtPlano2.Text, arzLinhaGrid, txtFator.Text, txtValorAcrescimo.Text, txtValorDesconto.Text,
                                                       txtCstPis.Text, cbTipoCalculoPis.Text, txtAliqPerPis.Text, txtAliqValorPis.Text, txtBaseCalcPis.Text, txtCstCofins.Text, cbTipoCalcCofins.Text, txtAliqPerCofins.Text, txtAliqValorCofins.Text, txtBaseCalcCofins.Text) Then
                    FechaTela()
                End If
            ElseIf FRM_Compras.FrmItemGlobalProduto(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtUnCompra.Text, cb_CFOP.Text, cst, csosn, txtIPI.Text, txtICMS.Text, txtPrecoUn.Text, txtValor.Text, txtQtde.Text, cb_Tributo.Text,
                                                   txtBaseICMS.Text, txtValorICMS.Text, txtBaseICMSST.Text, txtValorICMSST.Text, TxtPlano1.Text, TxtPlano2.Text, txtFator.Text, txtValorAcrescimo.Text, txtValorDesconto.Text,
                                                   txtCstPis.Text, cbTipoCalculoPis.Text, txtAliqPerPis.Text, txtAliqValorPis.Text, txtBaseCalcPis.Text, txtCstCofins.Text, cbTipoCalcCofins.Text, txtAliqPerCofins.Text, txtAliqValorCofins.Text, txtBaseCalcCofins.Text) Then
                FrmErase()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAdicionar.Click
        AdicionaProduto()
    End Sub

    Private Sub btnMenuAddProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAddProduto.ItemClick
        AdicionaProduto()
    End Sub

    Private Sub btnMenuCardapio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCardapio.ItemClick
        AbreCardapio(sender)
    End Sub

    ''' <summary>
    ''' Unlocks the conversion factor and the purchase unit for a user with the "ALTERAR FATOR
    ''' PRODUTO" right (read at load).
    ''' </summary>
    Private Sub btnMenuAlterarFator_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAlterarFator.ItemClick
        Try
            If Not TemDireito Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            txtFator.ReadOnly = False
            txtUnCompra.ReadOnly = False
            LimpaeFoco(txtFator, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuLimpa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpa.ItemClick
        FrmErase()
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        FechaTela()
    End Sub

    Private Sub cb_CST_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_CST.SelectedIndexChanged
        ' The mirror of cb_CSOSN_SelectedIndexChanged: a real CST pick clears the CSOSN.
        If limpandoSelecao = False And cb_CSOSN.Items.Count > 0 And cb_CST.SelectedIndex > 0 Then
            limpandoSelecao = True
            cb_CSOSN.SelectedIndex = 0
            limpandoSelecao = False
        End If
    End Sub

    ''' <summary>
    ''' PERCENTUAL takes the rate in % on the item total, VALOR the rate in money per unit on the
    ''' quantity (the same bases txtQtde_TextChanged keeps); blank takes none.
    ''' </summary>
    Private Sub cbTipoCalculoPis_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoCalculoPis.SelectedIndexChanged
        txtAliqPerPis.Enabled = cbTipoCalculoPis.Text = "PERCENTUAL"
        txtAliqValorPis.Enabled = cbTipoCalculoPis.Text = "VALOR"
        If cbTipoCalculoPis.Text = "VALOR" Then txtBaseCalcPis.Text = txtQtde.Text
        If cbTipoCalculoPis.Text = "PERCENTUAL" Then txtBaseCalcPis.Text = txtValor.Text
    End Sub

    Private Sub cbTipoCalcCofins_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoCalcCofins.SelectedIndexChanged
        txtAliqPerCofins.Enabled = cbTipoCalcCofins.Text = "PERCENTUAL"
        txtAliqValorCofins.Enabled = cbTipoCalcCofins.Text = "VALOR"
        If cbTipoCalcCofins.Text = "VALOR" Then txtBaseCalcCofins.Text = txtQtde.Text
        If cbTipoCalcCofins.Text = "PERCENTUAL" Then txtBaseCalcCofins.Text = txtValor.Text
    End Sub

    Private Sub txtFator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFator.KeyDown
        Try
            ' After the factor comes the unit price, as after the quantity when the factor is locked.
            If e.KeyCode = Keys.Enter Then
                LimpaeFoco(txtPrecoUn, False)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtUnCompra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnCompra.KeyDown
        Try
            ' Space or F2 opens the unit list while the unit is unlocked; Enter goes on.
            If (e.KeyCode = Keys.Space Or e.KeyCode = Keys.F2) And Not txtUnCompra.ReadOnly Then
                AbreUnidade()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Enter Then
                Me.SelectNextControl(txtUnCompra, True, True, True, True)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CamposFiscais_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cb_CFOP.KeyDown, cb_CST.KeyDown, cb_CSOSN.KeyDown, cb_Tributo.KeyDown, cbTipoCalculoPis.KeyDown, txtCstPis.KeyDown, cbTipoCalcCofins.KeyDown, txtCstCofins.KeyDown
        Try
            ' Enter moves to the next field.
            If e.KeyCode = Keys.Enter Then
                Me.SelectNextControl(CType(sender, Control), True, True, True, True)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
