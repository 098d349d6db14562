' Validates a product's fields and runs the cancel, save and delete actions of the product and
' service register form. Save trims and checks the code, fills empty fields with defaults,
' validates, asks for confirmation and writes the record. After a save or delete it either clears
' the form, when Config.TemWEB is set, or reloads the grid and reselects a row. Shared form state
' ties these steps together: the permission flags altera and deleta, gravando, and linha, which
' carries the grid row handle between reloading the grid and reselecting.
#Region "IMPORTAÇÕES"

Imports TalraRel.FuncoesDados
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports Util

#End Region

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIÁVEIS"

#End Region

#Region "CONTROLES"
#End Region


#Region "VALIDAÇÕES"

    ''' <summary>
    ''' Returns True only when every check passes; any failed check jumps to fim with False. For
    ''' 08:30 the pieces checked are 08, the colon and 30; 24:00 fails the 0 to 23 hour range and
    ''' 12:75 fails the 0 to 59 minute range. An exception shows its message and also returns False.
    ''' </summary>
    Private Function ValidaTime(Tempo As String) As Boolean

        Dim validate As Boolean = False

        Try
            If Not IsNumeric(Meio(Tempo, 1, 2)) Then
                validate = False
                GoTo fim
            End If

            If Not Meio(Tempo, 3, 1) = ":" Then
                validate = False
                GoTo fim
            End If

            If Not IsNumeric(Meio(Tempo, 4, 2)) Then
                validate = False
                GoTo fim
            End If

            If Numero.c_double(Meio(Tempo, 1, 2)) < 0 Or Numero.c_double(Meio(Tempo, 1, 2)) > 23 Then
                validate = False
                GoTo fim
            End If

            If Numero.c_double(Meio(Tempo, 4, 2)) < 0 Or Numero.c_double(Meio(Tempo, 4, 2)) > 59 Then
                validate = False
                GoTo fim
            End If

            validate = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

fim:
        Return validate
    End Function

    ''' <summary>
    ''' Fills empty fields with defaults and forces related fields to agree before validation. It
    ''' returns False only if an exception was raised and shown, and BotaoGravar then stops the
    ''' save.
    ''' </summary>
    Private Function PreencheCampoNulo() As Boolean
        Dim ret As Boolean = False
        Try

            ' The empty maximum sale quantity becomes 99999, and the factor becomes 1.
            If txtQuantidadeMaximaVenda.Text = "" Then : txtQuantidadeMaximaVenda.Text = "99999" : End If
            If txtPontosFidelidade.Text = "" Then : txtPontosFidelidade.Text = "0" : End If
            If txtPontoDesconto.Text = "" Then : txtPontoDesconto.Text = "0" : End If
            If txtCreditosPromoter.Text = "" Then : txtCreditosPromoter.Text = "0" : End If
            If txtEstoque.Text = "" Then : txtEstoque.Text = "0" : End If
            If txtFator.Text = "" Then : txtFator.Text = "1" : End If


            'If a Unidade de Compra for igual a Unidade de Venda o Fator deve ser Obrigatoriamente
            'igual 1'
            If txtUnidadeVenda.Text = txtUnidadeCompra.Text And txtFator.Text <> 1 Then
                ' These two rules run in order. Equal units force the factor to 1. A factor of 1
                ' with different units copies the sale unit into the purchase unit, so sale UN,
                ' purchase CX and factor 1 end as UN and UN. Factor text that is not numeric
                ' raises an exception here.
                txtFator.Text = 1
            End If

            If txtFator.Text = 1 And txtUnidadeVenda.Text <> txtUnidadeCompra.Text Then
                txtUnidadeCompra.Text = txtUnidadeVenda.Text
            End If

            If txtQuantidadeMinima.Text = "" Then : txtQuantidadeMinima.Text = "0" : End If

            If UcDadosFiscais1.txtImposto.Text = "" Then : UcDadosFiscais1.txtImposto.Text = "0" : End If

            ' A nonzero tax with a tribute index other than 1 or 4 is switched to index 1. The
            ' purchase tribute below gets the same treatment whenever the ICMS reduction is
            ' nonzero.
            If c_double(UcDadosFiscais1.txtImposto.Text) <> 0 And UcDadosFiscais1.cbTributo.SelectedIndex <> 1 And UcDadosFiscais1.cbTributo.SelectedIndex <> 4 Then
                UcDadosFiscais1.cbTributo.SelectedIndex = 1
            End If

            ' The fiscal text, button text and pocket text all fall back to the product name.
            If UcDadosFiscais1.txtTextoFiscal.Text = "" Then : UcDadosFiscais1.txtTextoFiscal.Text = txtNomeProduto.Text : End If

            If txtTextoBotao.Text = "" Then : txtTextoBotao.Text = txtNomeProduto.Text : End If

            If txtTextoPocket.Text = "" Then : txtTextoPocket.Text = txtNomeProduto.Text : End If

            If txtIPI.Text = "" Then : txtIPI.Text = FormataPreco(0) : End If

            If txtReducaoICMS.Text = "" Then : txtReducaoICMS.Text = FormataPreco(0) : End If

            If c_double(txtReducaoICMS.Text) <> 0 And cbTributoCompra.SelectedIndex <> 1 Then
                cbTributoCompra.SelectedIndex = 1
            End If


            'OrdemSubgrupo e Mais Vendidos
            If txtOrdemSubgrupo.Text.Trim = "" Then
                ' An empty subgroup order takes the value ComCLS.MaximaOrdemTouch returns for the
                ' subgroup in the current store.
                txtOrdemSubgrupo.Text = Numero.c_double(ComCLS.MaximaOrdemTouch(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, False, txtSubgrupo.Text, False))
            End If

            ' A best-seller order is assigned only when the box is checked and no order is set.
            ' Unchecking the box blanks the order, so no stale value is saved.
            If chkMaisVendido.Checked = True And txtOrdemMaisVendido.Text = "" Then
                txtOrdemMaisVendido.Text = Numero.c_double(ComCLS.MaximaOrdemTouch(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, True, "", False))
            End If

            If chkMaisVendido.Checked = False Then
                EmBranco(txtOrdemMaisVendido)
            End If

            ' Empty PIS and COFINS rates, both outgoing and incoming, default to zero formatted by
            ' FormataPreco.
            If UcDadosFiscais1.txtAliquotaPISPer.Text = "" Then : UcDadosFiscais1.txtAliquotaPISPer.Text = FormataPreco(0) : End If
            If UcDadosFiscais1.txtAliquotaPISValor.Text = "" Then : UcDadosFiscais1.txtAliquotaPISValor.Text = FormataPreco(0) : End If
            If UcDadosFiscais1.txtAliquotaCOFINSPer.Text = "" Then : UcDadosFiscais1.txtAliquotaCOFINSPer.Text = FormataPreco(0) : End If
            If UcDadosFiscais1.txtAliquotaCOFINSValor.Text = "" Then : UcDadosFiscais1.txtAliquotaCOFINSValor.Text = FormataPreco(0) : End If

            If txtAliquotaPISPerEntrada.Text = "" Then : txtAliquotaPISPerEntrada.Text = FormataPreco(0) : End If
            If txtAliquotaPISValorEntrada.Text = "" Then : txtAliquotaPISValorEntrada.Text = FormataPreco(0) : End If
            If txtAliquotaCOFINSPerEntrada.Text = "" Then : txtAliquotaCOFINSPerEntrada.Text = FormataPreco(0) : End If
            If txtAliquotaCOFINSValorEntrada.Text = "" Then : txtAliquotaCOFINSValorEntrada.Text = FormataPreco(0) : End If

            ret = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret

    End Function


