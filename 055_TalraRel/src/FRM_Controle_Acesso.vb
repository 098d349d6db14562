Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors


''' <summary>
''' Screen where a manager grants screens to the employee in lblCodigoFuncionario for the current
''' store. GridView2 lists the screens available and GridView1 lists the screens already granted.
''' </summary>
Public Class FRM_Controle_Acesso
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Row handle shared between methods. ValidaRepetido, CampoClique and BotaoExcluir set it, and
    ''' so does InserirRegistro when ComROW is True. It starts at 0, and a negative value means no
    ''' data row was focused.
    ''' </summary>
    Dim FocusLinha As Double

    Public Sub New()

        'Chamada requerida pelo Windows Form Designer
        InitializeComponent()

    End Sub

#Region " Load do Form "

    Private Sub FRM_Controle_Acesso_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Closing from Load when either grid fails keeps the form from opening half empty.
            If FrmLoad() = False Then Me.Close() : Exit Sub
        Catch ex As Exception
        End Try

    End Sub

    Private Function FrmLoad() As Boolean

        Dim Retorno As Boolean = False

        Try

            ' Operator and date are filled before the grids so they show even if a load fails.
            FrmClear()

            If FrmGridLoad() = False Then

                Retorno = False

            Else

                ' Granted screens load only after the available list succeeds; either failure
                ' returns False.
                If FrmGridLoad2() = True Then

                    Retorno = True

                Else

                    Retorno = False

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        FrmLoad = Retorno

    End Function

    'Preenche o operador e a data de atualização
    Private Sub FrmClear()

        Try

            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataAtualizacao.Text = FuncoesDados.CDate2(CStr(Now))

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Carregar Dados no Grid"

    'Função que carrega as Telas que estão disponiveis para Selecionar
    Private Function FrmGridLoad() As Boolean

        Dim Retorno As Boolean = False

        Try

            'Executa a sProc que carrega no grid as informações da tabela
            If FuncoesDados.GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, "Execute FuncionariosCadastroTelasSelect", UsarCLS.TemWEB) = True Then

                Retorno = True

                'Deixa o GridControl2 Visível
                GridControl2.Visible = True

                'Limpa e da foco no GridControl2
                FuncoesDados.LimpaeFoco(GridControl2, False)

            Else

                Retorno = False

                Exit Function

            End If

            'Deixa a linha selecionada no gridview o Foco
            Try
                ' The stored handle may not match a row after the reload; an invalid handle is
                ' ignored so the load still succeeds.
                GridView2.FocusedRowHandle = CInt(FocusLinha)
            Catch ex As Exception

            End Try

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        FrmGridLoad = Retorno

    End Function

    'Função que carrega as telas habilitadas do Funcionário
    Private Function FrmGridLoad2() As Boolean

        Dim Retorno As Boolean = False

        Try

            'Executa a sProc que carrega no grid as informações da tabela
            If FuncoesDados.GridLoadModulo(UsarCLS.ConexaoDados, GridControl1, "Execute FuncionariosAcessoSelect " & FuncoesDados.crtNumero(lblCodigoFuncionario.Text) & ",''," & FuncoesDados.crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = True Then

                Retorno = True

            Else

                Retorno = False

                Exit Function

            End If

            'Deixa a linha selecionada no gridview o Foco
            Try
                GridView1.FocusedRowHandle = CInt(FocusLinha)
            Catch ex As Exception

            End Try

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        FrmGridLoad2 = Retorno

    End Function

#End Region

#Region "Grava Registros no Banco de Dados"

    'Função que Grava as Telas disponiveis para o Funcionário
    Private Function InserirRegistro(ByVal ComROW As Boolean, ByVal FocusRow As Integer) As Boolean

        ' Inserts one GridView2 screen for the employee with view, add, save and delete all False.
        ' The flags are ticked afterwards in GridView1 or with CampoClique. When ComROW is False
        ' the row last stored in FocusLinha is used.
        Dim Retorno As Boolean = False

        Try

            Cursor = System.Windows.Forms.Cursors.WaitCursor 'Cursor ficar em Ampulheta

            If ComROW = True Then FocusLinha = FocusRow

            'Verifica se o Campo Tela está vazio no GridView2
            If FuncoesDados.SeVazio(GridView2.GetRowCellDisplayText(CInt(FocusLinha), "Tela")) = True Then

                ' A blank Tela counts as success, so a bulk add skips that row and goes on.
                Retorno = True

                Return Retorno

            End If

            'Verifica se Grava o Registro com Sucesso
            If UsarCLS.FuncionarioAcessoInsert(UsarCLS.ConexaoDados, UsarCLS.TemWEB, lblCodigoFuncionario.Text, _
             GridView2.GetRowCellDisplayText(CInt(FocusLinha), "Tela"), GridView2.GetRowCellDisplayText(CInt(FocusLinha), "Modulo"), False, _
             False, False, False, _
             UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja) = True Then

                Retorno = True

            Else

                Retorno = False

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            Cursor = System.Windows.Forms.Cursors.Default 'Retorna o Cursor

        End Try

        InserirRegistro = Retorno

    End Function

    ' Botão de Gravar o Registro
    Private Function BotaoGravar() As Boolean

        Dim Retorno As Boolean = False

        Try

            'Pergunta se Desejar Gravar o Registro
            If MsgBox("Gravar esta configuração para o usuário ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = vbNo Then

                Retorno = False

                Exit Function

            End If

            'Grava o Registro
            If GravarRegistro() = False Then

                Retorno = False

                Exit Function

            End If

            ' GridView1 is reloaded only after a successful save so it shows what was stored.
            Retorno = True

            'Recarrega o Grid
            FrmGridLoad2()

            MsgBox("Dados gravados com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        BotaoGravar = Retorno

    End Function

#End Region

#Region "Exclui Registro do Banco de Dados"

    'Excluir Registro Somente do GridView1
    Private Function BotaoExcluir() As Boolean

        Dim Retorno As Boolean = False

        Try

            ' Checked before the confirmation so no question is asked when no employee is shown.
            If SeVazio(lblCodigoFuncionario.Text) = True Then

                MsgBox("Selecione algum funcionário !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Function

            End If

            'Pergunta se Quer Excluir o Registro Selecionado
            If MsgBox("Excluir registro ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = vbNo Then

                Retorno = False

                Exit Function

            End If

            'Focus no Registro
            FocusLinha = CDbl(GridView1.FocusedRowHandle)

            'Limpa as Variaveis da funções Gerais
            FrmNullo()

            'Verifica se  seleciono o Focus
            If FocusLinha < 0 Then

                ' A negative handle means no data row is focused, so nothing is deleted.
                Retorno = False

                Exit Function

            End If

            'Exclui o Produto
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute FuncionariosAcessoDelete " & FuncoesDados.crtNumero(lblCodigoFuncionario.Text) & "," & FuncoesDados.crtTexto(GridView1.GetRowCellDisplayText(CInt(FocusLinha), "Tela")) & "," & FuncoesDados.crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then

                Retorno = False

                Exit Function

            End If

            Retorno = True

            'Recarrega o grid
            FrmGridLoad2()

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        BotaoExcluir = Retorno

    End Function

    'Excluir todos os registro do GridView1
    Private Function AllDelete(ByVal naoExibe As Boolean) As Boolean

        ' Deletes every granted screen of the employee in this store with one procedure call. With
        ' naoExibe True the question is skipped and the method returns right after the delete
        ' without reloading GridView1, so the caller must reload it.
        Dim Retorno As Boolean = False

        Try

            'Pergunta se Quer Excluir o Registro Selecionado
            If naoExibe = False Then
                ' DefaultButton2 makes No the default answer for this bulk delete.
                If MsgBox("Excluir todos os registros ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = vbNo Then

                    Retorno = False

                    Exit Function

                End If
            End If

            'Exclui o Produto
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute FuncionariosAcessoDeleteTodos " & FuncoesDados.crtNumero(lblCodigoFuncionario.Text) & "," & FuncoesDados.crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then

                Retorno = False

                Exit Function

            End If

            If naoExibe = True Then

                Retorno = True

                Return Retorno

            Else
                Retorno = True
            End If

            'Recarrega o grid
            FrmGridLoad2()

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        AllDelete = Retorno

    End Function

#End Region

#Region " Eventos dos Menus "

    'Função que verifica a Saida da Tela
    Private Sub FrmClose()

        Try

            ' No is the default answer so a stray Enter does not close the screen.
            If MsgBox("Deseja encerrar a tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.Yes Then

                Me.Close()

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

#End Region

#Region "Botões Seleciona Telas para o Acesso"

    'Botão de Fim
    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click

        Try

            FrmClose()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Click no Grid Inclui Registro no Funcionário células"

    'Função que no Click no Grid Inclui na Grid Funcionário
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            ValidaRepetido()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Pressionar Enter no Grid Inclui Registro no Funcionário Células"

    ' Função Valida Repetismo versão 2
    Private Function ValidaRepetido2() As Boolean

        ' Adds every GridView2 screen not yet in GridView1, comparing only the Tela display text.
        ' It stops at the first failed insert, and screens inserted before it stay stored.
        ' GridView1 is reloaded once, after the loop.
        Dim Retorno As Boolean = False
        Dim CtrlG1 As Integer
        Dim CtrlG2 As Integer
        Dim ComparaG2 As String

        Try

            If MsgBox("Adicionar todos os níveis ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then

                Retorno = False

                Exit Function

            End If

            ' Indexes 0 to DataRowCount - 1 are data row handles, so group rows are never visited.
            For CtrlG2 = 0 To GridView2.DataRowCount - 1

                ComparaG2 = GridView2.GetRowCellDisplayText(CtrlG2, "Tela")

                For CtrlG1 = 0 To GridView1.DataRowCount - 1

                    ' A screen already granted jumps to the next GridView2 row without inserting.
                    If GridView1.GetRowCellDisplayText(CtrlG1, "Tela") = ComparaG2 Then GoTo ProximaTela

                Next

                'Verifica a seleção dos itens do grid 2
                If InserirRegistro(True, CtrlG2) = False Then

                    Retorno = False

                    Exit Function

                End If

ProximaTela:
            Next

            'Recarrega o Grid Funcionario
            If FrmGridLoad2() = True Then

                Retorno = True

            Else

                Retorno = False

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        ValidaRepetido2 = Retorno

    End Function

#End Region

#Region "Clique dos CheckBox"

    'Função que marca ou desmarca todos os níveis do funcionário
    Private Function CampoClique(ByVal CampoValue As Boolean) As Boolean

        ' Sets all four permission cells on every GridView1 row to CampoValue. Only the grid cells
        ' change and nothing is written to the database here. It returns False with no change when
        ' the user answers No or no data row is focused in GridView2.
        Dim Retorno As Boolean = False
        Dim NomeModulo As String
        Dim CtrlG2 As Integer


        Try

            If CampoValue = True Then

                If MsgBox("Marcar todos os níveis ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then

                    Retorno = False

                    Exit Function

                Else

                    'Guarda a linha focada do GridView2
                    FocusLinha = CDbl(GridView2.FocusedRowHandle)

                    'Limpa as Variaveis do módulo de funções gerais
                    FrmNullo()

                End If

            Else

                If MsgBox("Desmarcar todos os níveis ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then

                    Retorno = False

                    Exit Function

                Else

                    'Guarda a linha focada do GridView2
                    FocusLinha = CDbl(GridView2.FocusedRowHandle)

                    'Limpa as Variaveis do módulo de funções gerais
                    FrmNullo()

                End If

            End If

            'Verifica se existe linha selecionada
            If FocusLinha < 0 Then

                Retorno = False

                Exit Function

            End If

            CtrlG2 = 0

            NomeModulo = GridView2.GetRowCellDisplayText(CInt(FocusLinha), "Tela")

            'Atribui o valor a todos os níveis de acesso
            For CtrlG2 = 0 To GridView1.DataRowCount - 1

                GridView1.SetRowCellValue(CtrlG2, "Incluir", CampoValue)
                GridView1.SetRowCellValue(CtrlG2, "Gravar", CampoValue)
                GridView1.SetRowCellValue(CtrlG2, "Excluir", CampoValue)
                GridView1.SetRowCellValue(CtrlG2, "Visualizar", CampoValue)

            Next

            Retorno = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        CampoClique = Retorno

    End Function

#End Region

#Region " Função que Checa Repetido "

    'Função que Valida a Repetismo de Dados no GridView1
    Private Function ValidaRepetido() As Boolean

        ' Grants the focused GridView2 screen unless GridView1 already holds a row with the same
        ' Tela text; Modulo is not compared. A duplicate shows a warning and returns False.
        Dim Retorno As Boolean = False
        Dim CtrlG1 As Integer

        Try

            ' A negative handle means no data row is focused, so there is nothing to insert.
            If GridView2.FocusedRowHandle < 0 Then

                Retorno = False

                Exit Function

            End If

            FocusLinha = CDbl(GridView2.FocusedRowHandle)

            'Limpa as variaveis do módulo de funções gerais
            FrmNullo()

            For CtrlG1 = 0 To GridView1.DataRowCount - 1

                If GridView1.GetRowCellDisplayText(CtrlG1, "Tela") = GridView2.GetRowCellDisplayText(CInt(FocusLinha), "Tela") Then

                    MsgBox("Este nível de acesso já foi selecionado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                    Exit Function

                End If

            Next

            'Verifica a seleção dos itens do grid 2

            If InserirRegistro(True, CInt(FocusLinha)) = False Then

                Retorno = False

                Exit Function

            End If

            'Recarrega o Grid Funcionario
            If FrmGridLoad2() = True Then

                Retorno = True

            Else

                Retorno = False

            End If


        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        ValidaRepetido = Retorno

    End Function

#End Region

#Region "Eventos"

    'Evento que chama toda vez que finaliza a Função de Agrupamento do Grid
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try

            ' Both views are grouped by Modulo (GroupCount 1 with Modulo as the first sort
            ' column), so groups are expanded after each regroup to keep every screen row visible.
            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    'Evento que chama toda vez que finaliza a Função de Agrupamento do Grid
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping

        Try

            GridView1.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    'O evento do Menu Gravar
    Private Sub PbMenuGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click

        Try

            BotaoGravar()

        Catch ex As Exception

        End Try

    End Sub

    'O evento do Menu Excluir
    Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click

        Try

            BotaoExcluir()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Eventos Apertando Teclas no GridView"

    'Evento que chama toda vez o GridView2 capitura o KeyDown
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                'Chama a função que valida repetismo
                ValidaRepetido()
                ' Enter on the available list grants the focused screen, the same as a click.
                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    'Evento que chama toda vez o GridView1 capitura o KeyDown
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        Try

            If e.KeyCode = Keys.Delete Then

                'Exclui o Registro que focal
                BotaoExcluir()
                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Eventos dos Menus "

    'Botão que adiciona todas as telas de uma vez
    Private Sub PbAdicionarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbAdicionarTodos.Click

        Try

            ValidaRepetido2()

        Catch ex As Exception

        End Try

    End Sub

    'Botão que remove todas as telas de uma vez
    Private Sub PbRemoverTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbRemoverTodos.Click

        Try

            ' False shows the confirmation and reloads GridView1 after the delete.
            AllDelete(False)

        Catch ex As Exception

        End Try

    End Sub

    'Botão que marca todos os níveis de uma vez
    Private Sub PbMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMarcarTodos.Click

        Try

            CampoClique(True)

        Catch ex As Exception

        End Try

    End Sub

    'Botão que desmarca todos os níveis de uma vez
    Private Sub PbDesmarcaTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbDesmarcaTodos.Click

        Try

            CampoClique(False)

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
