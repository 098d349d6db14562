' Maintains group and subgroup records on a DevExpress form: a grid row's code is loaded into the
' editors through stored procedures, and the edited values are validated before being inserted,
' updated or deleted. Grid navigation and deletion store the current row handle in arzRow, and
' SelecionaRegistro then reloads the editors from it. ComGravacao marks insert mode and blocks
' closing while it is on. TextoOriginal and OrdemOriginal keep the values as loaded. After a
' change, desktop mode reloads the grid with PreencheGrade, while web mode (Config.TemWEB) empties
' the grid and waits for a new filter.
#Region " Imports "

Imports System.IO
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraGrid.Views.Base

#End Region

Partial Public Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Propriedades"

#End Region

#Region "Funcoes e Sub"

    ',,,Seleciona Ficha
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean

        ' The wait cursor is put back in the Finally block, so it is restored on success, on error
        ' and on early return alike.
        Cursor.Current = Cursors.WaitCursor

        Try

            ' Clearing first means fields that come back null keep the FrmClear defaults, and the
            ' image from the previous record is disposed.
            FrmClear()

            Dim ComandoSelecao As String

            ' The GUID variant sends the code quoted as text, the other sends it as a number; both
            ' add the store from ClasseFuncoesGerais.ConfigLoja.
            If TemGUID Then

                ComandoSelecao = "Execute Grupo_Subgrupo_Seleciona_Registro_GUID " & FuncoesDados.crtTexto(Codigo) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja)

            Else

                ComandoSelecao = "Execute Grupo_Subgrupo_Seleciona_Registro " & FuncoesDados.crtNumero(Codigo) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja)

            End If

            Dim ds As New DataSet

            ds = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, ComandoSelecao, Config.TemWEB, True)

            ' Each pass reads Rows(0), so several rows just write the same values again. With zero
            ' rows the body is skipped, the form keeps the FrmClear defaults, and True is still
            ' returned.
            For d As Integer = 0 To (ds.Tables(0).Rows.Count - 1)

                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Operador"))
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' A stored date of 01/01/1900 is shown as an empty field instead of a real
                    ' date.
                    If ds.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' The short date string is cut to its first 11 characters and trimmed,
                        ' which keeps only the date part.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(ds.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Código")) Then
                    lblCodigo.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Código"))
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Descrição")) Then
                    txtDescricao.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Descrição"))
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Ordem")) Then
                    txtOrdem.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Ordem"))
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Exibir na venda")) Then
                    chkExibir.Checked = ds.Tables(0).Rows(0).Item("Exibir na venda")
                End If


                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Pedido Completo")) Then
                    chkPedidoCompleto.Checked = ds.Tables(0).Rows(0).Item("Pedido Completo")
                End If

                ' A null phase clears the combo selection by setting an empty value.
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("CodigoFase")) Then
                    cbFase.SelectedValue = ds.Tables(0).Rows(0).Item("CodigoFase")
                Else
                    cbFase.SelectedValue = ""

                End If

                ' Only the exact text "GRUPO" checks the group box; any other non-null value
                ' checks subgroup. A null leaves both boxes as they were, because FrmClear does
                ' not reset them.
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Grupo")) Then
                    If ds.Tables(0).Rows(0).Item("Grupo") = "GRUPO" Then
                        chkGrupo.Checked = True
                        chkSubgrupo.Checked = False
                    Else
                        chkGrupo.Checked = False
                        chkSubgrupo.Checked = True
                    End If
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Código")) Then

                    ' The picture file is looked up by the record's description under a fixed
                    ' images folder, with a .jpg extension.
                    Dim img As New FileInfo("c:\ms\dravedex\imagens\" & ds.Tables(0).Rows(0).Item("Descrição") & ".jpg")

                    ' The old image is kept aside and disposed only after the button holds its
                    ' replacement or Nothing.
                    Dim imgAnterior As Image = Me.btnTouch.Image
                    If img.Exists And chkExibir.Checked = True Then
                        ' Copying into a new Bitmap inside Using lets the file be released when
                        ' the Using ends; an image from Image.FromFile keeps its file locked while
                        ' alive.
                        Using imgArquivo As Image = Image.FromFile("c:\ms\dravedex\imagens\" & ds.Tables(0).Rows(0).Item("Descrição") & ".jpg")
                            Me.btnTouch.Image = New Bitmap(imgArquivo)
                        End Using
                    Else
                        Me.btnTouch.Image = Nothing
                    End If
                    If imgAnterior IsNot Nothing Then imgAnterior.Dispose()

                End If

                ' The button caption mirrors the description only when the record is shown in the
                ' sale screen.
                If chkExibir.Checked Then
                    btnTouch.Text = txtDescricao.Text
                Else
                    btnTouch.Text = ""
                End If

                ' These values are the baseline of the loaded record; BotaoExcluir passes
                ' TextoOriginal to ValidaUsado to check whether products still use it.
                TextoOriginal = txtDescricao.Text
                OrdemOriginal = txtOrdem.Text

            Next

            Return True


        Catch ex As Exception
            ' After an error the message is shown and the function ends with its default value,
            ' False.
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try


    End Function

    ',,,Limpar os campos do formulário
    Private Sub FrmClear()

        Try

            ' A cleared form is credited to the logged-in user rather than left blank.
            txtOperador.Text = Config.ConfigUsuarioNome

            EmBranco(txtDataAtualizacao)
            EmBranco(btnTouch)
            ' The image is detached from the button before it is disposed, so the control never
            ' paints a disposed image.
            Dim imgAtual As Image = btnTouch.Image
            btnTouch.Image = Nothing
            If imgAtual IsNot Nothing Then imgAtual.Dispose()
            EmBranco(lblCodigo)
            EmBranco(txtOrdem)
            EmBranco(txtDescricao)

            ' New records default to being shown in the sale screen and to not requiring a
            ' complete order.
            chkExibir.Checked = True
            chkPedidoCompleto.Checked = False

            ' Emptying the baselines keeps a cleared form from being checked against the previous
            ' record's description.
            TextoOriginal = ""
            OrdemOriginal = ""

            cbFase.SelectedValue = ""


        Catch ex As Exception
        End Try

    End Sub

    ',,,Validação Campos
    Private Function ValidaCampos() As Boolean

        Try


            ' The checks run in order and the first failure shows a message, focuses the offending
            ' control and returns False. Exactly one of Grupo and Subgrupo must be checked, and
            ' Pedido Completo is allowed only for a group.
            If SeVazio(txtDescricao.Text) Then
                MsgBox("Formato inválido: Descrição em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDescricao, False)
                Return False
            ElseIf chkGrupo.Checked = False And chkSubgrupo.Checked = False Then
                MsgBox("Formato inválido: Grupo e Subgrupo não podem ficar desmarcados simultaneamente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(chkGrupo, False)
                Return False
            ElseIf chkGrupo.Checked And chkSubgrupo.Checked Then
                MsgBox("Formato inválido: Grupo e Subgrupo não podem ficar marcados simultaneamente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(chkGrupo, False)
                Return False
            ElseIf chkSubgrupo.Checked And chkPedidoCompleto.Checked Then
                MsgBox("Pedido completo somente deve ser marcado para GRUPO !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(chkPedidoCompleto, False)
                Return False

            Else

                ' An empty order is written back to the field as "0", so the form itself changes
                ' before CadastraRegistro or UpdateRegistro reads it.
                If SeVazio(txtOrdem.Text) Then
                    txtOrdem.Text = "0"

                End If

                Return True

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ',,,Insere Registro
    Private Function BotaoInserir() As Boolean

        Try

            'Começando a Edição de um Novo Registro 
            If ComGravacao = False Then

                ' The first click only enters insert mode; validation and saving happen on the
                ' next click, when ComGravacao is already set.
                ComeçaGravação(False)

            Else


                'Valida os campos No preenchimento 
                If Not ValidaCampos() Then Return False

                ' FrmEvento runs only after CadastraRegistro reports success; a failed insert
                ' returns False and stays in insert mode.
                If CadastraRegistro() Then
                    FrmEvento()
                Else
                    Return False
                End If

                ' Yes clears the form and stays in insert mode for another record; No ends insert
                ' mode and skips the grid refresh below.
                If MsgBox("Deseja cadastrar mais fichas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then

                    FrmClear()

                Else

                    FinalizaGravacao()

                    LimpaeFoco(txtBuscaRapida, False)
                    Exit Function

                End If

                'Recarrega a Grid se a Aplicação não for WEB !
                If Not Config.TemWEB Then

                    'Recarrega a Grid
                    PreencheGrade()

                    ' This is reached only after answering Yes, so the grid is refreshed while the
                    ' form waits for the next new record.
                    LimpaeFoco(chkGrupo, False)

                    Exit Function

                Else

                    ' In web mode the grid is emptied instead of reloaded; it is filled again only
                    ' by a new filter.
                    GridControl2.DataSource = Nothing

                    LimpaeFoco(chkGrupo, False)

                    Exit Function

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ',,,Cancela Inserção
    Private Sub BotaoCancela()

        Try

            ' Insert mode ends first, so the form is enabled and cleared before the selected grid
            ' row is loaded again.
            ComGravacao = False

            FrmEnabled()

            FrmClear()

            ' The row count is used as a Boolean, so any nonzero count counts as true; the first
            ' selected row handle then picks the record to reload.
            If GridView2.RowCount Then

                arzRow = GridView2.GetSelectedRows(0)

                SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow, "Código"), False)

            End If

            LimpaeFoco(txtBuscaRapida, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ',,,Grava as Edições de um registro
    Private Function BotaoGravar() As Boolean

        ' Checks run in order: a record must be loaded, arzUpdate must allow changes, the fields
        ' must validate and the user must confirm; only then does UpdateRegistro run.
        Try

            'Validando as Tarefas de Gravação
            If lblCodigo.Text = "" Then

                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function

            End If

            If Not arzUpdate Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            'Valida os campos No preenchimento 
            If Not ValidaCampos() Then
                Return False
            End If

            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Return False

            If Not UpdateRegistro() Then Return False

            'Recarrega a Grid se a Aplicação não for WEB !
            If Not Config.TemWEB Then

                'Recarrega a Grid
                PreencheGrade()

                LimpaeFoco(txtBuscaRapida, False)

                Exit Function

            Else

                ' In web mode the form and grid are both emptied after saving, since the grid is
                ' not reloaded.
                FrmClear()

                GridControl2.DataSource = Nothing

                LimpaeFoco(txtBuscaRapida, False)

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ',,,Excluir Registro
    Private Function BotaoExcluir() As Boolean

        Dim ref As String

        Try

            'Validando as Tarefas de Gravação
            If lblCodigo.Text = "" Then

                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function

            End If

            If Not arzDelete Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If MsgBox("Excluir registro ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            'NÃO POSSO EXCLUIR O REGISTRO QUE ESTIVER SENDO USADO POR CADASTROS FILHO... CADASTRO DE PRODUTOS...

            If ValidaUsado(TextoOriginal, "Estoque") Then
                ' The refusal text depends only on chkGrupo; a record used by products is never
                ' sent to the delete procedure.
                If chkGrupo.Checked Then
                    MsgBox("Este grupo esta sendo usado no cadastro de produtos e não pode ser excluído !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Else
                    MsgBox("Este subgrupo esta sendo usado no cadastro de produtos e não pode ser excluído !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
                Exit Function
            End If

            ' The delete takes the code shown in lblCodigo and the current store; on failure the
            ' form is left as it was.
            If Not FuncoesDados.ComCLS.DeletaRegistro(Config.ConexaoDados, "Execute Grupo_Subgrupo_Delete_Registro " & FuncoesDados.crtNumero(lblCodigo.Text) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) Then
                Return False

            Else

                If Config.TemWEB Then
                    'Atualiza o Grid se For WEB
                    GridControl2.DataSource = Nothing

                    FrmClear()

                    LimpaeFoco(txtBuscaRapida, False)
                    Return True

                ElseIf Not PreencheGrade() Then
                    Return False
                End If

                'Verificando o próximo código da lista para carregar
                If GridView2.RowCount = 0 Then

                    FrmClear()

                    LimpaeFoco(txtBuscaRapida, False)

                    Return True

                Else
                    ' After the reload, the old handle in arzRow now points to the row that
                    ' followed the deleted one, which becomes the next record shown.
                    ref = GridView2.GetRowCellDisplayText(arzRow, "Código")
                End If

                ' An empty code means the deleted row was the last one. With 5 rows and row 4
                ' deleted, the reload has 4 rows, handle 4 is empty, and arzRow becomes 3, the new
                ' last row.
                If SeVazio(ref) Then
                    'Seleciona Novamente o Registro de Referência
                    arzRow = GridView2.RowCount - 1

                    'Inclui Referência
                    ref = GridView2.GetRowCellDisplayText(arzRow, "Código")

                    GridView2.FocusedRowHandle = arzRow

                End If

                SelecionaRegistro(ref, False)

                LimpaeFoco(txtBuscaRapida, False)


                Return True

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ',,,Fecha a Tela
    Private Sub FrmClose()

        Try

            ' Closing is refused while a new record is being inserted; otherwise the user must
            ' confirm.
            If ComGravacao = False Then
                If MsgBox("Deseja encerrar a tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ',,,Próximo Registro da GRID
    Private Function ProximoRegistro() As Boolean

        Dim ref As String

        Try

            'Verifica se tem linha na grid
            If GridView2.RowCount = 0 Then
                Return False
            End If

            'se já for o último registro da grid
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                Return False
            End If

            arzRow = GridView2.GetSelectedRows(0)

            'Inclui Referência
            ref = GridView2.GetRowCellDisplayText(arzRow + 1, "Código")

            ' An empty code stops the move without loading anything or changing focus.
            If ref = "" Then
                Return False
            End If

            SelecionaRegistro(ref, False)

            ' Focus moves only after the record has been loaded into the editors.
            GridView2.FocusedRowHandle = arzRow + 1

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ',,,Registro Anterior da GRID
    Private Function AnteriorRegistro() As Boolean

        Try

            If GridView2.RowCount = 0 Then
                Return False
            End If

            ' Handle 0 is the first row, so there is no earlier record to load.
            If GridView2.GetSelectedRows(0) = 0 Then
                Return False
            End If

            arzRow = GridView2.GetSelectedRows(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow - 1, "Código"), False)

            GridView2.FocusedRowHandle = arzRow - 1

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ',,,Seleciona a Linha Atual
    Private Function SelecionaLinha() As Boolean
        Try

            arzRow = GridView2.FocusedRowHandle

            ' A negative handle means no data row has focus, so nothing is loaded.
            If arzRow < 0 Then
                Return False
            End If

            ' The display text is turned into an Integer, so a non-numeric code throws and the
            ' Catch shows it. The number is then passed back as text to SelecionaRegistro.
            Dim NovoCodigo As Integer = GridView2.GetRowCellDisplayText(arzRow, "Código")

            SelecionaRegistro(NovoCodigo, False)

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ',,,Pressionamento da tecla ENTER - FiltraGrade
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try

            ' Only Enter starts the filter, and any exception from it is swallowed silently.
            If e.KeyCode = Keys.Enter Then FiltraGrade()


        Catch ex As Exception
        End Try

    End Sub

    ',,,Btn Restaurar Filtro
    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        Try

            ' The search text is cleared before the full list reloads, so the box matches the
            ' unfiltered grid.
            EmBranco(txtBuscaRapida)

            If Not PreencheGrade() Then MsgBox("Erro no carregamento da lista, tente novamente !", MsgBoxStyle.Critical, Config.paf_nome) : Exit Sub

            LimpaeFoco(txtBuscaRapida, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ',,,Filtra a Grde Rapidamente
    Private Function FiltraGrade() As Boolean

        Try

            If SeVazio(txtBuscaRapida.Text) Then

                MsgBox("Use algum critério !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Return False

            End If

            ' In web mode the search needs at least 3 characters; desktop mode accepts any
            ' non-empty text.
            If Config.TemWEB And txtBuscaRapida.Text.Length < 3 Then
                MsgBox("Só serão aceitos acima de 2 caracteres !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Return False
            End If


            ' Only choices 0 and 1 query the database. The combo text is passed as the search
            ' column and the term is wrapped in % for a contains match. Any other choice leaves
            ' the grid as it was but still reports an empty result.
            Select Case cBoxPesquisa.SelectedIndex

                Case 0, 1

                    If Not FuncoesDados.GridLoadModulo(Config.ConexaoDados, GridControl2, "Execute Grupo_Subgrupo_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%") & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) Then
                        Return False
                    End If


            End Select


            ' An empty result is reported but still returns True, because the query itself
            ' succeeded.
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ',,, Filtrar
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            ' Errors inside FiltraGrade already show a message there; this handler adds nothing
            ' and swallows anything else.
            FiltraGrade()

        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
