Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesSelleRioNet.MisterData
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Pelvatra.PowerTouch
Imports System
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports ClassesSelleRioNet


Partial Public Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If FrmLoad reports failure, the form closes before it is shown. Any exception raised here is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Cartoes_Credito_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every loading step succeeds. A failure in the grid, the subgroup
    ''' combo or the subgroup grid makes the Load handler close the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False

        Try

            FrmClear() ' LIMPA FORMULÁRIO
            ' Index 1 of the search combo is the default choice when the form opens.
            cBoxPesquisa.SelectedIndex = 1

            If UsarCLS.TemWEB = False Then
                'PREENCHE FORMULÁRIO AO ABRIR
                If FrmGridLoad() = False Then
                    Return False
                End If

                ' GetSelectedRows(0) is only read when the grid has rows. The code of that row is
                ' then loaded into the edit fields.
                If GridView2.RowCount <> 0 Then
                    itemRow = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow, "Código Desconto"), False)
                End If


            End If

            ' PREENCHENDO OS SUBGRUPOS
            If FuncoesDados.PreencheComboBox(cbSubgrupos, "Execute Produtos_Carrega_Subgrupos " & FuncoesDados.crtNumero(FuncoesDados.UsarCLS.ConfigLoja) & ", ''", "Subgrupo", "") = False Then
                Return False
            End If


            ' PREENCHENDO A GRID DOS SUBGRUPOS 
            If Me.txtCodigo.Text <> "" Then
                If FrmGridLoad2() = False Then
                    Return False
                End If
            End If


            ' inicia a gravação 
            If GridView2.DataRowCount = 0 Then
                If UsarCLS.TemWEB = False Then
                    IniciaGravacao(True)
                End If
            End If


            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills GridControl2 with all discount types, unless the quick search box has text, in which
    ''' case FrmFiltro takes over and True is returned. After the load, the result is already True,
    ''' so an empty grid still counts as success and just moves focus to the search box.
    ''' </summary>
    Private Function FrmGridLoad() As Boolean
        FrmGridLoad = False

        Try
            'CASO TENHA UM TEXTO NA BUSCA RAPIDA O SQL MUDA
            If txtBuscaRapida.Text <> "" Then
                FrmFiltro()
                FrmGridLoad = True
                Exit Function
            End If

            If FuncoesDados.GridLoadModulo(FuncoesDados.UsarCLS.ConexaoDados, GridControl2, "Execute Descontos_Tipos_Carrega_Grade", FuncoesDados.UsarCLS.TemWEB) = False Then
                Return False
            End If

            FrmGridLoad = True


            FuncoesDados.FrmNullo()
            If GridView2.RowCount = 0 Then
                FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            FuncoesDados.LimpaeFoco(GridControl2, False)
            FuncoesDados.FrmNullo()

            ' itemRow may not be a valid handle in the reloaded grid. Any exception while
            ' restoring focus is ignored so the load still succeeds.
            Try
                GridView2.FocusedRowHandle = itemRow
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the subgroup grid for the code currently in txtCodigo. It returns the result of
    ''' GridLoadModulo, or False after an exception message.
    ''' </summary>
    Private Function FrmGridLoad2() As Boolean
        FrmGridLoad2 = False

        Try
            If FuncoesDados.GridLoadModulo(FuncoesDados.UsarCLS.ConexaoDados, GridControl1, "Execute Subgrupos_Desconto_Carrega_Grade " & FuncoesDados.crtNumero(Me.txtCodigo.Text), FuncoesDados.UsarCLS.TemWEB) = True Then
                FrmGridLoad2 = True
            Else
                FrmGridLoad2 = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets every edit field. The value is set to FormataPreco(0) rather than left blank, so the
    ''' value box always holds a formatted number.
    ''' </summary>
    Private Sub FrmClear()
        Try
            FuncoesDados.EmBranco(txtCodigo)
            FuncoesDados.EmBranco(txtOperador)
            FuncoesDados.EmBranco(txtNomeDesconto)
            Me.chkReais.Checked = False
            Me.txtValorDesconto.Text = FuncoesDados.FormataPreco(0)
            Me.chkCodigoValidador.Checked = False


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Button layout for insert mode. New is relabelled to save the new record, Cancel gets F4, and
    ''' Save and Delete are disabled with their shortcuts removed so they cannot act on a record
    ''' being typed.
    ''' </summary>
    Private Function FrmDisabled()
        Try

            Me.PbMenuNovo.Text = "Gravar Nova Ficha"
            Me.PbMenuCancelar.Enabled = True
            Me.PbMenuCancelar.Shortcut = Shortcut.F4
            Me.PbMenuGravar.Enabled = False
            Me.PbMenuGravar.Shortcut = Shortcut.None
            Me.PbMenuExcluir.Enabled = False
            Me.PbMenuExcluir.Shortcut = Shortcut.None

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Button layout for selection mode, the mirror of FrmDisabled: Save on F5, Delete on F6, and
    ''' Cancel disabled.
    ''' </summary>
    Private Function FrmEnabled()
        Try

            Me.PbMenuNovo.Text = "Inserir Nova Ficha"
            Me.PbMenuCancelar.Enabled = False
            Me.PbMenuCancelar.Shortcut = Shortcut.None
            Me.PbMenuGravar.Enabled = True
            Me.PbMenuGravar.Shortcut = Shortcut.F5
            Me.PbMenuExcluir.Enabled = True
            Me.PbMenuExcluir.Shortcut = Shortcut.F6

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enters insert mode only if the arzIST permission is set. emOpen is True only when called
    ''' during form load, where a denial is silent. A denied user stays in selection mode with the
    ''' form untouched.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal emOpen As Boolean)
        Try


            ' VERIFICA PERMISSAO ARZIST DE INCLUSÃO
            If arzIST = False Then
                If emOpen = False Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                End If
                Exit Sub
            End If
            FrmGravando = True


            FrmDisabled() '  BOTÕES DO MODO DE GRAVAÇÃO
            FrmClear() ' LIMPA FORMULÁRIO

            FuncoesDados.LimpaeFoco(txtNomeDesconto, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode and loads the record returned by the maximum-record procedure, so
    ''' txtCodigo holds that code. Outside web mode it then reloads the list and focuses the row
    ''' with that code.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Try
            FrmGravando = False
            FrmEnabled() ' BOTÕES DO MODO DE SELEÇÃO
            SelecionaRegistro("", True)

            If UsarCLS.TemWEB = True Then
                FuncoesDados.LimpaGridControl(GridControl2)
                Exit Sub
            End If

            If FrmGridLoad() = False Then
                FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If

            If GridView2.RowCount <> 0 Then
                ' Linear search by display text. If no row matches, focus stays where FrmGridLoad
                ' put it (itemRow).
                For i As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "Código Desconto") = Me.txtCodigo.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If


            FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Calls Descontos_Tipos_Inserir with the arguments in this order: name, value, user name, then
    ''' the reais, all-subgroups and validator flags. The procedure's parameter order must match.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Dim Sql As String
        Try
            Sql = Sql & "Execute Descontos_Tipos_Inserir "
            Sql = Sql & FuncoesDados.crtTexto(Me.txtNomeDesconto.Text)
            ' FormatNumber rounds the typed value to two decimal places before crtNumero converts
            ' it for the SQL text.
            Sql = Sql & "," & FuncoesDados.crtNumero(FormatNumber((Me.txtValorDesconto.Text), 2))
            Sql = Sql & "," & FuncoesDados.crtTexto(FuncoesDados.UsarCLS.ConfigUsuarioNome)
            Sql = Sql & "," & FuncoesDados.crtBooleano(Me.chkReais.Checked)
            Sql = Sql & "," & FuncoesDados.crtBooleano(Me.ChkTodosSubgrupos.Checked)
            Sql = Sql & "," & FuncoesDados.crtBooleano(Me.chkCodigoValidador.Checked)


            If FuncoesDados.UsarCLS.QueryExecuteBD(FuncoesDados.UsarCLS.ConexaoDados, Sql, FuncoesDados.UsarCLS.TemWEB) = True Then
                InserirRegistro = True
            Else
                InserirRegistro = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same argument list as the insert, with the record code first and the current date-time,
    ''' formatted by Formata_DataHora_Dados_ST, placed after the value.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Dim sql As String
        UpdateRegistro = False
        Try

            sql = sql & "Execute Descontos_Tipos_Update "
            sql = sql & FuncoesDados.crtNumero(Me.txtCodigo.Text)
            sql = sql & "," & FuncoesDados.crtTexto(Me.txtNomeDesconto.Text)
            sql = sql & "," & FuncoesDados.crtNumero(FormatNumber((Me.txtValorDesconto.Text), 2))
            sql = sql & "," & FuncoesDados.Formata_DataHora_Dados_ST(Now)
            sql = sql & "," & FuncoesDados.crtTexto(FuncoesDados.UsarCLS.ConfigUsuarioNome)
            sql = sql & "," & FuncoesDados.crtBooleano(Me.chkReais.Checked)
            sql = sql & "," & FuncoesDados.crtBooleano(Me.ChkTodosSubgrupos.Checked)
            sql = sql & "," & FuncoesDados.crtBooleano(Me.chkCodigoValidador.Checked)

            If FuncoesDados.UsarCLS.QueryExecuteBD(FuncoesDados.UsarCLS.ConexaoDados, sql, FuncoesDados.UsarCLS.TemWEB) = True Then
                UpdateRegistro = True
            Else
                UpdateRegistro = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' When itemMaximo is True, Codigo is ignored and the maximum-record procedure is used. This is
    ''' how the form picks up a record after an insert. Fields are cleared first, so an empty result
    ''' table leaves a blank form.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal itemMaximo As Boolean) As Boolean
        SelecionaRegistro = False
        Dim i As Integer
        Dim dsInfo As DataSet

        Try
            Cursor.Current = Cursors.WaitCursor

            FrmClear() '  LIMPA OS CAMPOS


            '' carrega o módulo com o item máximo
            If itemMaximo = True Then
                dsInfo = New DataSet
                dsInfo = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDados, "Execute Descontos_Tipos_Seleciona_Registro_Maximo", FuncoesDados.UsarCLS.TemWEB)

            Else

                '' carrega o módulo com o item solicitado
                dsInfo = New DataSet
                dsInfo = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDados, "Execute Descontos_Tipos_Seleciona_Registro " & FuncoesDados.crtNumero(Codigo), FuncoesDados.UsarCLS.TemWEB)

            End If

            ' Each field is copied only when its column is not DBNull, so a null column keeps the
            ' cleared default set by FrmClear.
            For i = 0 To dsInfo.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsInfo.Tables(0).Rows(0).Item("Código Desconto")) Then Me.txtCodigo.Text = Convert.ToString(dsInfo.Tables(0).Rows(0).Item("Código Desconto"))
                If Not IsDBNull(dsInfo.Tables(0).Rows(0).Item("Operador")) Then Me.txtOperador.Text = Convert.ToString(dsInfo.Tables(0).Rows(0).Item("Operador"))
                If Not IsDBNull(dsInfo.Tables(0).Rows(0).Item("Nome Desconto")) Then Me.txtNomeDesconto.Text = Convert.ToString(dsInfo.Tables(0).Rows(0).Item("Nome Desconto"))
                If Not IsDBNull(dsInfo.Tables(0).Rows(0).Item("Reais")) Then Me.chkReais.Checked = CBool(Convert.ToString(dsInfo.Tables(0).Rows(0).Item("Reais")))
                If Not IsDBNull(dsInfo.Tables(0).Rows(0).Item("Valor Desconto")) Then Me.txtValorDesconto.Text = FuncoesDados.FormataPreco(Convert.ToString(dsInfo.Tables(0).Rows(0).Item("Valor Desconto")))
                If Not IsDBNull(dsInfo.Tables(0).Rows(0).Item("Todos Subgrupos")) Then Me.ChkTodosSubgrupos.Checked = FuncoesDados.CBool2(dsInfo.Tables(0).Rows(0).Item("Todos Subgrupos"))

                If Not IsDBNull(dsInfo.Tables(0).Rows(0).Item("Todos Subgrupos")) Then TodosSubgrupos = FuncoesDados.CBool2(dsInfo.Tables(0).Rows(0).Item("Todos Subgrupos"))


                If Not IsDBNull(dsInfo.Tables(0).Rows(0).Item("Código Validador")) Then Me.chkCodigoValidador.Checked = CBool(Convert.ToString(dsInfo.Tables(0).Rows(0).Item("Código Validador")))

            Next
            If Not dsInfo Is Nothing Then dsInfo.Dispose()
            dsInfo = Nothing

            ' PREENCHER GRID DE SUBGRUPOS
            If FrmGridLoad2() = False Then
                Return False
            End If

            SelecionaRegistro = True


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' In Finally so the wait cursor is reset even when loading throws.
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' On the first failing rule, shows a message, focuses the offending field and returns False.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        ValidaCampos = False

        Try

            If Trim(Me.txtNomeDesconto.Text) = "" Then
                MsgBox("Nome em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtNomeDesconto, False)
                Exit Function
            End If

            ' CDbl2 of the text must be positive, so a zero or negative value is rejected in both
            ' reais and percent mode.
            If FuncoesDados.CDbl2(Me.txtValorDesconto.Text) <= 0 Then
                MsgBox("O valor do desconto não pode ser zero !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtValorDesconto, False)
                Exit Function
            End If


            ' The percent range applies only when chkReais is unchecked. For example, 150 is
            ' rejected as a percentage but accepted as a reais amount, and 12,5 passes both.
            If Me.chkReais.Checked = False Then
                If (FuncoesDados.C_dblCampo(FuncoesDados.FormataPreco(Me.txtValorDesconto.Text)) > FuncoesDados.C_dblCampo("99,99")) Or (FuncoesDados.CDbl2((FuncoesDados.FormataPreco(Me.txtValorDesconto.Text))) < FuncoesDados.C_dblCampo("0,01")) Then
                    MsgBox("O valor do desconto não pode ser maior que 99,99% ou menor que 0,01% !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtValorDesconto, False)
                    Exit Function
                End If
            End If


            ValidaCampos = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs SubgrupoInsertALL(False) only when the all-subgroups box is checked. Otherwise it does
    ''' nothing.
    ''' </summary>
    Private Function ValidaSubgrupoALL() As Boolean
        Try
            If ChkTodosSubgrupos.Checked = True Then
                SubgrupoInsertALL(False)
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The first call, in selection mode, only switches to insert mode. The next call validates,
    ''' inserts and reloads.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False

        Try

            ' MODO DE SELEÇÃO OU SELEÇÃO FIQUEM COM OS MESMOS BOTÕES
            If FrmGravando = False Then
                IniciaGravacao(False)
                Exit Function
            End If

            ' MODO DE INCLUSÃO 
            If ValidaCampos() = False Then
                Return False
            End If


            ' Inserir o Registro no Bco

            If InserirRegistro() = False Then
                Return False
            End If


            FuncoesDados.FrmEvento()
            ' Loading the maximum record puts the new record's code in txtCodigo before
            ' ValidaSubgrupoALL runs, so the subgroup step applies to the record just inserted.
            SelecionaRegistro("", True)

            ValidaSubgrupoALL()


            ' Answering No ends insert mode through FinalizaGravacao. Answering Yes keeps insert
            ' mode with a cleared form for the next entry.
            If MsgBox("Deseja cadastrar mais fichas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                FinalizaGravacao()
                FuncoesDados.LimpaeFoco(txtBuscaRapida, False)   ' coloquei aqui depois de finalizar 
                Exit Function
            End If


            FrmClear()
            FuncoesDados.FrmEvento()

            If UsarCLS.TemWEB = False Then
                ' Atualiza Grid
                FrmGridLoad()   ' coloquei aqui também
                FuncoesDados.LimpaeFoco(txtNomeDesconto, False)
                Return True
            End If

            FuncoesDados.LimpaGridControl(GridControl2)
            FuncoesDados.LimpaeFoco(txtNomeDesconto, False)
            Return True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Cancels insert mode and reloads the record of the grid's selected row. With an empty grid,
    ''' the form simply stays cleared.
    ''' </summary>
    Private Sub BotaoCancela()
        Try

            ' RESTAURA O ULTIMO ITEM SELECIONADO

            FrmGravando = False
            FrmEnabled()

            FrmClear()

            If GridView2.RowCount <> 0 Then
                ' BOTÕES DO MODO DE SELEÇÃO

                itemRow = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow, "Código Desconto"), False)

            End If

            FuncoesDados.LimpaeFoco(txtBuscaRapida, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty code means a new record that has not been saved yet, so this returns False
    ''' silently. Updates need the arzUPD permission, valid fields and a confirmation.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False

        Try

            If Trim(Me.txtCodigo.Text) = "" Then
                ' ESTA EM BRANCO POIS ESTÁ INSERINDO
                Return False
            End If

            ' UPDATE

            'VERIFICAR PERMISSAO ARZUPD DE ALTERAÇÃO
            If arzUPD = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            If ValidaCampos() = True Then
                FuncoesDados.FrmEvento()
            Else
                Return False
            End If


            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            If UpdateRegistro() = False Then
                Return False
            End If

            ' Outside web mode, the record and list are reloaded before the subgroup step. In web
            ' mode, the form and list grid are cleared afterwards instead.
            If UsarCLS.TemWEB = False Then
                SelecionaRegistro(Me.txtCodigo.Text, False)
                FrmGridLoad() '  atualiza a grade
                ValidaSubgrupoALL()
                Return True
            End If

            ValidaSubgrupoALL()
            FrmClear() '  atualiza 
            FuncoesDados.LimpaGridControl(GridControl2)
            Return True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the displayed record after an arzDEL permission check and a confirmation, then
    ''' reloads the list and shows a neighbouring record.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False

        Try
            If Trim(Me.txtCodigo.Text) = "" Then
                ' ESTA EM BRANCO POIS ESTÁ INSERINDO
                BotaoExcluir = False
                Exit Function
            End If

            ' VERIFICA PERMISSAO ARZDEL DE EXCLUSÃO
            If arzDEL = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            If MsgBox("Excluir registro ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return False
            End If


            ' EXCLUIR REGISTRO
            If FuncoesDados.UsarCLS.QueryExecuteBD(FuncoesDados.UsarCLS.ConexaoDados, "Execute Descontos_Tipos_Deleta_Registro " & FuncoesDados.crtNumero(Me.txtCodigo.Text), FuncoesDados.UsarCLS.TemWEB) = False Then
                Return False
            End If


            If FuncoesDados.UsarCLS.TemWEB = True Then
                FuncoesDados.LimpaGridControl(GridControl2)
                FrmClear()
                FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If

            If FrmGridLoad() = False Then
                Return False
            End If

            ' With the last discount deleted, both grids and all fields are cleared.
            If GridView2.RowCount = 0 Then
                ' TRATAR QUANDO FICA SEM NENHUM ITEM NA GRID 
                FrmClear()   '  LIMPA TODOS OS CAMPOS
                FuncoesDados.LimpaGridControl(GridControl1)
                FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If

            ' If itemRow now points past the end, focus moves to the last row. For example,
            ' deleting row 4 of 5 leaves rows 0 to 3, row 4 reads as empty text, and itemRow
            ' becomes 3.
            If GridView2.GetRowCellDisplayText(itemRow, "Código Desconto") = "" Then
                ' UTIMO ITEM NA GRID 
                itemRow = GridView2.RowCount - 1
                GridView2.FocusedRowHandle = itemRow
            End If

            ' Selecionar Registro

            If SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow, "Código Desconto"), False) = False Then
                Return False
            End If


            ' Foco no Pesquisar
            FuncoesDados.LimpaeFoco(txtBuscaRapida, False)


            ' True is returned only after the neighbouring record and its subgroup grid have
            ' loaded.
            Return True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


End Class
