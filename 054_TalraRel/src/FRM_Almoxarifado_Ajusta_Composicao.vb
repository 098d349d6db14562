' Lets the user adjust the quantity of each component of a composite product being issued from the
' warehouse, then writes those quantities back. The caller fills the four public fields before
' showing the form. On load they feed the select procedure that fills the grid, and the same
' fields are used again on confirm. Quantity edits are checked against the exit quantity whenever
' the cell editor is left or confirm is pressed. Confirm rejects an all-zero total and runs the
' update procedure for each row. Before closing, it rescales the components of any row that is
' itself a composite not yet processed, through AtualizaQuantidade.
Imports ClassesDraveDex
Imports ClassesDraveDex.BancoDados.Util

Public Class FRM_Almoxarifado_Ajusta_Composicao
    ''' <summary>
    ''' Set by the caller before the form is shown. QuantidadeSaida is kept as text and converted
    ''' with CDbl2 or crtNumero wherever it is compared or sent to SQL. Guid selects the composition
    ''' rows that are loaded and updated.
    ''' </summary>
    Public CodigoProduto As String
    Public NomeProduto As String
    Public QuantidadeSaida As String
    Public Guid As String
#Region " Responsável por encerrar o formulário "
    Private Sub FrmClose()
        Try
            ' The default button is No, so pressing Enter alone does not close the form. On Yes
            ' the label and grid are cleared before closing.
            If MsgBox("Encerrar essa tela ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                FrmErase()
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Responsável por limpar a tela "
    Public Sub FrmErase()
        Try
            PbNomeProduto.Text = Nullo
            ' Dropping the data source empties the grid, so rows from an earlier load do not stay
            ' visible.
            gcComposicoes.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Rotinas de Carregamento do Form "
    Private Sub FRM_Almoxarifado_Ajusta_Composicao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Configuração do Menu Superior
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
            ' A False result from FrmLoad, for example when the grid query fails, closes the form
            ' at once and the user never sees the grid.
            If FrmLoad() = False Then
                Me.Close()
            Else
                'Ok
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            FrmErase()

            PbNomeProduto.Text = NomeProduto

            'Carrega o grid de composições
            If GridLoadModulo(Configuracoes.Config.ConexaoMDB, gcComposicoes, "Execute Composicoes_Almoxarifado_Select " & crtNumero(Me.CodigoProduto) & "," & crtNumero(Me.QuantidadeSaida) & "," & crtTexto(Me.Guid), False) = False Then
                FrmLoad = False
                Exit Function
            Else
                'OK
            End If

            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

#Region " Rotina que inclui os dados nas tabelas do banco de dados "
    Private Function Finaliza() As Boolean
        Finaliza = False
        Try
            ' Validates and commits the focused row first. If its quantity is out of range,
            ' nothing is saved and the form stays open.
            If DataGridUpdate() Then

                'VERIFICA SE A QUANTIDADE ZEROU
                Dim VerificaQuantidade As Double = Nothing
                Dim ContLinhas As Integer = Nothing
                ' Sums the displayed quantity of every row. For example, rows of 0 and 0 total 0
                ' and are rejected, while rows of 0 and 2 total 2 and pass, so single rows may
                ' still be zero.
                For ContLinhas = 0 To GridView1.DataRowCount - 1
                    'CALCULA O VALOR TOTAL
                    VerificaQuantidade += CDbl2(GridView1.GetRowCellDisplayText(ContLinhas, "Quantidade"))
                Next
                If VerificaQuantidade <= 0 Then
                    MsgBox("As composições não podem ser zeradas totalmente !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                'ATUALIZA OS DADOS CONFORME O GRID
                Dim Sql As String = Nothing
                For ContLinhas = 0 To GridView1.DataRowCount - 1

                    'ATUALIZA
                    Sql = "Execute Composicoes_Almoxarifado_Update " & crtNumero(Me.CodigoProduto) & "," & crtNumero(GridView1.GetRowCellDisplayText(ContLinhas, "Quantidade")) & "," & crtNumero(GridView1.GetRowCellDisplayText(ContLinhas, "Código Produto")) & "," & crtTexto(GridView1.GetRowCellDisplayText(ContLinhas, "Guid"))
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoMDB, Sql, False, True, False) = False Then
                        Finaliza = False
                        Exit Function
                    End If

                    '-------------------------------------------------------------------------------------------------------------------------------------------------
                    If GridView1.GetRowCellValue(ContLinhas, "Composto") = True And _
                    GridView1.GetRowCellValue(ContLinhas, "Processado") = False Then

                        'SELECT
                        Sql = "SELECT "
                        ' Only rows flagged Composto and not yet Processado reach this query. It
                        ' reads the Quantidade stored for this composite, component and Guid, so
                        ' the component's own composition can be rescaled from it.
                        Sql = Sql & "     [Quantidade] "
                        Sql = Sql & "FROM 	"
                        Sql = Sql & "     [Almoxarifado Composições]"
                        Sql = Sql & "WHERE"
                        Sql = Sql & "     [Código Composto] = " & crtNumero(Me.CodigoProduto) & " And "
                        Sql = Sql & "     [Código Produto] = " & crtNumero(GridView1.GetRowCellDisplayText(ContLinhas, "Código Produto")) & " AND "
                        Sql = Sql & "     [Guid] = " & crtTexto(GridView1.GetRowCellDisplayText(ContLinhas, "Guid"))
                        ' The value read is taken from ComCLS.Retorno1 on the next call and
                        ' converted with CDbl2. A False result aborts the confirmation.
                        If ComCLS.CampoOptional(Configuracoes.Config.ConexaoMDB, Sql, False, True, "Quantidade") = False Then
                            Finaliza = False
                            Exit Function
                        End If

                        'ATUALIZA A QUANTIDADE
                        If AtualizaQuantidade(GridView1.GetRowCellDisplayText(ContLinhas, "Código Produto"), CDbl2(ComCLS.Retorno1), GridView1.GetRowCellDisplayText(ContLinhas, "Guid")) = False Then
                            Finaliza = False
                            Exit Function
                        End If

                    End If
                    '-------------------------------------------------------------------------------------------------------------------------------------------------

                Next

                'FECHA A TELA
                Me.Close()

                'ok
                Finaliza = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region " Validar Quantidade "
    ''' <summary>
    ''' Runs the same validation when the quantity editor loses focus, so an out-of-range value is
    ''' corrected before the user moves on. The result is ignored here.
    ''' </summary>
    Private Sub RepositoryQuantidade_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryQuantidade.Leave
        Try
            Call DataGridUpdate()
        Catch ex As Exception
        End Try
    End Sub

    Private Function DataGridUpdate() As Boolean
        DataGridUpdate = False
        Try
            ' Posting the editor and committing the row first makes the display text read below
            ' reflect what was just typed.
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()
            ' Only the focused row is checked. For example, with QuantidadeSaida 5, typing 7 shows
            ' the message, resets the cell to 5 and returns False.
            If CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) > CDbl2(QuantidadeSaida) Then
                MsgBox("A quantidade das composições não podem ser maiores que a quantidade de saída !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", crtNumero(QuantidadeSaida))
                Exit Function
            ElseIf CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) < CDbl2(0) Then
                MsgBox("A quantidade das composições não podem ser negativas !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", crtNumero(QuantidadeSaida))
                Exit Function
            End If
            DataGridUpdate = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region " Atualiza a quantidade "
    ''' <summary>
    ''' Rescales every composition row of the given composite and Guid by the new quantity. For
    ''' example, Composição 2 and Preço 1.5 with a quantity of 3 give Quantidade Saída 3, Quantidade
    ''' 6 and Valor 4.5. Unlike the other statements in this form, it runs on ConexaoDadosLocal.
    ''' </summary>
    Public Function AtualizaQuantidade(ByVal CodigoComposto As Integer, ByVal Quantidade As String, ByVal GUID As String) As Boolean
        AtualizaQuantidade = False
        Try
            Dim Sql As String = Nothing
            Sql = "UPDATE "
            Sql = Sql & "    [Almoxarifado Composições]"
            Sql = Sql & "SET	"
            Sql = Sql & "    [Quantidade Saída] = " & crtNumero(Quantidade) & ", "
            Sql = Sql & "    [Quantidade] = [Composição] * " & crtNumero(Quantidade) & ", "
            Sql = Sql & "    [Valor] = [Preço] * " & crtNumero(Quantidade) & Space(1)
            Sql = Sql & "WHERE "
            Sql = Sql & "    [Código Composto] = " & crtNumero(CodigoComposto) & " AND "
            Sql = Sql & "    [GUID Composto] = " & crtTexto(GUID)
            ' When the execution fails, the method returns False without showing a message of its
            ' own.
            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, Sql, False, True, False) = False Then Exit Function

            'ok
            AtualizaQuantidade = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region " Controle de teclado do grid de composições "
    '------------------------------------------------------------------
    'KEYDOWN
    Private Sub gcComposicoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcComposicoes.KeyDown
        Try
            'Update
            GridView1.PostEditor()
            ' Committing on each key press keeps the grid's values current for the display-text
            ' reads in DataGridUpdate and Finaliza.
            GridView1.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
#End Region

#Region " Controles do Teclado do Form "
    '------------------------------------------------------------------
    'Keydown
    Private Sub FRM_Almoxarifado_Ajusta_Composicao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape goes through the same confirmation as the Fim button.
            If e.KeyCode = Keys.Escape Then
                Call FrmClose()                 'Encerra Form
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
#End Region

#Region " Controle de botões "

    '-------------------------------------------------------------------------------------------
    'Botão Fim
    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call FrmClose()
        Catch ex As Exception
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------
    'CONFIRMAR
    Private Sub btnMenuConfirmar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfirmar.ItemClick
        Try
            ' Finaliza closes the form itself on success, and its result is not used here.
            Call Finaliza()
        Catch ex As Exception
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------

#End Region

End Class
