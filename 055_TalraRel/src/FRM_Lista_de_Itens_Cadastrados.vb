''' <summary>
''' A pick-list form: the caller sets TipoTela, and optionally Filtro, before showing it. The form
''' then reads the chosen row back from TextoSelecionado and TextoSelecionado2 to TextoSelecionado7.
''' PageLoad turns TipoTela into a command prefix in SelecaoSQL, a key column name in ColumnGrid and
''' a caption. CarregaGrade runs the prefix plus one trailing argument, fills the grid and lays out
''' the columns for that type. A double-click or Enter copies the focused row's texts into the
''' output fields and closes the form, while Escape or the finish button clears TextoSelecionado
''' before closing. When the list comes back empty, the matching registration screen opens and the
''' grid is reloaded.
''' </summary>
Public Class FRM_Lista_de_Itens_Cadastrados

    ''' <summary>
    ''' Handle of the focused grid row, captured in SelecionaLinhaGrid; negative handles are
    ''' rejected there.
    ''' </summary>
    Dim Row As Int32
    ''' <summary>
    ''' Set once Paint has resized the form, so later repaints do not keep widening it and shifting
    ''' it further left.
    ''' </summary>
    Dim Passou As Boolean = False

    ''' <summary>
    ''' TipoTela and Filtro are inputs set by the caller; TextoSelecionado gets the ColumnGrid cell
    ''' text, and the numbered fields get extra cells only for Loja, Pontos Franquia,
    ''' Credor/Fornecedor and Bairro, otherwise keeping whatever they held.
    ''' </summary>
    Public TipoTela, Filtro, TextoSelecionado As String, TextoSelecionado2 As String, TextoSelecionado3 As String, TextoSelecionado4 As String, TextoSelecionado5 As String, TextoSelecionado6 As String, TextoSelecionado7 As String
    ''' <summary>
    ''' SelecaoSQL holds the command without its last argument, because every load appends "," plus
    ''' a filter value; ColumnGrid names both the column that feeds TextoSelecionado and the one
    ''' widened for some types.
    ''' </summary>
    Dim SelecaoSQL, ColumnGrid As String

    ''' <summary>
    ''' PageLoad returning False (load failure or an exception it caught) closes the form before it
    ''' is shown; exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Lista_de_Itens_Cadastrados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the grid loaded; the error context is set first so a failure below
    ''' is reported and logged under this routine name.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"

        Try

            UsarCLS.FormularioProgramaErro = "Lista Itens Cadastrados"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"
            ' Cleared at the start so a value from an earlier use of the same instance cannot be
            ' mistaken for a new selection.
            TextoSelecionado = ""

            ' Each case sets the key column, the window caption and the command prefix; the filter
            ' argument is appended after the Select.
            Select Case TipoTela
                Case "TipoCliente"
                    ColumnGrid = "Tipo Cliente"
                    Me.Text = ":: Escolha - Tipo Cliente ::"
                    ' The store configuration is the first procedure argument here, formatted as a
                    ' number; Filtro becomes the second.
                    SelecaoSQL = "Execute Clientes_Carrega_Tipo " & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                Case "PlanoContas1"
                    ColumnGrid = "Plano de Contas 1"
                    Me.Text = ":: Escolha - Plano de Contas 1 ::"
                    SelecaoSQL = "Execute Contas_Pagar_Carrega_PlanoContas_1 " & Formata_Texto_Dados("TextoNulo")
                Case "PlanoContas2"
                    ColumnGrid = "Plano 2"
                    Me.Text = ":: Escolha - Plano de Contas 2 ::"

                    ' A non-empty Filtro picks the variant keyed by plan 1; CarregaGrade later
                    ' swaps SelecaoSQL to the unfiltered procedure, so restore and search run
                    ' against the full plan 2 list.
                    If Filtro <> "" Then
                        SelecaoSQL = "Execute Contas_Pagar_Carrega_PlanoContas_2_de_plano1 " & Formata_Texto_Dados("TextoNulo")
                    Else
                        SelecaoSQL = "Execute Contas_Pagar_Carrega_PlanoContas_2 " & Formata_Texto_Dados("TextoNulo")
                    End If

                Case "Fornecedor"
                    ColumnGrid = "Credor"
                    Me.Text = ":: Escolha - Fornecedor ::"
                    SelecaoSQL = "Execute Contas_Pagar_Carrega_Credores " & Formata_Texto_Dados("TextoNulo")
                Case "Credor"
                    ColumnGrid = "Credor"
                    Me.Text = ":: Escolha - Credor ::"
                    SelecaoSQL = "Execute Contas_Pagar_Carrega_Credores " & Formata_Texto_Dados("TextoNulo")
                Case "Grupo"
                    ColumnGrid = "Grupo"
                    Me.Text = ":: Escolha - Grupo ::"
                    SelecaoSQL = "Execute Produtos_Carrega_Grupos " & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                Case "Subgrupo"
                    ColumnGrid = "Subgrupo"
                    Me.Text = ":: Escolha - Subgrupo ::"
                    SelecaoSQL = "Execute Produtos_Carrega_Subgrupos " & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                Case "Loja"
                    ColumnGrid = "Código Loja"
                    Me.Text = ":: Escolha - Loja ::"
                    ' Plain query capped by Licenca_Multilojas_QTDE; with a value of 3 only the
                    ' three lowest store codes are listed.
                    SelecaoSQL = "SELECT Top " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja], [Marcar], [Cidade], [Estado], Telefone, DDD From [Lojas] ORDER BY [Código Loja]"
                Case "Pontos Franquia"
                    ColumnGrid = "Código Motivo"
                    Me.Text = ":: Classificação Pontos Franquia ::"
                    SelecaoSQL = "Execute Lista_Classificacao_Pontos_Franquia 0"
                Case "CFOP"
                    ColumnGrid = "Código CFOP"
                    Me.Text = ":: Escolha - CFOP ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CFOP 0"
                Case "CST"
                    ColumnGrid = "Código CST"
                    Me.Text = ":: Escolha - CST ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CST 0"
                Case "Bairro"
                    ColumnGrid = "Bairro"
                    Me.Text = ":: Escolha - Bairro ::"
                    ' Bairro hides the operations button and moves the finish button to the left
                    ' edge, with PowerButton7 stretched to 336 wide beside it at x 66.
                    PowerButtonOperacoes.Visible = False
                    PowerButtonFim.Location = New Point(0, 0)
                    PowerButton7.Location = New Point(66, 0)
                    PowerButton7.Size = New Size(336, 32)
                    SelecaoSQL = "Execute Clientes_Carrega_Bairro 0"
                Case "Tipo Rua"
                    ColumnGrid = "Tipo"
                    Me.Text = ":: Escolha - Tipo Rua ::"
                    SelecaoSQL = "Execute Clientes_Carrega_Tipo_Rua 0"
                Case "Ambiente"
                    BloqueiaMenu(PbMenuNovo)
                    ColumnGrid = "Ambiente"
                    Me.Text = ":: Escolha - Ambiente ::"
                    SelecaoSQL = "Execute Lojas_Seleciona_Ambiente 0"
                Case "Unidade"
                    ColumnGrid = "unidade"
                    Me.Text = ":: Escolha - Unidade ::"
                    SelecaoSQL = "Execute Unidades_Carrega 0"
            End Select

            ' Filtro goes through Util.Texto.banco as the last argument; Alerta True makes an
            ' empty result show the "no record" message.
            If Not CarregaGrade(SelecaoSQL & "," & Util.Texto.banco(Filtro), True) Then
                PageLoad = False
                Exit Function
            End If

            ' An empty list sends the user straight to the registration screen, which reloads the
            ' grid itself; PlanoContas2 is excluded because its screen is opened filtered.
            If GridView2.RowCount = 0 Then
                'Se não encontrou nada no cadastro -> cai no cadastro
                If TipoTela <> "PlanoContas2" Then
                    AbreTelaCadastro()
                End If
            Else
                ' For Loja, the row whose store code equals the configured store gets focus, so
                ' Enter selects the current store by default; both sides go through CDblMister
                ' before comparing.
                If TipoTela = "Loja" Then
                    For I As Integer = 0 To GridView2.DataRowCount - 1
                        If CDblMister(GridView2.GetRowCellDisplayText(I, "Código Loja")) = CDblMister(UsarCLS.ConfigLoja) Then
                            GridView2.FocusedRowHandle = I
                            Exit For
                        End If
                    Next
                End If
            End If

            PageLoad = True

        Catch ex As Exception
            ' The error is shown and logged; PageLoad stays False so the Load handler closes the
            ' form.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub FRM_Lista_de_Itens_Cadastrados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Escape goes through FechaTela so the selection is cleared, telling it apart from a
            ' pick.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try

            FechaTela()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancels: empties TextoSelecionado before closing, so a cancelled list leaves that field
    ''' empty for the caller to read.
    ''' </summary>
    Private Sub FechaTela()
        Try

            TextoSelecionado = ""
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills GridControl2 from the given command, then applies the layout for the current TipoTela;
    ''' columns are looked up by name, so the command's result set must contain them.
    ''' </summary>
    Private Function CarregaGrade(ByVal Selecao As String, ByVal Alerta As Boolean) As Boolean

        CarregaGrade = False

        UsarCLS.RotinaErro = "CarregaGrade"

        Try

            ' A load failure shows an error box and returns False, skipping all layout.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Selecao, UsarCLS.TemWEB) Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Plan 2 is shown grouped by "Plano 1" with quick search disabled; a single row is
            ' expanded so it is visible without opening the group.
            If TipoTela = "PlanoContas2" Then
                txtBuscaRapida.Enabled = False
                btFiltrar.Enabled = False
                GridView2.Columns(ColumnGrid).Width = 200
                GridView2.Columns("Plano 1").Width = 75
                GridView2.Columns("Plano 1").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("Plano 1").Group()
                GridView2.Columns("Plano 1").Width = 125
                If GridView2.RowCount = 1 Then
                    GridView2.ExpandAllGroups()
                End If
                ' From here on restore and search use the unfiltered procedure, even if PageLoad
                ' chose the plan-1 variant.
                SelecaoSQL = "Execute Contas_Pagar_Carrega_PlanoContas_2 " & Formata_Texto_Dados("TextoNulo")
            End If

            If TipoTela = "Loja" Then
                GridView2.Columns(ColumnGrid).Width = 200
                GridView2.Columns("Código Loja").Width = 75
                GridView2.Columns("Código Loja").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("Cidade").Width = 125
                GridView2.Columns("Estado").Width = 75
                GridView2.Columns("DDD").Width = 40
                GridView2.Columns("Telefone").Width = 75
            End If

            ' Plano de Contas columns are hidden but still read by SelecionaLinhaGrid into
            ' TextoSelecionado6 and TextoSelecionado7.
            If TipoTela = "Credor" Or TipoTela = "Fornecedor" Then
                GridView2.Columns(ColumnGrid).Width = 200
                GridView2.Columns("Código").Width = 75
                GridView2.Columns("Código").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("CNPJ").Width = 125
                GridView2.Columns("Inscrição").Width = 125
                GridView2.Columns("Estado").Width = 75
                GridView2.Columns("DDD").Width = 40
                GridView2.Columns("Telefone").Width = 75
                GridView2.Columns("Contato").Width = 75
                GridView2.Columns("Plano de Contas").Visible = False
                GridView2.Columns("Plano de Contas").Width = 75
                GridView2.Columns("Plano de Contas 2").Visible = False
                GridView2.Columns("Plano de Contas 2").Width = 75
            End If

            If TipoTela = "Pontos Franquia" Then
                GridView2.Columns("Código Motivo").Width = 119
                GridView2.Columns("Código Motivo").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("Código Motivo").Caption = "Código"
                GridView2.Columns("Nome Motivo").Width = 316
                GridView2.Columns("Nome Motivo").Caption = "Classificação"
                GridView2.Columns("Quantidade Ponto").Width = 123
                GridView2.Columns("Quantidade Ponto").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                GridView2.Columns("Quantidade Ponto").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                GridView2.Columns("Quantidade Ponto").Caption = "Pontos"
            End If

            If TipoTela = "CFOP" Then
                GridView2.Columns("Código CFOP").Width = 100
                GridView2.Columns("Código CFOP").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("Código CFOP").Caption = "Código CFOP"
                GridView2.Columns("Nome CFOP").Width = 258
                GridView2.Columns("Nome CFOP").Caption = "Descrição CFOP"
            End If

            If TipoTela = "CST" Then
                GridView2.Columns("Código CST").Width = 100
                GridView2.Columns("Código CST").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("Código CST").Caption = "Código CST"
                GridView2.Columns("Nome CST").Width = 258
                GridView2.Columns("Nome CST").Caption = "Descrição CST"
            End If

            If TipoTela = "Bairro" Then
                GridView2.Columns("Bairro").Width = 288
                GridView2.Columns("Bairro").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("Bairro").Caption = "Bairro"
                GridView2.Columns("Taxa de Entrega").Width = 70
                GridView2.Columns("Taxa de Entrega").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                GridView2.Columns("Taxa de Entrega").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                GridView2.Columns("Taxa de Entrega").Caption = "Taxa"
                ' The "n2" format also shapes what SelecionaLinhaGrid returns, since it reads
                ' display text: a fee of 5 comes back as the culture's two-decimal form.
                GridView2.Columns("Taxa de Entrega").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                GridView2.Columns("Taxa de Entrega").DisplayFormat.FormatString = "n2"
            End If

            If TipoTela = "Tipo Rua" Then
                GridView2.Columns("Tipo").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("Tipo").Caption = "Tipo Rua"
            End If

            If TipoTela = "Ambiente" Then
                GridView2.Columns("Ambiente").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("Ambiente").Caption = "Ambiente"
            End If

            If TipoTela = "Unidade" Then
                GridView2.Columns("unidade").Width = 100
                GridView2.Columns("unidade").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                GridView2.Columns("unidade").Caption = "Sigla"
                GridView2.Columns("descricao").Width = 258
                GridView2.Columns("descricao").Caption = "Descrição"
            End If

            ' Success is set before the empty check, so an empty result still counts as a load;
            ' only the message and focus differ.
            CarregaGrade = True
            If GridView2.RowCount = 0 Then
                If TipoTela <> "PlanoContas2" Then
                    ' Alerta is False when reloading after a registration screen, so no message
                    ' appears there.
                    If Alerta = True Then
                        MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                    End If
                    LimpaeFoco(txtBuscaRapida, False)
                    Exit Function
                End If
            End If

            ' Lets pending window messages run before focus moves to the grid, so arrow keys and
            ' Enter reach the rows.
            Application.DoEvents()
            GridControl2.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try

            ' Reloads with an empty string argument, dropping any search text; for plan 2 with
            ' several rows the groups are collapsed back.
            If Not CarregaGrade(SelecaoSQL & ",''", True) Then
                txtBuscaRapida.Focus()
                Exit Sub
            End If
            If TipoTela = "PlanoContas2" Then
                If GridView2.RowCount > 1 Then
                    GridView2.CollapseAllGroups()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused row into the output fields and closes; group rows have negative handles,
    ''' so Enter or a double-click on a plan 2 group header does nothing.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"
        Try

            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub

            ' Display text is taken, not the raw value, so formatting in the grid reaches the
            ' caller.
            TextoSelecionado = GridView2.GetRowCellDisplayText(Row, ColumnGrid)
            If TipoTela = "Loja" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "Nome Loja")
            End If
            If TipoTela = "Pontos Franquia" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "Nome Motivo")
                TextoSelecionado3 = GridView2.GetRowCellDisplayText(Row, "Quantidade Ponto")
            End If
            If TipoTela = "Credor" Or TipoTela = "Fornecedor" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "Código")
                TextoSelecionado3 = GridView2.GetRowCellDisplayText(Row, "CNPJ")
                TextoSelecionado4 = GridView2.GetRowCellDisplayText(Row, "Inscrição")
                TextoSelecionado5 = GridView2.GetRowCellDisplayText(Row, "Estado")
                TextoSelecionado6 = GridView2.GetRowCellDisplayText(Row, "Plano de Contas")
                TextoSelecionado7 = GridView2.GetRowCellDisplayText(Row, "Plano de Contas 2")
            End If
            If TipoTela = "Bairro" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "Taxa de Entrega")
            End If

            ' Closing without clearing is what separates a pick from FechaTela's cancel.
            Me.Close()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try

            SelecionaLinhaGrid()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the registration screen that matches TipoTela, then reloads the list quietly;
    ''' TipoCliente only shows a message, and Bairro, Tipo Rua and Ambiente have no screen here, so
    ''' for them it only reloads.
    ''' </summary>
    Private Function AbreTelaCadastro() As Boolean

        AbreTelaCadastro = False
        UsarCLS.RotinaErro = "AbreTelaCadastro1"

        Try
            Select Case TipoTela
                Case "TipoCliente"
                    MontaMsgBox("Não existe cadastro para Tipo Cliente !", 1, UsarCLS.paf_nome)
                Case "PlanoContas1", "PlanoContas2"
                    TelaCadastroPlanoContas(False, UsarCLS.TemWEB)
                Case "Credor", "Fornecedor"
                    TelaCadastroFornecedor(False, UsarCLS.TemWEB)
                Case "Loja"
                    TelaCadastroLoja(False, UsarCLS.TemWEB)
                Case "Grupo", "Subgrupo"
                    TelaCadastroGrupoSubgrupo(False, UsarCLS.TemWEB)
                Case "Pontos Franquia"
                    TelaCadastroMotivosPontosFranquia(False, UsarCLS.TemWEB)
                Case "CFOP"
                    TelaCadastroCFOP(False, UsarCLS.TemWEB)
                Case "CST"
                    TelaCadastroCST(False, UsarCLS.TemWEB)
                Case "Unidade"
                    telaCadastroUnidade(False, UsarCLS.TemWEB)
            End Select

            ' The reload uses the empty filter and Alerta False, so an empty list after
            ' registration shows no second message.
            If CarregaGrade(SelecaoSQL & ",''", False) Then
                AbreTelaCadastro = True
            Else
                AbreTelaCadastro = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Runs the stored command with the search text as a contains pattern: typing "ana" passes
    ''' "%ana%" through Formata_Texto_Dados in place of Filtro.
    ''' </summary>
    Private Sub PesquisaFiltraGrade()

        Dim SelecaoSQL2 As String

        Try

            SelecaoSQL2 = SelecaoSQL & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            ' On failure focus returns to the search box so the user can retype.
            If CarregaGrade(SelecaoSQL2, True) = False Then
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Enter in the search box does the same as the filter button.
            If e.KeyCode = Keys.Enter Then
                PesquisaFiltraGrade()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            PesquisaFiltraGrade()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Lista_de_Itens_Cadastrados_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' On the first paint, wide list types get a wider window moved left by part of the
            ' added width, e.g. Credor goes to 790 wide and 245 pixels left; other types keep the
            ' designer size, and Passou stays False for them.
            If Not Passou Then
                Select Case TipoTela
                    Case "Credor", "Fornecedor"
                        Me.Width = 790
                        Me.Left = Me.Left - 245
                        Passou = True
                    Case "Loja", "Pontos Franquia"
                        Me.Width = 600
                        Me.Left = Me.Left - 165
                        Passou = True
                    Case "CFOP", "CST", "Bairro", "Tipo Rua", "Ambiente", "Unidade"
                        Me.Width = 400
                        Me.Left = Me.Left - 40
                        Passou = True
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user add an item on demand; the list reloads afterwards so the new item can be
    ''' picked.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            AbreTelaCadastro()
        Catch ex As Exception
        End Try
    End Sub
End Class
