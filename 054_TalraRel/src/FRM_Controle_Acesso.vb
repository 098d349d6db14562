' Lets an operator edit one employee's access rights: which screens they can open, the
' Incluir/Gravar/Excluir/Visualizar flags for each screen, and, under a multi-store licence, which
' stores they belong to. GridControl2/GridView2 lists every available screen, and
' GridControl1/GridView1 holds the employee's granted screens with their four flags.
' GridControlLojas/GridView6 lists stores with a "Marcar" check column. Clicking a screen,
' pressing Enter on it or using "add all" inserts rows straight into the database and reloads
' GridView1. Flag edits and store checks stay in the grids until Gravar, which deletes everything
' for the employee and rewrites it from the grid contents. The FocusLinha field carries the chosen
' row handle between these methods and is used to refocus both grids after each reload.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Public Class FRM_Controle_Acesso
    ''' <summary>
    ''' Row handle shared by the selection, insert, delete and reload methods. It is set from
    ''' GridView2 in ValidaRepetido, CampoClique and InserirRegistro, and from GridView1 in
    ''' BotaoExcluir. It is declared Double but only holds row handles and is assigned back to
    ''' FocusedRowHandle through implicit conversion.
    ''' </summary>
    Private FocusLinha As Double

#Region "Funções do Cadastro"

    '----------------------------------------------------------------------
    'Descrição:  Função Pai de Carregamento de Tela
    '----------------------------------------------------------------------
    Private Sub FRM_Controle_Acesso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The skin assembly is registered before any grid is loaded so the skinned look is
        ' available when the controls first paint. If FrmLoad reports failure, the form closes
        ' itself instead of showing partly loaded grids.
        SkinManager.Default.RegisterAssembly(GetType(FcamaraMisterChefSkindefault).Assembly)
        Try
            If Not FrmLoad() Then
                Me.Close()
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    '----------------------------------------------------------------------
    'Descrição:  Limpa o Formulário e Load Inicial do Grid
    '----------------------------------------------------------------------
    Private Function FrmLoad() As Boolean
        ' Fixed load order: header fields, then the screen catalogue, then the stores (only under
        ' a multi-store licence), then the employee's rights. A failure in the catalogue, the
        ' store load or the rights load makes this return False, and the Load handler then closes
        ' the form. ChecarLoja's result is ignored, so an employee with no stores still loads.
        Dim result As Boolean = False
        Try
            FrmClear()
            If Not FrmGridLoad() Then
                result = False
                Exit Function
            End If

            If FuncoesDados.Licenca_Multilojas Then
                If CarregaLojas(GridControlLojas) Then
                    ChecarLoja(GridView6)
                Else
                    result = False
                    Exit Function
                End If
            Else
                ' Without a multi-store licence the store grid is hidden, and the screen list is
                ' made as tall as the rights grid so it fills the freed space.
                GridControlLojas.Visible = False
                GridControl2.Height = GridControl1.Height
            End If

            If Not FrmGridLoad2() Then
                result = False
            Else
                result = True
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Ticks "Marcar" on each row of the given store view whose "Código Loja" matches a store
    ''' linked to the employee in loja_usuario. View is late-bound (untyped), so any grid view with
    ''' those column names works. The result is True only when the employee has at least one linked
    ''' store; zero linked stores returns False with nothing ticked.
    ''' </summary>
    Public Function ChecarLoja(ByVal View) As Boolean

        Dim ChecarLojas As Boolean = False
        Try
            ' Val turns the label text into a number before it goes into the SQL, so "12" becomes
            ' 12 and an empty label becomes 0.
            Dim strSQl As String = " SELECT DISTINCT loja from loja_usuario where usuario = " & CStr(Val(Me.lblCodigoFuncionario.Text))
            Dim DtsLojas As New DataSet
            DtsLojas = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, strSQl, False, True)

            If DtsLojas.Tables(0).Rows.Count > 0 Then
                For Each Dtr As DataRow In DtsLojas.Tables(0).Rows
                    ' Both loops run in full, so the cost is linked stores times grid rows.
                    ' Matching uses FuncoesDados.CDbl2 on both sides, so the two values are
                    ' compared as numbers rather than as text.
                    For i As Integer = 0 To View.DataRowCount - 1
                        If FuncoesDados.CDbl2(Dtr("loja")) = FuncoesDados.CDbl2(View.GetRowCellDisplayText(i, "Código Loja")) Then
                            View.SetRowCellValue(i, "Marcar", True)
                        End If
                    Next
                Next
                ChecarLojas = True
            End If



        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ChecarLojas
    End Function

    ''' <summary>
    ''' Fills the given grid control from the Lojas table, capped at the number of stores the
    ''' licence allows. For example, a licence quantity of 3 builds "SELECT Top 3 * FROM [Lojas] ".
    ''' </summary>
    Public Function CarregaLojas(ByVal Controle As Object) As Boolean
        Dim strSql As String
        Dim result As Boolean = False
        Try
            strSql = "SELECT Top " & FuncoesDados.Licenca_Multilojas_QTDE & " * FROM [Lojas] "

            If FuncoesDados.GridLoadModulo(Config.ConexaoDados, Controle, strSql, Config.TemWEB) Then

                result = True
            Else
                result = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return result

    End Function

    '----------------------------------------------------------------------
    'Descrição:  Load Inicial do Grid
    '----------------------------------------------------------------------
    Private Function FrmGridLoad() As Boolean
        ' Loads the catalogue of all screens into GridControl2 through the
        ' FuncionariosCadastroTelasSelect procedure and makes the grid visible. It then tries to
        ' put focus back on FocusLinha, which starts at 0. A bad handle is swallowed by the inner
        ' Try, so focus errors never fail the load.
        Dim result As Boolean = False
        Try
            If FuncoesDados.GridLoadModulo(Config.ConexaoDados, Me.GridControl2, "Execute FuncionariosCadastroTelasSelect", Config.TemWEB) Then
                result = True
                Me.GridControl2.Visible = True
                FuncoesDados.LimpaeFoco(Me.GridControl2, False)
            Else
                result = False
                Exit Function
            End If

            Try
                Me.GridView2.FocusedRowHandle = Me.FocusLinha
            Catch es As Exception

            End Try

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        Return result

    End Function

    '----------------------------------------------------------------------
    'Descrição:  Load Inicial do Grid 2
    '----------------------------------------------------------------------
    Private Function FrmGridLoad2() As Boolean
        ' Reloads GridView1 with the employee's current rights through FuncionariosAcessoSelect.
        ' It passes the employee code, an empty text argument, the current store and the system
        ' mode as quoted text. This is the refresh step called after every insert, delete and
        ' save.
        Dim result As Boolean = False
        Try
            If FuncoesDados.GridLoadModulo(Config.ConexaoDados, Me.GridControl1, "Execute FuncionariosAcessoSelect " & FuncoesDados.crtNumero(Me.lblCodigoFuncionario.Text) & ",''," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja) & "," & Util.Texto.banco(Config.MODO_SISTEMA.ToString(), 0, False), Config.TemWEB) Then
                result = True
            Else
                result = False
                Exit Function
            End If
            '-- Foco do GRID
            Try
                ' After each reload, focus goes back to the same handle in the rights list.
                Me.GridView1.FocusedRowHandle = Me.FocusLinha
            Catch es As Exception
            End Try
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Returns the first row index of GridView2 whose displayed screen name matches. With no match
    ''' an invalid row handle is returned.
    ''' </summary>
    Private Function GetIdGridView(ByVal Tela As String) As Integer
        ' RowCount follows GridView2's active filter. ValidaRepetido2 turns the filter off before
        ' calling this so that screens hidden by the filter can still be found.
        For i As Integer = 0 To Me.GridView2.RowCount - 1
            If Me.GridView2.GetRowCellDisplayText(i, "Tela") = Tela Then
                Return i
            End If
        Next
        Return GridControl.InvalidRowHandle
    End Function

    '----------------------------------------------------------------------
    'Descrição:  Inserir Registro
    '----------------------------------------------------------------------
    Private Function InserirRegistro(ByVal ComROW As Boolean, ByVal FocusRow As Integer, Optional ByVal Tela As String = "") As Boolean
        ' Inserts one access row for a GridView2 screen with all four flags False, leaving the
        ' operator to set them before saving. A non-empty Tela overrides FocusRow with a lookup by
        ' screen name. ComROW=False reuses whatever FocusLinha already holds.
        Dim result As Boolean = False

        Try
            Me.Cursor = Cursors.WaitCursor

            If Not String.IsNullOrEmpty(Tela) Then
                FocusRow = GetIdGridView(Tela)
            End If

            If ComROW = True Then
                Me.FocusLinha = FocusRow
            End If

            ' A blank screen name means a group row or an invalid handle, for example a failed
            ' name lookup. In that case nothing is inserted but True is still returned, so callers
            ' carry on.
            If FuncoesDados.SeVazio(Me.GridView2.GetRowCellDisplayText(Me.FocusLinha, "Tela")) Then
                result = True
            Else
                If FuncoesDados.ComCLS.FuncionarioAcessoInsert(Config.ConexaoDados, Config.TemWEB, Me.lblCodigoFuncionario.Text, Me.GridView2.GetRowCellDisplayText(Me.FocusLinha, "Tela"), Me.GridView2.GetRowCellDisplayText(Me.FocusLinha, "Modulo"), False, False, False, False, Config.ConfigUsuarioNome, Global.ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) Then
                    result = True
                Else
                    result = False
                End If
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return result

    End Function

    '----------------------------------------------------------------------
    'Descrição:  Gravar Registro
    '----------------------------------------------------------------------
    Private Function GravarRegistro() As Boolean

        ' Saves by full replacement. AllDelete(True) removes every access row and store link for
        ' the employee, then this rebuilds them from GridView6 and GridView1. A failed insert
        ' returns False at once, keeping whatever was written up to that point.
        Dim result As Boolean

        Dim strSql As String
        Dim i As Integer

        Try
            Me.Cursor = Cursors.WaitCursor

            'apaga todos

            AllDelete(True)

            FuncoesDados.LimpaeFoco(Me.txtNomeFuncionario, False)


            ' Commits any pending check-box edit in the store grid so the loop below reads the
            ' latest "Marcar" state.
            Me.GridView6.PostEditor()
            Me.GridView6.UpdateCurrentRow()


            If FuncoesDados.Licenca_Multilojas Then

                For i = 0 To Me.GridView6.DataRowCount - 1

                    ' Only rows whose "Marcar" cell displays as "Checked" are linked to the
                    ' employee.
                    If Me.GridView6.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        strSql = "Execute FuncionariosAcessoLojaInsert "

                        strSql = strSql & FuncoesDados.crtNumero(Me.lblCodigoFuncionario.Text)
                        strSql = strSql & "," & FuncoesDados.crtTexto(Me.GridView6.GetRowCellDisplayText(i, "Código Loja"))


                        If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(FuncoesDados.ConexaoFuncoesDados, strSql, Config.TemWEB, True, False) Then
                            result = False
                            Exit Function
                        End If
                    End If

                Next

            Else
                ' Without a multi-store licence, the employee is always linked to the single
                ' current store (ClasseFuncoesGerais.ConfigLoja).
                strSql = "Execute FuncionariosAcessoLojaInsert "

                strSql = strSql & FuncoesDados.crtNumero(Me.lblCodigoFuncionario.Text)
                strSql = strSql & "," & FuncoesDados.crtTexto(ClasseFuncoesGerais.ConfigLoja)


                If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(FuncoesDados.ConexaoFuncoesDados, strSql, Config.TemWEB, True, False) Then
                    result = False
                    Exit Function
                End If
            End If

            ' One FuncionariosAcessoInsert per granted screen. Each call passes the employee,
            ' screen, module, the four flags converted by crtBooleano, the operator name and the
            ' store.
            For i = 0 To Me.GridView1.DataRowCount - 1


                ' Rows with no screen name are skipped through the proximo label.
                If FuncoesDados.SeVazio(Me.GridView1.GetRowCellDisplayText(i, "Tela")) Then
                    GoTo proximo
                End If


                strSql = "Execute FuncionariosAcessoInsert "

                strSql = strSql & FuncoesDados.crtNumero(Me.lblCodigoFuncionario.Text)
                strSql = strSql & "," & FuncoesDados.crtTexto(Me.GridView1.GetRowCellDisplayText(i, "Tela"))
                strSql = strSql & "," & FuncoesDados.crtTexto(Me.GridView1.GetRowCellDisplayText(i, "Modulo"))
                strSql = strSql & "," & CStr(FuncoesDados.crtBooleano(Me.GridView1.GetRowCellValue(i, "Incluir")))
                strSql = strSql & "," & CStr(FuncoesDados.crtBooleano(Me.GridView1.GetRowCellValue(i, "Gravar")))
                strSql = strSql & "," & CStr(FuncoesDados.crtBooleano(Me.GridView1.GetRowCellValue(i, "Excluir")))
                strSql = strSql & "," & CStr(FuncoesDados.crtBooleano(Me.GridView1.GetRowCellValue(i, "Visualizar")))
                strSql = strSql & "," & FuncoesDados.crtTexto(Config.ConfigUsuarioNome)
                strSql = strSql & "," & FuncoesDados.crtTexto(ClasseFuncoesGerais.ConfigLoja)

                If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(FuncoesDados.ConexaoFuncoesDados, strSql, Config.TemWEB, True, False) Then
                    result = False
                    Exit Function
                End If
