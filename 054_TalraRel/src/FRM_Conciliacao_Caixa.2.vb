' Shows one cash-register closing for reconciliation and lets the user finish it. On load, LoadFrm
' clears the fields, fills the header from the grouped [Conciliação de Caixa] row that matches the
' shared Concilicao* values, and binds the unreconciled payment rows to GridView2. It then fills
' the lookup editors and builds an in-memory payment-form table. While the user edits rows, a
' filtered DataView held in the clone field limits level-2 plan accounts to the row's level-1
' account, and rows flagged as cancellation notices cannot be edited and are left out of totals.
' FinalizaFrm runs validation, confirmation and the database writes in a fixed order and sets
' FechouCaixaSucesso only when every step succeeds.
Imports Util
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class FRM_Conciliacao_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'Lista como tipo inteiro com os códigos da grid que é referenciado aos tickets
    'Lista como tipo inteiro com os códigos da grid que é referenciado aos cartõesd

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Any exception is caught and ignored, so if registering the skin throws, LoadFrm is
            ' never reached and the form stays open.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' A False result means some load step already showed its message; the form is closed
            ' instead of showing partial data.
            If Not LoadFrm() Then
                Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Function LoadFrm() As Boolean
        Try

            ' Stores the form and executable names on ClasseFuncoesGerais before any loading step
            ' can fail.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Conciliacao de Caixa"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            CancelaTxt()

            ' The header is loaded first; if no closing matches, the payment grid and lookups are
            ' never loaded.
            If Not CarregaFechamento() Then
                Return False
            End If

            If Not CarregaPagamento() Then
                Return False
            End If

            ' Deposit accounts come from a stored procedure for the store in ConcilicaoLoja; the
            ' cell stores the account code and shows its name.
            RepositoryConta.DataSource = ComCLS.CarregaGridTotal(Config.ConexaoDados, "Execute Seleciona_Contas_Deposito " & crtNumero(ConcilicaoLoja), Config.TemWEB).Tables(0)
            RepositoryConta.DisplayMember = "Nome Conta"
            RepositoryConta.ValueMember = "Código Conta"

            ' The UNION ALL adds one blank row so a creditor can be left empty; column names come
            ' from the first SELECT. ValueMember is the name, so the grid cell holds the creditor
            ' name, not its code.
            RepositoryCredor.DataSource = ComCLS.CarregaGridTotal(Config.ConexaoDados, "SELECT [Nome Fornecedor] Credor, [Código Fornecedor] as CodFornecedor FROM Fornecedores UNION ALL SELECT '' AS CodFornecedor, '' ", Config.TemWEB).Tables(0)
            RepositoryCredor.DisplayMember = "Credor"
            RepositoryCredor.ValueMember = "Credor"

            ' Only level-1 accounts; the cell stores the account name, which ShownEditor and
            ' EditValueChanged later compare by name.
            RepositoryPlano1.DataSource = ComCLS.CarregaGridTotal(Config.ConexaoDados, "SELECT [Nome Conta] 'Plano Contas 1', [Código Conta] as CodConta FROM [Plano de Contas] WHERE [Número Plano] = 1", Config.TemWEB).Tables(0)
            RepositoryPlano1.DisplayMember = "Plano Contas 1"
            RepositoryPlano1.ValueMember = "Plano Contas 1"

            ' The self-join on [Plano 1] attaches each level-2 account's parent name, which is the
            ' column the editor filter uses.
            RepositoryPlano2.DataSource = ComCLS.CarregaGridTotal(Config.ConexaoDados, "SELECT p2.[Nome Conta] 'Plano Contas 2', p2.[Código Conta] as CodConta, p1.[Nome Conta] 'Plano Contas 1' FROM [Plano de Contas] p2 INNER JOIN [Plano de Contas] p1 ON p1.[Código Conta] = p2.[Plano 1] WHERE p2.[Número Plano] = 2", Config.TemWEB).Tables(0)
            RepositoryPlano2.DisplayMember = "Plano Contas 2"
            RepositoryPlano2.ValueMember = "Plano Contas 2"

            If Not ComboPagamento() Then
                Return False
            End If

            ' Carregando is cleared only after every step succeeds; any failure leaves it
            ' unchanged.
            Carregando = False

            Return True
        Catch ex As Exception
            ' After the message the function ends without a Return, so it yields False and the
            ' Load handler closes the form.
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub GridView2_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.ShownEditor
        Dim col As GridView = TryCast(sender, GridView)

        If col Is Nothing Then
            Return
        End If

        ' Only the level-2 plan column gets a filtered list; other editors keep their full data
        ' source.
        If col.FocusedColumn.FieldName = "Plano Contas 2" Then
            Dim editor As LookUpEdit = CType(col.ActiveEditor, LookUpEdit)

            Dim ds As DataTable = CType(editor.Properties.DataSource, DataTable)

            ' Kept in the clone field so RepositoryPlano2_EditValueChanged can narrow it and
            ' GridView2_HiddenEditor can dispose it.
            clone = New DataView(ds)

            Dim row As DataRow = col.GetDataRow(col.FocusedRowHandle)
            Dim display As String = row("Plano Contas 1").ToString()
            ' With no level-1 account on the row, the view stays unfiltered and every level-2
            ' account is offered.
            If Not String.IsNullOrWhiteSpace(display) Then
                clone.RowFilter = "[Plano Contas 1] = " & Texto.banco(display, 0, False)
            End If

            editor.Properties.DataSource = New BindingSource(clone, "")
        End If
    End Sub

    Private Sub RepositoryPlano2_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryPlano2.EditValueChanged

        Dim look As LookUpEdit

        look = TryCast(sender, LookUpEdit)

        Dim display As String = Convert.ToString(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, ColPlano1))

        ' Runs only when the row has no level-1 account yet: the parent is inferred from the
        ' chosen level-2 name. Choosing a child of account "A" writes "A" into Plano Contas 1 and
        ' narrows the open list to A's children.
        If String.IsNullOrWhiteSpace(display) And look IsNot Nothing Then

            Dim SQL As String = ""
            SQL = "SELECT p1.[Nome Conta] 'Plano Contas 1' FROM [Plano de Contas] p2 INNER JOIN [Plano de Contas] p1 ON p1.[Código Conta] = p2.[Plano 1] WHERE p2.[Número Plano] = 2"
            SQL &= " AND p2.[Nome Conta] = " & Texto.banco(CStr(look.EditValue), 0, False)

            ' CampoOptional leaves the found parent name in ComCLS.Retorno1, which the next lines
            ' read.
            ComCLS.CampoOptional(Config.ConexaoDados, SQL, False, False, "Plano Contas 1")
            GridView2.SetRowCellValue(GridView2.FocusedRowHandle, ColPlano1, ComCLS.Retorno1)

            ' Nothing here means the editor was already hidden and its view disposed.
            If clone IsNot Nothing Then
                clone.RowFilter = "[Plano Contas 1] = " & Texto.banco(ComCLS.Retorno1, 0, False)
            End If
        End If
    End Sub

    Private Sub GridView2_HiddenEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.HiddenEditor
        ' Ends the view's life together with the editor, so each ShownEditor starts from a fresh,
        ' correctly filtered view.
        If clone IsNot Nothing Then
            clone.Dispose()
            clone = Nothing
        End If
    End Sub


    Private Sub CancelaTxt()
        Try

            ' Reset here; only a complete FinalizaFrm sets it back to True.
            FechouCaixaSucesso = False


            'SEQUENCIAL
            txtOperadorAbertura.Text = Nullo
            txtDataAbertura.Text = Nullo

            txtOperadorFechamento.Text = Nullo
            txtDataFechamento.Text = Nullo

            txtNumeroFechamento.Text = Nullo
            txtNumeroCaixa.Text = Nullo
            txtLoja.Text = Nullo


            ' Unbinds the grid so no rows from a previous load stay visible if CarregaPagamento
            ' fails.
            GridControl1.DataSource = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function CarregaFechamento() As Boolean
        ' Default result; the not-found branch exits with it.
        CarregaFechamento = False

        Try

            Dim SQL As String

            SQL &= "SELECT "
            SQL &= "   [Operador Abertura], "
            SQL &= "   [Data/Hora Abertura], "
            SQL &= "   [Operador Fechamento], "
            SQL &= "   [Data/Hora Fechamento], "
            SQL &= "   [Nº Fechamento], "
            SQL &= "   [Nº Caixa], "
            SQL &= "   [Loja], "
            SQL &= "   [Período] "
            SQL &= "FROM "
            SQL &= "   [Conciliação de Caixa] "
            SQL &= "WHERE "
            ' Comparing day, month and year separately matches any opening time within that
            ' calendar day.
            SQL &= "   DAY([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Day
            SQL &= " AND MONTH([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Month
            SQL &= " AND YEAR([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Year
            SQL &= " AND [Nº Fechamento] = " & ConcilicaoFechamento
            SQL &= " AND [Nº Caixa] = " & ConcilicaoCaixa
            ' The trailing space separates the store number from the following GROUP BY text.
            SQL &= " AND [Loja] = " & ConcilicaoLoja & Space(1)
            ' Grouping by every selected column collapses the closing's many payment rows into one
            ' header row.
            SQL &= "GROUP BY "
            SQL &= "   [Operador Abertura], "
            SQL &= "   [Data/Hora Abertura], "
            SQL &= "   [Operador Fechamento], "
            SQL &= "   [Data/Hora Fechamento], "
            SQL &= "   [Nº Fechamento], "
            SQL &= "   [Nº Caixa], "
            SQL &= "   [Loja], "
            SQL &= "   [Período]"


            ' ProcuraCampos returns the named fields in Retorno1 to Retorno8 in the order given;
            ' the two empty names fill unused slots.
            If Not ComCLS.ProcuraCampos("Operador Abertura", "Data/Hora Abertura", "Operador Fechamento", "Data/Hora Fechamento", "Nº Fechamento", "Nº Caixa", "Loja", "Período", "", "", Config.ConexaoDados, SQL, Config.TemWEB) Then
                MsgBox("Os dados do fechamento nº " & ConcilicaoFechamento & " não foram encontradas !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If


            txtOperadorAbertura.Text = ComCLS.Retorno1
            txtDataAbertura.Text = ComCLS.Retorno2

            txtOperadorFechamento.Text = ComCLS.Retorno3
            txtDataFechamento.Text = ComCLS.Retorno4

            txtNumeroFechamento.Text = ComCLS.Retorno5
            txtNumeroCaixa.Text = ComCLS.Retorno6
            txtLoja.Text = ComCLS.Retorno7
            txtPeriodo.Text = ComCLS.Retorno8

            CarregaFechamento = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function CarregaPagamento() As Boolean
        CarregaPagamento = False

        Try

            Dim SQL As String

            SQL &= "SELECT "
            ' Diferença is database value minus counted value, e.g. 100.00 recorded and 90.00
            ' counted gives 10.00.
            SQL &= "    ([Valor Banco Dados] - [Valor Apurado]) as [Diferença], "
            SQL &= "    * "
            SQL &= "FROM "
            SQL &= "    [Conciliação de Caixa] "
            SQL &= "WHERE "
            SQL &= "    DAY([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Day
            SQL &= " AND MONTH([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Month
            SQL &= " AND YEAR([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Year
            SQL &= " AND [Nº Fechamento] = " & ConcilicaoFechamento
            SQL &= " AND [Nº Caixa] = " & ConcilicaoCaixa
            SQL &= " AND [Loja] = " & ConcilicaoLoja
            ' Only rows not yet reconciled are shown, so a finished closing loads an empty grid.
            SQL &= " AND [Conciliado] = 0 "
            SQL &= " ORDER BY "
            SQL &= "    [Controle]"

            ' dsPgto keeps the DataSet after binding, so grid edits remain in its first table.
            dsPgto = ComCLS.RetornaDataSet(Config.ConexaoDados, SQL, Config.TemWEB, True)

            GridControl1.DataSource = dsPgto.Tables(0)

            CarregaPagamento = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub GridControl1_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridView2.ShowingEditor
        ' Cancellation notice rows are read-only, and the same test keeps them out of the
        ' summaries.
        If LinhaIndicativaCancelamento(GridView2.FocusedRowHandle) Then e.Cancel = True
    End Sub

    Private Sub GridControl1_CustomSummaryCalculate(ByVal sender As Object, ByVal e As CustomSummaryEventArgs) Handles GridView2.CustomSummaryCalculate

        Dim item As GridSummaryItem = CType(e.Item, GridSummaryItem)

        Dim totalValor As Decimal = 0

        ' Row handles 0 to RowCount-1 are the view's data rows; e.g. values 50, 30 (cancellation)
        ' and 20 give a total of 70.
        For i As Integer = 0 To GridView2.RowCount - 1
            If Not LinhaIndicativaCancelamento(i) Then totalValor += GridView2.GetRowCellValue(i, (item.FieldName))
        Next i

        e.TotalValue = totalValor
    End Sub

    Private Function LinhaIndicativaCancelamento(ByVal linha As Integer) As Boolean
        LinhaIndicativaCancelamento = False
        ' A null flag counts as not cancelled; only an explicit True marks the row.
        LinhaIndicativaCancelamento = (Not IsDBNull(GridView2.GetRowCellValue(linha, "Informativo_Cancelamento")) AndAlso GridView2.GetRowCellValue(linha, "Informativo_Cancelamento") = True)
    End Function

    Private Function ComboPagamento() As Boolean
        ComboPagamento = False

        Try
            ' Codes 1 to 3 are fixed, tickets follow from 4, and cards follow the tickets; these
            ' lists record which codes are tickets and which are cards.
            m_codigosTicket = New List(Of Integer)
            m_codigosCartoes = New List(Of Integer)

            ds = New DataSet
            dt = New DataTable

            ' Column order matters: LinhaDataSet writes the name to column 0 and the code to
            ' column 1. Type 2 is String and type 1 is Decimal.
            ColunaDataSet("Forma de Pagamento", 2, dt)
            ColunaDataSet("Codigo", 1, dt)

            ds.Tables.Add(dt)

            LinhaDataSet("DINHEIRO", 1)
            LinhaDataSet("CHEQUE", 2)
            LinhaDataSet("CARTÃO", 3)

            Dim dsTickets As New DataSet
            ' Tickets and cards are read for ClasseFuncoesGerais.ConfigLoja, while deposit
            ' accounts use ConcilicaoLoja.
            dsTickets = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Pagamento_Seleciona_Tickets " & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & ",''", False, True)

            For i As Integer = 0 To dsTickets.Tables(0).Rows.Count - 1
                ' The code is reserved even when the name is null, so later codes do not shift;
                ' such a row just never appears in the combo.
                m_codigosTicket.Add(4 + i)
                If Not IsDBNull(dsTickets.Tables(0).Rows(i)("Nome Ticket")) Then
                    LinhaDataSet(dsTickets.Tables(0).Rows(i)("Nome Ticket"), 4 + i)
                End If
            Next

            Dim dsCartoes As New DataSet
            dsCartoes = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & ",''", False, True)

            For i As Integer = 0 To dsCartoes.Tables(0).Rows.Count - 1
                ' Card codes start after all ticket codes: with 2 tickets (codes 4 and 5), three
                ' cards get 6, 7 and 8.
                m_codigosCartoes.Add(dsTickets.Tables(0).Rows.Count + 4 + i)
                If Not IsDBNull(dsCartoes.Tables(0).Rows(i)("Nome Cartão")) Then
                    LinhaDataSet(dsCartoes.Tables(0).Rows(i)("Nome Cartão"), dsTickets.Tables(0).Rows.Count + 4 + i)
                End If
            Next

            cboFormaPgto.Properties.DataSource = ds.Tables(0)
            cboFormaPgto.Properties.DisplayMember = "Forma de Pagamento"
            cboFormaPgto.Properties.ValueMember = "Codigo"

            ComboPagamento = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function ColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer, ByVal Table As DataTable) As Boolean
        ColunaDataSet = False
        Try
            Dim dc As New DataColumn

            dc.ColumnName = Coluna

            ' Any other Tipo leaves DataColumn's default String type.
            Select Case Tipo
                Case 1
                    dc.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    dc.DataType = System.Type.GetType("System.String")
                Case 3
                    dc.DataType = System.Type.GetType("system.Boolean")
            End Select

            Table.Columns.Add(dc)
            ColunaDataSet = True

        Catch ex As Exception
            ' Failures are reported and logged through ClasseFuncoesGerais and the function
            ' returns False.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LinhaDataSet(ByVal Pagamento As String, ByVal Codigo As String)
        Try
            ' Relies on ds already holding the table built by ComboPagamento; any error here is
            ' ignored and the row is skipped.
            Dim Dr As DataRow = ds.Tables(0).NewRow

            Dr(0) = Pagamento
            Dr(1) = Codigo

            ds.Tables(0).Rows.Add(Dr)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            ' Closes only after a Yes; nothing is saved on this path.
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuFecha_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFecha.ItemClick
        Try
            FinalizaFrm()
        Catch ex As Exception
        End Try
    End Sub

    Private Function FinalizaFrm() As Boolean
        ' Re-entry guard: a second call while one is running returns False at once and leaves the
        ' flag to the running call's Finally.
        If Finalizando Then Exit Function
        FinalizaFrm = False
        Try
            Finalizando = True

            Dim Linha As Integer = 0

            ' Each step below returns False to stop the chain, so the writes run only after every
            ' check and the confirmation pass.
            If Not GradeLopping() Then
                Return False
            End If

            If Not ValidaFrm() Then
                Return False
            End If

            'Só será validado caso tenha indo valor digitado pelo usuario, se foi preenchido apenas pelo balanço, continua.
            If Not ComparaDiferenca() Then
                Return False
            End If
            'validação da diferença digitada pelo usuario com a exibida pelo sistema.
            If Not ComparaDigitado() Then
                Return False
            End If
            'Pergunta de confirmação
            If MsgBox("Confirma conciliação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If
            'SQL para update na base.
            If Not DevgridUpdate() Then
                Return False
            End If
            'SQL para inserir registro de conciliação de caixa
            If Not ConciliacaoADD() Then
                Return False
            End If
            'SQL para inserir registro da diferença digitada pelo usuário na tela
            If Not DiferencaADD() Then
                Return False
            End If

            ' Set only after all three writes succeed, before the form closes.
            FechouCaixaSucesso = True
            Me.Close()

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            ' Any unexpected error closes the form with FechouCaixaSucesso still False.
            Me.Close()
        Finally
            ' Always runs, so the guard and the enabled state are restored whether the chain
            ' succeeded, stopped or failed.
            Finalizando = False
            Me.Enabled = True
        End Try
    End Function

    Private Function GradeLopping() As Boolean
        GradeLopping = False

        Try
            ' Moves focus through every row handle in turn, so each row has been the focused row
            ' and been left before validation; with no rows the loop is skipped and True is
            ' returned.
            For i As Integer = 0 To GridView2.RowCount - 1
                GridView2.FocusedRowHandle = i
            Next

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Class
