' Runs the supplier registration form. On load it fills the state combo from the IBGE UF table and
' clears the edit fields. Unless the web connection is in use, it then loads the supplier grid and
' shows the selected row. The shared VariavelGravacao flag and the toolbar routines switch the
' form between browse mode and new-record mode. InserirRegistro and UpdateRegistro build Execute
' statements from the field values and send them through UsarCLS.InserirAtualizaRegistro;
' FinalizaGravacao then reselects the record and reloads the grid. Each routine sets
' UsarCLS.RotinaErro first, so errors sent to MontaMsgErro and MontaInsertErro are tagged with the
' routine that raised them.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Partial Public Class FRM_Cadastro_Fornecedor
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Controles do Form "

#End Region

#Region " Variaveis do Form "

#End Region

#Region " Focos do Form"

    ''' <summary>
    ''' A False result from PageLoad closes the form before it is shown; any exception raised during
    ''' loading is caught and dropped here.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region " Rotinas Automaticas do Form "
    ''' <summary>
    ''' Returns True only when it reaches one of the two success points: the early web exit or the
    ''' end after the grid loads. A caught exception leaves it False, so the Load handler closes the
    ''' form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' RotinaErro holds the name of the running routine for the error-report helpers; every
        ' routine overwrites it on entry, so it reflects the most recent one.
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Cadastro Fornecedores"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            '===================================================================
            'UF/Estado
            '===================================================================
            Dim SQLUF As String
            ' The aliases give PreencheComboBox its display member (Sigla) and value member
            ' (Codigo). The IBGE code then comes back as cbEstado.SelectedValue when a record is
            ' saved.
            SQLUF = "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"

            PreencheComboBox(cbEstado, SQLUF, "Sigla", "Codigo")

            ' CancelaTxt runs after the state combo is filled, and it ends by calling
            ' PreencheUFCidadeDefault.
            CancelaTxt()
            VariavelGravacao = False
            cBoxPesquisa.SelectedIndex = 1

            ' In web mode the grid is not loaded, so the form opens with no grid data and no
            ' selected record.
            If UsarCLS.TemWEB = True Then
                PageLoad = True
                Exit Function
            End If

            btRestaurar.Visible = True

            If ModoCarregamentoGrade() = False Then
                PageLoad = False
                Exit Function
            End If

            ' Row is a form-level field. ModoCarregamentoGrade also reads it to refocus the grid
            ' after each reload; here it takes the first selected row handle.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Fornecedor"), False)
            End If

            ' DataRowCount counts data rows only. With no suppliers the form goes straight into
            ' new-record mode, and Load=True keeps the access-denied box silent.
            If GridView2.DataRowCount = 0 Then
                IniciaGravacao(True)
            End If

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' When the quick-search box has text, FiltraGrade replaces the full reload, so the grid keeps
    ''' the user's filter.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ' True se carregou a grade
        ' False se houve erro 
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        ModoCarregamentoGrade = False
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            ' The grid is loaded by running the Fornecedores_Carrega_Grade stored procedure
            ' through CarregaGridTotalLocal.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Fornecedores_Carrega_Grade", UsarCLS.TemWEB) = False Then
                ModoCarregamentoGrade = False
                Exit Function
            End If
            ModoCarregamentoGrade = True

            ' The result is already True at this point; an empty grid only moves focus to the
            ' quick-search box.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            Else
                GridControl2.Visible = True
                GridControl2.Focus()
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try


        ' Reached only when the grid has rows or an exception was caught. It restores the focused
        ' row from the shared Row field, and any error from an out-of-range handle is ignored.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Clears every edit field and both checkboxes, then reapplies the default state and city
    ''' through PreencheUFCidadeDefault.
    ''' </summary>
    Private Sub CancelaTxt()
        Try
            txtCodigoFornecedor.Text = ""
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""

            txtNomeFornecedor.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            txtCEP.Text = ""
            txtDDI.Text = ""
            txtPais.Text = ""
            txtDDD.Text = ""
            txtTelefone.Text = ""
            txtFax.Text = ""
            txtContato.Text = ""
            chkMalaDireta.Checked = False
            txtCNPJ.Text = ""
            txtIE.Text = ""
            txtEmail.Text = ""
            txtWWW.Text = ""
            txtObservacao.Text = ""
            txtNomeOriginal.Text = ""
            chkPR.Checked = False

            ' The CNPJ mask is set again on every clear, so each new record starts with CNPJ
            ' formatting.
            txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ

            txtPlano1.Text = ""
            txtPlano2.Text = ""

            txtNumero.Text = ""
            txtComplemento.Text = ""

            PreencheUFCidadeDefault()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Sub

    Private Sub MudarCorFundo()
        Try
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Switches to new-record mode. The Novo button's caption becomes "Gravar Nova Ficha", so the
    ''' same button now saves. Cancel gets F4, while Gravar and Excluir are disabled and lose their
    ''' shortcuts (0 means no shortcut).
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"

            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = System.Windows.Forms.Shortcut.F4

            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = 0

            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = 0

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Mirrors DesabilitaBotoesToolBar for browse mode: Novo inserts again, Gravar gets F5, Excluir
    ''' gets F6, and Cancel is disabled.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "HabilitaBotoesToolBar"
        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"

            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = 0

            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5

            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.F6

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' When Inserir is False the form stays as it is. The denial message appears only when the call
    ''' does not come from loading (Load=False).
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try


            If Inserir = False Then
                If Load = False Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                End If
                Exit Sub
            End If

            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            CancelaTxt()

            LimpaeFoco(txtNomeFornecedor, False)

            ' In new-record mode the old city text field and its label are hidden; the save
            ' routines read the city from cbCidade.
            lblCidadeAntiga.Visible = False
            txtCidade.Visible = False
        Catch ex As Exception
        End Try


    End Sub

    Private Sub FinalizaGravacao()
        UsarCLS.RotinaErro = "FinalizaGravacao1"
        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()

            ' GUID is the form-level value that InserirRegistro sets for the row it just created.
            SelecionaRegistro(GUID, True)

            ' In web mode the grid is disconnected instead of reloaded, so no row search follows.
            If UsarCLS.TemWEB Then
                ' DESCONECTA GRID
                GridControl2.DataSource = Nothing
            Else
                If ModoCarregamentoGrade() = False Then
                    Exit Sub
                End If
                If GridView2.RowCount <> 0 Then
                    ' Searches row by row for the supplier code now shown in txtCodigoFornecedor
                    ' and focuses the first match. If there is no match, focus stays where the
                    ' reload left it.
                    For i As Integer = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Código Fornecedor") = txtCodigoFornecedor.Text Then
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If

                txtBuscaRapida.Focus()
            End If


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try


    End Sub


