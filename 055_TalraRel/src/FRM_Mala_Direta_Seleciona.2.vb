' Loads non-deleted customers from the Clientes table into GridControl2, either by criteria built
' from the filter fields or all of them, and ticks the Mala Direta cell of every row returned.
' Moving through that grid loads the current customer's photos into GridControl1. The shared Row
' field holds the grid row being worked on: the navigation routines set it, and SelecionaRegistro
' then reads that row's Loja cell. Most routines record a label in UsarCLS.RotinaErro before their
' work, and on an exception pass its message to MontaMsgErro and MontaInsertErro.
Imports System.Drawing.Printing
Imports Stimulsoft.Controls
Imports Microsoft.Win32
Imports TalraRel.FuncoesDados

Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis do Formulario"

#End Region

#Region "Controles"

#End Region

#Region "Rotinas de Controle e Inicializacao"

    ''' <summary>
    ''' PageLoad returns False only when its own Try hits an exception, and in that case the form
    ''' closes instead of opening half set up.
    ''' </summary>
    Private Sub FRM_Mala_Direta_Seleciona_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Return
            End If
        Catch Erro As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' The result starts as False and becomes True only as the last step, so an exception in any
    ''' earlier step leaves False for the Load handler.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            ' Without the multi-store licence, the origin-store label and box are hidden.
            If Licenca_Multilojas = False Then
                Me.lblLojaOrigem.Visible = False
                Me.txtLojaOrigem.Visible = False
            End If

            UsarCLS.FormularioProgramaErro = "Selecao Mala Direta"
            UsarCLS.ExeProgramaErro = "Mister Chef Principal"


            ' The fields are cleared first so that the cursor lands in an empty initial customer
            ' code box.
            LimpaTxtTela()
            LimpaeFoco(Me.txtCodigoClienteInicial, False)

            PageLoad = True
        Catch Erro As Exception
            UsarCLS.MontaMsgErro(Erro.Message, True)
            UsarCLS.MontaInsertErro(Erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reloads GridControl2 through Clientes_Carrega_Grade with the configured store number. It
    ''' returns True only when the load succeeds and at least one row comes back.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, "Execute Clientes_Carrega_Grade " & Formata_Numerico_Dados(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = True Then
                ModoCarregamentoGrade = True
            Else
                Return False
            End If

            If Me.GridView2.RowCount = 0 Then
                ModoCarregamentoGrade = False
                Return ModoCarregamentoGrade

            End If

            Me.GridControl2.Visible = True
            Me.GridControl2.Focus()

            ' Row may be unset or past the end of the new row set, so a failed refocus is ignored
            ' and does not change the True result.
            Try
                Me.GridView2.FocusedRowHandle = CInt(Row)
            Catch Erro As Exception
            End Try

        Catch Erro As Exception
            UsarCLS.MontaMsgErro(Erro.Message, True)
            UsarCLS.MontaInsertErro(Erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets every filter input: texts empty, first state entry, the RdAmbos option, checkboxes
    ''' cleared, and all three date pickers set to the current moment.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            Me.txtIdadeInicio.Text = ""
            Me.txtIdadeFim.Text = ""

            Me.txtMesAniversario.Text = ""
            Me.txtDiaAniversario.Text = ""

            Me.RdAmbos.Checked = True

            Me.txtCodigoClienteFinal.Text = ""

            Me.txtNomeCliente.Text = ""
            Me.txtEndereco.Text = ""
            Me.txtBairro.Text = ""
            Me.txtCidade.Text = ""
            Me.cbEstado.SelectedIndex = 0
            Me.txtCEP.Text = ""
            Me.txtDDD.Text = ""
            Me.txtTelefone.Text = ""
            Me.txtTipoCliente.Text = ""
            Me.txtObservacao.Text = ""
            Me.txtLojaOrigem.Text = ""


            Me.txtCodigoClienteFinal.Text = ""
            Me.txtCodigoClienteInicial.Text = ""

            Me.txtLojaOrigem.Text = ""


            Me.chkSemAtividade.Checked = False
            Me.chkSemAtividade.Checked = False
            Me.chkDataCadastro.Checked = False

            Me.txtDataAtividade.DateTime = Now()

            Me.txtDataCadastroInicio.DateTime = Now()
            Me.txtDataCadastroFim.DateTime = Now()

        Catch Erro As Exception
            Return
        End Try
    End Sub

    Private Sub MudarCorFundo()
        Try


        Catch Erro As Exception
            Return
        End Try
    End Sub

    Private Sub VoltaPanelsOriginal()
        Try
            Me.OutlookPanelFoto.Collapsed = False


        Catch Erro As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Codigo selects the customer, but the store number comes from the Loja cell of grid row Row.
    ''' Callers must therefore set Row to that customer's row first. The filter fields are cleared
    ''' before the photos load, and the Finally restores the cursor even when the query fails.
    ''' TemGUID is not read here.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        SelecionaRegistro = False
        Cursor.Current = Cursors.WaitCursor
        Try
            UsarCLS.RotinaErro = "SelecionaRegistro1"
            LimpaTxtTela()


            Dim LojaNumero As Integer = Me.GridView2.GetRowCellDisplayText(CInt(Row), "Loja")

            Me.GridControl1.DataSource = UsarCLS.CarregaGridTotal(UsarCLS.ConexaoDadosFotos, "Execute Fotos_Select " & Formata_Numerico_Dados(Codigo) & "," & UsarCLS.Formata_Numerico_Dados(CStr(LojaNumero)), False).Tables(0)
            SelecionaRegistro = True

        Catch Erro As Exception
            UsarCLS.MontaMsgErro(Erro.Message, True)
            UsarCLS.MontaInsertErro(Erro.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Writes MarcarTodos into the Mala Direta cell by data row index, from 0 to DataRowCount-1. An
    ''' empty grid writes nothing, and any error ends the loop without a message.
    ''' </summary>
    Private Sub MarcaDesmarca(ByVal MarcarTodos As Boolean)
        Try
            For indice As Integer = 0 To Me.GridView2.DataRowCount - 1
                Me.GridView2.SetRowCellValue(indice, "Mala Direta", MarcarTodos)
            Next indice
        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region "Botoes de Menu e Barra de Ferramentas"

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFRM()
        Catch Erro As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' The form closes only on a Yes answer; any other answer leaves it open.
    ''' </summary>
    Private Sub CloseFRM()

        Try
            If MontaMsgBox("Deseja encerrar a tela ?", 4, UsarCLS.paf_nome) = vbYes Then
                Me.Close()
                Return
            End If
        Catch Erro As Exception
            Return
        End Try
    End Sub

    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            AnteriorRegistro()
        Catch Erro As Exception
            Return
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            ProximoRegistro()
        Catch Erro As Exception
            Return
        End Try
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = 13 Then
                FiltraGrade(False)
                e.Handled = False
                Return
            End If

        Catch Erro As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the store's default list through ModoCarregamentoGrade.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            If ModoCarregamentoGrade() = False Then
                Return
            End If


        Catch Erro As Exception
            Return
        End Try
    End Sub

    Private Sub FiltraGrade(ByVal Todos As Boolean)
        UsarCLS.RotinaErro = "FiltraGrade1"
        Cursor = Cursors.WaitCursor
        Try

            Dim ComandoSQL As String = PreparaComandoSQL()
            Dim Sentenca As String

            If Todos = False And ComandoSQL = "" Then

                MsgBox("Utilize algum critério para seleção. Caso deseje selecionar todos os seus clientes, vá no menu operações e use a funcção SELECIONAR TODOS OS CLIENTES DO CADASTRO.", 64, UsarCLS.paf_nome)
                Return


            End If

            ' Criteria are discarded so that select-all ignores any filled-in fields.
            If Todos = True Then
                ComandoSQL = ""
            End If


            ' Both queries have the same column list; the second only adds the criteria with AND
            ' after the deleted-row check. Idade is the SQL Server DATEDIFF year count, which
            ' counts calendar years crossed: a birth year 34 years before the current one gives
            ' 34, whatever the month.
            If ComandoSQL = "" Then
                Sentenca = "SELECT [Mala Direta], [Código Cliente], [Nome Cliente], Tipo, DATEDIFF(Year,[Data Nascimento],GetDate()) 'Idade', [Data Nascimento], Telefone, Homem, Endereço, Bairro, [e-mail], CEP, Loja, Cidade, Estado, [Última Visita] FROM Clientes " & _
                           "WHERE [Deletado] = 0 ORDER BY [Nome Cliente]"
            Else
                Sentenca = "SELECT [Mala Direta], [Código Cliente], [Nome Cliente], Tipo, DATEDIFF(Year,[Data Nascimento],GetDate()) 'Idade', [Data Nascimento], Telefone, Homem, Endereço, Bairro, [e-mail], CEP, Loja, Cidade, Estado, [Última Visita] FROM Clientes " & _
                           "WHERE [Deletado] = 0 AND " & ComandoSQL & " ORDER BY [Nome Cliente]"
            End If
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, Sentenca, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 2, UsarCLS.paf_nome)
                Return
            End If

            ' An empty result only shows a notice, and the code still reaches the tick step below.
            If Me.GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
            Else
                Me.GridControl2.Focus()
            End If

            ' Every customer returned starts ticked. On an empty grid this writes nothing.
            MarcaDesmarca(True)

        Catch Erro As Exception
            UsarCLS.MontaMsgErro(Erro.Message, True)
            UsarCLS.MontaInsertErro(Erro.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub


    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FiltraGrade(False)
        Catch Erro As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Stops at the last row, whose index is RowCount-1: with 10 rows and row 9 selected, 9+1 = 10
    ''' and nothing happens. Row is set before SelecionaRegistro because that routine reads the
    ''' store number from it. Focus then follows the loaded customer.
    ''' </summary>
    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try

            If Me.GridView2.RowCount = 0 Then
                Return
            End If

            If Me.GridView2.GetSelectedRows()(0) + 1 = Me.GridView2.RowCount Then
                Return
            Else

                Row = Me.GridView2.GetSelectedRows()(0) + 1

                Dim Codigo As String = Me.GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")

                SelecionaRegistro(Codigo, False)

                Me.GridView2.FocusedRowHandle = CInt(Row)

            End If

        Catch Erro As Exception
            UsarCLS.MontaMsgErro(Erro.Message, True)
            UsarCLS.MontaInsertErro(Erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro that stops at row 0. Row is set to the previous index before
    ''' SelecionaRegistro reads it.
    ''' </summary>
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try
            If Me.GridView2.RowCount = 0 Then
                Return
            End If

            If Me.GridView2.GetSelectedRows()(0) = 0 Then
                Return
            Else


                Row = Me.GridView2.GetSelectedRows()(0) - 1

                Dim Codigo As String = Me.GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")
                SelecionaRegistro(Codigo, False)
                Me.GridView2.FocusedRowHandle = CInt(Row)
            End If

        Catch Erro As Exception
            UsarCLS.MontaMsgErro(Erro.Message, True)
            UsarCLS.MontaInsertErro(Erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads photos for the focused row. A negative handle means no data row has focus, so nothing
    ''' is loaded.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try

            Row = Me.GridView2.FocusedRowHandle

            If Row < 0 Then
                Return
            End If


            Dim Codigo As String = Me.GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")
            SelecionaRegistro(Codigo, False)


        Catch Erro As Exception
            Return
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Enter in these three controls moves focus to the next control by sending Tab. Handled True
    ''' keeps the Enter key from reaching the control itself.
    ''' </summary>
    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEstado.KeyPress, chkFidelidade.KeyPress, chkEspecial.KeyPress
        Try

            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True

            End If
        Catch Erro As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Page keys use the same bounds checks as the Next and Previous buttons. Escape goes through
    ''' the same confirmation as the close button.
    ''' </summary>
    Private Sub FRM_Mala_Direta_Seleciona_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'page down
            If e.KeyCode = 34 Then
                ProximoRegistro()
                e.Handled = False
                Return
                'page up
            ElseIf e.KeyCode = 33 Then
                AnteriorRegistro()
                e.Handled = False
                Return
                'escape
            ElseIf e.KeyCode = 27 Then
                CloseFRM()
                e.Handled = False
                Return
            End If
        Catch Erro As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' F2 only processes pending window messages, and Enter is left for normal handling.
    ''' </summary>
    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown
        Try
            If e.KeyCode = 13 Then
                e.Handled = False
                Return

            ElseIf e.KeyCode = 113 Then
                Application.DoEvents()
                e.Handled = False
                Return

            End If
        Catch Erro As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' F2 (113) opens TelaEscolheItem on the TipoCliente list with this box as its target.
    ''' Backspace (8) empties the whole value instead of removing one character.
    ''' </summary>
    Private Sub txtTipoCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTipoCliente.KeyDown
        Try
            If e.KeyCode = 113 Then
                TelaEscolheItem("TipoCliente", Me.txtTipoCliente, "")
                e.Handled = False
                Return
            ElseIf e.KeyCode = 8 Then
                Me.txtTipoCliente.Text = ""
                e.Handled = False
                Return
            End If
        Catch Erro As Exception
            Return
        End Try
    End Sub


    Private Sub txtCodigoExterno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try

            If e.KeyCode = 13 Then
                e.Handled = False
                Return

            End If
        Catch Erro As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' The menu option runs the criteria-based filter, so at least one field must be filled in.
    ''' </summary>
    Private Sub PbMenuSelecionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSelecionar.Click
        Try
            FiltraGrade(False)
        Catch Erro As Exception
            Return
        End Try
    End Sub


End Class
