' Event handlers for the product and service form, covering its tax fields, its composite-product
' option, its stock-copy menu and its navigation buttons. In the tax fields, Enter (13) passes the
' default "0,00" to PreencheComValorPadrao, F2 (113) opens TelaEscolheItem to pick an item, and
' Backspace (8) clears the whole field. Most handlers discard any exception, so a failure leaves
' the form unchanged without telling the user.
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.CLS_Produtos
Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtReducaoICMS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReducaoICMS.KeyDown
        Try
            ' On Enter the default "0,00" is passed to PreencheComValorPadrao. e.Handled stays
            ' False, so the key still reaches the control's normal handling.
            If e.KeyCode = 13 Then
                PreencheComValorPadrao(txtReducaoICMS, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtCfopCompra_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCfopCompra.KeyDown
        Try
            ' F2 opens the CFOP picker, which targets this box. Backspace blanks the entire code
            ' instead of removing a single character.
            If e.KeyCode = 113 Then
                TelaEscolheItem("CFOP", txtCfopCompra, "")
                e.Handled = False
            ElseIf e.KeyCode = 8 Then
                txtCfopCompra.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtCST_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCST.KeyDown
        Try
            ' This uses the same F2 and Backspace pattern as the purchase CFOP field, but with the
            ' CST list.
            If e.KeyCode = 113 Then
                TelaEscolheItem("CST", txtCST, "")
                e.Handled = False
            ElseIf e.KeyCode = 8 Then
                txtCST.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtNomeProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNomeProduto.TextChanged
        Try
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtTextoBotao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextoBotao.TextChanged
        Try
            ' The touch button's caption follows every keystroke, so the button shows the text
            ' while it is being typed.
            PButtonTouch.Text = txtTextoBotao.Text
        Catch ex As Exception
        End Try

    End Sub
    Private Sub txtIPI_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIPI.KeyDown
        Try
            If e.KeyCode = 13 Then
                PreencheComValorPadrao(txtIPI, "0,00")
                ' Enter on IPI moves on to the next section: it expands the Sintegra panel,
                ' focuses chkDigitot, then collapses the integration panel.
                OutlookPanelSintegra.Collapsed = False
                FrmEvento()
                chkDigitot.Focus()
                FrmEvento()
                OutlookPanelIntegracao.Collapsed = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub chkProdutoComposto_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProdutoComposto.CheckStateChanged
        ' When the product is composite, the purchase price is locked unless the configuration
        ' allows editing it, and IPPT is set to index 1. When the box is unchecked, the price is
        ' always editable and IPPT is set to index 2.
        If chkProdutoComposto.Checked Then
            If UsarCLS.Config_Controle_Permitir_Alterar_Preco_Compra_Produto_Composto Then
                txtPrecoCompra.ReadOnly = False
            Else
                txtPrecoCompra.ReadOnly = True
            End If
            cbIPPT.SelectedIndex = 1
        Else
            txtPrecoCompra.ReadOnly = False
            cbIPPT.SelectedIndex = 2
        End If

    End Sub

    Private Sub PbMenuCopiarEstoqueLoja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCopiarEstoqueLoja.Click
        ' Errors from the copy are reported to the user in a message.
        Try
            CopyEstoque()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Esconde=True hides all six navigation buttons, and False shows all six again.
    ''' </summary>
    Private Sub FrmVisible(ByVal Esconde As Boolean)
        Try
            If Esconde Then
                PwbOperacoes.Visible = False
                PwbAnterior.Visible = False
                PwbProximo.Visible = False
                PwbComposicao.Visible = False
                PwbVoltaPanels.Visible = False
                PwbFim.Visible = False
            Else
                PwbOperacoes.Visible = True
                PwbAnterior.Visible = True
                PwbProximo.Visible = True
                PwbComposicao.Visible = True
                PwbVoltaPanels.Visible = True
                PwbFim.Visible = True
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