#End Region

#Region " Rotinas de Inserção, Atualização e Exclusão dos Dados "

    Private Function InserirRegistro() As Boolean
        ' True se gravou com sucesso
        ' False se não conseguiu gravar
        UsarCLS.RotinaErro = "InserirRegistro1"
        InserirRegistro = False
        Try


            ' A new GUID is made on every insert and sent as the first parameter. It is also kept
            ' in the form field so FinalizaGravacao can find the new row.
            GUID = System.Guid.NewGuid.ToString

            Dim SQLStr As String

            ' Parameters are positional, so their order must match the procedure's parameter list.
            ' City and state are each sent twice: first the combo text, later the SelectedValue
            ' code.
            SQLStr = "Execute Fornecedores_Inserir_Registro " & crtTexto(GUID)
            SQLStr = SQLStr & "," & crtTexto(txtNomeFornecedor.Text)
            SQLStr = SQLStr & "," & crtTexto(UsarCLS.ConfigUsuarioNome)
            SQLStr = SQLStr & "," & crtTexto(txtEndereco.Text)
            SQLStr = SQLStr & "," & crtTexto(txtBairro.Text)
            SQLStr = SQLStr & "," & crtTexto(cbCidade.Text)
            SQLStr = SQLStr & "," & crtTexto(cbEstado.Text)
            SQLStr = SQLStr & "," & crtTexto(txtCEP.Text)
            SQLStr = SQLStr & "," & crtTexto(txtDDI.Text)
            SQLStr = SQLStr & "," & crtTexto(txtPais.Text)
            SQLStr = SQLStr & "," & crtTexto(txtDDD.Text)
            SQLStr = SQLStr & "," & crtTexto(txtTelefone.Text)
            SQLStr = SQLStr & "," & crtTexto(txtFax.Text)
            SQLStr = SQLStr & "," & crtTexto(txtEmail.Text)
            SQLStr = SQLStr & "," & crtTexto(txtContato.Text)
            SQLStr = SQLStr & "," & crtTexto(txtCNPJ.Text)
            SQLStr = SQLStr & "," & crtBooleano(chkMalaDireta.Checked)
            SQLStr = SQLStr & "," & crtTexto(txtObservacao.Text)
            SQLStr = SQLStr & "," & crtTexto(txtIE.Text)
            SQLStr = SQLStr & "," & crtTexto(txtWWW.Text)
            SQLStr = SQLStr & "," & crtTexto(txtPlano1.Text)
            SQLStr = SQLStr & "," & crtTexto(txtPlano2.Text)
            SQLStr = SQLStr & "," & crtTexto(cbCidade.SelectedValue)
            SQLStr = SQLStr & "," & crtTexto(cbEstado.SelectedValue)
            SQLStr = SQLStr & "," & crtTexto(txtNumero.Text)
            SQLStr = SQLStr & "," & crtTexto(txtComplemento.Text)


            ' Returns True only when the helper reports success; a caught exception leaves it
            ' False.
            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQLStr, UsarCLS.TemWEB) = True Then
                InserirRegistro = True
            Else
                InserirRegistro = False
                Exit Function
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Unlike an insert, no GUID is sent. The row is picked by the numeric supplier code, sent as
    ''' the 21st argument, and the current time is sent as the update date.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        ' True se gravou com sucesso
        ' False se não conseguiu gravar
        UsarCLS.RotinaErro = "UpdateRegistro1"
        UpdateRegistro = False
        Try
            Dim SQLstr As String


            SQLstr = "Execute Fornecedores_Update_Registro "
            SQLstr = SQLstr & crtTexto(txtNomeFornecedor.Text)
            SQLstr = SQLstr & "," & crtData(Now)
            SQLstr = SQLstr & "," & crtTexto(UsarCLS.ConfigUsuarioNome)
            SQLstr = SQLstr & "," & crtTexto(txtEndereco.Text)
            SQLstr = SQLstr & "," & crtTexto(txtBairro.Text)
            SQLstr = SQLstr & "," & crtTexto(cbCidade.Text)
            SQLstr = SQLstr & "," & crtTexto(cbEstado.Text)
            SQLstr = SQLstr & "," & crtTexto(txtCEP.Text)
            SQLstr = SQLstr & "," & crtTexto(txtDDI.Text)
            SQLstr = SQLstr & "," & crtTexto(txtPais.Text)
            SQLstr = SQLstr & "," & crtTexto(txtDDD.Text)
            SQLstr = SQLstr & "," & crtTexto(txtTelefone.Text)
            SQLstr = SQLstr & "," & crtTexto(txtFax.Text)
            SQLstr = SQLstr & "," & crtTexto(txtEmail.Text)
            SQLstr = SQLstr & "," & crtTexto(txtContato.Text)
            SQLstr = SQLstr & "," & crtTexto(txtCNPJ.Text)
            SQLstr = SQLstr & "," & crtBooleano(chkMalaDireta.Checked)
            SQLstr = SQLstr & "," & crtTexto(txtObservacao.Text)
            SQLstr = SQLstr & "," & crtTexto(txtIE.Text)
            SQLstr = SQLstr & "," & crtTexto(txtWWW.Text)
            SQLstr = SQLstr & "," & crtNumero(txtCodigoFornecedor.Text)
            SQLstr = SQLstr & "," & crtTexto(txtPlano1.Text)
            SQLstr = SQLstr & "," & crtTexto(txtPlano2.Text)
            SQLstr = SQLstr & "," & crtTexto(cbCidade.SelectedValue)
            SQLstr = SQLstr & "," & crtTexto(cbEstado.SelectedValue)
            SQLstr = SQLstr & "," & crtTexto(txtNumero.Text)
            SQLstr = SQLstr & "," & crtTexto(txtComplemento.Text)

            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQLstr, UsarCLS.TemWEB) = True Then
                UpdateRegistro = True
            Else
                UpdateRegistro = False
                Exit Function
            End If

            ' Estoque rows refer to suppliers by name, so a rename is carried over to them. For
            ' example, renaming "ABC Ltda" to "ABC Comercio" updates the Estoque rows whose
            ' Fornecedor is "ABC Ltda". A failure here only shows a message; UpdateRegistro still
            ' returns True.
            If Trim(txtNomeFornecedor.Text) <> Trim(txtNomeOriginal.Text) Then
                If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Estoque] SET [Fornecedor] = " & crtTexto(txtNomeFornecedor.Text) & " WHERE [Fornecedor] = " & crtTexto(txtNomeOriginal.Text), UsarCLS.TemWEB) Then
                    MsgBox("Erro ao atualizar o nome do fornecedor no cadastro de produtos !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                End If
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

End Class
