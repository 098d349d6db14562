''' <summary>
''' Shows the components of a product being issued from the warehouse, lets the user edit each
''' component's quantity in the grid, and writes the changes back to the database. The caller must
''' set CodigoProduto, NomeProduto, QuantidadeSaida and Guid before the form loads, because FrmLoad
''' uses them to fill the grid from Composicoes_Almoxarifado_Select. DataGridUpdate checks the
''' focused row whenever the quantity editor is left and again when the user confirms. Finaliza then
''' checks the grid total, updates each row and reads its stored quantity back. For composite rows
''' not yet processed, it passes that quantity to AtualizaQuantidade, which rescales that
''' component's own components.
''' </summary>
Public Class FRM_Almoxarifado_Ajusta_Composicao

    ' Declaração das variáveis da tela
    Public CodigoProduto As String
    Public NomeProduto As String
    ''' <summary>
    ''' Kept as text and converted with CDbl2 wherever it is compared. It is the upper limit for
    ''' every component quantity and the value written back when an entry is rejected.
    ''' </summary>
    Public QuantidadeSaida As String
    ''' <summary>
    ''' Passed to the select procedure together with the product code and issued quantity.
    ''' </summary>
    Public Guid As String

#Region "Finaliza essa tela"

    ''' <summary>
    ''' The No button is the default, so pressing Enter keeps the form open. The grid is cleared and
    ''' the form closed only on Yes. Any exception is swallowed and the form stays open.
    ''' </summary>
    Private Sub FrmClose()

        Try

            ' Pergunta se encerrar a tela 
            If MsgBox("Encerrar essa tela ?", _
                MsgBoxStyle.Question Or _
                MsgBoxStyle.YesNo Or _
                MsgBoxStyle.DefaultButton2, _
                UsarCLS.paf_nome) = _
                MsgBoxResult.Yes Then

                ' Apaga os dados da tela
                FrmErase()

                ' Fecha a tela 
                Me.Close()
                Exit Sub

            End If
        Catch
            Exit Sub
        End Try

    End Sub

#End Region

#Region "Limpa os dados dos campos"

    ''' <summary>
    ''' Setting DataSource to Nothing drops every grid row. FrmLoad calls this first, so a reload
    ''' never shows the previous rows.
    ''' </summary>
    Public Sub FrmErase()

        Try

            ' Limpa os campos
            PbNomeProduto.Text = Nullo
            gcComposicoes.DataSource = Nothing

        Catch
            Exit Sub
        End Try

    End Sub

#End Region

#Region "Seleciona o conteúdo do grid"

    ''' <summary>
    ''' Returns True only when a row has focus (a handle of 0 or more) and its "Nome Produto" cell
    ''' is non-blank after Trim. A negative handle means no row is focused. Controle is typed as
    ''' Object, so its members are resolved at run time.
    ''' </summary>
    Private Function FrmSelect(ByVal Controle As Object) As Boolean

        Try

            ' Verifica se tem linhas no grid
            If Controle.FocusedRowHandle < 0 Then
                FrmSelect = False
                Exit Function
            End If

            ' Verifica se o campo NOME está preenchido
            If Trim(Controle.GetRowCellDisplayText(Controle.FocusedRowHandle, _
                "Nome Produto")) <> "" Then
                FrmSelect = True
            Else
                FrmSelect = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "Carga inicial dos objetos na tela"

    ''' <summary>
    ''' If loading fails, the form closes itself during Load and is never used.
    ''' </summary>
    Private Sub FRM_Almoxarifado_Ajusta_Composicao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Busca os dados
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when GridLoadModulo reports failure. When an exception occurs, it shows the
    ''' message and returns the default value False.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        Try

            ' Limpa os campos
            FrmErase()

            ' Adiciona o nome do produto
            PbNomeProduto.Text = NomeProduto

            ' Executa a Instrução no SQL
            If GridLoadModulo(UsarCLS.ConexaoDadosLocal, _
                    gcComposicoes, _
                    "Execute Composicoes_Almoxarifado_Select " & _
                    crtNumero(CodigoProduto) & "," & _
                    crtNumero(QuantidadeSaida) & "," & _
                    crtTexto(Guid), _
                    False) = False Then
                FrmLoad = False
                Exit Function
            End If

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "Finaliza essa tela"

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click

        Try

            ' Finaliza a tela 
            FrmClose()
            Exit Sub

        Catch
            Exit Sub
        End Try

    End Sub

