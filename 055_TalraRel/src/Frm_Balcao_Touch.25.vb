' Partial code for the touch counter-sales form. It builds printable text for delivery payments
' and for order opening, and keeps the item counters in step. It adds typed observations and the
' special-options dialog choices (removed components and add-ons) to lstProduto for the last
' product. It also handles barcode keystrokes, resizes the product column on every paint and shows
' or hides the alert button. Much of this shares form state: lstProduto, lblQtde, itemCondimento,
' Timer2 and the FRM_Especial dialog, whose grids are read after ShowDialog returns and erased
' afterwards.
Option Explicit On 

Imports System.Data.SqlClient
Imports System.Web.Mail.SmtpMail
Imports System.Web.Mail.MailMessage
Imports System.Security.Cryptography
Imports NITGEN.SDK.NBioBSP
Imports System.Windows.Forms

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the "ENTREGAS" print font settings, then concatenates payment lines, an optional
    ''' change/receive block, an optional delivery-time line and a closing rule. If an exception
    ''' occurs, the error is reported and stored, and the text built up to that point is returned.
    ''' </summary>
    Private Function TextoPagamento(ByVal Hora As String) As String

        TextoPagamento = Nullo

        Try

            UsarCLS.CarregaFonteImpressao(UsarCLS.ConexaoDados, "ENTREGAS", UsarCLS.arqConfig, UsarCLS.TerminalNumero)

            Dim Linha As Integer = 1
            Dim I As Integer

            ' Reads EntregaPagamento from index 1 and stops at the first empty Pagamento, so at
            ' most 100 lines print; two filled entries give "Forma Pgto (1): …" and "Forma Pgto
            ' (2): …", with the name padded to 14 and the value to 10.
            For I = 1 To 100
                If EntregaPagamento(I).Pagamento = "" Then
                    Exit For
                End If
                TextoPagamento = TextoPagamento & UsarCLS.Normal & "Forma Pgto (" & Linha & "): " & UsarCLS.Formata_Texto_Fixo(EntregaPagamento(I).Pagamento, 14, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(EntregaPagamento(I).Valor), 10, 3) & UsarCLS.PulaLinhaImpressao
                Linha = Linha + 1
            Next

            ' The separator is printed only when at least one of the two optional lines below will
            ' follow it.
            If C_dblCampo(UsarCLS.EntregaTrocoDINHEIRO) > 0 Or C_dblCampo(UsarCLS.TempoPrevistoTelaEntrega) > 0 Then
                TextoPagamento = TextoPagamento & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            End If

            If C_dblCampo(UsarCLS.EntregaTrocoDINHEIRO) > 0 Then
                ' Mid$ keeps only the first eight characters of the formatted amount, so any
                ' longer amount is cut off on the receipt.
                TextoPagamento = TextoPagamento & UsarCLS.Expandido & "Troco  : " & Mid$(FormataPreco(UsarCLS.EntregaTrocoDINHEIRO), 1, 8) & UsarCLS.PulaLinhaImpressao
                ' The amount to receive is the sum of seven payment-type fields, each converted
                ' with C_dblCampo before adding.
                TextoPagamento = TextoPagamento & UsarCLS.Expandido & "Receber: " & Mid$(FormataPreco(CStr(C_dblCampo(UsarCLS.EntregaDINHEIRO) + C_dblCampo(UsarCLS.EntregaCHEQUE) + C_dblCampo(UsarCLS.EntregaCARTAO) + C_dblCampo(UsarCLS.EntregaTICKET) + C_dblCampo(UsarCLS.EntregaCONTRAVALE) + C_dblCampo(UsarCLS.EntregaASSINADA) + C_dblCampo(UsarCLS.EntregaCORTESIA))), 1, 8) & UsarCLS.PulaLinhaImpressao
            End If

            If C_dblCampo(UsarCLS.TempoPrevistoTelaEntrega) > 0 Then
                ' Hora must parse with CDate here; a non-date string throws, and the catch returns
                ' the text without this line or the closing rule.
                TextoPagamento = TextoPagamento & UsarCLS.Expandido & "Entrega: " & (CDate(Hora).ToLongTimeString) & UsarCLS.PulaLinhaImpressao
            End If

            TextoPagamento = TextoPagamento & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Moves both counters together, +1 or -1, converting their text with C_dblCampo and writing
    ''' the number back as text, so the two always change by the same step.
    ''' </summary>
    Private Sub ItemContadorUpdate(ByVal Soma As Boolean)

        Try
            If Soma = True Then
                txtContador_ECF.Text = C_dblCampo(txtContador_ECF.Text) + 1
                txtContadorInteiros.Text = C_dblCampo(txtContadorInteiros.Text) + 1
            Else
                txtContador_ECF.Text = C_dblCampo(txtContador_ECF.Text) - 1
                txtContadorInteiros.Text = C_dblCampo(txtContadorInteiros.Text) - 1
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Flips the touch code-entry setting from what is visible now: a hidden pbNumero0 turns it on,
    ''' a visible one turns it off, and FrmConfigBotao then redraws the buttons from the new value.
    ''' </summary>
    Private Sub EstiloDigitacao()

        Try
            If pbNumero0.Visible = False Then
                UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = True
                FrmConfigBotao()
            Else
                UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = False
                FrmConfigBotao()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Any exception from the keyboard flow is swallowed here without a message.
    ''' </summary>
    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtObservacaoDigitada.Click
        Try

            TecladoQwerty()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Needs a product already typed. Timer2 is stopped and TempoParado reset while the keyboard is
    ''' open, and Timer2's earlier state is put back on the cancel, insert-failure and success
    ''' paths. Returns True only when the text reached both the list and lblObservacao.
    ''' </summary>
    Private Function TecladoQwerty() As Boolean

        Dim TempoOriginal As Boolean
        TecladoQwerty = False

        Try
            If ProdutoFoiDigitado() Then
                TempoOriginal = Timer2.Enabled
                TempoParado = 0
                Timer2.Enabled = False
            Else
                MsgBox("Digite o produto e em seguida a observação !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            If TecladoQwertyFuncao("Digite o texto") = False Then
                Timer2.Enabled = TempoOriginal
                TecladoQwerty = False
                Exit Function
            End If
            ' The observation goes into the list as a condiment with an empty code, using the text
            ' left in VariavelInputPadrao by the keyboard call.
            If VendeCondimento(lstProduto, VariavelInputPadrao, "") Then
            Else
                MsgBox("Erro ao inserir a observação na lista !", 48, UsarCLS.paf_nome)
                Timer2.Enabled = TempoOriginal
                Exit Function
            End If
            ' Each observation gets a trailing space, so repeated calls build a space-separated
            ' list in the label.
            If lblObservacao.Text = "" Then
                Timer2.Enabled = TempoOriginal
                TecladoQwerty = True
                lblObservacao.Text = VariavelInputPadrao & Space$(1)
            Else
                Timer2.Enabled = TempoOriginal
                TecladoQwerty = True
                lblObservacao.Text = lblObservacao.Text & VariavelInputPadrao & Space$(1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

    Private Function TextoAbreECF() As String

        TextoAbreECF = Nullo

        Try

            ' UCase makes the model-name match case-insensitive; matching models get a leading
            ' blank line before the opening text.
            If InStr(UCase(UsarCLS.Config_Perifericos_Modelo_ECF), "BEMATECH") Then
                TextoAbreECF = TextoAbreECF & Space(1) & vbNewLine
            End If

            ' Counter mode prints a fixed title; any other mode names it with the trimmed table
            ' field, e.g. FrmVenda "Mesa" and txtMesa " 12 " give "Abertura de Mesa: 12".
            If InStr(UsarCLS.FrmVenda, "Balcão") Then
                TextoAbreECF = TextoAbreECF & "Abertura de Pedido"
            Else
                TextoAbreECF = TextoAbreECF & "Abertura de " & UsarCLS.FrmVenda & ": " & Trim(txtMesa.Text)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Both gates run in order and TelaCaixaRemove is reached only when ValidaEmDigitacao passes;
    ''' True means both succeeded.
    ''' </summary>
    Private Function CaixaRemove() As Boolean

        CaixaRemove = False

        Try

            If ValidaEmDigitacao() = False Then
                CaixaRemove = False
                Exit Function
            End If

            If TelaCaixaRemove() = False Then
                CaixaRemove = False
                Exit Function
            End If
            CaixaRemove = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns False without opening the per-hour product view when ValidaEmDigitacao fails;
    ''' otherwise returns the view's own result.
    ''' </summary>
    Private Function ProdutoVendidoHora() As Boolean

        ProdutoVendidoHora = False

        Try
            If ValidaEmDigitacao() = False Then
                ProdutoVendidoHora = False
                Exit Function
            End If

            If TelaVisualizaProdutoHora(True) = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub PWBTMaisVendidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwbMaisVendidos.Click

        Try
            GrupoMaisVendido()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PwBtAdicional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwbAdicional.Click
        Try
            EscolheComplemento(False, False, 0, "")
        Catch ex As Exception

        End Try
    End Sub

    Private Function ItemNomeLast() As String

        UsarCLS.EmBranco(ItemNomeLast)

        Try

            ' Walks back from the last row past rows whose column 3 is empty and returns column 0
            ' of the first row that has it.
            Dim I As Integer = lstProduto.Items.Count - 1

            Do While GetLstTexto(lstProduto, I, 3) = ""
                I = I - 1
            Loop

            ItemNomeLast = GetLstTexto(lstProduto, I, 0)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' True only when ComPromo holds and, scanning from the bottom, a complement row appears before
    ''' any product row. For rows [product, complement] it returns True; for [complement, product]
    ''' the last row is a product, so it returns False.
    ''' </summary>
    Private Function ItemEspecialLast() As Boolean

        ItemEspecialLast = False

        Try
            Dim Menos1, posListaItem As Integer

            posListaItem = 0

            Menos1 = lstProduto.Items.Count - 1

            If ComPromo() = False Then
                ItemEspecialLast = False
                Exit Function
            End If

            For posListaItem = Menos1 To 0 Step -1
                If YesUmProduto(posListaItem) Then
                    Exit For
                End If
                If YesUmComplemento(posListaItem) Then
                    Return (True)
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function EscolheComplemento(ByVal emCascata As Boolean, ByVal itemSubgrupo As Boolean, ByVal itemCodigo As String, ByVal itemNome As String) As Boolean

        EscolheComplemento = False

        Try
            ' Needs at least one list row. Outside counter mode the last row must also have image
            ' 2 and a numeric column 3, otherwise the user is asked to enter the product first.
            If lstProduto.Items.Count = 0 Then
                MsgBox("Digite o produto em seguida clique no botão especiais !", 48, UsarCLS.paf_nome)
                Exit Function
            Else
                If InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then
                    If GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 2 And IsNumeric(GetLstTexto(lstProduto, lstProduto.Items.Count - 1, 3)) Then
                    Else
                        MsgBox("Digite o produto em seguida clique no botão especiais !", 48, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            ' A subgroup call opens the dialog for the given code and name in cascade mode;
            ' otherwise the dialog is set up from the last list item.
            If itemSubgrupo Then
                FRM_Especial.EspecialCascata = True
                FRM_Especial.FinalizouEspecial = False
                FRM_Especial.CodigoProduto = itemCodigo
                FRM_Especial.NomeProduto = itemNome
                FRM_Especial.ShowDialog()
            Else
                FRM_Especial.EspecialCascata = ItemEspecialLast()
                FRM_Especial.FinalizouEspecial = False
                FRM_Especial.CodigoProduto = ItemCodigoLast(False, False)
                FRM_Especial.NomeProduto = ItemNomeLast()
                FRM_Especial.ShowDialog()
            End If

            ' If the dialog was closed without finishing, nothing is sold, and Finally still
            ' clears the condiment text and the dialog.
            If FRM_Especial.FinalizouEspecial = False Then
                EscolheComplemento = False
                Exit Function
            End If
            ItemCodigoLast(True, False)
            FrmEvento()

            Dim Contador, PulaItem As Integer
            Dim ValorQtdeComp, ValorUnitarioOriginal As String
            Dim pseudonao_vender_adicional As Boolean

            Contador = 0
            PulaItem = 0

            ' The original quantity is saved first because VendeItemEspecial overwrites
            ' lblQtde.Text with each add-on's own quantity.
            ValorQtdeComp = lblQtde.Text

            For I As Integer = 0 To FRM_Especial.GridView2.DataRowCount - 1
                ' An unmarked component counts as removed: it is recorded with negative quantity
                ' times the item quantity (component 1, quantity 2 gives -2) and listed as "S/
                ' name".
                If FRM_Especial.GridView2.GetRowCellDisplayText(I, "Marcado") = "" Then
                    'Inserindo venda do composto
                    If UsarCLS.VendaEspecialInsert(UsarCLS.ConexaoDados, (Me.txtMesa.Text), (FRM_Especial.GridView2.GetRowCellDisplayText(I, "Código Produto")), (-C_dblCampo(FRM_Especial.GridView2.GetRowCellDisplayText(I, "Quantidade")) * C_dblCampo(lblQtde.Text)), (txtContadorInteiros.Text), UsarCLS.TerminalNumero, False, False) = False Then
                        EscolheComplemento = False
                        Exit Function
                    End If
                    If VendeCondimento(lstProduto, "S/ " & FRM_Especial.GridView2.GetRowCellDisplayText(I, "Nome Produto"), FRM_Especial.GridView2.GetRowCellDisplayText(I, "Código Produto")) Then
                        FrmEvento()
                        itemCondimento = itemCondimento & "S/ " & FRM_Especial.GridView2.GetRowCellDisplayText(I, "Nome Produto") & Space$(1)
                    Else
                        EscolheComplemento = False
                        Exit Function
                    End If
                End If
            Next I

            For I As Integer = 0 To FRM_Especial.GridView1.DataRowCount - 1
                If C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(I, "Quantidade")) <> 0 Then
                    ValorUnitarioOriginal = FRM_Especial.GridView1.GetRowCellDisplayText(I, "Quantidade")
                    Dim PseudoProduto As String = FRM_Especial.GridView1.GetRowCellDisplayText(I, "Nome Produto")
                    Dim codigoAdicional As String = FRM_Especial.GridView1.GetRowCellDisplayText(I, "Código Adicional")
                    pseudonao_vender_adicional = FRM_Especial.GridView1.GetRowCellValue(I, "Nao Vender Adicional")
                    ' Add-on quantity is scaled by the saved item quantity, e.g. 3 × 2 sells 6.
                    ' CampoLast(I) tells the sale whether any later row still has a nonzero
                    ' quantity.
                    If VendeItemEspecial(FRM_Especial.GridView1.GetRowCellDisplayText(I, "Código Adicional"), FRM_Especial.GridView1.GetRowCellDisplayText(I, "Nome Produto"), CDbl(FRM_Especial.GridView1.GetRowCellDisplayText(I, "Quantidade")) * C_dblCampo(ValorQtdeComp), CampoLast(I), FRM_Especial.CodigoProduto) Then
                        PulaItem = PulaItem + 1
                        FrmEvento()
                        itemCondimento = itemCondimento & "C/ (" & ValorUnitarioOriginal & ") " & PseudoProduto & Space$(1)
                    Else
                        EscolheComplemento = False
                        Exit Function
                    End If
                End If
            Next I

            ' The flag holds the value from the last nonzero add-on row only, or False if there
            ' were none. The combined "S/ …" / "C/ (n) …" text is written to the last item unless
            ' that flag is set, the text is blank, or it contains an empty "C/ ()".
            If pseudonao_vender_adicional = False And Trim(itemCondimento) <> "" And InStr(itemCondimento, "C/ ()") = 0 Then
                If ProdutoCondimentoUpdate(txtMesa.Text, ItemContadorLast(False), itemCondimento, ItemCodigoLast(False, True), True) Then
                    FrmEvento()
                Else
                    EscolheComplemento = False
                    Exit Function
                End If
            End If

            EscolheComplemento = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including the early Exit Function paths, so condiment text never
            ' carries over to the next call.
            itemCondimento = ""
            FRM_Especial.FrmErase()
        End Try

    End Function

    ''' <summary>
    ''' True when every row after itemCount has zero quantity; with quantities [1, 0, 2],
    ''' CampoLast(0) is False and CampoLast(2) is True.
    ''' </summary>
    Private Function CampoLast(ByVal itemCount As Integer) As Boolean

        CampoLast = True
        Try
            For I As Integer = itemCount + 1 To FRM_Especial.GridView1.DataRowCount - 1
                If C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(I, "Quantidade")) = 0 Then
                Else
                    CampoLast = False
                    Exit Function
                End If
            Next I
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function VendeItemEspecial(ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal ItemLast As Boolean, ByVal codigoAdicional As String) As Boolean
        VendeItemEspecial = False

        ' A throwaway TextBox carries the code in Tag and the name in Text into VendeItemTouch,
        ' and it is disposed in Finally.
        Dim txtCodBarra As New TextBox
        Try
            txtCodBarra.Tag = Codigo
            txtCodBarra.Text = Produto
            lblQtde.Text = Quantidade
            If VendeItemTouch(txtCodBarra, lstProduto, 1, True, ItemLast, codigoAdicional) Then
                Return (True)
            Else
                Return (False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            txtCodBarra.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Appends the text plus a trailing space to lblObservacao, in the same format used for typed
    ''' observations.
    ''' </summary>
    Private Sub TextoLabel(ByVal Texto As String)

        Try
            If lblObservacao.Text = "" Then
                lblObservacao.Text = Texto & Space$(1)
            Else
                lblObservacao.Text = lblObservacao.Text & Texto & Space$(1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every repaint, so the alert state and column width are recalculated each time the
    ''' form draws.
    ''' </summary>
    Private Sub Frm_Balcao_Touch_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        frmConfig()

    End Sub

    Private Sub frmConfig()
        frmAlerta()

        If FrmSize() Then
            Dim valorPrimario As Integer = Screen.PrimaryScreen.Bounds.Width
            ' The column grows or shrinks with the form's excess over screen width; a 1280-wide
            ' form on a 1280 screen gives 134.
            Me.Col_Produto.Width = 134 + (Me.Width - valorPrimario)
        Else
            ' Uses a 1024 baseline instead: a 1280-wide form gives 150 + 256 = 406.
            Me.Col_Produto.Width = 150 + (Me.Width - 1024)
        End If


    End Sub

    Private Sub txtCodBarra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodBarra.KeyPress

        Try

            If UsarCLS.Config_Vendas_Codigo_Barras Then
                ' Only Enter triggers the sale: the typed product is processed, sold and the field
                ' cleared, while other keys fall through to normal typing.
                If e.KeyChar = ControlChars.Cr Then
                    ProdutoDigitado()
                    VendeDigitado(True)
                    e.Handled = False
                    Me.txtCodBarra.Text = ""
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_Balcao_Touch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        Try
            If UsarCLS.Config_Vendas_Codigo_Barras Then
                ' Digits accumulate in pbCodigoApaga up to 13 characters. The "Codigo" placeholder
                ' is replaced by the first digit ("Codigo" + '7' gives "7"), and digits beyond 13
                ' are ignored.
                If IsNumeric(e.KeyChar) Then
                    If Me.pbCodigoApaga.Text.Length < 13 Then
                        If Me.pbCodigoApaga.Text <> "Codigo" Then
                            Me.pbCodigoApaga.Text &= e.KeyChar
                            e.Handled = False
                            Me.txtCodBarra.Focus()

                        Else
                            Me.txtCodBarra.Focus()
                            Me.pbCodigoApaga.Text = e.KeyChar
                            e.Handled = False
                        End If

                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Frm_Balcao_Touch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        frmAlerta()

    End Sub

    ''' <summary>
    ''' Without ECF the alert shows when TemBNF is True; with ECF it shows when ECF_OK is False.
    ''' </summary>
    Private Sub frmAlerta()
        If UsarCLS.UsandoECF = False Then
            If TemBNF() Then
                Me.PwbAlerta.Visible = True
            Else
                Me.PwbAlerta.Visible = False
            End If
        Else
            If ECF_OK Then
                Me.PwbAlerta.Visible = False
            Else
                Me.PwbAlerta.Visible = True
            End If

        End If

    End Sub
End Class
