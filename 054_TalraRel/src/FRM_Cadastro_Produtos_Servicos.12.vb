' Backs part of a product and service registration form: it checks whether a product already has
' records in the movement tables, works out the touch-menu order for best-selling items, moves
' through the product grid, filters that grid, and keeps some purchase fields in step with each
' other. The form-level flag gravando is read by the close, navigation and grid handlers, which
' refuse to act while an insert is in progress. The field linha holds the grid row last read by
' the navigation routines. TributoCompraAnterior remembers the last purchase tribute code the user
' picked, so the ICMS reduction handler can put it back.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports Util
Imports Controles

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarações"

#End Region

    ''' <summary>
    ''' Returns True as soon as any query finds the product for the store; query failures, an
    ''' exception (after a message box) or no match all give False. The local connection is always
    ''' queried first, and the web source is queried too when Config.TemWEB is set.
    ''' </summary>
    Private Function ProdutoComMovimentacao(ByVal codigo As String, Optional ByVal loja As String = "") As Boolean
        Dim Dst As DataSet

        ' An empty store argument falls back to the configured store, so callers may omit it.
        If loja = "" Then loja = ClasseFuncoesGerais.ConfigLoja

        Dim Consulta As String

        Try
            ' Each inner SELECT counts distinct codes filtered to a single code, so it yields 0 or
            ' 1, and the outer SUM ranges from 0 to 6. For example, a product found only in
            ' INVENTARIO and MOVIMENTAÇÃO sums to 1 + 1 = 2, which is greater than 0, so the
            ' function returns True.
            Consulta = "SELECT "
            Consulta += "   SUM(QTDEREG) QTDEREG "
            Consulta += "FROM "
            Consulta += "( "
            Consulta += "   SELECT COUNT(DISTINCT [CÓDIGO ITEM]) QTDEREG FROM [ECF ITEM LOG] WHERE [nº Loja] = " & Numero.banco(loja) & " AND [CÓDIGO ITEM] = " & Numero.banco(codigo)
            Consulta += "   UNION ALL  "
            Consulta += "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM INVENTARIO WHERE [Loja] = " & Numero.banco(loja) & " AND [CÓDIGO PRODUTO] = " & Numero.banco(codigo)
            Consulta += "   UNION ALL  "
            Consulta += "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM MOVIMENTAÇÃO WHERE [Loja Cliente] = " & Numero.banco(loja) & " AND [CÓDIGO PRODUTO] = " & Numero.banco(codigo)
            Consulta += "   UNION ALL  "
            Consulta += "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM [PEDIDOS CANCELADOS] WHERE [Loja] = " & Numero.banco(loja) & " AND [CÓDIGO PRODUTO] = " & Numero.banco(codigo)
            Consulta += "   UNION ALL  "
            Consulta += "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM [PEDIDOS COMPRAS ENTREGUES] WHERE [Loja] = " & Numero.banco(loja) & " AND [CÓDIGO PRODUTO] = " & Numero.banco(codigo)
            Consulta += "   UNION ALL  "
            Consulta += "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM [TRANSFERENCIA ESTOQUES] WHERE [Loja] = " & Numero.banco(loja) & " AND [CÓDIGO PRODUTO] = " & Numero.banco(codigo)
            Consulta += ") "
            Consulta += "AS TMP "

            ' A failed lookup returns False straight away, so the web source and the PRODUTO table
            ' are not checked in that case.
            If RetornaConsulta(Dst, Config.ConexaoDados, Consulta) = False Then Return False

            If Dst.Tables(0).Rows.Count > 0 Then
                If Dst.Tables(0).Rows(0)("QTDEREG") > 0 Then Return True
            End If

            If Config.TemWEB Then

                ' Releases the local result before the same variable is refilled by the web query.
                Dst.Dispose()

                ' The empty connection string together with the True flag routes this query to the
                ' web source rather than Config.ConexaoDados.
                If RetornaConsulta(Dst, "", Consulta, True) = False Then Return False

                If Dst.Tables(0).Rows.Count > 0 Then
                    If Dst.Tables(0).Rows(0)("QTDEREG") > 0 Then Return True
                End If
            End If

            Dst.Dispose()

            ' This second check is reached only when none of the six movement tables matched; it
            ' tests whether the product is registered in PRODUTO for this store, locally and then
            ' on the web.
            Consulta = "SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM PRODUTO WHERE [LOJA] = " & Numero.banco(loja) & " AND [CÓDIGO PRODUTO] = " & Numero.banco(codigo)

            If RetornaConsulta(Dst, Config.ConexaoDados, Consulta) = False Then Return False

            If Dst.Tables(0).Rows.Count > 0 Then
                If Dst.Tables(0).Rows(0)("QTDEREG") > 0 Then Return True
            End If
            If Config.TemWEB Then

                Dst.Dispose()

                If RetornaConsulta(Dst, "", Consulta, True) = False Then Return False

                If Dst.Tables(0).Rows.Count > 0 Then
                    If Dst.Tables(0).Rows(0)("QTDEREG") > 0 Then Return True
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Returns Nothing when the Estoque lookup finds no row or throws. Once the lookup succeeds,
    ''' a product not shown on the menu returns "". Otherwise MV True returns MaximaOrdemTouch,
    ''' and MV False returns "".
    ''' </summary>
    Private Function OrdemMaisVendidos(ByVal Loja As String, ByVal prod As String, ByVal MV As Boolean) As String

        Dim ordem As String = Nothing

        Try

            ' The product code goes through c_double and the store through C_numCampo, so both are
            ' written into the SQL as numbers. Retorno1 holds the flag column read by this lookup.
            If ComCLS.ProcuraCampoBD1("Não Exibir no Cardápio", Config.ConexaoDados, "SELECT [Não Exibir no Cardápio] FROM [Estoque] WHERE [Código Produto] = " & c_double(prod) & " AND [Loja] = " & C_numCampo(Loja)) Then
                If CBool2(ComCLS.Retorno1) = True Then
                    ordem = ""
                    Return ordem
                Else
                    If MV = True Then
                        ordem = ComCLS.MaximaOrdemTouch(Config.ConexaoDados, Loja, MV)
                    Else
                        ordem = ""
                    End If
                    Return ordem
                End If

                If MV = True Then
                    ordem = ComCLS.MaximaOrdemTouch(Config.ConexaoDados, Loja, MV)
                Else
                    ordem = ""
                End If
            End If

        Catch ex As Exception

        End Try

        Return ordem

    End Function

