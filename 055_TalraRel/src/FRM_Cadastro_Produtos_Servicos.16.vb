' Handles the product form's context-menu and keyboard actions. Two bulk actions call
' CalcularMargemLucro_Global for every product code of store UsarCLS.ConfigLoja and show progress
' in FRM_pBar. A local calculator turns purchase price and margin into a sale price. An export
' writes the store's items as fixed-width lines to one text file. The handlers share form state:
' abriu makes the focus logic in Paint run once, gravando and linha control whether the current
' grid row is reloaded after a bulk run, finaliza is set by the print-location keys, and
' CompostoProdutoLOAD is set before the composition screen opens.
Option Explicit On

Imports System.IO.Ports
Imports TalraRel.Util
Imports Util.Dados
Imports Util.Formulario
Imports Util.Numero

Imports System.Data.SqlClient

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Menu Context Strip local "

    ''' <summary>
    ''' Passes an empty third argument to CalcularMargemLucro_Global, so each product keeps its own
    ''' margin; the fixed-margin handler below is the same except that it passes the typed value.
    ''' MsgBox style 36+256 is Yes/No with a question icon and No as the default button, and a
    ''' return of 7 means No.
    ''' </summary>
    Private Sub PbMenuCaculaMargemLucro_Produto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCaculaMargemLucro_Produto.Click
        Try
            If Not UsarCLS.ChecaDireitoAcesso("AJUSTAR MARGEM DE LUCRO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 1, 1, 1, 1) Then
                MsgBox("Acesso negado !", 16, UsarCLS.paf_nome)
                Exit Sub
            End If

            '*****************************************************************************************

            If MsgBox("Deseja ajustar a margem de lucro de todos os produtos, com base na MARGEM DE CADA PRODUTO ?", 36 + 256, UsarCLS.paf_nome) = 7 Then
                Exit Sub
            End If

            Dim dtsProd As DataSet
            Dim count As Integer
            ' The store code is formatted by C_numCampo and concatenated into the SQL text. Only
            ' product codes are read; all other work per product happens in
            ' CalcularMargemLucro_Global.
            dtsProd = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código Produto] FROM Estoque WHERE Loja=" & C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB)

            FRM_pBar.Text = "  Aguarde...Ajustando Margem de Lucro dos Produtos da loja " & UsarCLS.ConfigLoja
            FRM_pBar.pBar.Position = 0
            FRM_pBar.Show()
            Cursor = Cursors.WaitCursor
            ' If the store has no products the loop body never runs, but the success message is
            ' still shown.
            For count = 0 To dtsProd.Tables(0).Rows.Count - 1
                FRM_pBar.GbProporcao.Text = " Produto: " & dtsProd.Tables(0).Rows(count).Item("Código Produto")
                FrmEvento()

                CalcularMargemLucro_Global(CStr(dtsProd.Tables(0).Rows(count).Item("Código Produto")), UsarCLS.ConfigLoja, "")

                Try
                    ' Progress is the share of rows done, scaled to 100: with 3 rows the bar moves
                    ' to 33, 67 and then 100. Any error while setting the position is ignored so
                    ' the loop keeps going.
                    FRM_pBar.pBar.Position = CInt(100 * ((count + 1) / dtsProd.Tables(0).Rows.Count))
                Catch ex As Exception

                End Try

            Next
            FRM_pBar.GbProporcao.Text = " Terminado... "
            MsgBox("Margens ajustadas com sucesso !", 64, UsarCLS.paf_nome)
            FrmCloseProporção()
            ' The product at grid row linha is reloaded into the form after the bulk run, unless
            ' gravando is set.
            If Not gravando Then
                SelecionaRegistro(CStr(GridView2.GetRowCellDisplayText(CInt(linha), "Código Produto")), False)
            End If
        Catch ex As Exception
            ' The progress form is closed before the error is shown, so it does not stay open
            ' after a failure; Finally restores the cursor on both paths.
            FrmCloseProporção()
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the per-product handler, but the user's input is checked first and passed as
    ''' the margin for every product.
    ''' </summary>
    Private Sub PbMenuCaculaMargemLucro_Fixo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCaculaMargemLucro_Fixo.Click
        Try
            If Not UsarCLS.ChecaDireitoAcesso("AJUSTAR MARGEM DE LUCRO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 1, 1, 1, 1) Then
                MsgBox("Acesso negado !", 16, UsarCLS.paf_nome)
                Exit Sub
            End If

            '*****************************************************************************************

            If MsgBox("Deseja ajustar a margem de lucro de todos os produtos, ESTIPULANDO uma MARGEM FIXA ?", 36 + 256, UsarCLS.paf_nome) = 7 Then
                Exit Sub
            End If

            Dim valor As String
            valor = InputBox("Qual margem de lucro deseja atribuir a todos os produtos ?", UsarCLS.paf_nome)
            ' InputBox returns an empty string when cancelled, so a cancel and an empty entry both
            ' exit here.
            If SeVazio(valor) Then Exit Sub
            If Not IsNumeric(valor) Then
                MsgBox("Somente Números serão aceitos !", 16 + 32, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' Only zero is rejected after the numeric check, so negative values pass both checks.
            If c_double(valor) = 0 Then
                MsgBox("Valor ZERO não aceito, digite outro valor !", 16 + 32, UsarCLS.paf_nome)
                Exit Sub
            End If

            Dim dtsProd As DataSet
            Dim count As Integer
            dtsProd = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código Produto] FROM Estoque WHERE Loja=" & C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB)

            FRM_pBar.Text = "  Aguarde...Ajustando Margem de Lucro dos Produtos da loja " & UsarCLS.ConfigLoja
            FRM_pBar.pBar.Position = 0
            FRM_pBar.Show()
            Cursor = Cursors.WaitCursor
            For count = 0 To dtsProd.Tables(0).Rows.Count - 1
                FRM_pBar.GbProporcao.Text = " Produto: " & dtsProd.Tables(0).Rows(count).Item("Código Produto")
                FrmEvento()

                ' The original input string is passed on, not the number converted by c_double.
                CalcularMargemLucro_Global(CStr(dtsProd.Tables(0).Rows(count).Item("Código Produto")), UsarCLS.ConfigLoja, valor)

                Try
                    FRM_pBar.pBar.Position = CInt(100 * ((count + 1) / dtsProd.Tables(0).Rows.Count))
                Catch ex As Exception

                End Try

            Next
            FRM_pBar.GbProporcao.Text = " Terminado... "
            MsgBox("Margens ajustadas com sucesso !", 64, UsarCLS.paf_nome)
            FrmCloseProporção()
            If Not gravando Then
                SelecionaRegistro(CStr(GridView2.GetRowCellDisplayText(CInt(linha), "Código Produto")), False)
            End If
        Catch ex As Exception
            FrmCloseProporção()
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Errors are ignored here; CalcularMargemLucro shows its own errors.
    ''' </summary>
    Private Sub btCalcularMargemLucro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCalcularMargemLucro.Click
        Try
            CalcularMargemLucro()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sale price = cost + cost × margin / 100. The result is offered to the user and written to
    ''' txtPrecoVenda only if they confirm.
    ''' </summary>
    Private Sub CalcularMargemLucro()
        Try
            ' The margin is compared with "" without trimming, unlike the cost check below, so a
            ' margin of blanks passes this test.
            If txtMargemLucro.Text = "" Then
                MsgBox("Coloque o valor desejado no campo margem de lucro !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtMargemLucro, False)
                Exit Sub
            End If
            If Trim(txtPrecoCompra.Text) = "" Then
                MontaMsgBox("O preço de compra do produto não pode ficar em branco !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtPrecoCompra, False)
                Exit Sub
            End If

            ' The zero check keeps the formula from giving a zero price for any margin.
            If c_double(txtPrecoCompra.Text) = 0 Then
                MsgBox("O preço de compra do produto não pode ser zero !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtMargemLucro, False)
                Exit Sub
            End If

            Dim precovenda As String
            ' Example: cost 10 and margin 25 give 10 + 0.25 × 10 = 12.5, which FormataPreco
            ' formats for display and for the field.
            precovenda = CStr(c_double(txtPrecoCompra.Text) + ((c_double(txtMargemLucro.Text) / 100) * c_double(txtPrecoCompra.Text)))

            ' A reply of 7 (No) leaves txtPrecoVenda unchanged.
            If MsgBox("O Preço de Venda do produto deve ser R$ " & FormataPreco(precovenda) & "." & vbCr & "Copiar o valor para a ficha ?", 36, UsarCLS.paf_nome) = 7 Then
                LimpaeFoco(txtMargemLucro, False)
                Exit Sub
            End If

            FrmEvento()
            txtPrecoVenda.Text = FormataPreco(precovenda)

            LimpaeFoco(txtMargemLucro, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter opens the group picker only while the field is empty, F2 always opens it, and
    ''' Backspace clears the whole text at once. Handled stays False, so the key still reaches the
    ''' control.
    ''' </summary>
    Private Sub txtGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrupo.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtGrupo.Text = "" Then

                TelaEscolheItem("Grupo", txtGrupo, "")
                e.Handled = False

            ElseIf e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Grupo", txtGrupo, "")

                e.Handled = False

            ElseIf e.KeyCode = Keys.Back Then

                txtGrupo.Text = ""
                e.Handled = False

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same key rules as the group field, but errors are swallowed silently instead of shown.
    ''' </summary>
    Private Sub txtSubgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubgrupo.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtSubgrupo.Text = "" Then

                TelaEscolheItem("Subgrupo", txtSubgrupo, "")
                e.Handled = False

            ElseIf e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Subgrupo", txtSubgrupo, "")
                e.Handled = False

            ElseIf e.KeyCode = Keys.Back Then
                txtSubgrupo.Text = ""
                e.Handled = False

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This and the next three menu handlers only delegate to the form's button routines and
    ''' swallow any exception.
    ''' </summary>
    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PwbVoltaPanels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwbVoltaPanels.Click
        Try
            panelCollapsed()
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter sets finaliza to True, collapses the stock panel and moves to the sale unit. F2 sets
    ''' finaliza to False, collapses the production panel and moves to the menu-visibility checkbox.
    ''' </summary>
    Private Sub cbLocalImpressao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbLocalImpressao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                finaliza = True

                OutlookPanelEstoque.Collapsed = True
                evento()
                txtUnidadeVenda.Focus()
                e.Handled = False

            ElseIf e.KeyCode = Keys.F2 Then

                finaliza = False

                OutlookPanelProducao.Collapsed = True
                evento()
                chkNaoExibirCardapio.Focus()
                e.Handled = False

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Selects all text in the search box, so the next keystroke replaces the previous search.
    ''' </summary>
    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
            txtBuscaRapida.SelectionStart = 0
            txtBuscaRapida.SelectionLength = txtBuscaRapida.TextLength
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The general panel is expanded and the fiscal text field focused before the fiscal panel is
    ''' collapsed.
    ''' </summary>
    Private Sub chkImprimir_Ticket_1a1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkImprimir_Ticket_1a1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelGeral.Collapsed = False
                FrmEvento()
                txtTextoFiscal.Focus()
                FrmEvento()
                OutlookPanelFiscal.Collapsed = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PwbComposicao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwbComposicao.Click
        Try
            AlteraCompo()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the composition screen or the reload fails. After a caught exception it
    ''' shows the message and returns the Boolean default, False.
    ''' </summary>
    Private Function AlteraCompo() As Boolean
        Try

            ' The composition screen gets the current code only when the product is marked
            ' composite; otherwise CompostoProdutoLOAD is cleared.
            If Not chkProdutoComposto.Checked Then
                CompostoProdutoLOAD = ""
            Else
                CompostoProdutoLOAD = txtCodigoProduto.Text
            End If

            If Not TelaCadastroComposicoes(False, UsarCLS.TemWEB) Then
                Return False
            End If

            ' Reloads the product after the composition screen closes, so the form shows the saved
            ' data; this is skipped for a product with no code.
            If txtCodigoProduto.Text <> "" Then
                If Not SelecionaRegistro(txtCodigoProduto.Text, False) Then
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region " Form Loads "

    ''' <summary>
    ''' Paint fires many times, but Finally clears abriu after every paint, so the focus choice runs
    ''' only on the first paint after abriu is set.
    ''' </summary>
    Private Sub FRM_Cadastro_Produtos_Servicos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If abriu Then
                Me.StartPosition = FormStartPosition.CenterScreen

                'Se o estoque trabalhar pela WEB
                If UsarCLS.TemWEB Then
                    LimpaeFoco(txtBuscaRapida, False)
                    Exit Sub
                End If

                ' The quick-search box gets focus when the grid has rows and arzNewRowNFe is off;
                ' otherwise the product code field gets it for a new entry. In web mode the search
                ' box is always chosen.
                If GridView2.DataRowCount <> 0 And Not arzNewRowNFe Then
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

#End Region

    ''' <summary>
    ''' Reads products of the current store that are shown on the menu and have a non-empty sector.
    ''' It builds one fixed-width line per product and writes all lines to TXITENS.TXT in a single
    ''' call.
    ''' </summary>
    Private Sub PbMenuToledo_Click(sender As Object, e As EventArgs) Handles PbMenuToledo.Click
        Try

            If Not UsarCLS.ChecaDireitoAcesso("EXPORTAR CADASTRO PARA BALANÇA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 1, 1, 1, 1) Then
                MsgBox("Acesso negado !", 16, UsarCLS.paf_nome)
                Exit Sub
            End If

            '*****************************************************************************************

            Dim resposta As String

            ' MsgBox returns a number; assigning it to a String makes the No answer the text "7".
            resposta = MsgBox("Copiar todo o cadastro para o arquivo TXITENS.TXT ?", 36, UsarCLS.paf_nome)
            If resposta = "7" Then
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor

            ' The Using block disposes the connection even when an exception leaves the loop
            ' early.
            Using CONNECTION_STRING As New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
                Dim DB_COMMAND As New SqlClient.SqlCommand("Select * from Estoque Where [Não Exibir no Cardápio]=0 and setor<>'' and loja=@loja order by [código produto]", CONNECTION_STRING)
                DB_COMMAND.Parameters.AddWithValue("@loja", UsarCLS.ConfigLoja)
                Dim DB_READER As SqlClient.SqlDataReader
                CONNECTION_STRING.Open()
                DB_READER = DB_COMMAND.ExecuteReader
                Dim _comeco As String = ""
                Dim _CodigoALT As String = ""
                Dim _nome As String = ""

                Dim _CodigoProd As String = ""

                Dim _validade1 As String = ""
                Dim _validade2 As String = ""

                Dim _Balanca2 As String

                Dim _fiscal As String = ""

                Dim _setor As String = ""

                Dim _preco As String = ""

                ' The name, reference, validity and price fields are reset to blank or zero
                ' defaults for each row, so a null column does not carry over the previous
                ' product's value.
                While (DB_READER.Read())
                    If Not IsDBNull(DB_READER("Código Produto")) Then
                        _nome = UsarCLS.Formata_Texto_Fixo("", 25, 1)
                        _fiscal = UsarCLS.Formata_Texto_Fixo("", 50, 1)
                        _validade1 = UsarCLS.Formata_Numero_Fixo("0", 3, 0)
                        _preco = CDbl(0).ToString("0000.00", System.Globalization.CultureInfo.InvariantCulture)
                        If Not IsDBNull(DB_READER("Nome Produto")) Then
                            _nome = UsarCLS.Formata_Texto_Fixo(Mid(CStr(DB_READER("Nome Produto")), 1, 25), 25, 1)
                        End If
                        If Not IsDBNull(DB_READER("Setor")) Then
                            _setor = UsarCLS.Formata_Texto_Fixo(Mid(CStr(DB_READER("Setor")), 1, 25), 25, 1)
                        End If
                        If Not IsDBNull(DB_READER("Código Referência")) Then
                            _fiscal = UsarCLS.Formata_Texto_Fixo(Mid(CStr(DB_READER("Código Referência")), 1, 50), 50, 1)
                        End If
                        If Not IsDBNull(DB_READER("Validade2")) Then
                            _validade2 = UsarCLS.Formata_Texto_Fixo(Mid(CStr(DB_READER("Validade2")), 1, 5), 5, 1)
                        End If

                        If Not IsDBNull(DB_READER("Unidade")) Then
                            ' The scale flag is "0" only for a unit exactly equal to "KG"; units
                            ' starting with U or P, any other unit and a null unit all give "1".
                            ' Example: "KG" gives 0, "UN" gives 1.
                            If Mid(CStr(DB_READER("Unidade")), 1, 1) = "U" Or Mid(CStr(DB_READER("Unidade")), 1, 1) = "P" Then
                                _Balanca2 = "1"
                            Else
                                If DB_READER("Unidade") = "KG" Then
                                    _Balanca2 = "0"
                                Else
                                    _Balanca2 = "1"
                                End If

                            End If
                        Else
                            _Balanca2 = "1"
                        End If

                        If Not IsDBNull(DB_READER("Validade1")) Then
                            _validade1 = UsarCLS.Formata_Numero_Fixo(CStr(DB_READER("Validade1")), 3, 0)
                        End If
                        If Not IsDBNull(DB_READER("Código Produto")) Then
                            _CodigoProd = UsarCLS.Formata_Numero_Fixo(CStr(DB_READER("Código Produto")), 6, 0)
                        End If

                        If Not IsDBNull(DB_READER("Preço Venda")) Then
                            ' ToString uses the invariant culture's decimal separator, and the dot is
                            ' stripped when the line is built. 12.5 becomes "0012.50" and then
                            ' "001250". A price of 10000 or more yields five integer digits and a
                            ' longer line.
                            _preco = CDbl(DB_READER("Preço Venda")).ToString("0000.00", System.Globalization.CultureInfo.InvariantCulture)
                        End If
                        ' The code is converted to a Long and its digit count is checked. Codes
                        ' longer than six digits, such as 1234567, produce no line.
                        Dim value As Long = CLng(c_double(CStr(DB_READER("Código Produto"))))

                        If Len(CStr(value).Trim) <= 6 Then
                            ' Each line is "0102", the scale flag, the code padded to 6, the price
                            ' without its dot, a 3-digit validity, a 25-character name, 25 blanks,
                            ' a 50-character reference, and four 50-blank blocks. For prices below
                            ' 10000 this gives 320 characters, followed by
                            ' UsarCLS.PulaLinhaImpressao.
                            _comeco = _comeco & "0102" & _Balanca2 & "" & _CodigoProd & Replace(_preco, ".", "") & "" & _validade1 & "" & _nome & Space(25) & "" & _fiscal & Space(50) & "" & Space(50) & "" & Space(50) & "" & Space(50) & "" & UsarCLS.PulaLinhaImpressao
                        End If



                    End If
                End While
                CONNECTION_STRING.Close()

                Cursor = Cursors.Default
                ' The file is written only after every row has been read. If no row qualifies, an
                ' empty string is written.
                If Not UsarCLS.Grava_Arquivo_Texto("C:\MS\MISTERCHEFNET\TXITENS.TXT", _comeco) Then
                    MsgBox("Erro ao gravar o arquivo C:\MS\MISTERCHEFNET\TXITENS.TXT", 16, UsarCLS.paf_nome)
                Else
                    MsgBox("Arquivo C:\MS\MISTERCHEFNET\TXITENS.TXT gravado com sucesso.", 64, UsarCLS.paf_nome)
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            Cursor = Cursors.Default

        End Try
    End Sub
End Class
