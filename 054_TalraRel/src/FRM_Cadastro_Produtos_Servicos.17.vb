' Copies the current store's product catalogue and related setup into other stores the user picks,
' and only runs under a multi-store licence. CopyEstoque first builds the list of stores the user
' may reach, then lets the user pick targets through TelaEscolheLoja and asks which optional parts
' to copy. It reads every source table once into DataSets. Then, for each entry in
' LojasEscolhidas, it deletes the target's rows and inserts the source rows tagged with the target
' store code, in a fixed order: products, groups, combos, combo subgroups, combo products,
' compositions, add-ons, marketing, happy hour and loyalty. Product and combo codes are kept from
' the source while group codes are regenerated, so the combo sections remap subgroups by
' description. One progress form, FRM_pBar, is reused for every section, and the calling form
' stays disabled until the Finally block restores it.
#Region "Imports"
Imports TwainLib
Imports Microsoft.Win32

Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting

Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.Drawing
Imports System.Linq
Imports System.Xml.XPath
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports TalraRel.ClasseVeiculo
Imports TalraRel.Rotinas
Imports GalreVias
Imports ElroTor
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports System.Xml.Serialization
Imports Util
Imports RenroNex
Imports Stimulsoft.Report
Imports System.Web.Services.Protocols

#End Region

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once the loop over the chosen stores reaches its end, even if the user skipped
    ''' every store. It returns False when there is no licence, no reachable store, a cancelled
    ''' prompt, no source products, a failed lookup, delete or checked insert, or an exception.
    ''' Deletes and inserts go out as separate calls, and this method undoes none of them when a
    ''' later step fails. A failure part-way through a store therefore leaves that store holding
    ''' whatever was written before the failure.
    ''' </summary>
    Private Function CopyEstoque() As Boolean

        ' This local connection is used only to switch table constraints off and on around the
        ' raw combo inserts.
        Dim mConnect As New claConnection(Config.ConexaoDadosLocal)

        ' Holds the answer of the two Yes/No/Cancel prompts as a String. It is compared with
        ' vbCancel and vbYes through VB's implicit conversion between the text and the enumeration
        ' value.
        Dim mErrYorN As String
        ' Receives the outcome of the target's product delete and is tested right after it; the
        ' count-lookup branch also sets it before returning.
        Dim mResult As Boolean
        ' Starts False and is only ever set to True, so after the loop it tells whether any store
        ' got past its product delete. It affects only the closing message, not the return value.
        Dim mTudoOK As Boolean = False

        ' A single progress form is created here and reused for every store and every section.
        FRM_pBar = New FRM_Barra_Proporcao()

        ' Every step from the licence check to the last loyalty insert runs inside this Try. An
        ' exception anywhere, such as a conversion of a source value that fails, skips all
        ' remaining stores and sections at once.
        Try
            ' Holds the picker's result; the later prompts and the copy run only when it is True.
            Dim mRes As Boolean

            ' Without the multi-store licence, the method returns False at once. The Finally
            ' block still runs and restores the form.
            If Licenca_Multilojas = False Then
                Return False
            End If

            ' Filled with a single column of store codes, one row per store the user may receive
            ' data in.
            Dim TabelaLojas As New DataTable()
            ' Starts as a comma-separated list of codes. It is then wrapped into a complete WHERE
            ' clause, and that clause is what TelaEscolheLoja receives.
            Dim strFiltroLoja As String = ""

            ' Both branches end with a WHERE clause on [Código Loja] for the picker. The first
            ' restricts it to licensed stores linked to the user, and the second only leaves out
            ' the current store.
            If Licenca_Multilojas Then
                Dim strSQL As String = ""
                ' TOP limits the list to the licensed number of stores. For example, a licence
                ' for 3 offers only the three lowest store codes the user may access. The
                ' current store is left out.
                strSQL = "SELECT DISTINCT TOP " & Licenca_Multilojas_QTDE
                strSQL &= " Lojas.[Código Loja]"
                strSQL &= " FROM Lojas"
                strSQL &= " INNER JOIN loja_usuario"
                strSQL &= " ON Lojas.[Código Loja] = loja_usuario.loja"
                ' Only stores linked to the current user in loja_usuario can be offered.
                strSQL &= " WHERE (loja_usuario.usuario = " & Config.ConfigUsuarioCodigo & ")"
                strSQL &= " AND Lojas.[Código Loja] <> " & ClasseFuncoesGerais.ConfigLoja
                strSQL &= " ORDER BY "
                strSQL &= "     Lojas.[Código Loja]"

                ' The store list is read from Config.ConexaoDados, the same connection every
                ' delete and insert below uses, not the local connection held by mConnect.
                TabelaLojas = ComCLS.GetDataTable(Config.ConexaoDados, strSQL, True)

                ' The codes are joined with commas. For example, codes 2, 5 and 7 give "WHERE
                ' [Código Loja] IN (2,5,7)".
                Dim I As Integer = 0
                For Each LinhaLoja As DataRow In TabelaLojas.Rows
                    If I > 0 Then strFiltroLoja &= ","
                    ' Column 0 is the only selected column, the store code, and is appended as
                    ' text with no quoting because the codes are numeric.
                    strFiltroLoja &= LinhaLoja(0).ToString
                    I += 1
                Next
                ' An empty list means the user can reach no other store, so the method stops
                ' before the store picker opens.
                If String.IsNullOrEmpty(strFiltroLoja) Then
                    ' The message is owned by this form. Returning here still runs Finally, which
                    ' re-enables the form even though it was never disabled.
                    MessageBox.Show(Me, "Usuário sem permissão de acesso à(s) outra(s) loja(s)!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                ' After this line strFiltroLoja is a full clause, ready to be handed to
                ' TelaEscolheLoja as it is.
                strFiltroLoja = "WHERE [Código Loja] IN (" & strFiltroLoja & ")"
            Else
                ' This clause offers every store except the current one and does not check the
                ' user's store links.
                strFiltroLoja = "WHERE [Código Loja] <> " & ClasseFuncoesGerais.ConfigLoja
            End If

            ' A False result from the picker ends the method with no data changed.
            mRes = TelaEscolheLoja(strFiltroLoja, False, False)

            ' LojasEscolhidas is read by the store loop below and is not filled anywhere in this
            ' method, so it must hold the picked stores, starting at index 1, once the picker
            ' returns True.
            If mRes = False Then
                Return False
            End If

            ' This is the last point where the user can leave before any target data is
            ' deleted.
            If MsgBox("Criar estoque para as lojas selecionadas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = vbNo Then
                Return False
            End If

            ' Decides whether the compositions section deletes and rewrites the target's
            ' [Composições] rows; only a Yes answer sets it.
            Dim mComposição As Boolean
            mComposição = False

            ' AbortRetryIgnore (2) plus OkCancel (1) gives 3, the YesNoCancel style, so the
            ' answer is Yes, No or Cancel. Cancel ends the whole copy, and Yes turns this part
            ' on.
            mErrYorN = MsgBox("Copiar também as composições ?", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, Config.paf_nome)
            If mErrYorN = vbCancel Then
                Return False
            End If
            If mErrYorN = vbYes Then
                mComposição = True
            Else
                mComposição = False
            End If

            ' Decides whether the add-ons section deletes and rewrites the target's [Adicionais]
            ' rows; only a Yes answer sets it.
            Dim mAdicional As Boolean
            mAdicional = False

            ' This prompt uses the same 2 + 1 = 3 combination as the compositions prompt, so
            ' it shows Yes, No and Cancel.
            mErrYorN = MsgBox("Copiar também os produtos adicionais ?", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, Config.paf_nome)
            If mErrYorN = vbCancel Then
                Return False
            End If
            If mErrYorN = vbYes Then
                mAdicional = True
            Else
                mAdicional = False
            End If

            ' The form is disabled for the whole copy, and Finally enables it again on every
            ' exit path.
            FrmVisible(True)
            Me.Enabled = False

            ' LojasEscolhidas is read from index 1 upward, and n2 is shared by every row loop
            ' below.
            Dim n1 As Integer = 1
            Dim n2 As Integer = 0
            ' These six flags start True and are never changed in this method, so groups,
            ' combos, marketing, happy hour and loyalty data are always copied. Only
            ' compositions and add-ons depend on the user's answers.
            Dim mTemGrupo As Boolean = True
            Dim mTemAdicionalMarketing As Boolean = True
            Dim mTemCombo As Boolean = True
            Dim mTemComboEstoque As Boolean = True
            Dim mTemHappyHour As Boolean = True
            Dim mCadastroFidelidade As Boolean = True

            ' Holds whichever product code the current section is writing: the product's own code,
            ' then the composite product, the product that owns an add-on and the marketing
            ' product. Each section assigns it on every row before use, so no value carries over
            ' between sections.
            Dim mCodigo As String

            Dim DsEstoque As New DataSet
            ' All source rows are read once, before any target is touched, and reused for
            ' every chosen store. Each target therefore gets the same snapshot of the current
            ' store.
            DsEstoque = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Loja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)

            ' With no source products, nothing has been deleted yet, so the method stops
            ' before any target store changes.
            If DsEstoque.Tables(0).Rows.Count = 0 Then
                MsgBox("Esta loja não possui produtos em seu cadastro para serem copiados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If

            ' Groups, compositions, add-ons and marketing rows are filtered on [Loja], happy hour
            ' on [CodLoja], and combo and loyalty tables on [CodigoLoja]. A new section must use
            ' its own table's column name, both here and in its delete.
            Dim DsGrupo As New DataSet
            DsGrupo = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Grupo Subgrupo] WHERE [Loja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)

            Dim DsComposição As New DataSet
            ' Read whether or not the user asked to copy compositions. It is used only when
            ' mComposição is True.
            DsComposição = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Composições] WHERE [Loja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)

            Dim DsAdicional As New DataSet
            ' Read whether or not the user asked to copy add-ons. It is used only when mAdicional
            ' is True.
            DsAdicional = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Adicionais] WHERE [Loja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)

            Dim DsProdutoMarketing As New DataSet
            ' Marketing rows are read once here and reused for each store through the same
            ' snapshot.
            DsProdutoMarketing = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Produto Marketing] WHERE [Loja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)

            Dim DsProdutoHappyHour As New DataSet
            ' Happy hour rows of the source store are read here under [CodLoja] and rebuilt as
            ' objects for each target.
            DsProdutoHappyHour = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [ProdutoHappyHour] WHERE [CodLoja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)

            Dim DsCombo As New DataSet
            ' Only the combo headers are read up front. ComboSubgrupo and ComboEstoque are queried
            ' per store further down, because their rows need subgroup codes that exist in the
            ' target only after its groups are recreated.
            DsCombo = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Combo] WHERE [CodigoLoja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)

            Dim dsFidelidadeOferta As New DataSet
            ' Loyalty offers of the source store are read under [CodigoLoja] and inserted into
            ' each target through FidelidadeWeb.
            dsFidelidadeOferta = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [FidelidadeOferta] WHERE [CodigoLoja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)

            Dim dsFidelidadeMensagemSaldo As New DataSet
            ' Balance messages of the source store are read here. They are replaced in each target
            ' before the offers.
            dsFidelidadeMensagemSaldo = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [FidelidadeMensagemSaldo] WHERE [CodigoLoja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)

            ' The loop stops at the first chosen store with an empty code.
            While LojasEscolhidas(n1).CodigoLoja <> ""
                ' Each pass handles one entry of LojasEscolhidas and either copies everything into
                ' that store or jumps to Prox when the user declines.
                FrmEvento()

                ' If the count lookup itself fails, the method returns False. Stores already
                ' copied keep their data.
                If ComCLS.ProcuraCampoBD1("Count", Config.ConexaoDados, "SELECT COUNT([Código Produto]) as [Count] FROM [Estoque] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True) = False Then
                    mResult = False
                    Return False
                End If

                ' The count is taken from ComCLS.Retorno1 right after the lookup, so no other
                ' lookup may come between the two.
                If Numero.c_double(ComCLS.Retorno1) <> 0 Then
                    ' MsgBox returns a MsgBoxResult that is stored in a DialogResult. The
                    ' comparison with vbNo works because the No members of both enumerations share
                    ' the same underlying value.
                    Dim mAnswer As DialogResult

                    ' A store that already has products needs two confirmations, and both
                    ' default to No. Either No skips this store untouched.
                    mAnswer = MsgBox("A loja (" & LojasEscolhidas(n1).CodigoLoja & ") já possui produtos, deseja eliminá-los e criar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome)
                    ' This jump to Prox skips the rest of this store, including
                    ' FrmCloseProporção, because the progress form was not shown for it.
                    If mAnswer = vbNo Then GoTo Prox

                    mAnswer = MsgBox("Tem certeza ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome)
                    If mAnswer = vbNo Then GoTo Prox
                End If

                ' The same progress form is relabelled for this store, and the bar restarts at 0
                ' before the product rows begin.
                FRM_pBar.Text = "  Aguarde...criando estoque para a loja " & LojasEscolhidas(n1).CodigoLoja
                FRM_pBar.pBar.Value = 0
                FRM_pBar.GbProporcao.Text = " Produtos"
                ' Show is called for every store, because the end of the previous store goes
                ' through FrmCloseProporção.
                FRM_pBar.Show()
                ' The wait cursor is set per store and only put back to Default in Finally, so it
                ' stays on across all stores.
                Me.Cursor = Cursors.WaitCursor
                FrmEvento()


                ' Rows that depend on products and combos are deleted before the Estoque rows
                ' they refer to. The results of these four deletes are not checked; only the
                ' Estoque delete below decides whether this store goes on.
                DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [ComboEstoque] WHERE [CodigoLoja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False)
                DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [ComboSubgrupo] WHERE [CodigoLoja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False)
                DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Combo] WHERE [CodigoLoja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False)
                ' The target's EstoqueFornecedores rows are deleted here, and no section of this
                ' method reads or inserts EstoqueFornecedores rows itself.
                DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [EstoqueFornecedores] WHERE [CodigoLoja_FK] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False)

                ' A failed product delete ends the method through Exit Function, so the result
                ' is False. Stores already finished keep their copied data. Once any store's
                ' delete succeeds, mTudoOK stays True and the success message is shown at the
                ' end.
                mResult = DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Estoque] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False)
                If mResult = True Then
                    mTudoOK = True
                Else
                    FrmCloseProporção()
                    Exit Function
                End If

                ' These values are declared outside the row loop. The three service fields,
                ' the revenue nature code and the happy hour flag are cleared for each product.
                Dim mExibirComoHappyHour As Boolean = False
                Dim mCodigoNaturezaReceita As String = ""
                Dim mCodServicoAbrasf As String = ""
                Dim mIndicadorExigibilidadeISS As String = ""
                Dim mIndicadorIncentivoFiscal As Boolean = False

                ' Products are inserted in the order RetornaDataSet returned them. The SELECT has
                ' no ORDER BY, so that order is whatever the database gives.
                For n2 = 0 To DsEstoque.Tables(0).Rows.Count - 1
                    ' In VB, a Dim without an initializer inside a loop does not reset the
                    ' variable on each pass, so every one of these must be set for every row. Each
                    ' null check below does so on both branches, with the blank cases handed to
                    ' ComCLS.EmBranco. String variables take numbers through implicit conversion,
                    ' so a literal default such as 0 reaches the insert as the text "0".
                    Dim mProduto As String
                    Dim mQtdMin As String
                    Dim mUnidade As String
                    Dim mGrupo As String
                    Dim mSubgrupo As String
                    Dim mComposto As Boolean
                    Dim mNaoExibirNoCardapio As Boolean
                    Dim mVenda As String
                    Dim mCompra As String
                    Dim mFornecedor As String
                    Dim mImpressao As String
                    Dim mDivisor As String
                    Dim mUnidadeCompra As String
                    Dim mTeclaTerminal As String
                    Dim mPesavel As Boolean
                    Dim mProcessado As Boolean
                    Dim mImposto As String
                    Dim mCodReferencia As String
                    Dim mAuditoria As Boolean
                    Dim mCobrarServico As Boolean
                    Dim mCobrarConsumacao As Boolean
                    Dim mPontos As String
                    Dim mTributo As String
                    Dim mSetor As String
                    Dim mValidade1 As String
                    Dim mValidade2 As String
                    Dim mReceita As String
                    Dim mCreditos As String
                    Dim mQtdPromo As String
                    Dim mDescricao As String
                    Dim mMargem As String
                    Dim mTextoFiscal As String
                    Dim mTextoBotaoTouch As String
                    Dim mAparecePrincipal As Boolean
                    Dim mExibeOpcaoBoqueta As Boolean
                    Dim mTicket1a1 As Boolean
                    Dim mComplemento As Boolean
                    Dim mDesconto As Boolean
                    Dim mCorBTouch1 As String
                    Dim mCorBTouch2 As String
                    Dim mCorBTouch3 As String
                    Dim mCFOP As String
                    Dim mCST As String
                    Dim mIPI As String
                    Dim mReducaoICMS As String
                    Dim mExigeObservacao As Boolean
                    Dim mTributoCompra As String
                    Dim mTempoAdicionalEntrega As String
                    Dim mEstoqueOnline As Boolean
                    Dim mInventarioNoFechamento As Boolean
                    Dim mIntegracaoDigitot As Boolean
                    Dim mMedidorFluxo As String
                    Dim mIntegracaoChoppControl As Boolean
                    Dim mProdutoHappyHour As Boolean
                    Dim mAbateProdutoHappyHour As Boolean
                    Dim mCodHappyHour As String
                    Dim mMenorIdade As Boolean
                    Dim mTextoBotaoPocket As String
                    Dim mPontosTroca As String
                    Dim mBloquearPreco As Boolean
                    Dim mAtualizaPreco As String
                    Dim mNovoPreco As String
                    Dim mIAT As String
                    Dim mIPPT As String
                    Dim mDataAlteraNaoExibir As String
                    Dim mHoraAlteraNaoExibir As Boolean
                    Dim mOrdemTouch As String
                    Dim mMaisVendidos As Boolean
                    Dim mOrdemMaisVendidos As String
                    Dim mPeriodicidadeInventario As String
                    Dim mPlanoConta As String
                    Dim mPlanoConta2 As String
                    Dim mImprimirMonitor As Boolean
                    Dim mNaoVendavel As Boolean
                    Dim mPromoHabilitado As Boolean
                    Dim mPromoDataInicio As String
                    Dim mPromoDataFim As String
                    Dim mPromoHoraInicio As String
                    Dim mPromoHoraFim As String
                    Dim mPromoDomingo As Boolean
                    Dim mPromoSegunda As Boolean
                    Dim mPromoTerca As Boolean
                    Dim mPromoQuarta As Boolean
                    Dim mPromoQuinta As Boolean
                    Dim mPromoSexta As Boolean
                    Dim mPromoSabado As Boolean
                    Dim mPromoPreco As String
                    Dim mPromoPerc As Boolean
                    Dim mVenderApenasPromo As Boolean
                    Dim mExibeAdicional As Boolean
                    Dim mExibeEmCascata As Boolean
                    Dim mApenasUmAdicional As Boolean
                    Dim mNaoVenderAdicional As Boolean
                    Dim mQtdMaximaAdicionais As Integer
                    Dim mCODIGO_NCM As String
                    Dim mcontabilizar_ticket_medio As Boolean
                    Dim mlinha_wisr As String
                    Dim mQtdMiniAdicional As Integer
                    Dim mPIS As String
                    Dim mCOFINS As String
                    Dim mPER_REDUCAO_BC_ICMS_Adicionais As String
                    Dim mTIPO_ITEM As String
                    Dim mPIS_valor As String
                    Dim mPIS_Tipo_Calculo As String
                    Dim mCST_PIS As String
                    Dim mCOFINS_valor As String
                    Dim mCOFINS_Tipo_Calculo As String
                    Dim mCST_COFINS As String
                    Dim mPer_Reducao_Bc_Icms As String
                    Dim mExibirComoAdicional As Boolean
                    Dim mCodigoExportacao As String

                    ' These are cleared on each row so that a product whose source columns are
                    ' null does not get the previous product's values.
                    mCodigoNaturezaReceita = ""
                    mExibirComoHappyHour = False
                    ' These two are reset to Nothing, not to the empty string they were declared
                    ' with. A product whose service columns are null therefore passes Nothing to
                    ' EstoqueInsertProduto.
                    mCodServicoAbrasf = Nothing
                    mIndicadorExigibilidadeISS = Nothing
                    mIndicadorIncentivoFiscal = False

                    ' The group box caption shows the product being copied, after one leading
                    ' space. The null fallback text is the same one used for mProduto below.
                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Nome Produto")) Then
                        FRM_pBar.GbProporcao.Text = Space(1) & "PRODUTO SEM DESCRICAO"
                    Else
                        FRM_pBar.GbProporcao.Text = Space(1) & DsEstoque.Tables(0).Rows(n2).Item("Nome Produto")
                    End If

                    FrmEvento()

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Código Produto")) Then
                        ' mCodigo is a String, so a null product code is stored as "0".
                        mCodigo = 0
                    Else
                        ' The source code is carried over unchanged, so the product has the same
                        ' code in the target store. The combo, composition, add-on, marketing and
                        ' happy hour rows copied later depend on that.
                        mCodigo = DsEstoque.Tables(0).Rows(n2).Item("Código Produto")
                    End If

                    ' mProduto must be set before the fiscal text and touch button text,
                    ' because both fall back to the product name when they are null.
                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Nome Produto")) Then
                        mProduto = "PRODUTO SEM DESCRICAO"
                    Else
                        mProduto = DsEstoque.Tables(0).Rows(n2).Item("Nome Produto")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Quantidade Mínima")) Then
                        ' A null minimum quantity becomes the text "0" when the Integer literal is
                        ' assigned to the String.
                        mQtdMin = 0
                    Else
                        mQtdMin = DsEstoque.Tables(0).Rows(n2).Item("Quantidade Mínima")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Unidade")) Then
                        ' A null sale unit becomes "UN". The purchase unit further down uses the
                        ' same default.
                        mUnidade = "UN"
                    Else
                        mUnidade = DsEstoque.Tables(0).Rows(n2).Item("Unidade")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Grupo")) Then
                        ' A null group or subgroup on the product row becomes the placeholder text
                        ' "GRUPO" or "SUBGRUPO". These are fields of the product, not rows of
                        ' [Grupo Subgrupo].
                        mGrupo = "GRUPO"
                    Else
                        mGrupo = DsEstoque.Tables(0).Rows(n2).Item("Grupo")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("SubGrupo")) Then
                        mSubgrupo = "SUBGRUPO"
                    Else
                        mSubgrupo = DsEstoque.Tables(0).Rows(n2).Item("SubGrupo")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Produto Composto")) Then
                        ' Flags such as composite product and hidden-from-menu default to False
                        ' when null, and most Boolean columns below follow the same rule.
                        mComposto = False
                    Else
                        mComposto = DsEstoque.Tables(0).Rows(n2).Item("Produto Composto")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Não Exibir no Cardápio")) Then
                        mNaoExibirNoCardapio = False
                    Else
                        mNaoExibirNoCardapio = DsEstoque.Tables(0).Rows(n2).Item("Não Exibir no Cardápio")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Preço Venda")) Then
                        ' Prices become text through implicit conversion, which follows the
                        ' current culture. For example, a price of 12.5 becomes "12,5" where the
                        ' decimal separator is a comma, and EstoqueInsertProduto receives that
                        ' text.
                        mVenda = 0
                    Else
                        mVenda = DsEstoque.Tables(0).Rows(n2).Item("Preço Venda")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Preço Compra")) Then
                        mCompra = 0
                    Else
                        mCompra = DsEstoque.Tables(0).Rows(n2).Item("Preço Compra")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Fornecedor")) Then
                        ' Text fields with no literal default, such as the supplier, are handed to
                        ' ComCLS.EmBranco instead of being given a value on this line.
                        ComCLS.EmBranco(mFornecedor)
                    Else
                        mFornecedor = DsEstoque.Tables(0).Rows(n2).Item("Fornecedor")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Local Impressão")) Then
                        ' A null printing location becomes the text "NENHUM".
                        mImpressao = "NENHUM"
                    Else
                        mImpressao = DsEstoque.Tables(0).Rows(n2).Item("Local Impressão")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Dividido por")) Then
                        ' A null divisor becomes "1" rather than "0", unlike the other numeric
                        ' defaults in this loop.
                        mDivisor = 1
                    Else
                        mDivisor = DsEstoque.Tables(0).Rows(n2).Item("Dividido por")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Unidade Compra")) Then
                        mUnidadeCompra = "UN"
                    Else
                        mUnidadeCompra = DsEstoque.Tables(0).Rows(n2).Item("Unidade Compra")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Tecla Terminal")) Then
                        ' The terminal key, reference code and sector further down use the same
                        ' ComCLS.EmBranco handling when null.
                        ComCLS.EmBranco(mTeclaTerminal)
                    Else
                        mTeclaTerminal = DsEstoque.Tables(0).Rows(n2).Item("Tecla Terminal")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Pesável")) Then
                        mPesavel = False
                    Else
                        mPesavel = DsEstoque.Tables(0).Rows(n2).Item("Pesável")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Processado")) Then
                        mProcessado = False
                    Else
                        mProcessado = DsEstoque.Tables(0).Rows(n2).Item("Processado")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Imposto")) Then
                        ' A null tax value becomes "0".
                        mImposto = 0
                    Else
                        mImposto = DsEstoque.Tables(0).Rows(n2).Item("Imposto")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Código Referência")) Then
                        ComCLS.EmBranco(mCodReferencia)
                    Else
                        mCodReferencia = DsEstoque.Tables(0).Rows(n2).Item("Código Referência")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Auditoria")) Then
                        mAuditoria = False
                    Else
                        mAuditoria = DsEstoque.Tables(0).Rows(n2).Item("Auditoria")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Cobrar Serviço")) Then
                        mCobrarServico = False
                    Else
                        mCobrarServico = DsEstoque.Tables(0).Rows(n2).Item("Cobrar Serviço")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Cobrar Consumação")) Then
                        mCobrarConsumacao = False
                    Else
                        mCobrarConsumacao = DsEstoque.Tables(0).Rows(n2).Item("Cobrar Consumação")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Pontos")) Then
                        mPontos = 0
                    Else
                        mPontos = DsEstoque.Tables(0).Rows(n2).Item("Pontos")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Tributo")) Then
                        ' A null sale tax code becomes the letter "I". The purchase tax code uses
                        ' the same letter as its default.
                        mTributo = "I"
                    Else
                        mTributo = DsEstoque.Tables(0).Rows(n2).Item("Tributo")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Setor")) Then
                        ComCLS.EmBranco(mSetor)
                    Else
                        mSetor = DsEstoque.Tables(0).Rows(n2).Item("Setor")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Validade1")) Then
                        ComCLS.EmBranco(mValidade1)
                    Else
                        mValidade1 = DsEstoque.Tables(0).Rows(n2).Item("Validade1")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Validade2")) Then
                        ComCLS.EmBranco(mValidade2)
                    Else
                        mValidade2 = DsEstoque.Tables(0).Rows(n2).Item("Validade2")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Receita")) Then
                        ComCLS.EmBranco(mReceita)
                    Else
                        mReceita = DsEstoque.Tables(0).Rows(n2).Item("Receita")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Créditos")) Then
                        ' Credits, like the other counters here, default to "0" when null.
                        mCreditos = 0
                    Else
                        mCreditos = DsEstoque.Tables(0).Rows(n2).Item("Créditos")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Quantidade Venda")) Then
                        ' The sale quantity column is read into mQtdPromo, which is passed right
                        ' after the target store code in the insert.
                        mQtdPromo = 0
                    Else
                        mQtdPromo = DsEstoque.Tables(0).Rows(n2).Item("Quantidade Venda")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Descrição Produto")) Then
                        ComCLS.EmBranco(mDescricao)
                    Else
                        mDescricao = DsEstoque.Tables(0).Rows(n2).Item("Descrição Produto")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Margem Lucro")) Then
                        ' A null profit margin becomes "0".
                        mMargem = 0
                    Else
                        mMargem = DsEstoque.Tables(0).Rows(n2).Item("Margem Lucro")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Texto Fiscal")) Then
                        ' A null fiscal text falls back to the product name, which may itself
                        ' be the placeholder "PRODUTO SEM DESCRICAO".
                        mTextoFiscal = mProduto
                    Else
                        mTextoFiscal = DsEstoque.Tables(0).Rows(n2).Item("Texto Fiscal")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Texto Botão Touch")) Then
                        ' A null touch button text falls back to the product name, in the same
                        ' way as the fiscal text.
                        mTextoBotaoTouch = mProduto
                    Else
                        mTextoBotaoTouch = DsEstoque.Tables(0).Rows(n2).Item("Texto Botão Touch")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Permitir Venda Fracionada")) Then
                        ' The fractional-sale column is what fills mAparecePrincipal.
                        mAparecePrincipal = False
                    Else
                        mAparecePrincipal = DsEstoque.Tables(0).Rows(n2).Item("Permitir Venda Fracionada")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Imprimir Boqueta")) Then
                        ' The print options and the complement and automatic discount flags all
                        ' default to False when null.
                        mExibeOpcaoBoqueta = False
                    Else
                        mExibeOpcaoBoqueta = DsEstoque.Tables(0).Rows(n2).Item("Imprimir Boqueta")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Imprimir Ticket 1 a 1")) Then
                        mTicket1a1 = False
                    Else
                        mTicket1a1 = DsEstoque.Tables(0).Rows(n2).Item("Imprimir Ticket 1 a 1")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Complemento")) Then
                        mComplemento = False
                    Else
                        mComplemento = DsEstoque.Tables(0).Rows(n2).Item("Complemento")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Desconto Automatico")) Then
                        mDesconto = False
                    Else
                        mDesconto = DsEstoque.Tables(0).Rows(n2).Item("Desconto Automatico")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Botao Touch Cor 1")) Then
                        ' Each null button colour gets a fixed default text. The colours are
                        ' copied as text and are not parsed or checked here.
                        mCorBTouch1 = "67  97  161"
                    Else
                        mCorBTouch1 = DsEstoque.Tables(0).Rows(n2).Item("Botao Touch Cor 1")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Botao Touch Cor 2")) Then
                        mCorBTouch2 = "135  206  250"
                    Else
                        mCorBTouch2 = DsEstoque.Tables(0).Rows(n2).Item("Botao Touch Cor 2")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Botao Touch Cor 3")) Then
                        mCorBTouch3 = "NAVY"
                    Else
                        mCorBTouch3 = DsEstoque.Tables(0).Rows(n2).Item("Botao Touch Cor 3")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CFOP")) Then
                        ' Null CFOP and CST values go through ComCLS.EmBranco. The nullable CSOSN
                        ' flag below keeps a null as Nothing instead.
                        ComCLS.EmBranco(mCFOP)
                    Else
                        mCFOP = DsEstoque.Tables(0).Rows(n2).Item("CFOP")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CST")) Then
                        ComCLS.EmBranco(mCST)
                    Else
                        mCST = DsEstoque.Tables(0).Rows(n2).Item("CST")
                    End If

                    ' This is nullable, so a null source value reaches the insert as Nothing
                    ' rather than False.
                    Dim mCSOSN As Boolean?
                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CSOSN_Entrada")) Then
                        mCSOSN = Nothing
                    Else
                        mCSOSN = DsEstoque.Tables(0).Rows(n2).Item("CSOSN_Entrada")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("IPI")) Then
                        ' A null IPI value goes through ComCLS.EmBranco, while a null ICMS
                        ' reduction becomes "0".
                        ComCLS.EmBranco(mIPI)
                    Else
                        mIPI = DsEstoque.Tables(0).Rows(n2).Item("IPI")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Redução ICMS")) Then
                        mReducaoICMS = 0
                    Else
                        mReducaoICMS = DsEstoque.Tables(0).Rows(n2).Item("Redução ICMS")
                    End If

                    'NOVOS CAMPOS MISTERCHEFNET 1.70

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Exige Observação")) Then
                        ' A null observation-required flag becomes False.
                        mExigeObservacao = False
                    Else
                        mExigeObservacao = DsEstoque.Tables(0).Rows(n2).Item("Exige Observação")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Tributo Compra")) Then
                        mTributoCompra = "I"
                    Else
                        mTributoCompra = DsEstoque.Tables(0).Rows(n2).Item("Tributo Compra")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Tempo Adicional Entrega")) Then
                        ' A null extra delivery time becomes "0".
                        mTempoAdicionalEntrega = 0
                    Else
                        mTempoAdicionalEntrega = DsEstoque.Tables(0).Rows(n2).Item("Tempo Adicional Entrega")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Estoque Online")) Then
                        ' Online stock and inventory-at-closing flags default to False when null.
                        mEstoqueOnline = False
                    Else
                        mEstoqueOnline = DsEstoque.Tables(0).Rows(n2).Item("Estoque Online")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Inventario no Fechamento")) Then
                        mInventarioNoFechamento = False
                    Else
                        mInventarioNoFechamento = DsEstoque.Tables(0).Rows(n2).Item("Inventario no Fechamento")
                    End If


                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Integracao Digitot")) Then
                        ' The integration flags default to False and the flow meter text goes
                        ' through ComCLS.EmBranco when null.
                        mIntegracaoDigitot = False
                    Else
                        mIntegracaoDigitot = DsEstoque.Tables(0).Rows(n2).Item("Integracao Digitot")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Medidor Fluxo Digitot")) Then
                        ComCLS.EmBranco(mMedidorFluxo)
                    Else
                        mMedidorFluxo = DsEstoque.Tables(0).Rows(n2).Item("Medidor Fluxo Digitot")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Integracao Chopp Control")) Then
                        mIntegracaoChoppControl = False
                    Else
                        mIntegracaoChoppControl = DsEstoque.Tables(0).Rows(n2).Item("Integracao Chopp Control")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Produto Happy Hour")) Then
                        ' The happy hour product flags default to False, and the happy hour code
                        ' goes through ComCLS.EmBranco when null.
                        mProdutoHappyHour = False
                    Else
                        mProdutoHappyHour = DsEstoque.Tables(0).Rows(n2).Item("Produto Happy Hour")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Abate Produto Happy Hour")) Then
                        mAbateProdutoHappyHour = False
                    Else
                        mAbateProdutoHappyHour = DsEstoque.Tables(0).Rows(n2).Item("Abate Produto Happy Hour")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Codigo Happy Hour")) Then
                        ComCLS.EmBranco(mCodHappyHour)
                    Else
                        mCodHappyHour = DsEstoque.Tables(0).Rows(n2).Item("Codigo Happy Hour")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Menor de Idade")) Then
                        ComCLS.EmBranco(mMenorIdade)
                    Else
                        mMenorIdade = DsEstoque.Tables(0).Rows(n2).Item("Menor de Idade")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Texto Botao Pocket")) Then
                        ComCLS.EmBranco(mTextoBotaoPocket)
                    Else
                        mTextoBotaoPocket = DsEstoque.Tables(0).Rows(n2).Item("Texto Botao Pocket")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Pontos Para Troca")) Then
                        ' A null points-for-exchange value becomes "0".
                        mPontosTroca = 0
                    Else
                        mPontosTroca = DsEstoque.Tables(0).Rows(n2).Item("Pontos Para Troca")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Bloquear Preço")) Then
                        ' A null price-lock flag becomes False. The scheduled price update fields
                        ' below go through ComCLS.EmBranco when null.
                        mBloquearPreco = False
                    Else
                        mBloquearPreco = DsEstoque.Tables(0).Rows(n2).Item("Bloquear Preço")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Atualizacao Preço")) Then
                        ComCLS.EmBranco(mAtualizaPreco)
                    Else
                        mAtualizaPreco = DsEstoque.Tables(0).Rows(n2).Item("Atualizacao Preço")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Novo Preço")) Then
                        ComCLS.EmBranco(mNovoPreco)
                    Else
                        mNovoPreco = DsEstoque.Tables(0).Rows(n2).Item("Novo Preço")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("IAT")) Then
                        ' IAT and IPPT values are copied as they are, and a null one goes through
                        ' ComCLS.EmBranco.
                        ComCLS.EmBranco(mIAT)
                    Else
                        mIAT = DsEstoque.Tables(0).Rows(n2).Item("IAT")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("IPPT")) Then
                        ComCLS.EmBranco(mIPPT)
                    Else
                        mIPPT = DsEstoque.Tables(0).Rows(n2).Item("IPPT")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Data Atualização Não Exibir no Cardápio")) Then
                        ' The date of the hide-from-menu change is text, while the next column
                        ' fills a Boolean that defaults to False.
                        ComCLS.EmBranco(mDataAlteraNaoExibir)
                    Else
                        mDataAlteraNaoExibir = DsEstoque.Tables(0).Rows(n2).Item("Data Atualização Não Exibir no Cardápio")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Atualização Não exibir no Cardápio")) Then
                        mHoraAlteraNaoExibir = False
                    Else
                        mHoraAlteraNaoExibir = DsEstoque.Tables(0).Rows(n2).Item("Atualização Não exibir no Cardápio")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Ordem Touch")) Then
                        ' The touch order and best-seller order are text. A null order goes
                        ' through ComCLS.EmBranco, and a null best-seller flag becomes False.
                        ComCLS.EmBranco(mOrdemTouch)
                    Else
                        mOrdemTouch = DsEstoque.Tables(0).Rows(n2).Item("Ordem Touch")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Mais Vendidos")) Then
                        mMaisVendidos = False
                    Else
                        mMaisVendidos = DsEstoque.Tables(0).Rows(n2).Item("Mais Vendidos")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Ordem Mais Vendidos")) Then
                        ComCLS.EmBranco(mOrdemMaisVendidos)
                    Else
                        mOrdemMaisVendidos = DsEstoque.Tables(0).Rows(n2).Item("Ordem Mais Vendidos")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Periodicidade Inventario")) Then
                        ' The inventory period and both account plan fields go through
                        ' ComCLS.EmBranco when null.
                        ComCLS.EmBranco(mPeriodicidadeInventario)
                    Else
                        mPeriodicidadeInventario = DsEstoque.Tables(0).Rows(n2).Item("Periodicidade Inventario")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Plano de Contas")) Then
                        ComCLS.EmBranco(mPlanoConta)
                    Else
                        mPlanoConta = DsEstoque.Tables(0).Rows(n2).Item("Plano de Contas")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Plano de Contas2")) Then
                        ComCLS.EmBranco(mPlanoConta2)
                    Else
                        mPlanoConta2 = DsEstoque.Tables(0).Rows(n2).Item("Plano de Contas2")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Imprimir Monitor")) Then
                        ' Unlike most flags in this loop, a null print-to-monitor flag becomes
                        ' True.
                        mImprimirMonitor = True
                    Else
                        mImprimirMonitor = DsEstoque.Tables(0).Rows(n2).Item("Imprimir Monitor")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Nao Vendavel")) Then
                        ' A null not-for-sale flag becomes False.
                        mNaoVendavel = False
                    Else
                        mNaoVendavel = DsEstoque.Tables(0).Rows(n2).Item("Nao Vendavel")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Habilitado")) Then
                        ' Promotion dates, times and price become blank through ComCLS.EmBranco,
                        ' and every weekday flag defaults to False. A product with missing
                        ' promotion data is therefore copied with promotion disabled and no day
                        ' enabled.
                        mPromoHabilitado = False
                    Else
                        mPromoHabilitado = DsEstoque.Tables(0).Rows(n2).Item("Promo Habilitado")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Data Inicio")) Then
                        ComCLS.EmBranco(mPromoDataInicio)
                    Else
                        mPromoDataInicio = DsEstoque.Tables(0).Rows(n2).Item("Promo Data Inicio")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Data Fim")) Then
                        ComCLS.EmBranco(mPromoDataFim)
                    Else
                        mPromoDataFim = DsEstoque.Tables(0).Rows(n2).Item("Promo Data Fim")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Hora Inicio")) Then
                        ComCLS.EmBranco(mPromoHoraInicio)
                    Else
                        mPromoHoraInicio = DsEstoque.Tables(0).Rows(n2).Item("Promo Hora Inicio")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Hora Fim")) Then
                        ComCLS.EmBranco(mPromoHoraFim)
                    Else
                        mPromoHoraFim = DsEstoque.Tables(0).Rows(n2).Item("Promo Hora Fim")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Domingo")) Then
                        mPromoDomingo = False
                    Else
                        mPromoDomingo = DsEstoque.Tables(0).Rows(n2).Item("Promo Domingo")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Segunda")) Then
                        mPromoSegunda = False
                    Else
                        mPromoSegunda = DsEstoque.Tables(0).Rows(n2).Item("Promo Segunda")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Terça")) Then
                        mPromoTerca = False
                    Else
                        mPromoTerca = DsEstoque.Tables(0).Rows(n2).Item("Promo Terça")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Quarta")) Then
                        mPromoQuarta = False
                    Else
                        mPromoQuarta = DsEstoque.Tables(0).Rows(n2).Item("Promo Quarta")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Quinta")) Then
                        mPromoQuinta = False
                    Else
                        mPromoQuinta = DsEstoque.Tables(0).Rows(n2).Item("Promo Quinta")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Sexta")) Then
                        mPromoSexta = False
                    Else
                        mPromoSexta = DsEstoque.Tables(0).Rows(n2).Item("Promo Sexta")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Sabado")) Then
                        mPromoSabado = False
                    Else
                        mPromoSabado = DsEstoque.Tables(0).Rows(n2).Item("Promo Sabado")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Preço")) Then
                        ComCLS.EmBranco(mPromoPreco)
                    Else
                        mPromoPreco = DsEstoque.Tables(0).Rows(n2).Item("Promo Preço")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Promo Percentual")) Then
                        mPromoPerc = False
                    Else
                        mPromoPerc = DsEstoque.Tables(0).Rows(n2).Item("Promo Percentual")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Vender Apenas em Promo")) Then
                        mVenderApenasPromo = False
                    Else
                        mVenderApenasPromo = DsEstoque.Tables(0).Rows(n2).Item("Vender Apenas em Promo")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Exibe Adicional")) Then
                        ' The add-on display flags default to False when null.
                        mExibeAdicional = False
                    Else
                        mExibeAdicional = DsEstoque.Tables(0).Rows(n2).Item("Exibe Adicional")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Exibe Adicional em Cascata")) Then
                        mExibeEmCascata = False
                    Else
                        mExibeEmCascata = DsEstoque.Tables(0).Rows(n2).Item("Exibe Adicional em Cascata")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Um Adicional")) Then
                        mApenasUmAdicional = False
                    Else
                        mApenasUmAdicional = DsEstoque.Tables(0).Rows(n2).Item("Um Adicional")
                    End If


                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Nao Vender Adicional")) Then
                        mNaoVenderAdicional = False
                    Else
                        mNaoVenderAdicional = DsEstoque.Tables(0).Rows(n2).Item("Nao Vender Adicional")
                    End If


                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Quantidade Maxima Adicionais")) Then
                        ' The maximum number of add-ons is an Integer, so its null default is the
                        ' number 0, not text.
                        mQtdMaximaAdicionais = 0
                    Else
                        mQtdMaximaAdicionais = DsEstoque.Tables(0).Rows(n2).Item("Quantidade Maxima Adicionais")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("COD_NCM")) Then
                        ' NCM, the average-ticket flag and linha_wisr default to "", False and ""
                        ' respectively.
                        mCODIGO_NCM = ""
                    Else
                        mCODIGO_NCM = DsEstoque.Tables(0).Rows(n2).Item("COD_NCM")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("contabilizar_ticket_medio")) Then
                        mcontabilizar_ticket_medio = False
                    Else
                        mcontabilizar_ticket_medio = DsEstoque.Tables(0).Rows(n2).Item("contabilizar_ticket_medio")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("linha_wisr")) Then
                        mlinha_wisr = ""
                    Else
                        mlinha_wisr = DsEstoque.Tables(0).Rows(n2).Item("linha_wisr")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Quantidade Minima Adicionais")) Then
                        ' The minimum number of add-ons is also an Integer and defaults to 0.
                        mQtdMiniAdicional = 0
                    Else
                        mQtdMiniAdicional = DsEstoque.Tables(0).Rows(n2).Item("Quantidade Minima Adicionais")
                    End If

                    'NOVOS CAMPOS O.T.M 1.0.30
                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("PIS")) Then
                        ' PIS and COFINS default to the empty string when null.
                        mPIS = ""
                    Else
                        mPIS = DsEstoque.Tables(0).Rows(n2).Item("PIS")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("COFINS")) Then
                        mCOFINS = ""
                    Else
                        mCOFINS = DsEstoque.Tables(0).Rows(n2).Item("COFINS")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("Quantidade Minima Adicionais")) Then
                        mPER_REDUCAO_BC_ICMS_Adicionais = ""
                    Else
                        mPER_REDUCAO_BC_ICMS_Adicionais = DsEstoque.Tables(0).Rows(n2).Item("Quantidade Minima Adicionais")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("TIPO_ITEM")) Then
                        ' A null item type becomes the two-character text "00".
                        mTIPO_ITEM = "00"
                    Else
                        mTIPO_ITEM = DsEstoque.Tables(0).Rows(n2).Item("TIPO_ITEM")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("PIS_valor")) Then
                        ' The PIS and COFINS value, calculation type, CST and ICMS base reduction
                        ' fields all default to "" when null.
                        mPIS_valor = ""
                    Else
                        mPIS_valor = DsEstoque.Tables(0).Rows(n2).Item("PIS_valor")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("PIS_Tipo_Calculo")) Then
                        mPIS_Tipo_Calculo = ""
                    Else
                        mPIS_Tipo_Calculo = DsEstoque.Tables(0).Rows(n2).Item("PIS_Tipo_Calculo")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CST_PIS")) Then
                        mCST_PIS = ""
                    Else
                        mCST_PIS = DsEstoque.Tables(0).Rows(n2).Item("CST_PIS")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("COFINS_valor")) Then
                        mCOFINS_valor = ""
                    Else
                        mCOFINS_valor = DsEstoque.Tables(0).Rows(n2).Item("COFINS_valor")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("COFINS_Tipo_Calculo")) Then
                        mCOFINS_Tipo_Calculo = ""
                    Else
                        mCOFINS_Tipo_Calculo = DsEstoque.Tables(0).Rows(n2).Item("COFINS_Tipo_Calculo")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CST_COFINS")) Then
                        mCST_COFINS = ""
                    Else
                        mCST_COFINS = DsEstoque.Tables(0).Rows(n2).Item("CST_COFINS")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("PER_REDUCAO_BC_ICMS")) Then
                        mPer_Reducao_Bc_Icms = ""
                    Else
                        mPer_Reducao_Bc_Icms = DsEstoque.Tables(0).Rows(n2).Item("PER_REDUCAO_BC_ICMS")
                    End If

                    'Produto Para ser Exibido apenas como Adicional
                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("ExibirComoAdicional")) Then
                        ' A null add-on-only flag becomes False.
                        mExibirComoAdicional = False
                    Else
                        mExibirComoAdicional = DsEstoque.Tables(0).Rows(n2).Item("ExibirComoAdicional")
                    End If

                    If IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CodigoExportacao")) Then
                        ' A null export code becomes "".
                        mCodigoExportacao = ""
                    Else
                        mCodigoExportacao = DsEstoque.Tables(0).Rows(n2).Item("CodigoExportacao")
                    End If

                    ' This is assigned only when the source value is not null.
                    If Not IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CodigoNaturezaReceita")) Then
                        mCodigoNaturezaReceita = DsEstoque.Tables(0).Rows(n2).Item("CodigoNaturezaReceita")
                    End If

                    'Produto Para ser Exibido apenas como Happy Hour
                    If Not IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("ExibirComoHappyHour")) Then
                        mExibirComoHappyHour = DsEstoque.Tables(0).Rows(n2).Item("ExibirComoHappyHour")
                    End If


                    'NOVOS CAMPOS V. 1.74
                    Dim mCST_ICMS_Entrada As String = Nothing
                    Dim mCSOSN_ICMS_Entrada As Boolean? = Nothing

                    ' The CST or CSOSN, its flag (False for CST, True for CSOSN), the CFOP,
                    ' the PIS and COFINS entry fields and the supplier code passed below come
                    ' from the source row, so each copied product keeps its own values. A null
                    ' stays Nothing.
                    If Not IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CST_CSOSN_Venda")) Then
                        mCST_ICMS_Entrada = DsEstoque.Tables(0).Rows(n2).Item("CST_CSOSN_Venda")
                    End If
                    If Not IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CSOSN")) Then
                        mCSOSN_ICMS_Entrada = DsEstoque.Tables(0).Rows(n2).Item("CSOSN")
                    End If

                    'Codigo do Serviço Abrasf
                    If Not IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("CodServicoAbrasf")) Then
                        mCodServicoAbrasf = DsEstoque.Tables(0).Rows(n2).Item("CodServicoAbrasf")
                    End If

                    If Not IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("IndicadorExigibilidadeISS")) Then
                        mIndicadorExigibilidadeISS = DsEstoque.Tables(0).Rows(n2).Item("IndicadorExigibilidadeISS")
                    End If

                    If Not IsDBNull(DsEstoque.Tables(0).Rows(n2).Item("IndicadorIncentivoFiscal")) Then
                        mIndicadorIncentivoFiscal = DsEstoque.Tables(0).Rows(n2).Item("IndicadorIncentivoFiscal")
                    End If


                    '=====================================  FIM CAMPOS NOVOS  =====================================

                    If Not ComCLS.EstoqueInsertProduto(Config.ConexaoDados, mCodigo, mProduto, Config.ConfigUsuarioNome, 0, mQtdMin, mUnidade, mGrupo, mSubgrupo, mComposto, mNaoExibirNoCardapio, mVenda, mCompra, mFornecedor, mImpressao, mDivisor, mUnidadeCompra, mTeclaTerminal, mPesavel, mProcessado, mImposto, mCodReferencia, mAuditoria, mCobrarServico, mCobrarConsumacao, mPontos, mTributo, mSetor, mValidade1, mValidade2, mReceita, mCreditos, LojasEscolhidas(n1).CodigoLoja, mQtdPromo, mDescricao, mMargem, mTextoFiscal, mTextoBotaoTouch, mAparecePrincipal, mExibeOpcaoBoqueta, mTicket1a1, mComplemento, mDesconto, mCorBTouch1, mCorBTouch2, mCorBTouch3, mCFOP, mCST, mCSOSN, mIPI, mReducaoICMS, mExigeObservacao, mTributoCompra, mTempoAdicionalEntrega, mEstoqueOnline, mInventarioNoFechamento, mIntegracaoDigitot, mMedidorFluxo, mIntegracaoChoppControl, Config.TemWEB, mProdutoHappyHour, mAbateProdutoHappyHour, mCodHappyHour, mMenorIdade, mTextoBotaoPocket, mPontosTroca, mBloquearPreco, mAtualizaPreco, mNovoPreco, mIAT, mIPPT, mDataAlteraNaoExibir, mHoraAlteraNaoExibir, mPeriodicidadeInventario, mOrdemTouch, mMaisVendidos, mOrdemMaisVendidos, mPlanoConta, mPlanoConta2, mImprimirMonitor, Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("Código Fornecedor")), mNaoVendavel, mPromoHabilitado, mPromoDataInicio, mPromoDataFim, mPromoHoraInicio, mPromoHoraFim, mPromoDomingo, mPromoSegunda, mPromoTerca, mPromoQuarta, mPromoQuinta, mPromoSexta, mPromoSabado, mPromoPreco, mPromoPerc, mVenderApenasPromo, mExibeAdicional, mExibeEmCascata, mApenasUmAdicional, mNaoVenderAdicional, mQtdMaximaAdicionais, mCODIGO_NCM, mcontabilizar_ticket_medio, mlinha_wisr, "", "", mQtdMiniAdicional, mTIPO_ITEM, mCST_PIS, mPIS_valor, mPIS_Tipo_Calculo, mCST_COFINS, mCOFINS_valor, mCOFINS_Tipo_Calculo, mPer_Reducao_Bc_Icms, Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("CFOP_Venda")), mCST_ICMS_Entrada, mCSOSN_ICMS_Entrada, Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("CST_PIS_Entrada")), Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("PIS_Valor_Entrada")), Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("PIS_Per_Entrada")), Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("PIS_Tipo_Calculo_Entrada")), Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("CST_COFINS_Entrada")), Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("COFINS_Valor_Entrada")), Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("COFINS_Per_Entrada")), Convert.ToString(DsEstoque.Tables(0).Rows(n2).Item("COFINS_Tipo_Calculo_Entrada")), False, mExibirComoAdicional, mCodigoExportacao, False, mExibirComoHappyHour, mCodigoNaturezaReceita, mCodServicoAbrasf, mIndicadorExigibilidadeISS, mIndicadorIncentivoFiscal, "") Then
                        ' EstoqueInsertProduto gets the target store code in the slot after
                        ' mCreditos and the operator name from Config.ConfigUsuarioNome. The entry
                        ' tax columns, CFOP_Venda and the supplier code are read straight from the
                        ' row with Convert.ToString, which turns DBNull into an empty string, so
                        ' they need no null check above. When the insert returns False the
                        ' progress form is closed and the whole copy stops, leaving this store
                        ' with only the products inserted before it.
                        FrmCloseProporção()
                        Return False
                    End If

                    ' This runs only when the configuration allows several PIS and COFINS rows
                    ' per product. COFINS, PIS and IPI are then copied from the current store
                    ' to the target for this product code. The results of these calls are not
                    ' checked.
                    If Config.Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto Then
                        CopiaLojaPISCofinsIPI(mCodigo, ClasseFuncoesGerais.ConfigLoja, LojasEscolhidas(n1).CodigoLoja, Config.ConfigUsuarioNome, TipoTriburacao.Cofins)
                        CopiaLojaPISCofinsIPI(mCodigo, ClasseFuncoesGerais.ConfigLoja, LojasEscolhidas(n1).CodigoLoja, Config.ConfigUsuarioNome, TipoTriburacao.PIS)
                        CopiaLojaPISCofinsIPI(mCodigo, ClasseFuncoesGerais.ConfigLoja, LojasEscolhidas(n1).CodigoLoja, Config.ConfigUsuarioNome, TipoTriburacao.IPI)
                    End If

                    Try
                        ' This gives a percentage of rows done. For example, row index 49 of
                        ' 200 gives CInt(100 * 50 / 200) = 25. Any error from setting the bar
                        ' is ignored so that progress display never stops the copy.
                        FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (DsEstoque.Tables(0).Rows.Count)))
                    Catch ex As Exception

                    End Try

                Next

                ' Groups are recreated after the products and before the combo sections, which
                ' need the target's new subgroup codes to exist.
                If mTemGrupo = True Then
                    FRM_pBar.Text = "  Aguarde...criando grupos e subgrupos para a loja " & LojasEscolhidas(n1).CodigoLoja
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.GbProporcao.Text = " Grupos e Subgrupos"
                    FrmEvento()

                    ' Groups are cleared even when the source has no groups. A failed delete
                    ' stops the method with False.
                    If DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Grupo Subgrupo] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False) = False Then
                        FrmCloseProporção()
                        Return False
                    End If

                    ' The group rows come from the snapshot taken before the loop. Every target
                    ' therefore gets the same descriptions, which the description joins further
                    ' down depend on.
                    For n2 = 0 To DsGrupo.Tables(0).Rows.Count - 1
                        ' Each of these is assigned on both branches below, so none keeps a value
                        ' from an earlier group row.
                        Dim mDescricao As String
                        Dim mGrupo As String
                        Dim mExibir As Boolean
                        Dim mOrdem As String
                        Dim mPedidoCompleto As Boolean

                        FrmEvento()

                        If IsDBNull(DsGrupo.Tables(0).Rows(n2).Item("Descrição")) Then
                            ' A null description becomes "SEM DESCRICAO", and a null group type
                            ' becomes "GRUPO". A subgroup therefore only matches the combo joins
                            ' when its source type is literally "SUBGRUPO".
                            mDescricao = "SEM DESCRICAO"
                        Else
                            mDescricao = DsGrupo.Tables(0).Rows(n2).Item("Descrição")
                        End If

                        If IsDBNull(DsGrupo.Tables(0).Rows(n2).Item("Grupo")) Then
                            mGrupo = "GRUPO"
                        Else
                            mGrupo = DsGrupo.Tables(0).Rows(n2).Item("Grupo")
                        End If

                        If IsDBNull(DsGrupo.Tables(0).Rows(n2).Item("Exibir na venda")) Then
                            mExibir = False
                        Else
                            mExibir = DsGrupo.Tables(0).Rows(n2).Item("Exibir na venda")
                        End If

                        If IsDBNull(DsGrupo.Tables(0).Rows(n2).Item("Ordem")) Then
                            ' A null display order becomes the text "0".
                            mOrdem = 0
                        Else
                            mOrdem = DsGrupo.Tables(0).Rows(n2).Item("Ordem")
                        End If

                        If IsDBNull(DsGrupo.Tables(0).Rows(n2).Item("Pedido Completo")) Then
                            mPedidoCompleto = False
                        Else
                            mPedidoCompleto = DsGrupo.Tables(0).Rows(n2).Item("Pedido Completo")
                        End If

                        ' Each group gets a new GUID and the current time, and its code in the
                        ' target is generated by the insert. This is why combo subgroups are
                        ' matched by description further on.
                        If Not ComCLS.GrupoSubgrupoInsert(Config.ConexaoDados, mDescricao, Config.ConfigUsuarioNome, Now, mGrupo, System.Guid.NewGuid().ToString(), LojasEscolhidas(n1).CodigoLoja, mExibir, mOrdem, mPedidoCompleto, Config.TemWEB, "") Then
                            ' A failed group insert leaves the target with only the groups
                            ' inserted so far and ends the copy with False.
                            FrmCloseProporção()
                            Return False
                        End If

                        Try
                            If DsGrupo.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (DsGrupo.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If

                ' Only assigned when the source Codigo is not null; otherwise it keeps whatever
                ' value it last held.
                Dim nc As Integer

                ' The section is skipped when the source store has no combos, and the target's
                ' combos were already deleted above.
                If mTemCombo And DsCombo.Tables(0).Rows.Count > 0 Then
                    FRM_pBar.Text = "  Aguarde...criando combo para a loja " & LojasEscolhidas(n1).CodigoLoja
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.GbProporcao.Text = " Combo"
                    FrmEvento()

                    ' Reset to 0 on every row whose discount is null, so one combo's discount
                    ' never reaches the next.
                    Dim ValorDesconto As Decimal = 0

                    For n2 = 0 To DsCombo.Tables(0).Rows.Count - 1

                        FrmEvento()

                        If Not IsDBNull(DsCombo.Tables(0).Rows(n2).Item("Codigo")) Then
                            ' The combo code comes from the source row, and the insert below
                            ' writes it into the identity column of the target.
                            nc = DsCombo.Tables(0).Rows(n2).Item("Codigo")
                        End If

                        ' The target store code is converted to Integer here for the SQL text.
                        Dim mCodLoja As Integer
                        mCodLoja = LojasEscolhidas(n1).CodigoLoja

                        Dim Descricao As String
                        If Not IsDBNull(DsCombo.Tables(0).Rows(n2).Item("Descricao")) Then
                            Descricao = DsCombo.Tables(0).Rows(n2).Item("Descricao")
                        End If

                        If Not IsDBNull(DsCombo.Tables(0).Rows(n2).Item("ValorDesconto")) Then
                            ValorDesconto = DsCombo.Tables(0).Rows(n2).Item("ValorDesconto")
                        Else
                            ValorDesconto = 0
                        End If


                        Dim Sql As String
                        ' Cleared before each combo so that the batch holds exactly one insert.
                        Sql = String.Empty

                        ' Table constraints are switched off around each raw insert through
                        ' the local connection mConnect and switched back on right after.
                        ComCLS.HabilitarDesabilitarConstraintTabela(False, mConnect)

                        ' The batch is one string of three statements: identity insert on, the
                        ' insert, identity insert off. It is sent in a single QueryExecuteBD call.
                        Sql = " SET IDENTITY_INSERT dbo.[Combo] ON "

                        ' The combo is inserted with its source Codigo so that the CodigoCombo
                        ' values copied later into ComboSubgrupo and ComboEstoque still point
                        ' at it. SQL Server lets only one table per session have
                        ' IDENTITY_INSERT ON, so it is switched on and off inside the same
                        ' batch.
                        Sql = Sql & "Insert into [Combo] (Codigo, CodigoLoja, Descricao, ValorDesconto, DataAtualizacao, Operador) Values (" & nc & "," & mCodLoja & "," & Texto.banco(Descricao, 0, False) & "," & Replace(Conversoes.Converters.C_decCampo(ValorDesconto), ",", ".") & "," & Conversoes.Converters.Formata_DataHora_Dados_ST(DateTime.Now) & "," & Texto.banco(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, 0, False) & ")"
                        ' For example, source combo 12 copied to store 3 gives a values list that
                        ' starts 12,3, then the quoted description. The discount text follows with
                        ' any comma replaced by a dot, so the SQL reads it as a decimal point,
                        ' then the current time and the quoted operator name.
                        Sql = Sql & " SET IDENTITY_INSERT [Combo] OFF "

                        ' A failed combo insert switches the constraints back on and stops the
                        ' copy.
                        If DBUtil.QueryExecuteBD(Config.ConexaoDados, Sql, Config.TemWEB, True, False) = False Then
                            ComCLS.HabilitarDesabilitarConstraintTabela(True, mConnect)
                            FrmCloseProporção()
                            Return False
                        End If

                        ' Constraints go back on after every combo, so at most one insert runs
                        ' with them off at a time.
                        ComCLS.HabilitarDesabilitarConstraintTabela(True, mConnect)


                        Try
                            If DsCombo.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (DsCombo.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If


                ' Group codes are generated afresh in each target store, so a source subgroup
                ' code cannot be reused. This join maps each source ComboSubgrupo row to the
                ' target subgroup that has the same Descrição and Grupo = 'SUBGRUPO'. It must
                ' run after the groups for this store are recreated above, or it finds no
                ' target codes. A source subgroup with no match by description is dropped by
                ' the inner join. A description that appears twice in the target yields one
                ' row per match.
                Dim DsComboSubGrupoLoja As New DataSet
                DsComboSubGrupoLoja = ComCLS.RetornaDataSet(Config.ConexaoDados,
                                                            "SELECT c.*, sgloja.[Código] CodigoSubGrupoLoja " &
                                                            "FROM [ComboSubgrupo] c " &
                                                            " INNER JOIN [Grupo SubGrupo] sg " &
                                                            "ON sg.[Código] = c.CodigoSubGrupo " &
                                                            " AND sg.[Loja] = c.CodigoLoja " &
                                                            "AND sg.[Grupo] = 'SUBGRUPO' " &
                                                            " INNER JOIN [Grupo SubGrupo] sgloja " &
                                                            "ON sgloja.[Descrição] = sg.[Descrição] " &
                                                            "AND sgloja.loja = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False) &
                                                            "AND sgloja.[Grupo] = 'SUBGRUPO' " &
                                                            "WHERE [CodigoLoja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False),
                                                            Config.TemWEB, True)

                ' These four are declared outside the row loop and are assigned only when their
                ' column is not null, so a null keeps the previous row's value.
                Dim codigoCombo As Integer
                Dim CodigoSubGrupoLoja As Integer
                Dim codigoLojaSub As Integer
                Dim QuantidadeItens As Integer


                ' The section is skipped when no source combo subgroup found a matching target
                ' subgroup.
                If mTemCombo And DsComboSubGrupoLoja.Tables(0).Rows.Count > 0 Then
                    FRM_pBar.Text = "  Aguarde...criando combo subgrupo para a loja " & LojasEscolhidas(n1).CodigoLoja
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.GbProporcao.Text = " Combo Subgrupo"
                    FrmEvento()

                    ' Each row here is one source combo subgroup already paired with the target
                    ' subgroup that has the same description.
                    For n2 = 0 To DsComboSubGrupoLoja.Tables(0).Rows.Count - 1

                        FrmEvento()

                        If Not IsDBNull(DsComboSubGrupoLoja.Tables(0).Rows(n2).Item("CodigoCombo")) Then
                            ' The combo code is the source one, which exists in the target because
                            ' combos were inserted with their source codes above.
                            codigoCombo = DsComboSubGrupoLoja.Tables(0).Rows(n2).Item("CodigoCombo")
                        End If


                        If Not IsDBNull(DsComboSubGrupoLoja.Tables(0).Rows(n2).Item("CodigoSubGrupoLoja")) Then
                            CodigoSubGrupoLoja = DsComboSubGrupoLoja.Tables(0).Rows(n2).Item("CodigoSubGrupoLoja")
                        End If

                        ' The row is written with the target store code, not the source one.
                        codigoLojaSub = LojasEscolhidas(n1).CodigoLoja

                        If Not IsDBNull(DsComboSubGrupoLoja.Tables(0).Rows(n2).Item("QuantidadeItens")) Then
                            QuantidadeItens = DsComboSubGrupoLoja.Tables(0).Rows(n2).Item("QuantidadeItens")
                        End If

                        ' Constraints are switched off and on around each subgroup insert in the
                        ' same way as for the combo insert.
                        ComCLS.HabilitarDesabilitarConstraintTabela(False, mConnect)

                        ' The combo code is kept from the source, and the subgroup code is the
                        ' target one found by the description join. The result of the insert
                        ' is not checked.
                        Dim mSql As String = "Insert into [ComboSubgrupo] (CodigoCombo, CodigoSubGrupo, CodigoLoja, QuantidadeItens) Values (" & codigoCombo & "," & CodigoSubGrupoLoja & "," & codigoLojaSub & "," & QuantidadeItens & ")"
                        DBUtil.QueryExecuteBD(Config.ConexaoDados, mSql, Config.TemWEB, True, False)

                        ' Constraints are switched back on whether or not the insert succeeded.
                        ComCLS.HabilitarDesabilitarConstraintTabela(True, mConnect)


                        Try
                            If DsComboSubGrupoLoja.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (DsComboSubGrupoLoja.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If

                ' The joined DataSet is built per store because it depends on the target's
                ' subgroup codes, so it is released before the next store.
                DsComboSubGrupoLoja.Dispose()

                ' Built afresh for every store, for the same reason as the combo subgroup DataSet.
                Dim DsComboEstoque As New DataSet

                Dim mSql2 As String
                ' This uses the same description mapping as the combo subgroups. CodigoEstoque
                ' is kept as it is, which holds because products are inserted under their
                ' source codes, and CodigoCombo is kept because combos keep theirs.
                mSql2 = "SELECT e.*,sgloja.[Código] CodigoSubGrupoLoja FROM [ComboEstoque] e "
                mSql2 = mSql2 & "INNER JOIN [Grupo SubGrupo] sg "
                mSql2 = mSql2 & "ON sg.[Código] = e.CodigoSubGrupo "
                mSql2 = mSql2 & "AND sg.[Loja] = e.CodigoLoja "
                mSql2 = mSql2 & "AND sg.[Grupo] = 'SUBGRUPO' "
                mSql2 = mSql2 & "INNER JOIN [Grupo SubGrupo] sgloja "
                mSql2 = mSql2 & "ON sgloja.[Descrição] = sg.[Descrição] "
                mSql2 = mSql2 & "AND sgloja.loja = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False)
                mSql2 = mSql2 & "AND sgloja.[Grupo] = 'SUBGRUPO' "
                mSql2 = mSql2 & "WHERE [CodigoLoja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False)

                ' This query must run after the target's groups are recreated, or the join finds
                ' no target subgroup and the section is skipped.
                DsComboEstoque = ComCLS.RetornaDataSet(Config.ConexaoDados, mSql2, Config.TemWEB, True)

                ' Declared outside the row loop and assigned only for non-null columns, so a null
                ' keeps the previous row's value.
                Dim CodigoComboEstoque As Integer
                Dim CodigoSubGrupoLojaComboEstoque As Integer
                Dim CodigoEstoque As Double
                Dim CodigoLojaEstoque As Integer

                ' The section is skipped when no source combo product row found a matching
                ' target subgroup.
                If mTemComboEstoque And DsComboEstoque.Tables(0).Rows.Count > 0 Then
                    FRM_pBar.Text = "  Aguarde...criando combo estoque para a loja " & LojasEscolhidas(n1).CodigoLoja
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.GbProporcao.Text = " Combo Estoque"
                    FrmEvento()

                    For n2 = 0 To DsComboEstoque.Tables(0).Rows.Count - 1

                        FrmEvento()

                        If Not IsDBNull(DsComboEstoque.Tables(0).Rows(n2).Item("CodigoCombo")) Then
                            CodigoComboEstoque = DsComboEstoque.Tables(0).Rows(n2).Item("CodigoCombo")
                        End If

                        If Not IsDBNull(DsComboEstoque.Tables(0).Rows(n2).Item("CodigoSubGrupoLoja")) Then
                            CodigoSubGrupoLojaComboEstoque = DsComboEstoque.Tables(0).Rows(n2).Item("CodigoSubGrupoLoja")
                        End If

                        ' A whole product code held in a Double prints without a decimal part. For
                        ' example, 1050 is written as 1050 in the SQL text.
                        If Not IsDBNull(DsComboEstoque.Tables(0).Rows(n2).Item("CodigoEstoque")) Then
                            CodigoEstoque = DsComboEstoque.Tables(0).Rows(n2).Item("CodigoEstoque")
                        End If

                        ' The row is written with the target store code, not the source one.
                        CodigoLojaEstoque = LojasEscolhidas(n1).CodigoLoja


                        ComCLS.HabilitarDesabilitarConstraintTabela(False, mConnect)

                        ' CodigoEstoque is declared Double and is written straight into the
                        ' SQL text.
                        Dim mSql1 As String = "Insert into [ComboEstoque] (CodigoCombo, CodigoSubGrupo, CodigoEstoque, CodigoLoja) Values (" & CodigoComboEstoque & "," & CodigoSubGrupoLojaComboEstoque & "," & CodigoEstoque & "," & CodigoLojaEstoque & ")"
                        DBUtil.QueryExecuteBD(Config.ConexaoDados, mSql1, Config.TemWEB, True, False)

                        ' The result of the ComboEstoque insert is not checked, so a failed row
                        ' does not stop the copy. Constraints are switched back on either way.
                        ComCLS.HabilitarDesabilitarConstraintTabela(True, mConnect)


                        Try
                            If DsComboEstoque.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (DsComboEstoque.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try

                    Next
                End If

                ' Released once per store, after its combo products are written.
                DsComboEstoque.Dispose()

                ' When the user answered No, the target's existing compositions are neither
                ' deleted nor replaced.
                If mComposição Then

                    ' Composition rows are written only after the products, so the composite and
                    ' component codes they hold already exist in the target under the same codes.
                    FRM_pBar.Text = "  Aguarde...criando composições para a loja " & LojasEscolhidas(n1).CodigoLoja
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.GbProporcao.Text = " Composições"
                    FrmEvento()

                    ' The delete happens only on a Yes answer. If it fails, the method stops
                    ' before any composition is written to this store.
                    If DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Composições] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False) = False Then
                        FrmCloseProporção()
                        Return False
                    End If

                    For n2 = 0 To DsComposição.Tables(0).Rows.Count - 1
                        ' Each of these is assigned on both branches below, so none keeps a value
                        ' from an earlier composition row.
                        Dim mCodComp As String
                        Dim mQtd As String
                        Dim mExibirVenda As Boolean

                        FrmEvento()

                        ' mCodigo is reused here for the composite product's code.
                        If IsDBNull(DsComposição.Tables(0).Rows(n2).Item("Código Composto")) Then
                            mCodigo = 0
                        Else
                            mCodigo = DsComposição.Tables(0).Rows(n2).Item("Código Composto")
                        End If

                        If IsDBNull(DsComposição.Tables(0).Rows(n2).Item("Código Composição")) Then
                            ' A null component code or quantity becomes "0", so the row is still
                            ' inserted rather than skipped.
                            mCodComp = 0
                        Else
                            mCodComp = DsComposição.Tables(0).Rows(n2).Item("Código Composição")
                        End If

                        If IsDBNull(DsComposição.Tables(0).Rows(n2).Item("Quantidade")) Then
                            mQtd = 0
                        Else
                            mQtd = DsComposição.Tables(0).Rows(n2).Item("Quantidade")
                        End If

                        If IsDBNull(DsComposição.Tables(0).Rows(n2).Item("Exibir Venda")) Then
                            mExibirVenda = False
                        Else
                            mExibirVenda = DsComposição.Tables(0).Rows(n2).Item("Exibir Venda")
                        End If

                        ' Each composition is inserted for the target store with the operator name
                        ' and the current time. A False result stops the whole copy.
                        If Not ComCLS.ComposiçãoInsert(Config.ConexaoDados, mCodigo, mCodComp, mQtd, LojasEscolhidas(n1).CodigoLoja, Config.ConfigUsuarioNome, Now, Config.TemWEB, mExibirVenda) Then
                            FrmCloseProporção()
                            Return False
                        End If

                        Try
                            If DsComposição.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (DsComposição.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If

                ' When the user answered No, the target's existing add-ons stay as they are.
                If mAdicional Then

                    ' Add-ons follow compositions and use the same delete-then-insert pattern,
                    ' which runs only on a Yes answer.
                    FRM_pBar.Text = "  Aguarde...criando adicionais para a loja " & LojasEscolhidas(n1).CodigoLoja
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.GbProporcao.Text = " Adicionais"
                    FrmEvento()

                    If DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Adicionais] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False) = False Then
                        FrmCloseProporção()
                        Return False
                    End If

                    For n2 = 0 To DsAdicional.Tables(0).Rows.Count - 1
                        Dim mCodAdicional As String

                        FrmEvento()

                        If IsDBNull(DsAdicional.Tables(0).Rows(n2).Item("Código Produto")) Then
                            ' Null product and add-on codes become "0", and the row is still
                            ' inserted.
                            mCodigo = 0
                        Else
                            mCodigo = DsAdicional.Tables(0).Rows(n2).Item("Código Produto")
                        End If

                        If IsDBNull(DsAdicional.Tables(0).Rows(n2).Item("Código Adicional")) Then
                            mCodAdicional = 0
                        Else
                            mCodAdicional = DsAdicional.Tables(0).Rows(n2).Item("Código Adicional")
                        End If

                        ' Both product codes are kept from the source and written with the target
                        ' store, the operator and the current time. A False result stops the whole
                        ' copy.
                        If Not ComCLS.ProdutoEspecialInsert(Config.ConexaoDados, mCodigo, mCodAdicional, LojasEscolhidas(n1).CodigoLoja, Config.ConfigUsuarioNome, Now, Config.TemWEB) Then
                            FrmCloseProporção()
                            Return False
                        End If

                        Try
                            If DsAdicional.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (DsAdicional.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If

                If mTemAdicionalMarketing Then

                    FRM_pBar.Text = "  Aguarde...criando produtos marketing para a loja " & LojasEscolhidas(n1).CodigoLoja
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.GbProporcao.Text = " Produtos Marketing"
                    FrmEvento()

                    ' Marketing products are always replaced. The number of days defaults to 0
                    ' when null.
                    If DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Produto Marketing] WHERE [Loja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False) = False Then
                        FrmCloseProporção()
                        Return False
                    End If

                    ' Each marketing row carries only a product code and a number of days, and
                    ' both are kept from the source.
                    For n2 = 0 To DsProdutoMarketing.Tables(0).Rows.Count - 1
                        FrmEvento()

                        If IsDBNull(DsProdutoMarketing.Tables(0).Rows(n2).Item("Código Produto")) Then
                            mCodigo = 0
                        Else
                            mCodigo = DsProdutoMarketing.Tables(0).Rows(n2).Item("Código Produto")
                        End If

                        Dim mDias As String

                        If IsDBNull(DsProdutoMarketing.Tables(0).Rows(n2).Item("Nº Dias Para Envio")) Then
                            mDias = 0
                        Else
                            mDias = DsProdutoMarketing.Tables(0).Rows(n2).Item("Nº Dias Para Envio")
                        End If


                        ' A False result from the marketing insert stops the whole copy.
                        If Not ComCLS.ProdutoMarketingInsert(Config.ConexaoDados, mCodigo, mDias, LojasEscolhidas(n1).CodigoLoja, Config.TemWEB) Then
                            FrmCloseProporção()
                            Return False
                        End If

                        Try
                            If DsProdutoMarketing.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (DsProdutoMarketing.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try
                    Next

                End If

                If mTemHappyHour Then

                    FRM_pBar.Text = "  Aguarde...criando composições Happy Hour para a loja " & LojasEscolhidas(n1).CodigoLoja
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.GbProporcao.Text = " Composições Happy Hour"
                    FrmEvento()

                    ' Happy hour rows are keyed by CodLoja rather than Loja.
                    If DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [ProdutoHappyHour] WHERE [CodLoja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False) = False Then
                        FrmCloseProporção()
                        Return False
                    End If

                    For n2 = 0 To DsProdutoHappyHour.Tables(0).Rows.Count - 1
                        FrmEvento()


                        ' A new object is created for each row, so no field carries over from the
                        ' previous happy hour entry.
                        Dim mProdutoHappyHour As New ClassesMisterChefNet.ProdutoHappyHour

                        With mProdutoHappyHour

                            ' Each happy hour row is rebuilt as an object and saved through
                            ' claHappyHour with the target store code. The parent and happy
                            ' hour product codes are kept, and they match because products
                            ' keep their source codes.
                            .CodProdutoPai = C_dblCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("CodProdutoPai"))
                            .CodProdutoHappyHour = C_dblCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("CodProdutoHappyHour"))

                            ' Only the store code changes. The days, dates and discount are
                            ' copied as they are.
                            .CodLoja = LojasEscolhidas(n1).CodigoLoja

                            ' Each weekday flag goes through C_boolCampo, while the dates below
                            ' use Convert.ToDateTime.
                            .SegundaFeira = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("SegundaFeira"))
                            .TercaFeira = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("TercaFeira"))
                            .QuartaFeira = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("QuartaFeira"))
                            .QuintaFeira = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("QuintaFeira"))
                            .SextaFeira = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("SextaFeira"))
                            .Sabado = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("Sabado"))
                            .Domingo = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("Domingo"))

                            ' Convert.ToDateTime throws on DBNull. A source row without
                            ' DataInicio or DataTermino therefore ends the whole copy through
                            ' the outer Catch.
                            .DataInicio = Convert.ToDateTime(DsProdutoHappyHour.Tables(0).Rows(n2).Item("DataInicio"))
                            .DataTermino = Convert.ToDateTime(DsProdutoHappyHour.Tables(0).Rows(n2).Item("DataTermino"))

                            ' The discount price is assigned straight from the row, without a
                            ' conversion helper.
                            .PrecoDesconto = DsProdutoHappyHour.Tables(0).Rows(n2).Item("PrecoDesconto")
                            .DescontoEmPercentual = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("DescontoEmPercentual"))
                            .SomenteUmProduto = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("SomenteUmProduto"))
                            .LancarProximoPedido = C_boolCampo(DsProdutoHappyHour.Tables(0).Rows(n2).Item("LancarProximoPedido"))

                        End With

                        ' A False result from CadastraProdutoHappyHour stops the whole copy,
                        ' leaving the target with the happy hour rows saved before it.
                        If Not ClassesMisterChefNet.claHappyHour.CadastraProdutoHappyHour(mProdutoHappyHour) Then
                            FrmCloseProporção()
                            Return False
                        End If

                        Try
                            If DsProdutoHappyHour.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (DsProdutoHappyHour.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If

                If mCadastroFidelidade Then

                    Dim mMensagemSaldoConta As String = ""

                    ' Loyalty data is always copied, messages first and then offers, each with its
                    ' own delete.
                    FRM_pBar.Text = "  Aguarde...copiando cadastro de Fidelidade para a loja " & LojasEscolhidas(n1).CodigoLoja
                    FRM_pBar.pBar.Value = 0
                    FRM_pBar.GbProporcao.Text = " Cadastro de Fidelidade"
                    FrmEvento()

                    '####### Mensagem de Saldo de Conta #####

                    If DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [FidelidadeMensagemSaldo] WHERE [CodigoLoja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False) = False Then
                        FrmCloseProporção()
                        Return False
                    End If

                    For n2 = 0 To dsFidelidadeMensagemSaldo.Tables(0).Rows.Count - 1

                        FrmEvento()

                        ' A new message object is built for each source row.
                        Dim objFidelidadeMensagemSaldo As New FidelidadeMensagem
                        ' An empty message part in the source store is copied as an empty
                        ' text.
                        objFidelidadeMensagemSaldo.PrimeiraParteMensagem = dsFidelidadeMensagemSaldo.Tables(0).Rows(n2).Item("PrimeiraParteMensagem").ToString()
                        objFidelidadeMensagemSaldo.SegundaParteMensagem = dsFidelidadeMensagemSaldo.Tables(0).Rows(n2).Item("SegundaParteMensagem").ToString()
                        objFidelidadeMensagemSaldo.TerceiraParteMensagem = dsFidelidadeMensagemSaldo.Tables(0).Rows(n2).Item("TerceiraParteMensagem").ToString()
                        objFidelidadeMensagemSaldo.MensagemRodape = dsFidelidadeMensagemSaldo.Tables(0).Rows(n2).Item("MensagemRodape").ToString()
                        ' The message is saved under the target store code.
                        objFidelidadeMensagemSaldo.CodigoLoja = LojasEscolhidas(n1).CodigoLoja

                        ' The result of this insert is not checked, so a failed message insert
                        ' does not stop the copy.
                        FidelidadeWeb.InserirFidelidadeMensagem(objFidelidadeMensagemSaldo)

                        Try
                            If dsFidelidadeMensagemSaldo.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (dsFidelidadeMensagemSaldo.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try

                    Next

                    '####### Mensagem de Saldo de Conta #####

                    '####### Oferta #####

                    If DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [FidelidadeOferta] WHERE [CodigoLoja] = " & C_numCampo(LojasEscolhidas(n1).CodigoLoja, False), Config.TemWEB, True, False) = False Then
                        FrmCloseProporção()
                        Return False
                    End If

                    For n2 = 0 To dsFidelidadeOferta.Tables(0).Rows.Count - 1

                        FrmEvento()

                        ' A new offer object is built for each source row.
                        Dim objFidelidadeOferta As New ItensFidelidadeOferta

                        With objFidelidadeOferta
                            ' The offer keeps its source ID and product code, and only
                            ' CodigoLoja changes. The result of InserirFidelidadeOferta is not
                            ' checked.
                            .ID = dsFidelidadeOferta.Tables(0).Rows(n2).Item("ID")
                            .CodigoProduto = dsFidelidadeOferta.Tables(0).Rows(n2).Item("CodigoProduto")
                            .DescricaoOferta = dsFidelidadeOferta.Tables(0).Rows(n2).Item("DescricaoOferta")
                            .PontoTroca = dsFidelidadeOferta.Tables(0).Rows(n2).Item("PontoTroca")
                            .DataInicioOferta = dsFidelidadeOferta.Tables(0).Rows(n2).Item("DataInicioOferta")
                            .DataFimOferta = dsFidelidadeOferta.Tables(0).Rows(n2).Item("DataFimOferta")
                            ' The discount and value are turned into text first, so a DBNull
                            ' reaches C_decCampo as an empty string.
                            .DescontoTroca = C_decCampo(dsFidelidadeOferta.Tables(0).Rows(n2).Item("DescontoTroca").ToString())
                            .ValorTroca = C_decCampo(dsFidelidadeOferta.Tables(0).Rows(n2).Item("ValorTroca").ToString())
                            .TipoOferta = dsFidelidadeOferta.Tables(0).Rows(n2).Item("TipoOferta")
                            ' The offer is saved under the target store code.
                            .CodigoLoja = LojasEscolhidas(n1).CodigoLoja
                        End With

                        FidelidadeWeb.InserirFidelidadeOferta(objFidelidadeOferta)

                        Try
                            If dsFidelidadeOferta.Tables(0).Rows.Count > 0 Then
                                FRM_pBar.pBar.Value = CInt(100 * ((n2 + 1) / (dsFidelidadeOferta.Tables(0).Rows.Count)))
                            End If
                        Catch ex As Exception

                        End Try
                    Next

                    '####### FIM Oferta #####

                End If

                ' This closes the progress display for the finished store before the next one
                ' starts.
                FrmCloseProporção()
' Both a skipped store and a finished one arrive here. n1 moves to the next entry, and the While
' condition then checks its code.
Prox:
                n1 = n1 + 1

            End While

            ' The source DataSets are released once, after every chosen store has been handled.
            DsEstoque.Dispose()
            DsGrupo.Dispose()
            DsComposição.Dispose()
            DsAdicional.Dispose()
            DsProdutoMarketing.Dispose()
            DsCombo.Dispose()

            ' The success message appears only if at least one store had its products
            ' replaced. The method still returns True when every store was skipped.
            If mTudoOK Then
                MsgBox("Copia efetuada com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            End If

            ' Reached only after the loop ends at an empty store code, so every chosen store was
            ' either copied or skipped by the user.
            Return True

        Catch ex As Exception
            ' After the message, the method ends with its default value, False.
            MsgBox(ex.Message)

        Finally
            ' Finally runs on every return, including the early ones before the form was
            ' hidden. The progress form is closed, the cursor restored and the form enabled
            ' again.
            FrmCloseProporção()

            Cursor = Cursors.Default
            Me.Enabled = True
            FrmVisible(False)
        End Try

    End Function

End Class
