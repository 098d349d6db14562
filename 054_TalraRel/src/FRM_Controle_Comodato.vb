' Lists the store's identified product units through the PRODUTO_NUMIDENT_MULTISELECT procedure,
' filters them by one criterion at a time, and moves the units the user ticks to a new status.
' Buscar builds the query from cbBusca and txtBusca, fills the grid and rebuilds arraySelectedRows
' with one False per grid row. That list is the state the save path shares. Saving runs Validacao
' first, which copies the MARCAR checkboxes into arraySelectedRows. Only then does AtualizaStatus
' run: it updates each ticked unit, moves one stock unit when a unit enters or leaves status 0,
' and then searches again.
Imports FuncoesDados
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Controle_Comodato
    ''' <summary>
    ''' Parallel to the grid's rows by index, with True where the row's MARCAR box was ticked at the
    ''' last AtualizaLinhasSelecionadas. Buscar clears and refills it after each reload, so its
    ''' entries line up with the rows now shown.
    ''' </summary>
    Private arraySelectedRows As New ArrayList()
    Dim rowID As Integer

#Region "Variaveis publicas da Tela"
    ''' <summary>
    ''' Holds one value and text pair for a combo box item. The combos bind to the property names
    ''' "getTipo" and "getId" as strings, so renaming either property silently breaks the binding.
    ''' </summary>
    Protected Structure TipoItem
        Private NomeTipo As String
        Private Id As String
        ''' <summary>
        ''' The id comes first and the display text second, which is the reverse of the order the
        ''' fields are declared in.
        ''' </summary>
        Public Sub New(ByVal idIt As String, ByVal tipoIt As String)
            NomeTipo = tipoIt
            Id = idIt
        End Sub
        Public ReadOnly Property getTipo() As String
            Get
                Return NomeTipo
            End Get
        End Property
        Public ReadOnly Property getId() As String
            Get
                Return Id
            End Get
        End Property
    End Structure
    Dim identID As Integer
#End Region

#Region " Rotinas de Carga de Dados dos Valores(Inicialização)"
    ''' <summary>
    ''' The form closes itself when LoadPage reports failure, which happens when building the combo
    ''' lists throws.
    ''' </summary>
    Private Sub FRM_Controle_Comodato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not LoadPage() Then
                Me.Close()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Enter searches directly and skips btnFiltrar's checks. With a text filter chosen and a blank
    ''' box, Buscar's condition fails and the grid shows every unit of the store.
    ''' </summary>
    Private Sub txtBusca_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBusca.KeyUp
        If e.KeyCode = Keys.Enter Then

            Buscar()
            e.Handled = False
        End If
    End Sub
    Private Sub cbBusca_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBusca.SelectedIndexChanged
        txtBusca.Text = ""
        ' Index 0 is the "Selecione..." entry with an empty id. Any other choice clears the box
        ' and then decides whether text is typed and how it is formatted.
        If cbBusca.SelectedIndex > 0 Then
            Select Case cbBusca.SelectedValue
                Case "IDENT", "DESCPROD", "GRUPO", "SUBGRUPO"
                    txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
                    txtBusca.Enabled = True
                    txtBusca.BackColor = System.Drawing.Color.White
                    txtBusca.Focus()
                ' Status filters take their value from the combo itself, so the text box is
                ' disabled.
                Case "0", "1", "2", "3", "4"
                    txtBusca.Enabled = False
                    txtBusca.BackColor = System.Drawing.Color.Gainsboro
                Case Else
                    ' Only PEDIDO and PRODUTO reach this branch, so codes and numbers formatting
                    ' applies to them alone.
                    txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigos_Numeros
                    txtBusca.Enabled = True
                    txtBusca.BackColor = System.Drawing.Color.White
                    txtBusca.Focus()
            End Select
        Else
            txtBusca.BackColor = System.Drawing.Color.Gainsboro
            txtBusca.Enabled = False
        End If
    End Sub
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Dim filtrar As Boolean = True
        ' Indexes 1 to 6 are the text filters and need a non-empty box. Status entries, from index
        ' 7 on, search without text.
        Select Case cbBusca.SelectedIndex
            Case Is <= 6
                If cbBusca.SelectedIndex = 0 Then
                    MsgBox("Necessário informar tipo de filtro a ser usado no processo de busca!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    cbBusca.Focus()
                    filtrar = False
                ElseIf txtBusca.Text = "" Then
                    MsgBox("Campo de busca não pode ser vazio! Informe o filtro a ser localizado!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    txtBusca.Focus()
                    filtrar = False
                End If
        End Select
        If filtrar Then
            Buscar()
        End If
    End Sub
    Private Sub btnTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodos.Click
        txtBusca.Text = ""
        ' Setting index 0 also fires cbBusca_SelectedIndexChanged, which disables the box, so
        ' Buscar runs with no filter.
        cbBusca.SelectedIndex = 0
        Buscar()
    End Sub
    Private Sub btnfim_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            If MsgBox("Deseja realmente sair?", MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub
    Private Sub btnMenuOperacoesGrava_itemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesGrava.ItemClick
        Try
            txtBusca.Focus() ' Necessário para fazer o lostfocus do item não selecionado
            ' AtualizaStatus relies on arraySelectedRows as Validacao leaves it, so this order
            ' must be kept.
            If Validacao() Then
                AtualizaStatus()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub
    Private Function LoadPage() As Boolean
        Dim carregou As Boolean = False
        Try
            lblRodaPe.Text = " "

            Dim TipoData As New ArrayList
            With TipoData
                ' Positions matter. btnFiltrar and Buscar compare SelectedIndex with 0 and 6, so
                ' the text filters must stay at indexes 1–6 and the status entries must come after
                ' them.
                .Add(New TipoItem("", "Selecione..."))
                .Add(New TipoItem("IDENT", "Cod. Identificador"))
                .Add(New TipoItem("PEDIDO", "Cod. Pedido"))
                .Add(New TipoItem("PRODUTO", "Cod. Produto"))
                .Add(New TipoItem("DESCPROD", "Descrição Produto"))
                .Add(New TipoItem("GRUPO", "Grupo"))
                .Add(New TipoItem("SUBGRUPO", "Subgrupo"))
                .Add(New TipoItem("0", "Status - Disponível"))
                .Add(New TipoItem("3", "Status - Em manutenção"))
                .Add(New TipoItem("2", "Status - Em higienização"))
                .Add(New TipoItem("1", "Status - Em trânsito"))
                .Add(New TipoItem("4", "Status - Inativo"))
            End With
            With cbBusca
                .DataSource = TipoData
                .DisplayMember = "getTipo"
                .ValueMember = "getId"
            End With

            ' Status 1 (in transit) is deliberately absent here, so it cannot be chosen as a new
            ' status.
            Dim TipoStatus As New ArrayList
            With TipoStatus
                .Add(New TipoItem("", "Selecione..."))
                .Add(New TipoItem("0", "Disponível"))
                .Add(New TipoItem("3", "Em manutenção"))
                .Add(New TipoItem("2", "Em higienização"))
                .Add(New TipoItem("4", "Inativo"))
            End With
            With cbStatus
                .DataSource = TipoStatus
                .DisplayMember = "getTipo"
                .ValueMember = "getId"
            End With

            Buscar()
            carregou = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return carregou
    End Function

    ''' <summary>
    ''' Returns True only when GridLoadModulo reports success. Buscar ignores the result, and any
    ''' error is logged.
    ''' </summary>
    Private Function CarregaGrid(ByVal query As String) As Boolean
        Dim carregou As Boolean = False
        Try
            If GridLoadModulo(Config.ConexaoDados, gridControl, query, Config.TemWEB) Then
                carregou = True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return carregou
    End Function
#End Region

#Region "Controle de Processos..."

    ''' <summary>
    ''' Each search sets at most one filter variable, because the Select Case picks exactly one
    ''' branch. The procedure always receives the store code and then the parameter for that filter.
    ''' </summary>
    Private Function Buscar() As Boolean
        Dim retorno As Boolean = False
        Dim IDENT_BUSCA As String
        Dim ID_PED_BUSCA As Integer
        Dim PROD_BUSCA As Double
        Dim DESCPROD_BUSCA As String
        Dim GRUPO_BUSCA As String
        Dim SUBGRUPO_BUSCA As String
        Dim STATUS_BUSCA As Integer
        Dim QUERY As String
        Try
            QUERY = String.Empty
            IDENT_BUSCA = String.Empty
            DESCPROD_BUSCA = String.Empty
            GRUPO_BUSCA = String.Empty
            SUBGRUPO_BUSCA = String.Empty
            ' Integer.MinValue marks "no status filter", so status 0 (Disponível) still passes the
            ' >= 0 test below.
            STATUS_BUSCA = Integer.MinValue
            ' AndAlso and And bind tighter than Or. A status entry (index above 6) therefore
            ' always filters, while a text entry filters only when the box holds non-blank text.
            If cbBusca.SelectedIndex > 0 AndAlso cbBusca.SelectedIndex > 6 Or (cbBusca.SelectedIndex <= 6 And Not String.IsNullOrWhiteSpace(txtBusca.Text)) Then
                Select Case cbBusca.SelectedValue
                    Case "IDENT"
                        IDENT_BUSCA = txtBusca.Text.Trim()
                    Case "PEDIDO"
                        ' PEDIDO and PRODUTO text is converted implicitly to the numeric variable.
                        ID_PED_BUSCA = txtBusca.Text.Trim()
                    Case "PRODUTO"
                        PROD_BUSCA = txtBusca.Text.Trim()
                    Case "DESCPROD"
                        DESCPROD_BUSCA = txtBusca.Text.Trim()
                    Case "GRUPO"
                        GRUPO_BUSCA = txtBusca.Text.Trim()
                    Case "SUBGRUPO"
                        SUBGRUPO_BUSCA = txtBusca.Text.Trim()
                    Case Else
                        ' Status ids are the strings "0" to "4", converted here to Integer. For
                        ' example, "Status - Em manutenção" gives 3.
                        STATUS_BUSCA = cbBusca.SelectedValue
                End Select
            End If

            QUERY = "EXEC [dbo].[PRODUTO_NUMIDENT_MULTISELECT] @COD_LOJA = " & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            ' A zero order or product code adds no parameter. Typing 0 for Cod. Produto therefore
            ' lists every unit.
            If PROD_BUSCA > 0 Then
                QUERY &= ", @COD_PRODUTO = " & crtNumero(PROD_BUSCA)
            End If
            If IDENT_BUSCA <> String.Empty Then
                QUERY &= ", @COD_IDENT = " & crtNumero(IDENT_BUSCA)
            End If
            If ID_PED_BUSCA > 0 Then
                QUERY &= ", @ID_PEDIDO = " & crtNumero(ID_PED_BUSCA)
            End If
            If DESCPROD_BUSCA <> String.Empty Then
                QUERY &= ", @DESC_PRODUTO = " & crtTexto(DESCPROD_BUSCA)
            End If
            If GRUPO_BUSCA <> String.Empty Then
                QUERY &= ", @GRUPO = " & crtTexto(GRUPO_BUSCA)
            End If
            If SUBGRUPO_BUSCA <> String.Empty Then
                QUERY &= ", @SUBGRUPO = " & crtTexto(SUBGRUPO_BUSCA)
            End If
            If STATUS_BUSCA >= 0 Then
                QUERY &= ", @COD_STATUS = " & crtNumero(STATUS_BUSCA)
            End If
            ' The list is cleared before the grid reload. Inserting at i into the emptied list
            ' appends, giving exactly RowCount False entries.
            arraySelectedRows.Clear()
            Call CarregaGrid(QUERY)
            Dim i As Integer = 0
            For i = 0 To grdIdentificadores.RowCount - 1
                arraySelectedRows.Insert(i, False)
            Next
            retorno = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return retorno
    End Function
#End Region

#Region "Validação e Gravação"
    ''' <summary>
    ''' Returns False whenever one of the checks below exits early, because Valida is set to True
    ''' only after all of them pass.
    ''' </summary>
    Public Function Validacao() As Boolean
        Dim Valida As Boolean = False
        Try
            Dim tabelaSelecionada As New ArrayList()
            Dim tabela As Integer
            Dim i As Integer

            ' This must run before the loop so that arraySelectedRows reflects the checkboxes as
            ' they are now.
            AtualizaLinhasSelecionadas()

            For i = 0 To grdIdentificadores.RowCount - 1
                If arraySelectedRows.Item(i) = True Then
                    ' Collects the distinct current statuses of the ticked rows. For example,
                    ' ticked rows in status 0, 0 and 3 give {0, 3}.
                    tabela = grdIdentificadores.GetRowCellDisplayText(i, "COD_STATUS")
                    If Not tabelaSelecionada.Contains(tabela) Then
                        tabelaSelecionada.Add(tabela)
                    End If
                End If
            Next
            If tabelaSelecionada.Count = 0 Then
                MsgBox("Necessária a seleção de ao menos um identificador para atualização!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            ElseIf cbStatus.SelectedIndex = 0 Then
                MsgBox("Necessária informar o novo status do(s) identificador(es) selecionados!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                cbStatus.Focus()
                Exit Function
            ElseIf tabelaSelecionada.Contains(1) Then
                MsgBox("Para modificar o status de produtos Em Trânsito, faça a devolução do Pedido de Venda!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                cbStatus.Focus()
                Exit Function
            End If
            Valida = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return Valida
    End Function

    ''' <summary>
    ''' Works only on rows Validacao has already marked in arraySelectedRows. Each unit is handled
    ''' separately: a failure marks falhou but does not stop the remaining rows.
    ''' </summary>
    Public Function AtualizaStatus() As Boolean
        Try
            Dim status As Boolean
            Dim query As String
            Dim QueryEstoque As String
            Dim QtdAtual As String = ""
            Dim QtdMov As String = ""
            Dim COD_IDENT As Integer
            Dim COD_PROD As Double
            Dim statusAnterior As Integer
            Dim falhou As Boolean = False
            For i As Integer = 0 To grdIdentificadores.RowCount - 1
                If arraySelectedRows.Item(i) = True Then
                    COD_IDENT = grdIdentificadores.GetRowCellDisplayText(i, "ID_IDENT")
                    ' The previous status is read before the update, so it can be compared with
                    ' the new one for the stock decision below.
                    statusAnterior = grdIdentificadores.GetRowCellDisplayText(i, "COD_STATUS")
                    ' The procedure receives its arguments by position: identifier, new status,
                    ' then the user's name.
                    query = "EXEC [dbo].[PRODUTO_NUMIDENT_UPDATE] "
                    query &= crtNumero(COD_IDENT)
                    query &= "," & crtNumero(cbStatus.SelectedValue)
                    query &= "," & crtTexto(Config.ConfigUsuarioNome)
                    status = ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, query, Config.TemWEB)
                    If Not status Then falhou = True
                    ' Stock moves only after that unit's status update reports success and its availability changes.
                    If status AndAlso ((statusAnterior = 0) <> (CInt(cbStatus.SelectedValue) = 0)) Then
                        COD_PROD = grdIdentificadores.GetRowCellDisplayText(i, "Código Produto")
                        ' The quantity is read before the stock call, so the history record
                        ' receives the stock level from before the one-unit movement.
                        QtdAtual = ComCLS.GetQuantidadeAtualEstoque(Config.ConexaoDados, COD_PROD.ToString, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
                        ' A new status of 0 (Disponível) adds one unit to stock, and any other new
                        ' status removes one. Each ticked row whose availability changes moves exactly one unit.
                        If cbStatus.SelectedValue = 0 Then
                            QueryEstoque = "EXEC [dbo].[Estoque_Aumenta_Estoque] "
                        Else
                            QueryEstoque = "EXEC [dbo].[Estoque_Baixa_Estoque] "
                        End If
                        QueryEstoque &= Formata_Texto_Dados(COD_PROD.ToString)
                        QueryEstoque &= ", 1 "
                        QueryEstoque &= "," & Formata_Texto_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja.ToString)
                        status = ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, QueryEstoque, Config.TemWEB)
                        ' Histórico da movimentação de estoque
                        If status Then
                            ComCLS.GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, COD_PROD.ToString, QtdAtual, "1", "ENTRADA/SAIDA", "COMODATO ATUALIZA STATUS IDENTIFICADOR", ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False)
                        Else
                            falhou = True
                        End If
                    End If
                End If
            Next
            ' A single summary message covers the whole batch, whether every unit succeeded or
            ' not.
            If falhou Then
                MsgBox("Um ou mais identificadores não foram atualizados!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Else
                MsgBox("Atualização efetuada com sucesso!", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            End If
            ' Buscar reloads the grid after the save and rebuilds the selection list to match the
            ' refreshed rows, so all ticks are cleared.
            arraySelectedRows.Clear()
            Buscar()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

#End Region

    Private Sub grdIdentificadores_CustomUnboundColumnData(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdIdentificadores.CustomUnboundColumnData
    End Sub

    ''' <summary>
    ''' Assumes arraySelectedRows already holds one entry per grid row, as Buscar leaves it. Entries
    ''' are assigned by index and never added here.
    ''' </summary>
    Private Sub AtualizaLinhasSelecionadas()
        Dim i As Integer = 0
        ' Commits a checkbox that is still in edit mode and the current row. Without this, the
        ' last box clicked would not yet show in the display text read below.
        grdIdentificadores.PostEditor()
        grdIdentificadores.UpdateCurrentRow()
        For i = 0 To grdIdentificadores.RowCount - 1
            ' Only the display text "Checked" counts as ticked; any other text clears the entry.
            If grdIdentificadores.GetRowCellDisplayText(i, "MARCAR") = "Checked" Then
                arraySelectedRows.Item(i) = True
            Else
                arraySelectedRows.Item(i) = False
            End If
        Next
    End Sub
End Class