#Region "Cliques de Botões"

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            FechaTela()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shared by the end button and the Escape key. While gravando is True the form stays open and
    ''' the user is told to finish or cancel the insert first; otherwise closing needs the user to
    ''' confirm.
    ''' </summary>
    Private Sub FechaTela()

        Try

            If gravando = False Then
                FrmEvento()
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick

        Try

            ' Record navigation is ignored during an insert so the record being entered is not
            ' replaced.
            If gravando = False Then
                AnteriorRegistro()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProximo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick

        Try

            If gravando = False Then
                ProximoRegistro()
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "PLANO DE CONTAS"

    ''' <summary>
    ''' Enter on an empty box, or F2 at any time, opens the PlanoContas1 picker and then lets
    ''' PlanoUmEdita fill both account levels from the chosen value. Backspace or Delete clears only
    ''' the first level. Enter on a box that already has text falls through with no action.
    ''' </summary>
    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown

        Try

            'primeiro enter
            If e.KeyCode = Keys.Enter And txtPlano1.Text = "" Then

                FuncoesDados.TelaEscolheItem("PlanoContas1", txtPlano1)

                FuncoesDados.PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)

                e.Handled = False

                Exit Sub

            End If

            If e.KeyCode = Keys.F2 Then
                'segundo, vai trocar para pesquisa, procurar (F2)

                FuncoesDados.TelaEscolheItem("PlanoContas1", txtPlano1)

                FuncoesDados.PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)

                e.Handled = False
                Exit Sub

            End If

            'terceiro, apaga (delete)
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then

                FuncoesDados.EmBranco(txtPlano1)

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub txtPlano2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown

        Try

            'primeiro enter
            If e.KeyCode = Keys.Enter And txtPlano2.Text = "" Then

                ' Both outcomes of PlanoContasSelect end the same way; the result only decides
                ' which Exit is taken.
                If FuncoesDados.PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) = False Then
                    e.Handled = False
                    Exit Sub
                End If

                e.Handled = False

                Exit Sub

            End If

            If e.KeyCode = Keys.F2 Then
                'segundo, vai trocar para pesquisa, procurar(F2)
                If FuncoesDados.PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) = False Then
                    e.Handled = False
                    Exit Sub
                End If

                e.Handled = False

                Exit Sub

            End If

            'terceiro, apaga(delete)
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then

                ' Clears only the second account level; the first level keeps its value.
                FuncoesDados.EmBranco(txtPlano2)

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region "Filtro Rápido de DADOS Pela Grade"

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try

            ' Enter runs the same filter as the Filter button.
            If e.KeyCode = Keys.Enter Then

                FiltraGrade()

                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears the search text first, then reloads the full grid through GradePreenche. The search
    ''' box gets focus back only when the reload succeeds.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        EmBranco(txtBuscaRapida)

        Try

            If GradePreenche() = False Then
                MsgBox("Erro ao recarregar a grade !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            Else
                FuncoesDados.LimpaeFoco(txtBuscaRapida)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A single handler for many checkboxes and the two promotion hour boxes. Enter is turned into
    ''' a Tab so the user can move through the fields with Enter, and Handled = True stops the Enter
    ''' key itself from reaching the control.
    ''' </summary>
    Private Sub chkAuditoria_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkProcessado.KeyPress, chkProdutoComposto.KeyPress, chkPesavel.KeyPress, chkCodigoBarras.KeyPress, chkNaoExibirCardapio.KeyPress, chkPermitirVendaFracionada.KeyPress, chkImprimir_Boqueta.KeyPress, chkImprimir_Ticket_1a1.KeyPress, ChkComplemento.KeyPress, ChkDescontoAutomatico.KeyPress, chkExigeObservacao.KeyPress, chkProdutoMarkentig.KeyPress, chkNaoEstoqueOnLine.KeyPress, chkInventario.KeyPress, chkDigitot.KeyPress, chkChoppControl.KeyPress, chkAuditoria.KeyPress, chkCobrarConsumacao.KeyPress, chkCobrarServico.KeyPress, chkExibiComoAdicional.KeyPress, chkAbateProdutoHappyHour.KeyPress, chkProdutoHappyHour.KeyPress, chkMenorIdade.KeyPress, chkBloquearPreco.KeyPress, chkMaisVendido.KeyPress, chkImprimirMonitor.KeyPress, chkNaoVendavel.KeyPress, chkPromoHabilitado.KeyPress, chkPromoSegunda.KeyPress, chkPromoTerca.KeyPress, chkPromoQuarta.KeyPress, chkPromoQuinta.KeyPress, chkPromoSexta.KeyPress, chkPromoSabado.KeyPress, chkPromoDomingo.KeyPress, txtPromoHoraInicio.KeyPress, txtPromoHoraFim.KeyPress, chkVenderEmPromocao.KeyPress, chkApenasUmAdicional.KeyPress, chkAdicionalApenasCascata.KeyPress, chkExibeAdicional.KeyPress, chkContabilizarTicketMedio.KeyPress

        Try

            If e.KeyChar = Chr(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' F2 opens the Credor picker. The visible name stays in Text and the key returned in Retorno2
    ''' goes into Tag; Tag is only replaced when a non-empty key comes back.
    ''' </summary>
    Private Sub txtFornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor.KeyDown

        Try

            If e.KeyCode = Keys.F2 Then
                Call FuncoesDados.TelaEscolheItem("Credor", txtFornecedor)

                If ComCLS.Retorno2 <> "" Then
                    txtFornecedor.Tag = ComCLS.Retorno2
                    e.Handled = False
                    Exit Sub
                Else
                    e.Handled = False
                    Exit Sub
                End If

            End If

            ' Backspace clears both Text and Tag together, so a name is never left without its
            ' key, or a key without its name.
            If e.KeyCode = Keys.Back Then
                txtFornecedor.Text = ""
                txtFornecedor.Tag = ""

                e.Handled = False

                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter leaves the production section by expanding its panel, focusing the stock field and
    ''' collapsing the stock panel. FrmEvento is called between the steps.
    ''' </summary>
    Private Sub chkProcessado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkProcessado.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                OutlookPanelProducao.Collapsed = False

                FuncoesDados.FrmEvento()

                txtEstoque.Focus()

                FuncoesDados.FrmEvento()

                OutlookPanelEstoque.Collapsed = True

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtValidade2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValidade2.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then


                ' Fills the field with the default "DIAS" before the touch panel collapses and the
                ' balance panel takes focus.
                FuncoesDados.PreencheComValorPadrao(txtValidade2, "DIAS")

                OutlookPanelBalanca.Collapsed = False

                FuncoesDados.FrmEvento()

                txtTextoBotao.Focus()

                FuncoesDados.FrmEvento()

                OutlookPanelTouch.Collapsed = True

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "FILTROS"

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            FiltraGrade()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Index 0, 4 and 5 run the numeric search procedure with the raw value, and every other index
    ''' runs the text procedure with the value wrapped in % on both sides. For example, "cola"
    ''' becomes "%cola%". The chosen combo text is passed as the column to search, and the
    ''' configured store limits the results.
    ''' </summary>
    Private Sub FiltraGrade()

        Try

            ' An empty criterion is rejected here, before the form is cleared and the grid
            ' reloaded.
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida)
                Exit Sub
            End If

            Dim comando As String = ""

            Select Case cBoxPesquisa.SelectedIndex

                Case 0, 4, 5

                    comando = "Execute Produtos_Pesquisa_Numerica " & C_strCampo(cBoxPesquisa.Text) & "," & C_numCampo(txtBuscaRapida.Text) & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja)

                Case Else

                    comando = "Execute Produtos_Pesquisa_Texto " & C_strCampo(cBoxPesquisa.Text) & "," & C_strCampo("%" & txtBuscaRapida.Text & "%") & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja)

            End Select

            ' The form fields are cleared before the grid reloads, so no record from before the
            ' filter stays on screen.
            Call FrmErase()

            If FuncoesDados.GridLoadModulo(Config.ConexaoDados, GridControl2, comando, Config.TemWEB) = False Then
                MsgBox("Erro ao carregar os dados da lista !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' With no match, focus goes back to the search box; otherwise it moves to the grid so
            ' the user can pick a row with the keys.
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            Else
                Try

                    GridControl2.Focus()

                Catch ex As Exception
                End Try
            End If

            Exit Sub

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' The index groups here must match the Select in FiltraGrade. Index 0 takes a code of up to 14
    ''' characters, 4 and 5 take integers of up to 8 digits, and the rest take text of up to 50.
    ''' Clearing the box first stops a value typed under the old format from being searched with the
    ''' new one.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged

        Try

            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex

                Case 0

                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.Codigo

                    txtBuscaRapida.MaxLength = 14

                Case 4, 5

                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.Inteiro
                    txtBuscaRapida.MaxLength = 8

                Case Else

                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50

            End Select

            txtBuscaRapida.Focus()

            Exit Sub

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "PROCEDIMENTOS DO MODULO"

    ''' <summary>
    ''' Works from the first selected row. When that row is the last one it stops; for example, with
    ''' RowCount 10 and row 9 selected, 9 + 1 = 10, so nothing moves. Otherwise it loads the next
    ''' row's code and then moves the focus there.
    ''' </summary>
    Private Sub ProximoRegistro()

        Try

            If GridView2.RowCount = 0 Then Exit Sub

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If

            linha = GridView2.GetSelectedRows(0)

            Dim codigo As String

            codigo = Me.GridView2.GetRowCellDisplayText(linha + 1, "Código Produto")

            ' A blank code leaves the current record and the focused row unchanged.
            If codigo = "" Then Exit Sub

            SelecionaRegistro(codigo)
            GridView2.FocusedRowHandle = linha + 1

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Row 0 has no previous row, so it stops there. Otherwise it loads the code from the row above
    ''' and then moves the focus to it.
    ''' </summary>
    Private Sub AnteriorRegistro()

        Try

            If GridView2.RowCount = 0 Then Exit Sub

            If GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If

            linha = GridView2.GetSelectedRows(0)

            SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(linha - 1, "Código Produto"))
            GridView2.FocusedRowHandle = linha - 1

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Reads the code from the focused row. A code longer than 14 characters is refused with a
    ''' message, which matches the 14-character limit of the code search.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        Try

            Dim codigo As String

            linha = GridView2.FocusedRowHandle

            codigo = Me.GridView2.GetRowCellDisplayText(linha, "Código Produto")

            If codigo.Length <= 14 Then
                SelecionaRegistro(codigo)
            Else
                MsgBox("Código Inválido!" & System.Environment.NewLine & "Máximo Permitido - 14 Carácteres")
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A click loads the clicked row only when no insert is in progress.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            If gravando = False Then
                SelecionaLinhaGrid()
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' KeyUp is used so the focused row has already moved when SelecionaLinhaGrid reads it. When
    ''' Config.TemWEB is set, only Enter loads a record. Otherwise arrow and page keys also load
    ''' each row as the user passes over it.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            If gravando = False Then

                If Config.TemWEB Then

                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        txtNomeProduto.Focus()
                        e.Handled = False
                        Exit Sub
                    End If

                Else

                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        txtNomeProduto.Focus()
                        Exit Sub
                    End If

                    If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        Exit Sub
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Cadastro_Produtos_Servicos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' PageDown and PageUp move through records only outside an insert; Escape is also
            ' ignored during an insert.
            If gravando = False Then

                If e.KeyCode = Keys.PageDown Then

                    ProximoRegistro()
                    e.Handled = False

                    Exit Sub

                End If

                If e.KeyCode = Keys.PageUp Then

                    AnteriorRegistro()
                    e.Handled = False

                    Exit Sub

                End If
            End If

            If e.KeyCode = Keys.Escape And gravando = False Then

                FechaTela()

                e.Handled = False


                Exit Sub

            End If

        Catch ex As Exception

        End Try


    End Sub


#End Region

#Region "COMPRA, ESTOQUE"

    ''' <summary>
    ''' Acts only while the user is typing in the field, so values loaded into it by code do not
    ''' change the tribute. A negative value is reset to 0. A positive reduction forces "T", and
    ''' going back to 0 restores the last code the user chose, or "I" when none was chosen. For
    ''' example, with "F" chosen, typing 10 sets "T" and clearing it back to 0 restores "F".
    ''' </summary>
    Private Sub txtReducaoICMS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReducaoICMS.TextChanged

        Try

            If txtReducaoICMS.Focused = True Then

                If c_double(txtReducaoICMS.Text) < 0 Then
                    txtReducaoICMS.Text = 0
                End If

                If c_double(txtReducaoICMS.Text) > 0 Then
                    cbTributoCompra.Text = "T"
                Else
                    If TributoCompraAnterior <> "" Then
                        cbTributoCompra.Text = TributoCompraAnterior
                    Else
                        cbTributoCompra.Text = "I"
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only a choice made while the combo has focus is remembered, so the "T" written by the ICMS
    ''' handler never overwrites TributoCompraAnterior. The comparison ignores case.
    ''' </summary>
    Private Sub cbTributoCompra_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTributoCompra.SelectedIndexChanged

        Try

            If cbTributoCompra.Focused = True Then

                If UCase(TributoCompraAnterior) <> UCase(cbTributoCompra.Text) Then
                    TributoCompraAnterior = cbTributoCompra.Text
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The purchase quantity is recalculated on every change to the stock value, whether typed by
    ''' the user or set by code.
    ''' </summary>
    Private Sub txtEstoque_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEstoque.TextChanged

        Try

            CalculaQtdeCompra()

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
