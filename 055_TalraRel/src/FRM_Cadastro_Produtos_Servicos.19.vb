' Copies the current store's product catalogue into other stores of a multi-store install.
' CopyEstoque first reads the source store's products, groups, compositions, add-ons and marketing
' rows. Then, for each selected store, it deletes that store's rows table by table and inserts the
' source rows again under the target store code. Prompts decide which stores are overwritten and
' whether compositions and add-ons are included, while groups and marketing rows are replaced for
' every confirmed store. The progress form FRM_pBar is reset for each table and updated after each
' inserted row, and the Finally block restores this form on every exit. The loop reads
' LojasEscolhidas right after TelaEscolheLoja returns True, so the two calls must stay in that
' order.
Imports Util.Texto
Imports Util.Data
Imports Util.Numero
Imports System.Data.OleDb
Imports ClassesSelleRioNet
Imports TalraRel.FuncoesDados
Imports System.Math
Imports System.Web
Imports System.Drawing.Imaging
Imports System.Drawing.Bitmap
Imports System.Drawing.Graphics
Imports System.Drawing
Imports Stimulsoft.Report.Dictionary
Imports Stimulsoft.Report
Imports Stimulsoft.Base.Drawing
Imports System.Windows.Forms

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Métodos Públicos e Privados "

    ''' <summary>
    ''' Copies the current store's catalogue (ConfigLoja) to every store picked in the selection
    ''' screen. It returns True only when the license is multi-store and the store loop runs to the
    ''' end. A cancelled prompt, a failed query or insert, an empty source catalogue or an exception
    ''' all return False. The Finally block re-enables the form and resets the cursor on every path.
    ''' </summary>
    Private Function CopyEstoque() As Boolean
        ' Set as soon as one target store's product table has been cleared. The closing success
        ' message depends on it, so a user who declines every store sees no message.
        Dim TeveCopia As Boolean = False

        ' These hold one source product row at a time. They are refilled on every row and for
        ' every target store.
        Dim Codigo, s_ProdutoServico, QtdeMinima, Unidade, grupo, SubGrupo, PrecoVenda, PrecoCompra, fornecedor, Impressora As String
        ' Prices, quantities, points and similar numeric columns are carried as String here. Their
        ' values reach the insert routines as text made by implicit conversion from the row's
        ' Object values, not as numbers.
        Dim DivididoPor, Unidade_Compra, tecla, Imposto, CodRef, Pontos_str, TributoVenda, Setor, Validade1, Validade2, Receita, Credito As String
        Dim QtdeVenda, Descricao_Produto, Margem_Lucro, Texto_Fiscal, Texto_Botao_Touch, Botao_Touch_Cor_1, Botao_Touch_Cor_2, Botao_Touch_Cor_3 As String
        Dim CFOP, CST, IPI, Reducao_ICMS_str, TributoCompra, TempoAdicionalEntrega, Medidor_Fluxo_Digitot, Codigo_Happy_Hour, Texto_Botao_Pocket, Pontos_Para_Troca As String
        Dim AtualizaPreco_str, Novo_Preco, IAT_str, IPPT_str, DataAtualizacao_Nao_Exibir_no_Cardapio, Ordem_Touch, OrdemMaisVendidos, Periodicidade_Inventario As String
        Dim PlanoDeContas, PlanoDeContasNome2, PromoDataInicio, PromoDataFim, PromoHoraInicio, PromoHoraFim, PromoPreco, codigo_ncm, linha_wisr As String
        ' The Boolean holders take the column value through implicit conversion, and most of them
        ' fall back to False when the column is null.
        Dim bProdutoComposto, bNaoExibirNoCardapio, bpesavel, bproduto, Auditoria, cobrativasout, cobrarcouvert, bVenda_Fracionada, b_imprimir_boqueta, b_Ticket11 As Boolean
        Dim bcomplemento, bdesctauto, ExigeObs_str, estoque_online, Inventario_no_Fechamento, Integracao_Digitot, Integracao_Chopp_Control, Produto_Happy_Hour As Boolean
        Dim Abate_Produto_Happy_Hour, MenorDeIdade, bloqueiapreco_str, AtualizacaoNaoExibirCardapio, MaisVendidos, ImprimirMonitor, ControleInterno_str As Boolean
        Dim PromoHabilitada, PromoDomingo, PromoSegunda, PromoTerca, PromoQuarta, PromoQuinta, PromoSexta, PromoSabado, PromoPercentual, VenderApenasPromo As Boolean
        Dim ExibeEscolhas, ExibeAdicionalCascata, UnicoAdicional, bNaoVenderEscolhas, contabilizar_ticket_medio As Boolean
        Dim QuantidadeMaximaAdicionais As Integer

        ' Everything from the license check onward sits inside this Try. Exceptions from the
        ' prompts, the reads, the deletes and each insert all land in the single Catch below.
        Try


            '============================================================================
            'verificar se a licença é multilojas
            If Licenca_Multilojas() Then

                '============================================================================
                'ESCOLHER AS LOJAS PARA COPIAR OS PRODUTOS
                If Not TelaEscolheLoja("WHERE [Código Loja] <> " & UsarCLS.ConfigLoja, False) Then Return False
                '============================================================================

                If MsgBox("Criar estoque para as lojas selecionadas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = vbNo Then Return False

                '============================================================================
                'configurações de cópia
                Dim vSimNAo As String
                ' Cancel here ends the whole copy before any table is changed. No only skips
                ' compositions.
                Dim CopiaComposição As Boolean = False
                ' MsgBox returns a MsgBoxResult, and CStr turns it into its numeric text. The
                ' comparisons with vbCancel and vbYes then convert that text back to a number, so
                ' the three-way choice depends on implicit string-to-number comparison.
                vSimNAo = CStr(MsgBox("Copiar também as composições ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, UsarCLS.paf_nome))
                ' Cancel, Yes and No are the enum values 2, 6 and 7, so each answer reaches
                ' exactly one of the three branches.
                If vSimNAo = vbCancel Then
                    Return False
                ElseIf vSimNAo = vbYes Then
                    CopiaComposição = True
                Else
                    CopiaComposição = False
                End If
                '============================================================================


                '============================================================================
                'configurações de cópia
                Dim CopiaProdutosAdicionais As Boolean = False
                ' Add-ons follow the same three-way rule. Cancel ends the copy with nothing
                ' changed. No leaves each target store's add-on table untouched.
                vSimNAo = CStr(MsgBox("Copiar também os produtos adicionais ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, UsarCLS.paf_nome))
                ' vSimNAo is reused here. The first answer is no longer needed because
                ' CopiaComposição already holds it.
                If vSimNAo = vbCancel Then
                    Return False
                ElseIf vSimNAo = vbYes Then
                    CopiaProdutosAdicionais = True
                Else
                    CopiaProdutosAdicionais = False
                End If
                '============================================================================

                FrmVisible(True)
                ' The form stays disabled for the whole copy. Only the Finally block enables it
                ' again, so every early exit below still restores it.
                Me.Enabled = False


                'PROCESSO QUE SERÁ REPETIDO PARA CADA LOJA ESCOLHIDA
                Dim iLojas As Integer = 1
                ' This row index is shared by all five table loops, and each For resets it to 0.
                Dim iRepeteRegistro As Integer = 0

                '----------------------------------------------------------------------------
                Dim CopiaGrupo As Boolean = True
                ' Groups and marketing items have no prompt and are always copied, because these
                ' two flags are fixed to True here.
                Dim CopiaProdutoMarketing As Boolean = True
                'configurações que podem ou não ser utilizadas

                '----------------------------------------------------------------------------


                Dim dsFxProdutos As New System.Data.DataSet
                ' Source data is read once, before any target store is touched, and the same
                ' snapshot is written to every target. Rows changed in the source during the run
                ' are not picked up.
                dsFxProdutos = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Loja] = " & C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB)
                ' This check comes before any delete, so an empty source catalogue cannot clear a
                ' target store. Exit Function returns the default False.
                If dsFxProdutos.Tables(0).Rows.Count = 0 Then
                    ' Nothing has been deleted yet at this point, and only the products table can
                    ' cause this exit. A source with products but no groups, compositions, add-ons
                    ' or marketing rows still goes ahead.
                    MsgBox("Esta loja não possui produtos em seu cadastro para serem copiados !", MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal + MsgBoxStyle.DefaultButton1, UsarCLS.paf_nome)
                    Exit Function
                End If
                ' These tables are read even when the matching option was declined. Only the
                ' insert blocks check the flags.
                Dim dsFxGrupoSubgrupo As New System.Data.DataSet
                ' Each source read filters on UsarCLS.ConfigLoja passed through C_numCampo with
                ' False. The DELETE statements on the target side build their filter the same way.
                dsFxGrupoSubgrupo = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Grupo Subgrupo] WHERE [Loja] = " & C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB)
                Dim dsComposição As New System.Data.DataSet
                dsComposição = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Composições] WHERE [Loja] = " & C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB)
                Dim dsAdicionais As New System.Data.DataSet
                dsAdicionais = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Adicionais] WHERE [Loja] = " & C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB)
                Dim dsProdutosMarketing As New System.Data.DataSet
                dsProdutosMarketing = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Produto Marketing] WHERE [Loja] = " & C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB)


                ' LojasEscolhidas is read from index 1, and the first entry with an empty store
                ' code ends the list. If the first entry is empty, no store is processed and the
                ' function still returns True.
                While LojasEscolhidas(iLojas).CodigoLoja <> "" '1 até qtd de lojas

                    ' FrmEvento is called at the start of each store, before each table's delete
                    ' and at the top of every row loop, so it runs many times per store.
                    FrmEvento()

                    ' Counts the target store's existing products to decide whether the overwrite
                    ' prompts are needed. A failed lookup ends the run for this store and for all
                    ' stores not yet reached.
                    If Not UsarCLS.ProcuraCampoBD1("Count", UsarCLS.ConexaoDados, "SELECT COUNT([Código Produto]) as [Count] FROM [Estoque] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(iLojas).CodigoLoja, False), UsarCLS.TemWEB) Then
                        ' Stores earlier in the list may already have been rebuilt before this
                        ' return. They keep their new data, and no success message is shown, even
                        ' when TeveCopia was already set.
                        Return False
                    Else

                        ' When the target store has no products, OrElse skips both prompts.
                        ' Otherwise both must be answered Yes, and No is the default button on
                        ' each. Declining skips only this store, and the loop goes on to the next
                        ' one.
                        If c_double(UsarCLS.Retorno1) = 0 OrElse _
                           (MsgBox("A loja (" & LojasEscolhidas(iLojas).CodigoLoja & ") já possui produtos, deseja eliminá-los e criar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) <> vbNo AndAlso _
                            MsgBox("Tem certeza ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) <> vbNo) Then

                            ' The progress display is reset for each store and again for each
                            ' table. The bar shows progress through the current table only, not
                            ' through the whole run.
                            FRM_pBar.Text = "  Aguarde...criando estoque para a loja " & LojasEscolhidas(iLojas).CodigoLoja
                            FRM_pBar.pBar.Position = 0
                            FRM_pBar.GbProporcao.Text = " Produtos"
                            ' Show is called for every confirmed store. FrmCloseProporção is
                            ' called after the store's last table, and the next confirmed store
                            ' calls Show again.
                            FRM_pBar.Show()


                            ' The wait cursor is set per store but reset only in the Finally
                            ' block.
                            Me.Cursor = Cursors.WaitCursor

                            ' A declined store never reaches this point, so it gets no progress
                            ' form, no wait cursor and no delete.
                            FrmEvento()

                            'SE EXISTIR PRODUTOS PARA ESTA LOJA, ENTÃO EXCUTAR COMANDO PARA APAGAR TODOS !
                            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Estoque] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(iLojas).CodigoLoja, False), UsarCLS.TemWEB) Then
                                ' TeveCopia is set once the delete succeeds, before any product
                                ' has been inserted.
                                TeveCopia = True
                            Else
                                ' A failed delete ends the run for this store and all later ones.
                                ' Stores already processed keep their copied data.
                                FrmCloseProporção()
                                ' Whatever TeveCopia holds, the success message is skipped because
                                ' Exit Function leaves before it. The Finally block still calls
                                ' FrmCloseProporção and restores the form.
                                Exit Function
                            End If

                            '============================================================================================
                            'TABELA ESTOQUE
                            '============================================================================================
                            For iRepeteRegistro = 0 To dsFxProdutos.Tables(0).Rows.Count - 1
                                ' A null name shows the same placeholder that s_ProdutoServico
                                ' receives below, so the progress label and the stored name agree.
                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Nome Produto")) Then
                                    ' Space(1) puts one blank before the text, so a product named
                                    ' CAFE shows as " CAFE". This matches the leading space in "
                                    ' Produtos" set above.
                                    FRM_pBar.GbProporcao.Text = Space(1) & "PRODUTO SEM DESCRICAO"
                                Else
                                    FRM_pBar.GbProporcao.Text = Space(1) & dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Nome Produto")
                                End If


                                FrmEvento()

                                ' The product code is copied as it is. Composition, add-on and
                                ' marketing rows copied later carry the same source codes, so they
                                ' still match these products in the target store. A null code
                                ' becomes "0" and is still inserted.
                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Código Produto")) Then
                                    Codigo = "0"
                                Else
                                    ' Codigo is reused by the composition, add-on and marketing
                                    ' loops. After this loop it holds the last product's code
                                    ' until one of those loops assigns it again.
                                    Codigo = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Código Produto")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Nome Produto")) Then
                                    s_ProdutoServico = "PRODUTO SEM DESCRICAO"
                                Else
                                    s_ProdutoServico = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Nome Produto")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Quantidade Mínima")) Then
                                    ' Numeric columns fall back to the text "0" when null, so a
                                    ' missing minimum quantity is stored as zero and the row is
                                    ' still inserted.
                                    QtdeMinima = "0"
                                Else
                                    QtdeMinima = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Quantidade Mínima")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Unidade")) Then
                                    ' A null unit becomes "UN". The purchase unit below has the
                                    ' same fallback, so a product with neither set gets the same
                                    ' sale and purchase unit.
                                    Unidade = "UN"
                                Else
                                    Unidade = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Unidade")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Grupo")) Then
                                    ' The same "GRUPO" text is used for a null Grupo in the
                                    ' group-table copy further down, so both tables use one
                                    ' placeholder for a missing group.
                                    grupo = "GRUPO"
                                Else
                                    grupo = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Grupo")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("SubGrupo")) Then
                                    SubGrupo = "SUBGRUPO"
                                Else
                                    SubGrupo = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("SubGrupo")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Produto Composto")) Then
                                    ' Produto Composto is copied only as a flag. Its component
                                    ' rows reach the target only when compositions were chosen, so
                                    ' a composed product can arrive without its components.
                                    bProdutoComposto = False
                                Else
                                    bProdutoComposto = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Produto Composto")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Não Exibir no Cardápio")) Then
                                    bNaoExibirNoCardapio = False
                                Else
                                    bNaoExibirNoCardapio = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Não Exibir no Cardápio")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Preço Venda")) Then
                                    ' A null sale price becomes "0", so the product is still
                                    ' inserted, with a zero price, and is not skipped.
                                    PrecoVenda = "0"
                                Else
                                    PrecoVenda = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Preço Venda")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Preço Compra")) Then
                                    PrecoCompra = "0"
                                Else
                                    PrecoCompra = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Preço Compra")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Fornecedor")) Then
                                    ' A null supplier is handled by UsarCLS.EmBranco, with the
                                    ' variable passed as its argument, and not by a literal
                                    ' default. Most text columns that have no natural default
                                    ' follow this same pattern below.
                                    UsarCLS.EmBranco(fornecedor)
                                Else
                                    fornecedor = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Fornecedor")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Local Impressão")) Then
                                    ' A null print location becomes the text "NENHUM" and is not
                                    ' left blank.
                                    Impressora = "NENHUM"
                                Else
                                    Impressora = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Local Impressão")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Dividido por")) Then
                                    ' A null divisor becomes "1" where the other numeric text
                                    ' fields here use "0". It is the only one in this block with
                                    ' that fallback.
                                    DivididoPor = "1"
                                Else
                                    ' Dividido por, Unidade Compra, Tecla Terminal and Código
                                    ' Referência use an explicit CStr. Most other columns rely on
                                    ' implicit conversion from Object when they are assigned.
                                    DivididoPor = CStr(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Dividido por"))
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Unidade Compra")) Then
                                    Unidade_Compra = "UN"
                                Else
                                    Unidade_Compra = CStr(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Unidade Compra"))
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Tecla Terminal")) Then
                                    UsarCLS.EmBranco(tecla)
                                Else
                                    tecla = CStr(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Tecla Terminal"))
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Pesável")) Then
                                    bpesavel = False
                                Else
                                    ' Pesável and Processado go through CBool, while most other
                                    ' flags use implicit conversion. Either way, a value that
                                    ' cannot be converted to Boolean throws and ends the run in
                                    ' the Catch below.
                                    bpesavel = CBool(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Pesável"))
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Processado")) Then
                                    bproduto = False
                                Else
                                    bproduto = CBool(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Processado"))
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Imposto")) Then
                                    Imposto = "0"
                                Else
                                    Imposto = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Imposto")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Código Referência")) Then
                                    UsarCLS.EmBranco(CodRef)
                                Else
                                    CodRef = CStr(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Código Referência"))
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Auditoria")) Then
                                    Auditoria = False
                                Else
                                    Auditoria = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Auditoria")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Cobrar Serviço")) Then
                                    cobrativasout = False
                                Else
                                    cobrativasout = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Cobrar Serviço")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Cobrar Consumação")) Then
                                    cobrarcouvert = False
                                Else
                                    cobrarcouvert = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Cobrar Consumação")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Pontos")) Then
                                    Pontos_str = "0"
                                Else
                                    Pontos_str = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Pontos")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Tributo")) Then
                                    ' A null sale tax code becomes "I". Tributo Compra below uses
                                    ' the same fallback, so both tax codes agree when neither is
                                    ' set.
                                    TributoVenda = "I"
                                Else
                                    TributoVenda = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Tributo")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Setor")) Then
                                    UsarCLS.EmBranco(Setor)
                                Else
                                    Setor = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Setor")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Validade1")) Then
                                    UsarCLS.EmBranco(Validade1)
                                Else
                                    Validade1 = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Validade1")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Validade2")) Then
                                    UsarCLS.EmBranco(Validade2)
                                Else
                                    Validade2 = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Validade2")
                                End If


                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Receita")) Then
                                    UsarCLS.EmBranco(Receita)
                                Else
                                    Receita = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Receita")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Créditos")) Then
                                    Credito = "0"
                                Else
                                    Credito = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Créditos")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Quantidade Venda")) Then
                                    QtdeVenda = "0"
                                Else
                                    QtdeVenda = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Quantidade Venda")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Descrição Produto")) Then
                                    UsarCLS.EmBranco(Descricao_Produto)
                                Else
                                    Descricao_Produto = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Descrição Produto")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Margem Lucro")) Then
                                    Margem_Lucro = "0"
                                Else
                                    Margem_Lucro = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Margem Lucro")
                                End If

                                ' This must come after s_ProdutoServico is set. A null fiscal text
                                ' falls back to the product name, which is itself "PRODUTO SEM
                                ' DESCRICAO" when the name is null.
                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Texto Fiscal")) Then
                                    Texto_Fiscal = s_ProdutoServico
                                Else
                                    Texto_Fiscal = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Texto Fiscal")
                                End If

                                ' A null touch button text gets the same fallback to the product
                                ' name.
                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Texto Botão Touch")) Then
                                    Texto_Botao_Touch = s_ProdutoServico
                                Else
                                    Texto_Botao_Touch = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Texto Botão Touch")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Permitir Venda Fracionada")) Then
                                    bVenda_Fracionada = False
                                Else
                                    bVenda_Fracionada = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Permitir Venda Fracionada")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Imprimir Boqueta")) Then
                                    b_imprimir_boqueta = False
                                Else
                                    b_imprimir_boqueta = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Imprimir Boqueta")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Imprimir Ticket 1 a 1")) Then
                                    b_Ticket11 = False
                                Else
                                    b_Ticket11 = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Imprimir Ticket 1 a 1")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Complemento")) Then
                                    bcomplemento = False
                                Else
                                    bcomplemento = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Complemento")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Desconto Automatico")) Then
                                    bdesctauto = False
                                Else
                                    bdesctauto = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Desconto Automatico")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Botao Touch Cor 1")) Then
                                    ' Each of the three touch button colour fields has its own
                                    ' fixed fallback text, which is written into the target store
                                    ' exactly as given here.
                                    Botao_Touch_Cor_1 = "67  97  161"
                                Else
                                    Botao_Touch_Cor_1 = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Botao Touch Cor 1")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Botao Touch Cor 2")) Then
                                    Botao_Touch_Cor_2 = "135  206  250"
                                Else
                                    Botao_Touch_Cor_2 = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Botao Touch Cor 2")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Botao Touch Cor 3")) Then
                                    Botao_Touch_Cor_3 = "NAVY"
                                Else
                                    Botao_Touch_Cor_3 = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Botao Touch Cor 3")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("CFOP")) Then
                                    ' CFOP, CST and IPI fall back through EmBranco when null,
                                    ' while Redução ICMS below falls back to the text "0".
                                    UsarCLS.EmBranco(CFOP)
                                Else
                                    CFOP = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("CFOP")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("CST")) Then
                                    UsarCLS.EmBranco(CST)
                                Else
                                    CST = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("CST")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("IPI")) Then
                                    UsarCLS.EmBranco(IPI)
                                Else
                                    IPI = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("IPI")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Redução ICMS")) Then
                                    Reducao_ICMS_str = "0"
                                Else
                                    Reducao_ICMS_str = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Redução ICMS")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Exige Observação")) Then
                                    ' Exige Observação is held as a Boolean and falls back to
                                    ' False when null.
                                    ExigeObs_str = False
                                Else
                                    ExigeObs_str = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Exige Observação")
                                End If


                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Tributo Compra")) Then
                                    TributoCompra = "I"
                                Else
                                    TributoCompra = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Tributo Compra")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Tempo Adicional Entrega")) Then
                                    TempoAdicionalEntrega = "0"
                                Else
                                    TempoAdicionalEntrega = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Tempo Adicional Entrega")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Estoque Online")) Then
                                    estoque_online = False
                                Else
                                    estoque_online = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Estoque Online")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Inventario no Fechamento")) Then
                                    Inventario_no_Fechamento = False
                                Else
                                    Inventario_no_Fechamento = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Inventario no Fechamento")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Integracao Digitot")) Then
                                    Integracao_Digitot = False
                                Else
                                    Integracao_Digitot = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Integracao Digitot")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Medidor Fluxo Digitot")) Then
                                    UsarCLS.EmBranco(Medidor_Fluxo_Digitot)
                                Else
                                    Medidor_Fluxo_Digitot = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Medidor Fluxo Digitot")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Integracao Chopp Control")) Then
                                    Integracao_Chopp_Control = False
                                Else
                                    Integracao_Chopp_Control = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Integracao Chopp Control")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Produto Happy Hour")) Then
                                    Produto_Happy_Hour = False
                                Else
                                    Produto_Happy_Hour = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Produto Happy Hour")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Abate Produto Happy Hour")) Then
                                    Abate_Produto_Happy_Hour = False
                                Else
                                    Abate_Produto_Happy_Hour = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Abate Produto Happy Hour")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Codigo Happy Hour")) Then
                                    UsarCLS.EmBranco(Codigo_Happy_Hour)
                                Else
                                    Codigo_Happy_Hour = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Codigo Happy Hour")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Menor de Idade")) Then
                                    UsarCLS.EmBranco(MenorDeIdade)
                                Else
                                    MenorDeIdade = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Menor de Idade")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Texto Botao Pocket")) Then
                                    UsarCLS.EmBranco(Texto_Botao_Pocket)
                                Else
                                    Texto_Botao_Pocket = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Texto Botao Pocket")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Pontos Para Troca")) Then
                                    Pontos_Para_Troca = "0"
                                Else
                                    Pontos_Para_Troca = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Pontos Para Troca")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Bloquear Preço")) Then
                                    bloqueiapreco_str = False
                                Else
                                    ' Bloquear Preço is converted with CBool, and a null gives
                                    ' False.
                                    bloqueiapreco_str = CBool(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Bloquear Preço"))
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Atualizacao Preço")) Then
                                    ' Atualizacao Preço and Novo Preço are carried as text and
                                    ' copied to the target as read, or through EmBranco when null.
                                    UsarCLS.EmBranco(AtualizaPreco_str)
                                Else
                                    AtualizaPreco_str = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Atualizacao Preço")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Novo Preço")) Then
                                    UsarCLS.EmBranco(Novo_Preco)
                                Else
                                    Novo_Preco = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Novo Preço")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("IAT")) Then
                                    UsarCLS.EmBranco(IAT_str)
                                Else
                                    IAT_str = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("IAT")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("IPPT")) Then
                                    UsarCLS.EmBranco(IPPT_str)
                                Else
                                    IPPT_str = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("IPPT")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Data Atualização Não Exibir no Cardápio")) Then
                                    ' This column is kept as text. If it holds a date, the
                                    ' implicit conversion formats it with the current culture, so
                                    ' the text passed to the insert follows this machine's date
                                    ' format.
                                    UsarCLS.EmBranco(DataAtualizacao_Nao_Exibir_no_Cardapio)
                                Else
                                    DataAtualizacao_Nao_Exibir_no_Cardapio = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Data Atualização Não Exibir no Cardápio")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Atualização Não exibir no Cardápio")) Then
                                    AtualizacaoNaoExibirCardapio = False
                                Else
                                    AtualizacaoNaoExibirCardapio = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Atualização Não exibir no Cardápio")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Ordem Touch")) Then
                                    UsarCLS.EmBranco(Ordem_Touch)
                                Else
                                    Ordem_Touch = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Ordem Touch")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Mais Vendidos")) Then
                                    MaisVendidos = False
                                Else
                                    MaisVendidos = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Mais Vendidos")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Ordem Mais Vendidos")) Then
                                    UsarCLS.EmBranco(OrdemMaisVendidos)
                                Else
                                    OrdemMaisVendidos = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Ordem Mais Vendidos")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Periodicidade Inventario")) Then
                                    UsarCLS.EmBranco(Periodicidade_Inventario)
                                Else
                                    Periodicidade_Inventario = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Periodicidade Inventario")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Plano de Contas")) Then
                                    UsarCLS.EmBranco(PlanoDeContas)
                                Else
                                    PlanoDeContas = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Plano de Contas")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Plano de Contas2")) Then
                                    UsarCLS.EmBranco(PlanoDeContasNome2)
                                Else
                                    PlanoDeContasNome2 = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Plano de Contas2")
                                End If


                                ' Unlike every other flag in this block, a null here defaults to
                                ' True.
                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Imprimir Monitor")) Then
                                    ImprimirMonitor = True
                                Else
                                    ImprimirMonitor = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Imprimir Monitor")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Nao Vendavel")) Then
                                    ' The Nao Vendavel column is read into ControleInterno_str.
                                    ' The insert receives it right after the supplier code.
                                    ControleInterno_str = False
                                Else
                                    ControleInterno_str = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Nao Vendavel")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Habilitado")) Then
                                    ' Promotion settings are copied field by field. Null dates,
                                    ' hours and the promotional price go through EmBranco, while
                                    ' null weekday flags become False, so such a row is inserted
                                    ' with all seven day flags False.
                                    PromoHabilitada = False
                                Else
                                    PromoHabilitada = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Habilitado")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Data Inicio")) Then
                                    UsarCLS.EmBranco(PromoDataInicio)
                                Else
                                    PromoDataInicio = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Data Inicio")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Data Fim")) Then
                                    UsarCLS.EmBranco(PromoDataFim)
                                Else
                                    PromoDataFim = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Data Fim")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Hora Inicio")) Then
                                    UsarCLS.EmBranco(PromoHoraInicio)
                                Else
                                    PromoHoraInicio = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Hora Inicio")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Hora Fim")) Then
                                    UsarCLS.EmBranco(PromoHoraFim)
                                Else
                                    PromoHoraFim = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Hora Fim")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Domingo")) Then
                                    PromoDomingo = False
                                Else
                                    PromoDomingo = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Domingo")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Segunda")) Then
                                    PromoSegunda = False
                                Else
                                    PromoSegunda = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Segunda")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Terça")) Then
                                    PromoTerca = False
                                Else
                                    PromoTerca = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Terça")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Quarta")) Then
                                    PromoQuarta = False
                                Else
                                    PromoQuarta = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Quarta")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Quinta")) Then
                                    PromoQuinta = False
                                Else
                                    PromoQuinta = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Quinta")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Sexta")) Then
                                    PromoSexta = False
                                Else
                                    PromoSexta = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Sexta")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Sabado")) Then
                                    PromoSabado = False
                                Else
                                    PromoSabado = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Sabado")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Preço")) Then
                                    ' A null promotional price is handled by EmBranco and is not
                                    ' set to "0", unlike the regular sale and purchase prices.
                                    UsarCLS.EmBranco(PromoPreco)
                                Else
                                    PromoPreco = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Preço")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Percentual")) Then
                                    PromoPercentual = False
                                Else
                                    PromoPercentual = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Promo Percentual")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Vender Apenas em Promo")) Then
                                    VenderApenasPromo = False
                                Else
                                    VenderApenasPromo = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Vender Apenas em Promo")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Exibe Adicional")) Then
                                    ' Exibe Adicional is read into ExibeEscolhas and Nao Vender
                                    ' Adicional into bNaoVenderEscolhas. The insert receives them
                                    ' in the order they appear at the end of its argument list.
                                    ExibeEscolhas = False
                                Else
                                    ExibeEscolhas = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Exibe Adicional")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Exibe Adicional em Cascata")) Then
                                    ExibeAdicionalCascata = False
                                Else
                                    ExibeAdicionalCascata = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Exibe Adicional em Cascata")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Um Adicional")) Then
                                    UnicoAdicional = False
                                Else
                                    UnicoAdicional = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Um Adicional")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Nao Vender Adicional")) Then
                                    bNaoVenderEscolhas = False
                                Else
                                    bNaoVenderEscolhas = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Nao Vender Adicional")
                                End If

                                ' The column value is assigned directly to an Integer. A value
                                ' that cannot convert throws, and the Catch below then ends the
                                ' whole run.
                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Quantidade Maxima Adicionais")) Then
                                    QuantidadeMaximaAdicionais = 0
                                Else
                                    QuantidadeMaximaAdicionais = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Quantidade Maxima Adicionais")
                                End If

                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("COD_NCM")) Then
                                    ' COD_NCM and linha_wisr fall back to a literal empty string
                                    ' and not to EmBranco.
                                    codigo_ncm = ""
                                Else
                                    codigo_ncm = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("COD_NCM")
                                End If


                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("contabilizar_ticket_medio")) Then
                                    contabilizar_ticket_medio = False
                                Else
                                    contabilizar_ticket_medio = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("contabilizar_ticket_medio")
                                End If

                                '######################----------------------------------------- 2015 10 22
                                If IsDBNull(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("linha_wisr")) Then
                                    ' This is the last value gathered before EstoqueInsertProduto.
                                    ' That call receives the current user name, CStr(0), the
                                    ' target store code and UsarCLS.TemWEB besides the row values.
                                    ' It also reads Código Fornecedor directly through
                                    ' Convert.ToString, which turns a null supplier code into an
                                    ' empty string without an IsDBNull check.
                                    linha_wisr = ""
                                Else
                                    linha_wisr = dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("linha_wisr")
                                End If
                                '######################---------------------------------------------------------


                                If Not UsarCLS.EstoqueInsertProduto(UsarCLS.ConexaoDados, _
                                Codigo, _
                                s_ProdutoServico, _
                                UsarCLS.ConfigUsuarioNome, _
                                CStr(0), _
                                QtdeMinima, _
                                Unidade, _
                                grupo, _
                                SubGrupo, _
                                bProdutoComposto, _
                                bNaoExibirNoCardapio, _
                                PrecoVenda, _
                                PrecoCompra, _
                                fornecedor, _
                                Impressora, _
                                DivididoPor, _
                                Unidade_Compra, _
                                tecla, _
                                bpesavel, _
                                bproduto, _
                                Imposto, _
                                CodRef, _
                                Auditoria, _
                                cobrativasout, _
                                cobrarcouvert, _
                                Pontos_str, _
                                TributoVenda, _
                                Setor, _
                                Validade1, _
                                Validade2, _
                                Receita, _
                                Credito, _
                                LojasEscolhidas(iLojas).CodigoLoja, _
                                QtdeVenda, Descricao_Produto, _
                                Margem_Lucro, _
                                Texto_Fiscal, _
                                Texto_Botao_Touch, _
                                bVenda_Fracionada, _
                                b_imprimir_boqueta, b_Ticket11, bcomplemento, bdesctauto, _
                                Botao_Touch_Cor_1, _
                                Botao_Touch_Cor_2, _
                                Botao_Touch_Cor_3, _
                                CFOP, _
                                CST, _
                                IPI, _
                                Reducao_ICMS_str, _
                                ExigeObs_str, _
                                TributoCompra, _
                                TempoAdicionalEntrega, _
                                estoque_online, _
                                Inventario_no_Fechamento, _
                                Integracao_Digitot, _
                                Medidor_Fluxo_Digitot, _
                                Integracao_Chopp_Control, _
                                UsarCLS.TemWEB, _
                                Produto_Happy_Hour, _
                                Abate_Produto_Happy_Hour, _
                                Codigo_Happy_Hour, _
                                MenorDeIdade, _
                                Texto_Botao_Pocket, _
                                Pontos_Para_Troca, _
                                bloqueiapreco_str, _
                                AtualizaPreco_str, _
                                Novo_Preco, _
                                IAT_str, _
                                IPPT_str, _
                                DataAtualizacao_Nao_Exibir_no_Cardapio, _
                                AtualizacaoNaoExibirCardapio, _
                                Periodicidade_Inventario, _
                                Ordem_Touch, _
                                MaisVendidos, _
                                OrdemMaisVendidos, _
                                PlanoDeContas, PlanoDeContasNome2, ImprimirMonitor, Convert.ToString(dsFxProdutos.Tables(0).Rows(iRepeteRegistro).Item("Código Fornecedor")), ControleInterno_str, PromoHabilitada, PromoDataInicio, PromoDataFim, PromoHoraInicio, PromoHoraFim, PromoDomingo, PromoSegunda, _
                                PromoTerca, PromoQuarta, PromoQuinta, PromoSexta, PromoSabado, PromoPreco, PromoPercentual, VenderApenasPromo, ExibeEscolhas, ExibeAdicionalCascata, UnicoAdicional, bNaoVenderEscolhas, QuantidadeMaximaAdicionais, codigo_ncm, contabilizar_ticket_medio, linha_wisr) Then
                                    ' A failed product insert ends the run here. This target
                                    ' store's products were already deleted above, so it keeps
                                    ' only the rows inserted before this one.
                                    FrmCloseProporção()
                                    Exit Function
                                Else
                                    Try
                                        ' For example, the 3rd of 8 rows gives CInt(100 * 3 / 8) =
                                        ' CInt(37.5) = 38, because CInt rounds halves to the even
                                        ' number. The division never has a zero divisor, since the
                                        ' loop body runs only when the table has rows. Any error
                                        ' while setting the position is swallowed, so the display
                                        ' cannot stop the copy.
                                        FRM_pBar.pBar.Position = CInt(100 * ((iRepeteRegistro + 1) / dsFxProdutos.Tables(0).Rows.Count))
                                    Catch ex As Exception
                                    End Try
                                End If
                            Next
                            '================================================================================================================


                            '================================================================================================================
                            'TABELA GRUPOSUBGRUPO / UNIDADE
                            If CopiaGrupo Then
                                ' This block runs for every confirmed store, because CopiaGrupo is
                                ' always True.
                                FRM_pBar.Text = "  Aguarde...criando grupos e subgrupos para a loja " & LojasEscolhidas(iLojas).CodigoLoja
                                FRM_pBar.pBar.Position = 0
                                FRM_pBar.GbProporcao.Text = " Grupos e Subgrupos"

                                ' The target store's groups and subgroups are replaced completely.
                                ' If the source has none, the delete still runs and the loop
                                ' inserts nothing.
                                FrmEvento()

                                'se existir uma unidade para reingressar então apagar as existentes
                                If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Grupo Subgrupo] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(iLojas).CodigoLoja, False), UsarCLS.TemWEB) Then
                                    ' A failed group delete ends the run after this store's
                                    ' products were already replaced. Its compositions, add-ons
                                    ' and marketing rows are left as they were.
                                    FrmCloseProporção()
                                    Exit Function
                                End If

                                ' Grupo and Descrição are copied with the same text placeholders
                                ' used for products. This keeps the copied products' group names
                                ' and the group table consistent.
                                For iRepeteRegistro = 0 To dsFxGrupoSubgrupo.Tables(0).Rows.Count - 1

                                    FrmEvento()

                                    ' These Dim lines sit inside the loop, but each is assigned in
                                    ' both branches below on every row. No value from the previous
                                    ' row carries over.
                                    Dim sDescricao As String
                                    If IsDBNull(dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Descrição")) Then
                                        ' A null description becomes "SEM DESCRICAO", which is not
                                        ' the same as the "PRODUTO SEM DESCRICAO" fallback used
                                        ' for product names.
                                        sDescricao = "SEM DESCRICAO"
                                    Else
                                        sDescricao = dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Descrição")
                                    End If

                                    Dim sGrupo As String
                                    If IsDBNull(dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Grupo")) Then
                                        sGrupo = "GRUPO"
                                    Else
                                        sGrupo = dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Grupo")
                                    End If

                                    Dim sExibirNaVenda As Boolean
                                    If IsDBNull(dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Exibir na venda")) Then
                                        sExibirNaVenda = False
                                    Else
                                        sExibirNaVenda = dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Exibir na venda")
                                    End If

                                    Dim sOrdem As String
                                    If IsDBNull(dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Ordem")) Then
                                        ' A null Ordem falls back to the text "0" and is passed on
                                        ' as text.
                                        sOrdem = "0"
                                    Else
                                        sOrdem = dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Ordem")
                                    End If

                                    Dim sCombinado As Boolean
                                    If IsDBNull(dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Pedido Completo")) Then
                                        sCombinado = False
                                    Else
                                        sCombinado = dsFxGrupoSubgrupo.Tables(0).Rows(iRepeteRegistro).Item("Pedido Completo")
                                    End If

                                    ' Each copied row gets a new GUID and the current time instead
                                    ' of the source row's values. sCombinado is passed as the text
                                    ' "True" or "False".
                                    If Not UsarCLS.GrupoSubgrupoInsert(UsarCLS.ConexaoDados, _
                                                                       sDescricao, _
                                                                       UsarCLS.ConfigUsuarioNome, _
                                                                       CStr(Now), _
                                                                       sGrupo, _
                                                                       System.Guid.NewGuid.ToString, _
                                                                       LojasEscolhidas(iLojas).CodigoLoja, sExibirNaVenda, sOrdem, CStr(sCombinado), UsarCLS.TemWEB) Then

                                        ' A failed group insert ends the run. The target store's
                                        ' products are already copied, but its remaining groups
                                        ' are not.
                                        FrmCloseProporção()
                                        Exit Function
                                    Else
                                        Try
                                            ' The rounding is the same as for the product bar.
                                            ' With 5 groups, the 2nd row gives CInt(100 * 2 / 5) =
                                            ' 40 and the last row gives 100.
                                            FRM_pBar.pBar.Position = CInt(100 * ((iRepeteRegistro + 1) / dsFxGrupoSubgrupo.Tables(0).Rows.Count))
                                        Catch ex As Exception
                                        End Try
                                    End If
                                Next
                            End If
                            '================================================================================================================


                            '================================================================================================================
                            'TABELA COMPOSIÇÃO
                            If CopiaComposição Then
                                ' This block is reached only after this store's product and group
                                ' tables were fully rebuilt.
                                FRM_pBar.Text = "  Aguarde...criando composições para a loja " & LojasEscolhidas(iLojas).CodigoLoja
                                FRM_pBar.pBar.Position = 0
                                FRM_pBar.GbProporcao.Text = " Composições"

                                FrmEvento()

                                ' This block is reached only when compositions were chosen.
                                ' Otherwise the target store keeps its existing compositions,
                                ' while its products have just been replaced.
                                If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Composições] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(iLojas).CodigoLoja, False), UsarCLS.TemWEB) Then
                                    FrmCloseProporção()
                                    ' After a failed composition delete, the run stops. The store
                                    ' has its new products and groups but still holds its old
                                    ' compositions.
                                    Exit Function
                                End If

                                ' The same dsComposição snapshot is reused for every target store.
                                ' Its rows are only read and never changed here.
                                For iRepeteRegistro = 0 To dsComposição.Tables(0).Rows.Count - 1

                                    FrmEvento()

                                    ' The composed product code and the component code are both
                                    ' copied as they are. A null code becomes "0" and is still
                                    ' inserted.
                                    If IsDBNull(dsComposição.Tables(0).Rows(iRepeteRegistro).Item("Código Composto")) Then
                                        Codigo = "0"
                                    Else
                                        Codigo = dsComposição.Tables(0).Rows(iRepeteRegistro).Item("Código Composto")
                                    End If

                                    Dim sCodigoComposicao As String
                                    If IsDBNull(dsComposição.Tables(0).Rows(iRepeteRegistro).Item("Código Composição")) Then
                                        sCodigoComposicao = "0"
                                    Else
                                        sCodigoComposicao = dsComposição.Tables(0).Rows(iRepeteRegistro).Item("Código Composição")
                                    End If

                                    Dim sQuantidade As String
                                    If IsDBNull(dsComposição.Tables(0).Rows(iRepeteRegistro).Item("Quantidade")) Then
                                        ' A null quantity becomes "0", so the component is still
                                        ' linked, with a zero quantity.
                                        sQuantidade = "0"
                                    Else
                                        sQuantidade = dsComposição.Tables(0).Rows(iRepeteRegistro).Item("Quantidade")
                                    End If

                                    Dim ExibirVenda As Boolean
                                    If IsDBNull(dsComposição.Tables(0).Rows(iRepeteRegistro).Item("Exibir Venda")) Then
                                        ExibirVenda = False
                                    Else
                                        ExibirVenda = dsComposição.Tables(0).Rows(iRepeteRegistro).Item("Exibir Venda")
                                    End If

                                    ' The user name and the current time come from this session,
                                    ' not from the source row.
                                    If Not UsarCLS.ComposiçãoInsert(UsarCLS.ConexaoDados, _
                                                                    Codigo, _
                                                                    sCodigoComposicao, _
                                                                    sQuantidade, _
                                                                    LojasEscolhidas(iLojas).CodigoLoja, _
                                                                    UsarCLS.ConfigUsuarioNome, _
                                                                    CStr(Now), UsarCLS.TemWEB, ExibirVenda) Then
                                        ' A failed composition insert stops the run partway
                                        ' through this table. The target keeps only the
                                        ' composition rows inserted before it, and its add-on and
                                        ' marketing tables are not touched.
                                        FrmCloseProporção()
                                        Exit Function
                                    Else
                                        Try
                                            ' With 3 composition rows, the positions are
                                            ' CInt(33.33) = 33, CInt(66.67) = 67 and then 100.
                                            FRM_pBar.pBar.Position = CInt(100 * ((iRepeteRegistro + 1) / dsComposição.Tables(0).Rows.Count))
                                        Catch ex As Exception
                                        End Try
                                    End If
                                Next
                            End If
                            '================================================================================================================


                            '================================================================================================================
                            'TABELA ADICIONAIS
                            If CopiaProdutosAdicionais Then
                                ' Add-ons come after compositions. When both were chosen, a
                                ' composition failure means add-ons are never reached for this
                                ' store or any later one.
                                FRM_pBar.Text = "  Aguarde...criando adicionais para a loja " & LojasEscolhidas(iLojas).CodigoLoja
                                FRM_pBar.pBar.Position = 0
                                FRM_pBar.GbProporcao.Text = " Adicionais"

                                FrmEvento()

                                ' This block is reached only when add-ons were chosen. Otherwise
                                ' the target store's existing add-ons are left as they were.
                                If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Adicionais] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(iLojas).CodigoLoja, False), UsarCLS.TemWEB) Then
                                    FrmCloseProporção()
                                    ' After a failed add-on delete, the run stops. If compositions
                                    ' were chosen, this store's compositions are already copied.
                                    Exit Function
                                End If

                                For iRepeteRegistro = 0 To dsAdicionais.Tables(0).Rows.Count - 1

                                    FrmEvento()

                                    ' The product code and the add-on code are copied as they are.
                                    ' A null code becomes "0" and is still inserted.
                                    If IsDBNull(dsAdicionais.Tables(0).Rows(iRepeteRegistro).Item("Código Produto")) Then
                                        Codigo = "0"
                                    Else
                                        Codigo = dsAdicionais.Tables(0).Rows(iRepeteRegistro).Item("Código Produto")
                                    End If

                                    Dim sCodigoAdicional As String
                                    If IsDBNull(dsAdicionais.Tables(0).Rows(iRepeteRegistro).Item("Código Adicional")) Then
                                        sCodigoAdicional = "0"
                                    Else
                                        sCodigoAdicional = dsAdicionais.Tables(0).Rows(iRepeteRegistro).Item("Código Adicional")
                                    End If

                                    ' ProdutoEspecialInsert receives the product code, the add-on
                                    ' code, the target store, the current user and the current
                                    ' time, in that order. No other column of the source row is
                                    ' read.
                                    If Not UsarCLS.ProdutoEspecialInsert(UsarCLS.ConexaoDados, Codigo, sCodigoAdicional, LojasEscolhidas(iLojas).CodigoLoja, UsarCLS.ConfigUsuarioNome, CStr(Now), UsarCLS.TemWEB) Then
                                        FrmCloseProporção()
                                        Exit Function
                                    Else
                                        Try
                                            FRM_pBar.pBar.Position = CInt(100 * ((iRepeteRegistro + 1) / dsAdicionais.Tables(0).Rows.Count))
                                        Catch ex As Exception
                                        End Try
                                    End If
                                Next
                            End If
                            '================================================================================================================


                            '================================================================================================================
                            'TABELA PRODUTO MARKETING
                            If CopiaProdutoMarketing Then
                                ' Marketing rows are handled last for each store, so a failure in
                                ' any earlier table leaves this store's marketing rows as they
                                ' were.
                                FRM_pBar.Text = "  Aguarde...criando produtos marketing para a loja " & LojasEscolhidas(iLojas).CodigoLoja
                                FRM_pBar.pBar.Position = 0
                                FRM_pBar.GbProporcao.Text = " Produtos Marketing"

                                FrmEvento()

                                ' Marketing items are always replaced, because
                                ' CopiaProdutoMarketing is fixed to True.
                                If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Produto Marketing] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(iLojas).CodigoLoja, False), UsarCLS.TemWEB) Then
                                    FrmCloseProporção()
                                    Exit Function
                                End If

                                For iRepeteRegistro = 0 To dsProdutosMarketing.Tables(0).Rows.Count - 1

                                    FrmEvento()

                                    If IsDBNull(dsProdutosMarketing.Tables(0).Rows(iRepeteRegistro).Item("Código Produto")) Then
                                        ' A null product code becomes "0" here as well, as in the
                                        ' other tables, and the row is still inserted.
                                        Codigo = "0"
                                    Else
                                        Codigo = dsProdutosMarketing.Tables(0).Rows(iRepeteRegistro).Item("Código Produto")
                                    End If

                                    Dim sNumeroDiasEnvio As String
                                    ' A null day count becomes "0" and is still inserted.
                                    If IsDBNull(dsProdutosMarketing.Tables(0).Rows(iRepeteRegistro).Item("Nº Dias Para Envio")) Then
                                        sNumeroDiasEnvio = "0"
                                    Else
                                        sNumeroDiasEnvio = dsProdutosMarketing.Tables(0).Rows(iRepeteRegistro).Item("Nº Dias Para Envio")
                                    End If

                                    ' Only the product code and the day count are taken from each
                                    ' marketing row. This insert takes no user name or time,
                                    ' unlike the composition and add-on inserts.
                                    If Not UsarCLS.ProdutoMarketingInsert(UsarCLS.ConexaoDados, Codigo, sNumeroDiasEnvio, LojasEscolhidas(iLojas).CodigoLoja, UsarCLS.TemWEB) Then
                                        FrmCloseProporção()
                                        Exit Function
                                    Else
                                        Try
                                            FRM_pBar.pBar.Position = CInt(100 * ((iRepeteRegistro + 1) / dsProdutosMarketing.Tables(0).Rows.Count))
                                        Catch ex As Exception
                                        End Try
                                    End If
                                Next
                            End If
                            '================================================================================================================

                            FrmCloseProporção()
                        End If
                    End If
                    '------------------------------------------------------------------------------------------------
                    iLojas += 1

                End While

                ' These are reached only when the store loop finishes. An early exit or an
                ' exception skips them.
                dsFxProdutos.Dispose()
                dsFxGrupoSubgrupo.Dispose()
                dsComposição.Dispose()
                dsAdicionais.Dispose()
                dsProdutosMarketing.Dispose()

                '------------------------------------------------------------------------------------------------
                If TeveCopia Then MsgBox("Copia efetuada com sucesso !", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal + MsgBoxStyle.DefaultButton1, UsarCLS.paf_nome)
                '------------------------------------------------------------------------------------------------

                Return True
            End If '2004 09 23

            ' This line is reached only when the license is not multi-store. Nothing is shown to
            ' the user in that case.
            Return False

        Catch ex As Exception
            ' Any exception stops the run at the current store and row. Its message is shown as it
            ' is, and the function returns the default False.
            MsgBox(ex.Message)
        Finally
            ' This runs on every exit, including Return False and Exit Function. On those paths
            ' FrmCloseProporção may already have been called, so it runs a second time.
            FrmCloseProporção()
            Me.Cursor = Cursors.Default
            Me.Enabled = True
            ' FrmVisible(False) pairs with the FrmVisible(True) call made just before the form was
            ' disabled. It also runs on paths that ended before that call, such as a cancelled
            ' prompt or a license that is not multi-store.
            FrmVisible(False)
        End Try
    End Function

#End Region

End Class