#End Region

#Region "BOTÕES"

    ''' <summary>
    ''' Leaves edit mode and shows again the record selected in the grid. If the grid is empty it
    ''' only focuses the quick search box.
    ''' </summary>
    Private Sub BotaoCancela()

        Try

            BloquearDesbloqueiarPainelPisCofinsMultiplos(False)

            'LIMPA OS CAMPOS
            gravando = False 'deve ser antes obrigatoriamente para que o foco se mantenha no código...
            ToolBarEnabled()
            FrmErase()

            txtCodigoProduto.ReadOnly = True

            OutlookForncedor.Enabled = True

            If GridView2.RowCount = 0 Then
                LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If

            ' Reloads the selected row from its product code, replacing the values that FrmErase
            ' just cleared.
            linha = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(linha, "Código Produto"), False)
            LimpaeFoco(txtBuscaRapida, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the record was written and the form refreshed. Every early exit
    ''' returns False, and the Finally block runs on every path.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        Dim ret As Boolean = False
        Dim tamanho As Integer
        Try

            txtCodigoProduto.Text = txtCodigoProduto.Text.Trim

            If txtCodigoProduto.Text = "" Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo fim
            End If

            If altera = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo fim
            End If

            ' With barcode mode on, the code length must be 8, 12, 13 or 14. For example, 8 passes
            ' the first test, 13 passes the range, and 10 is rejected and focus returns to the
            ' code.
            If chkCodigoBarras.Checked = True Then
                tamanho = txtCodigoProduto.TextLength
                If tamanho <> 8 Then
                    If tamanho < 12 Or tamanho > 14 Then
                        MsgBox("Quantidade de Caracteres Inválida para Código de Barra" & Environment.NewLine &
                               "Utilize 8, 12, 13 ou 14 Caracteres quando estiver com a opção de Código de Barras Habilitado",
                               MsgBoxStyle.Information, "Atenção")
                        txtCodigoProduto.Focus()
                        GoTo fim
                    End If
                End If
            End If

            ' Defaults are filled before ValidaCampo, so validation sees the completed values.
            ' Formulario.evento runs only when filling succeeded.
            If Not PreencheCampoNulo() Then : Exit Function : Else : Formulario.evento() : End If
            If Not ValidaCampo() Then : Exit Function : End If

            'muda as ordens se mudar de subgrupo
            If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Subgrupo], [Ordem Touch], [Mais Vendidos], [Ordem Mais Vendidos] FROM [Estoque] WHERE [Código Produto] = " & C_numCampo(txtCodigoProduto.Text, False) & " AND [Loja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True, "Subgrupo", "Ordem Touch", "Mais Vendidos", "Ordem Mais Vendidos",
                                    "", "", "", "", "", "", "", "", "", "",
                                    "", "", "", "", "", "", "", "", "", "",
                                    "", "", "", "", "", "", "", "", "", "",
                                    "", "", "", "", "", "", "", "", "", "",
                                    "", "", "", "", "", "", "", "", "", "",
                                    "", "", "", "", "", "") Then
                ' Reads the stored subgroup and orders of this product in the current store.
                ' Retorno1 is compared with the subgroup on the form, and a changed subgroup gets
                ' a fresh order from MaximaOrdemTouch.
                If ComCLS.Retorno1 <> txtSubgrupo.Text Then
                    txtOrdemSubgrupo.Text = ComCLS.MaximaOrdemTouch(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, False, txtSubgrupo.Text, False)
                End If
            End If

            ' Answering No puts back the Previous order and best-seller values, undoing the
            ' defaults assigned above.
            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                txtOrdemSubgrupo.Text = PreviousOrdemSubgrupo
                chkMaisVendido.Checked = PreviousMaisVendido
                txtOrdemMaisVendido.Text = PreviousOrdemMaisVendido

                ret = False : GoTo fim
            End If

            ' The supplier and reference fields are cleared before CadastroUpdate runs.
            txtFornecedor.Tag = ""
            txtFornecedor.Text = ""
            txtCodigoReferencia.Text = ""

            If Not CadastroUpdate() Then
                ret = False
                GoTo fim
            End If
            OutlookForncedor.Enabled = True
            If Config.TemWEB Then
                FrmErase()
                GridControl2.DataSource = Nothing
                ret = True
                GoTo fim
            End If

            ' The focused handle is saved before GradePreenche reloads the grid, so the same
            ' position can be focused again.
            linha = GridView2.FocusedRowHandle

            If Not GradePreenche() Then : ret = False : GoTo fim : End If
            GridView2.FocusedRowHandle = linha

            Dim cod As String = GridView2.GetRowCellDisplayText(linha, "Código Produto")
            ' Selects first the code now at the restored row, then the code just saved, so the
            ' saved product ends up shown on the form.
            SelecionaRegistro(cod, False)
            SelecionaRegistro(txtCodigoProduto.Text, False)
            ret = True
            GoTo fim
        Catch ex As Exception
            MsgBox(ex.Message)
            GoTo fim
        Finally
            ' CST 49 or 99 turns the calculation type combos back on, whether the save succeeded,
            ' failed or was cancelled.
            If UcDadosFiscais1.txtCstPIS.Text = "49" Or UcDadosFiscais1.txtCstPIS.Text = "99" Then : UcDadosFiscais1.cbTipoCalculoPIS.Enabled = True : End If
            If UcDadosFiscais1.txtCstCOFINS.Text = "49" Or UcDadosFiscais1.txtCstCOFINS.Text = "99" Then : UcDadosFiscais1.cbTipoCalculoCOFINS.Enabled = True : End If
            If UcDadosFiscais1.txtCstPISMultiplos.Text = "49" Or UcDadosFiscais1.txtCstPISMultiplos.Text = "99" Then : UcDadosFiscais1.cbTipoCalculoPISMultiplos.Enabled = True : End If
            If UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "49" Or UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "99" Then : UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Enabled = True : End If
        End Try
fim:
        Return ret
    End Function

    ''' <summary>
    ''' Deletes the product in the current store, with optional replication to other stores. It
    ''' returns True only after the delete and the refresh both finish.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim ret As Boolean = False
        Try
            If txtCodigoProduto.Text = "" Then
                MsgBox("Nenhum produto selecionado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo fim
            End If

            If deleta = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo fim
            End If

            ' A product with movements is not deleted in this store. With a multi-store license,
            ' ReplicarDeletePorLojas may still run, depending on the replication setting and the
            ' Escolhe Loja ini value read with default 0.
            If ProdutoComMovimentacao(txtCodigoProduto.Text, "") Then
                MsgBox("Exclusão não efetuada na loja atual, pois há movimentações para este produto!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)

                If Licenca_Multilojas Then
                    Dim MultilojasEscolheLoja As Boolean = False

                    If ReadConfig("Produto", "Escolhe Loja", "0", "C:\ms\dravedex\dravedex.ini") = "1" Then : MultilojasEscolheLoja = True : End If
                    If Config.Config_MultiLojas_ReplicarCadastro And MultilojasEscolheLoja Or Config.Config_MultiLojas_ReplicarCadastro Then : ReplicarDeletePorLojas()
                    End If
                End If
                GoTo fim
            End If

            ' The box shows Yes/No with a question icon and makes No the default button, so Enter
            ' does not delete.
            If MsgBox("Deseja excluir o produto de código: " & txtCodigoProduto.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = vbNo Then : ret = False : GoTo fim : End If

            ' The stored procedure receives the product code and the store number. A failure
            ' leaves the grid and form as they were.
            If Not ComCLS.DeletaRegistro(ConexaoFuncoesDados, "Execute Produtos_Delete_Registro " & Numero.banco(Me.txtCodigoProduto.Text, False) & "," & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB) Then : GoTo fim : End If

            If Licenca_Multilojas Then
                Dim MultilojasEscolheLoja As Boolean = False

                If ReadConfig("Produto", "Escolhe Loja", "0", "C:\ms\dravedex\dravedex.ini") = "1" Then : MultilojasEscolheLoja = True : End If
                If Config.Config_MultiLojas_ReplicarCadastro And MultilojasEscolheLoja Or Config.Config_MultiLojas_ReplicarCadastro Then : ReplicarDeletePorLojas()
                End If
            End If

            ' The market data for the product is deleted only after the main delete has succeeded.
            If Not ComCLS.ProdutoMarketDelete(Config.ConexaoDados, txtCodigoProduto.Text, ClasseFuncoesGerais.ConfigLoja, Config.TemWEB) Then : GoTo fim : End If

            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
                FrmErase()
                ret = True
                GoTo fim
            End If

            linha = GridView2.FocusedRowHandle

            If Not GradePreenche() Then : ret = False : GoTo fim : End If

            Dim text As String

            ' After the reload the same handle points to the next product. If the deleted row was
            ' the last one, that handle is now empty and the new last row is used instead;
            ' deleting row 4 of 5 selects handle 3. An empty grid clears the form.
            If GridView2.RowCount = 0 Then : FrmErase()
            Else
                text = GridView2.GetRowCellDisplayText(linha, "Código Produto")
                If text = "" Then
                    linha = GridView2.RowCount - 1
                    text = GridView2.GetRowCellDisplayText(linha, "Código Produto")
                    GridView2.FocusedRowHandle = linha
                End If

                SelecionaRegistro(text, False)
            End If

            'Foco na busca rapida
            txtBuscaRapida.Focus()
            ret = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
fim:
        Return ret
    End Function

#End Region

End Class
