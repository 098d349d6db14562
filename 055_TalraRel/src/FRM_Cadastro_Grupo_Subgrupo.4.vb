' Drives a Grupo/Subgrupo registration form: it loads one record into the editors through stored
' procedures, checks and saves edits, deletes records and moves through the grid list. Most
' actions end by reloading the grid with PreencheGrade, or, when UsarCLS.TemWEB is set, by
' emptying it. After a delete or cancel, the form reloads the row at arzRow. ComGravacao marks
' insert mode: navigation and closing are held back while it is True. TextoOriginal and
' OrdemOriginal keep the description and order as loaded, and the delete check uses the
' description as it was loaded, not as edited.
Imports System.Data.SqlClient
Imports Controles

Partial Public Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Controles de acesso do momento "
#End Region

#Region " Declaração dos valores do Registro selecionado "
#End Region

#Region " Selecione o registro "
    ''' <summary>
    ''' Loads one record by numeric code, or by GUID when TemGUID is True, always filtered by the
    ''' configured store. The form is cleared first, so an empty result leaves default values and
    ''' still returns True. Fields are read from the first row of the first table, and null columns
    ''' keep their cleared values. On an exception the message is shown and the Boolean default
    ''' False comes back.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            'Limpa as caixas para evitar duplicidade de informação
            FrmClear()

            'Carrega o Registro selecionado
            Dim SQLString As String

            ' The GUID is passed as quoted text; the plain code is passed as a number.
            If TemGUID = True Then
                SQLString = _
                "Execute Grupo_Subgrupo_Seleciona_Registro_GUID " & crtTexto(Codigo) & "," & crtNumero(UsarCLS.ConfigLoja)
            Else
                SQLString = _
                "Execute Grupo_Subgrupo_Seleciona_Registro " & crtNumero(Codigo) & "," & crtNumero(UsarCLS.ConfigLoja)
            End If

            Dim ds As New DataSet()
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQLString, UsarCLS.TemWEB)

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                'Operador
                If Not IsDBNull(ds.Tables(0).Rows(0)("Operador")) Then
                    txtOperador.Text = _
                    Convert.ToString(ds.Tables(0).Rows(0)("Operador"))
                End If
                'Data de Atualização
                If Not IsDBNull(ds.Tables(0).Rows(0)("Data Atualização")) Then
                    ' The placeholder date in this comparison means "never updated" and shows as a
                    ' blank box.
                    If ds.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' The date goes through ToShortDateString, and at most the first 11
                        ' characters are kept, so no time part is shown.
                        txtDataAtualizacao.Text = _
                            Trim(Mid(Convert.ToDateTime(ds.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                'Código
                If Not IsDBNull(ds.Tables(0).Rows(0)("Código")) Then
                    lblCodigo.Text = _
                    Convert.ToString(ds.Tables(0).Rows(0)("Código"))
                End If
                'Descrição
                If Not IsDBNull(ds.Tables(0).Rows(0)("Descrição")) Then
                    txtDescricao.Text = _
                    Convert.ToString(ds.Tables(0).Rows(0)("Descrição"))
                End If
                'Ordem
                If Not IsDBNull(ds.Tables(0).Rows(0)("Ordem")) Then
                    txtOrdem.Text = _
                    Convert.ToString(ds.Tables(0).Rows(0)("Ordem"))
                End If
                'Exibir na venda
                If Not IsDBNull(ds.Tables(0).Rows(0)("Exibir na venda")) Then
                    chkExibir.Checked = _
                    ds.Tables(0).Rows(0)("Exibir na venda")
                End If
                'Pedido Completo
                If Not IsDBNull(ds.Tables(0).Rows(0)("Pedido Completo")) Then
                    chkPedidoCompleto.Checked = _
                    ds.Tables(0).Rows(0)("Pedido Completo")
                End If
                'Grupo/Subgrupo
                If Not IsDBNull(ds.Tables(0).Rows(0)("Grupo")) Then
                    ' Only the exact text GRUPO marks a group; any other non-null value marks a
                    ' subgroup, so just one of the two boxes ends up checked.
                    If ds.Tables(0).Rows(0)("Grupo") = "GRUPO" Then
                        chkGrupo.Checked = True
                        chkSubgrupo.Checked = False
                    Else
                        chkGrupo.Checked = False
                        chkSubgrupo.Checked = True
                    End If
                End If
                ' The picture file is named after the description, so renaming a record in the
                ' database needs a file of the new name for its picture to appear.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Código")) Then
                    'Imagem
                    Dim Arquivo As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & ds.Tables(0).Rows(0)("Descrição") & ".jpg")
                    Dim imgAnterior As Image = Me.PButtonTouch.Image
                    ' A picture is shown only when the file exists and the record is shown in
                    ' sales.
                    If Arquivo.Exists And chkExibir.Checked = True Then
                        ' Image.FromFile keeps the file locked while that image lives, so a Bitmap
                        ' copy is taken and the loaded image is disposed at the end of the Using
                        ' block.
                        Using imgArquivo As Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & ds.Tables(0).Rows(0)("Descrição") & ".jpg")
                            Me.PButtonTouch.Image = New Bitmap(imgArquivo)
                        End Using
                    Else
                        Me.PButtonTouch.Image = Nothing
                    End If
                    ' The old picture is disposed only after the new one is set, so the button
                    ' never holds a disposed image.
                    If imgAnterior IsNot Nothing Then imgAnterior.Dispose()
                End If
                'Descrição
                If chkExibir.Checked = True Then
                    ' The button's caption follows the same rule as its picture: it copies the
                    ' description only when the record is shown in sales.
                    Me.PButtonTouch.Text = txtDescricao.Text
                Else
                    Me.PButtonTouch.Text = ""
                End If

                ' These values are kept for later comparison; BotaoExcluir passes TextoOriginal to
                ' ValidaUsado.
                TextoOriginal = txtDescricao.Text
                OrdemOriginal = txtOrdem.Text

            Next
            Return True
        Catch err As Exception
            MsgBox(err.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function
#End Region

#Region " Limpa todas as caixas do Form - HEAD "
    ''' <summary>
    ''' Resets the editors to new-record defaults: the operator is the logged-in user, the record is
    ''' shown in sales, and Pedido Completo is off. The Grupo and Subgrupo boxes are left as they
    ''' are. Errors are ignored.
    ''' </summary>
    Private Sub FrmClear()
        Try
            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            EmBranco(txtDataAtualizacao)
            EmBranco(PButtonTouch)
            ' The image is taken off the button before it is disposed, so the control never draws
            ' a disposed image.
            Dim imgAtual As Image = PButtonTouch.Image
            PButtonTouch.Image = Nothing
            If imgAtual IsNot Nothing Then imgAtual.Dispose()
            EmBranco(lblCodigo)
            EmBranco(txtOrdem)
            EmBranco(txtDescricao)
            chkExibir.Checked = True
            chkPedidoCompleto.Checked = False

            TextoOriginal = ""
            OrdemOriginal = ""
        Catch erro As Exception
        End Try
    End Sub
#End Region

#Region " Validação da gravação - HEAD "
    ''' <summary>
    ''' Returns True only when every rule passes; each failed rule shows a message, focuses the bad
    ''' control and leaves through Exit Function, which returns False. The rules are: the
    ''' description is not empty, exactly one of Grupo and Subgrupo is checked, and Pedido Completo
    ''' is checked only for a group.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        Try
            If SeVazio(txtDescricao.Text) Then
                MsgBox( _
                "Formato inválido: Descrição em branco !", _
                MsgBoxStyle.Exclamation, _
                UsarCLS.paf_nome)
                LimpaeFoco(txtDescricao, False)
                Exit Function
            End If
            If chkGrupo.Checked = False And chkSubgrupo.Checked = False Then
                MsgBox( _
                "Formato inválido: Grupo e Subgrupo não podem ficar desmarcados simultaneamente !", _
                MsgBoxStyle.Exclamation, _
                UsarCLS.paf_nome)
                LimpaeFoco(chkGrupo, False)
                Exit Function
            End If
            If chkGrupo.Checked = True And chkSubgrupo.Checked = True Then
                MsgBox( _
                "Formato inválido: Grupo e Subgrupo não podem ficar marcados simultaneamente !", _
                MsgBoxStyle.Exclamation, _
                UsarCLS.paf_nome)
                LimpaeFoco(chkGrupo, False)
                Exit Function
            End If
            If chkSubgrupo.Checked = True And chkPedidoCompleto.Checked = True Then
                MsgBox( _
                "Pedido completo somente deve ser marcado para GRUPO !", _
                MsgBoxStyle.Exclamation, _
                UsarCLS.paf_nome)
                LimpaeFoco(chkPedidoCompleto, False)
                Exit Function
            End If
            ' An empty order is saved as 0. This changes the form itself, not just the value
            ' checked.
            If SeVazio(txtOrdem.Text) Then
                txtOrdem.Text = "0"
            End If
            Return True
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Function
#End Region

#Region " Inclusão de Registro no Banco de dados - HEAD "
    ''' <summary>
    ''' The first press with ComGravacao False only starts insert mode through ComeçaGravação. The
    ''' next press checks the fields and saves through CadastraRegistro. If the user answers Yes to
    ''' adding more, the form is cleared and stays in insert mode; No ends insertion through
    ''' FinalizaGravacao.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        Try
            If ComGravacao = False Then
                ComeçaGravação(False)
                Exit Function
            End If
            If ValidaCampos() = False Then
                Return False
            End If
            If CadastraRegistro() = True Then
                FrmEvento()
            Else
                Return False
            End If
            If MsgBox( _
            "Deseja cadastrar mais fichas ?", _
            MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
            UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                FrmClear()
            Else
                FinalizaGravacao()
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            ' In web mode the grid is emptied instead of being reloaded after each insert.
            If UsarCLS.TemWEB = True Then
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtDescricao, False)
                Exit Function
            End If
            PreencheGrade()
            LimpaeFoco(txtDescricao, False)
        Catch erro As Exception
            MsgBox(erro.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function
#End Region

#Region " Cancelamento de gravação no Banco de dados "
    ''' <summary>
    ''' Leaves insert mode and clears the form. If the grid has rows, it reloads the first selected
    ''' row, so the editors show a saved record again.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            ComGravacao = False
            FrmEnabled()
            FrmClear()

            If GridView2.RowCount <> 0 Then
                arzRow = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow, "Código"), False)
            End If
            LimpaeFoco(txtBuscaRapida, False)
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Sub
#End Region

