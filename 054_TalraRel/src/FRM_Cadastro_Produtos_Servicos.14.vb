' Event handlers for the product and service registration form. A bulk action gives every product
' of each relevant store the same profit margin, with a progress window. A single-product
' calculator turns a margin into a suggested sale price. Key handlers move focus and open or
' collapse Outlook-style panels as the user types. Menu items pass their work to shared form
' routines. The composition editor reloads the current product afterwards. A one-shot Paint
' handler picks the first field to focus.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports DevExpress.XtraBars

Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The access right is checked before the confirmation, so a user without it is never asked for
    ''' a value. The margin is validated: it must be non-empty, numeric and non-zero. Negative
    ''' numbers pass these checks. The raw string x, not a parsed number, is what reaches
    ''' CalcularMargemLucro_Global for every product.
    ''' </summary>
    Private Sub btnMenuCaculaMargemLucro_Fixo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCaculaMargemLucro_Fixo.ItemClick
        Try
            If Not ComCLS.ChecaDireitoAcesso("AJUSTAR MARGEM DE LUCRO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 1, 1, 1, 1) Then
                MsgBox("Acesso negado !", MsgBoxStyle.Critical, Config.paf_nome)
                Return
            End If
            ' DefaultButton2 makes No the default, so pressing Enter declines the bulk change.
            If MsgBox("Deseja ajustar a margem de lucro de todos os produtos, ESTIPULANDO uma MARGEM FIXA ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                Return
            End If
            Dim x As String
            x = InputBox("Qual margem de lucro deseja atribuir a todos os produtos ?", Config.paf_nome)
            If SeVazio(x) Then Return
            If Not IsNumeric(x) Then
                MsgBox("Somente Números serão aceitos !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return
            End If
            If Numero.c_double(x) = 0 Then
                MsgBox("Valor ZERO não aceito, digite outro valor !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return
            End If

            Dim t1 As DataSet = Nothing
            Dim tabelasmultilojas = ValidacoesMultilojasRetornaLojas(Me, False)

            ' When no store set is returned, a one-table DataSet is built from scratch with the
            ' single column the loop reads, holding only the current store.
            If tabelasmultilojas Is Nothing Then
                tabelasmultilojas = New DataSet
                tabelasmultilojas.Tables.Add("0")
                tabelasmultilojas.Tables(0).Columns.Add("Código Loja", GetType(String))
                Dim novalinha As DataRow = tabelasmultilojas.Tables(0).NewRow
                novalinha("Código Loja") = ClasseFuncoesGerais.ConfigLoja
                tabelasmultilojas.Tables(0).Rows.Add(novalinha)

                tabelasmultilojas.AcceptChanges()

            Else
                ' When a store set exists, the current store is appended as an extra row, so it is
                ' processed after the returned stores.
                Dim LINHA1 As DataRow = tabelasmultilojas.Tables(0).NewRow
                LINHA1("Código Loja") = ClasseFuncoesGerais.ConfigLoja
                tabelasmultilojas.Tables(0).Rows.Add(LINHA1)

                tabelasmultilojas.AcceptChanges()
            End If
            Dim cj As Integer = 0
            For i As Integer = 0 To tabelasmultilojas.Tables(0).Rows.Count - 1
                ' One query runs per store, fetching every product code from Estoque for that
                ' store. The progress bar is reset and the window reshown for each store.
                t1 = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Código Produto] FROM Estoque WHERE Loja=" & C_numCampo(tabelasmultilojas.Tables(0).Rows(i)("Código Loja").ToString, False), Config.TemWEB, True)
                FRM_pBar.Text = "  Aguarde...Ajustando Margem de Lucro dos Produtos da loja " & tabelasmultilojas.Tables(0).Rows(i)("Código Loja")
                With FRM_pBar.pBar
                    .Value = 0
                End With
                FRM_pBar.Show()
                Me.Cursor = Cursors.WaitCursor
                For k = 0 To t1.Tables(0).Rows.Count - 1
                    FRM_pBar.GbProporcao.Text = " Produto: " & t1.Tables(0).Rows(k)("Código Produto")
                    FrmEvento()
                    CalcularMargemLucro_Global(t1.Tables(0).Rows(k)("Código Produto"), tabelasmultilojas.Tables(0).Rows(i)("Código Loja"), x)
                    Try
                        ' The percentage is based on the rows done so far. With 4 products, k = 1
                        ' gives 100 * (2 / 4) = 50. With 3 products, k = 0 gives 33.33, which
                        ' becomes 33 when stored in the integer Value. Any error while setting it
                        ' is ignored so it cannot stop the loop.
                        FRM_pBar.pBar.Value = 100 * ((k + 1) / (t1.Tables(0).Rows.Count))
                    Catch ex As Exception

                    End Try

                Next
                FRM_pBar.GbProporcao.Text = " Terminado... "
                ' The progress window is closed after each store and shown again by the next
                ' iteration.
                FrmCloseProporção()
            Next
            MsgBox("Margens ajustadas com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            GradePreenche()
            ' The row under the grid cursor is reselected only when the form is not in the middle
            ' of saving.
            If Not gravando Then
                SelecionaRegistro(GridView2.GetRowCellDisplayText(linha, "Código Produto"), False)
            End If

        Catch ex As Exception
            ' Closing the progress window here keeps it from staying open after a failure partway
            ' through a store.
            FrmCloseProporção()
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Any exception is discarded. CalcularMargemLucro already reports its own errors.
    ''' </summary>
    Private Sub btCalcularMargemLucro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCalcularMargemLucro.Click

        Try

            CalcularMargemLucro()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Sale price = base + (margin / 100) * base, where the base is read from txtPrecoSaida even
    ''' though the messages call it the purchase price. Example: base 10 and margin 25 give 10 +
    ''' 0.25 * 10 = 12.5. The result is only written after the user confirms it.
    ''' </summary>
    Private Sub CalcularMargemLucro()

        Try

            If txtMargemLucro.Text = "" Then
                MsgBox("Coloque o valor desejado no campo margem de lucro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtMargemLucro, False)
                Exit Sub
            End If

            If Trim(txtPrecoSaida.Text) = "" Then
                MontaMsgBox("O preço de compra do produto não pode ficar em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPrecoCompra, False)
                Exit Sub
            End If

            If Numero.c_double(txtPrecoSaida.Text) = 0 Then
                MsgBox("O preço de compra do produto não pode ser zero !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtMargemLucro, False)
                Exit Sub
            End If

            Dim preco = CStr((Numero.c_double(txtPrecoSaida.Text) + ((Numero.c_double(txtMargemLucro.Text) / 100) * Numero.c_double(txtPrecoSaida.Text))))

            ' Answering No leaves txtPrecoVenda unchanged and returns focus to the margin field.
            If MsgBox("O Preço de Venda do produto deve ser R$ " & FormataPreco(preco) & "." & vbCr & "Copiar o valor para a ficha ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtMargemLucro, False)
                Exit Sub
            End If

            FrmEvento()
            txtPrecoVenda.Text = FormataPreco(preco)
            LimpaeFoco(txtMargemLucro, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Enter on an empty group opens the group picker and then moves on to the subgroup. F2 opens
    ''' the picker whatever the field holds. Backspace clears the whole field instead of one
    ''' character. Handled = False lets the key continue through normal processing.
    ''' </summary>
    Private Sub txtGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrupo.KeyDown

        Try

            If e.KeyCode = Keys.Enter And txtGrupo.Text = "" Then
                TelaEscolheItem("Grupo", txtGrupo, "", True, "", "")

                txtSubgrupo.Focus()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Grupo", txtGrupo, "", True, "", "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Back Then
                txtGrupo.Text = ""
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The keys behave as for the group field. Enter on an empty subgroup opens the picker and
    ''' moves to the sale unit field.
    ''' </summary>
    Private Sub txtSubgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubgrupo.KeyDown

        Try

            If e.KeyCode = Keys.Enter And txtSubgrupo.Text = "" Then
                TelaEscolheItem("Subgrupo", txtSubgrupo, "", True, "", "")

                txtUnidadeVenda.Focus()

                e.Handled = False
                Exit Sub
            End If


            ' Enter on a non-empty subgroup only collapses the production panel. There is no exit
            ' here, but the F2 and Backspace checks below cannot match Enter.
            If e.KeyCode = Keys.Enter Then
                OutlookPanelProducao.Collapsed = True
            End If

            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Subgrupo", txtSubgrupo, "", True, "", "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Back Then
                txtSubgrupo.Text = ""
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This and the next three menu handlers only pass their work to the shared form routines and
    ''' silently discard any exception.
    ''' </summary>
    Private Sub btnMenuCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick

        Try

            BotaoCancela()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick

        Try

            BotaoGravar()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick

        Try

            BotaoExcluir()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick

        Try

            BotaoInserir()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves both back buttons. It collapses the panels and returns focus to the
    ''' quick-search box.
    ''' </summary>
    Private Sub btnVoltaPanels_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltaPanels.ItemClick, btnVoltarPaineis.ItemClick

        Try

            panelCollapsed()

            LimpaeFoco(txtBuscaRapida, False)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter marks finaliza as True, collapses the stock panel and jumps to the group field. F2
    ''' marks it False, collapses the production panel and goes to the menu-visibility checkbox.
    ''' </summary>
    Private Sub cbLocalImpressao_KeyDown(sender As Object, e As KeyEventArgs) Handles cbLocalImpressao.KeyDown


        Try

            If e.KeyCode = Keys.Enter Then
                finaliza = True
                OutlookPanelEstoque.Collapsed = True
                Formulario.evento()
                txtGrupo.Focus()
                e.Handled = False

                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                finaliza = False
                OutlookPanelProducao.Collapsed = True
                Formulario.evento()
                chkNaoExibirCardapio.Focus()
                e.Handled = False

                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Selecting all of the existing text means the next keystrokes replace the previous search.
    ''' </summary>
    Private Sub btnMenuFocoPesquisa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick

        Try
            txtBuscaRapida.Focus()
            txtBuscaRapida.SelectionStart = 0
            txtBuscaRapida.SelectionLength = txtBuscaRapida.TextLength
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter reopens the general panel, moves into the fiscal text box and then collapses the
    ''' fiscal panel. FrmEvento is called between these steps.
    ''' </summary>
    Private Sub chkImprimir_Ticket_1a1_KeyDown(sender As Object, e As KeyEventArgs) Handles chkImprimir_Ticket_1a1.KeyDown


        Try

            If e.KeyCode = Keys.Enter Then
                OutlookPanelGeral.Collapsed = False
                FrmEvento()
                UcDadosFiscais1.txtTextoFiscal.Focus()
                FrmEvento()
                OutlookPanelFiscal.Collapsed = True
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnComposicao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComposicao.ItemClick

        Try

            AlteraCompo()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The product code goes into CompostoProdutoLOAD only when the product is marked as composite;
    ''' otherwise the value is cleared before the composition screen opens. A True result means that
    ''' screen succeeded and, when there is a code, the product was reloaded.
    ''' </summary>
    Private Function AlteraCompo() As Boolean

        ' The result starts as False, so an exception that is caught and shown still returns
        ' False.
        AlteraCompo = False
        Try

            If chkProdutoComposto.Checked = False Then
                CompostoProdutoLOAD = ""
            Else
                CompostoProdutoLOAD = txtCodigoProduto.Text
            End If

            ' When the composition screen reports failure, the product is not reloaded.
            If TelaCadastroComposicoes(False, Config.TemWEB) = False Then
                Return False
            End If

            If txtCodigoProduto.Text <> "" Then
                If SelecionaRegistro(txtCodigoProduto.Text, False) = False Then
                    Return False
                End If
            End If

            Return True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Paint fires repeatedly, so the abriu flag limits the focus choice to the first paint. The
    ''' flag is reset in Finally, which keeps the choice from running again even if it fails.
    ''' </summary>
    Private Sub FRM_Cadastro_Produtos_Servicos_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try

            If abriu Then

                Me.StartPosition = FormStartPosition.CenterScreen

                ' In web mode, or when the grid has rows and arzNewRowNFe is not set, focus goes
                ' to quick search. Otherwise it goes to the product code, ready for a new entry.
                If Config.TemWEB = True Then
                    LimpaeFoco(txtBuscaRapida, False)
                ElseIf GridView2.DataRowCount <> 0 And Not arzNewRowNFe Then
                    LimpaeFoco(txtBuscaRapida, False)
                Else
                    LimpaeFoco(txtCodigoProduto, False)
                End If

            End If

        Catch ex As Exception

        Finally
            abriu = False
        End Try

    End Sub

End Class
