' Sets up a product entry form with the fiscal code lists (CFOP, CST and CSOSN), blank product and
' tax fields and the user's right to change the conversion factor, then keeps those fields
' consistent as the user types. Load runs FrmLoad, which fills the combos before FrmErase resets
' them to their blank first entry. The FrmOpen flag is shared by the load step and the erase and
' TextChanged handlers. While it is True, editing a code box does not trigger a reset. The two
' code boxes, reference and product code, each clear the other when edited, and either can start a
' lookup with Enter or open a picker with Space or F2.
Imports Controles
Imports ClassesMisterChefNet

Partial Public Class FRM_Compras_Seleciona_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Esta linha é necessária para que o Visual Studio preserve o Skin.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try

            ' A False result means loading failed, so the form closes instead of showing
            ' half-filled controls. Any exception raised here is swallowed and the form stays
            ' open.
            If FrmLoad() = False Then

                Me.Close()
                Exit Sub

            End If

        Catch ex As Exception

            Exit Try

        End Try

    End Sub

    Private Function FrmLoad() As Boolean

        ' The function stays False unless every step up to the end of the Try completes, and Load
        ' relies on this to close the form.
        FrmLoad = False

        Try


            ' The combos must be filled before FrmErase, which sets SelectedIndex 0 on each of
            ' them and would throw on an empty list.
            CarregaCodigosFiscais()
            FrmErase()

            FuncoesDados.DesbloqueiaMenu(btnMenuAlterarFator, Windows.Forms.Shortcut.F6)
            lblRodaPe.Text = " " & "F2 - Pesquisar" & " " & " | " & " " & "F5 - Adicionar" & " " & " | " & " " & "F6 - Alterar Fator" & " " & " | " & " " & "F8 - Apagar"

            'Checa se o usuário possui acesso para  ALTERAR FATOR PRODUTO 
            If FuncoesDados.ComCLS.ChecaDireitoAcesso("ALTERAR FATOR PRODUTO", Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = True Then

                ' TemDireito keeps the result of the ALTERAR FATOR PRODUTO access check for code
                ' that decides whether the factor may be changed.
                TemDireito = True

            Else

                TemDireito = False

            End If


            FrmLoad = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            ' FrmOpen is cleared on both success and failure, so from here on the TextChanged
            ' handlers of the code boxes start acting.
            FrmOpen = False

        End Try

    End Function

    ''' <summary>
    ''' Builds three two-column lists (code, name), each starting with a row of code "0" and an
    ''' empty name, so index 0 is a blank choice. For CFOP and CST the shown name is the code
    ''' itself, because the query aliases the code column as the name.
    ''' </summary>
    Private Function CarregaCodigosFiscais() As Boolean

        CarregaCodigosFiscais = False

        Try
            DSCFOP = New DataSet
            DTCFOP = New DataTable


            DSCFOP.Tables.Clear()
            DTCFOP.TableName = "Tabela"
            ' Type 1 makes the code column Decimal, so each code string read from the database is
            ' converted to a number when the row is stored.
            AdicionaColuna(DTCFOP, "Código CFOP", 1)
            AdicionaColuna(DTCFOP, "Nome CFOP", 2)
            DSCFOP.Tables.Add(DTCFOP)

            Dim DBCFOP As New DataSet
            Dim DBCST As New DataSet

            ' Only CFOP codes beginning with 1, 2 or 3 are loaded, in code order.
            DBCFOP = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Código CFOP], [Código CFOP] 'Nome CFOP' FROM [CFOP] WHERE [Código CFOP] LIKE '1%' OR	[Código CFOP] LIKE '2%' OR	[Código CFOP] LIKE '3%' " & _
                                                                                " Order by [Código CFOP]", Configuracoes.Config.TemWEB, True)


            AdicionaItemListaCFOP(DSCFOP, "0", "")
            If DBCFOP.Tables(0).Rows.Count > 0 Then

                For intcont As Integer = 0 To DBCFOP.Tables(0).Rows.Count - 1

                    AdicionaItemListaCFOP(DSCFOP, CStr(DBCFOP.Tables(0).Rows(intcont)("Código CFOP")), CStr(DBCFOP.Tables(0).Rows(intcont)("Nome CFOP")))

                Next

            End If

            cb_CFOP.DataSource = DSCFOP.Tables(0)
            cb_CFOP.DisplayMember = "Nome CFOP"
            cb_CFOP.ValueMember = "Código CFOP"
            cb_CFOP.SelectedIndex = 0


            DSCST = New DataSet
            DTCST = New DataTable

            DSCST.Tables.Clear()
            DTCST.TableName = "Tabela"
            AdicionaColuna(DTCST, "Código CST", 1)
            AdicionaColuna(DTCST, "Nome CST", 2)
            DSCST.Tables.Add(DTCST)

            ' The DBCFOP DataSet is reused for the CST query. cb_CST gets the rows with
            ' CSOSN_Entrada = 0, and cb_CSOSN below gets those with CSOSN_Entrada = 1.
            DBCFOP = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Código CST], [Código CST] 'Nome CST' FROM [CST] WHERE [CSOSN_Entrada] = 0 Order by [Código CST]", Configuracoes.Config.TemWEB, True)


            AdicionaItemListaCST(DSCST, "0", "")
            If DBCFOP.Tables(0).Rows.Count > 0 Then

                For intcont As Integer = 0 To DBCFOP.Tables(0).Rows.Count - 1

                    AdicionaItemListaCST(DSCST, CStr(DBCFOP.Tables(0).Rows(intcont)("Código CST")), CStr(DBCFOP.Tables(0).Rows(intcont)("Nome CST")))

                Next

            End If

            cb_CST.DataSource = DSCST.Tables(0)
            cb_CST.DisplayMember = "Nome CST"
            cb_CST.ValueMember = "Código CST"
            cb_CST.SelectedIndex = 0


            DSCSOSN = New DataSet
            DTCSOSN = New DataTable

            DSCSOSN.Tables.Clear()
            DTCSOSN.TableName = "Tabela"
            AdicionaColuna(DTCSOSN, "Código CST", 1)
            AdicionaColuna(DTCSOSN, "Nome CST", 2)
            DSCSOSN.Tables.Add(DTCSOSN)

            DBCST = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Código CST], [Código CST] 'Nome CST' FROM [CST] WHERE [CSOSN_Entrada] = 1 Order by [Código CST]", Configuracoes.Config.TemWEB, True)


            AdicionaItemListaCST(DSCSOSN, "0", "")
            If DBCST.Tables(0).Rows.Count > 0 Then

                For intcont As Integer = 0 To DBCST.Tables(0).Rows.Count - 1

                    AdicionaItemListaCST(DSCSOSN, CStr(DBCST.Tables(0).Rows(intcont)("Código CST")), CStr(DBCST.Tables(0).Rows(intcont)("Nome CST")))

                Next

            End If

            cb_CSOSN.DataSource = DSCSOSN.Tables(0)
            cb_CSOSN.DisplayMember = "Nome CST"
            cb_CSOSN.ValueMember = "Código CST"
            cb_CSOSN.SelectedIndex = 0


            ' The function only becomes True when all three combos have been bound. On an
            ' exception it logs the error and returns False, but FrmLoad ignores this result.
            CarregaCodigosFiscais = True

            Exit Function

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

            Exit Function

        End Try

    End Function
    ''' <summary>
    ''' Tipo 1 makes a Decimal column, 2 a String column and 3 a DateTime column. Any other value
    ''' leaves the DataColumn's default type. The function returns True once the column has been
    ''' added.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean

        AdicionaColuna = False

        Try

            Dim DBC As New DataColumn

            DBC.ColumnName = Coluna
            Select Case Tipo

                Case 1 'Decimal

                    DBC.DataType = Type.GetType("System.Decimal")

                Case 2 'String

                    DBC.DataType = Type.GetType("System.String")

                Case 3 'DateTime

                    DBC.DataType = Type.GetType("System.DateTime")

            End Select

            DTable.Columns.Add(DBC)

            AdicionaColuna = True

            Exit Function

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

            Exit Function

        End Try

    End Function
    ''' <summary>
    ''' Appends one row to the first table of DS using the CFOP column names. If the code cannot be
    ''' stored, the exception is swallowed and the row is simply not added.
    ''' </summary>
    Private Sub AdicionaItemListaCFOP(ByVal DS As DataSet, ByVal CodigoEstoque As String, ByVal NomeEstoque As String)

        Try

            ' ItemDataRow is a form-level field that is overwritten on every call.
            ItemDataRow = DS.Tables(0).NewRow
            ItemDataRow("Código CFOP") = CodigoEstoque
            ItemDataRow("Nome CFOP") = NomeEstoque
            DS.Tables(0).Rows.Add(ItemDataRow)

        Catch ex As Exception

            Exit Try

        End Try

    End Sub
    ''' <summary>
    ''' Same as AdicionaItemListaCST's CFOP counterpart, but uses the CST column names. It is used
    ''' for both the CST list and the CSOSN list, since both tables share these column names.
    ''' </summary>
    Private Sub AdicionaItemListaCST(ByVal DS As DataSet, ByVal CodigoEstoque As String, ByVal NomeEstoque As String)

        Try

            ItemDataRow = DS.Tables(0).NewRow
            ItemDataRow("Código CST") = CodigoEstoque
            ItemDataRow("Nome CST") = NomeEstoque
            DS.Tables(0).Rows.Add(ItemDataRow)

        Catch ex As Exception

            Exit Try

        End Try

    End Sub
    ''' <summary>
    ''' Full reset: clears both code boxes as well as every product and tax field.
    ''' </summary>
    Private Sub FrmErase()

        Try

            FrmEraseProduto(True, True)

        Catch ex As Exception

            Exit Sub

        End Try

    End Sub
    ''' <summary>
    ''' Clears every product, price and tax field and selects the blank entry of each combo. The two
    ''' flags choose which of the two code boxes is emptied as well.
    ''' </summary>
    Private Sub FrmEraseProduto(ByVal EraseReferencia As Boolean, ByVal EraseCodigo As Boolean)

        Try

            ' Factor and purchase unit are locked after every reset, whatever the access right.
            txtFator.ReadOnly = True
            txtUnCompra.ReadOnly = True

            FuncoesDados.EmBranco(txtNomeProduto)
            FuncoesDados.EmBranco(txtGrupo)
            FuncoesDados.EmBranco(txtSubgrupo)
            txtQtde.Text = 0
            FuncoesDados.EmBranco(txtUnCompra)
            FuncoesDados.EmBranco(txtUnVenda)
            FuncoesDados.EmZero(txtPrecoUn)
            FuncoesDados.EmZero(txtValor)
            cb_CFOP.SelectedIndex = 0
            cb_CST.SelectedIndex = 0
            cb_CSOSN.SelectedIndex = 0
            cb_Tributo.SelectedIndex = 0
            FuncoesDados.EmZero(txtICMS)
            FuncoesDados.EmZero(txtAliquotaIPI)
            FuncoesDados.EmZero(txtIPI)
            FuncoesDados.EmBranco(txtFator)
            FuncoesDados.EmBranco(txtBaseICMS)
            FuncoesDados.EmBranco(txtValorICMS)
            FuncoesDados.EmBranco(txtBaseICMSST)
            FuncoesDados.EmBranco(txtValorICMSST)
            FuncoesDados.EmBranco(txtValorAcrescimo)
            FuncoesDados.EmBranco(txtValorDesconto)
            cbTipoCalcCofins.SelectedIndex = 0
            cbTipoCalculoPis.SelectedIndex = 0

            FuncoesDados.EmBranco(txtAliqPerPis)
            FuncoesDados.EmBranco(txtAliqValorPis)
            FuncoesDados.EmBranco(txtCstPis)
            FuncoesDados.EmBranco(txtBaseCalcPis)

            FuncoesDados.EmBranco(txtAliqPerCofins)
            FuncoesDados.EmBranco(txtAliqValorCofins)
            FuncoesDados.EmBranco(txtCstCofins)
            FuncoesDados.EmBranco(txtBaseCalcCofins)

            Dim FrmOpenAnterior As Boolean = FrmOpen
            ' FrmOpen is forced to True while the code boxes are cleared, so their TextChanged
            ' handlers do not call back into this method. The earlier value is restored
            ' afterwards, so a reset during loading leaves the flag as it was.
            FrmOpen = True

            If EraseReferencia = True Then

                FuncoesDados.EmBranco(txtCodigoReferencia)

            End If

            If EraseCodigo = True Then

                FuncoesDados.EmBranco(txtCodigoProduto)

            End If

            FrmOpen = FrmOpenAnterior

            ' Focus only moves to the reference box on a full reset, not when the user is typing
            ' in one of the code boxes.
            If EraseReferencia = True And EraseCodigo = True Then

                FuncoesDados.LimpaeFoco(txtCodigoReferencia, False)

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Editing the reference code clears the product code and all product data, so details from a
    ''' previous lookup never stay beside a new reference.
    ''' </summary>
    Private Sub txtCodigoReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoReferencia.TextChanged

        Try

            If FrmOpen = False Then

                FrmEraseProduto(False, True)

            End If

        Catch ex As Exception

            Exit Try

        End Try

    End Sub
    Private Sub txtCodigoReferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoReferencia.KeyDown

        Try

            ' Enter starts a lookup only when the box has text. Space or F2 opens the picker
            ' instead. e.Handled stays False, so the key still reaches other handlers.
            If e.KeyCode = Keys.Enter And txtCodigoReferencia.Text <> "" Then

                AnalisaEnterProduto(txtCodigoReferencia)

                e.Handled = False

                Exit Sub

            ElseIf e.KeyCode = Keys.Space Or e.KeyCode = Keys.F2 Then

                AbreCardapio(sender)

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

            Exit Try

        End Try

    End Sub
    ''' <summary>
    ''' The reverse of the reference handler: editing the product code clears the reference and the
    ''' product data.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged

        Try

            If FrmOpen = False Then

                FrmEraseProduto(True, False)

            End If

        Catch ex As Exception

            Exit Try

        End Try

    End Sub
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown

        Try

            If e.KeyCode = Keys.Enter And txtCodigoProduto.Text <> "" Then

                AnalisaEnterProduto(txtCodigoProduto)

                e.Handled = False

                Exit Sub

            ElseIf e.KeyCode = Keys.Space Or e.KeyCode = Keys.F2 Then

                AbreCardapio(sender)

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

            Exit Try

        End Try

    End Sub


    ''' <summary>
    ''' Runs only when a product code is present. For example, ICMS "12" sets the tributo to "T".
    ''' ICMS "0" restores TributoAnterior when it is not empty, and otherwise sets "I". CDbl2 does
    ''' the numeric conversion of the text.
    ''' </summary>
    Private Sub txtICMS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtICMS.TextChanged

        Try

            If txtCodigoProduto.Text <> "" Then

                If FuncoesDados.CDbl2(txtICMS.Text) > 0 Then

                    cb_Tributo.Text = "T"

                ElseIf TributoAnterior <> "" Then

                    cb_Tributo.Text = TributoAnterior

                Else

                    cb_Tributo.Text = "I"

                End If

            End If

        Catch ex As Exception

            Exit Sub

        End Try

    End Sub

End Class