#Region " Bloco de Alterações do Banco de dados - HEAD "
    ''' <summary>
    ''' A save needs a loaded record (a non-empty code label), update permission in arzUpdate, valid
    ''' fields and the user's confirmation, in that order. Only then does UpdateRegistro run. A
    ''' failure at any step stops the save and leaves the grid as it is.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        Try
            If lblCodigo.Text = "" Then
                MsgBox( _
                "Selecione algum registro !", _
                 MsgBoxStyle.Exclamation, _
                 UsarCLS.paf_nome)
                Exit Function
            End If
            If arzUpdate = False Then
                MsgBox( _
                    "Acesso negado !", _
                     MsgBoxStyle.Exclamation, _
                     UsarCLS.paf_nome)
                Exit Function
            End If
            If ValidaCampos() = False Then
                Return False
            End If
            If MsgBox( _
            "Gravar esta ficha ?", _
            MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
            UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return False
            End If
            If UpdateRegistro() = False Then
                Return False
            End If
            ' In web mode the form and the grid are both emptied, and nothing is reloaded.
            If UsarCLS.TemWEB = True Then
                FrmClear()
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            PreencheGrade()
            LimpaeFoco(txtBuscaRapida, False)
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Function
#End Region

#Region " Desativação de Registro "
    ''' <summary>
    ''' A delete needs a loaded record, delete permission in arzDelete and a confirmation.
    ''' DefaultButton2 makes No the default answer. The record is refused if ValidaUsado finds its
    ''' loaded description in use under Estoque; the message then names group or subgroup by the
    ''' checked box.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Try
            If lblCodigo.Text = "" Then
                MsgBox( _
                "Selecione algum registro !", _
                 MsgBoxStyle.Exclamation, _
                 UsarCLS.paf_nome)
                Exit Function
            End If
            If arzDelete = False Then
                MsgBox( _
                    "Acesso negado !", _
                     MsgBoxStyle.Exclamation, _
                     UsarCLS.paf_nome)
                Exit Function
            End If
            If MsgBox( _
            "Excluir registro ?", _
            MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, _
            UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            'Valida se esta sendo usado em outro módulo
            If ValidaUsado(TextoOriginal, "Estoque") = True Then
                If chkGrupo.Checked = True Then
                    MsgBox( _
                    "Este grupo esta sendo usado no cadastro de produtos e não pode ser excluído !", _
                     MsgBoxStyle.Exclamation, _
                     UsarCLS.paf_nome)
                Else
                    MsgBox( _
                    "Este subgrupo esta sendo usado no cadastro de produtos e não pode ser excluído !", _
                     MsgBoxStyle.Exclamation, _
                     UsarCLS.paf_nome)
                End If
                Exit Function
            End If

            ' The row to delete is picked by the code label and the configured store.
            If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, _
            "Execute Grupo_Subgrupo_Delete_Registro " & crtNumero(lblCodigo.Text) & "," & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                Return False
            End If

            If UsarCLS.TemWEB = True Then
                GridControl2.DataSource = Nothing
                FrmClear()
                LimpaeFoco(txtBuscaRapida, False)
                Return True
            End If

            If PreencheGrade() = False Then
                Return False
            End If

            Dim codigoSelecionado As String

            ' After the reload, arzRow still holds the index selected before the delete, and the
            ' form shows whatever row now sits there. If the grid is empty, the form is simply
            ' cleared.
            If GridView2.RowCount <> 0 Then
                codigoSelecionado = GridView2.GetRowCellDisplayText(arzRow, "Código")
            Else
                FrmClear()
                LimpaeFoco(txtBuscaRapida, False)
                Return True
            End If

            ' If that index gives no code, the form falls back to the last row. Example: with 5
            ' rows and index 4 deleted, 4 rows remain, index 4 is empty, so arzRow becomes 3.
            If SeVazio(codigoSelecionado) Then
                arzRow = GridView2.RowCount - 1
                codigoSelecionado = GridView2.GetRowCellDisplayText(arzRow, "Código")
                GridView2.FocusedRowHandle = arzRow
            End If

            SelecionaRegistro(codigoSelecionado, False)
            LimpaeFoco(txtBuscaRapida, False)
            Return True
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Function
#End Region

#Region " Encerramento do Form "
    ''' <summary>
    ''' The form closes only outside insert mode and only after the user confirms. During an insert
    ''' the user is told to finish or cancel first.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If ComGravacao = False Then
                If MsgBox( _
                "Deseja encerrar a tela ?", _
                MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                    Exit Sub
                Else
                    Exit Sub
                End If
            Else
                MsgBox( _
                "Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", _
                MsgBoxStyle.Exclamation, _
                UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Sub
#End Region

#Region " Próximo registro "
    ''' <summary>
    ''' Returns False when the grid is empty or the selected row is the last one. For example, with
    ''' 3 rows and index 2 selected, 2 + 1 equals 3. Otherwise it loads the next row's code and
    ''' moves the focus there.
    ''' </summary>
    Private Function ProximoRegistro() As Boolean
        Try
            If GridView2.RowCount = 0 Then
                Return False
            End If
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                Return False
            End If
            arzRow = GridView2.GetSelectedRows(0)
            Dim Registro As String = GridView2.GetRowCellDisplayText(arzRow + 1, "Código")
            ' A row with no code text is not loaded.
            If Registro = "" Then
                Return False
            End If
            SelecionaRegistro(Registro, False)
            GridView2.FocusedRowHandle = arzRow + 1
            Return True
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Function
#End Region

#Region " Registro anterior "
    ''' <summary>
    ''' Returns False when the grid is empty or the first row is selected; otherwise it loads the
    ''' row above and focuses it.
    ''' </summary>
    Private Function AnteriorRegistro() As Boolean
        Try
            If GridView2.RowCount = 0 Then
                Return False
            End If
            If GridView2.GetSelectedRows(0) = 0 Then
                Return False
            End If

            arzRow = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow - 1, "Código"), False)
            GridView2.FocusedRowHandle = arzRow - 1
            Return True
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Function
#End Region

#Region " Selecionando e mostrando os dados "
    ''' <summary>
    ''' Loads the record for the focused grid row; a negative handle means no data row, and the
    ''' method returns False.
    ''' </summary>
    Private Function SelecionaLinha() As Boolean
        Try
            arzRow = GridView2.FocusedRowHandle
            If arzRow < 0 Then
                Return False
            End If
            ' The code's text is converted to Integer, so a non-numeric value throws here and is
            ' reported by the Catch block.
            Dim Registro As Integer = GridView2.GetRowCellDisplayText(arzRow, "Código")
            SelecionaRegistro(Registro, False)
            Return True
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Function
#End Region

#Region " Encerra o Form - HEAD "
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch erro As Exception
        End Try
    End Sub
#End Region

#Region " Navegação de registros - Anterior, próximo e última "
    ''' <summary>
    ''' Moving between records is ignored while a new record is being entered, so the editors are
    ''' not overwritten by a loaded row.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If ComGravacao = False Then
                AnteriorRegistro()
            End If
        Catch erro As Exception
        End Try
    End Sub
    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If ComGravacao = False Then
                ProximoRegistro()
            End If
        Catch erro As Exception
        End Try
    End Sub
#End Region

#Region " Buscas Filtada "
    ''' <summary>
    ''' Pressing Enter in the quick search box runs the same filter as the filter button.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                Exit Sub
            End If
        Catch erro As Exception
        End Try
    End Sub
#End Region

#Region " Restaurando grade "
    ''' <summary>
    ''' Clears the search text and reloads the unfiltered grid, with an error message if the reload
    ''' fails.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            EmBranco(txtBuscaRapida)
            If PreencheGrade() = False Then
                MsgBox( _
                "Erro no carregamento da lista, tente novamente !", _
                 MsgBoxStyle.Critical, _
                 UsarCLS.paf_nome)
                Exit Sub
            End If
            LimpaeFoco(txtBuscaRapida, False)
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Sub
#End Region

#Region " Filtragem de Grade "
    ''' <summary>
    ''' Needs a search text, and in web mode at least 3 characters. Search choices 0 and 1 send the
    ''' combo's visible text as the column name, with the search text wrapped in percent signs (the
    ''' SQL wildcard for any text) so it matches anywhere in the field. Other choices send no query
    ''' but still reach the row count check.
    ''' </summary>
    Private Function FiltraGrade() As Boolean
        Try
            If SeVazio(txtBuscaRapida.Text) Then
                MsgBox( _
                "Use algum critério !", _
                 MsgBoxStyle.Exclamation, _
                 UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            If UsarCLS.TemWEB = True And txtBuscaRapida.Text.Length < 3 Then
                MsgBox( _
                "Só serão aceitos acima de 2 caracteres !", _
                 MsgBoxStyle.Exclamation, _
                 UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1   'Código, Descrição
                    If GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, _
                        "Execute Grupo_Subgrupo_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & _
                        crtTexto("%" & txtBuscaRapida.Text & "%") & "," & _
                        crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                        Return False
                    End If
            End Select

            'Emite essa mensagem se nada for encontrado com o filtro
            If GridView2.RowCount = 0 Then
                MsgBox( _
                "Nenhum registro encontrado !", _
                 MsgBoxStyle.Information, _
                 UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Return True
            End If

            Return True
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
    End Function
#End Region

#Region " Capturando Filtragem de Grade Buscar "

    ''' <summary>
    ''' Runs the same filter as pressing Enter; its errors are shown inside FiltraGrade.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch erro As Exception
        End Try
    End Sub

#End Region

End Class
