' Backs the store registration screen: it validates the store form, saves, deletes, cancels and
' closes, and filters the store grid. Saving runs in a fixed order: botaoGravar checks that a
' store is selected and that allowUpdate is set, runs frmValida, and checks any edited NF-e number
' against the logs. It then asks for confirmation, resets the [Nº NFe Atual] table when the series
' differs from SerieNfe, and calls atualiza. The form-level fields inserindo, rowNumber,
' Num_NFe_Atual, Num_Serie_Atual and SerieNfe carry state between these routines. Config.TemWEB
' decides whether a save or delete reloads the grid and reselects a row, or clears the grid and
' the form.
Imports System.Data.SqlClient

Imports TalraRel.DebitoAutomatico.Classes
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util

Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

#End Region

#Region "Cadastro Lojas"
    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, so the user sees one
    ''' message at a time and focus goes to that control. A True result is reached only after every
    ''' check passes. An exception, such as Convert.ToInt32 on a non-numeric store code, is shown in
    ''' a message box and the function returns the Boolean default, False.
    ''' </summary>
    Private Function frmValida() As Boolean
        Try
            'Validações 
            If txtNoLoja.Text = "" Then
                MsgBox("Código em branco!", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtNoLoja, False) : Return False : Exit Function
            End If
            If txtNomeLoja.Text = "" Then
                MsgBox("Nome em branco!", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtNomeLoja, False) : Return False : Exit Function
            End If
            ' An empty e-mail is rejected with a message. A non-empty one is passed to
            ' ValidaEMail, and no message is shown here when it fails.
            If txtEmail.Text <> "" Then
                If Not FuncoesDados.ComCLS.ValidaEMail(txtEmail.Text) Then
                    LimpaeFoco(txtEmail, False) : Return False : Exit Function
                End If
            Else
                MsgBox("E-mail em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtEmail, False) : Return False : Exit Function
            End If
            If cbCidade.SelectedValue = 0 Then
                MsgBox("Selecione uma cidade !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(cbCidade, False) : Return False : Exit Function
            End If
            ' The model is required only when multi-store replication by mix is configured.
            If Config.Config_MultiLojas_Replicacao_Por_Mix Then
                If cbModelo.SelectedValue = 0 Then
                    MsgBox("Selecione uma Modelo !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(Me.cbModelo, False) : Return False : Exit Function
                End If
            End If
            If txtDDD.Text = String.Empty Then
                MsgBox("DDD em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtDDD, False) : Return False : Exit Function
            End If
            If txtTelefone.Text = String.Empty Then
                MsgBox("Telefone em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtTelefone, False) : Return False : Exit Function
            End If
            If txtCNPJ.Text = String.Empty Then
                MsgBox("CNPJ em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtCNPJ, False) : Return False : Exit Function
            End If
            If txtContato.Text = String.Empty Then
                MsgBox("Contato em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtContato, False) : Return False : Exit Function
            End If
            If txtEndereco.Text = String.Empty Then
                MsgBox("Endereço em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtEndereco, False) : Return False : Exit Function
            End If
            If txtBairro.Text = String.Empty Then
                MsgBox("Bairro em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtBairro, False) : Return False : Exit Function
            End If
            If txtNumero.Text = String.Empty Then
                MsgBox("Número em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtNumero, False) : Return False : Exit Function
            End If
            If txtCEP.Text = String.Empty Then
                MsgBox("CEP em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtCEP, False) : Return False : Exit Function
            End If
            If txtRazaoSocial.Text = String.Empty Then
                MsgBox("Razão Social em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtRazaoSocial, False) : Return False : Exit Function
            End If
            If txtIE.Text = String.Empty Then
                MsgBox("Inscrição Estadual em branco !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtIE, False) : Return False : Exit Function
            End If
            If Me.cbCRT.SelectedItem = String.Empty Then
                MsgBox("Selecione um CRT !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(Me.cbCRT, False) : Return False : Exit Function
            End If
            ' The store code is converted to Int32 here, so a code that is not numeric throws and
            ' ends validation through the Catch.
            ValidaExistenciaLojaCentral(Convert.ToInt32(txtNoLoja.Text))
            ' The Santander account checks run only for bank code "033" after trimming. Their Exit
            ' Function returns False, the Boolean default, because no value was assigned.
            If Trim(txtCodigoBanco.Text) = "033" Then
                'Valida Conta Corrente do Santander
                If Not Auxiliar.ValidarNumeroContaCorrenteSantander(txtAgencia.Text, txtContaCorrente.Text, txtDigitoContaCorrente.Text) Then
                    FuncoesDados.MontaMsgBox("Formato inválido: Número de Conta Corrente Inválido, Verifique os campos Agencia, Conta Corrente e o correspondente Dígito Verificador!", 2, Config.paf_nome)
                    txtContaCorrente.Focus()
                    Exit Function
                End If
                If Not Auxiliar.ValidarTipoContaCorrenteSantander(txtContaCorrente.Text) Then
                    FuncoesDados.MontaMsgBox("Formato inválido: Tipo de Conta Corrente Inválido, Verifique o campo Conta Corrente!", 2, Config.paf_nome)
                    txtContaCorrente.Focus()
                    Exit Function
                End If
            End If
            ' The dots, dash and slash are stripped before the document is classified. For
            ' example, "12.345.678/0001-90" becomes "12345678000190", whose 14 digits are checked
            ' as a CNPJ, while 11 or fewer digits are checked as a CPF. A blank field skips this
            ' check entirely.
            Dim documentoCNPJ As String = txtCPFCNPJProprietarioContaCorrente.Text.Replace(".", "").Replace("-", "").Replace("/", "")
            If Not String.IsNullOrWhiteSpace(documentoCNPJ) Then
                If documentoCNPJ.Length <= 11 Then
                    If Not FuncoesDados.ComCLS.ValidaCPF(documentoCNPJ) Then
                        MsgBox("CPF Inválido. Verifique os valores digitados!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(txtCPFCNPJProprietarioContaCorrente, False)
                        Return False
                    End If
                Else
                    If Not FuncoesDados.ComCLS.ValidaCNPJ(documentoCNPJ) Then
                        MsgBox("CNPJ Inválido. Verifique os valores digitados!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(txtCPFCNPJProprietarioContaCorrente, False)
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaves insert mode and restores the form to the state it has when browsing. It then reloads
    ''' the store that is selected in the grid, or only focuses the search box when the grid is
    ''' empty.
    ''' </summary>
    Private Sub botaoCancela()
        Try
            inserindo = False
            frmEnabled()
            frmClear()
            PreencheUFCidadeDefault()
            txtNoLoja.ReadOnly = True

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus() : Exit Sub
            End If

            ' The first selected row handle is used to look up its "Código Loja", and that store
            ' is shown again in the form.
            rowNumber = GridView2.GetSelectedRows(0)
            seleciona(GridView2.GetRowCellDisplayText(rowNumber, "Código Loja"), False)
            txtBuscaRapida.Focus() : Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when atualiza succeeds. Every early Exit Function, and an exception caught
    ''' below, returns False.
    ''' </summary>
    Private Function botaoGravar() As Boolean
        Try
            If txtNoLoja.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            End If
            If allowUpdate = (False) Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome) : Exit Function
            End If

            If Not frmValida() Then Return False : Exit Function

            ' The NF-e number is compared with the logs only when its field is editable and either
            ' the number or the series differs from the values loaded earlier.
            If txtNFe_Num_Atual_NF.ReadOnly = False Then
                If Convert.ToInt64(txtNFe_Num_Atual_NF.Text) <> Convert.ToInt64(Num_NFe_Atual) OrElse Num_Serie_Atual <> txtNFe_Num_Serie.Text Then
                    ' Takes the highest COO of NF-e rows for this series and store from the local
                    ' log. For example, if the maximum is 152, a typed number of 150 is rejected,
                    ' because the test fails only when the typed number is strictly below the
                    ' maximum.
                    Dim sSQL As String = "SELECT MAX(COO) NumNFe FROM [ECF LOG LOCAL] WHERE [NF-e] = 1 AND Num_Serie_NF = " & C_strCampo(txtNFe_Num_Serie.Text, False, 1, False) & " AND [Nº Loja] = " & C_numCampo(txtNoLoja.Text, False)
                    Dim ds_Teste As DataSet
                    If (RetornaConsulta(ds_Teste, Config.ConexaoDadosLocal, sSQL, Config.TemWEB)) Then
                        If ds_Teste.Tables(0).Rows.Count > 0 Then
                            If ds_Teste.Tables(0).Rows(0).Item("NumNFe") IsNot System.DBNull.Value Then
                                If Convert.ToInt64(txtNFe_Num_Atual_NF.Text) < Convert.ToInt64(ds_Teste.Tables(0).Rows(0).Item("NumNFe")) Then
                                    MsgBox("O Número Atual NF-e deve ser maior do que o número da última NF-e emitida: " & ds_Teste.Tables(0).Rows(0).Item("NumNFe") & "!", MsgBoxStyle.Exclamation, Config.paf_nome)
                                    Return False
                                End If
                            End If
                        End If
                    End If

                    ' Runs the same check against the main-database log, reusing ds_Teste, so both
                    ' the local and the central history must allow the typed number.
                    sSQL = "SELECT MAX(COO) NumNFe FROM [ECF LOG] WHERE [NF-e] = 1 AND Num_Serie_NF = " & C_strCampo(txtNFe_Num_Serie.Text, False, 1, False) & " AND [Nº Loja] = " & C_numCampo(txtNoLoja.Text, False)
                    If (RetornaConsulta(ds_Teste, Config.ConexaoDados, sSQL, Config.TemWEB)) Then
                        If ds_Teste.Tables(0).Rows.Count > 0 Then
                            If ds_Teste.Tables(0).Rows(0).Item("NumNFe") IsNot System.DBNull.Value Then
                                If Convert.ToInt64(txtNFe_Num_Atual_NF.Text) < Convert.ToInt64(ds_Teste.Tables(0).Rows(0).Item("NumNFe")) Then
                                    MsgBox("O Número Atual NF-e deve ser maior do que o número da última NF-e emitida: " & ds_Teste.Tables(0).Rows(0).Item("NumNFe") & "!", MsgBoxStyle.Exclamation, Config.paf_nome)
                                    Return False
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            If MsgBox("Gravar esta ficha?", vbYesNo + vbQuestion, Config.paf_nome) = vbNo Then
                Return False : Exit Function
            End If

            ' A changed NF-e series clears the [Nº NFe Atual] table. Its identity is reseeded to 0
            ' before rows are deleted, and the pair of statements runs twice. If either statement
            ' fails, the function leaves at once and returns False.
            If SerieNfe <> txtNFe_Num_Serie.Text Then
                Dim sSql As String
                Dim blnSucessoNum_NF_Atual As Boolean = True
                For q = 1 To 2
                    sSql = "DBCC CHECKIDENT('Nº NFe Atual', RESEED, 0)"
                    If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, sSql, False, True, False) Then
                        blnSucessoNum_NF_Atual = False : Exit Function
                    End If

                    sSql = "DELETE FROM  [Nº NFe Atual]"
                    If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, sSql, False, True, False) Then
                        blnSucessoNum_NF_Atual = False : Exit Function
                    End If
                Next

                If Not blnSucessoNum_NF_Atual Then Return False : Exit Function
            End If
            ' After a successful atualiza, a non-web setup reloads the saved store and the grid. A
            ' web setup instead clears the form and unbinds the grid.
            If Not atualiza() Then
                Return False : Exit Function
            Else
                If Not Config.TemWEB Then
                    seleciona(txtNoLoja.Text, False)
                    Call loagGrade()
                    Return True
                End If
                frmClear()
                PreencheUFCidadeDefault()
                Me.GridControl2.DataSource = Nothing
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the current store through the Lojas_Delete_Registro procedure once a store is
    ''' selected, delete permission is granted and the user confirms. The default button of the
    ''' prompt is No.
    ''' </summary>
    Private Function delete() As Boolean
        Dim excluiu As Integer
        Try
            If Trim(txtNoLoja.Text) = "" Then
                MsgBox("Nenhum registro selecionado!", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            End If
            If allowDelete = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            End If
            If MsgBox("Deseja excluir a loja (" & txtNomeLoja.Text & ")?", vbYesNo + vbQuestion + vbDefaultButton2, Config.paf_nome) = vbNo Then Return False : Exit Function

            ' Any exception from the delete call is reported as the combos message, whatever its
            ' real cause, and the function returns False.
            Try
                If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute Lojas_Delete_Registro " & C_numCampo(txtNoLoja.Text, False), Config.TemWEB, False, True) Then
                    Return False : Exit Function
                End If
            Catch ex As Exception
                MsgBox("Não é possivel excluir lojas com combos cadastrados!")
                Return False
            End Try

            If Config.TemWEB Then
                Me.GridControl2.DataSource = Nothing
                frmClear()
                txtBuscaRapida.Focus() : Return True
            Else
                ' Without the web setup, the grid is reloaded and a surviving store is selected.
                ' The last row is used when more than one remains, so 3 rows give rowNumber 2. Row
                ' 0 is used when only one remains, and the form is cleared when none remain. A
                ' failed reload only sets the result to False and continues.
                If Not loagGrade() Then delete = False
                If GridView2.RowCount > 1 Then
                    rowNumber = GridView2.RowCount - 1
                    excluiu = GridView2.GetRowCellDisplayText(rowNumber, "Código Loja")
                    GridView2.FocusedRowHandle = rowNumber
                    seleciona(excluiu, False)
                    txtBuscaRapida.Focus() : Return True
                Else
                    If GridView2.RowCount = 1 Then
                        rowNumber = 0
                        GridView2.FocusedRowHandle = 0
                        excluiu = GridView2.GetRowCellDisplayText(rowNumber, "Código Loja")
                        seleciona(excluiu, False)
                        txtBuscaRapida.Focus() : Return True
                    Else
                        frmClear()
                        txtBuscaRapida.Focus() : Return True : Exit Function
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is refused while a new store is being inserted, so an unfinished insert must be
    ''' saved or cancelled first. Otherwise the user is asked to confirm.
    ''' </summary>
    Private Sub frmClose()
        Try
            If inserindo = True Then
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            Else
                If MsgBox("Deseja encerrar a tela?", vbYesNo + vbQuestion, Config.paf_nome) = vbYes Then
                    Me.Close() : Exit Sub
                Else : Exit Sub
                End If


            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region


#Region "Grade"

    ''' <summary>
    ''' Pressing Enter in the search box runs the same filter as the Filtrar button.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                frmFind() : e.Handled = False : Exit Sub

            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the full grid through loagGrade. Focus returns to the
    ''' search box only when the reload succeeds.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""

            If Not loagGrade() Then Exit Sub

            txtBuscaRapida.Focus()
            Exit Sub

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Builds a stored-procedure call from the selected criterion and loads the result into
    ''' GridControl2. The text of the criterion is passed as the first parameter and the typed value
    ''' as the second.
    ''' </summary>
    Private Sub frmFind()
        Try

            Dim sSql As String
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If


            ' With the web setup, at least 3 characters are required, so a 2-character entry is
            ' refused before any query runs.
            If Config.TemWEB And txtBuscaRapida.Text.Length < 3 Then
                MsgBox("Só serão aceitos acima de 2 caracteres!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If

            Select Case cBoxPesquisa.SelectedIndex
                ' Index 0 searches by code, so the typed value is sent as a number.
                Case 0
                    'Código
                    sSql = "Execute" & " Lojas_Filtra_Grade_Codigo" & " " & C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," & C_numCampo(txtBuscaRapida.Text, False)
                ' Indexes 1, 2 and 5 search text with wildcards on both sides, so "ana" is sent as
                ' "%ana%" and matches anywhere in the field.
                Case 1, 2, 5
                    'Nome
                    sSql = "Execute" & " Lojas_Filtra_Grade_Texto" & " " & C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," & C_strCampo("%" & txtBuscaRapida.Text & "%", False, 1, False)
                ' Indexes 3 and 4 send the typed CPF or CNPJ as a string without wildcards.
                Case 3, 4
                    'CPF or CNPJ
                    sSql = "Execute" & " Lojas_Filtra_Grade_Numerico" & " " & C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," & C_strCampo(txtBuscaRapida.Text, False, 1, False)
            End Select

            ' A failed load shows an error, while a successful load with no rows shows "nothing
            ' found" and returns focus to the search box.
            If Not GridLoadModulo(Config.ConexaoDados, GridControl2, sSql, Config.TemWEB) Then MsgBox("Erro ao carregar os dados da lista!", MsgBoxStyle.Critical, Config.paf_nome) : Exit Sub
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Config.paf_nome) : LimpaeFoco(txtBuscaRapida, False) : Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            frmFind()
        Catch

        End Try
    End Sub

#End Region


End Class
