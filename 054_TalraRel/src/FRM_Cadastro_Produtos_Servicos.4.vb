' Prepares the product and service registration form when it opens. It picks which fiscal panels
' are shown, fills the item-type list, applies menu and licence switches, loads the product grid
' and, depending on stored configuration, locks fields. The Load handler calls FrmLoad and closes
' the form whenever it returns False. FrmLoad runs FrmLayout and GradePreenche, then calls
' FrmBloqueado or FrmBloqueadoE based on FuncoesDados.ComCLS.Retorno1 and Retorno2, which it reads
' after its CampoOptional call. The field linha is shared by FrmLoad and GradePreenche, and the
' arz* fields carry incoming purchase-note data.
Imports ClassesMisterChefNet.Configuracoes
Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ' controla abertura do form de nf entrada
    'persistir valores

    Private Sub FRM_Cadastro_Clientes_Revendas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'efectivo skin padrao
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        ' Exceptions reaching here are swallowed and the form stays open, but FrmLoad catches its
        ' own errors, shows them and returns False, so those cases still close the form.
        Try
            If Not FrmLoad() Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try

    End Sub

    '----------------------- Função para carregar o form ------------------------------
    Private Function FrmLoad() As Boolean
        ' Any exit that does not explicitly return True leaves this default False, including after
        ' an exception message, which makes the Load handler close the form.
        FrmLoad = False
        Try
            'controle de visualização para arquivos nfce
            'pis/cofins/ipi
            If Config.Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto = True Then

                ' With multiple PIS/COFINS per product, the simple groups are hidden and the grid
                ' groups shown; IPI only has a multiple group, so it is shown only in this mode.
                UcDadosFiscais1.grpPISSimples.Visible = False
                UcDadosFiscais1.grpCofinsSimples.Visible = False
                UcDadosFiscais1.grpPISMultiplos.Visible = True
                UcDadosFiscais1.grpCofinsMultiplos.Visible = True
                UcDadosFiscais1.grpIPIMultiplos.Visible = True

                ' Grid columns are not generated from the bound data, so only columns defined on
                ' the grids appear.
                UcDadosFiscais1.gcPIS.AutoGenerateColumns = False
                UcDadosFiscais1.gcCOFINS.AutoGenerateColumns = False
                UcDadosFiscais1.gcIPI.AutoGenerateColumns = False
            Else
                UcDadosFiscais1.grpPISSimples.Visible = True
                UcDadosFiscais1.grpCofinsSimples.Visible = True
                UcDadosFiscais1.grpPISMultiplos.Visible = False
                UcDadosFiscais1.grpCofinsMultiplos.Visible = False
                UcDadosFiscais1.grpIPIMultiplos.Visible = False
            End If
            ' The Finally block restores the cursor on every exit, including the early Returns
            ' below.
            Me.Cursor = Cursors.WaitCursor

            'cria/corrige
            '00-Mercadoria para Revenda
            '01-Matéria-Prima
            '02-Embalagem
            '03-Produto em Processo
            '04-Produto Acabado
            '05-Subproduto
            '06-Produto Intermediário
            '07-Material de Uso e Consumo
            '08-Ativo Imobilizado
            '09-Serviços
            '10-Outros insumos
            '99-Outras
            FuncoesDados.AjusteProduto()

            'lista para tipo produto servco
            Dim tipoitens As New ArrayList
            ' Codes are two-digit strings, so "00" and "09" keep their leading zero as the combo
            ' value.
            tipoitens.Add(New TipoItem("00", "00-Mercadoria para Revenda"))
            tipoitens.Add(New TipoItem("01", "01-Matéria-Prima"))
            tipoitens.Add(New TipoItem("02", "02-Embalagem"))
            tipoitens.Add(New TipoItem("03", "03-Produto em Processo"))
            tipoitens.Add(New TipoItem("04", "04-Produto Acabado"))
            tipoitens.Add(New TipoItem("05", "05-Subproduto"))
            tipoitens.Add(New TipoItem("06", "06-Produto Intermediário"))
            tipoitens.Add(New TipoItem("07", "07-Material de Uso e Consumo"))
            tipoitens.Add(New TipoItem("08", "08-Ativo Imobilizado"))
            tipoitens.Add(New TipoItem("09", "09-Serviços"))
            tipoitens.Add(New TipoItem("10", "10-Outros insumos"))
            tipoitens.Add(New TipoItem("99", "99-Outras"))

            'popula controle
            With UcDadosFiscais1.cbTipoItem
                ' DisplayMember and ValueMember are matched by name against TipoItem's public
                ' properties, so renaming getTipo or getId there breaks this binding without a
                ' compile error.
                .DataSource = tipoitens
                .DisplayMember = "getTipo"
                .ValueMember = "getId"
            End With
            'primeira linha
            UcDadosFiscais1.cbTipoItem.SelectedIndex = 0

            FrmErase()
            CorFundo()
            ' Cleared after FrmErase and CorFundo so the form starts outside a save operation.
            gravando = False

            panelCollapsed()

            ' Index 1 selects the second search option by default.
            cBoxPesquisa.SelectedIndex = 1
            If Not FrmLayout() Then
                Return False
            End If

            'Se o Config.TemWEB omite o botão restaurar
            If Config.TemWEB = False Then
                btRestaurar.Visible = True
            Else
                ' When TemWEB is true the load ends here as successful, skipping the grid,
                ' purchase-note prefill, sectors, suppliers, fiscal-text switch and every lock
                ' check below.
                Return True
            End If

            ' A False from GradePreenche means the grid query failed or threw, and the form
            ' closes.
            If Not GradePreenche() Then Return False

            ' Takes the first selected row handle into the shared linha and opens the record whose
            ' "Código Produto" display text that row shows.
            If GridView2.RowCount <> 0 Then
                linha = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(linha, "Código Produto"), False)
            End If

            'persiste valores para nota itens
            If arzNewRowNFe <> True Then
                ' Outside purchase-note entry, editing starts automatically only when the grid has
                ' no products.
                If GridView2.DataRowCount = 0 Then
                    ComecaUpdate(True)
                End If

            Else
                ' From purchase-note entry, editing always starts and the fields are prefilled in
                ' upper case; the sales unit copies the purchase unit, so "cx" becomes "CX" in
                ' both, and the supplier code is kept in Tag.
                ComecaUpdate(True)

                txtNomeProduto.Text = UCase(arzNomeProdutoNfe)
                txtFornecedor.Text = UCase(arzFornecedorNFe)
                txtFornecedor.Tag = UCase(arzCodFornecedorNFe)
                txtUnidadeCompra.Text = UCase(arzUnCompra)
                txtUnidadeVenda.Text = UCase(arzUnCompra)
            End If

            ' Sectors and suppliers are loaded after the prefill above.
            CarregaSetores()
            'fornecedores
            CarregaFornecedores()

            '-----------------------------------------------------------------
            If FuncoesDados.ComCLS.C_intCampo(Util.ConfigFile.Ler("Homologando", "PAF2.01", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = 1 Then
                ' The INI value is read with default "0"; only an integer 1 disables the fiscal
                ' text, any other value including a missing key leaves it enabled.
                UcDadosFiscais1.txtTextoFiscal.Enabled = False
            Else
                UcDadosFiscais1.txtTextoFiscal.Enabled = True
            End If
            '-----------------------------------------------------------------

            'aqui controla as configurações de liberação do produto
            '(Conexao, SqlComRet,Sair?,retIntTRUE?,columnPARA Function Execulte,  TEXTO p/ erro ,@TimeOut,Alerta?)
            If Not FuncoesDados.ComCLS.CampoOptional(Config.ConexaoMDB, "SELECT [Bloqueia Produto], [Bloqueia Especial] FROM [Configurações Controles]", False, True,
                                                     "Bloqueia Produto", "Bloqueia Especial") Then Return False

            ' If the CampoOptional call above returns False the load fails; user code 9999
            ' bypasses both locks and only focuses the code field.
            If Config.ConfigUsuarioCodigo = "9999" Then
                FuncoesDados.LimpaeFoco(txtCodigoProduto, False)
                Return True
            End If

            ' Retorno1 decides the full product lock and Retorno2 the add-on lock; both are
            ' checked independently, so both can apply.
            Select Case FuncoesDados.CBool2(FuncoesDados.ComCLS.Retorno1)

                Case True
                    FrmBloqueado()

            End Select

            Select Case FuncoesDados.CBool2(FuncoesDados.ComCLS.Retorno2)

                Case True
                    FrmBloqueadoE()

            End Select
            ' Both lock checks have run at this point, so focus goes to the product code field
            ' whether or not anything was locked.
            FuncoesDados.LimpaeFoco(txtCodigoProduto, False)
            Return True

        Catch ex As Exception
            ' After showing the error the function returns its default False.
            MsgBox(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' Returns True only when every switch was applied; on an exception it shows the message and
    ''' returns False, which FrmLoad treats as a failed load.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        FrmLayout = False

        Try

            '-----------------------------------------------------------------
            'promiização marketing
            If FuncoesDados.ComPromo() = True Then
                ' The promotion panel follows FuncoesDados.ComPromo.
                otlpnlPromocao.Visible = True
            Else
                otlpnlPromocao.Visible = False
            End If
            '-----------------------------------------------------------------


            'verifica se libera ou não licença
            'true licenciada Multilojas
            If FuncoesDados.Licenca_Multilojas = False Then
                ' Store-stock copying is available only with a multi-store licence.
                FuncoesDados.BloqueiaMenu(btnMenuCopiarEstoqueLoja)
            Else
                FuncoesDados.DesbloqueiaMenu(btnMenuCopiarEstoqueLoja, Shortcut.None)
            End If

            If Config.Config_MultiLojas_Nao_Importar_Preco_Venda Then
                ' The price-lock checkbox is editable only when multi-store import is configured
                ' not to bring sale prices.
                chkBloquearPreco.Enabled = True
            Else
                chkBloquearPreco.Enabled = False
            End If

            If Config.Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto = True Then
                ' These menus mirror the PIS/COFINS panel choice made in FrmLoad, using the same
                ' configuration flag.
                FuncoesDados.DesbloqueiaMenu(btnFinalizarVigenciaPIS_COFINS_IPI, Shortcut.None)
                FuncoesDados.DesbloqueiaMenu(btnImportarPIS_COFINS_IPI, Shortcut.None)
            Else
                FuncoesDados.BloqueiaMenu(btnFinalizarVigenciaPIS_COFINS_IPI)
                FuncoesDados.BloqueiaMenu(btnImportarPIS_COFINS_IPI)
            End If


            '-----------------------------------------------------------------


            Return True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Function

    ''' <summary>
    ''' With quick-search text it defers to FiltraGrade and returns True without touching focus;
    ''' otherwise it runs Produtos_Carrega_Grade for the configured store number and returns False
    ''' only if that load fails.
    ''' </summary>
    Private Function GradePreenche() As Boolean
        GradePreenche = False
        'carrega grade
        Try
            'Funçaão de filtragem automatica de itens
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            Else
                'colocado para atualizar a grade
                If FuncoesDados.GridLoadModulo(Config.ConexaoDados, GridControl2,
                      "Execute Produtos_Carrega_Grade " & _
                        FuncoesDados.C_numCampo(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB) Then
                    GradePreenche = True
                Else
                    Return False
                End If
            End If
            ' Both branches below exit with the True already set, so an empty grid is still a
            ' successful load.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            Else
                'COLOCA NO GRIF
                GridControl2.Visible = True
                GridControl2.Focus()
                Try
                    ' linha may not be a valid handle for the reloaded grid; the error is ignored
                    ' and focus stays where the grid puts it.
                    GridView2.FocusedRowHandle = linha
                Catch ex As Exception

                End Try
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Applied when the product lock is set: new and delete are disabled with their shortcuts
    ''' removed, and nearly all product fields become read-only.
    ''' </summary>
    Private Sub FrmBloqueado()
        Try
            'MENU
            btnMenuNovo.Enabled = False
            btnMenuNovo.ShortCut = Nothing
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Nothing
            'MENU

            'CODIGO
            txtCodigoProduto.Enabled = False
            txtNomeProduto.Enabled = False

            txtDescricaoProduto.Enabled = False
            'util clss reg para manobra
            If Util.Booleano.c_boolean(Util.ConfigFile.Ler("Estoque Bloqueio Ignorar", "PrecoCusto", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = False Then
                txtPrecoCompra.Enabled = False
                txtPrecoSaida.Enabled = False
            End If

            txtGrupo.Enabled = False

            txtSubgrupo.Enabled = False
            chkPesavel.Enabled = False

            chkProdutoComposto.Enabled = False

            chkProcessado.Enabled = False
            chkExibiComoAdicional.Enabled = False

            'ESTOQUE
            txtEstoque.Enabled = False

            txtEstoqueTotal.Enabled = False
            txtUnidadeVenda.Enabled = False

            txtFator.Enabled = False
            txtQuantidadeEstoque.Enabled = False

            txtUnidadeCompra.Enabled = False
            txtDataUltimaCompra.Enabled = False
            txtQuantidadeEncomendada.Enabled = False
            txtPeriodicidadeInventario.Enabled = False
            txtQuantidadeMaximaVenda.Enabled = False
            'ESTOQUE

            txtTeclaTerminal.Enabled = False
            txtPontosFidelidade.Enabled = False
            txtCreditosPromoter.Enabled = False
            ChkComplemento.Enabled = False
            ChkDescontoAutomatico.Enabled = False
            chkExigeObservacao.Enabled = False
            chkPermitirVendaFracionada.Enabled = False
            chkCobrarServico.Enabled = False
            chkCobrarConsumacao.Enabled = False

            chkImprimir_Boqueta.Enabled = False
            chkImprimirMonitor.Enabled = False
            chkImprimir_Ticket_1a1.Enabled = False
            chkContabilizarTicketMedio.Enabled = False

            txtSetor.Enabled = False
            txtReceita.Enabled = False
            txtValidade1.Enabled = False
            txtValidade2.Enabled = False
            txtTextoBotao.Enabled = False
            txtQuantidadeMaximaAdicionais.Enabled = False
            txtQuantidadeMinimaAdicionais.Enabled = False
            'cores
            ColorEdit1.Enabled = False

            ColorEdit2.Enabled = False

            ColorEdit3.Enabled = False

            txtOrdemSubgrupo.Enabled = False

            txtOrdemMaisVendido.Enabled = False

            chkMenorIdade.Enabled = False

            txtTextoPocket.Enabled = False


            txtPontoDesconto.Enabled = False

            chkNaoVendavel.Enabled = False


            txtDataAtualizacaoNaoExibirnoCardapio.Enabled = False

            chkAtualizacaoNaoExibirCardapio.Enabled = False

            txtLinhaWisr.Enabled = False

            txtCodigoExportacao.Enabled = False

            chkPermitirIdentificacao.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The special lock only disables the three add-on behaviour options, independent of the full
    ''' product lock.
    ''' </summary>
    Private Sub FrmBloqueadoE()
        Try

            chkAdicionalApenasCascata.Enabled = False

            chkApenasUmAdicional.Enabled = False

            chkNaoVenderAdicional.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
