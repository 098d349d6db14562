' Handles the stock, pricing, tax and profit margin fields of the product form. Most key handlers
' pass a default value for their field to FuncoesDados.PreencheComValorPadrao when Enter is
' pressed, then let the key go on being processed. The stock quantity is derived by dividing stock
' by the conversion factor. The tax rate and the tax combo share TributoAnterior, so that clearing
' the rate brings back the user's last code. A menu action recalculates the margin of every
' product in each logged-in store plus the current one.
Imports MisterChefNet
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.FuncoesDados
Imports ClassesMisterChefNet.FuncoesCriptografia
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.DadosGlobal
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports CalendarioMisterChefNet.FRM_Calendario
Imports System.Data.SqlClient
Imports System.Data.Common
Imports IntegracaoSocioTorcedor
Imports Util
Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Unlike the other fields, this one also reacts to Tab and passes a numeric 0 rather than a
    ''' text default.
    ''' </summary>
    Private Sub txtEstoque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEstoque.KeyDown
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                FuncoesDados.PreencheComValorPadrao(txtEstoque, 0)
                ' Leaving Handled false lets the Enter or Tab key go on to its normal processing
                ' after the default is applied.
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Any exception from the recalculation is already caught and shown inside CalculaQtdeCompra.
    ''' </summary>
    Private Sub txtFator_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFator.TextChanged
        Try
            CalculaQtdeCompra()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets txtQuantidadeEstoque to stock divided by factor, for example 12 and 6 giving 2. It
    ''' returns True when a value was written and False when stock is blank or conversion fails.
    ''' </summary>
    Private Function CalculaQtdeCompra() As Boolean
        Dim retorno As Boolean = False
        Try
            ' With no stock, the quantity field is blanked and the result stays False.
            If DirectCast(txtEstoque, TextBox).Text = "" Then
                FuncoesDados.EmBranco(txtQuantidadeEstoque)
                Exit Try
            End If
            ' A blank, zero or negative factor is never used as a divisor. Non-numeric factor text
            ' makes CDbl throw, which shows the message and returns False.
            If DirectCast(txtFator, TextBox).Text <> "" AndAlso CDbl(DirectCast(txtFator, TextBox).Text) > 0 Then
                DirectCast(txtQuantidadeEstoque, TextBox).Text = (Numero.c_double(DirectCast(txtEstoque, TextBox).Text) / Numero.c_double(DirectCast(txtFator, TextBox).Text))
                retorno = True
                Exit Try
            End If

            ' Without a usable factor, the quantity is simply the stock value, as if the factor
            ' were 1.
            DirectCast(txtQuantidadeEstoque, TextBox).Text = DirectCast(txtEstoque, TextBox).Text
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function
    Private Sub txtPrecoCompra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrecoCompra.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' The default is written with a comma as the decimal separator, matching the text
                ' format of these price fields.
                FuncoesDados.PreencheComValorPadrao(txtPrecoCompra, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtPrecoVenda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrecoVenda.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtPrecoVenda, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtMargemLucro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMargemLucro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtMargemLucro, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtQuantidadeMaximaVenda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantidadeMaximaVenda.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtQuantidadeMaximaVenda, "0")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtPeriodicidadeInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPeriodicidadeInventario.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Only a non-blank value that Numero.c_double turns into 0, such as "0", is
                ' rejected. A blank field is accepted as is.
                If DirectCast(txtPeriodicidadeInventario, TextBox).Text.Trim <> "" AndAlso Numero.c_double(DirectCast(txtPeriodicidadeInventario, TextBox).Text.Trim) = 0 Then
                    MsgBox("Formato inválido: Periodicidade não pode ser zero (0) !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    ' The field is blanked and LimpaeFoco is called on it with False, so the user
                    ' must type a new value.
                    FuncoesDados.EmBranco(txtPeriodicidadeInventario)
                    FuncoesDados.LimpaeFoco(txtPeriodicidadeInventario, False)
                End If
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtPontosFidelidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPontosFidelidade.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtPontosFidelidade, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtCreditosPromoter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCreditosPromoter.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtCreditosPromoter, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Always targets the tax box of UcDadosFiscais1, whatever the sender is.
    ''' </summary>
    Private Sub txtImposto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(UcDadosFiscais1.txtImposto, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The Focused check limits this to user typing, so loading values into the tax box from code
    ''' leaves the tax code alone.
    ''' </summary>
    Private Sub txtImposto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtImposto_TextChanged
        Try
            If UcDadosFiscais1.txtImposto.Focused Then
                ' A negative rate forces the ICMS reduction to 0, and the tax code then falls into
                ' the else branch below.
                If Numero.c_double(DirectCast(UcDadosFiscais1.txtImposto, TextBox).Text) < 0 Then
                    txtReducaoICMS.Text = 0
                End If
                ' A positive rate means taxed ("T"). A zero or negative rate restores the code the
                ' user last picked, or "I" when none was picked. For example, typing 18 gives "T",
                ' and clearing it back to 0 restores the earlier choice.
                If Numero.c_double(DirectCast(UcDadosFiscais1.txtImposto, TextBox).Text) > 0 Then
                    UcDadosFiscais1.cbTributo.Text = "T"
                Else
                    If TributoAnterior <> "" Then
                        UcDadosFiscais1.cbTributo.Text = TributoAnterior
                    Else
                        UcDadosFiscais1.cbTributo.Text = "I"
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cbTributo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.cbTributo_SelectedIndexChanged
        Try
            ' Only a user change while the combo has focus is remembered. The "T" and "I" set from
            ' the tax box therefore never overwrite TributoAnterior.
            If UcDadosFiscais1.cbTributo.Focused Then
                ' The comparison ignores case, so a change that differs only in letter case is not
                ' stored.
                If UCase(TributoAnterior) <> UCase(UcDadosFiscais1.cbTributo.Text) Then
                    TributoAnterior = UcDadosFiscais1.cbTributo.Text
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuCaculaMargemLucro_Produto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCaculaMargemLucro_Produto.ItemClick
        Try
            If Not FuncoesDados.ComCLS.ChecaDireitoAcesso("AJUSTAR MARGEM DE LUCRO", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, 1, 1, 1, 1) Then
                MsgBox("Acesso negado !", vbCritical, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ' DefaultButton2 makes No the default answer for this bulk change.
            If MsgBox("Deseja ajustar a margem de lucro de todos os produtos, com base na MARGEM DE CADA PRODUTO ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Declared without a type, so the DataSet members below are resolved at run time.
            Dim DtsLojasLogadas
            DtsLojasLogadas = FuncoesDados.ValidacoesMultilojasRetornaLojas(Me, False)

            ' With no store list returned, a one-table DataSet with a "Código Loja" column is
            ' built to hold the current store. In both branches the current store is appended, so
            ' it is always processed.
            If DtsLojasLogadas Is Nothing Then
                DtsLojasLogadas = New DataSet
                DtsLojasLogadas.Tables.Add("0")
                DtsLojasLogadas.Tables(0).Columns.Add("Código Loja", GetType(String))
                Dim rwTmpLoja As DataRow
                rwTmpLoja = DtsLojasLogadas.Tables(0).NewRow
                rwTmpLoja("Código Loja") = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                DtsLojasLogadas.Tables(0).Rows.Add(rwTmpLoja)
                DtsLojasLogadas.AcceptChanges()
            Else
                Dim rwTmpLoja As DataRow
                rwTmpLoja = DtsLojasLogadas.Tables(0).NewRow
                rwTmpLoja("Código Loja") = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                DtsLojasLogadas.Tables(0).Rows.Add(rwTmpLoja)
                DtsLojasLogadas.AcceptChanges()
            End If
            For i As Integer = 0 To DtsLojasLogadas.Tables(0).Rows.Count - 1
                ' Loads the product codes stocked in this store. C_numCampo formats the store code
                ' for the SQL text.
                Dim ds As DataSet = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Código Produto] FROM Estoque WHERE Loja=" & FuncoesDados.C_numCampo(DtsLojasLogadas.Tables(0).Rows(i).Item("Código Loja").ToString, False), Configuracoes.Config.TemWEB, True)
                FuncoesDados.FRM_pBar.Text = "  Aguarde...Ajustando Margem de Lucro dos Produtos da loja " & DtsLojasLogadas.Tables(0).Rows(i).Item("Código Loja")
                ' The progress bar is reset for each store.
                FuncoesDados.FRM_pBar.pBar.Value = 0
                FuncoesDados.FRM_pBar.Show()
                Cursor = Cursors.WaitCursor
                For x As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    FuncoesDados.FRM_pBar.GbProporcao.Text = " Produto: " & ds.Tables(0).Rows(x).Item("Código Produto")
                    FuncoesDados.FrmEvento()
                    ' The empty third argument is passed for every product.
                    FuncoesDados.CalcularMargemLucro_Global(ds.Tables(0).Rows(x).Item("Código Produto"), DtsLojasLogadas.Tables(0).Rows(i).Item("Código Loja"), "")

                    Try
                        ' Percentage of products done. For example, the 3rd of 8 products gives
                        ' 100*3/8 = 37.5. Errors setting the value are ignored so that one bad
                        ' update does not stop the loop. An empty store skips the loop, so there
                        ' is no division by zero.
                        FuncoesDados.FRM_pBar.pBar.Value = 100 * ((x + 1) / ds.Tables(0).Rows.Count)
                    Catch ex As Exception

                    End Try
                Next
                FuncoesDados.FRM_pBar.GbProporcao.Text = " Terminado... "
                FuncoesDados.FrmCloseProporção()
            Next
            MsgBox("Margens ajustadas com sucesso !", vbInformation, Configuracoes.Config.paf_nome)
            ' The grid is refilled to show the new margins. When no save is in progress, the
            ' product in row linha of GridView2 is reselected.
            GradePreenche()
            If gravando = False Then
                SelecionaRegistro(GridView2.GetRowCellDisplayText(linha, "Código Produto"), False)
            End If
        Catch ex As Exception
            ' Closes the progress window on failure so it is not left open.
            FuncoesDados.FrmCloseProporção()
            MsgBox(ex.Message)
        Finally
            ' The wait cursor is reset even after an error.
            Cursor = Cursors.Default
        End Try
    End Sub
End Class
