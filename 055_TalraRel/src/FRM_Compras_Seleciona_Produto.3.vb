' A product picker for purchase entries that looks up stock items and fills the form with their
' purchase data. On load it fills the CFOP and CST combos from their tables, clears every product
' field and records the user's factor-change right in TemDireito. The user types a reference or
' product code and presses Enter. AnalisaEnterProduto then reads the item from Estoque for the
' configured store, rejects unknown, composite or pending-inventory items, and copies
' UsarCLS.Retorno1 to Retorno17 into the fields. The shared FrmOpen flag is True while code writes
' fields, which stops the TextChanged handlers from clearing the form.
Option Strict Off
Option Explicit On

Partial Public Class FRM_Compras_Seleciona_Produto
	Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If FrmLoad returns False the form closes. Any exception raised here is swallowed, so the
    ''' form then stays open with no message.
    ''' </summary>
    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If FrmLoad() = False Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both branches of the access check return True, so False comes back only when an exception is
    ''' caught and shown. The Finally block always clears FrmOpen so that later typing in the code
    ''' boxes is handled as user input.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            ' The combos must be bound before FrmErase runs, because FrmEraseProduto sets
            ' SelectedIndex = 0 on cb_CFOP and cb_CST. The Boolean this returns is not checked
            ' here.
            CarregaCodigosFiscais()
            FrmErase()
            DesbloqueiaMenu(PbMenuAlterarFator, Shortcut.F6)

            PbBarraRodape.Text = " F2 - Pesquisar  |  F5 - Adicionar  |  F6 - Alterar Fator  |  F8 - Apagar"

            ' The result only chooses the value of TemDireito. In both cases the form still opens.
            If UsarCLS.ChecaDireitoAcesso("ALTERAR FATOR PRODUTO", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = True Then
                TemDireito = True
                FrmLoad = True
            Else
                TemDireito = False
                FrmLoad = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FrmOpen = False
        End Try
    End Function

    ''' <summary>
    ''' Two in-memory tables are built and bound, each with a code column and a name column. Each
    ''' list starts with a row whose code is "0" and whose name is empty, so index 0 is a blank
    ''' choice. On error the message goes to MontaMsgErro and MontaInsertErro and the function
    ''' returns False.
    ''' </summary>
    Private Function CarregaCodigosFiscais() As Boolean
        CarregaCodigosFiscais = False
        Try
            Dim ParaLoop As Integer
            DSCFOP = New DataSet
            DTCFOP = New DataTable
            DSCFOP.Tables.Clear()
            DTCFOP.TableName = "Tabela"
            ' Type 1 makes the code column Decimal and type 2 makes the name column String. A code
            ' string added later is converted on assignment, so "0" is stored as 0.
            AdicionaColuna(DTCFOP, "Código CFOP", 1)
            AdicionaColuna(DTCFOP, "Nome CFOP", 2)
            DSCFOP.Tables.Add(DTCFOP)
            Dim RSCFOP As New DataSet
            ' The query selects the code twice and aliases the second copy as the name, so the
            ' combo shows the code itself as its text.
            RSCFOP = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código CFOP], [Código CFOP] 'Nome CFOP' FROM [CFOP] Order by [Código CFOP]", UsarCLS.TemWEB)
            ' The blank row is added before the database rows, so it always sits at index 0 even
            ' when the table is empty.
            AdicionaItemListaCFOP(DSCFOP, "0", "")
            If RSCFOP.Tables(0).Rows.Count > 0 Then
                For ParaLoop = 0 To RSCFOP.Tables(0).Rows.Count - 1
                    AdicionaItemListaCFOP(DSCFOP, RSCFOP.Tables(0).Rows(ParaLoop).Item("Código CFOP"), RSCFOP.Tables(0).Rows(ParaLoop).Item("Nome CFOP"))
                Next
            End If
            cb_CFOP.DataSource = DSCFOP.Tables(0) 'Esta é a tabela com os dados selecionados
            cb_CFOP.DisplayMember = "Nome CFOP" 'Este é o dado que aparecerá no combo
            cb_CFOP.ValueMember = "Código CFOP" 'Este o dado que será selecionado programaticamente na tabela

            cb_CFOP.SelectedIndex = 0

            DSCST = New DataSet
            DTCST = New DataTable
            DSCST.Tables.Clear()
            DTCST.TableName = "Tabela"
            AdicionaColuna(DTCST, "Código CST", 1)
            AdicionaColuna(DTCST, "Nome CST", 2)
            DSCST.Tables.Add(DTCST)
            ' RSCFOP is reused for the CST query. The CST list follows the same pattern: a blank
            ' row, then each code shown as its own name.
            RSCFOP = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código CST], [Código CST] 'Nome CST' FROM [CST] Order by [Código CST]", UsarCLS.TemWEB)
            AdicionaItemListaCST(DSCST, "0", "")
            If RSCFOP.Tables(0).Rows.Count > 0 Then
                For ParaLoop = 0 To RSCFOP.Tables(0).Rows.Count - 1
                    AdicionaItemListaCST(DSCST, RSCFOP.Tables(0).Rows(ParaLoop).Item("Código CST"), RSCFOP.Tables(0).Rows(ParaLoop).Item("Nome CST"))
                Next
            End If
            cb_CST.DataSource = DSCST.Tables(0) 'Esta é a tabela com os dados selecionados
            cb_CST.DisplayMember = "Nome CST" 'Este é o dado que aparecerá no combo
            cb_CST.ValueMember = "Código CST" 'Este o dado que será selecionado programaticamente na tabela

            cb_CST.SelectedIndex = 0

            CarregaCodigosFiscais = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Type 1 gives Decimal, 2 gives String and 3 gives DateTime. Any other value leaves the
    ''' DataColumn at its default String type. A duplicate column name throws, which is reported and
    ''' logged, and the function returns False.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim DColuna As DataColumn 'Pode se usar no CarregaCodigosFiscais
            DColuna = New DataColumn
            DColuna.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    DColuna.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    DColuna.DataType = System.Type.GetType("System.String")
                Case 3
                    DColuna.DataType = System.Type.GetType("System.DateTime")
            End Select
            DTable.Columns.Add(DColuna)

            AdicionaColuna = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The row is built in the class field ItemDataRow and appended to the first table of DS. If
    ''' the code can't be converted to the Decimal column, the exception is swallowed and that entry
    ''' is simply left out of the list.
    ''' </summary>
    Private Sub AdicionaItemListaCFOP(ByVal DS As DataSet, ByVal CodigoEstoque As String, ByVal NomeEstoque As String)
        Try
            ItemDataRow = DS.Tables(0).NewRow
            ItemDataRow.Item("Código CFOP") = CodigoEstoque
            ItemDataRow.Item("Nome CFOP") = NomeEstoque
            DS.Tables(0).Rows.Add(ItemDataRow)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as the CFOP version but for the CST columns. A failing row is silently skipped.
    ''' </summary>
    Private Sub AdicionaItemListaCST(ByVal DS As DataSet, ByVal CodigoEstoque As String, ByVal NomeEstoque As String)
        Try
            ItemDataRow = DS.Tables(0).NewRow
            ItemDataRow.Item("Código CST") = CodigoEstoque
            ItemDataRow.Item("Nome CST") = NomeEstoque
            DS.Tables(0).Rows.Add(ItemDataRow)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This is a full reset: both code boxes are cleared and focus goes to the reference box.
    ''' </summary>
    Private Sub FrmErase()
        Try
            FrmEraseProduto(True, True)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The two flags pick which code box survives. Each TextChanged handler passes False for the
    ''' box being typed in, so the user's input is kept. Factor and purchase unit go back to
    ''' read-only on every clear, and quantity is set to 0 rather than blank.
    ''' </summary>
    Private Sub FrmEraseProduto(ByVal EraseReferencia As Boolean, ByVal EraseCodigo As Boolean)
        Try
            txtFator.ReadOnly = True
            txtUnCompra.ReadOnly = True
            EmBranco(txtNomeProduto)
            EmBranco(txtGrupo)
            EmBranco(txtSubgrupo)
            txtQtde.Text = 0
            EmBranco(txtUnCompra)
            EmBranco(txtUnVenda)
            EmZero(txtPrecoUn)
            EmZero(txtValor)
            cb_CFOP.SelectedIndex = 0
            cb_CST.SelectedIndex = 0
            cb_Tributo.SelectedIndex = 0
            EmZero(txtICMS)
            EmZero(txtAliquotaIPI)
            EmZero(txtIPI)
            EmBranco(txtFator)
            EmBranco(txtBaseICMS)
            EmBranco(txtValorICMS)
            EmBranco(txtBaseICMSST)
            EmBranco(txtValorICMSST)
            EmBranco(txtValorAcrescimo)
            EmBranco(txtValorDesconto)
            If EraseReferencia = True Then
                EmBranco(txtCodigoReferencia)
            End If
            If EraseCodigo = True Then
                EmBranco(txtCodigoProduto)
            End If
            ' Focus moves only on a full reset. A partial clear leaves the caret in the box the
            ' user is typing in.
            If EraseReferencia = True And EraseCodigo = True Then
                LimpaeFoco(txtCodigoReferencia, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Editing the reference discards the loaded product, including the product code. FrmOpen
    ''' guards the reentry: clearing txtCodigoProduto fires its own TextChanged, which would
    ''' otherwise clear this reference box in turn.
    ''' </summary>
    Private Sub txtCodigoReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoReferencia.TextChanged
        Try
            If FrmOpen = False Then
                FrmOpen = True
                FrmEraseProduto(False, True)
                FrmOpen = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter with a non-empty text runs the lookup. Space opens AbreCardapio instead.
    ''' </summary>
    Private Sub txtCodigoReferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoReferencia.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtCodigoReferencia.Text <> "" Then
                AnalisaEnterProduto(txtCodigoReferencia)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Space Then
                AbreCardapio()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the reference handler: editing the product code clears all other fields and the
    ''' reference, but keeps the typed code.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            If FrmOpen = False Then
                FrmOpen = True
                FrmEraseProduto(True, False)
                FrmOpen = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtCodigoProduto.Text <> "" Then
                AnalisaEnterProduto(txtCodigoProduto)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Space Then
                AbreCardapio()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs only while a product code is present. Example: ICMS 12,00 gives "T". ICMS 0 gives
    ''' TributoAnterior if it is set, otherwise "I". During AnalisaEnterProduto this fires with the
    ''' previous product's TributoAnterior, because txtICMS is filled before TributoAnterior is
    ''' reassigned; the later cb_Tributo assignment overwrites that result.
    ''' </summary>
    Private Sub txtICMS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtICMS.TextChanged
        Try
            If txtCodigoProduto.Text <> "" Then
                If CDbl2(txtICMS.Text) > 0 Then
                    cb_Tributo.Text = "T"
                Else
                    If TributoAnterior <> "" Then
                        cb_Tributo.Text = TributoAnterior
                    Else
                        cb_Tributo.Text = "I"
                    End If

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a product was found, passed every check and was copied into the form.
    ''' Every rejection shows a message, clears and focuses the box that was used, and returns
    ''' False.
    ''' </summary>
    Private Function AnalisaEnterProduto(ByVal Campo As TextBox) As Boolean
        AnalisaEnterProduto = False
        Try
            Dim RSRetorno As DataSet
            If Campo.Text <> "" Then

                ' The count query comes first. Zero matches stops with "not found", more than one
                ' sends the user to the picker, and exactly one is read directly by reference.
                If Campo.Name = "txtCodigoReferencia" Then 'Como pode haver codigo de referencia repetido tem que fazer outra pesquisa
                    'quando Existe referência repetida
                    If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT Count (*) As 'Contador' FROM [Estoque] WHERE [Código Referência] = " & crtTexto(Campo.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB, True, "Contador") = False Then
                        MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtCodigoReferencia, False)
                        Exit Function
                    ElseIf CDbl2(Trim(UsarCLS.Retorno1)) > 1 And Not CDbl2(Trim(UsarCLS.Retorno1)) = 0 Then
                        MsgBox("Existem " & CDbl2(Trim(UsarCLS.Retorno1)) & " produtos com este código referência, selecione o desejado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                        TelaCardapio(4, "Compras", True, UsarCLS.TemWEB, Campo.Text)
                        If ArmazenaCodigoCardapio <> "" Then
                            ' The chosen item is then read by product code. The code below treats
                            ' Retorno1 to Retorno17 as the listed columns in order: Retorno1 is
                            ' the code, Retorno12 is Produto Composto and Retorno13 is Tributo
                            ' Compra.
                            If UsarCLS.ProcuraCampos20("Código Produto", _
                             "Código Referência", _
                             "Nome Produto", _
                             "Grupo", _
                             "Subgrupo", _
                             "Unidade Compra", _
                             "Preço Compra", _
                             "CFOP", _
                             "CST", _
                             "Redução ICMS", _
                             "IPI", _
                             "Produto Composto", _
                             "Tributo Compra", _
                             "Dividido Por", _
                             "Plano de Contas", _
                             "Plano de Contas2", _
                             "Unidade", _
                             "", _
                             "", _
                             "", _
                             UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(ArmazenaCodigoCardapio) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                                LimpaeFoco(txtCodigoProduto, False)
                                Exit Function
                            End If
                        Else
                            Exit Function
                        End If
                    Else
                        If UsarCLS.ProcuraCampos20("Código Produto", _
                         "Código Referência", _
                         "Nome Produto", _
                         "Grupo", _
                         "Subgrupo", _
                         "Unidade Compra", _
                         "Preço Compra", _
                         "CFOP", _
                         "CST", _
                         "Redução ICMS", _
                         "IPI", _
                         "Produto Composto", _
                         "Tributo Compra", _
                         "Dividido Por", _
                         "Plano de Contas", _
                         "Plano de Contas2", _
                         "Unidade", _
                         "", _
                         "", _
                         "", _
                         UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Referência] = " & crtTexto(Campo.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                            MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            LimpaeFoco(txtCodigoProduto, False)
                            Exit Function
                        End If
                    End If
                Else
                    ' This is the product-code path; it looks the item up directly by Código
                    ' Produto within the store.
                    If UsarCLS.ProcuraCampos20("Código Produto", _
                     "Código Referência", _
                     "Nome Produto", _
                     "Grupo", _
                     "Subgrupo", _
                     "Unidade Compra", _
                     "Preço Compra", _
                     "CFOP", _
                     "CST", _
                     "Redução ICMS", _
                     "IPI", _
                     "Produto Composto", _
                     "Tributo Compra", _
                     "Dividido Por", _
                     "Plano de Contas", _
                     "Plano de Contas2", _
                     "Unidade", _
                     "", _
                     "", _
                     "", _
                     UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(Campo.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                        MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtCodigoProduto, False)
                        Exit Function
                    End If
                End If
                ' This is a second not-found check that covers a lookup that succeeded but
                ' returned no product code.
                If Trim(UsarCLS.Retorno1) = "" Then
                    MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    If Campo.Name = "txtCodigoReferencia" Then
                        LimpaeFoco(txtCodigoReferencia, False)
                    Else
                        LimpaeFoco(txtCodigoProduto, False)
                    End If
                    Exit Function
                End If

                ' A composite product is refused even when it was found.
                If CBool2(UsarCLS.Retorno12) = True Then 'É Retornado falso caso o produto selecionado não for composto
                    MsgBox("Produtos compostos não são permitidos !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    If Campo.Name = "txtCodigoReferencia" Then
                        LimpaeFoco(txtCodigoReferencia, False)
                    Else
                        LimpaeFoco(txtCodigoProduto, False)
                    End If
                    Exit Function
                End If


                ' Any row in Inventario Pendente for this product and store blocks the entry. The
                ' message shows the code from Retorno1 and the name from Retorno3.
                RSRetorno = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Inventario Pendente] WHERE [Código Produto] = " & crtNumero(UsarCLS.Retorno1) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB)
                If RSRetorno.Tables(0).Rows.Count = 0 Then
                    RSRetorno.Dispose()
                Else
                    MsgBox("Produto (" & UsarCLS.Retorno1 & " - " & UsarCLS.Retorno3 & ") com inventário pendente, não é possível dar entrada !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    RSRetorno.Dispose()
                    If Campo.Name = "txtCodigoReferencia" Then
                        LimpaeFoco(txtCodigoReferencia, False)
                    Else
                        LimpaeFoco(txtCodigoProduto, False)
                    End If
                    Exit Function
                End If

                ' FrmOpen stays True while the fields are written, so the code-box TextChanged
                ' handlers don't wipe what is being filled. The Finally block resets it on every
                ' exit.
                FrmOpen = True
                txtCodigoProduto.Text = UsarCLS.Retorno1
                txtCodigoReferencia.Text = UsarCLS.Retorno2
                txtNomeProduto.Text = UsarCLS.Retorno3
                txtGrupo.Text = UsarCLS.Retorno4
                txtSubgrupo.Text = UsarCLS.Retorno5
                txtUnCompra.Text = UsarCLS.Retorno6
                ' The unit price and the value both start at the product's purchase price.
                txtPrecoUn.Text = FormataPreco(UsarCLS.Retorno7)
                txtValor.Text = FormataPreco(UsarCLS.Retorno7)
                cb_CFOP.Text = UsarCLS.Retorno8
                If UsarCLS.Retorno9 <> "" Then
                    ' A non-empty CST is formatted with crtNumeroFixo(…, 3, 0) before it is
                    ' matched against the combo text. An empty one is assigned as it is.
                    cb_CST.Text = UsarCLS.crtNumeroFixo(UsarCLS.Retorno9, 3, 0)
                Else
                    cb_CST.Text = UsarCLS.Retorno9
                End If

                txtICMS.Text = FormataPreco(UsarCLS.Retorno10)
                txtAliquotaIPI.Text = FormataPreco(UsarCLS.Retorno11)
                ' The IPI value is the rate divided by 100 times the purchase price. Example: rate
                ' 10 and price 25,00 give 0,10 × 25 = 2,50 before FormataPreco.
                txtIPI.Text = FormataPreco(CDbl2(CDbl2(UsarCLS.Retorno11) / 100) * CDbl2(UsarCLS.Retorno7))

                TributoAnterior = UsarCLS.Retorno13 'TRIBUTO ANTERIOR NO QUAL O PRODUTO ESTAVA VINCULADO ( CASO SELECIONE O MESMO PRODUTO ) NESTE O TRIBUTO NÃO É ZERADO.
                cb_Tributo.Text = TributoAnterior
                txtFator.Text = UsarCLS.Retorno14
                TxtPlano1.Text = UsarCLS.Retorno15
                TxtPlano2.Text = UsarCLS.Retorno16
                txtUnVenda.Text = UsarCLS.Retorno17

                ' DoEvents lets the queued messages from these field changes run before focus
                ' moves to the quantity box.
                Application.DoEvents()
                LimpaeFoco(txtQtde, True)
                AnalisaEnterProduto = True

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FrmOpen = False
        End Try
    End Function

    ''' <summary>
    ''' Enter requires AnalizeQuantidade to pass. Focus then goes to the factor box if it is
    ''' editable, otherwise to the unit price; FrmEraseProduto makes the factor read-only on every
    ''' clear. Keypad + opens the calculator. An empty TotalCalculadora leaves the quantity
    ''' untouched, otherwise the quantity is replaced and CalculaPrecoUn recomputes the price.
    ''' </summary>
    Private Sub txtQtde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtde.KeyDown
        Try
            If e.KeyValue = Keys.Enter And txtQtde.Text <> "" Then
                If AnalizeQuantidade() = False Then
                    e.Handled = False
                    Exit Sub
                End If
                If txtFator.ReadOnly = True Then 'True se não for aplicável a regra do fator
                    'Se for toodas as unidades forem iguais
                    LimpaeFoco(txtPrecoUn, False)
                Else '    Se NÃO forem iguais aparece o campo fator
                    LimpaeFoco(txtFator, False)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.Add Then
                AbreTelaCalculadora()
                If Trim(TotalCalculadora) = "" Then
                    e.Handled = False
                    Exit Sub
                End If
                txtQtde.Text = TotalCalculadora
                CalculaPrecoUn()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
