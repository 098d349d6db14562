' Maintains the happy hour entries of one parent product. The user picks a parent, then for each
' child product sets a date and time window, weekdays, a discount and flags, and saves or deletes
' the entry through ClassesMisterChefNet.claHappyHour. Product lookups go through BuscaProduto,
' which fills either the parent fields or the child fields from the Produto_Seleciona_Dados
' procedure; for a parent it also reloads the grid of its entries. InserirFicha runs
' ValidaCadastro, converts the text boxes with RetornaData and RetornaDesconto, and saves, while
' the Atualizar and AtualizaFlag fields decide what follows validation. LimparTela and the
' TextChanged handlers reset the child fields whenever a selected code changes.
Imports RenroNex.UserSkinDefault
Imports RenroNex
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars

Partial Public Class FRM_HappyHour
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The skin assembly is registered before FrmLoad runs so SkinManager can offer that skin. If
    ''' FrmLoad reports failure the form closes at once, and any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_HappyHour_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If FrmLoad() Then
            Else
                Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False, which makes the Load handler close the form, when the "Bloqueia Especial"
    ''' setting cannot be read from Config.ConexaoMDB; Exit Function leaves with Boolean's default
    ''' False. When CodigoProduto is non-zero, the form opens already on that parent product with
    ''' saving disabled; otherwise it opens empty.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Dim FuncaoRetorno As Boolean = False
        Try
            LimparTela(True)
            If Not ComCLS.ProcuraCampoBD1("Bloqueia Especial", Config.ConexaoMDB, "SELECT [Bloqueia Especial] FROM [Configurações Controles]", False, True) Then
                FuncaoRetorno = False
                Exit Function
            Else
                Dim BloqueiaEspecial As Boolean = Util.Conversoes.Converters.CBool2(ComCLS.Retorno1)
                If SeZero(CodigoProduto) Then
                    FuncaoRetorno = True
                Else
                    ' Assigning the code fires txtCodProdutoPai_TextChanged, which empties the
                    ' grid and calls CampoEnabled(False) before BuscaProduto fills the parent
                    ' fields.
                    txtCodProdutoPai.Text = CodigoProduto
                    Call BuscaProduto(txtCodProdutoPai.Text, True)
                    FuncaoRetorno = True
                    btnMenuGravarDadosFicha.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return FuncaoRetorno
    End Function

    ''' <summary>
    ''' With Completo True it also clears the parent product, its flag and the grid, and refocuses
    ''' the parent code to start a new selection. With False only the child entry fields are
    ''' cleared, so the parent stays for another entry. In both cases saving is disabled and
    ''' inserting is enabled again.
    ''' </summary>
    Private Sub LimparTela(ByVal Completo As Boolean)
        If Completo = True Then
            txtCodProdutoPai.Text = String.Empty
            txtNomeProdutoPai.Text = String.Empty
            txtCustoProdutoPai.Text = String.Empty
            txtGrupoProdutoPai.Text = String.Empty
            txtSubgrupoProdutoPai.Text = String.Empty
            txtUnidadeProdutoPai.Text = String.Empty
            ckbSomenteUmProduto.Checked = False
            gcProdutosHappyHour.DataSource = Nothing
            Call LimpaeFoco(txtCodProdutoPai, False)
        End If

        txtCodigoProduto.Text = String.Empty
        txtNomeProduto.Text = String.Empty
        txtDataInicio.Text = String.Empty
        txtDataFim.Text = String.Empty
        txtHoraInicio.Text = String.Empty
        txtHoraFim.Text = String.Empty
        ckbDomingo.Checked = False
        ckbSegunda.Checked = False
        ckbTerca.Checked = False
        ckbQuarta.Checked = False
        ckbQuinta.Checked = False
        ckbSexta.Checked = False
        ckbSabado.Checked = False
        ckbLancarProximoPedido.Checked = False
        ckbPercentual.Checked = False
        txtPrecoVenda.Text = String.Empty

        btnMenuGravarDadosFicha.Enabled = False
        btnMenuInserirFicha.Enabled = True

    End Sub

    ''' <summary>
    ''' Runs Produto_Seleciona_Dados for the code and ConfigLoja and maps ComCLS.Retorno1 to
    ''' Retorno9 in the order of the field names passed, so Retorno6 is the unit and Retorno7 the
    ''' sale price. The result is True only when a child product is found, and every caller in this
    ''' form discards it.
    ''' </summary>
    Private Function BuscaProduto(ByVal CodigoProduto As String, ByVal ProdutoPai As Boolean) As Boolean
        Dim FuncaoRetorno As Boolean = False
        Try
            If ComCLS.ProcuraCampos("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade", "Preço Venda", "Dividido por", "somenteumproduto", "", Config.ConexaoDados, "Execute Produto_Seleciona_Dados " & crtNumero(CodigoProduto) & "," & crtNumero(ConfigLoja), Config.TemWEB) = False Then
                ' On a miss, the box that was just searched is refocused: the parent box when
                ' ProdutoPai is True, otherwise the child box.
                MsgBox("Produto não encontrado !", vbExclamation, Config.paf_nome)
                If ProdutoPai Then
                    Call LimpaeFoco(txtCodProdutoPai, False)
                Else
                    Call LimpaeFoco(txtCodigoProduto, True)
                End If
                Exit Function
            Else
                If ProdutoPai = True Then
                    ' The code is assigned first because this fires its TextChanged handler, which
                    ' clears the grid and passes the other parent fields to FuncoesDados.EmBranco.
                    ' Filling those fields afterwards keeps the values just read.
                    txtCodProdutoPai.Text = ComCLS.Retorno1
                    txtNomeProdutoPai.Text = ComCLS.Retorno2
                    txtGrupoProdutoPai.Text = ComCLS.Retorno3
                    txtSubgrupoProdutoPai.Text = ComCLS.Retorno4
                    txtUnidadeProdutoPai.Text = ComCLS.Retorno6
                    ' The parent's sale price from Retorno7 is shown in the cost box.
                    txtCustoProdutoPai.Text = FormataPreco(ComCLS.Retorno7)
                    ' The somenteumproduto flag is applied only when the column has a value. An
                    ' empty value leaves the check box as it was.
                    If SeVazio(ComCLS.Retorno9.ToString) = False Then
                        ckbSomenteUmProduto.Checked = CBool(ComCLS.Retorno9.ToString)
                    End If

                    ' Reloads the grid, which the TextChanged handler emptied when the code was
                    ' assigned.
                    Call CarregaProdutosHappyHour()

                Else
                    ' Same order as the parent branch: the code goes first so
                    ' txtCodigoProduto_TextChanged runs before the name and price are written.
                    txtCodigoProduto.Text = ComCLS.Retorno1
                    txtNomeProduto.Text = ComCLS.Retorno2
                    txtPrecoVenda.Text = FormataPreco(ComCLS.Retorno7)
                    Call LimpaeFoco(txtNomeProduto, False)
                    FuncaoRetorno = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return FuncaoRetorno
    End Function

    ''' <summary>
    ''' Does nothing while FrmBloked is set. The argument goes straight to ReadOnly, so False leaves
    ''' the parent code editable and then hands it to LimpaeFoco.
    ''' </summary>
    Private Sub CampoEnabled(ByVal ValorEnabled As Boolean)
        If FrmBloked = True Then
            Exit Sub
        Else
            txtCodProdutoPai.ReadOnly = ValorEnabled
            If ValorEnabled = False Then
                Call LimpaeFoco(txtCodProdutoPai, False)
            End If
        End If
    End Sub

    Private Sub FRM_HappyHour_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form from any focused control, because the form receives the key.
        If e.KeyCode = Keys.Escape Then
            Call FrmClose()
            e.Handled = False
            Exit Sub
        End If
    End Sub

    Private Sub FrmClose()
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            ' Enter looks up the typed child code. F2 opens the picker through TelaCardapio, but
            ' only once a parent code is present. A code left in ArmazenaCodigoCardapio is looked
            ' up as a child, and an empty pick changes nothing. And does not short-circuit, so
            ' both sides are always evaluated.
            If e.KeyCode = Keys.Enter And SeVazio(txtCodigoProduto.Text) = False Then
                e.Handled = False
                Call BuscaProduto(txtCodigoProduto.Text, False)
            ElseIf e.KeyCode = Keys.F2 And SeVazio(txtCodProdutoPai.Text) = False Then
                Call TelaCardapio(1, "", False, Config.TemWEB, "", False, "", 0, False)
                If SeVazio(ArmazenaCodigoCardapio) = True Then
                    e.Handled = False
                Else
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    Call BuscaProduto(txtCodigoProduto.Text, False)

                    e.Handled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtNomeProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeProduto.KeyDown
        Try
            ' Enter on a filled name does nothing further. Delete starts removal of the selected
            ' entry, which still asks for confirmation.
            If e.KeyCode = Keys.Enter And txtNomeProduto.Text <> "" Then
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Delete Then
                Call ExcluirProdutoHappyHour()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any change of child code, including the one BuscaProduto makes, resets the entry's dates,
    ''' times, discount, price, weekdays and flags. Values from the previous child are therefore not
    ''' saved with the new one.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Call FuncoesDados.EmBranco(txtNomeProduto)
        Call FuncoesDados.EmBranco(txtDataInicio)
        Call FuncoesDados.EmBranco(txtDataFim)
        Call FuncoesDados.EmBranco(txtHoraInicio)
        Call FuncoesDados.EmBranco(txtHoraFim)
        Call FuncoesDados.EmBranco(txtPrecoDesconto)
        txtPrecoVenda.Text = ""
        ckbSegunda.Checked = False
        ckbTerca.Checked = False
        ckbQuarta.Checked = False
        ckbQuinta.Checked = False
        ckbSexta.Checked = False
        ckbSabado.Checked = False
        ckbDomingo.Checked = False
        ckbLancarProximoPedido.Checked = False
        ckbPercentual.Checked = False
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodProdutoPai_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodProdutoPai.KeyDown
        If e.KeyCode = Keys.Enter And SeVazio(txtCodProdutoPai.Text) = False Then
            e.Handled = False
            BuscaProduto(txtCodProdutoPai.Text, True)
            Exit Sub
        ElseIf e.KeyCode = Keys.F2 Then
            TelaCardapio(1, "", False, Config.TemWEB, "", False, "", 0, False)
            If SeVazio(ArmazenaCodigoCardapio) = True Then
                e.Handled = False
                Exit Sub
            Else
                txtCodProdutoPai.Text = ArmazenaCodigoCardapio
                Call BuscaProduto(txtCodProdutoPai.Text, True)
                e.Handled = False
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the parent code drops the grid and the child code and name, then
    ''' CampoEnabled(False) makes the parent box editable again.
    ''' </summary>
    Private Sub txtCodProdutoPai_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodProdutoPai.TextChanged
        Call FuncoesDados.EmBranco(txtNomeProdutoPai)
        Call FuncoesDados.EmBranco(txtGrupoProdutoPai)
        Call FuncoesDados.EmBranco(txtSubgrupoProdutoPai)
        Call FuncoesDados.EmBranco(txtUnidadeProdutoPai)
        Call FuncoesDados.EmBranco(txtCustoProdutoPai)
        Call FuncoesDados.EmBranco(txtCodigoProduto)
        Call FuncoesDados.EmBranco(txtNomeProduto)
        gcProdutosHappyHour.DataSource = Nothing

        CampoEnabled(False)
    End Sub

    Private Sub btnIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call InserirFicha()
    End Sub

    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ExcluirProdutoHappyHour()
    End Sub

    Private Sub InserirFicha()
        Try
            If ValidaCadastro() = True Then
                Dim DataInicio As Date = Nothing
                Dim DataTermino As Date = Nothing
                Dim PrecoDesconto As Decimal
                Dim Produto As ClassesMisterChefNet.ProdutoHappyHour

                ' RetornaData combines each date with its time. ValidaCadastro has already
                ' required all four boxes, so RetornaData takes its first branch.
                DataInicio = RetornaData(txtDataInicio.Text, txtHoraInicio.Text)
                DataTermino = RetornaData(txtDataFim.Text, txtHoraFim.Text)
                PrecoDesconto = RetornaDesconto(txtPrecoDesconto.Text)

                Produto = New ClassesMisterChefNet.ProdutoHappyHour
                ' Convert.ToInt64 throws on non-numeric codes, and the Catch below reports that as
                ' a save error.
                Produto.CodProdutoPai = Convert.ToInt64(txtCodProdutoPai.Text)
                Produto.CodProdutoHappyHour = Convert.ToInt64(txtCodigoProduto.Text)
                Produto.CodLoja = Convert.ToInt32(ConfigLoja)
                Produto.DataInicio = DataInicio
                Produto.DataTermino = DataTermino
                Produto.PrecoDesconto = CDec(PrecoDesconto.ToString)
                Produto.SegundaFeira = ckbSegunda.Checked
                Produto.TercaFeira = ckbTerca.Checked
                Produto.QuartaFeira = ckbQuarta.Checked
                Produto.QuintaFeira = ckbQuinta.Checked
                Produto.SextaFeira = ckbSexta.Checked
                Produto.Sabado = ckbSabado.Checked
                Produto.Domingo = ckbDomingo.Checked
                Produto.SomenteUmProduto = ckbSomenteUmProduto.Checked
                Produto.LancarProximoPedido = ckbLancarProximoPedido.Checked
                Produto.DescontoEmPercentual = ckbPercentual.Checked

                ' After a successful save, the parent is looked up again to refresh the grid. For
                ' a new entry the user chooses between keeping the parent for another entry or
                ' clearing everything; during an update only the child fields are cleared.
                If ClassesMisterChefNet.claHappyHour.CadastraProdutoHappyHour(Produto) = True Then
                    Call BuscaProduto(txtCodProdutoPai.Text, True)
                    If Atualizar = False Then
                        If MessageBox.Show("Deseja cadastrar mais fichas?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Call LimparTela(False)
                            txtCodigoProduto.Focus()
                        Else
                            Call LimparTela(True)
                        End If
                    Else
                        Call LimparTela(False)
                        txtCodigoProduto.Focus()
                    End If
                End If

                ' These resets run whether or not the save succeeded, so update mode always ends
                ' here.
                btnMenuInserirFicha.Enabled = True
                btnMenuGravarDadosFicha.Enabled = False
                Atualizar = False
            ElseIf AtualizaFlag Then
                If ClassesMisterChefNet.claHappyHour.AtualizarFlagSomenteUmProduto(ckbSomenteUmProduto.Checked, C_numCampo(txtCodProdutoPai.Text, False)) Then
                    btnMenuGravarDadosFicha.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox("Erro Gerado ao Cadastrar Dados" & System.Environment.NewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation first, then requires both a parent and a child code. The record is
    ''' identified by parent, child and store. On success the grid is refreshed and only the child
    ''' fields are cleared.
    ''' </summary>
    Private Function ExcluirProdutoHappyHour()
        Try
            If MsgBox("Excluir este item ?", vbQuestion + vbYesNo, Config.paf_nome) = vbNo Then
                Exit Function
            End If

            If Not txtCodProdutoPai.Text = String.Empty Then
                If Not txtCodigoProduto.Text = String.Empty Then
                    Dim Produto As New ClassesMisterChefNet.ProdutoHappyHour
                    Produto.CodProdutoPai = Convert.ToInt64(txtCodProdutoPai.Text)
                    Produto.CodProdutoHappyHour = Convert.ToInt64(txtCodigoProduto.Text)
                    Produto.CodLoja = Convert.ToInt32(ConfigLoja)

                    If ClassesMisterChefNet.claHappyHour.ExcluirProdutoHappyHour(Produto) = True Then
                        Call BuscaProduto(txtCodProdutoPai.Text, True)
                        Call LimparTela(False)
                    End If
                Else
                    MsgBox("Selecione um Produto Happy Hour Antes de Excluir")
                    txtCodigoProduto.Focus()
                End If
            Else
                MsgBox("Selecione um Produto Happy Antes de Excluir")
                txtCodProdutoPai.Focus()
            End If

        Catch ex As Exception
            MsgBox("Erro Gerado ao Excluir Dados" & System.Environment.NewLine & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the date by fixed positions: day at 0, month at 3 and year at 6, so it expects a
    ''' two-digit day and month and a four-digit year, each separated by one character. The time
    ''' gives the hour at 0 and the minute at 3, and seconds are always 0. The substrings become
    ''' Integer by implicit conversion, and text that is too short makes Substring throw. If neither
    ''' branch is taken the result is Nothing, the Date default.
    ''' </summary>
    Private Function RetornaData(ByRef [Data] As String, ByRef Horario As String) As Date
        Dim DataRetorno As Date = Nothing
        Dim Dia As Integer
        Dim Mes As Integer
        Dim Ano As Integer
        Dim Hora As Integer = Nothing
        Dim Horas As Integer = Nothing
        Dim Minuto As Integer = Nothing

        If Not [Data].ToString = String.Empty And Not Horario.ToString = String.Empty Then
            Dia = [Data].Substring(0, 2).PadLeft(2, Convert.ToChar("0"))
            Mes = [Data].Substring(3, 2).PadLeft(2, Convert.ToChar("0"))
            Ano = [Data].Substring(6, 4).PadLeft(4, Convert.ToChar("0"))

            Hora = Horario.Substring(0, 2).PadLeft(2, Convert.ToChar("0"))
            Minuto = Horario.Substring(3, 2).PadLeft(2, Convert.ToChar("0"))

            ' An hour of 24 or more becomes 0 on the same day, so "24:15" gives 00:15 instead of
            ' an invalid Date.
            If Hora >= 24 Then
                Hora = 0
            End If

            DataRetorno = New Date(Ano, Mes, Dia, Hora, Minuto, Horas)
            Return DataRetorno
        ElseIf Not [Data].ToString = String.Empty And Hora.ToString = String.Empty Then
            Dia = [Data].Substring(0, 2).PadLeft(2, Convert.ToChar("0"))
            Mes = [Data].Substring(3, 2).PadLeft(2, Convert.ToChar("0"))
            Ano = [Data].Substring(6, 4).PadLeft(4, Convert.ToChar("0"))

            DataRetorno = New Date(Ano, Mes, Dia, Hora, Minuto, Horas)
            Return DataRetorno
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' FuncaoRetorno starts at 0, whose text "0" is never empty, so Valor is always converted with
    ''' Convert.ToDecimal under the current culture. ValidaCadastro has already rejected an empty
    ''' discount.
    ''' </summary>
    Private Function RetornaDesconto(ByRef Valor As String) As Decimal
        Dim FuncaoRetorno As Decimal = Nothing
        If FuncaoRetorno.ToString <> String.Empty Then
            FuncaoRetorno = Convert.ToDecimal(Valor)
        End If
        Return FuncaoRetorno
    End Function

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message and usually
    ''' focuses the field to fix. The order is: codes, the one-product rule, dates, times, weekdays,
    ''' discount present, ValidarData, and finally the discount bound.
    ''' </summary>
    Private Function ValidaCadastro() As Boolean
        Dim FuncaoRetorno As Boolean = True
        If (Not txtCodProdutoPai.Text = String.Empty) And (Not txtCodigoProduto.Text = String.Empty) Then
            ' With "only one product" checked, a new entry is refused when the parent already has
            ' at least one happy hour product for this store. Updates skip this count.
            If ckbSomenteUmProduto.Checked = True And Atualizar = False Then
                Dim Quantidade As Integer = 0
                Quantidade = ClassesMisterChefNet.claHappyHour.RetornaQuantidadeDeProdutosHappyHourPorProdutoPai(Convert.ToInt64(txtCodProdutoPai.Text), Convert.ToInt64(txtCodigoProduto.Text), ConfigLoja)

                If Quantidade > 0 Then
                    MsgBox("Não é permitido cadastrar mais de um produto quando a opção [Somente um Produto Happy Hour] está habilitado", MsgBoxStyle.Information, "Atenção")
                    Call LimparTela(False)
                    txtCodigoProduto.Focus()
                    Return False
                End If
            End If
        Else
            ' With AtualizaFlag set, missing codes end the function silently with its default
            ' False, which sends InserirFicha to its flag-only update.
            If AtualizaFlag = True Then
                Exit Function
            End If
            MsgBox("Não foi selecionado nenhum produto para a inclusão!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Return False
        End If

        If txtDataInicio.Text.Trim = String.Empty Or txtDataFim.Text.Trim = String.Empty Then
            MessageBox.Show("Informe as datas em que o Happy Hour acontecerá!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            If txtDataInicio.Text.Trim = String.Empty Then
                txtDataInicio.Focus()
            Else
                txtDataFim.Focus()
            End If
            Return False
        End If

        If txtHoraInicio.Text.Trim = String.Empty Or txtHoraFim.Text.Trim = String.Empty Then
            MessageBox.Show("Informe os horários em que o Happy Hour acontecerá!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            If txtHoraInicio.Text.Trim = String.Empty Then
                txtHoraInicio.Focus()
            Else
                txtHoraFim.Focus()
            End If
            Return False
        End If

        If ckbDomingo.Checked = False And ckbSegunda.Checked = False And ckbTerca.Checked = False And ckbQuarta.Checked = False And ckbQuinta.Checked = False And ckbSexta.Checked = False And ckbSabado.Checked = False Then
            MsgBox("Selecione os dias da semana em que o Happy Hour acontecerá!", MsgBoxStyle.Exclamation, Config.paf_nome)
            ckbDomingo.Focus()
            Return False
        End If

        If txtPrecoDesconto.Text = String.Empty Then
            MsgBox("Informe o valor do desconto!", MsgBoxStyle.Exclamation, Config.paf_nome)
            txtPrecoDesconto.Focus()
            Return False
        End If

        If ValidarData() = False Then
            Return False
        End If

        ' A percentage must stay below 100, and a fixed amount below the sale price. For example,
        ' with a sale price of 20.00 a discount of 20.00 is refused and 19.99 accepted; as a
        ' percentage, 100 is refused and 99.5 accepted.
        If ckbPercentual.Checked = True Then
            If Convert.ToDecimal(txtPrecoDesconto.Text) >= Convert.ToDecimal(100) Then
                MessageBox.Show("O valor do desconto não pode ser igual ou maior ao valor de venda do produto!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
            If Convert.ToDecimal(txtPrecoDesconto.Text) >= Convert.ToDecimal(txtPrecoVenda.Text) Then
                MessageBox.Show("O valor do desconto não pode ser igual ou maior ao valor de venda do produto!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtPrecoDesconto.Focus()
                Return False
            End If
        End If

        Return FuncaoRetorno
    End Function

End Class
