Imports TalraRel.FuncoesDados
Imports ClassesMisterChefNet

Partial Public Class FRM_Cadastro_Contador
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis Globais"

#End Region

#Region "Funções de Update e Select"

    ''' <summary>
    ''' Sends both the original and the edited CRC so the procedure can find the row even when the
    ''' CRC itself was changed. The argument order must match the procedure's parameters. Returns
    ''' False when the main update fails or throws. A failure while updating the store records only
    ''' shows a message, and the function still returns True.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        'Atualiza o registro

        UpdateRegistro = False

        Try


            Dim sSQL As String
            sSQL = "Execute Contadores_Update_Registro "

            sSQL = sSQL & " " & crtData(Now)
            sSQL = sSQL & "," & crtTexto(Configuracoes.Config.ConfigUsuarioNome)
            sSQL = sSQL & "," & crtTexto(txtCRCOriginal.Text)
            sSQL = sSQL & "," & crtTexto(txtCRC.Text)
            sSQL = sSQL & "," & crtTexto(txtNomeContador.Text)
            sSQL = sSQL & "," & crtTexto(txtCPF.Text)
            sSQL = sSQL & "," & crtTexto(txtCNPJ.Text)
            sSQL = sSQL & "," & crtTexto(txtCEP.Text)
            sSQL = sSQL & "," & crtTexto(txtEndereco.Text)
            sSQL = sSQL & "," & crtTexto(txtNumero.Text)
            sSQL = sSQL & "," & crtTexto(txtComplemento.Text)
            sSQL = sSQL & "," & crtTexto(txtBairro.Text)
            sSQL = sSQL & "," & crtTexto(txtDDD.Text)
            sSQL = sSQL & "," & crtTexto(txtTelefone.Text)
            sSQL = sSQL & "," & crtTexto(txtFax.Text)
            sSQL = sSQL & "," & crtTexto(txtEMail.Text)
            ' The city and state are each sent twice, once as the selected value and once as the
            ' displayed text.
            sSQL = sSQL & "," & crtTexto(cbCidade.SelectedValue)
            sSQL = sSQL & "," & crtTexto(cbEstado.SelectedValue)
            sSQL = sSQL & "," & crtTexto(cbCidade.Text)
            sSQL = sSQL & "," & crtTexto(cbEstado.Text)


            'Insere um novo log de alteração se algo for modificado
            If InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, sSQL, Configuracoes.Config.TemWEB) Then
                UpdateRegistro = True
            Else
                UpdateRegistro = False
                Exit Function
            End If

            'Atualiza o CRC do contador também no cadastro de lojas
            If Trim(txtCRC.Text) <> Trim(txtCRCOriginal.Text) Then
                If Not InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, "UPDATE [Lojas] SET [CRC_Contador] = " & crtTexto(txtCRC.Text) & " WHERE [CRC_Contador] = " & crtTexto(txtCRCOriginal.Text), Configuracoes.Config.TemWEB) Then
                    MsgBox("Erro ao atualizar o CRC do contabilista no cadastro de lojas !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)

                End If
            End If

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'e mostra na tela a mensagem de erro
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Clears the fields first, so a failed or empty lookup leaves the form blank. Returns True
    ''' even when no row comes back. TemGUID chooses between the GUID lookup procedure and the CRC
    ''' lookup procedure.
    ''' </summary>
    Private Function SelecionaRegistro(Codigo As String, TemGUID As Boolean) As Boolean

        Dim Registro As DataSet

        SelecionaRegistro = False

        Cursor.Current = Cursors.WaitCursor

        Try

            'Limpa os campos
            LimpaCampos()

            Dim sSQL As String

            If TemGUID = True Then
                sSQL = "Execute Contadores_Seleciona_Registro_GUID " & crtTexto(Codigo)
            Else
                sSQL = "Execute Contadores_Seleciona_Registro " & crtTexto(Codigo)
            End If

            Registro = ComCLS.RetornaDataSet(ConexaoFuncoesDados, sSQL, Configuracoes.Config.TemWEB, True)

            Dim I As Integer

            For I = 0 To Registro.Tables(0).Rows.Count - 1 Step 1

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("COD_CONTADOR")) Then
                    lblCod_Contador.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("COD_CONTADOR"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' The sentinel date compared here means no update has been recorded, so the
                    ' field is left blank.
                    If Registro.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' The short date string is cut to at most 11 characters.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(Registro.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("Operador"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("CRC")) Then
                    txtCRC.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("CRC"))
                End If

                ' The original CRC is captured only when a record loads. UpdateRegistro uses it
                ' both to find the row and to decide whether the store records need the new CRC,
                ' so it must not follow later edits.
                txtCRCOriginal.Text = txtCRC.Text

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("NomeContador")) Then
                    txtNomeContador.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("NomeContador"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("CPF")) Then
                    txtCPF.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("CPF"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("CNPJ")) Then
                    txtCNPJ.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("CNPJ"))
                End If

                txtCNPJ.Formatacao = 2

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("CEP")) Then
                    txtCEP.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("CEP"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Endereco")) Then
                    txtEndereco.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("Endereco"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Numero")) Then
                    txtNumero.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("Numero"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Complemento")) Then
                    txtComplemento.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("Complemento"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Bairro")) Then
                    txtBairro.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("Bairro"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("DDD")) Then
                    txtDDD.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("DDD"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Telefone")) Then
                    txtTelefone.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("Telefone"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Fax")) Then
                    txtFax.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("Fax"))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Email")) Then
                    txtEMail.Text = Convert.ToString(Registro.Tables(0).Rows(0).Item("Email"))
                End If

                ' The state must be set before the city, because the branch below reads
                ' cbEstado.SelectedValue. If no item matches, FindStringExact returns -1 and the
                ' combo is left with no selection.
                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Estado")) Then
                    cbEstado.SelectedIndex = cbEstado.FindStringExact(Convert.ToString(Registro.Tables(0).Rows(0).Item("Estado")))
                End If

                If Not IsDBNull(Registro.Tables(0).Rows(0).Item("Cidade")) Then
                    cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(Registro.Tables(0).Rows(0).Item("Cidade")))
                Else
                    'UF nova
                    If cbEstado.SelectedValue = 0 Then
                        cbCidade.SelectedIndex = 0
                    Else
                        cbCidade.SelectedIndex = -1
                        cbCidade.SelectedValue = -1
                    End If
                End If

            Next I

            SelecionaRegistro = True

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'e mostra na tela a mensagem de erro
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Function


#End Region

#Region "Funções de botão"


    ''' <summary>
    ''' Works in two steps. The first call only enters insert mode and returns False. The next call,
    ''' made while VariavelGravacao is True, validates the fields and inserts the record.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        Try

            If VariavelGravacao = True Then

                'Verifica os campos obrigatorios
                If Not VerificaCamposObrigatorio() Then
                    'Se os campos obrigatorios nao tiverem preenchido, nao salva e retorna
                    BotaoInserir = False
                    Exit Function
                End If

                If InserirRegistro() = False Then
                    BotaoInserir = False
                    Exit Function
                Else

                    'Faz uma pergunta se deseja inserir mais itens
                    System.Windows.Forms.Application.DoEvents()

                    If MontaMsgBox("Deseja cadastrar mais fichas?", 4, Configuracoes.Config.paf_nome) = vbYes Then

                        'Se a resposta for sim, limpa os campos e estoura as variaveis
                        LimpaCampos()


                        'Se nao tem web, preenche o grid
                        If Configuracoes.Config.TemWEB = False Then
                            ModoCarregamentoGrade()
                        Else
                            GridControl2.DataSource = Nothing
                        End If

                        txtCRC.Focus()

                        BotaoInserir = True
                    Else

                        'Se a resposta for não, então finaliza a gravação
                        FinalizaGravacao()

                        BotaoInserir = True

                    End If

                End If

            Else

                'Começa a gravação
                IniciaGravacao(False)

            End If

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'E mostra o erro na tela
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Leaves insert mode and reloads the record of the selected grid row, if there is one.
    ''' </summary>
    Private Sub BotaoCancela()

        Try

            'Seta a variavel default do botao gravar
            VariavelGravacao = False

            'Habilita os botoes
            HabilitaBotoesToolBar()

            LimpaCampos()

            If GridView2.RowCount <> 0 Then
                ' Takes the first selected row handle and stores it in Row, which BotaoExcluir
                ' later reuses.
                Row = GridView2.GetSelectedRows(0)
                Dim cnpReferencia As Object
                cnpReferencia = GridView2.GetRowCellDisplayText(Row, "CRC")
                SelecionaRegistro(cnpReferencia, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'E mostra o erro na tela
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' The checks run in this order: a record is loaded (CRC not empty), save permission, required
    ''' fields, user confirmation, and then the update.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False

        Try

            If txtCRC.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            ElseIf Not Gravar Then
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            'Verifica os campos obrigatorios
            If Not VerificaCamposObrigatorio() Then
                'Se os campos obrigatorios nao tiverem preenchido, nao salva e retorna
                BotaoGravar = False
                Exit Function
            End If

            If MontaMsgBox("Gravar esta ficha?", 4, Configuracoes.Config.paf_nome) = vbNo Then
                BotaoGravar = False
                Exit Function
            End If

            If Not UpdateRegistro() Then
                'Se o update falhar, sai da função
                BotaoGravar = False
                Exit Function
            End If

            ' Offline mode reloads the record and the grid. The web path only clears the form and
            ' the grid.
            If Not Configuracoes.Config.TemWEB Then
                'Update Normal
                'Recarrega o registro

                SelecionaRegistro(txtCRC.Text, False)
                ModoCarregamentoGrade()

            Else

                'Limpa os campos e faz o update no dataset
                LimpaCampos()
                GridControl2.DataSource = Nothing

            End If

            BotaoGravar = True

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'E mostra o erro na tela
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False

        Try

            If txtCRC.Text = "" Then
                'Se o código estiver vazio, então não tem registro
                'Logo sai da função
                MontaMsgBox("Nenhum registro selecionado!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            ElseIf Not Excluir Then
                'Se nao tiver acesso, então sai da função
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Answering No leaves the record untouched.
            If MontaMsgBox("Deseja excluir o Contador: " & txtNomeContador.Text & "?", 5, Configuracoes.Config.paf_nome) = vbNo Then
                'Se a resposta for não, então apenas sai da função
                BotaoExcluir = False
                Exit Function
            End If

            'Update Normal
            Dim sSQL As String

            sSQL = "Execute Contadores_Delete_Registro " & crtTexto(txtCRC.Text)

            If Not InserirAtualizaRegistro(ConexaoFuncoesDados, sSQL, Configuracoes.Config.TemWEB) Then
                'Se o delete falhar, sai da função
                BotaoExcluir = False
                Exit Function
            End If

            ' Offline mode reloads the grid and loads the record now at the same position, or
            ' clears the form if the grid is empty.
            If Not Configuracoes.Config.TemWEB Then

                'Update Normal
                'Recarrega o registro

                If Not ModoCarregamentoGrade() Then
                    BotaoExcluir = False
                    Exit Function
                End If

                If GridView2.RowCount <> 0 Then

                    Dim cnpReferencia As Object

                    ' Row still holds the handle of the deleted record. After the grid reloads,
                    ' that handle points to the record that followed it. An empty CRC at that
                    ' handle means the deleted record was the last one, so the code falls back to
                    ' the new last row.
                    cnpReferencia = GridView2.GetRowCellDisplayText(Row, "CRC")

                    'Tratamento para caso exclua o último registro
                    If cnpReferencia = "" Then

                        Row = GridView2.RowCount - 1

                        cnpReferencia = GridView2.GetRowCellDisplayText(Row, "CRC")

                        GridView2.FocusedRowHandle = Row

                    End If

                    SelecionaRegistro(cnpReferencia, False)

                Else

                    LimpaCampos()

                End If

            Else

                'Limpa os campos e faz o update no dataset
                GridControl2.DataSource = Nothing
                LimpaCampos()

            End If

            txtBuscaRapida.Focus()

            BotaoExcluir = True

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'E mostra o erro na tela
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region "Funções genéricas"

    ''' <summary>
    ''' The state is set before the city, matching the order used when loading a record. A name that
    ''' is not found leaves that combo with no selection.
    ''' </summary>
    Private Sub PreencheUFCidadeDefault()
        'Função que preenche o combo estado de acordo como o proprio estado
        cbEstado.SelectedIndex = cbEstado.FindStringExact(Configuracoes.Config.ConfigEstado)

        'Função que preenche o combo cidade de acordo como o proprio estado
        cbCidade.SelectedIndex = cbCidade.FindStringExact(Configuracoes.Config.ConfigCidade)

    End Sub

    ''' <summary>
    ''' Closing is blocked while an insert is in progress, and otherwise the user must confirm.
    ''' </summary>
    Private Sub FechaTela()
        'Fecha a tela
        'Pergunta se deseja encerrar a tela
        Try

            If VariavelGravacao = False Then

                If MontaMsgBox("Deseja encerrar a tela?", 4, Configuracoes.Config.paf_nome) = vbYes Then
                    Me.Close()
                End If

            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' An empty search is refused. With the web connection at least 2 characters are required. The
    ''' combo's visible text is passed as the column name, so its items must match what the
    ''' procedures accept.
    ''' </summary>
    Private Sub FiltraGrade()
        'Função que a partir da procura rápida então carrega a grade

        Dim sSQL As String

        Try

            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            ElseIf Configuracoes.Config.TemWEB And txtBuscaRapida.Text.Length < 2 Then
                MsgBox("Só serão aceitos igual ou acima de 2 caracteres!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Select Case cBoxPesquisa.SelectedIndex

                Case 0 'CÓDIGO
                    ' The text searches wrap the term in % for a contains match.
                    sSQL = "Execute Contadores_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%")

                Case 1
                    sSQL = "Execute Contadores_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%")

                Case 2
                    sSQL = "Execute Contadores_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%")

                Case 3 'CNPJ
                    ' The CNPJ search uses the numeric procedure and passes the term without
                    ' wildcards.
                    sSQL = "Execute Contadores_Filtra_Grade_Numerico " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto(txtBuscaRapida.Text)

                Case 4 'CIDADE
                    sSQL = "Execute Contadores_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%")

                Case 5 'UF
                    sSQL = "Execute Contadores_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%")

            End Select

            If Not CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, sSQL, Configuracoes.Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'e mostra na tela a mensagem de erro
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Uses the first selected row as the current position. The record loads before the focus
    ''' moves.
    ''' </summary>
    Private Sub ProximoRegistro()
        'Função para ir para o proximo registro, de acordo com a posição do cursor na grade

        Try

            'Confere se a grade esta vazia, se estiver então sai do procedimento
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            'Se o cursor já está posicionado no último registro, então não faz nada
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)

            Dim cnpReferencia As String

            cnpReferencia = GridView2.GetRowCellDisplayText(Row + 1, "CRC")

            ' A row with no CRC cannot be looked up.
            If cnpReferencia = "" Then
                'Se o valor da célula estiver vazio, então não faz nada
                Exit Sub
            End If

            'Atualiza o registro
            SelecionaRegistro(cnpReferencia, False)

            'Move o cursor
            'Este trecho do programa repete o evento GridView_FocusedRowObjectChanged
            'For NET Framework 3

            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'e mostra na tela a mensagem de erro
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

    Private Sub AnteriorRegistro()
        'Função para ir para o registro anterior, de acordo com a posição do cursor na grade

        Try

            'Confere se a grade esta vazia, se estiver então sai do procedimento
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            'Se o cursor já está posicionado no primeiro registro, então não faz nada
            If GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)

            'Atualiza o registro
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "CRC"), False)

            'Move o cursor
            'Este trecho do programa repete o evento GridView_FocusedRowObjectChanged
            'For NET Framework 3

            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'e mostra na tela a mensagem de erro
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

    Private Sub SelecionaLinhaGrid()
        'Função que atualiza o registro de acordo com a linha selecionada da grade
        'Função usada para alterar o registro nos cursores da grade

        Dim cnpReferencia As String

        Try

            Row = GridView2.FocusedRowHandle

            ' A negative handle, such as when no data row is focused, has no CRC to load.
            If Row < 0 Then
                Exit Sub
            End If

            cnpReferencia = GridView2.GetRowCellDisplayText(Row, "CRC")

            'Atualiza o registro
            SelecionaRegistro(cnpReferencia, False)

        Catch ex As Exception

            'Grava o bug no arquivo inserir_erro
            'e mostra na tela a mensagem de erro
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Walks the mask one character at a time. Each '#' takes the next character of valor, and any
    ''' other mask character is copied as it stands. Output stops as soon as valor runs out, so a
    ''' value that is too short gets no trailing literals. For example, mask "#####-###" with
    ''' "12345678" gives "12345-678", while "12345" gives "12345" without the dash. Characters of
    ''' valor beyond the last '#' are dropped, and an empty mask or value returns an empty string.
    ''' </summary>
    Protected Function FormataString(ByVal mascara As String, ByVal valor As String) As String

        Dim ManipulaMascara, ManipulaValor As Integer

        'Defino duas variáveis do tipo Integer com valor = 0
        ManipulaMascara = 0
        ManipulaValor = 0

        'Cria uma variável String com valor vazio
        Dim RetornoFinal As String = String.Empty

        'Define um Do While indo até a quantidade de carateres da Mascara
        Do While mascara.Length > ManipulaMascara

            'Se o valor passado para Máscara na função for igual a #, então vou tratar a função
            If mascara(ManipulaMascara) = "#" Then

                'Se o valor da máscara for igual ao da máscara de exposição, então ele irá retornar vazio
                'Função para os campos com máscara que os dados obigatórios sejam maiores que o permitido
                '(exemplo: CEP (00000-000) = 8 casas)
                If valor.Length <= ManipulaValor Then
                    Exit Do
                End If

                'Cria a variável Retorno Final recebendo a si próprio mais o próximo carater da variável 'Valor'
                RetornoFinal = RetornoFinal + valor(ManipulaValor)

                'Defino a minha variável como ela própria mais uma unidade
                ManipulaValor = ManipulaValor + 1

            Else

                'Mas se o valor passado para Máscara na função não for igual a #, será atribuído a ela mesma mais todos os carateres da máscara para que ela seja exibida
                'Exemplo para uso, Valor = Telefone ; Mascara = (##) # ###-####

                'Como a máscara do telefone é (##)####-#### e as primeiras casas são iguais, então eu preciso
                'colocar os parenteses e o traço, que no caso não é identificador'#' e que eu quero que seja exibido
                'Então quando o posição for (, ) ou -, ele atribui à variável Retorno Final ela mesma mais estas posições

                'Verifica se ainda há caracteres do valor a serem formatados
                If valor.Length <= ManipulaValor Then
                    ' This check makes a literal such as ")" or "-" appear only when at least one
                    ' more value character follows it.
                    Exit Do
                End If

                'Por ser um carater fixo, seja ele qual for ele abaixo deve ser passado pois não sendo um identificador '#', então ele será fixo
                RetornoFinal = RetornoFinal + mascara(ManipulaMascara)

            End If

            'Defino a minha variável como ela própria mais uma unidade
            ManipulaMascara = ManipulaMascara + 1

        Loop

        'Retorno a minha variável Retorno Final
        Return (RetornoFinal)

    End Function


#End Region

End Class