proximo:
            Next

            '-- Libera Foco do GRID
            FuncoesDados.LimpaeFoco(Me.GridControl1, False)
            ' GridView1 is not reloaded here; BotaoGravar does that after a successful save.
            result = True

        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return result
    End Function

    '----------------------------------------------------------------------
    'Descrição:  Limpa o Formulacrio
    '----------------------------------------------------------------------
    Private Sub FrmClear()
        Try
            ' Stamps the operator name and the current date and time shown in the header. Any
            ' failure is ignored.
            Me.txtOperador.Text = Config.ConfigUsuarioNome
            Me.txtDataAtualizacao.Text = FuncoesDados.CDate2(CStr(Now))
        Catch ex As System.Exception
        End Try
    End Sub
#End Region

#Region "Validação"

#End Region

#Region "Botões Menu"


    '----------------------------------------------------------------------
    'Descrição:  Botão Gravar
    '----------------------------------------------------------------------
    Private Function BotaoGravar() As Boolean
        ' Moving focus to row 0 and opening an editor there ends any edit in progress on another
        ' row before saving. Every column filter is then cleared so GridView1.DataRowCount covers
        ' all rows. Without this, GravarRegistro would recreate only the filtered rows after
        ' deleting them all.
        Dim result As Boolean = False

        Try
            Me.GridView1.FocusedRowHandle = 0
            Me.GridView1.FocusedColumn = Me.GridView1.VisibleColumns.Item(1)
            Me.GridView1.ShowEditor()

            For Each coluna As DevExpress.XtraGrid.Columns.GridColumn In Me.GridView1.Columns
                Me.GridView1.Columns.Item(coluna.FieldName).FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.None, "", "", "")
            Next

            '-- Pergunta se quer gravar
            If MsgBox("Gravar esta configuração para o usuário ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                result = False
                Exit Function
            End If

            '-- Chama Funcao de Gravar Registro
            If Not GravarRegistro() Then
                result = False
                Exit Function
            Else
                '-- Grava Dados Complementares
                result = True
                ' After a successful save, the rights grid is reloaded from the database so it
                ' shows exactly what was stored.
                FrmGridLoad2()

                MsgBox("Dados gravados com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        Return result
    End Function
    '----------------------------------------------------------------------
    'Descrição:  Botão Excluir
    '----------------------------------------------------------------------
    Private Function BotaoExcluir() As Boolean
        ' Deletes the single right focused in GridView1 for this employee and store, after a
        ' confirmation, then reloads the grid.
        Dim result As Boolean = False
        Try
            ' An empty employee code stops here with a message and returns False.
            If FuncoesDados.SeVazio(Me.lblCodigoFuncionario.Text) Then
                MsgBox("Selecione algum funcionário !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If MsgBox("Excluir registro ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                result = False
                Exit Function
            End If

            '-- Pega o ID Selecionado
            Me.FocusLinha = Me.GridView1.FocusedRowHandle

            '-- Anula as Variáveis
            FuncoesDados.FrmNullo()

            '-- Foca o Grid
            If Me.FocusLinha < 0 Then
                ' A negative handle means no row is focused or a group row is focused, so there is
                ' no screen to delete.
                result = False
                Exit Function
            End If

            '-- Exclusão do Sistema
            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute FuncionariosAcessoDelete " & FuncoesDados.crtNumero(Me.lblCodigoFuncionario.Text) & "," & FuncoesDados.crtTexto(Me.GridView1.GetRowCellDisplayText(Me.FocusLinha, "Tela")) & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB, True, False) Then
                result = False
                Exit Function
            Else
                result = True
                '-- Grava Dados Complementares
                FrmGridLoad2()
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Deletes all of the employee's access rows for the current store and, under a multi-store
    ''' licence, all of the employee's store links. naoExibe=True skips the confirmation and the
    ''' reload. GravarRegistro relies on this: it still needs GridView1's rows in memory to reinsert
    ''' them after the delete.
    ''' </summary>
    Private Function AllDelete(ByVal naoExibe As Boolean) As Boolean
        Dim result As Boolean = False
        Try
            '-- Apaga todas as Telas selecionadas
            If Not naoExibe Then
                If MsgBox("Excluir todos os registros ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                    result = False
                    Exit Function
                End If
            End If


            Dim FocusLinha As Integer = 0


            ' Commits the store grid's pending edit before the delete, so the check state is not
            ' lost when GravarRegistro reads it next.
            Me.GridView6.PostEditor()
            Me.GridView6.UpdateCurrentRow()

            '-- Deleta Registro
            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute FuncionariosAcessoDeleteTodos " & FuncoesDados.crtNumero(Me.lblCodigoFuncionario.Text) & "," & FuncoesDados.crtTexto(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB, True, False) Then
                result = False
                Exit Function
            End If

            '-- Deleta LOJA (Multiplos CNPJ)
            If FuncoesDados.Licenca_Multilojas Then
                If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute FuncionariosAcessoLojaDelete " & FuncoesDados.crtNumero(Me.lblCodigoFuncionario.Text), Config.TemWEB, True, False) Then
                    result = False
                    Exit Function
                End If
            End If

            If naoExibe Then
                result = True
                Return result
            End If

            result = True
            FrmGridLoad2()

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Closes only after a Yes answer; the default button is No.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If MsgBox("Deseja encerrar a tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "BOTOES PANEL"

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.FrmClose()

        Catch ex As System.Exception
        End Try
    End Sub

#End Region

#Region "EVENTOS GRID"

    '----------------------------------------------------------------------
    'Descrição:  Evento de Clique do Mouse
    '----------------------------------------------------------------------
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            ' A click on the screen list adds the clicked screen to the employee's rights, the
            ' same path the Enter key uses.
            Me.ValidaRepetido()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' "Add all": inserts every catalogue screen not already in the rights table, then reloads
    ''' GridView1. The GridView2 filter is turned off for the run and always restored afterwards,
    ''' because the restore line sits after End Try. If one insert fails, Exit Try stops the loop,
    ''' skips the reload and returns False.
    ''' </summary>
    Private Function ValidaRepetido2() As Boolean
        Dim result As Boolean = False
        Dim filtroGrid As Boolean = Me.GridView2.ActiveFilterEnabled
        Try
            If Not MsgBox("Adicionar todos os níveis ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.Yes Then
                result = False
                Exit Function
            End If

            '-- Verifica se a Tela já foi inserida
            Dim Tabela As DataView = GridView2.DataSource
            Dim TabelaCons As DataTable = Tabela.ToTable
            Dim Tabela2 As DataView = GridView1.DataSource
            Dim TabelaCons2 As DataTable = Tabela2.ToTable


            Dim i As Integer
            Dim Consulta() As System.Data.DataRow
            Dim drow As DataRow
            Me.GridView2.ActiveFilterEnabled = False

            For i = 0 To TabelaCons.Rows.Count - 1

                drow = TabelaCons.Rows(i)
                ' For a screen named "Produtos", the filter expression is "Tela = 'Produtos'". An
                ' empty result means the screen has not been granted yet.
                Consulta = TabelaCons2.Select("Tela = '" & drow("Tela") & "'")
                If Consulta IsNot Nothing Then
                    If Consulta.Length = 0 Then

                        ' Passing the screen name makes InserirRegistro find the row by name in
                        ' GridView2, so the table index i is not used as a grid handle.
                        If Not InserirRegistro(True, i, CStr(drow("Tela"))) Then
                            result = False
                            Exit Try
                        End If

                    End If
                End If
            Next


            If FrmGridLoad2() Then
                result = True
            Else
                result = False
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
        Me.GridView2.ActiveFilterEnabled = filtroGrid

        Return result
    End Function

    ''' <summary>
    ''' Sets all four flags on every GridView1 row to CampoValue. The changes stay in the grid until
    ''' Gravar. A row must still be focused in GridView2, otherwise this returns False without
    ''' changing anything.
    ''' </summary>
    Private Function CampoClique(ByVal CampoValue As Boolean) As Boolean
        Dim result As Boolean = False


        Try
            Dim result2 As Integer = 0
            If CampoValue Then

                If Not MsgBox("Marcar todos os níveis ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    result = False
                    Exit Function
                End If

                '-- Pega o ID Selecionado
                Me.FocusLinha = Me.GridView2.FocusedRowHandle

                '-- Anula as Variáveis
                FuncoesDados.FrmNullo()

            Else
                If Not MsgBox("Desmarcar todos os níveis ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    result = False
                    Exit Function
                End If


                '-- Pega o ID Selecionado
                Me.FocusLinha = Me.GridView2.FocusedRowHandle

                '-- Anula as Variáveis
                FuncoesDados.FrmNullo()

            End If

            '-- Foca o Grid
            If Me.FocusLinha < 0 Then
                result = False
                Exit Function
            End If

            '-- Muda Checkbox
            result2 = 0
            Dim Tela As String = Me.GridView2.GetRowCellDisplayText(Me.FocusLinha, "Tela")
            ' result2 is reused as the row counter; it walks every data row and is not a result
            ' value.
            For result2 = 0 To Me.GridView1.DataRowCount - 1
                Me.GridView1.SetRowCellValue(result2, "Incluir", CampoValue)
                Me.GridView1.SetRowCellValue(result2, "Gravar", CampoValue)
                Me.GridView1.SetRowCellValue(result2, "Excluir", CampoValue)
                Me.GridView1.SetRowCellValue(result2, "Visualizar", CampoValue)

            Next

            result = True

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Adds the screen focused in GridView2 to the employee's rights unless it is already present
    ''' in GridView1. A negative focused handle, such as a group row, does nothing.
    ''' </summary>
    Private Function ValidaRepetido() As Boolean
        Dim result As Boolean = False

        Try
            '-- Pega o ID Selecionado
            If Me.GridView2.FocusedRowHandle < 0 Then
                result = False
                Exit Function
            End If

            'Pega a Focus Linha
            Me.FocusLinha = Me.GridView2.FocusedRowHandle
            FuncoesDados.FrmNullo()

            '-- Verifica se a Tela já foi inserida
            Dim Tabela As DataView = GridView1.DataSource
            Dim TabelaCons As DataTable = Tabela.ToTable
            Dim Consulta() As System.Data.DataRow
            ' The duplicate check reads GridView1's data source rather than its visible rows, so a
            ' screen hidden by a filter still counts as already selected.
            Consulta = TabelaCons.Select("Tela = '" & Me.GridView2.GetRowCellDisplayText(Me.FocusLinha, "Tela") & "'")
            If Consulta IsNot Nothing Then
                If Consulta.Length > 0 Then
                    MsgBox("Este nível de acesso já foi selecionado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            '-- Chama Funcao de Gravar Registro com Row
            If Not InserirRegistro(True, Me.FocusLinha) Then
                result = False
                Exit Function
            End If

            '-- #2
            If FrmGridLoad2() Then
                result = True
            Else
                result = False
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' After regrouping, every group of the screen list is expanded so its rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' The same expand-after-grouping behaviour as above, for the rights grid.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            Me.GridView1.ExpandAllGroups()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key removes the focused right, the same as the Excluir menu item. Handled stays
    ''' False so the grid still processes the key.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                BotaoExcluir()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Enter key adds the focused screen, the same as a click.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ValidaRepetido()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As System.Exception
        End Try
    End Sub
#End Region

#Region "MENU ITEMS"
    '----------------------------------------------------------------------
    'Descrição:  Botão Gravar
    '----------------------------------------------------------------------
    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        ' Save errors are already reported inside BotaoGravar; this outer Try only keeps the menu
        ' handler from throwing.
        Try
            BotaoGravar()
        Catch ex As System.Exception
        End Try
    End Sub

    '----------------------------------------------------------------------
    'Descrição:  Botão Excluir
    '----------------------------------------------------------------------
    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds every screen still missing from the employee's rights.
    ''' </summary>
    Private Sub btnAdicionarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAdicionarTodos.ItemClick
        Try
            Me.ValidaRepetido2()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Removes all rights after a confirmation and reloads the grid.
    ''' </summary>
    Private Sub btnRemoverTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRemoverTodos.ItemClick
        Try
            Me.AllDelete(False)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Marks all four flags on every right.
    ''' </summary>
    Private Sub btnMarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMarcarTodos.ItemClick
        Try
            Me.CampoClique(True)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears all four flags on every right.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Me.CampoClique(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        ' Unlike the other menu handlers, this calls FrmClose without a surrounding Try.
        Me.FrmClose()
    End Sub
#End Region

    ''' <summary>
    ''' Each check change in the store grid is committed to the row at once, so later reads of
    ''' "Marcar" see the new state.
    ''' </summary>
    Private Sub GridView6_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView6.CellValueChanging
        Me.GridView6.PostEditor()
        Me.GridView6.UpdateCurrentRow()
    End Sub
End Class
