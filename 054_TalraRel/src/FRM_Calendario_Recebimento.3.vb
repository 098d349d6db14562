' Shows a calendar of receivable totals per due day beside a grid of receivable rows for a chosen
' date range, and lets the user edit or settle a row. On load the form sets default search values,
' fills the calendar through ControleCalendario1, and blocks the automatic-debit menu items when
' the license lacks that feature. Timer1 polls the calendar's selected date; when it changes, the
' date is copied into both search boxes and FiltraGrade runs, which builds a stored-procedure
' call, loads GridControl1 and resets the mark-all toggle. Enter on a grid row copies that row
' into the form's Armazena fields through ArmazenaValorLinha, opens the edit screen with them,
' then refreshes the calendar and the grid. BloqueiaTudo and DesbloqueiaTudo bracket every filter,
' so the search inputs stay disabled while it runs.
Imports System.Reflection
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports TalraRel.FuncoesDados

Partial Public Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

    'Armazena Dados deste Form

    Private Sub FrmCalendarioRecebimentos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The skin assembly is registered before PageLoad so the form's controls can use it when
        ' they draw.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

        ' PageLoad reports its own errors, so this empty Catch only keeps anything else from
        ' escaping the Load event.
        Try
            PageLoad()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every step finishes. If the calendar fails to fill, it exits early
    ''' with False, and the Finally still restores the cursor on that path.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            Cursor = Cursors.WaitCursor

            cboPesquisa.SelectedIndex = 0

            cboTodos.SelectedIndex = 0

            ' Both search dates start at today; ToShortDateString yields a string that is
            ' converted back to a date, which drops the time of day.
            txtDataBusca1.DateTime = Now.ToShortDateString
            txtDataBusca2.DateTime = Now.ToShortDateString

            ' Lets the new combo and date values repaint before the calendar query blocks the UI
            ' thread.
            Application.DoEvents()

            'Preenche Calendario
            If PreencheDiaCalendario() = False Then Exit Function

            'Abre todos os Marcadores ---------------------------------
            ConditionsAdjustment()

            'Recolhida
            Expandir = True
            ' Keeps the grid panel's starting width in form state, next to the Expandir flag set
            ' just above.
            PanelOrg = panelDataGrid.Width

            Cursor = Cursors.Default

            ' When the license has no automatic debit, both automatic-debit menu entries are
            ' blocked through BloqueiaMenu.
            If Config.Licenca_Debito_Automatico = False Then
                BloqueiaMenu(btnMenuCompensarDebitoAutomatico)
                BloqueiaMenu(btnMenuCancelarDebitoAutomatico)
            End If

            PageLoad = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Gives the calendar control a query that sums Valor Líquido per day of Data Vencimento, plus
    ''' a condition that drops SANGRIA DINHEIRO rows and limits rows to the configured store. It
    ''' also passes the Compensado column, the cboTodos text and the web settings. If loading fails,
    ''' PreencheMes is never called and the function returns False. It is called at load and after
    ''' each edit, so day totals reflect saved changes.
    ''' </summary>
    Private Function PreencheDiaCalendario() As Boolean

        PreencheDiaCalendario = False

        Try

            'preenche dia
            If ControleCalendario1.CarregaDados(Config.ConexaoDados, "SELECT Day([Data Vencimento]) 'Data Vencimento', SUM([Valor Líquido]) AS Valor " & _
            "FROM Recebimentos ", " AND [Tipo Pagamento] <> 'SANGRIA DINHEIRO' AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja, "Data Vencimento", Config.TemWEB, "Compensado", cboTodos.Text, True, True, _
            Config.ConfigUserWEB, Config.ConfigSenhaWEB, Config.ConfigLojaWEB) = False Then Exit Function

            'Preenche Dia
            ControleCalendario1.PreencheMes()

            PreencheDiaCalendario = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub CloseFRM()

        Try

            'pergunta se o usuario quer realmente fechar a tela
            Dim RespostaEnc As Double
            ' Only a Yes answer closes the form; any other answer leaves it open.
            RespostaEnc = FuncoesDados.MontaMsgBox("Encerrar esta tela?", MsgBoxStyle.YesNo, Config.paf_nome)

            If RespostaEnc = MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Sets the wait cursor and disables the filter inputs and the calendar; the cursor is restored
    ''' only in DesbloqueiaTudo's Finally, so every call here must be paired with that one.
    ''' </summary>
    Private Sub BloqueiaTudo()

        Try

            Cursor = Cursors.WaitCursor

            btnFiltrar.Enabled = False
            txtDataBusca1.Properties.Enabled = False
            txtDataBusca2.Properties.Enabled = False
            cboPesquisa.Enabled = False
            ControleCalendario1.Enabled = False
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DesbloqueiaTudo()

        Try

            btnFiltrar.Enabled = True
            txtDataBusca1.Properties.Enabled = True
            txtDataBusca2.Properties.Enabled = True
            cboPesquisa.Enabled = True
            ControleCalendario1.Enabled = True

        Catch ex As Exception
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click

        Try

            'Filtrar Grade
            FiltraGrade(True)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the end-date box runs the same filter as the button, including the message on an
    ''' empty result.
    ''' </summary>
    Private Sub txtDataBusca2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataBusca2.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                'Filtrar Grade
                FiltraGrade(True)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True once the grid loads, even when it is empty. Any early exit leaves the result
    ''' False, and the Finally re-enables the inputs on every path.
    ''' </summary>
    Private Function FiltraGrade(Optional ByVal ExibirMsg As Boolean = False) As Boolean

        Dim Sql As String
        Dim Dt1 As String, Dt2 As String

        Try

            Dim CmdWhere As String

            BloqueiaTudo()

            ' For example, a start of 10/05 and an end of 09/05 shows the period message, clears
            ' the start box and stops before any query.
            If CDate(txtDataBusca1.Text) > CDate(txtDataBusca2.Text) Then
                FuncoesDados.MontaMsgBox("Periodo invalido: data inicial maior que data final !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataBusca1)
                Exit Function
            End If

            ' Appends two boolean arguments to the procedure call: index 0 passes False then True,
            ' and any other index passes False twice.
            If cboTodos.SelectedIndex = 0 Then
                CmdWhere = "," & FuncoesDados.Formata_Booelano_Dados(False) & "," & FuncoesDados.Formata_Booelano_Dados(True)
            Else
                CmdWhere = "," & FuncoesDados.Formata_Booelano_Dados(False) & "," & FuncoesDados.Formata_Booelano_Dados(False)
            End If

            Dt1 = txtDataBusca1.Text
            Dt2 = txtDataBusca2.Text

            ' Indices 0 and 1 both build the same call from the two dates, the combo's own text
            ' and the store. With CmdWhere appended, it reads Execute
            ' Calendario_Recebimento_Filtra_Grade d1,d2,text,store,bool,bool.
            Select Case cboPesquisa.SelectedIndex
                Case 0, 1 'DIA/VENCIMENTO

                    Sql = "Execute Calendario_Recebimento_Filtra_Grade " & FuncoesDados.Formata_Data_Dados_ST(Dt1) & "," & _
                    FuncoesDados.Formata_Data_Dados_ST(Dt2) & "," & FuncoesDados.Formata_Texto_Dados(cboPesquisa.Text) & "," & _
                    FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

            End Select

            'SALVA UMA COPIA DO COMANDO EM COMANDO.TXT
            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Sql & CmdWhere)

            'CARREGA GRADE
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, Sql & CmdWhere, Config.TemWEB) = False Then
                ' A failed load shows the error and returns False, which also stops
                ' UpdateDadosRecebimento before it reports success.
                FuncoesDados.MontaMsgBox("Erro ao carregar os dados !", 3, Config.paf_nome)
                Exit Function
            End If

            'MONTA GRADE
            ClickMarcado = True
            ' Every reload resets the toggle, so the next ClickFieldMarca call marks rows rather
            ' than clearing them.
            btnMenuMarcaDesmarca.Caption = "Marcar Todos"

            FiltraGrade = True

            ' An empty grid still counts as success, because the result is already True. The
            ' message appears only when ExibirMsg is set, so the refresh after an edit stays
            ' silent.
            If GridView1.RowCount = 0 Then
                If ExibirMsg Then FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataBusca1)
                Exit Function
            End If

            GridControl1.Focus()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            DesbloqueiaTudo()
        End Try

    End Function

    ''' <summary>
    ''' The timer is switched off while it works, so a slow filter cannot start another tick on top
    ''' of it. It is switched back on both after success and in the Catch.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim Data As String

        Try

            Timer1.Enabled = False

            Data = ControleCalendario1.ExibeDataSelecionado

            If Data <> "" Then
                ' Comparing against txtDia means a date triggers one filter only. After clicking
                ' day 15, later ticks find the same text and skip the query.
                If CDate(Data).ToShortDateString <> txtDia.Text Then

                    txtDia.Text = CDate(Data).ToShortDateString

                    'ATUALIZA CAMPOS DE BUSCA
                    cboPesquisa.SelectedIndex = 1
                    Application.DoEvents()

                    txtDataBusca1.DateTime = txtDia.Text
                    txtDataBusca2.DateTime = txtDia.Text

                    'FILTRAR
                    FiltraGrade(True)

                End If
            End If

            Timer1.Enabled = True

        Catch ex As Exception

            Timer1.Enabled = True

            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Enter on a grid row starts the edit flow for the focused row.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                'atualiza dados recebimento
                UpdateDadosRecebimento()

                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs in a fixed order: capture the row, refuse compensated rows, open the edit screen, then
    ''' refill the calendar and silently reload the grid. Any step returning False ends the chain
    ''' with False.
    ''' </summary>
    Private Function UpdateDadosRecebimento() As Boolean

        UpdateDadosRecebimento = False

        Try

            'Armazena dados desta tela
            If ArmazenaValorLinha() = False Then Exit Function

            ' ArmazenaCompensado comes from the row's raw Compensado value read by
            ' ArmazenaValorLinha.
            If ArmazenaCompensado = True Then
                FuncoesDados.MontaMsgBox("Este registro ja foi compensado, nao e possivel alterar seus dados !", 2, Config.paf_nome)
                Exit Function
            End If

            'abre tela de recebimento
            If FuncoesDados.TelaAlteracaoCalendarioRecebimento(ArmazenaDtVencimento, _
            ArmazenaTaxa, ArmazenaContaDeposito, _
            ArmazenaControle, ArmazenaDtCaixa, ArmazenaCaixa, ArmazenaFechamento, ArmazenaPagamento, ArmazenaValorTotal, _
            ArmazenaValorLiquido, ArmazenaCartao, ArmazenaTicket) = False Then Exit Function

            'Preenche Calendario
            If PreencheDiaCalendario() = False Then Exit Function

            'Atualiza grade
            If FiltraGrade(False) = False Then Exit Function

            UpdateDadosRecebimento = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#Region "ArmazenaValorLinha"

    ''' <summary>
    ''' Resets the captured row fields listed here to empty strings or False, so a capture that
    ''' stops early leaves none of these holding an older row's data.
    ''' </summary>
    Private Sub ClearValorLinha()

        Try

            'Clear stored values ------------------------------------------------------------

            ArmazenaDtVencimento = ""
            ArmazenaDtVencimentoMultiplo = Nothing

            ArmazenaTaxa = ""
            ArmazenaContaDeposito = ""
            ArmazenaControle = ""
            ArmazenaDtCaixa = ""
            ArmazenaCaixa = ""
            ArmazenaFechamento = ""
            ArmazenaPagamento = ""
            ArmazenaValorTotal = ""
            ArmazenaValorLiquido = ""
            ArmazenaCartao = False

            ArmazenaTicket = False

            ArmazenaDtHoraAbertura = ""
            ArmazenaPlano1 = ""
            ArmazenaPlano2 = ""

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' With Multiplo set, Linha is used as the row handle instead of the focused row. A negative
    ''' handle, such as no focused row, exits with False. Most columns are stored as display text,
    ''' while Compensado, Cartão and Ticket are stored as raw values.
    ''' </summary>
    Private Function ArmazenaValorLinha(Optional ByVal Multiplo As Boolean = False, Optional ByVal Linha As Integer = 0) As Boolean

        ArmazenaValorLinha = False

        Try

            ClearValorLinha()

            If GridView1.RowCount = 0 Then Exit Function

            Dim FocusedRowHandle As Integer

            If Multiplo Then
                FocusedRowHandle = Linha
            Else
                FocusedRowHandle = GridView1.FocusedRowHandle
            End If

            If FocusedRowHandle < 0 Then Exit Function

            ArmazenaCompensado = GridView1.GetRowCellValue(FocusedRowHandle, "Compensado")
            ArmazenaDtVencimento = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Data Vencimento")
            ArmazenaTaxa = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Taxa")
            ArmazenaValorTaxa = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Valor Taxa")
            ArmazenaContaDeposito = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Conta Depósito")
            ArmazenaNomeContaDeposito = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Nome Conta")
            ArmazenaControle = GridView1.GetRowCellDisplayText(FocusedRowHandle, "N Controle")
            ArmazenaDtCaixa = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Data Caixa")
            ArmazenaCaixa = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Nº Caixa")
            ArmazenaFechamento = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Nº Fechamento")
            ArmazenaPagamento = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Tipo Pagamento")
            ArmazenaValorTotal = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Valor Total")
            ArmazenaValorLiquido = GridView1.GetRowCellDisplayText(FocusedRowHandle, "Valor Líquido")
            ArmazenaCartao = GridView1.GetRowCellValue(FocusedRowHandle, "Cartão")

            ArmazenaTicket = GridView1.GetRowCellValue(FocusedRowHandle, "Ticket")

            ' These three columns can hold DBNull, which is turned into an empty string before the
            ' assignment.
            If IsDBNull(GridView1.GetRowCellValue(FocusedRowHandle, "Data/Hora Abertura")) Then
                ArmazenaDtHoraAbertura = ""
            Else
                ArmazenaDtHoraAbertura = GridView1.GetRowCellValue(FocusedRowHandle, "Data/Hora Abertura")
            End If

            If IsDBNull(GridView1.GetRowCellValue(FocusedRowHandle, "Plano Contas 1")) Then
                ArmazenaPlano1 = ""
            Else
                ArmazenaPlano1 = GridView1.GetRowCellValue(FocusedRowHandle, "Plano Contas 1")
            End If

            If IsDBNull(GridView1.GetRowCellValue(FocusedRowHandle, "Plano Contas 2")) Then
                ArmazenaPlano2 = ""
            Else
                ArmazenaPlano2 = GridView1.GetRowCellValue(FocusedRowHandle, "Plano Contas 2")
            End If


            ' The fields are already filled when this check runs, but the function still returns
            ' False. For example, a CORTESIA row shows the message, and UpdateDadosRecebimento
            ' stops before the edit screen.
            If ArmazenaPagamento = "DINHEIRO" Or ArmazenaPagamento = "SANGRIA DINHEIRO" Or ArmazenaPagamento = "ASSINADA" Or ArmazenaPagamento = "CORTESIA" Or _
            ArmazenaPagamento = "CONTRA VALE" Or ArmazenaPagamento = "DEBITO AUTOMATICO" Then
                FuncoesDados.MontaMsgBox("Este recebimento nao pode ser modificado !", 2, Config.paf_nome)
                Exit Function
            End If

            ArmazenaValorLinha = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Toggles the Marcar column over data row handles 0 to DataRowCount - 1. When ClickMarcado is
    ''' False, every row is unmarked; when it is True, only rows whose Pagamento cell is False are
    ''' marked. The flag and the caption then flip, and PostEditor plus UpdateCurrentRow commit the
    ''' edited cells to the grid.
    ''' </summary>
    Private Sub ClickFieldMarca()
        'marca o check

        Try

            Dim X As Integer

            For X = 0 To GridView1.DataRowCount - 1
                If ClickMarcado = False Then
                    Me.GridView1.SetRowCellValue(X, "Marcar", ClickMarcado)
                Else
                    If GridView1.GetRowCellValue(X, "Pagamento") = False Then
                        Me.GridView1.SetRowCellValue(X, "Marcar", ClickMarcado)
                    End If
                End If
            Next

            If ClickMarcado = True Then
                btnMenuMarcaDesmarca.Caption = "Desmarca Todas"
                ClickMarcado = False
            Else
                btnMenuMarcaDesmarca.Caption = "Marca Todas"
                ClickMarcado = True
            End If

            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Automatic-debit rows are turned away with a notice; any other focused row is passed to
    ''' QuitaRecebimento.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try

            'pagamento DEBITO AUTOMATICO deve ser compensado pela funcao compensar debito automatico
            If GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Tipo Pagamento") = "DEBITO AUTOMATICO" Then
                MessageBox.Show(Me, "Para compensar registros de Débito Automático utilize a função Compensar Débito Automático", _
                                Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'quita recebimento
            QuitaRecebimento(False, 0, False)
        Catch ex As Exception
        End Try
    End Sub

End Class
