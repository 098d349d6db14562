' Lets the user view and edit the happy-hour discount entries of a parent product for the current
' store, with the product code read from txtCodProdutoPai and the store from
' ClasseFuncoesGerais.ConfigLoja. claHappyHour.CarregaProdutosECondicoes fills the grid, and
' clicking a grid row loads that entry into the edit fields and switches the menu from insert to
' save. The discounted price is recalculated whenever the discount value or the percent option
' changes. Dates and times are checked when Enter is pressed or the end-time field is left, and
' saving, insertion and deletion go through InserirFicha and ExcluirProdutoHappyHour.
Imports ClassesDraveDex
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports System.Text.RegularExpressions

Partial Public Class FRM_HappyHour
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the grid with every happy-hour entry of the parent product, passing a null entry code
    ''' so none is filtered out. It returns True only when more than one entry exists, which is the
    ''' signal ckbSomenteUmProduto_Click uses to refuse its option; an exception shows a message and
    ''' leaves the Boolean result at its default False.
    ''' </summary>
    Private Function CarregaProdutosHappyHour() As Boolean
        Try
            Dim CodProdutoPai As Long = Convert.ToInt64(txtCodProdutoPai.Text)

            Dim LojaID As Integer = Convert.ToInt32(ClasseFuncoesGerais.ConfigLoja)
            Dim codProdutoHH As Nullable(Of Int64) = Nothing

            Dim _ListaHH As List(Of ProdutoHappyHour) = claHappyHour.CarregaProdutosECondicoes(CodProdutoPai, LojaID, codProdutoHH)

            Me.gcProdutosHappyHour.DataSource = _ListaHH

            ' With one entry or none this returns False, and so the single-product option is
            ' allowed.
            If _ListaHH.Count > 1 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox("Erro ao Consultar Produtos Happy Hour Cadastrado")
        End Try

    End Function

    Private Sub GridView1_Click(sender As System.Object, e As System.EventArgs) Handles GridView1.Click


        Me.SelecionaLinhaGrid()

    End Sub

    ''' <summary>
    ''' Reads the entry code from the display text of the focused row. A code of 1 to 14 characters
    ''' loads the record, an empty cell is ignored silently, and a longer code only shows a warning;
    ''' any exception is swallowed, so a failed click changes nothing.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Dim intLinha As Integer = Me.GridView1.FocusedRowHandle
            Dim CodigoProdutoHH As String = Me.GridView1.GetRowCellDisplayText(intLinha, "CodProdutoHappyHour")

            If CodigoProdutoHH.Length <= 14 And CodigoProdutoHH.Length > 0 Then
                SelecionaRegistro(CodigoProdutoHH)
            Else
                If CodigoProdutoHH.Length > 0 Then
                    MsgBox("Código Inválido!" & Environment.NewLine & "Máximo Permitido - 14 Carácteres")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads one entry by its code and copies its fields into the edit controls. If the call
    ''' returns several rows, each pass overwrites the controls, so the last row is what stays on
    ''' screen.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Registro As String)

        Try
            Dim _ListaHH As New List(Of ProdutoHappyHour)
            Dim CodProdutoPai As Long = Convert.ToInt64(txtCodProdutoPai.Text)
            Dim CodProdutoHH As Long = IIf(Registro <> String.Empty, Convert.ToInt64(Registro), Nothing)

            Dim LojaID As Integer = Convert.ToInt32(ClasseFuncoesGerais.ConfigLoja)
            Dim i As Integer
            i = 0

            _ListaHH = claHappyHour.CarregaProdutosECondicoes(CodProdutoPai, LojaID, CodProdutoHH)

            Dim strPreco As String

            For i = 0 To _ListaHH.Count - 1

                Dim dataInicio, dataFim As Date

                ' The dates are turned into text and back into Date values, and only the date part
                ' is kept for the short-date fields.
                dataInicio = _ListaHH(i).DataInicio.Date.ToString.Replace("#", "")
                dataFim = _ListaHH(i).DataTermino.Date.ToString.Replace("#", "")

                ' The sale price is looked up by the selected entry code, not by the parent
                ' product, and the same lookup repeats on every pass.
                strPreco = BuscaPrecoVenda(CodProdutoHH)

                Me.txtCodigoProduto.Text = _ListaHH(i).CodProdutoHappyHour.ToString
                Me.txtNomeProduto.Text = _ListaHH(i).NomeProduto.ToString
                Me.txtDataInicio.Text = dataInicio.ToShortDateString
                Me.txtDataFim.Text = dataFim.ToShortDateString
                Me.txtHoraInicio.Text = _ListaHH(i).HoraInicio.ToString
                Me.txtHoraFim.Text = _ListaHH(i).HoraTermino.ToString
                Me.txtPrecoVenda.Text = strPreco.ToString

                Me.ckbPercentual.Checked = _ListaHH(i).DescontoEmPercentual
                Me.txtPrecoDesconto.Text = _ListaHH(i).PrecoDesconto.ToString

                Me.ckbSegunda.Checked = _ListaHH(i).SegundaFeira
                Me.ckbTerca.Checked = _ListaHH(i).TercaFeira
                Me.ckbQuarta.Checked = _ListaHH(i).QuartaFeira
                Me.ckbQuinta.Checked = _ListaHH(i).QuintaFeira
                Me.ckbSexta.Checked = _ListaHH(i).SextaFeira
                Me.ckbSabado.Checked = _ListaHH(i).Sabado
                Me.ckbDomingo.Checked = _ListaHH(i).Domingo
                Me.ckbLancarProximoPedido.Checked = _ListaHH(i).LancarProximoPedido
            Next

            ' After a record is loaded the form is in edit mode: insertion is disabled and saving
            ' is enabled.
            Me.btnMenuInserirFicha.Enabled = False
            Me.btnMenuGravarDadosFicha.Enabled = True

        Catch ex As Exception

            MsgBox("Erro ao Consultar Produtos Happy Hour Cadastrado")
        End Try

    End Function

    Private Sub btnMenuOperacoesCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelar.ItemClick
        Me.LimparTela(False)
    End Sub

    Private Sub btnMenuOperacoesExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEliminaFicha.ItemClick
        Me.ExcluirProdutoHappyHour()
    End Sub

    Private Sub txtPrecoDesconto_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPrecoDesconto.TextChanged
        Me.CalculoDesconto()
    End Sub

    ''' <summary>
    ''' Recomputes the discounted price from the sale price and the discount field, reading both
    ''' through ComCLS.C_decCampo. With the percent option, a price of 20,00 and a discount of 15
    ''' gives 20 - (20 × 15 / 100) = 17,00; without it, a discount of 5 gives 20 - 5 = 15,00. An
    ''' empty discount field clears the result.
    ''' </summary>
    Private Sub CalculoDesconto()
        If Me.txtPrecoDesconto.Text <> "" Then
            If Me.ckbPercentual.Checked Then
                ' A discount of 100 percent or more leaves the discounted price blank instead of
                ' showing zero or a negative price.
                If ComCLS.C_decCampo(Me.txtPrecoDesconto.Text) >= 100 Then
                    Me.txtPrecoComDesconto.Text = ""
                Else
                    Me.txtPrecoComDesconto.Text = FormataPreco(CStr(ComCLS.C_decCampo(Me.txtPrecoVenda.Text) - ((ComCLS.C_decCampo(Me.txtPrecoVenda.Text) * ComCLS.C_decCampo(Me.txtPrecoDesconto.Text)) / 100)))
                    ' If the formatted result reads as zero while the sale price is positive, 0,01
                    ' is shown instead, so a priced product is not displayed as free.
                    If ComCLS.C_decCampo(Me.txtPrecoComDesconto.Text) = 0 And ComCLS.C_decCampo(Me.txtPrecoVenda.Text) > 0 Then
                        Me.txtPrecoComDesconto.Text = "0,01"
                    End If
                End If
            Else
                ' A fixed discount equal to or above the sale price, such as 20 on a price of
                ' 20,00, leaves the result blank.
                If ComCLS.C_decCampo(Me.txtPrecoDesconto.Text) >= ComCLS.C_decCampo(Me.txtPrecoVenda.Text) Then
                    Me.txtPrecoComDesconto.Text = ""
                Else
                    Me.txtPrecoComDesconto.Text = FormataPreco(CStr(ComCLS.C_decCampo(Me.txtPrecoVenda.Text) - ComCLS.C_decCampo(Me.txtPrecoDesconto.Text)))
                    If ComCLS.C_decCampo(Me.txtPrecoComDesconto.Text) = 0 And ComCLS.C_decCampo(Me.txtPrecoVenda.Text) > 0 Then
                        Me.txtPrecoComDesconto.Text = "0,01"
                    End If
                End If
            End If
        Else
            Me.txtPrecoComDesconto.Text = ""
        End If
    End Sub

    Private Sub ckbPercentual_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckbPercentual.CheckedChanged
        ' Unchecking the box here raises CheckedChanged again, and because the box is then
        ' unchecked the message does not repeat. The recalculation below therefore runs once on
        ' each pass.
        If Me.txtPrecoDesconto.Text = "0,00" And Me.ckbPercentual.Checked Then
            MessageBox.Show(Me, "Não é permitido desconto em porcentagem quando o desconto for igual 0,00", Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.ckbPercentual.Checked = False
        End If
        CalculoDesconto()
    End Sub

    Private Sub btnMenuInserirFicha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuInserirFicha.ItemClick
        Me.InserirFicha()
    End Sub

    ''' <summary>
    ''' Runs the Produto_Seleciona_Dados procedure for the given code and the current store through
    ''' ComCLS.ProcuraCampos. The price is taken from the seventh returned column, which is labelled
    ''' "Preço Venda". When nothing is found or an error occurs, a message is shown and an empty
    ''' string is returned.
    ''' </summary>
    Private Function BuscaPrecoVenda(ByVal CodigoProduto As String) As String

        Dim strPreco As String = ""

        Try
            If Not ComCLS.ProcuraCampos("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade", "Preço Venda", "Dividido por", "", "", _
                       Configuracoes.Config.ConexaoDados, _
                       "Execute Produto_Seleciona_Dados " & crtNumero(CodigoProduto) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja),
                    Configuracoes.Config.TemWEB) Then
                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Else
                strPreco = ComCLS.Retorno7.FormataPreco
            End If

        Catch ex As Exception
            MsgBox((ex.Message))
        End Try

        Return strPreco

    End Function

    Private Sub btnMenuGravarDadosFicha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravarDadosFicha.ItemClick

        ' Atualizar is set before the confirmation, so it is True whether or not the user answers
        ' Yes.
        Me.Atualizar = True

        If MessageBox.Show(Me, "Gravar esta Ficha?", Configuracoes.Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.InserirFicha()
        End If

    End Sub

    ''' <summary>
    ''' Pressing Enter in the discount field saves straight away, without the confirmation asked by
    ''' the save button, but only if a discount was typed.
    ''' </summary>
    Private Sub txtPrecoDesconto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPrecoDesconto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtPrecoDesconto.Text <> "" Then
                Me.InserirFicha()
            Else
                MsgBox(" Informe o valor do desconto!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Me.txtPrecoDesconto.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty date field passes. A filled one must parse as a date and have a year of 1900 or
    ''' later, with the year read from characters 7 to 10 as in DD/MM/AAAA, so 15/03/1899 fails. The
    ''' end date is compared with the start date only when both are filled and the end date is
    ''' valid; a failure moves focus to the field at fault and returns False.
    ''' </summary>
    Private Function ValidarData() As Boolean
        If Me.txtDataInicio.Text <> "" Then
            If Not IsDate(Me.txtDataInicio.Text) Or Val(Mid(Me.txtDataInicio.Text, 7, 4)) < 1900 Then
                MsgBox(" Data Inválida!" & ControlChars.NewLine & " Informe a data no formato: 'DD/MM/AAAA'", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Me.txtDataInicio.Focus()
                Return False
            End If
        End If

        If Me.txtDataFim.Text <> "" Then
            If Not IsDate(Me.txtDataFim.Text) Or Val(Mid(Me.txtDataFim.Text, 7, 4)) < 1900 Then
                MsgBox(" Data Inválida!" & ControlChars.NewLine & " Informe a data no formato: 'DD/MM/AAAA'", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Me.txtDataFim.Focus()
                Return False
            Else
                If Me.txtDataInicio.Text.Trim <> String.Empty And Me.txtDataFim.Text.Trim <> String.Empty Then
                    If CDate(Me.txtDataFim.Text) < CDate(Me.txtDataInicio.Text) Then
                        MsgBox(" Data Final não pode ser menor que a Data Inicial", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        Me.txtDataFim.Focus()
                        Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function

    Private Function ValidarHora() As Boolean
        ' Accepts only two-digit 24-hour times from 00:00 to 23:59, so 9:30 and 24:00 both fail.
        Dim regexHora As New System.Text.RegularExpressions.Regex("^([0-1][0-9]|[2][0-3]):[0-5][0-9]$")

        If Me.txtHoraInicio.Text <> "" Then

            Dim retorno = regexHora.IsMatch(Me.txtHoraInicio.Text)

            If Not retorno = True Then
                MsgBox(" Hora Inválida!" & ControlChars.NewLine & " Informe a hora no formato: 'HH:MM'", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Me.txtHoraInicio.Focus()
                Return False
            End If
        Else
            ' An empty time is rejected only while its own field has focus; when validation is
            ' started from another control, the empty field passes.
            If Me.txtHoraInicio.Focused Then
                MsgBox(" Informe a Hora de Incio do Happy Hour", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Me.txtHoraInicio.Focus()
                Return False
            End If
        End If

        If Me.txtHoraFim.Text <> "" Then
            Dim retorno = regexHora.IsMatch(Me.txtHoraFim.Text)

            If Not retorno = True Then
                MsgBox(" Hora Inválida!" & ControlChars.NewLine & " Informe a hora no formato: 'HH:MM'", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Me.txtHoraFim.Focus()
                Return False
            End If

            ' The end time is parsed only after it matches the pattern. Equal start and end times
            ' pass, because only a strictly earlier end is refused.
            Dim dataFim As DateTime = Convert.ToDateTime(Me.txtHoraFim.Text)

            ' The full times are compared, so 18:30 to 18:10 and 19:00 to 18:59 are both
            ' rejected.
            If Me.txtHoraInicio.Text <> "" AndAlso dataFim.TimeOfDay < Convert.ToDateTime(Me.txtHoraInicio.Text).TimeOfDay Then
                MsgBox(" Hora Final não pode ser menor que a Hora Inicial", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Me.txtHoraFim.Focus()
                Return False
            End If
        Else
            If Me.txtHoraFim.Focused Then
                MsgBox(" Informe a Hora de Fim do Happy Hour", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Me.txtHoraFim.Focus()
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' The four Enter handlers below ignore the validation result, so they only show a message and
    ''' move focus; they do not block any later step.
    ''' </summary>
    Private Sub txtDataInicio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDataInicio.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ValidarData()
        End If
    End Sub

    Private Sub txtDataFim_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDataFim.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ValidarData()
        End If
    End Sub

    Private Sub txtHoraInicio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtHoraInicio.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ValidarHora()
        End If
    End Sub

    Private Sub txtHoraFim_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtHoraFim.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ValidarHora()
        End If
    End Sub

    Private Sub ckbPercentual_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ckbPercentual.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.InserirFicha()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid, and the option is switched back off when more than one happy-hour entry
    ''' exists. AtualizaFlag records whether the option was accepted, and saving is enabled only in
    ''' that case.
    ''' </summary>
    Private Sub ckbSomenteUmProduto_Click(sender As System.Object, e As System.EventArgs) Handles ckbSomenteUmProduto.Click
        If CarregaProdutosHappyHour() Then
            MessageBox.Show("Essa configuração só pode ser habilitada com apenas um produto Happy Hour!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            ckbSomenteUmProduto.Checked = False
            AtualizaFlag = False
            Exit Sub
        End If

        AtualizaFlag = True
        Me.btnMenuGravarDadosFicha.Enabled = True
    End Sub

    ''' <summary>
    ''' The Delete key in the grid has the same effect as the delete menu button.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Me.ExcluirProdutoHappyHour()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the end-time field runs the full time check, covering both start and end.
    ''' </summary>
    Private Sub txtHoraFim_Leave(sender As Object, e As System.EventArgs) Handles txtHoraFim.Leave
        ValidarHora()
    End Sub

End Class
