''' <summary>
''' Splits the amount in valorConta across several card or ticket payments and hands the result to
''' the shared CartaoArray or InfosTicket. The caller must set tela, linhas, valorConta and
''' valorCupom before the form loads, because abertura reads them. The constructor picks a touch or
''' a windowed layout, and Load fills the payment list, builds one grid row per payment and spreads
''' the amount evenly over those rows. Each edit, made from the grid editors or from the touch
''' keypad and combo, is posted to the row and then shares the remaining amount among the rows that
''' have no payment chosen. topo keeps the "Restante" banner current. Continuing checks the grid
''' total against valorCupom, requires a name and a value on every row, and then writes the rows
''' into the shared array from index 1.
''' </summary>
Public Class FRM_Pagamento_Mais_de_Um_Cartao_Ticket
    ''' <summary>
    ''' Holds dt_Pagamento as Tables(0); the grid is bound to that table, and every method that
    ''' reads rows by index goes through it.
    ''' </summary>
    Private ds_Pagamento As DataSet
    Private dt_Pagamento As DataTable
    ''' <summary>
    ''' Column names used across the form, set to the card or the ticket names by montaCard or
    ''' montaTicket; they must be set before montaColumna runs.
    ''' </summary>
    Private fieldCodigo As String
    Private fieldNome As String
    Private valorUm As String
    ''' <summary>
    ''' Total to split, kept as text and turned into a number with c_double wherever it is used.
    ''' </summary>
    Public valorConta As String
    ''' <summary>
    ''' Row count kept as text; montaColuna loops up to it, and maisUm and menosUm keep it equal to
    ''' the table's row count.
    ''' </summary>
    Public linhas As String
    ''' <summary>
    ''' Exact text "Cartão" or "Ticket" picks the list, the messages and the destination array; any
    ''' other value skips both list setups.
    ''' </summary>
    Public tela As String
    ''' <summary>
    ''' Upper limit for the grid total, checked only in PbContinua_Click.
    ''' </summary>
    Public valorCupom As String

    ''' <summary>
    ''' Layout is applied here, before Load, so the touch or windowed controls are in place when
    ''' abertura fills them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        If Not leioute() Then
            MsgBox("Ocorreu um erro na abertura da tela!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Me.Close()
            Exit Sub
        End If
    End Sub

#Region "Formulário"

    ''' <summary>
    ''' Load only runs abertura, which closes the form on any failure.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not abertura() Then
            Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Order matters: montaCard or montaTicket sets fieldCodigo and fieldNome before montaColuna
    ''' creates columns with those names, and valorColuna needs the rows that montaColuna adds.
    ''' </summary>
    Private Function abertura() As Boolean
        abertura = False
        Try
            'Limpa
            limpa()
            'Limpa o pagamento touch e fecha DIGITAIS
            ControleTeclado1.ExibeDigitais(False)

            Select Case tela
                Case "Cartão"
                    'Parcelar
                    If Not montaCard() Then
                        abertura = False
                        Exit Function
                    End If

                Case "Ticket"
                    If Not montaTicket() Then
                        abertura = False
                        Exit Function
                    End If

            End Select
            'Parcelar
            If Not montaColuna() Then
                abertura = False
                Exit Function
            End If
            If Not valorColuna() Then
                abertura = False
                Exit Function
            End If
            'Touch Seleciona
            If UsarCLS.UsandoTouch Then
                GridView2.FocusedRowHandle = 0
                seleciona()
            End If
            abertura = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Touch mode makes the grid columns read-only, so edits go through txtNPagamento,
    ''' cbFormaPagamento and the keypad, and it starts Timer2 to poll the keypad. Windowed mode
    ''' hides those controls and attaches the lookup and calculator editors to the grid instead.
    ''' </summary>
    Private Function leioute() As Boolean
        leioute = False
        Try
            If UsarCLS.UsandoTouch Then
                Me.Size = New Size(800, 596)
                GroupBoxTeclado_Touch.Visible = True
                lblNPagamento.Visible = True
                lblNomePagamento.Visible = True
                txtNPagamento.Visible = True
                cbFormaPagamento.Visible = True
                PanelControl1.Size = New Size(777, 504)
                GridControl1.Location = New Point(8, 96)
                Col_NomePagamento.ColumnEdit = Nothing
                Col_NomePagamento.OptionsColumn.ReadOnly = True
                Col_NomePagamento.OptionsColumn.AllowEdit = False
                Col_NomePagamento.OptionsColumn.AllowFocus = False
                Col_Valor.ColumnEdit = Nothing
                Col_Valor.OptionsColumn.ReadOnly = True
                Col_Valor.OptionsColumn.AllowEdit = False
                Col_Valor.OptionsColumn.AllowFocus = False
                GridView2.Appearance.FocusedCell.BackColor = Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
                GridView2.Appearance.FocusedCell.ForeColor = Color.White
                Timer2.Enabled = True
                ControleTeclado1.Configura_Teclado("Valor On Line")
                StartPosition = FormStartPosition.CenterScreen
                leioute = True
                Exit Function
            End If

            'MODO WINDOWS
            Me.Size = New Size(472, 512)
            GroupBoxTeclado_Touch.Visible = False
            lblNPagamento.Visible = False
            lblNomePagamento.Visible = False
            txtNPagamento.Visible = False
            cbFormaPagamento.Visible = False
            PanelControl1.Size = New Size(449, 416)
            GridControl1.Location = New Point(8, 8)
            Col_NomePagamento.ColumnEdit = RepositoryItemLookUpEdit1
            Col_NomePagamento.OptionsColumn.ReadOnly = False
            Col_NomePagamento.OptionsColumn.AllowEdit = True
            Col_NomePagamento.OptionsColumn.AllowFocus = True
            Col_Valor.ColumnEdit = RepositoryItemCalcEdit2
            Col_Valor.OptionsColumn.ReadOnly = False
            Col_Valor.OptionsColumn.AllowEdit = True
            Col_Valor.OptionsColumn.AllowFocus = True
            GridView2.Appearance.FocusedCell.BackColor = Color.White
            GridView2.Appearance.FocusedCell.ForeColor = Color.Navy
            Timer2.Enabled = False
            StartPosition = FormStartPosition.CenterScreen
            leioute = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub limpaCard()
        CartaoArrayDeleta()
    End Sub

    ''' <summary>
    ''' The card list comes from a stored procedure for the configured store. The same table feeds
    ''' both the touch combo and the grid lookup, so both offer the same choices.
    ''' </summary>
    Private Function montaCard() As Boolean
        montaCard = False
        Try
            limpaCard()
            lblNomePagamento.Text = "Nome Cartão"
            Text = ":: Vários Cartões ::"
            PbBarraRodape.Text = "F2 - Continuar   |   F3 - Mais 1   |   F6 - Menos 1   |   F4 - Escolhe Cartão"
            fieldCodigo = "Código Cartão"
            fieldNome = "Nome Cartão"
            Col_CodigoPagamento.FieldName = fieldCodigo
            Col_NomePagamento.FieldName = fieldNome
            RepositoryItemLookUpEdit1.Columns(0).FieldName = fieldCodigo
            RepositoryItemLookUpEdit1.Columns(1).FieldName = fieldNome

            Dim SQL As String
            Dim Dados As Util.Banco

            ' The second argument is an empty payment type, so the procedure is called with the
            ' store number only.
            SQL = "Execute Pagamento_Seleciona_Cartoes_Credito "
            SQL &= Util.Numero.banco(UsarCLS.ConfigLoja, False)
            SQL &= "," & Util.Texto.banco("") 'Tipo Pagamento

            Dados = New Util.Banco(Util.Banco.redeServer)
            Dim DS As DataSet = Dados.ds(SQL, False)

            ' Appends a row with code 0 and an empty name, which gives the list a blank choice; a
            ' row left on it fails obrigatorio.
            If Not linhaAdiciona2(DS, 0, "") Then
                montaCard = False
                Exit Function
            End If

            cbFormaPagamento.DataSource = DS.Tables(0)
            cbFormaPagamento.DisplayMember = fieldNome
            cbFormaPagamento.ValueMember = fieldCodigo
            RepositoryItemLookUpEdit1.DataSource = DS.Tables(0)
            RepositoryItemLookUpEdit1.DisplayMember = fieldNome
            montaCard = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    Private Sub limpaTicket()
        TicketArrayDeleta()
    End Sub

    ''' <summary>
    ''' Same as montaCard but with the ticket procedure and the ticket column names, which must
    ''' match what that procedure returns.
    ''' </summary>
    Private Function montaTicket() As Boolean
        montaTicket = False
        Try
            limpaTicket()
            lblNomePagamento.Text = "Nome Ticket"
            Text = ":: Vários Tickets ::"
            PbBarraRodape.Text = "F2 - Continuar   |   F3 - Mais 1   |   F6 - Menos 1   |   F4 - Escolhe Ticket"
            fieldCodigo = "Código Ticket"
            fieldNome = "Nome Ticket"
            Col_CodigoPagamento.FieldName = fieldCodigo
            Col_NomePagamento.FieldName = fieldNome
            RepositoryItemLookUpEdit1.Columns(0).FieldName = fieldCodigo
            RepositoryItemLookUpEdit1.Columns(1).FieldName = fieldNome

            Dim SQL As String
            Dim Dados As Util.Banco

            SQL = "Execute Pagamento_Seleciona_Tickets "
            SQL &= Util.Numero.banco(UsarCLS.ConfigLoja, False)
            SQL &= "," & Util.Texto.banco("") 'Tipo Pagamento

            Dados = New Util.Banco(Util.Banco.redeServer)
            Dim DS As DataSet = Dados.ds(SQL, False)

            If Not linhaAdiciona2(DS, 0, "") Then
                montaTicket = False
                Exit Function
            End If

            cbFormaPagamento.DataSource = DS.Tables(0)
            cbFormaPagamento.DisplayMember = fieldNome
            cbFormaPagamento.ValueMember = fieldCodigo
            RepositoryItemLookUpEdit1.DataSource = DS.Tables(0)
            RepositoryItemLookUpEdit1.DisplayMember = fieldNome
            montaTicket = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Escape asks before closing. F7 and F11 are active only in card mode under their
    ''' configuration flags, and they call finaliza directly, without the valorCupom comparison in
    ''' PbContinua_Click.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            fecha()
            e.Handled = False
            Exit Sub

        ElseIf tela = "Cartão" And UsarCLS.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito AndAlso e.KeyCode = Keys.F7 Then
            finaliza()
            e.Handled = False
            Exit Sub

        ElseIf tela = "Cartão" And UsarCLS.UsandoECF And Licenca_TEF AndAlso e.KeyCode = Keys.F11 Then
            finaliza()
            e.Handled = False
            Exit Sub

        End If
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        fecha()
    End Sub

    ''' <summary>
    ''' Defaults to No. On Yes, it clears the shared array for the current mode before closing, so a
    ''' cancelled split hands nothing back.
    ''' </summary>
    Private Sub fecha()
        If MsgBox("Encerrar essa tela?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, _
        UsarCLS.paf_nome) = MsgBoxResult.Yes Then

            Select Case tela
                Case "Cartão"
                    limpaCard()
                Case "Ticket"
                    limpaTicket()
            End Select

            Close()
        End If

    End Sub

#End Region

#Region "Coluna"

    ''' <summary>
    ''' Unbinds the grid so the new table from montaColuna can be bound later in valorColuna.
    ''' </summary>
    Private Sub limpa()
        'Limpa TOUCH
        limpaTouch()
        'Limpa os valores
        GridControl1.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Builds a new DataSet on each call. Columns are Nº Pagamento (decimal), code and name
    ''' (string) and Valor (decimal), followed by rows numbered 1 to linhas with an empty payment
    ''' and a zero value.
    ''' </summary>
    Private Function montaColuna() As Boolean
        montaColuna = False
        Try
            Dim i As Integer
            ds_Pagamento = New DataSet()
            dt_Pagamento = New DataTable

            'Colunas
            adicionaColuna("Nº Pagamento", 1)
            adicionaColuna(fieldCodigo, 2)
            adicionaColuna(fieldNome, 2)
            adicionaColuna("Valor", 1)

            ds_Pagamento.Tables.Add(dt_Pagamento)

            'LIMPAR O QUE JA TEM
            For i = 1 To linhas
                linhaAdiciona(i, "", "", "0,00")
            Next i

            montaColuna = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' tipo 1 makes a Decimal column, 2 a String column and 3 a Boolean column; any other number
    ''' leaves the DataColumn default, String.
    ''' </summary>
    Private Function adicionaColuna(ByVal coluna As String, ByVal tipo As Integer) As Boolean
        adicionaColuna = False
        Try
            Dim dtcoluna As DataColumn = New DataColumn
            dtcoluna.ColumnName = coluna
            'tipo
            Select Case tipo
                Case 1
                    dtcoluna.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    dtcoluna.DataType = System.Type.GetType("System.String")
                Case 3
                    dtcoluna.DataType = System.Type.GetType("system.Boolean")
            End Select
            dt_Pagamento.Columns.Add(dtcoluna)
            adicionaColuna = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Requires montaColuna to have created the table and set the field names; the DataRow converts
    ''' the text arguments to the column types.
    ''' </summary>
    Private Function linhaAdiciona(ByVal linha As String, ByVal codigo As String, ByVal nome As String, ByVal valor As String) As Boolean
        linhaAdiciona = False
        Try
            Dim dr As DataRow
            dr = ds_Pagamento.Tables(0).NewRow()

            dr("Nº Pagamento") = linha
            dr(fieldCodigo) = codigo
            dr(fieldNome) = nome
            dr("Valor") = valor
            ds_Pagamento.Tables(0).Rows.Add(dr)
            linhaAdiciona = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Writes into the first table of the given DataSet using fieldCodigo and fieldNome, so that
    ''' table must already have columns with those names.
    ''' </summary>
    Private Function linhaAdiciona2(ByVal DataSet As DataSet, ByVal codigo As String, ByVal pagamento As String) As Boolean
        linhaAdiciona2 = False
        Try
            Dim dr As DataRow
            dr = DataSet.Tables(0).NewRow()
            dr(fieldCodigo) = codigo
            dr(fieldNome) = pagamento
            DataSet.Tables(0).Rows.Add(dr)
            linhaAdiciona2 = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuMais1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMais1.Click
        maisUm()
    End Sub

    Private Sub PbMaisUm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMaisUm.Click
        maisUm()
    End Sub

    ''' <summary>
    ''' Allows at most 100 rows. The new row gets the next number and a zero value, and no
    ''' redistribution runs here, so the amounts change only after the next edit.
    ''' </summary>
    Private Function maisUm() As Boolean
        maisUm = False
        Try
            If ds_Pagamento.Tables(0).Rows.Count >= 100 Then
                MsgBox("Número máximo atingido!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If
            linhas = Util.Numero.c_double(linhas) + 1
            linhaAdiciona(linhas, "", "", "0,00")
            maisUm = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuMenos1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMenos1.Click
        menosUm()
    End Sub

    Private Sub PbMenosUma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenosUma.Click
        menosUm()
    End Sub

    ''' <summary>
    ''' Keeps at least one row. Decrementing linhas before RemoveAt removes the last row: with 3
    ''' rows, linhas becomes 2 and index 2 is removed.
    ''' </summary>
    Private Function menosUm() As Boolean
        menosUm = False
        Try
            If ds_Pagamento.Tables(0).Rows.Count <= 1 Then
                MsgBox("Número mínimo atingido!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If
            linhas = Util.Numero.c_double(linhas) - 1
            ds_Pagamento.Tables(0).Rows.RemoveAt(linhas)
            menosUm = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Splits valorConta evenly over all rows, but overwrites only rows whose payment name is
    ''' empty. Say 100,00 over 3 rows formats to 33,33 each: the sum 99,99 differs from 100,00, so
    ''' the first row takes the 0,01 difference and becomes 33,34.
    ''' </summary>
    Private Function valorColuna() As Boolean
        Try
            Dim i As Integer
            Dim valor As Double
            ' A local count that hides the public linhas field inside this method.
            Dim linhas As Integer
            Dim soma As Double

            i = 0
            linhas = 0
            valor = 0.0
            soma = 0.0

            linhas = ds_Pagamento.Tables(0).Rows.Count

            valor = Util.Numero.c_double(Util.Numero.c_double(valorConta) / linhas)

            'A 1ª linha
            'Não colocando valor
            For i = 0 To linhas - 1
                If GridView2.GetRowCellDisplayText(i, fieldNome) = "" Then
                    ds_Pagamento.Tables(0).Rows(i).Item("Valor") = Util.Numero.c_double(Util.Numero.moeda(valor))
                End If
            Next

            'Soma os outros campos
            For i = 0 To linhas - 1
                soma += Util.Numero.c_double(ds_Pagamento.Tables(0).Rows(i).Item("Valor"))
            Next

            'Esta faltando ou sobrando centavos
            If Util.Numero.c_double(soma) <> Util.Numero.c_double(valorConta) Then
                'e joga na 1ª linha
                ds_Pagamento.Tables(0).Rows(0).Item("Valor") = Util.Numero.c_double(Util.Numero.moeda(ds_Pagamento.Tables(0).Rows(0).Item("Valor") + Util.Numero.c_double(Util.Numero.moeda(Util.Numero.c_double(valorConta) - Util.Numero.c_double(soma)))))
            End If

            'Seto os preços no GridControl1
            GridControl1.DataSource = ds_Pagamento.Tables(0)

            valorColuna = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs in Finally, so the banner is refreshed even when the split throws.
            topo()
        End Try


    End Function

    ''' <summary>
    ''' In touch mode a click copies the clicked row into the touch fields; in windowed mode the
    ''' grid editors handle the row.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.Click
        If UsarCLS.UsandoTouch Then
            seleciona()
            Exit Sub
        End If
    End Sub

    Private Sub PbListaDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbListaDesce.Click
        proximo()
    End Sub

    ''' <summary>
    ''' Takes the first selected row as the current one and moves focus one row down. It returns
    ''' False on an empty grid or on the last row, and otherwise returns what seleciona returns for
    ''' the new row.
    ''' </summary>
    Private Function proximo() As Boolean
        proximo = False
        Try
            'Não da pra descer
            If GridView2.RowCount = 0 Then
                proximo = False
                Exit Function
            End If
            'Se estiver na ultima, assim que pintar do azul
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                proximo = False
                Exit Function
            End If
            'Descendo
            GridView2.FocusedRowHandle = GridView2.GetSelectedRows(0) + 1
            If seleciona() Then
                proximo = True
                Exit Function
            End If
            proximo = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbListaSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbListaSobe.Click
        anterior()
    End Sub

    ''' <summary>
    ''' Mirror of proximo: moves one row up and returns False on an empty grid or on the first row.
    ''' </summary>
    Private Function anterior() As Boolean
        anterior = False
        Try
            'Não da pra subir
            If GridView2.RowCount = 0 Then
                anterior = False
                Exit Function
            End If
            'Se estiver na 1ª ponto
            If GridView2.GetSelectedRows(0) = 0 Then
                anterior = False
                Exit Function
            End If
            'Subindo
            GridView2.FocusedRowHandle = GridView2.GetSelectedRows(0) - 1
            If seleciona() Then
                anterior = True
                Exit Function
            End If
            anterior = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the focused row's number and payment name into the touch fields. Negative handles
    ''' (new-item or group rows) and rows without a number are rejected.
    ''' </summary>
    Private Function seleciona() As Boolean
        seleciona = False
        Try
            If GridView2.FocusedRowHandle < 0 Then
                seleciona = False
                Exit Function
            End If

            'Parcela
            Dim Parcela As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Pagamento")
            Dim Pagamento As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, fieldNome)

            If Parcela = "" Then
                seleciona = False
                Exit Function
            End If

            txtNPagamento.Text = Parcela
            cbFormaPagamento.Text = Pagamento
            seleciona = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Touch"

    Private Sub PbOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOK_Touch.Click
        touchValor(txtNPagamento.Text)
    End Sub

    ''' <summary>
    ''' Finds the row whose number text equals forma and writes the combo's code and name into it.
    ''' The value comes from lblRetornoTouch, which Timer2 fills from the keypad. An empty keypad
    ''' assigns only the payment, and a zero value shows a message after the code and name have
    ''' already been written.
    ''' </summary>
    Private Function touchValor(ByVal forma As String) As Boolean
        touchValor = False
        Try

            'Verifica
            If txtNPagamento.Text = "" Then
                MsgBox("Selecione um dos tipos e depois digite o valor!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If
            If cbFormaPagamento.Text = "" Then
                MsgBox("Selecione uma das formas de pagamento!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If
            'Grava
            Dim i As Integer
            For i = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellDisplayText(i, "Nº Pagamento") = forma Then

                    GridView2.SetRowCellValue(i, fieldCodigo, cbFormaPagamento.SelectedValue)
                    GridView2.SetRowCellValue(i, fieldNome, cbFormaPagamento.Text)

                    If lblRetornoTouch.Text = "" Then
                        'Não deve fazer nada
                        Exit For
                    End If

                    If Util.Numero.c_double(lblRetornoTouch.Text) = 0 Then
                        MsgBox("O valor não pode ser zero!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    GridView2.SetRowCellValue(i, "Valor", Util.Numero.c_double(lblRetornoTouch.Text))

                    Exit For

                End If
            Next i

            'ATUALIZA
            atualiza_2()
            recalcula()

            'LIMPA O PAGAMENTO TOUCH, E O OK
            ControleTeclado1.Tag = 2
            limpaTouch()

            'JOGA PRO PROXIMO REGISRO
            proximo()   ' a cada ok, vai pra baixo

            touchValor = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub limpaTouch()
        txtNPagamento.Text = ""
        cbFormaPagamento.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the keypad's value into lblRetornoTouch on each tick. The timer is stopped during the
    ''' read and restarted in Finally, so it keeps running even if the read throws.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Timer2.Enabled = False
            lblRetornoTouch.Text = ControleTeclado1.ExibeValor
        Catch ex As Exception
        Finally
            Timer2.Enabled = True
        End Try
    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        fecha()
    End Sub

    ''' <summary>
    ''' Compares valorCupom with the Valor column's summary text: a grid total above the coupon
    ''' value blocks, and an equal or smaller total goes on to finaliza.
    ''' </summary>
    Private Sub PbContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbContinua.Click
        If Util.Numero.c_double(valorCupom) < Util.Numero.c_double(Col_Valor.SummaryText) Then
            MsgBox("Não é permitido divisão em cartão com valor maior que o total (R$ " & FuncoesDados.C_moneyCampo(valorCupom) & ") !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Exit Sub
        End If

        finaliza()
    End Sub

#End Region

#Region "Gravação"

    Private Sub PbMenuContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuContinua.Click
        PbContinua_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Validates first. If storing succeeds the form closes with the array filled; if storing fails
    ''' the current mode's array is cleared and the form closes anyway.
    ''' </summary>
    Private Function finaliza() As Boolean
        finaliza = False
        Try
            'Se tiver em branco
            If Not obrigatorio() Then
                finaliza = False
                Exit Function
            End If

            'Armazena
            If parcelasArmazena() Then
                Close()
                Exit Function
            End If

            If tela = "Cartão" Then
                limpaCard()
                finaliza = True
                Close()
            Else
                limpaTicket()
                finaliza = True
                Close()

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Focuses each row as it checks it, so the first row with an empty name or value is
    ''' highlighted while the message shows its 1-based position.
    ''' </summary>
    Private Function obrigatorio() As Boolean
        obrigatorio = False
        Try
            'Se tiver alguma coisa em branco
            Dim linhas As Integer
            Dim i As Integer
            linhas = ds_Pagamento.Tables(0).Rows.Count

            For i = 0 To linhas - 1
                GridView2.FocusedRowHandle = i
                If GridView2.GetRowCellDisplayText(i, fieldNome) = "" Then
                    MsgBox(i + 1 & "º " & tela & " em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Function
                End If
                If GridView2.GetRowCellDisplayText(i, "Valor") = "" Then
                    MsgBox("Valor do " & i + 1 & "º " & tela & " em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Function
                End If
            Next i

            obrigatorio = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the current mode's array, then stores each row in grid order under indices 1 to the
    ''' row count, stopping at the first failure. Code, name and value are passed as the grid's
    ''' display text.
    ''' </summary>
    Private Function parcelasArmazena() As Boolean
        parcelasArmazena = False
        Try

            If tela = "Cartão" Then
                limpaCard()
            Else
                limpaTicket()
            End If

            Dim linhas As Integer
            Dim i As Integer
            linhas = ds_Pagamento.Tables(0).Rows.Count

            For i = 0 To linhas - 1
                If Not parcelaArmazena(i + 1, GridView2.GetRowCellDisplayText(i, fieldCodigo), GridView2.GetRowCellDisplayText(i, fieldNome), GridView2.GetRowCellDisplayText(i, "Valor")) Then
                    parcelasArmazena = False
                    Exit Function
                End If
            Next i

            parcelasArmazena = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' For cards, it runs the card procedure again, filtered by the chosen code, to look up "Tipo
    ''' Cartão", stores UsarCLS.Retorno1 as Credito, and fails when that lookup fails. Tickets store
    ''' only code, name and value.
    ''' </summary>
    Private Function parcelaArmazena(ByVal indice As Integer, ByVal codigo As String, ByVal pagamento As String, ByVal valor As String) As Boolean
        parcelaArmazena = False
        Try
            If tela = "Cartão" Then
                CartaoArray(indice).CartaoCod = codigo
                CartaoArray(indice).CartaoNome = pagamento
                CartaoArray(indice).CartaoValor = valor

                ' Uses CartaoCod as just assigned above, so this lookup is always for the card
                ' being stored at this index.
                If Not UsarCLS.ProcuraCampos1("Tipo Cartão", UsarCLS.ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " & Util.Numero.banco(UsarCLS.ConfigLoja, False) & "," & Util.Numero.banco(CartaoArray(indice).CartaoCod, False), False) Then
                    parcelaArmazena = False
                    Exit Function
                End If
                CartaoArray(indice).Credito = UsarCLS.Retorno1


            Else
                InfosTicket(indice).TicketCod = codigo
                InfosTicket(indice).TicketNome = pagamento
                InfosTicket(indice).TicketValor = valor
            End If

            parcelaArmazena = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "RepositoryItemLookUpEdit1"

    ''' <summary>
    ''' Posts on every change of the lookup, so the code column follows the chosen name at once.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.EditValueChanged
        atualiza()
    End Sub

    ''' <summary>
    ''' On leaving, it also refreshes the remainder, because only rows with a name count toward it.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.Leave
        atualiza()

        topo()

    End Sub

    ''' <summary>
    ''' PostEditor and UpdateCurrentRow commit the lookup's value to the row. The name is then
    ''' pushed through the combo, whose ValueMember is fieldCodigo, to get the matching code back
    ''' for the code column. Errors are ignored.
    ''' </summary>
    Private Sub atualiza()
        Try
            'Grava no grid
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
            cbFormaPagamento.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, fieldNome)
            GridView2.SetRowCellValue(GridView2.FocusedRowHandle, fieldCodigo, cbFormaPagamento.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "RepositoryItemCalcEdit2"

    ''' <summary>
    ''' Works only on a real focused data row. It opens Frm_Calculadora modally and reads its result
    ''' from TotalCalculadora after the form is disposed; an empty result leaves the row as it was.
    ''' </summary>
    Private Function calculadora() As Boolean
        calculadora = False
        Try
            'Total de Linhas
            If GridView2.DataRowCount = 0 Then
                calculadora = False
                Exit Function
            End If

            'Not in { New-row, Group }
            If GridView2.FocusedRowHandle < 0 Then
                calculadora = False
                Exit Function
            End If

            'Formulário da calculadora
            Dim calcula As New Frm_Calculadora
            calcula.ShowDialog()
            calcula.Dispose()
            'preenche
            If TotalCalculadora = "" Then
                calculadora = False
                Exit Function
            End If

            GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Valor", Util.Numero.c_double(TotalCalculadora))

            atualiza_2()
            calculadora = True

        Catch ex As Exception

        End Try
    End Function

    Private Sub RepositoryItemCalcEdit2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemCalcEdit2.KeyDown
        If e.KeyCode = Keys.Add Then
            ' Marking the key handled keeps the numpad plus sign out of the value editor while the
            ' calculator opens.
            e.Handled = True
            calculadora()
        ElseIf e.KeyCode = Keys.Enter Then
        End If

    End Sub

    ''' <summary>
    ''' Commits the editor value like atualiza, but without the lookup and code sync; errors are
    ''' ignored.
    ''' </summary>
    Private Sub atualiza_2()
        Try
            'Grava no grid
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rows that have no name and are not focused are open; every other row is fixed, and its value
    ''' is summed into somaFocus. What is left of valorConta is shared among the open rows. With
    ''' 1000,00 over 5 rows, a named row at 300 and the focused row at 200, three open rows share
    ''' 500: at 166,66 each the sum is 999,98, and the last open row gets the 0,02.
    ''' </summary>
    Private Function recalcula() As Boolean
        recalcula = False
        Try
            ' LANÇADO no campo: 1000,00
            ' SOMAT: 300  + 200
            ' CONTA: 1000
            ' linhas: 5 

            Dim linhas As Integer
            Dim i As Integer
            Dim somaFocus As Double
            Dim totallinhas As Double
            Dim linha As Integer
            Dim soma As Double

            i = 0
            linhas = 0
            linha = 0

            'TOTAL DE LINHAS E DA SOMA DE VALORES DA GRID COM EXECESSÂO DA COMPARAÇÃO E DO FOCUS
            For i = 0 To ds_Pagamento.Tables(0).Rows.Count - 1
                ' The focused row counts as fixed even without a name, so a value just typed into
                ' it is kept.
                If GridView2.GetRowCellDisplayText(i, fieldNome) = "" And Not i = GridView2.FocusedRowHandle Then
                    linhas = linhas + 1
                Else
                    somaFocus += Util.Numero.c_double(GridView2.GetRowCellDisplayText(i, "Valor"))
                End If
            Next i

            'ENCONTRA O VALOR TOTAL DIVIDIDO PELO TOTAL DE LINHAS
            totallinhas = Util.Numero.c_double(Util.Numero.c_double(valorConta) - somaFocus)
            totallinhas = Util.Numero.c_double(totallinhas / linhas)

            'SETA O VALOR AOS CAMPOS
            For i = 0 To ds_Pagamento.Tables(0).Rows.Count - 1
                'Não colocando valor
                If GridView2.GetRowCellDisplayText(i, fieldNome) = "" And Not i = GridView2.FocusedRowHandle Then
                    ' A negative share, which happens when fixed rows exceed the total, leaves the
                    ' open rows unchanged.
                    If totallinhas >= 0 Then
                        ' Remembers the last open row written, which takes the shortfall below; it
                        ' stays 0 when no open row was written.
                        linha = i
                        GridView2.SetRowCellValue(i, "Valor", Util.Numero.c_double(Util.Numero.moeda(totallinhas)))
                    End If
                End If
            Next i

            'RE SOMA 
            For i = 0 To ds_Pagamento.Tables(0).Rows.Count - 1
                soma += Util.Numero.c_double(GridView2.GetRowCellDisplayText(i, "Valor"))
            Next i

            'VERIFICA SE A SOMA E MENOR QUE O TOTAL
            If Util.Numero.c_double(soma) < Util.Numero.c_double(valorConta) Then
                If GridView2.GetRowCellDisplayText(linha, fieldNome) = "" Then
                    'PEGA O VALOR DA LINHA + (TOTAL - SOMA)
                    GridView2.SetRowCellValue(linha, "Valor", Util.Numero.c_double(GridView2.GetRowCellDisplayText(linha, "Valor")) + Util.Numero.c_double(Util.Numero.moeda(Util.Numero.c_double(valorConta) - Util.Numero.c_double(soma))))
                End If
            End If

            recalcula = True
        Catch ex As Exception
        Finally
            topo()
        End Try
    End Function



    ''' <summary>
    ''' Leaving the value editor commits the value and then redistributes the remainder over the
    ''' open rows.
    ''' </summary>
    Private Sub RepositoryItemCalcEdit2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCalcEdit2.Leave
        atualiza_2()
        recalcula()

    End Sub
#End Region

#Region "Totalizador"

    ''' <summary>
    ''' Sums Valor over rows that have a payment name only. The banner shows valorConta minus that
    ''' sum, and shows 0,00 when the rows exceed the total: 100,00 with named rows totalling 60,00
    ''' shows "Restante: " followed by moeda of 40.
    ''' </summary>
    Private Sub topo()
        Try
            Dim i As Integer
            Dim soma As Double
            Dim resto As Double

            i = 0
            soma = 0.0
            resto = 0.0

            For i = 0 To ds_Pagamento.Tables(0).Rows.Count - 1
                If GridView2.GetRowCellDisplayText(i, fieldNome) <> "" Then
                    soma += Util.Numero.c_double(GridView2.GetRowCellDisplayText(i, "Valor"))
                End If
            Next i

            resto = Util.Numero.c_double(valorConta) - soma

            If resto < 0 Then
                PwbTopo.Text = "Restante: 0,00"
            Else
                PwbTopo.Text = "Restante: " & Util.Numero.moeda(resto)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

End Class
