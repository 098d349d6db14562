' Drives an accounts-payable maintenance form: on load it fills a grid of payable accounts for the
' current store and shows the selected one, or opens a blank entry when none exist. Entry mode is
' tracked by the shared EmGravando flag, which blocks record navigation and closing while a new
' account is being typed. InserirRegistro and UpdateRegistro send the field values to the
' database. FinalizaGravacao then leaves entry mode, reloads the saved record through the shared
' GUID and refocuses its grid row.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows
Imports System.Windows.Forms
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports FuncoesDados
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel

Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs the form's setup through frmLoad and closes the form when that setup reports failure.
    ''' Any exception raised here is discarded.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Pagar_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Registers the custom skin assembly before any control setup so the skin can be applied
        ' to the form.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try

            Dim Cancelar As Boolean = frmLoad()

            ' frmLoad returns False on failure, so False here means the form cannot be used.
            If Cancelar = False Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handles keyboard shortcuts at form level. Navigation and closing are ignored while a new
    ''' record is being entered.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Pagar_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If EmGravando = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    Exit Sub
                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    Exit Sub
                End If
            End If

            ' Escape goes through FechaTela rather than closing directly. It is blocked during
            ' entry so unsaved input is not abandoned by a keypress.
            If e.KeyCode = Keys.Escape And EmGravando = False Then
                FechaTela()
                Exit Sub
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Prepares the form and returns True when it may stay open. A caught exception leaves the
    ''' Boolean at its default False, so the caller closes the form.
    ''' </summary>
    Private Function frmLoad() As Boolean

        Try

            frmCancel()

            ' Starts outside entry mode, so navigation keys work unless IniciaGravacao is reached
            ' below.
            EmGravando = False

            cBoxPesquisa.SelectedIndex = 3 'contas em aberto

            ' In web mode setup stops here, before the restore button is shown and before the grid
            ' is filled.
            If TemWEB = True Then
                Return True
            End If

            btRestaurar.Visible = True

            If PreencheGrade() = False Then
                Return False
            End If

            If GridView2.RowCount <> 0 Then 'Existe Pelo Menos um Registro no DBASE

                ' Stores the first selected row handle in the shared Row field, which
                ' PreencheGrade later uses to restore focus. It then loads that row's control
                ' number into the edit fields.
                Row = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "N Controle"), False)

            End If

            ' With an empty grid the form opens directly in entry mode. Passing True suppresses
            ' the access-denied message for users without insert permission.
            If GridView2.DataRowCount = 0 Then

                IniciaGravacao(True)

            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reloads the grid for the current store. It returns True once data is bound, even with zero
    ''' rows, and returns the default False if an exception is caught.
    ''' </summary>
    Private Function PreencheGrade() As Boolean

        Try

            ' An active quick search takes over: the grid is filtered and not reloaded from the
            ' database.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            End If

            ' The store number is formatted by crtNumero and appended to the stored-procedure
            ' command text.
            Dim ds As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Contas_Pagar_Carrega_Grade " & crtNumero(ConfigLoja), Config.TemWEB, True)

            'formata o valor para duas casas decimais
            For Each linha As DataRow In ds.Tables(0).Rows
                linha("Valor") = (C_decCampo(ComCLS.FormataCasasDecimais(linha("valor"), 2)))
            Next

            ' The grid is bound only after Valor is reformatted, so it never shows the raw values.
            GridControl2.DataSource = ds.Tables(0)

            PreencheGrade = True

            ' With no rows there is nothing to focus, so the cursor goes to the quick search box
            ' and the grid keeps its current visibility.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()

            ' Row may hold a handle from an earlier, larger result, so a failure to restore focus
            ' is ignored.
            Try
                GridView2.FocusedRowHandle = Row
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Resets every edit field for a new or empty record. Operator and registration date are
    ''' prefilled with the logged-in user and today's date.
    ''' </summary>
    Private Sub frmCancel()

        Try

            txtOperador.Text = ConfigUsuarioNome
            txtDataRegistro.Text = Now.ToShortDateString
            txtDataAtualizacao.Text = Nullo
            txtNumeroControle.Text = Nullo
            chkPagamento.Checked = False
            txtDataEmissao.Text = Nullo
            txtDataVcto.Text = Nullo
            txtCredor.Text = Nullo
            txtValor.Text = Nullo
            txtBanco.Text = Nullo
            txtCodigoBarras.Text = Nullo
            txtDocumento.Text = Nullo
            chkInvestimento.Checked = False
            txtPlanoContas1.Text = Nullo
            txtPlanoContas2.Text = Nullo
            txtHistorico.Text = Nullo
            txtCodigoContaPagamento.Text = Nullo
            txtContaPagamento.Text = Nullo
            txtDataPagamento.Text = Nullo
            txtEmissaoPagamento.Text = Nullo
            txtValorPagamento.Text = Nullo
            txtCheque.Text = Nullo
            chkFrete.Checked = False
            txtCNPJ.Text = Nullo
            txtIE.Text = Nullo
            txtUF.Text = Nullo
            txtModeloNF.Text = Nullo
            txtSerieNF.Text = Nullo
            txtSubserieNF.Text = Nullo
            txtCFOP.Text = Nullo
            txtValorICMS.Text = Nullo
            txtBaseCalculo.Text = Nullo
            txtIsenta.Text = Nullo
            txtOutras.Text = Nullo
            cbModalidade.Text = Nullo

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Puts the toolbar into entry mode. Only Cancel stays active, on F4, and the Novo button's
    ''' caption changes to signal that it now saves the new record.
    ''' </summary>
    Private Function disabledToolBar()

        Try

            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New BarShortcut(Keys.F4)
            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New BarShortcut(Keys.None)
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = New BarShortcut(Keys.None)
            btnMenuEfetuaPgto.Enabled = False
            btnMenuEfetuaPgto.ItemShortcut = New BarShortcut(Keys.None)
            btnMenuCancelaPgto.Enabled = False
            btnMenuCancelaPgto.ItemShortcut = New BarShortcut(Keys.None)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Restores browse mode, undoing disabledToolBar. Save, delete and the two payment actions get
    ''' F5, F6, F11 and F12, and Cancel loses its shortcut.
    ''' </summary>
    Private Function enabledToolBar()

        Try

            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New BarShortcut(Keys.None)
            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New BarShortcut(Keys.F5)
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New BarShortcut(Keys.F6)
            btnMenuEfetuaPgto.Enabled = True
            btnMenuEfetuaPgto.ItemShortcut = New BarShortcut(Keys.F11)
            btnMenuCancelaPgto.Enabled = True
            btnMenuCancelaPgto.ItemShortcut = New BarShortcut(Keys.F12)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Enters new-record mode if the user has insert permission. Load is True only when called from
    ''' frmLoad, where a denial stays silent.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If Inserir = False Then
                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                End If
                Exit Sub
            End If

            ' The flag is set first, then the toolbar and fields are reset, and then the cursor
            ' moves to the creditor, the first field typed.
            EmGravando = True

            disabledToolBar()
            frmCancel()
            txtCredor.Focus()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Leaves entry mode after a save and shows the saved record. GUID must already hold the key
    ''' returned by InserirRegistro.
    ''' </summary>
    Private Sub FinalizaGravacao()

        Try
            EmGravando = False
            enabledToolBar()
            SelecionaRegistro(GUID, True)

            ' In web mode the grid is unbound instead of reloaded.
            If TemWEB = True Then
                GridControl2.DataSource = Nothing
                Exit Sub
            End If

            If PreencheGrade() = False Then Exit Sub

            ' Finds the reloaded row whose control number matches the record just shown and
            ' focuses it. For example, control number 125 at row 7 focuses row 7.
            If GridView2.RowCount <> 0 Then
                For i As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "N Controle") = txtNumeroControle.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves a new payable. It first warns about a probable duplicate, then inserts and stores the
    ''' new key in GUID. It returns False on cancel or failure.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        Try
            ' The duplicate check matches creditor, due date, value and store. For example, the
            ' same creditor, due date and value already saved in this store triggers the prompt.
            Dim Consulta As String = "Execute Contas_Pagar_Existe "

            Consulta &= crtTexto(txtCredor.Text)
            Consulta &= "," & crtData(txtDataVcto.Text)
            Consulta &= "," & crtNumero(txtValor.Text)
            Consulta &= "," & crtNumero(ConfigLoja)


            Dim ConexaoDados As String

            ' Web mode sends the insert through the FuncoesDados connection. Otherwise the local
            ' data connection is used.
            If TemWEB = True Then
                ConexaoDados = ConexaoFuncoesDados
            Else
                ConexaoDados = Config.ConexaoDados
            End If

            ' A failed lookup aborts the insert. A non-empty Retorno1 means a matching account was
            ' found.
            If ComCLS.ProcuraCampoBD1("Loja", ConexaoDados, Consulta, TemWEB, True) = False Then
                Return False
            End If

            If ComCLS.Retorno1 <> "" Then
                If MsgBox("Existe uma conta cadastrada com o mesmo credor, valor e vencimento desta, deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    Return False
                End If
            End If

            Dim Moda As String

            ' Maps the modality list to a stored code: index 0 gives an empty string, and indexes
            ' 1 to 3 give "0" to "2" (for example, index 2 becomes "1"). No selection (-1) matches
            ' no case and leaves Moda as Nothing.
            Select Case cbModalidade.SelectedIndex
                Case 0
                    Moda = ""
                Case 1
                    Moda = 0
                Case 2
                    Moda = 1
                Case 3
                    Moda = 2
            End Select

            If ComCLS.ContaPagarInsert(ConexaoDados, ConfigUsuarioNome, txtDataEmissao.Text, txtDataVcto.Text, txtCredor.Text, txtValor.Text, txtBanco.Text, txtDocumento.Text,
                                       chkInvestimento.Checked, txtCodigoBarras.Text, txtPlanoContas1.Text, txtPlanoContas2.Text, txtHistorico.Text, ConfigLoja, False, 0,
                                       TemWEB, chkFrete.Checked, txtCNPJ.Text, txtIE.Text, txtUF.Text, txtModeloNF.Text, txtSerieNF.Text, txtSubserieNF.Text, txtCFOP.Text, txtBaseCalculo.Text,
                                       txtIsenta.Text, txtOutras.Text, Moda, txtValorICMS.Text, "", Nothing, TemWEB) = True Then
                ' Retorno2 carries the key of the inserted record, which FinalizaGravacao uses to
                ' reselect it.
                GUID = ComCLS.Retorno2
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Saves edits to the displayed record. Unlike InserirRegistro, it does no duplicate check, and
    ''' it always uses the FuncoesDados connection.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        Try

            Dim Moda As String

            Select Case cbModalidade.SelectedIndex
                Case 0
                    Moda = ""
                Case 1
                    Moda = 0
                Case 2
                    Moda = 1
                Case 3
                    Moda = 2
            End Select

            ' Arguments are passed by position, so their order must match the procedure's
            ' parameter list. The record is identified by control number plus store, and the
            ' update timestamp and user come first.
            Dim Consulta As String = "Execute Contas_Pagar_Update_Registro_01_28 "
            Consulta &= crtData(Now)
            Consulta &= "," & crtTexto(ConfigUsuarioNome)
            Consulta &= "," & crtData(txtDataEmissao.Text)
            Consulta &= "," & crtData(txtDataVcto.Text)
            Consulta &= "," & crtTexto(txtCredor.Text)
            Consulta &= "," & crtNumero(txtValor.Text)
            Consulta &= "," & crtTexto(txtBanco.Text)
            Consulta &= "," & crtTexto(txtDocumento.Text)
            Consulta &= "," & crtBooleano(chkInvestimento.Checked)
            Consulta &= "," & crtTexto(txtCodigoBarras.Text)
            Consulta &= "," & crtTexto(txtPlanoContas1.Text)
            Consulta &= "," & crtTexto(txtPlanoContas2.Text)
            Consulta &= "," & crtTexto(txtHistorico.Text)
            Consulta &= "," & crtNumero(txtNumeroControle.Text)
            Consulta &= "," & crtNumero(ConfigLoja)
            Consulta &= "," & crtBooleano(chkFrete.Checked)
            Consulta &= "," & crtTexto(txtCNPJ.Text)
            Consulta &= "," & crtTexto(txtIE.Text)
            Consulta &= "," & crtTexto(txtUF.Text)
            ' Optional fiscal numbers go through crtNumeroNullo, so a blank box is passed
            ' differently from a number.
            Consulta &= "," & crtNumeroNullo(txtModeloNF.Text)
            Consulta &= "," & crtTexto(txtSerieNF.Text)
            Consulta &= "," & crtTexto(txtSubserieNF.Text)
            Consulta &= "," & crtNumeroNullo(txtCFOP.Text)
            Consulta &= "," & crtNumeroNullo(txtBaseCalculo.Text)
            Consulta &= "," & crtNumeroNullo(txtIsenta.Text)
            Consulta &= "," & crtNumeroNullo(txtOutras.Text)
            Consulta &= "," & crtNumeroNullo(Moda)
            Consulta &= "," & crtNumeroNullo(txtValorICMS.Text)

            ' The result of the database call is passed straight back. An exception leaves the
            ' default False after the message is shown.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, Consulta, TemWEB) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Class