#End Region

#Region "Finaliza a venda e grava os dados"

    ''' <summary>
    ''' Every row must pass before the form closes. A failure on a later row leaves the earlier rows
    ''' already written, because each row is sent as a separate statement.
    ''' </summary>
    Private Function Finaliza() As Boolean

        Dim Quantidade As Double, Texto As String, Indice As Integer

        Try

            ' Grava os dados do grid no banco
            If DataGridUpdate() = False Then
                Exit Function
            End If

            ' Verifica o total das composições
            For Indice = 0 To GridView1.DataRowCount - 1
                Quantidade = Quantidade + CDbl2(GridView1.GetRowCellDisplayText(Indice, "Quantidade"))
            Next

            If Quantidade <= 0 Then
                MsgBox("As composições não podem ser zeradas totalmente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If


            ' Grava as quantidades das composições
            For Indice = 0 To GridView1.DataRowCount - 1

                ' One update per grid row, keyed by the parent product code, the row's product
                ' code and the row's Guid.
                Texto = "Execute Composicoes_Almoxarifado_Update " & _
                    crtNumero(CodigoProduto) & "," & _
                    crtNumero(GridView1.GetRowCellDisplayText(Indice, "Quantidade")) & "," & _
                    crtNumero(GridView1.GetRowCellDisplayText(Indice, "Código Produto")) & "," & _
                    crtTexto(GridView1.GetRowCellDisplayText(Indice, "Guid"))

                ' Executa a Instrução no SQL
                If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDadosLocal, Texto, False) = False Then
                    Finaliza = False
                    Exit Function
                End If

                ' Reads back the quantity now stored for this row, so the cascade below works from
                ' the table's value rather than from the grid text.
                Texto = "SELECT " & _
                        "     [Quantidade] " & _
                        "FROM " & vbTab & _
                        "     [Almoxarifado Composições]" & _
                        "WHERE" & _
                        "     [Código Composto] = " & crtNumero(CodigoProduto) & " And " & _
                        "     [Código Produto] = " & crtNumero(GridView1.GetRowCellDisplayText(Indice, "Código Produto")) & " AND " & _
                        "     [Guid] = " & crtTexto(GridView1.GetRowCellDisplayText(Indice, "Guid"))

                If UsarCLS.CampoOptional(UsarCLS.ConexaoDadosLocal, _
                                    Texto, _
                                    False, _
                                    True, _
                                    "Quantidade") = False Then
                    Finaliza = False
                    Exit Function
                End If

                ' Only rows flagged Composto that are not yet Processado cascade. The row's own
                ' product code becomes the parent code, and UsarCLS.Retorno1 supplies the new
                ' quantity.
                If GridView1.GetRowCellValue(Indice, "Composto") = True And GridView1.GetRowCellValue(Indice, "Processado") = False Then
                    If AtualizaQuantidade(GridView1.GetRowCellDisplayText(Indice, "Código Produto"), CDbl2(UsarCLS.Retorno1), GridView1.GetRowCellDisplayText(Indice, "Guid")) = False Then
                        Finaliza = False
                        Exit Function
                    End If
                End If

            Next

            ' Fecha a tela
            Me.Close()

            ' Finalização da função
            Finaliza = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "Itens do Menu"

    Private Sub PbMenuConfirmar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfirmar.Click

        Try
            ' Grava as composições
            Finaliza()
        Catch
            Exit Sub
        End Try

    End Sub

#End Region

