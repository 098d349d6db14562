' Manages part of the product form: removing a product from an auxiliary stock and reloading that
' grid, copying a product image for the touch button, and keeping the button preview, fiscal
' fields and toolbar in step with the editors. LimpaProdutoEstoqueAuxiliar checks access, stock
' quantity and confirmation on the focused GridView4 row. It then runs a stored-procedure command
' and calls CarregaEstoqueAxuiliar to refill GradeEstoqueAux. Both build "Execute" strings from
' txtCodigoProduto, grid cells and ConfigLoja, each value passed through Formata_Numerico_Dados.
' Data functions show and log exceptions through MontaMsgErro and MontaInsertErro, while most UI
' handlers discard them in empty Catch blocks.
#Region "IMPORTAÇÕES"
Imports System
Imports System.IO
Imports System.IO.File
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.ComponentModel

Imports FuncoesDados = RenroNex.NetHelpers.FuncoesDados

Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Imports MenuPAF.FuncoesMenuPAF


Imports DevExpress
Imports ClassesMisterChefNet.Utils
#End Region

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAIS"

#End Region

    ''' <summary>
    ''' Returns True only when the delete command and the grid reload both succeed. Every early
    ''' exit, including denied access, and any caught exception leave the initial False.
    ''' </summary>
    Private Function LimpaProdutoEstoqueAuxiliar() As Boolean
        LimpaProdutoEstoqueAuxiliar = False
        Try
            ' With no rows there is no focused row to read or delete, so nothing is attempted.
            If GridView4.DataRowCount = 0 Then LimpaProdutoEstoqueAuxiliar = False : Exit Function
            If FuncoesDados.ComCLS.ChecaDireitoAcesso("DELETAR PRODUTO ESTOQUE AUXILIAR", ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo, ClassesMisterChefNet.Configuracoes.Config.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Only a row whose stock quantity is zero may be removed. The cell's display text is
            ' converted to a number for the comparison, so text that cannot convert raises an
            ' exception that the Catch below reports.
            If GridView4.GetRowCellDisplayText(GridView4.FocusedRowHandle, "Quantidade Estoque") <> 0 Then
                MsgBox("Quantidade do produto maior que zero, não é possível remover do estoque auxiliar!" & Chr(13) & "Para isso transfira sua quantidade para o estoque central ou faça um inventário deixando sua quantidade igual a zero!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            ' Answering No cancels before any data is changed; the question names the stock taken
            ' from the focused row.
            If FuncoesDados.MontaMsgBox("Remover produto do estoque auxiliar: " & GridView4.GetRowCellDisplayText(GridView4.FocusedRowHandle, "Nome Estoque") & "?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then LimpaProdutoEstoqueAuxiliar = False : Exit Function

            Dim String_Comando As String
            ' Arguments go in the order product code, stock code from the focused row, then store,
            ' for example "Execute Estoque_Auxiliar_Deleta_Produto " followed by the three
            ' formatted values joined by commas.
            String_Comando = "Execute Estoque_Auxiliar_Deleta_Produto "
            String_Comando &= FuncoesDados.Formata_Numerico_Dados(txtCodigoProduto.Text)
            String_Comando &= "," & FuncoesDados.Formata_Numerico_Dados(GridView4.GetRowCellDisplayText(GridView4.FocusedRowHandle, "Código Estoque"))
            String_Comando &= "," & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)

            ' If the command fails, the grid is not reloaded and the row stays on screen.
            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, String_Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                LimpaProdutoEstoqueAuxiliar = False
                Exit Function
            End If

            ' The reload makes the removed stock disappear from the grid. A failed reload returns
            ' False even though the delete already ran.
            If CarregaEstoqueAxuiliar(GradeEstoqueAux, txtCodigoProduto.Text, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) = False Then LimpaProdutoEstoqueAuxiliar = False : Exit Function


            LimpaProdutoEstoqueAuxiliar = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Controle is typed Object, so any control CarregaGridTotalLocal accepts can be filled. The
    ''' command takes the product first and the store second.
    ''' </summary>
    Private Function CarregaEstoqueAxuiliar(ByVal Controle As Object, ByVal Produto As String, ByVal Loja As String) As Boolean
        CarregaEstoqueAxuiliar = False
        Try
            Dim String_Comando As String
            String_Comando = "Execute Produtos_Carrega_Estoque_Auxiliar "
            String_Comando &= FuncoesDados.Formata_Numerico_Dados(Produto)
            String_Comando &= "," & FuncoesDados.Formata_Numerico_Dados(Loja)


            ' A False result from the grid loader is passed straight back to the caller.
            If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Controle, String_Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                CarregaEstoqueAxuiliar = False
                Exit Function
            End If

            CarregaEstoqueAxuiliar = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Works only when ReadConfig returns "1" for key "Produtos" in section "Cadastros" of the ini
    ''' file. Any other value makes the click do nothing.
    ''' </summary>
    Private Sub btnTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTouch.Click
        Try
            Dim cfg As String = "Cadastros"
            Dim infoPadrao As String

            infoPadrao = FuncoesDados.ReadConfig(cfg, "Produtos", "1", "C:\ms\misterchefnet\misterchefnet.ini")

            'SE INFORMAÇÕES PADRÕES FOREM ATIVADAS 
            If infoPadrao = "1" Then
                ' The image is named after the product code, so code 123 gives "123.jpg", searched
                ' for under the application folder.
                Dim arquivoComExt As String = txtCodigoProduto.Text & ".jpg"
                Dim nomeCompleto As String = FuncoesDados.ProcuraArquivo(arquivoComExt, "C:\Ms\MisterChefNet", "jpeg files (*.jpg)|*.jpg")
                ' An empty result means no file was found or chosen, and nothing is copied.
                If nomeCompleto <> "" Then
                    ' Overwrite is True, so an existing image for the same product is replaced
                    ' before it is loaded into the form.
                    File.Copy(nomeCompleto, "C:\Ms\MisterChefNet\Imagens\" & arquivoComExt, True)
                    CarregarImagem("C:\Ms\MisterChefNet\Imagens\" & arquivoComExt, True)
                    FuncoesDados.MontaMsgBox("Imagem gravada !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End If
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub ColorEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorEdit1.EditValueChanged
        Try
            ' If anything fails, including a sender that is not a ColorEdit, the empty Catch
            ' leaves the button's appearance unchanged.
            Dim colorEdit As DevExpress.XtraEditors.ColorEdit = CType(IIf(TypeOf sender Is DevExpress.XtraEditors.ColorEdit, CType(sender, DevExpress.XtraEditors.ColorEdit), Nothing), DevExpress.XtraEditors.ColorEdit)

            ' The first color editor sets the button's main background color.
            Me.btnTouch.Appearance.BackColor = colorEdit.Color
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ColorEdit2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorEdit2.EditValueChanged
        Try
            Dim colorEdit As DevExpress.XtraEditors.ColorEdit = CType(IIf(TypeOf sender Is DevExpress.XtraEditors.ColorEdit, CType(sender, DevExpress.XtraEditors.ColorEdit), Nothing), DevExpress.XtraEditors.ColorEdit)

            ' The second color editor sets BackColor2, the second background color of the button's
            ' appearance.
            Me.btnTouch.Appearance.BackColor2 = colorEdit.Color
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ColorEdit3_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorEdit3.EditValueChanged
        Try
            Dim colorEdit As DevExpress.XtraEditors.ColorEdit = CType(IIf(TypeOf sender Is DevExpress.XtraEditors.ColorEdit, CType(sender, DevExpress.XtraEditors.ColorEdit), Nothing), DevExpress.XtraEditors.ColorEdit)

            ' The third color editor sets the button's text color.
            Me.btnTouch.ForeColor = colorEdit.Color
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnMenuReajustePreco_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuReajustePreco.ItemClick
        Try
            TelaReajuste()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the price adjustment screen. It then refills the product grid and reselects the
    ''' focused product so the form shows the new prices. When TemWEB is True it returns False right
    ''' after the screen and skips the refresh.
    ''' </summary>
    Private Function TelaReajuste() As Boolean
        TelaReajuste = False
        Try
            FuncoesDados.TelaReajustePrecoProduto(False, ClassesMisterChefNet.Configuracoes.Config.TemWEB)
            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = True Then TelaReajuste = False : Exit Function
            If GradePreenche() = False Then TelaReajuste = False : Exit Function
            If GridView2.RowCount <> 0 Then
                ' linha is a form-level field, so the selected row handle stays available to other
                ' code in the class.
                linha = GridView2.FocusedRowHandle
                SelecionaRegistro(GridView2.GetRowCellDisplayText(linha, "Código Produto"), False)
            End If
            TelaReajuste = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter passes the default "0,00" (comma decimal) to PreencheComValorPadrao for the field.
    ''' e.Handled stays False so the key continues to normal processing.
    ''' </summary>
    Private Sub txtReducaoICMS_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtReducaoICMS.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtReducaoICMS, "0,00")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' F2 opens the CFOP picker, which writes into txtCfopCompra. Backspace clears the whole field
    ''' rather than one character.
    ''' </summary>
    Private Sub txtCfopCompra_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCfopCompra.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.F2 Then
                ''FORMATO TABELA;EDIT
                FuncoesDados.TelaEscolheItem("CFOP", txtCfopCompra, "", True, "", "")
                e.Handled = False
            ElseIf e.KeyCode = Windows.Forms.Keys.Back Then
                txtCfopCompra.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CST and CSOSN are kept exclusive: a successful CST pick empties CSOSN, and the CSOSN handler
    ''' does the reverse.
    ''' </summary>
    Private Sub txtCST_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCST.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.F2 Then
                ''FORMATO TABELA;EDIT
                If FuncoesDados.TelaEscolheItem("CST", txtCST, "", True, "", "") Then
                    txtCSOSN.Text = ""
                End If
                e.Handled = False
            ElseIf e.KeyCode = Windows.Forms.Keys.Back Then
                txtCST.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A successful CSOSN pick empties CST, mirroring the CST handler.
    ''' </summary>
    Private Sub txtCSOSN_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCSOSN.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.F2 Then
                ''FORMATO TABELA;EDIT
                If FuncoesDados.TelaEscolheItem("CSOSN", txtCSOSN, "", True, "", "") Then
                    txtCST.Text = ""
                End If
                e.Handled = False
            ElseIf e.KeyCode = Windows.Forms.Keys.Back Then
                txtCSOSN.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtNomeProduto_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNomeProduto.TextChanged
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the typed text onto the touch button as a live preview.
    ''' </summary>
    Private Sub txtTextoBotao_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTextoBotao.TextChanged
        Try
            btnTouch.Text = txtTextoBotao.Text
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter fills the IPI default, expands the Sintegra panel and moves focus to chkDigitot. It
    ''' then collapses the integration panel, calling FrmEvento before and after the focus change.
    ''' </summary>
    Private Sub txtIPI_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtIPI.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtIPI, "0,00")
                OutlookPanelSintegra.Collapsed = False
                FuncoesDados.FrmEvento()
                chkDigitot.Focus()
                FuncoesDados.FrmEvento()
                OutlookPanelIntegracao.Collapsed = True
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' For a composite product, the purchase and sale prices are read-only unless the configuration
    ''' allows editing. The IPPT combo is set to index 1 for composite products and 2 otherwise.
    ''' There is no Try here, so an exception reaches the caller.
    ''' </summary>
    Private Sub chkProdutoComposto_CheckStateChanged(sender As System.Object, e As System.EventArgs) Handles chkProdutoComposto.CheckStateChanged
        If chkProdutoComposto.Checked = True Then
            If ClassesMisterChefNet.Configuracoes.Config.Config_Controle_Permitir_Alterar_Preco_Compra_Produto_Composto = True Then
                txtPrecoCompra.ReadOnly = False
                txtPrecoSaida.ReadOnly = False
            Else
                txtPrecoCompra.ReadOnly = True
                txtPrecoSaida.ReadOnly = True
            End If
            UcDadosFiscais1.cbIPPT.SelectedIndex = 1
        Else
            txtPrecoCompra.ReadOnly = False
            txtPrecoSaida.ReadOnly = False
            UcDadosFiscais1.cbIPPT.SelectedIndex = 2

        End If

    End Sub


    Private Sub btnMenuCopiarEstoqueLoja_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCopiarEstoqueLoja.ItemClick
        Try
            CopyEstoque()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Esconde True makes all six toolbar items Always visible; False sets them to Never.
    ''' </summary>
    Private Sub FrmVisible(ByVal Esconde As Boolean)
        Try
            If Esconde = True Then
                cboMenuOperacoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnAnterior.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnProximo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnComposicao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnVoltaPanels.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                btnFim.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Else
                cboMenuOperacoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnAnterior.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnProximo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnComposicao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnVoltaPanels.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnFim.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
