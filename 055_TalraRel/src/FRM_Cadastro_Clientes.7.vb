' Drives the customer registration form's toolbar and search bar, covering insert, validation,
' cancel, save, delete, close, record navigation and quick filtering of the client grid. The
' form-level flag VariavelGravacao marks insert mode. The first click on New starts it through
' IniciaGravacao, a later click validates and inserts, and Cancel or FinalizaGravacao ends it.
' Each worker routine records its name in UsarCLS.RotinaErro before running so its error handler
' can report failures through MontaMsgErro and MontaInsertErro. After saves and deletes,
' UsarCLS.TemWEB chooses between reloading the grid locally and simply clearing it.
#Region "Imports"

Imports FuncoesDados
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Calendar
Imports System.Web



#End Region

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Botoes"

    ''' <summary>
    ''' Thin click handler whose empty Catch discards any exception; the other button and key
    ''' handlers below follow the same pattern, so error reporting lives in the worker routines.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Two-phase insert. Outside insert mode it only opens the form for entry; inside insert mode
    ''' it validates, inserts and then asks whether to keep adding records.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        Dim MsgRet As String
        UsarCLS.RotinaErro = "BotaoInserir1"

        Try

            ' Insert mode stays on after a successful insert when the user chooses to continue, so
            ' repeated clicks keep inserting without calling IniciaGravacao again.
            If VariavelGravacao = True Then
                'SE GRAVAR COM SUCESSO, DEPOIS INSERE
                If ValidaTxt() = True Then GUID = System.Guid.NewGuid.ToString Else BotaoInserir = False : Exit Function
                ' FrmEvento runs only when ClienteInsert returns True. On failure the function
                ' exits returning False and the entered data stays on screen.
                If UsarCLS.ClienteInsert(UsarCLS.ConexaoDados, UsarCLS.TemWEB, txtNomeCliente.Text, UsarCLS.ConfigUsuarioNome, txtEndereco.Text, txtBairro.Text, cbCidade.Text, cbEstado.Text, txtCEP.Text, txtDDD.Text, txtTelefone.Text, txtFax.Text, txtEmail.Text, txtRG.Text, txtCPF.Text, txtCartaoCredito.Text, txtNumeroCartaoCredito.Text, chkChequeSemFundo.Checked, txtDataNascimento.Text, txtTipoCliente.Text, chkMalaDireta.Checked, txtObservacao.Text, chkFidelidade.Checked, chkHomem.Checked, chkNaoAceitarPendura.Checked, txtTaxaEntrega.Text, txtWWW.Text, txtDesconto.Text, txtLimitePendura.Text, UsarCLS.ConfigLoja, txtCNPJ.Text, txtIE.Text, GUID, txtCodigoExterno.Text, txtObservacao_Bloqueio.Text, chkClienteEspecial.Checked, txtTextoClienteEspecial.Text, txtCodSegurancaCartao.Text, txtValidadeCartao.Text, cbTipoMidia.Text, cbTipoMoradia.Text, txtContadorCEP.Text, False, True, txtCNPJEmpresa.Text, txtNomeEmpresa.Text, txtCodigoSetorEmpresa.Text, txtNomeSetorEmpresa.Text, txtCodigoTipoFuncionario.Text, txtNomeTipoFuncionario.Text, Nothing, txtNumeroCracha.Text, CInt(txtNumerico.Text), txtComplemento.Text, CInt(cbCidade.SelectedValue), CInt(cbEstado.SelectedValue)) = True Then FrmEvento() Else BotaoInserir = False : Exit Function
                MsgRet = MontaMsgBox("Deseja cadastrar mais fichas ?", 4, UsarCLS.paf_nome)
                ' 6 is the Yes result code. Yes clears the fields for another entry, while No ends
                ' insert mode through FinalizaGravacao.
                If CDbl(MsgRet) = 6 Then 'SIM
                    LimpaTxtTela()
                    ' Web mode empties the grid instead of reloading it, matching the handling
                    ' after save and delete.
                    If UsarCLS.TemWEB = False Then ModoCarregamentoGrade() Else GridControl2.DataSource = Nothing
                    txtNomeCliente.Focus()
                    BotaoInserir = True
                Else
                    FinalizaGravacao()
                    BotaoInserir = True
                End If
            Else
                'SE ESTIVER SELECIONADO O PRIMEIRO REGISTRO, INICIA A GRAVACAO
                IniciaGravacao(False)
            End If

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Checks fields in a fixed order and stops at the first failure, showing a warning (48 =
    ''' exclamation) and moving focus to the offending control. It returns True only when every
    ''' check passes, and False on any failure or exception.
    ''' </summary>
    Private Function ValidaTxt() As Boolean

        ValidaTxt = False
        UsarCLS.RotinaErro = "ValidaTxt1"

        Try

            If Trim(txtNomeCliente.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtNomeCliente, False)
                Exit Function
            End If

            If Trim(txtTelefone.Text) = "" Then
                MsgBox("Formato inválido: Telefone em branco !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtTelefone, False)
                Exit Function
            End If
            'VALIDA DATA NASCIMENTO
            If txtDataNascimento.Text <> "" Then
                ' The first five characters are read as day/month text, so any date beginning
                ' "29/02" is refused regardless of year.
                If Mid(txtDataNascimento.Text, 1, 5) = "29/02" Then
                    MsgBox("Formato inválido: A data de nascimento não pode ser 29/02 !", 48, UsarCLS.paf_nome)
                    LimpaeFoco(txtDataNascimento, False)
                    Exit Function
                End If
                ' Birth date must fall strictly between 01/01/1900 and today; for example, today's
                ' date itself is rejected by the next check.
                If CDate(txtDataNascimento.Text) <= CDate("01/01/1900") Then
                    MsgBox("Formato inválido: A data de nascimento deve ser maior que 01/01/1900!", 48, UsarCLS.paf_nome)
                    LimpaeFoco(txtDataNascimento, False)
                    Exit Function
                End If
                If CDate(txtDataNascimento.Text) >= Now.Date Then
                    MsgBox("Formato inválido: A data de nascimento não pode ser maior que a data atual!", 48, UsarCLS.paf_nome)
                    LimpaeFoco(txtDataNascimento, False)
                    Exit Function
                End If
            End If
            'VALIDA CEP

            If txtCEP.Text <> "" Then
                ' Requires the pattern five digits, hyphen, three digits starting at the first
                ' character, e.g. "01310-100" passes while "01310100" fails because its sixth
                ' character is not "-".
                If txtCEP.Text.Length < 9 Or Not IsNumeric(Mid(txtCEP.Text, 1, 5)) Or Not Mid(txtCEP.Text, 6, 1) = "-" Or Not IsNumeric(Mid(txtCEP.Text, 7, 3)) Then _
                MsgBox("Formato inválido: CEP !", 48, UsarCLS.paf_nome) : LimpaeFoco(txtCEP, False) : Exit Function

            End If

            If txtEmail.Text <> "" Then

                ' ValidaEMail is trusted to show its own message, since only focus handling
                ' happens here.
                If UsarCLS.ValidaEMail(txtEmail.Text) = False Then LimpaeFoco(txtEmail, False) : Exit Function

            End If

            ' The limit uses a comma decimal string, so 99,99 itself passes and 100 fails. The
            ' loyalty panel is collapsed and FrmEvento called before the warning appears.
            If CDbl2(txtDesconto.Text) > CDbl2("99,99") Then OutlookPanelFidelidade.Collapsed = True : FrmEvento() : MsgBox("O valor do desconto deve ser menor que 99,99% !", 48, UsarCLS.paf_nome) : LimpaeFoco(txtDesconto, False) : Exit Function
            'VALIDA CIDADE
            If cbCidade.SelectedValue = 0 Then MsgBox("Selecione uma cidade !", 48, UsarCLS.paf_nome) : LimpaeFoco(cbCidade, False) : Exit Function
            'VALIDA BAIRRO
            If Trim(txtBairro.Text) = "" Then MsgBox("Formato inválido: Bairro em branco !", 48, UsarCLS.paf_nome) : LimpaeFoco(txtBairro, False) : Exit Function
            'VALIDA ENDEREXO
            If Trim(txtEndereco.Text) = "" Then MsgBox("Formato inválido: Endereço em branco !", 48, UsarCLS.paf_nome) : LimpaeFoco(txtEndereco, False) : Exit Function
            'VALIDA NUMERO
            If Trim(txtNumerico.Text) = "" Then MsgBox("Formato inválido: Numero em branco !", 48, UsarCLS.paf_nome) : LimpaeFoco(txtNumerico, False) : Exit Function

            Return True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Function
    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Leaves insert mode and restores the browsing state: toolbar, empty fields, original panel,
    ''' then the grid selection.
    ''' </summary>
    Private Sub BotaoCancela()

        UsarCLS.RotinaErro = "BotaoCancela1"

        Try


            VariavelGravacao = False
            HabilitaBotoesToolBar()

            LimpaTxtTela()

            VoltaPanelOriginal()

            ' When SelecionaLinhaGrid fails, the routine exits before focusing the quick-search
            ' box.
            If GridView2.RowCount > 0 Then If SelecionaLinhaGrid() = False Then Exit Sub
            txtBuscaRapida.Focus()

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Sub
    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Save runs a chain of guards, and any of them ends it with False: a loaded record must exist,
    ''' the Gravar permission must be set, validation must pass, the user must not answer No (7) and
    ''' UpdateRegistro must succeed.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False

        UsarCLS.RotinaErro = "BotaoGravar1"

        Try

            If txtCodigoCliente.Text = "" Then BotaoGravar = False : Exit Function
            If Gravar = False Then MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome) : Exit Function
            If ValidaTxt() = False Then BotaoGravar = False : Exit Function
            If CDbl(MontaMsgBox("Gravar esta ficha?", 4, UsarCLS.paf_nome)) = 7 Then BotaoGravar = False : Exit Function
            If UpdateRegistro() = False Then BotaoGravar = False : Exit Function
            ' Locally the saved record is reloaded into the fields and the grid refreshed. In web
            ' mode the screen and grid are cleared instead.
            If UsarCLS.TemWEB = False Then

                If SelecionaRegistro(txtCodigoCliente.Text, False, txtLoja.Text) = False Then BotaoGravar = False : Exit Function
                If ModoCarregamentoGrade() = False Then BotaoGravar = False : Exit Function

            Else

                LimpaTxtTela()
                GridControl2.DataSource = Nothing

            End If

            BotaoGravar = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Delete runs only when a record is loaded, the Excluir permission is set and the user
    ''' confirms. It also refuses clients with a nonzero current-account balance or an open order.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False

        UsarCLS.RotinaErro = "BotaoExcluir1"

        Try

            If txtCodigoCliente.Text = "" Then BotaoExcluir = False : Exit Function
            If Excluir = False Then MsgBox("Acesso negado !", 16, UsarCLS.paf_nome) : Exit Function
            ' 292 combines Yes/No buttons, a question icon and No as the default button; 7 means
            ' the user answered No.
            If MsgBox("Deseja excluir o cliente de código: " & txtCodigoCliente.Text & " ?", 292, UsarCLS.paf_nome) = 7 Then BotaoExcluir = False : Exit Function
            ' The stored procedure is called with the client code and store. A failed lookup
            ' aborts, and the returned balance is read from UsarCLS.Retorno1 on the next line.
            If UsarCLS.ProcuraCampoBD1("Saldo Atual", UsarCLS.ConexaoDados, "Execute Conta_Corrente_Seleciona_Saldo " & crtNumero(txtCodigoCliente.Text) & "," & crtNumero(txtLoja.Text), UsarCLS.TemWEB) = False Then BotaoExcluir = False : Exit Function
            'IMPEDE DE O CLIENTE SER DELETADO CASO POSSUA SALDO
            If CDbl2(UsarCLS.Retorno1) <> 0 Then MsgBox("Este cliente possui conta corrente assinada em aberto e não pode ser excluído !", 48, UsarCLS.paf_nome) : Exit Function
            'IMPEDE DE DELETAR O CLIENTE CASO POSSUA UMA COMANDA ABERTA
            If UsarCLS.ProcuraCampos1("Mesa", UsarCLS.ConexaoDados, "SELECT [Mesa] FROM [Movimentação] WHERE [Código Cliente] = " & crtNumero(txtCodigoCliente.Text), False) = True Then
                MsgBox("Este cliente possui um pedido em aberto e não pode ser excluído !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The deleting user's name and the current time are passed along with the client and
            ' store.
            If UsarCLS.ClientesDelete(UsarCLS.ConexaoDados, txtCodigoCliente.Text, txtLoja.Text, True, UsarCLS.ConfigUsuarioNome, Now) = False Then BotaoExcluir = False : Exit Function

            If UsarCLS.TemWEB = False Then

                If ModoCarregamentoGrade() = False Then BotaoExcluir = False : Exit Function

                ' Tries to keep the selection at the same grid position Row. When the text read
                ' there is empty, it falls back to the last row; e.g. with 4 rows left and Row =
                ' 4, Row becomes 3.
                If GridView2.RowCount > 0 Then

                    CodSelect = GridView2.GetRowCellDisplayText(Row, "Código Cliente")
                    LojaSelect = GridView2.GetRowCellDisplayText(Row, "Loja")

                    If CodSelect = "" Then

                        Row = GridView2.RowCount - 1
                        CodSelect = GridView2.GetRowCellDisplayText(Row, "Código Cliente")
                        LojaSelect = GridView2.GetRowCellDisplayText(Row, "Loja")
                    End If

                    SelecionaRegistro(CodSelect, False, LojaSelect)
                    GridView2.FocusedRowHandle = Row

                Else

                    LimpaTxtTela()

                End If


            Else


                GridControl2.DataSource = Nothing
                LimpaTxtTela()

            End If

            txtBuscaRapida.Focus()

            BotaoExcluir = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function

#End Region

#Region "PowerTouchBarra"

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Closing is refused while in insert mode. Otherwise the form closes only when the user
    ''' answers Yes (6).
    ''' </summary>
    Private Sub FechaTela()

        UsarCLS.RotinaErro = "FechaTela"

        Try

            If VariavelGravacao = False Then If CDbl(MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome)) = 6 Then Me.Close() Else Exit Sub Else MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Record navigation is ignored during insert mode so unsaved entry data is not replaced.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click

        Try

            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click

        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Filtra Grade"

    ''' <summary>
    ''' Key code 13 is Enter, so pressing Enter in the search box runs the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try
            If e.KeyCode = 13 Then FiltraGrade()
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Clears the search text and reloads the full grid; a failed reload skips refocusing the
    ''' search box.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = "" : If ModoCarregamentoGrade() = False Then Exit Sub
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Builds a stored-procedure call from the selected criterion and loads its result into the
    ''' grid. The criterion's visible text is passed as the first argument, and the chosen store as
    ''' the last.
    ''' </summary>
    Private Sub FiltraGrade()

        UsarCLS.RotinaErro = "FiltraGrade1"
        Try


            If txtBuscaRapida.Text = "" Then MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome) : txtBuscaRapida.Focus() : Exit Sub
            ' Indexes 7 and 8 are date criteria and need at least 10 characters, the length of a
            ' dd/mm/yyyy date.
            If cBoxPesquisa.SelectedIndex = 7 Or cBoxPesquisa.SelectedIndex = 8 Then If txtBuscaRapida.Text.Length < 10 Then MontaMsgBox("Data inválida!", 2, UsarCLS.paf_nome) : txtBuscaRapida.Text = "" : Exit Sub
            ' Web mode additionally requires at least 3 characters of search text.
            If UsarCLS.TemWEB = True And txtBuscaRapida.Text.Length < 3 Then MontaMsgBox("Só serão aceitos acima de 2 caracteres!", 2, UsarCLS.paf_nome) : txtBuscaRapida.Focus() : Exit Sub

            Dim SQL As String

            Select Case cBoxPesquisa.SelectedIndex

                ' Index 4 searches by numeric code, 7 and 8 by date, and every other index by
                ' text.
                Case 4 : SQL = "Execute Clientes_Filtra_Grade_Codigo " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & Formata_Numerico_Dados(cboLojaPesquisa.SelectedValue)
                Case 7, 8 : SQL = "Execute Clientes_Filtra_Grade_Data " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Data_Dados_ST(txtBuscaRapida.Text) & "," & Formata_Numerico_Dados(cboLojaPesquisa.SelectedValue)
                ' Text searches are wrapped in % on both sides, so "Sil" becomes "%Sil%" and
                ' matches that text anywhere in the field.
                Case Else : SQL = "Execute Clientes_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & Formata_Numerico_Dados(cboLojaPesquisa.SelectedValue)

            End Select

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, SQL, UsarCLS.TemWEB) = False Then MontaMsgBox("Erro ao carregar os dados da lista!", 2, UsarCLS.paf_nome) : Exit Sub
            ' An empty result only shows a notice and returns focus to the search box, so the
            ' store column and grid focus steps are skipped.
            If GridView2.RowCount = 0 Then MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome) : txtBuscaRapida.Focus() : Exit Sub

            ExibeColunaLoja()

            GridControl2.Focus()

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try
            FiltraGrade()
        Catch ex As Exception
        End Try

    End Sub

#End Region


End Class