#Region "Eventos da linha de Detalhes"

    ''' <summary>
    ''' Validates the focused row each time the quantity editor loses focus, so a bad value is
    ''' corrected before the user moves on.
    ''' </summary>
    Private Sub RepositoryQuantidade_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryQuantidade.Leave

        Try
            ' Atualiza os dados do grid
            DataGridUpdate()

        Catch
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' PostEditor and UpdateCurrentRow push the typed value into the row before it is read. Only
    ''' the focused row is checked. For example, with QuantidadeSaida "5", typing 7 or -1 shows a
    ''' message, resets the cell to 5 and returns False.
    ''' </summary>
    Private Function DataGridUpdate() As Boolean

        Try

            ' Salva os dados na grade
            GridView1.PostEditor()

            ' Atualiza a linha corrente
            GridView1.UpdateCurrentRow()

            ' Verifica se o valor está acima do que realmente existe
            If CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) > CDbl2(QuantidadeSaida) Then
                MsgBox("A quantidade das composições não podem ser maiores que a quantidade de saída !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", crtNumero(QuantidadeSaida))
                Exit Function
            End If

            ' Verifica se o valor está negativo
            If CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) < CDbl2(0) Then
                MsgBox("A quantidade das composições não podem ser negativas !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", crtNumero(QuantidadeSaida))
                Exit Function
            End If

            DataGridUpdate = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "Função para atualizar a Quantidade nas composições relacionadas a esse código"

    ''' <summary>
    ''' Looks up the components of CodigoComposto for the configured store by joining Composições
    ''' with Estoque on ConexaoDados. It then writes each one through ConexaoDadosLocal. When the
    ''' lookup returns no rows, nothing is updated and the function returns True.
    ''' </summary>
    Function AtualizaQuantidade(ByVal CodigoComposto As Integer, ByVal Quantidade As String, ByVal GUID As String) As Boolean

        Dim Texto As String, Tabela As DataSet, RowPosition As Integer

        Try

            ' Instrução SQL
            Texto = "SELECT " & _
                    "     C.[Código Composto], " & _
                    "     C.[Código Composição], " & _
                    "     E.[Nome Produto], " & _
                    "     E.[Produto Composto], " & _
                    "     E.[Processado], " & _
                    "     C.[Quantidade] " & _
                    "FROM" & _
                    "     [Composições] C " & _
                    "INNER JOIN [Estoque] E ON " & _
                    "     C.[Código Composição] = E.[Código Produto] AND C.[Loja] = E.[Loja] " & _
                    "WHERE " & _
                    "     C.[Código Composto] = " & crtNumero(CodigoComposto) & " AND " & _
                    "     C.[Loja] = " & crtNumero(UsarCLS.ConfigLoja)

            ' Podemos instanciar e usar a tabela
            Tabela = New DataSet

            ' Preenchemos a tabela com os dados
            Tabela = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Texto, UsarCLS.TemWEB)

            ' Verifica se existe algum registro na tabela
            If Tabela.Tables(0).Rows.Count > 0 Then

                ' Laço de leitura
                For RowPosition = 0 To Tabela.Tables(0).Rows.Count - 1

                    ' Instrução do SQL
                    Texto = "UPDATE " & _
                        "    [Almoxarifado Composições]" & _
                        "SET" & vbTab & _
                        "    [Quantidade Saída] = " & crtNumero(Quantidade) & ", " & _
                        "    [Quantidade] = [Composição] * " & crtNumero(Quantidade) & ", " & _
                        "    [Valor] = [Preço] * " & crtNumero(Quantidade) & Space(1) & _
                        "WHERE " & _
                        "    [Código Composto] = " & crtNumero(CodigoComposto) & " AND " & _
                        "    [Código Produto] = " & crtNumero(Tabela.Tables(0).Rows(RowPosition).Item("Código Composição")) & " AND " & _
                        "    [GUID Composto] = " & crtTexto(GUID)

                    ' Executa a Instrução no SQL
                    If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDadosLocal, Texto, False) = False Then
                        ' A failed statement stops the loop, leaving the components already
                        ' processed updated.
                        AtualizaQuantidade = False
                        Exit Function
                    End If

                Next

            End If

            ' Limpa os dados da Tabela
            If Not Tabela Is Nothing Then Tabela.Dispose()

            AtualizaQuantidade = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Commits the edit on every key press in the grid, so values read later by other handlers
    ''' match what is on screen.
    ''' </summary>
    Private Sub gcComposicoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcComposicoes.KeyDown

        Try
            ' Salva os dados na grade
            GridView1.PostEditor()

            ' Atualiza a linha corrente
            GridView1.UpdateCurrentRow()

        Catch
            Exit Sub
        End Try

    End Sub

    Private Sub FRM_Almoxarifado_Ajusta_Composicao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Escape goes through the same Yes/No confirmation as the Fim button.
            If e.KeyCode = Keys.Escape Then
                ' Finaliza a tela 
                FrmClose()
                ' Leaving Handled False lets the key continue through normal processing after the
                ' prompt.
                e.Handled = False
                Exit Sub
            End If

        Catch
            Exit Sub
        End Try

    End Sub

End Class
