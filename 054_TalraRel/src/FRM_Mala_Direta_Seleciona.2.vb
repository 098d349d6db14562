' Lets the user pick which customers get a mailing by loading customer rows into GridView2 and
' ticking the "Mala Direta" column of every row loaded. Rows come from a stored procedure or from
' a SELECT built from the on-screen criteria. Load registers a skin and runs PageLoad, which hides
' the store fields when Licenca_Multilojas is off, clears the criteria and focuses the first
' customer-code box. The form-level Row field ties the grid to the photo grid: navigation sets
' Row, then SelecionaRegistro reads that row's store to load photos. Data paths report errors
' through ClasseFuncoesGerais, while most key and click handlers discard exceptions.
Imports System.Math
Imports ClassesMisterChefNet
Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Mala_Direta_Seleciona_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' PageLoad returns False only when its body throws before the last step, and in that
            ' case the form closes straight away.
            If Not PageLoad() Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoad() As Boolean

        Dim pLoaded As Boolean = False
        Try
            If FuncoesDados.Licenca_Multilojas = False Then
                lblLojaOrigem.Visible = False
                txtLojaOrigem.Visible = False
            End If
            ' These shared values are set before the steps below, so they are in place before any
            ' later error report from this form.
            ClasseFuncoesGerais.FormularioProgramaErro = "Selecao Mala Direta"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            LimpaTxtTela()
            FuncoesDados.LimpaeFoco(txtCodigoClienteInicial, False)
            pLoaded = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return pLoaded
    End Function
    ''' <summary>
    ''' Reloads the grid from Clientes_Carrega_Grade, passing the formatted ConfigLoja and the user
    ''' code. Returns False if the load fails or yields no rows. On success it puts focus back on
    ''' the row in Row, so a Row of 5 from earlier navigation refocuses row 5. If that assignment
    ''' throws, the inner Catch swallows it and the method still returns True.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        Dim pLoaded As Boolean = False
        Try
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, "Execute Clientes_Carrega_Grade " _
                                                  & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) _
                                                  & ", " & Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.TemWEB) Then
                pLoaded = True
            Else
                pLoaded = False
                Return pLoaded
            End If
            If GridView2.RowCount = 0 Then
                pLoaded = False
                Return pLoaded
            End If
            GridControl2.Visible = True
            GridControl2.Focus()

            Try
                GridView2.FocusedRowHandle = CInt(Row)
                Return pLoaded
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return pLoaded
    End Function
    ''' <summary>
    ''' Resets every criterion: text boxes emptied, RdAmbos checked, cbEstado set to its first
    ''' entry, both checkboxes cleared and all three dates set to now. SelecionaRegistro also calls
    ''' this, so moving between rows discards criteria the user has typed.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtIdadeInicio.Text = ""
            txtIdadeFim.Text = ""
            txtMesAniversario.Text = ""
            txtDiaAniversario.Text = ""
            RdAmbos.Checked = True
            txtCodigoClienteFinal.Text = ""
            txtNomeCliente.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            cbEstado.SelectedIndex = 0
            txtCEP.Text = ""
            txtDDD.Text = ""
            txtTelefone.Text = ""
            txtTipoCliente.Text = ""
            txtObservacao.Text = ""
            txtLojaOrigem.Text = ""
            txtCodigoClienteFinal.Text = ""
            txtCodigoClienteInicial.Text = ""
            txtLojaOrigem.Text = ""
            chkSemAtividade.Checked = False
            chkSemAtividade.Checked = False
            chkDataCadastro.Checked = False
            txtDataAtividade.DateTime = Now
            txtDataCadastroInicio.DateTime = Now
            txtDataCadastroFim.DateTime = Now
        Catch ex As Exception
        End Try
    End Sub
    Private Sub MudarCorFundo()
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Expands the photo panel by clearing its Collapsed flag.
    ''' </summary>
    Private Sub VoltaPanelsOriginal()
        Try
            OutlookPanelFoto.Collapsed = False
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The store is read from the grid row held in Row, not passed in, so callers must set Row to
    ''' the row of Codigo before calling. Photos for that code and store are loaded through the
    ''' photo connection and bound to GridControl1. The Finally restores the cursor on both success
    ''' and failure.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Dim pLoaded As Boolean = False
        Cursor.Current = Cursors.WaitCursor
        Try

            LimpaTxtTela()
            Dim pLoja As Integer
            ' CInt throws on an empty or non-numeric Loja cell; the Catch below then reports it
            ' and the method returns False.
            pLoja = CInt(GridView2.GetRowCellDisplayText(CInt(Row), "Loja"))

            GridControl1.DataSource = ComCLS.CarregaGridTotal(Configuracoes.Config.ConexaoDadosFotos, "Execute Fotos_Select " & FuncoesDados.Formata_Numerico_Dados(Codigo) & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(CStr(pLoja)), False).Tables(0)
            pLoaded = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
        Return pLoaded
    End Function
    ''' <summary>
    ''' Sets "Mala Direta" to the given value for data rows 0 to DataRowCount - 1. With no rows the
    ''' loop body never runs.
    ''' </summary>
    Private Sub MarcaDesmarca(ByVal MarcarTodos As Boolean)
        Try
            Dim cont As Integer = 0
            For cont = 0 To GridView2.DataRowCount - 1
                GridView2.SetRowCellValue(cont, "Mala Direta", MarcarTodos)
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            ' Style 4 is the Yes/No box, and the form closes only on Yes.
            If CDbl(MontaMsgBox("Deseja encerrar a tela ?", 4, Configuracoes.Config.paf_nome)) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter runs FiltraGrade(False), so at least one criterion is needed for rows to load.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                FiltraGrade(False)
                e.Handled = False
                Exit Sub

            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the full grid from the stored procedure. A False result just ends the handler
    ''' without a message.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If ModoCarregamentoGrade() = False Then Exit Sub
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FiltraGrade(ByVal Todos As Boolean)
        Cursor = Cursors.WaitCursor
        Try
            Dim SQL_Complementar As String
            Dim SQL As String
            SQL_Complementar = PreparaComandoSQL()
            If Todos = False And SQL_Complementar = "" Then
                MsgBox("Utilize algum critério para seleção. Caso deseje selecionar todos os seus clientes, vá no menu operações e use a funcção SELECIONAR TODOS OS CLIENTES DO CADASTRO.", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            If Todos = True Then SQL_Complementar = ""
            If SQL_Complementar = "" Then
                ' DATEDIFF(Year) counts calendar-year boundaries, not full years. Someone born in
                ' December and checked in January ten calendar years later gets 10 while still 9.
                SQL = "SELECT [Mala Direta], [Código Cliente], [Nome Cliente], Tipo, DATEDIFF(Year,[Data Nascimento],GetDate()) 'Idade', [Data Nascimento], Telefone, Homem, Endereço, Bairro, [e-mail], CEP, Loja, Cidade, Estado, [Última Visita], Numero, Complemento, [NomeTimeFutebol] FROM Clientes WHERE [Deletado] = 0 ORDER BY [Nome Cliente]"
            Else
                SQL = "SELECT [Mala Direta], [Código Cliente], [Nome Cliente], Tipo, DATEDIFF(Year,[Data Nascimento],GetDate()) 'Idade', [Data Nascimento], Telefone, Homem, Endereço, Bairro, [e-mail], CEP, Loja, Cidade, Estado, [Última Visita], Numero, Complemento, [NomeTimeFutebol] FROM Clientes WHERE [Deletado] = 0 AND " & SQL_Complementar & " ORDER BY [Nome Cliente]"
            End If
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, SQL, Configuracoes.Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os dados da lista!", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            If GridView2.RowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, Configuracoes.Config.paf_nome)
            Else
                GridControl2.Focus()
            End If
            ' Every loaded row is ticked for the mailing, including after a criteria search; with
            ' zero rows this does nothing.
            MarcaDesmarca(True)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FiltraGrade(False)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Steps from the first selected row. With RowCount 10 and row 9 selected, 9 + 1 = 10 stops
    ''' here; with row 3 selected, Row becomes 4. If no row is selected, indexing the empty array
    ''' throws and the Catch reports it. Row is set before SelecionaRegistro because that method
    ''' reads Loja from Row.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If
            Row = GridView2.GetSelectedRows()(0) + 1
            Dim Codigo As String
            Codigo = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")
            SelecionaRegistro(Codigo, False)
            GridView2.FocusedRowHandle = CInt(Row)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ProximoRegistro. Row 0 is the stop condition, and any other selected row moves Row
    ''' back by one.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) = 0 Then
                Exit Sub
            End If
            Row = GridView2.GetSelectedRows()(0) - 1
            Dim Codigo As String
            Codigo = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")
            SelecionaRegistro(Codigo, False)
            GridView2.FocusedRowHandle = CInt(Row)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the focused row instead of the selection. Negative handles are not data rows, so they
    ''' are skipped before reading "Código Cliente".
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            Dim Codigo As String
            Codigo = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")
            SelecionaRegistro(Codigo, False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns Enter on these three controls into a Tab so focus moves on. Handled stops the Enter
    ''' key press itself from being processed.
    ''' </summary>
    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEstado.KeyPress, chkFidelidade.KeyPress, chkEspecial.KeyPress
        Try
            If e.KeyChar = ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' PageDown and PageUp step through the grid rows, and Escape asks before closing the form.
    ''' </summary>
    Private Sub FRM_Mala_Direta_Seleciona_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.PageDown Then
                ProximoRegistro()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.PageUp Then
                AnteriorRegistro()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = False
                Exit Sub
            End If
            ' F2 here only lets pending window messages run.
            If e.KeyCode = Keys.F2 Then
                Application.DoEvents()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtTipoCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTipoCliente.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                ' F2 opens a picker for TipoCliente that fills txtTipoCliente. Backspace clears
                ' the whole field, not just one character.
                TelaEscolheItem("TipoCliente", txtTipoCliente, "", True, "", "")
                e.Handled = False
            End If
            If e.KeyCode = Keys.Back Then
                txtTipoCliente.Text = ""
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtCodigoExterno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
