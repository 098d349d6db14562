' Maintains discount types through a list grid of all discounts, a form for the current one, and
' two grids with the subgroups and products tied to it. The FrmGravando flag switches the form
' between browse mode and insert mode. IniciaGravacao and FinalizaGravacao flip that flag together
' with the menu state set by FrmDisabled and FrmEnabled. Reads go through SelecionaRegistro, which
' fills the fields from a stored procedure and then reloads the two detail grids for the code in
' txtCodigo. Writes go through InserirRegistro and UpdateRegistro once ValidaCampos passes, and
' when Config.TemWEB is set the list grid is emptied after a save instead of reloaded.
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.FuncoesGerais
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.Util
Imports System.Data.SqlClient
Imports TalraRel.FuncoesDados
Imports DevExpress.Skins

Partial Public Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIÁVEIS GLOBAIS"

#End Region

#Region "FRM FUNÇÕES GERAIS"
    ''' <summary>
    ''' Registers the skin assembly before FrmLoad runs, and closes the form when FrmLoad reports
    ''' failure, including when FrmLoad caught its own exception and kept its initial False.
    ''' </summary>
    Private Sub FRM_Cadastro_Cartoes_Credito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
        Try
            If FrmLoad() = False Then Me.Close() : Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every loading step succeeded; any failed load or caught exception
    ''' leaves the initial False, which makes the Load handler close the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            'LIMPA OS CAMPOS DO FORM
            Call FrmClear()
            'SETTINGS PADRÃO DO FORM
            cBoxPesquisa.SelectedIndex = 1
            'PREENCHE GRADE
            If Config.TemWEB = False Then
                ' Outside web mode the list grid is filled first and the record in its first
                ' selected row is shown, so the detail grids load for that code inside
                ' SelecionaRegistro.
                If FrmGridLoad() = False Then Return False
                If GridView2.RowCount <> 0 Then
                    'PEGA A LINHA DO ITEM
                    itemRow = GridView2.GetSelectedRows(0)
                    'LOCALIZA NA GRADE
                    Call SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow, "Código Desconto"), False)
                End If
            End If

            ' The subgroup combo is filled with the store number taken from ConfigLoja; a failure
            ' here also aborts the load and closes the form.
            If PreencheComboBox(cbSubgrupos, "Execute Produtos_Carrega_Subgrupos " & crtNumero(ConfigLoja) & ", ''", "Subgrupo", "") = False Then
                Return False
            End If

            ' With an empty txtCodigo there is no discount whose subgroups or products could be
            ' listed, so both detail loads are skipped.
            If txtCodigo.Text <> "" Then
                If FrmGridLoad2() = False Then Return False
                If FrmGridLoad3() = False Then Return False
            End If

            'VERIFICA SE O BANCO DE DADOS ESTA VAZIO
            If GridView2.DataRowCount = 0 Then If Config.TemWEB = False Then Call IniciaGravacao(True)
            ' An empty list outside web mode has just opened insert mode with emOpen True, so the
            ' form starts ready for the first discount without any access-denied message.
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' While the quick-search box has text, the grid is filtered by FrmFiltro instead of being
    ''' reloaded, and the function reports success. Otherwise the result becomes True as soon as the
    ''' database load succeeds, before the focus handling that follows.
    ''' </summary>
    Private Function FrmGridLoad() As Boolean
        FrmGridLoad = False
        Try
            'ABRE A CONEXÃO COM BD [Config.ConexaoDados]

            If txtBuscaRapida.Text <> "" Then
                Call FrmFiltro()
                Return True
            End If

            If GridLoadModulo(Config.ConexaoDados, GridControl2, "Execute Descontos_Tipos_Carrega_Grade", Config.TemWEB) = False Then Return False
            FrmGridLoad = True
            'CONFIGURA AS COLUNAS EXIBIDAS NA GRID
            Call FuncoesDados.FrmNullo()
            ' With no rows, focus goes to the quick-search box; with rows, the grid gets focus and
            ' the handle saved in itemRow is focused again, and any error from setting it is
            ' ignored.
            If GridView2.RowCount = 0 Then
                Call FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            Else
                'EXIBE AS INFORMAÇÕES NO CONTROLE GridControl2
                Call FuncoesDados.LimpaeFoco(GridControl2, False)
                Call FuncoesDados.FrmNullo()
                Try
                    GridView2.FocusedRowHandle = itemRow
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'GRID 2
    Private Function FrmGridLoad2() As Boolean
        ' Loads the subgroups tied to the discount code in txtCodigo into GridControl1;
        ' FrmGridLoad3 does the same for products into GridControl3. Both return False on a failed
        ' load and on a caught exception.
        FrmGridLoad2 = False
        Try

            If GridLoadModulo(Config.ConexaoDados, GridControl1, "Execute Subgrupos_Desconto_Carrega_Grade " & crtNumero(txtCodigo.Text), Config.TemWEB) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'GRID 3
    Private Function FrmGridLoad3() As Boolean
        FrmGridLoad3 = False
        Try

            If GridLoadModulo(Config.ConexaoDados, GridControl3, "Execute Produtos_Desconto_Carrega_Grade " & crtNumero(txtCodigo.Text), Config.TemWEB) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets the record fields to blank, the value to a formatted zero and the two check boxes it
    ''' touches to unchecked. ChkTodosSubgrupos is not touched here, so it keeps its state until a
    ''' record is loaded.
    ''' </summary>
    Private Sub FrmClear()
        Try

            Call EmBranco(txtCodigo)
            Call EmBranco(txtOperador)

            Call EmBranco(txtNomeDesconto)
            chkReais.Checked = False
            txtValorDesconto.Text = FormataPreco(0)
            chkCodigoValidador.Checked = False

            Call EmBranco(txtCodigoProduto)
            Call EmBranco(txtNomeProduto)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the menu for insert mode: the New button's caption changes so the same button saves the
    ''' new record, Cancel gets F4, and Save and Delete are disabled with their shortcuts removed.
    ''' FrmEnabled reverses each of these for browse mode, giving Save F5 and Delete F6.
    ''' </summary>
    Private Function FrmDisabled()
        Try
            'MENU FRM
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Private Function FrmEnabled()
        Try
            'MENU FRM
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)
            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "REGRAS DE NAVEGAÇÃO"
    ''' <summary>
    ''' Enters insert mode only when arzIST allows it. The denial message appears only for a user
    ''' click (emOpen False); the call made at form open is refused silently.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal emOpen As Boolean)
        Try
            If arzIST = False Then
                If emOpen = False Then MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' The flag is set before clearing so that the next BotaoInserir click saves instead of
            ' starting insert mode again.
            FrmGravando = True
            Call FrmDisabled()
            Call FrmClear()
            Call FuncoesDados.LimpaeFoco(txtNomeDesconto, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Leaves insert mode and loads the newest record through SelecionaRegistro, which puts its
    ''' code in txtCodigo. In web mode the list is just emptied and the method returns before the
    ''' final focus; otherwise the list is reloaded and the loop focuses the first row whose
    ''' displayed code equals that code.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Try
            'LIMPA A VARIAVEL
            FrmGravando = False
            'METODO DE NAVEGAÇÃO
            Call FrmEnabled()
            Call SelecionaRegistro("", True)
            If Config.TemWEB Then
                LimpaGridControl(GridControl2)
                Exit Sub
            Else

                ' A failed reload stops here with focus on the quick-search box and skips the row
                ' search.
                If FrmGridLoad() = False Then Call FuncoesDados.LimpaeFoco(txtBuscaRapida, False) : Exit Sub
                If GridView2.RowCount <> 0 Then
                    For i As Integer = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Código Desconto") = txtCodigo.Text Then
                            'PEGA A LINHA DO ITEM
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If
            End If

            Call FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "REGRAS DE NEGÓCIO"
    'INSERIR
    Private Function InserirRegistro() As Boolean
        ' Builds the insert call from the name, the value fixed to two decimals by FormatNumber,
        ' the logged-in user as operator, and the three flags, in the order the stored procedure
        ' receives them. Returns the execution result, or False on an exception.
        Dim Sql As String
        InserirRegistro = False
        Try

            Sql = "Execute Descontos_Tipos_Inserir " & crtTexto(txtNomeDesconto.Text)
            Sql += "," & crtNumero(FormatNumber(txtValorDesconto.Text, 2))
            Sql += "," & crtTexto(Config.ConfigUsuarioNome) 'Operador
            Sql += "," & crtBooleano(chkReais.Checked)
            Sql += "," & crtBooleano(ChkTodosSubgrupos.Checked)
            Sql += "," & crtBooleano(chkCodigoValidador.Checked)

            If DBUtil.QueryExecuteBD(Config.ConexaoDados, Sql, Config.TemWEB, True, False) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'UPDATE
    Private Function UpdateRegistro() As Boolean
        Dim Sql As String
        UpdateRegistro = False
        Try

            ' Same arguments as the insert, but led by the record code and with the current date
            ' and time after the value; this order has to match the stored procedure's parameters.
            Sql = "Execute Descontos_Tipos_Update " & crtNumero(txtCodigo.Text)
            Sql += "," & crtTexto(txtNomeDesconto.Text)
            Sql += "," & crtNumero(FormatNumber(txtValorDesconto.Text, 2))
            Sql += "," & Formata_DataHora_Dados_ST(Now, "-")
            Sql += "," & crtTexto(Config.ConfigUsuarioNome) 'Operador
            Sql += "," & crtBooleano(chkReais.Checked)
            Sql += "," & crtBooleano(ChkTodosSubgrupos.Checked)
            Sql += "," & crtBooleano(chkCodigoValidador.Checked)

            If DBUtil.QueryExecuteBD(Config.ConexaoDados, Sql, Config.TemWEB, True, False) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'SELECT REGISTRO
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal itemMaximo As Boolean) As Boolean
        ' Clears the form, then fills it from the newest discount (itemMaximo True, Codigo
        ' ignored) or from the one with the given code. Each field is set only when its column is
        ' not null, so null columns keep the values FrmClear set. Every loop pass reads row 0, so
        ' several rows give the first row's values and no rows leave the form cleared. The detail
        ' grids then reload for whatever ended in txtCodigo, and Finally restores the cursor on
        ' every path.
        SelecionaRegistro = False
        Try

            Cursor.Current = Cursors.WaitCursor
            FrmClear()
            If itemMaximo = True Then
                'PEGA O ULTIMO ITEM CADASTRADO
                Dim ds As New DataSet
                ds = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Descontos_Tipos_Seleciona_Registro_Maximo", Config.TemWEB, True)

                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    If IsDBNull(ds.Tables(0).Rows(0)("Código Desconto")) = False Then txtCodigo.Text = Convert.ToString(ds.Tables(0).Rows(0)("Código Desconto"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Operador")) = False Then txtOperador.Text = Convert.ToString(ds.Tables(0).Rows(0)("Operador"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Nome Desconto")) = False Then txtNomeDesconto.Text = Convert.ToString(ds.Tables(0).Rows(0)("Nome Desconto"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Reais")) = False Then chkReais.Checked = Convert.ToString(ds.Tables(0).Rows(0)("Reais"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Valor Desconto")) = False Then txtValorDesconto.Text = FormataPreco(Convert.ToString(ds.Tables(0).Rows(0)("Valor Desconto")))
                    If IsDBNull(ds.Tables(0).Rows(0)("Todos Subgrupos")) = False Then ChkTodosSubgrupos.Checked = CBool2(ds.Tables(0).Rows(0)("Todos Subgrupos"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Todos Subgrupos")) = False Then TodosSubgrupos = CBool2(ds.Tables(0).Rows(0)("Todos Subgrupos"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Código Validador")) = False Then chkCodigoValidador.Checked = Convert.ToString(ds.Tables(0).Rows(0)("Código Validador"))

                Next

                'LIBERA
                If ds IsNot Nothing Then ds.Dispose()
            Else
                Dim ds As New DataSet
                ds = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Descontos_Tipos_Seleciona_Registro " & crtNumero(Codigo), Config.TemWEB, True)

                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    If IsDBNull(ds.Tables(0).Rows(0)("Código Desconto")) = False Then txtCodigo.Text = Convert.ToString(ds.Tables(0).Rows(0)("Código Desconto"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Operador")) = False Then txtOperador.Text = Convert.ToString(ds.Tables(0).Rows(0)("Operador"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Nome Desconto")) = False Then txtNomeDesconto.Text = Convert.ToString(ds.Tables(0).Rows(0)("Nome Desconto"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Reais")) = False Then chkReais.Checked = Convert.ToString(ds.Tables(0).Rows(0)("Reais"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Valor Desconto")) = False Then txtValorDesconto.Text = FormataPreco(Convert.ToString(ds.Tables(0).Rows(0)("Valor Desconto")))
                    If IsDBNull(ds.Tables(0).Rows(0)("Todos Subgrupos")) = False Then ChkTodosSubgrupos.Checked = CBool2(ds.Tables(0).Rows(0)("Todos Subgrupos"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Todos Subgrupos")) = False Then TodosSubgrupos = CBool2(ds.Tables(0).Rows(0)("Todos Subgrupos"))
                    If IsDBNull(ds.Tables(0).Rows(0)("Código Validador")) = False Then chkCodigoValidador.Checked = Convert.ToString(ds.Tables(0).Rows(0)("Código Validador"))
                Next

                'LIBERA
                If ds IsNot Nothing Then ds.Dispose()
            End If

            ' These run for the code just loaded; when no row came back, txtCodigo is still blank
            ' from FrmClear.
            If FrmGridLoad2() = False Then Return False
            If FrmGridLoad3() = False Then Return False
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    'VALIDA SE OS CAMPOS ESTAO NULOS
    Private Function ValidaCampos() As Boolean
        ' Checks in order and stops at the first failure, showing a message and focusing the
        ' field. Zero or less is rejected whatever chkReais holds; only with chkReais unchecked is
        ' the value also limited to 0,01 through 99,99. Example: 100 fails the upper limit with
        ' chkReais unchecked and passes with it ticked.
        ValidaCampos = False
        Try
            If Trim(txtNomeDesconto.Text) = "" Then
                MsgBox("Nome em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtNomeDesconto, False)
                Exit Function
            ElseIf CDbl2(txtValorDesconto.Text) <= 0 Then
                MsgBox("O valor do desconto não pode ser zero !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtValorDesconto, False)
                Exit Function
            ElseIf chkReais.Checked = False Then
                'VALIDA SE O DESCONTO EM PERCENTUAL ESTA ACIMA DE 99,99% OU ABAIXO DE 0,01%
                If C_dblCampo(FormataPreco(txtValorDesconto.Text)) > C_dblCampo("99,99") Or _
                   CDbl2(FormataPreco(txtValorDesconto.Text)) < C_dblCampo("0,01") Then
                    MsgBox("O valor do desconto não pode ser maior que 99,99% ou menor que 0,01% !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Call FuncoesDados.LimpaeFoco(txtValorDesconto, False)
                    Exit Function
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds all subgroups for the current code through SubgrupoInsertALL only when the box is
    ''' ticked; exceptions are shown and swallowed, so the save already done stays in place.
    ''' </summary>
    Private Function ValidaSubgrupoALL() As Boolean
        Try
            ' This runs after the record is saved and reloaded, or on the web path before
            ' FrmClear, so txtCodigo still holds the record's code.
            If ChkTodosSubgrupos.Checked = True Then Call SubgrupoInsertALL(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "BOTÕES"
    'NOVO REGISTRO
    Private Function BotaoInserir() As Boolean
        ' Works in two clicks: outside insert mode it only starts insert mode; inside it, it
        ' validates, inserts and loads the newest record, which puts the new code in txtCodigo
        ' before ValidaSubgrupoALL needs it. Answering No to the follow-up question leaves insert
        ' mode; Yes clears the fields and stays in insert mode for another entry.
        BotaoInserir = False
        Try
            'VERIFICA SE ESTA ADD
            If FrmGravando = False Then Call IniciaGravacao(False) : Exit Function

            'VALIDA CAMPOS
            If ValidaCampos() = False Then Return False

            'INSERIR
            If Not InserirRegistro() Then Return False
            Call FuncoesDados.FrmEvento()

            'MOSTRA O ULTIMO ITEM CADASTRADO
            Call SelecionaRegistro("", True)

            'VALIDA SE FOI CLICADO EM ADICIONAR TODOS OS SUBGRUPOS
            Call ValidaSubgrupoALL()

            'CAIXA DE DIALOGO
            If MsgBox("Deseja cadastrar mais fichas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                'DESABILITA O INSERT MODE E LIBERA CAMPOS
                Call FinalizaGravacao()
                Call FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            Else
                'LIMPA OS CAMPOS
                Call FrmClear()
                Call FuncoesDados.FrmEvento()

                ' Outside web mode the list is reloaded to include the new record; in web mode it
                ' is emptied instead.
                If Config.TemWEB = False Then
                    'ATUALIZA GRID
                    Call FrmGridLoad()
                    Call FuncoesDados.LimpaeFoco(txtNomeDesconto, False)
                    Return True
                Else
                    LimpaGridControl(GridControl2)
                    Call FuncoesDados.LimpaeFoco(txtNomeDesconto, False)
                    Return True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'CANCELA REGISTRO
    Private Sub BotaoCancela()
        ' Leaves insert mode without saving and, when the list has rows, shows again the record in
        ' its first selected row.
        Try
            FrmGravando = False
            Call FrmEnabled()
            Call FrmClear()
            If GridView2.RowCount <> 0 Then
                'PEGA A LINHA DO ITEM
                itemRow = GridView2.GetSelectedRows(0)
                'LOCALIZA NA GRADE
                Call SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow, "Código Desconto"), False)
            End If
            Call FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'ALTERAR REGISTRO
    Private Function BotaoGravar() As Boolean
        ' Saves changes to the loaded record. Nothing happens without a code in txtCodigo; the
        ' user then needs arzUPD permission, valid fields and a Yes to the confirmation before
        ' UpdateRegistro runs.
        BotaoGravar = False
        Try
            'VERIFICA SE TEM ALGO PESQUISADO
            If Trim(txtCodigo.Text) = "" Then Exit Function

            'VERIFICA SE O USUARIO TEM PERMISSÃO
            If arzUPD = False Then MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function

            'VALIDA CAMPOS
            If ValidaCampos() = True Then Call FuncoesDados.FrmEvento() Else Return False

            'CAIXA DE DIALOGO
            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Exit Function

            'UPDATE
            If Not UpdateRegistro() Then Return False

            ' The record is reloaded first so ChkTodosSubgrupos and the detail grids show the
            ' saved values before subgroups are added.
            If Config.TemWEB = False Then
                Call SelecionaRegistro(txtCodigo.Text, False)
                Call FrmGridLoad()
                Call ValidaSubgrupoALL()
                Return True
            Else
                ' In web mode ValidaSubgrupoALL runs before FrmClear, because clearing empties
                ' txtCodigo and the subgroups would have no code to attach to.
                Call ValidaSubgrupoALL()
                Call FrmClear()
                LimpaGridControl(GridControl2)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Class
