' Lets the operator split one bill among several cards or tickets. A grid of payment rows is
' built, the bill and its surcharge are shared out among the rows, and the chosen rows are written
' into the shared card list or ticket array when the operator continues. The caller sets tela,
' linhas, valorConta and valorAcrescimo before the form loads. tela picks the column names and the
' lookup list, and linhas is kept equal to the row count. Each value edit re-splits what is left
' among rows with no payment chosen, and touch mode swaps the in-cell editors for a keypad read by
' a timer.
Imports Util
Imports Util.Numero
Imports Util.Texto
Imports DevExpress.XtraGrid.Views.Base
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes

Public Class FRM_Pagamento_Mais_de_Um_Cartao_Ticket
    ''' <summary>
    ''' Holds the single table bound to GridControl1, with one row per payment. It is rebuilt by
    ''' montaColuna and read by every split and store routine.
    ''' </summary>
    Dim ds_Pagamento As DataSet
    Dim dt_Pagamento As DataTable
    ''' <summary>
    ''' Column names used for the code and name columns. They are set by montaCard or montaTicket
    ''' from tela, and every later column lookup goes through them, so they must be set before
    ''' montaColuna runs.
    ''' </summary>
    Dim fieldCodigo As String
    Dim fieldNome As String
    Dim valorUm As String
    ''' <summary>
    ''' Total to be split across the rows. It is read as text through c_double each time a split or
    ''' the remainder is computed.
    ''' </summary>
    Public valorConta As String
    Public valorAcrescimo As String
    ''' <summary>
    ''' Initial number of payment rows, read by montaColuna. maisUm and menosUm then keep it equal
    ''' to the table's row count, and menosUm relies on that to find the last row.
    ''' </summary>
    Public linhas As String
    ''' <summary>
    ''' Selects the mode and must be "Cartão" or "Ticket". Each branch in this form tests for one of
    ''' those exact strings.
    ''' </summary>
    Public tela As String
    Public valorCupom As String
    Public ValorDinheiro As String

    Public Sub New()
        InitializeComponent()
        ' The layout is applied in the constructor, so it is already fixed for touch or keyboard
        ' use before the Load event builds the grid.
        If Not leioute() Then
            MsgBox("Ocorreu um erro na abertura da tela!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub FRM_Faturamento_Pagamento_Parcelas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the assembly of the TaldaviaSelleRioSkindefault skin named by the buttons and
        ' dlfMenu.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
        If Not abertura() Then Me.Close() : Exit Sub
    End Sub

    ''' <summary>
    ''' Builds the screen in a fixed order. The card or ticket setup must come first because it sets
    ''' fieldCodigo and fieldNome, which montaColuna uses as column names. valorColuna must follow
    ''' montaColuna because it shares the amounts over the rows that montaColuna just added. Returns
    ''' False on the first failing step.
    ''' </summary>
    Private Function abertura() As Boolean
        Dim ret As Boolean = False
        Try
            Call limpa()
            Me.ControleTeclado1.ExibeDigitais(False)
            Select Case tela
                Case "Cartão" : If Not montaCard() Then Return False
                Case "Ticket" : If Not montaTicket() Then Return False
            End Select
            If Not montaColuna() Then Return False
            If Not valorColuna() Then Return False
            ' In touch mode, focuses the first row and copies it into the touch fields, so the
            ' keypad starts on payment 1.
            If ComCLS.UsandoTouch = True Then
                Me.GridView2.FocusedRowHandle = 0
                Call seleciona()
            End If
            ret = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Chooses between two layouts. Touch mode shows the keypad group and the selection fields,
    ''' makes the name and value columns read-only, and starts Timer2, so values can only arrive
    ''' through the keypad. Keyboard mode attaches the lookup and calculator editors to those
    ''' columns so they are edited in the cell.
    ''' </summary>
    Private Function leioute() As Boolean
        Dim ret As Boolean = False
        Try
            If ComCLS.UsandoTouch = True Then
                Me.Size = New Size(800, 596)
                Me.GroupBoxTeclado_Touch.Visible = True
                Me.lblNPagamento.Visible = True
                Me.lblNomePagamento.Visible = True
                Me.txtNPagamento.Visible = True
                Me.cboFormaPagamento.Visible = True
                Me.PanelControl1.Size = New System.Drawing.Size(777, 504)
                Me.GridControl1.Location = New System.Drawing.Point(8, 96)
                Me.Col_NomePagamento.ColumnEdit = Nothing
                Me.Col_NomePagamento.OptionsColumn.ReadOnly = True
                Me.Col_NomePagamento.OptionsColumn.AllowEdit = False
                Me.Col_NomePagamento.OptionsColumn.AllowFocus = False
                Me.Col_Valor.ColumnEdit = Nothing
                Me.Col_Valor.OptionsColumn.ReadOnly = True
                Me.Col_Valor.OptionsColumn.AllowEdit = False
                Me.Col_Valor.OptionsColumn.AllowFocus = False
                Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
                Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
                Me.Timer2.Enabled = True
                Me.ControleTeclado1.Configura_Teclado("Valor On Line", False)
                Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                ret = True
            Else
                Me.Size = New Size(472, 512)
                Me.GroupBoxTeclado_Touch.Visible = False
                Me.lblNPagamento.Visible = False
                Me.lblNomePagamento.Visible = False
                Me.txtNPagamento.Visible = False
                Me.cboFormaPagamento.Visible = False
                Me.PanelControl1.Size = New System.Drawing.Size(449, 416)
                Me.GridControl1.Location = New System.Drawing.Point(8, 8)
                Me.Col_NomePagamento.ColumnEdit = Me.RepositoryItemLookUpEdit1
                Me.Col_NomePagamento.OptionsColumn.ReadOnly = False
                Me.Col_NomePagamento.OptionsColumn.AllowEdit = True
                Me.Col_NomePagamento.OptionsColumn.AllowFocus = True
                Me.Col_Valor.ColumnEdit = Me.RepositoryItemCalcEdit2
                Me.Col_Valor.OptionsColumn.ReadOnly = False
                Me.Col_Valor.OptionsColumn.AllowEdit = True
                Me.Col_Valor.OptionsColumn.AllowFocus = True
                Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
                Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
                Me.Timer2.Enabled = False
                Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                ret = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    Private Sub limpaCard()
        CartaoArrayDeletaPos()
    End Sub

    ''' <summary>
    ''' Sets up card mode. It names the grid and lookup columns, then loads the card list from the
    ''' database with the store setting and an empty text argument, both formatted by the Util
    ''' helpers. The same table feeds both the touch combo and the in-cell lookup, which show the
    ''' name and store the code.
    ''' </summary>
    Private Function montaCard() As Boolean
        Dim ret As Boolean = False
        Try
            Call limpaCard()
            Me.lblNomePagamento.Text = "Nome Cartão"
            Me.Text = ":: Vários Cartões ::"
            Me.lblBarraRodape.Text = "F2 - Continuar   |   F3 - Mais 1   |   F6 - Menos 1   |   F4 - Escolhe Cartão"
            Me.fieldCodigo = "Código Cartão"
            Me.fieldNome = "Nome Cartão"
            Me.Col_CodigoPagamento.FieldName = fieldCodigo
            Me.Col_NomePagamento.FieldName = fieldNome
            Me.RepositoryItemLookUpEdit1.Columns(0).FieldName = fieldCodigo
            Me.RepositoryItemLookUpEdit1.Columns(1).FieldName = fieldNome
            Dim ComandoSELECT As String = "Execute Pagamento_Seleciona_Cartoes_Credito "
            ComandoSELECT &= Numero.banco(ConfigLoja, False)
            ComandoSELECT = ComandoSELECT & "," & Texto.banco("", 0, False)
            Dim bnc As New Util.Banco(Config.ConexaoDados)
            Dim ds As DataSet = bnc.ds(ComandoSELECT, False)
            ' Appends a row with code 0 and an empty name to the loaded list, so the list holds an
            ' entry whose name is empty. A failure here aborts the setup.
            If Not Me.linhaAdiciona2(ds, 0, "") Then Return False
            Me.cboFormaPagamento.Properties.DataSource = ds.Tables(0)
            Me.cboFormaPagamento.Properties.DisplayMember = fieldNome
            Me.cboFormaPagamento.Properties.ValueMember = fieldCodigo
            Me.RepositoryItemLookUpEdit1.DataSource = ds.Tables(0)
            Me.RepositoryItemLookUpEdit1.DisplayMember = fieldNome
            Me.RepositoryItemLookUpEdit1.ValueMember = fieldCodigo
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    Private Sub limpaTicket()
        TicketArrayDeleta()
    End Sub

    ''' <summary>
    ''' Mirrors montaCard for tickets with the ticket procedure and column names. It also renames
    ''' the first two columns of the touch combo, which montaCard does not do.
    ''' </summary>
    Private Function montaTicket() As Boolean
        Dim ret As Boolean = False
        Try
            Call limpaTicket()
            Me.lblNomePagamento.Text = "Nome Ticket"
            Me.Text = ":: Vários Tickets ::"
            Me.lblBarraRodape.Text = "F2 - Continuar   |   F3 - Mais 1   |   F6 - Menos 1   |   F4 - Escolhe Ticket"
            Me.fieldCodigo = "Código Ticket"
            Me.fieldNome = "Nome Ticket"
            Me.Col_CodigoPagamento.FieldName = fieldCodigo
            Me.Col_NomePagamento.FieldName = fieldNome
            Me.RepositoryItemLookUpEdit1.Columns(0).FieldName = fieldCodigo
            Me.RepositoryItemLookUpEdit1.Columns(1).FieldName = fieldNome
            Me.cboFormaPagamento.Properties.Columns(0).FieldName = fieldCodigo
            Me.cboFormaPagamento.Properties.Columns(1).FieldName = fieldNome
            Dim ComandoSELECT As String = "Execute Pagamento_Seleciona_Tickets "
            ComandoSELECT &= Numero.banco(ConfigLoja, False)
            ComandoSELECT = ComandoSELECT & "," & Texto.banco("", 0, False)
            Dim bnc As New Util.Banco(Config.ConexaoDados)
            Dim ds As DataSet = bnc.ds(ComandoSELECT, False)
            If Not Me.linhaAdiciona2(ds, 0, "") Then Return False
            Me.cboFormaPagamento.Properties.DataSource = ds.Tables(0)
            Me.cboFormaPagamento.Properties.DisplayMember = fieldNome
            Me.cboFormaPagamento.Properties.ValueMember = fieldCodigo
            Me.RepositoryItemLookUpEdit1.DataSource = ds.Tables(0)
            Me.RepositoryItemLookUpEdit1.DisplayMember = fieldNome
            Me.RepositoryItemLookUpEdit1.ValueMember = fieldCodigo
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Escape asks before closing. F7 finishes only in card mode when the split-coupon setting is
    ''' on. F11 finishes only in card mode with ECF in use and a TEF licence.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call fecha()
            e.Handled = False
        ElseIf tela = "Cartão" And Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = True AndAlso e.KeyCode = Keys.F7 Then
            Call finaliza()
            e.Handled = False
        ElseIf tela = "Cartão" And ComCLS.UsandoECF = True And Licenca_TEF = True AndAlso e.KeyCode = Keys.F11 Then
            Call finaliza()
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' After a Yes answer, empties the card or ticket store for the current mode before closing.
    ''' </summary>
    Private Sub fecha()
        If MsgBox("Encerrar essa tela?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, ClassesDraveDex.Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
            Select Case tela
                Case "Cartão"
                    Call limpaCard()
                Case "Ticket"
                    Call limpaTicket()
            End Select
            Me.Close()
        End If
    End Sub

    Private Sub limpa()
        Call limpaTouch()
        Me.GridControl1.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Builds a fresh table with the row number, code, name, value and surcharge columns. It then
    ''' adds linhas rows, numbered from 1, with no payment chosen and zero amounts that valorColuna
    ''' overwrites next. CInt fails when linhas is empty or not numeric, and that error is caught
    ''' here.
    ''' </summary>
    Private Function montaColuna() As Boolean
        Dim ret As Boolean = False
        Try
            Me.ds_Pagamento = New DataSet
            Me.dt_Pagamento = New DataTable
            adicionaColuna("Nº Pagamento", 1)
            adicionaColuna(Me.fieldCodigo, 2)
            adicionaColuna(Me.fieldNome, 2)
            adicionaColuna("Valor", 1)
            adicionaColuna("ValorAcrescimo", 1)
            Call Me.ds_Pagamento.Tables.Add(Me.dt_Pagamento)
            For n As Integer = 1 To CInt(linhas)
                Call linhaAdiciona(n, "", "", "0,00", "0,00")
            Next n
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' tipo 1 makes a Decimal column and tipo 2 a String column. With any tipo outside the Select,
    ''' the column keeps the DataColumn default type.
    ''' </summary>
    Private Function adicionaColuna(ByVal coluna As String, ByVal tipo As Integer) As Boolean
        Dim ret As Boolean = False
        Try
            Dim data_Column As New DataColumn
            data_Column.ColumnName = coluna
            Select Case tipo
                Case 1 : data_Column.DataType = Type.GetType("System.Decimal")
                Case 2 : data_Column.DataType = Type.GetType("System.String")
                Case 3 : data_Column.DataType = Type.GetType("system.Boolean")
            End Select
            Call dt_Pagamento.Columns.Add(data_Column)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    Private Function linhaAdiciona(ByVal linha As String, ByVal codigo As String, ByVal nome As String, ByVal valor As String, ByVal valorAcrescimo As String) As Boolean
        Dim ret As Boolean = False
        Try
            Dim dr As DataRow = Me.ds_Pagamento.Tables(0).NewRow
            dr("Nº Pagamento") = linha
            dr(Me.fieldCodigo) = codigo
            dr(Me.fieldNome) = nome
            dr("Valor") = valor
            dr("ValorAcrescimo") = valorAcrescimo
            Call Me.ds_Pagamento.Tables(0).Rows.Add(dr)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Adds one entry with the given code and name to table 0 of the lookup DataSet, whatever
    ''' columns that table has beyond fieldCodigo and fieldNome.
    ''' </summary>
    Private Function linhaAdiciona2(ByVal DataSet As DataSet, ByVal codigo As String, ByVal pagamento As String) As Boolean
        Dim ret As Boolean = False
        Try
            Dim dr As DataRow = DataSet.Tables(0).NewRow
            dr(Me.fieldCodigo) = codigo
            dr(Me.fieldNome) = pagamento
            Call DataSet.Tables(0).Rows.Add(dr)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    Private Sub btnMaisUm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaisUm.Click
        Call maisUm()
    End Sub

    ''' <summary>
    ''' Adds one row, up to a cap of 100 rows. The new row is numbered with the incremented linhas,
    ''' so with 3 rows it becomes payment 4, and it starts at zero. The menu item follows this with
    ''' valorColuna to re-split the amounts, but the button handler calls only maisUm.
    ''' </summary>
    Private Function maisUm() As Boolean
        Dim ret As Boolean = False
        Try
            If Me.ds_Pagamento.Tables(0).Rows.Count >= 100 Then
                MsgBox("Número máximo atingido!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            linhas = c_double(linhas) + 1
            Call linhaAdiciona(linhas, "", "", "0,00", "0,00")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    Private Sub btnMenosUm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenosUm.Click
        Call menosUm()
    End Sub

    ''' <summary>
    ''' Removes the last row but never the only one. linhas is decremented first and then used as
    ''' the index. With 3 rows, linhas goes from 3 to 2 and RemoveAt(2) drops the third row, which
    ''' holds only while linhas equals the row count.
    ''' </summary>
    Private Function menosUm() As Boolean
        Dim ret As Boolean = False
        Try
            If Me.ds_Pagamento.Tables(0).Rows.Count <= 1 Then
                MsgBox("Número mínimo atingido!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            linhas = c_double(linhas) - 1
            Me.ds_Pagamento.Tables(0).Rows.RemoveAt(CInt(linhas))
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Shares valorConta and valorAcrescimo evenly over all rows, but writes the share only into
    ''' rows with no payment name. Rows already chosen keep their values, and any gap against the
    ''' totals lands on row 0. For example, with 100 over 2 rows where row 1 is chosen at 70, row 0
    ''' gets 50, the total is 120, and row 0 is then lowered by 20 to 30. Grid row n and table row n
    ''' are treated as the same row.
    ''' </summary>
    Private Function valorColuna() As Boolean
        Try
            Dim valorTotal As Double
            Dim valorAcrescimoTotal As Double
            Dim valorUnitario As Double
            Dim valorAcrescimoUnitario As Double
            Dim n As Integer
            Dim n_linhas As Integer
            Try
                n = 0
                n_linhas = 0
                valorTotal = 0
                valorAcrescimoTotal = 0
                valorUnitario = 0
                valorAcrescimoUnitario = 0
                n_linhas = ds_Pagamento.Tables(0).Rows.Count
                ' Each share is passed through moeda and back through c_double before it is
                ' stored. Dividing by zero rows is avoided only by menosUm keeping at least one
                ' row.
                valorUnitario = c_double(c_double(valorConta) / n_linhas)
                valorAcrescimoUnitario = c_double(c_double(valorAcrescimo) / n_linhas)
                For n = 0 To n_linhas - 1
                    If Me.GridView2.GetRowCellDisplayText(n, Me.fieldNome) = "" Then
                        ds_Pagamento.Tables(0).Rows(n)("Valor") = c_double(moeda(valorUnitario))
                        ds_Pagamento.Tables(0).Rows(n)("ValorAcrescimo") = c_double(moeda(valorAcrescimoUnitario))
                    End If
                Next
                For n = 0 To n_linhas - 1
                    valorTotal += c_double(ds_Pagamento.Tables(0).Rows(n)("Valor"))
                    valorAcrescimoTotal += c_double(ds_Pagamento.Tables(0).Rows(n)("ValorAcrescimo"))
                Next n
                ' A shortfall or an excess is corrected, and it always goes to row 0. For example, if
                ' each of three shares of a 100,00 bill comes back as 33,33, the sum 99,99 is 0,01
                ' short and row 0 ends at 33,34; three shares of 66,67 for 200,00 are 0,01 over and
                ' row 0 ends at 66,66.
                If c_double(valorTotal) <> c_double(valorConta) Then
                    ds_Pagamento.Tables(0).Rows(0)("Valor") = c_double(moeda(ds_Pagamento.Tables(0).Rows(0)("Valor") + c_double(moeda(c_double(valorConta) - c_double(valorTotal)))))
                End If
                If c_double(valorAcrescimoTotal) <> c_double(valorAcrescimo) Then
                    ds_Pagamento.Tables(0).Rows(0)("ValorAcrescimo") = c_double(moeda(ds_Pagamento.Tables(0).Rows(0)("ValorAcrescimo") + c_double(moeda(c_double(valorAcrescimo) - c_double(valorAcrescimoTotal)))))
                End If
                Me.GridControl1.DataSource = Me.ds_Pagamento.Tables(0)
                Return True
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Finally
            ' Runs in the Finally block so the remainder label is refreshed even when the split
            ' fails.
            Call topo()
        End Try
        Return False
    End Function

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        If ComCLS.UsandoTouch = True Then
            Call seleciona()
        End If
    End Sub

    Private Sub btnListaDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListaDesce.Click
        Call proximo()
    End Sub

    ''' <summary>
    ''' Moves the focus one row down and loads that row into the touch fields. It stops on the last
    ''' row and returns False there. The current position is taken from the first selected row.
    ''' </summary>
    Private Function proximo() As Boolean
        Dim ret As Boolean = False
        Try
            If Me.GridView2.RowCount = 0 Then Return False
            If Me.GridView2.GetSelectedRows(0) + 1 = Me.GridView2.RowCount Then
                Return False
            End If
            Me.GridView2.FocusedRowHandle = Me.GridView2.GetSelectedRows(0) + 1
            If seleciona() Then Return True
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    Private Sub btnListaSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListaSobe.Click
        Call anterior()
    End Sub

    ''' <summary>
    ''' Moves the focus one row up, stopping at row 0, and loads the row into the touch fields.
    ''' </summary>
    Private Function anterior() As Boolean
        Dim ret As Boolean = False
        Try
            If Me.GridView2.RowCount = 0 Then Return False
            If Me.GridView2.GetSelectedRows(0) = 0 Then Return False
            Me.GridView2.FocusedRowHandle = Me.GridView2.GetSelectedRows(0) - 1
            If seleciona() Then Return True
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Copies the focused row into the touch inputs: the number goes to txtNPagamento, the name to
    ''' the combo, and the value becomes the keypad's default. The keypad default is set even when
    ''' the row number is empty, before that case returns False.
    ''' </summary>
    Private Function seleciona() As Boolean
        Dim ret As Boolean = False
        Try
            If Me.GridView2.FocusedRowHandle < 0 Then
                Return False
            End If
            Dim nome As String
            Dim nada As String
            nada = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Nº Pagamento")
            nome = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, Me.fieldNome)
            Me.ControleTeclado1.ValorPadrao = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor")
            If nada = "" Then
                Return False
            End If
            Me.txtNPagamento.Text = nada
            Me.cboFormaPagamento.Text = nome
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    Private Sub btnOk_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk_Touch.Click
        Call touchValor(Me.txtNPagamento.Text)
    End Sub

    ''' <summary>
    ''' Applies the keypad entry in touch mode. It requires a selected row number, a chosen payment
    ''' and a numeric keypad value. It finds the row whose number text equals forma, writes the
    ''' combo's code and name into it, and writes the value unless it is zero. It then commits the
    ''' edit, re-splits the rest, clears the inputs and moves to the next row.
    ''' </summary>
    Private Function touchValor(forma As String) As Boolean
        Dim ret As Boolean = False
        Try
            If Me.txtNPagamento.Text = "" Then
                MsgBox("Selecione um dos tipos e depois digite o valor!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            If Me.cboFormaPagamento.Text = "" Then
                MsgBox("Selecione uma das formas de pagamento!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            If Not IsNumeric(Me.lblRetornoTouch.Text) Then
                MsgBox("Valor digitado inválido!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            Dim n As Integer
            For n = 0 To Me.GridView2.RowCount - 1
                If Me.GridView2.GetRowCellDisplayText(n, "Nº Pagamento") = forma Then
                    Me.GridView2.SetRowCellValue(n, Me.fieldCodigo, Me.cboFormaPagamento.EditValue)
                    Me.GridView2.SetRowCellValue(n, Me.fieldNome, Me.cboFormaPagamento.Text)
                    ' The condition compares the result of Text = "" with False, so this branch
                    ' needs non-empty text that is also numeric.
                    If Me.lblRetornoTouch.Text = "" = False And IsNumeric(Me.lblRetornoTouch.Text) = True Then
                        If c_double(Me.lblRetornoTouch.Text) = 0 Then
                            MsgBox("O valor não pode ser zero!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                            Exit Function
                        End If
                        Me.GridView2.SetRowCellValue(n, "Valor", c_double(Me.lblRetornoTouch.Text))
                    End If
                    Exit For
                End If
            Next
            ' The edit is posted to the data source first, so recalcula and topo read the new
            ' value from the grid.
            Call atualiza_2()
            Call recalcula()
            Call limpaTouch()
            Call proximo()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    Private Sub limpaTouch()
        Me.txtNPagamento.Text = ""
        Me.cboFormaPagamento.Text = ""
    End Sub

    ''' <summary>
    ''' Polls the on-screen keypad into lblRetornoTouch, where touchValor reads it. The timer is
    ''' stopped during the read so ticks do not overlap, and it is restarted in Finally so polling
    ''' continues after an error. Errors are ignored.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Me.Timer2.Enabled = False
            Me.lblRetornoTouch.Text = Me.ControleTeclado1.ExibeValor
        Catch ex As Exception
        Finally
            Me.Timer2.Enabled = True
        End Try
    End Sub

    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        Call fecha()
    End Sub

    Private Sub btnContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinua.Click
        Call finaliza()
    End Sub

    ''' <summary>
    ''' Checks that every row is filled, then stores the rows. Both outcomes close the form. If
    ''' storing fails, the card or ticket store is emptied first, so no partial set stays behind.
    ''' </summary>
    Private Function finaliza() As Boolean
        Dim ret As Boolean = False
        Try
            If Not obrigatorio() Then
                Return False
            End If
            If parcelasArmazena() Then
                Me.Close()
                Exit Function
            End If
            If Me.tela = "Cartão" Then
                Call limpaCard()
                ret = True
                Me.Close()
            Else
                Call limpaTicket()
                ret = True
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Walks the rows in order and focuses each one as it is checked, so the first row with an
    ''' empty name or value is left focused. The message gives its position, for example "2º Cartão
    ''' em branco!".
    ''' </summary>
    Private Function obrigatorio() As Boolean
        Dim ret As Boolean = False
        Try
            Dim Linhas_Qtde As Integer
            Linhas_Qtde = Me.ds_Pagamento.Tables(0).Rows.Count
            For n As Integer = 0 To Linhas_Qtde - 1
                Me.GridView2.FocusedRowHandle = n
                If Me.GridView2.GetRowCellDisplayText(n, Me.fieldNome) = "" Then
                    MsgBox(CStr((n + 1) & "º " & tela & " em branco!"), MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
                If Me.GridView2.GetRowCellDisplayText(n, "Valor") = "" Then
                    MsgBox("Valor do " & (n + 1) & "º " & tela & " em branco!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Empties the store first, so repeated attempts do not add the rows twice. It then stores each
    ''' row with its 1-based position and stops at the first failure.
    ''' </summary>
    Private Function parcelasArmazena() As Boolean
        Dim ret As Boolean = False
        Try
            If Me.tela = "Cartão" Then
                Call limpaCard()
            Else
                Call limpaTicket()
            End If
            Dim Linhas_Qtde As Integer
            Linhas_Qtde = Me.ds_Pagamento.Tables(0).Rows.Count
            For n As Integer = 0 To Linhas_Qtde - 1
                If ComCLS.UsandoTouch = True Then
                    ' In touch mode the code comes from the code column, which touchValor fills
                    ' from the combo.
                    If Not parcelaArmazena(n + 1, CStr(Me.GridView2.GetRowCellValue(n, Me.fieldCodigo)), Me.GridView2.GetRowCellDisplayText(n, Me.fieldNome), Me.GridView2.GetRowCellDisplayText(n, "Valor"), Me.GridView2.GetRowCellDisplayText(n, "ValorAcrescimo")) Then
                        Return False
                    End If
                Else
                    ' In keyboard mode the in-cell lookup keeps its ValueMember, the code, as the
                    ' name cell's value and shows the name as display text. So the cell value
                    ' serves as the code and the display text as the name.
                    If Not parcelaArmazena(n + 1, CStr(Me.GridView2.GetRowCellValue(n, Me.fieldNome)), Me.GridView2.GetRowCellDisplayText(n, Me.fieldNome), Me.GridView2.GetRowCellDisplayText(n, "Valor"), CStr(Me.GridView2.GetRowCellValue(n, "ValorAcrescimo"))) Then
                        Return False
                    End If
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Card mode builds a card record, looks up its "Tipo Cartão" through the card procedure for
    ''' this store and code, sets Credito from that result, and appends the card to CartoesCredito.
    ''' If the lookup fails, nothing is added and False is returned. Ticket mode writes code, name
    ''' and value into InfosTicket at the given 1-based position, and the surcharge is not kept for
    ''' tickets.
    ''' </summary>
    Private Function parcelaArmazena(ByVal indice As Integer, ByVal codigo As String, ByVal pagamento As String, ByVal valor As String, ByVal valorAcrescimo As String) As Boolean
        Dim ret As Boolean = False
        Try
            If Me.tela = "Cartão" Then
                Dim Cartao As New ClassesDraveDex.CartaoCredito
                Cartao.CartaoCod = codigo
                Cartao.CartaoNome = pagamento
                Cartao.CartaoValor = valor
                Cartao.CartaoValorAcrescimo = valorAcrescimo
                If Not ComCLS.ProcuraCampos1("Tipo Cartão", ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " &
                        Numero.banco(ConfigLoja, False) & "," & Numero.banco(Cartao.CartaoCod, False), False) Then
                    Return False
                End If
                Cartao.Credito = ComCLS.Retorno1
                CartoesCredito.Add(Cartao)
                Return True
            Else
                InfosTicket(indice).TicketCod = codigo
                InfosTicket(indice).TicketNome = pagamento
                InfosTicket(indice).TicketValor = valor
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.EditValueChanged
    End Sub

    ''' <summary>
    ''' Refreshes the remainder label once the operator leaves the in-cell payment lookup, since
    ''' choosing a payment changes which rows count as assigned.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.Leave
        Call atualiza()
        Call topo()
    End Sub

    Private Sub atualiza()
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the calculator as a modal dialog and reads its result from TotalCalculadora. An empty
    ''' result leaves the row unchanged. Otherwise the result becomes the focused row's value and is
    ''' posted to the data source. Errors are ignored.
    ''' </summary>
    Private Function calculadora() As Boolean
        Dim ret As Boolean = False
        Try
            If Me.GridView2.DataRowCount = 0 Then Return False
            If Me.GridView2.FocusedRowHandle < 0 Then Return False
            Dim FRM As New Frm_Calculadora
            Call FRM.ShowDialog()
            Call FRM.Dispose()
            If TotalCalculadora = "" Then Return False
            Me.GridView2.SetRowCellValue(Me.GridView2.FocusedRowHandle, "Valor", c_double(TotalCalculadora))
            Call atualiza_2()
            Return True
        Catch ex As Exception
        End Try
        Return ret
    End Function

    Private Sub RepositoryItemCalcEdit2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemCalcEdit2.KeyDown
        If e.KeyCode = Keys.Add Then
            ' Marking the key handled keeps the plus sign out of the cell editor while the
            ' calculator opens.
            e.Handled = True
            Call calculadora()
        ElseIf e.KeyCode = Keys.Enter Then
        End If
    End Sub

    ''' <summary>
    ''' PostEditor pushes the active editor's text into the cell, and UpdateCurrentRow commits the
    ''' row. Without both steps, the display text that recalcula and topo read would still show the
    ''' old value.
    ''' </summary>
    Private Sub atualiza_2()
        Try
            Me.GridView2.PostEditor()
            Me.GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-splits after one row is edited. The focused row and rows with a chosen payment are fixed.
    ''' Whatever is left of valorConta is shared over the other rows, unless the fixed rows already
    ''' exceed it. For example, with 100 over 3 rows and focused row 0 set to 40, rows 1 and 2 get
    ''' 30 each. The surcharge column is not changed here.
    ''' </summary>
    Private Function recalcula() As Boolean
        Try
            Dim n As Integer
            Dim valorTotal As Double
            Dim valorPagamento As Double
            Dim valorUnitario As Double
            Dim valorPagamentoTotal As Double
            Dim valorUnitarioValido As Integer
            Dim ultimaLinha As Integer
            Try
                n = 0
                valorTotal = 0
                valorUnitarioValido = 0
                ultimaLinha = 0
                For n = 0 To Me.ds_Pagamento.Tables(0).Rows.Count - 1
                    If Me.GridView2.GetRowCellDisplayText(n, Me.fieldNome) = "" And n <> Me.GridView2.FocusedRowHandle Then
                        valorUnitarioValido += 1
                    Else
                        valorTotal += c_double(Me.GridView2.GetRowCellDisplayText(n, "Valor"))
                    End If
                Next n
                valorPagamento = c_double(c_double(Me.valorConta) - valorTotal)
                ' valorUnitarioValido counts the open rows. It is 0 when every other row has a
                ' payment chosen, and the loop below then writes nothing.
                valorUnitario = c_double(valorPagamento / valorUnitarioValido)
                For n = 0 To Me.ds_Pagamento.Tables(0).Rows.Count - 1
                    If Me.GridView2.GetRowCellDisplayText(n, Me.fieldNome) = "" And n <> Me.GridView2.FocusedRowHandle Then
                        If valorUnitario >= 0 Then
                            ultimaLinha = n
                            Me.GridView2.SetRowCellValue(n, "Valor", c_double(moeda(valorUnitario)))
                        End If
                    End If
                Next
                For n = 0 To Me.ds_Pagamento.Tables(0).Rows.Count - 1
                    valorPagamentoTotal += c_double(Me.GridView2.GetRowCellDisplayText(n, "Valor"))
                Next n
                ' Only a shortfall is corrected. It is added to ultimaLinha, the last open row
                ' that received a share, and only while that row still has no payment name.
                If c_double(valorPagamentoTotal) < c_double(Me.valorConta) Then
                    If Me.GridView2.GetRowCellDisplayText(ultimaLinha, Me.fieldNome) = "" Then
                        Me.GridView2.SetRowCellValue(ultimaLinha, "Valor", c_double(Me.GridView2.GetRowCellDisplayText(ultimaLinha, "Valor")) + c_double(moeda(c_double(Me.valorConta) - c_double(valorPagamentoTotal))))
                    End If
                End If
                Return True
            Catch ex As Exception
            End Try
        Finally
            Call topo()
        End Try
        Return False
    End Function

    Private Sub RepositoryItemCalcEdit2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCalcEdit2.Leave
        Call atualiza_2()
        Call recalcula()
    End Sub

    ''' <summary>
    ''' Shows how much of valorConta is not yet covered by rows with a chosen payment. Rows with no
    ''' name do not count, even if they hold a share. For example, with 100 and chosen rows of 30
    ''' and 50, the label shows the remainder of 20. An excess is shown as 0,00.
    ''' </summary>
    Private Sub topo()
        Try
            Dim n As Integer
            Dim valorTotal As Double
            Dim valorRestante As Double
            n = 0
            valorTotal = 0
            valorRestante = 0
            For n = 0 To ds_Pagamento.Tables(0).Rows.Count - 1
                If Me.GridView2.GetRowCellDisplayText(n, Me.fieldNome) <> "" Then
                    valorTotal += c_double(Me.GridView2.GetRowCellDisplayText(n, "Valor"))
                End If
            Next
            valorRestante = c_double(Me.valorConta) - valorTotal
            If valorRestante < 0 Then
                Me.lblTopo.Caption = "Restante: 0,00"
            Else
                Me.lblTopo.Caption = "Restante: " & moeda(valorRestante)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Call fecha()
    End Sub

    Private Sub btnMenuContinua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinua.ItemClick
        Call finaliza()
    End Sub

    ''' <summary>
    ''' After adding a row, valorColuna re-shares the amounts so the new row gets its part instead
    ''' of zero.
    ''' </summary>
    Private Sub btnMenuMais1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMais1.ItemClick
        Call maisUm()
        Call valorColuna()
    End Sub

    ''' <summary>
    ''' After removing the last row, valorColuna spreads the removed row's share back over the rows
    ''' still open, with any gap moved to row 0.
    ''' </summary>
    Private Sub btnMenuMenos1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMenos1.ItemClick
        Call menosUm()
        Call valorColuna()
    End Sub

    Private Sub GridView2_ColumnChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.ColumnChanged

    End Sub
End Class
