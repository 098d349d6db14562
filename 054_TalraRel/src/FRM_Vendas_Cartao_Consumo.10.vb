' Monthly SPED inventory gating, keystroke dispatch for the data-entry box, shortcut-key product
' sales and live product and attendant lookups for this sales form. VerificaInventarioSPED relies
' on UltimoDataInventarioSPED to fill the shared fields dataInventario and statusInventario, then
' runs or waits on the stored procedure through RealizaInventarioSPED. KeyDown handles operator
' keys and disables the box first, so the KeyUp of the same key skips the Código-mode lookup.
' Plain letters reach AnalisaTeclaAtalho instead. SelecionaProdutoDigitado fills the Armazena
' fields that the shortcut sale then reads.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports Util.Conversoes

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when the previous month's inventory is already generated, finished while
    ''' waiting, or was generated here. It returns False when generation fails, when the configured
    ''' start time has not arrived, for an unknown status, or on an exception, because the function
    ''' value is never set on those paths.
    ''' </summary>
    Private Function VerificaInventarioSPED() As Boolean
        Try
            Dim DataFechamentoMesAnterior As Date

            ' The reference date is always the first day of the month before today; January rolls
            ' back to December 1 of the previous year.
            If Date.Today.Month = 1 Then
                DataFechamentoMesAnterior = New Date(Date.Today.Year - 1, 12, 1)
            Else
                DataFechamentoMesAnterior = New Date(Date.Today.Year, (Date.Today.Month - 1), 1)
            End If

            VerificaInventarioSPED = False
            Dim dataNum As Integer = 0

            ' The return value is ignored here; the call matters because it refreshes
            ' dataInventario and statusInventario, which the branches below read.
            UltimoDataInventarioSPED()

            ' With no inventory row the date is Date.MinValue, so generation is attempted. A
            ' failed query leaves both fields at their previous values.
            If dataInventario < DataFechamentoMesAnterior Then

                ' The configured start hour usually carries today's date, so before that time
                ' (08:00 by default) this returns False and leaves generation for later.
                If RetornaHorarioInventarioSPED() > Date.Now Then
                    Exit Function
                End If

                ' The first attempt passes "N". On failure the row is set to status 2, the pending
                ' branch below, so a later run retries with "S".
                If RealizaInventarioSPED(DataFechamentoMesAnterior, "N") = False Then
                    KeyBloqueado(False)
                    Call MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    AlteraStatusInventarioSPED(DataFechamentoMesAnterior, 2)
                    VerificaInventarioSPED = False
                    Exit Function
                Else
                    VerificaInventarioSPED = True
                    Exit Function
                End If

            Else

                ' Only statuses 0, 1 and 2 are handled; any other value falls out of the If and
                ' the function returns False.
                If statusInventario = 0 Then 'gerado
                    VerificaInventarioSPED = True
                    Exit Function
                ElseIf statusInventario = 1 Then 'em processo...
                    lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                    Cursor = Cursors.WaitCursor
                    lblAguarde2.Visible = True
                    Application.DoEvents()
                    ' A status other than 1, or one that cannot be read, ends this loop. The thread sleeps between
                    ' polls, so the form does not repaint until the inventory leaves the running
                    ' state.
                    While statusInventario = 1
                        ' For a Date, Nothing compares equal to Date.MinValue, which
                        ' UltimoDataInventarioSPED returns when the table is empty, the query
                        ' fails or it throws.
                        If UltimoDataInventarioSPED() = Nothing Then Exit While
                        System.Threading.Thread.Sleep(1000)
                    End While
                    lblAguarde2.Visible = False
                    Cursor = Cursors.Default
                    VerificaInventarioSPED = True
                    Exit Function
                ElseIf statusInventario = 2 Then '2 - pendente

                    ' On success this branch falls through to the end of the function with True
                    ' already set.
                    If RealizaInventarioSPED(DataFechamentoMesAnterior, "S") = False Then
                        KeyBloqueado(False)
                        Call MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(DataFechamentoMesAnterior, 2)
                        VerificaInventarioSPED = False
                        Exit Function
                    Else
                        VerificaInventarioSPED = True
                    End If
                End If

            End If

        Catch ex As Exception
            KeyBloqueado(False)
            Call MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the newest row of Invetario_SPED_Auxiliar and copies its date into dataInventario and
    ''' its status into statusInventario. On an empty table only the date is reset to Date.MinValue
    ''' and statusInventario keeps its old value. When the query fails, neither field changes and
    ''' the result is Date.MinValue.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As Date
        Dim Df As DataSet = Nothing
        Try

            Dim ConsultaSQL As String = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"

            If Not Df Is Nothing Then Df.Dispose()

            If RetornaConsulta(Df, Config.ConexaoDados, ConsultaSQL, False) Then
                If Df.Tables(0).Rows.Count > 0 Then
                    dataInventario = Convert.ToDateTime(Df.Tables(0).Rows(0).Item("Data_Referencia"))
                    UltimoDataInventarioSPED = Convert.ToDateTime(Df.Tables(0).Rows(0).Item("Data_Referencia"))
                    statusInventario = Convert.ToInt16(Df.Tables(0).Rows(0).Item("STATUS"))
                Else
                    dataInventario = Date.MinValue
                    UltimoDataInventarioSPED = Date.MinValue
                End If

                Df.Dispose()
            End If

            Exit Function
        Catch ex As Exception
            KeyBloqueado(False)
            Call MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the configured hour when the monthly inventory may start, falling back to 08:00 when
    ''' the configuration table has no row. Convert.ToDateTime on a time-only value yields today's
    ''' date at that time, which is what lets VerificaInventarioSPED compare it with Date.Now. A
    ''' failed query or an exception returns Date.MinValue, so that check never blocks.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As Date
        Dim Df As DataSet = Nothing
        Try
            Dim ConsultaSQL As String = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"

            If Not Df Is Nothing Then Df.Dispose()

            If RetornaConsulta(Df, Config.ConexaoDados, ConsultaSQL, False) Then
                If Df.Tables(0).Rows.Count > 0 Then
                    RetornaHorarioInventarioSPED = Convert.ToDateTime(Df.Tables(0).Rows(0).Item("hora_inicio_inventario_SPED"))
                Else
                    RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
                End If
                Df.Dispose()
            End If

            Exit Function
        Catch ex As Exception
            KeyBloqueado(False)
            Call MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the status of the inventory row whose Data_Referencia equals the given date. The date
    ''' is written back unchanged and only Status really changes. Returns False when the statement
    ''' fails or throws.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Integer) As Boolean
        Try
            AlteraStatusInventarioSPED = True
            ' Callers pass a Date, which Visual Basic converts to String implicitly before
            ' C_dateCampo formats it.
            Dim sql2 As String = "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " & Converters.C_dateCampo(data) & ",  [Status] = " & status.ToString & " WHERE [Data_Referencia] = " & Converters.C_dateCampo(data)

            If Not QueryExecuteBD(Config.ConexaoDados, sql2, False, True, False) Then
                AlteraStatusInventarioSPED = False
                Exit Function
            End If
        Catch ex As Exception
            KeyBloqueado(False)
            Call MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
        End Try
    End Function

    ''' <summary>
    ''' Runs the Inventario_Mensal_SPED stored procedure with the reference date, the one-character
    ''' continue flag and the register number. It returns True only when the statement executes; an
    ''' exception leaves the default False.
    ''' </summary>
    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean
        Try

            ' The wait label is shown and DoEvents is called so it paints before the blocking
            ' database call.
            lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Cursor = Cursors.WaitCursor
            lblAguarde2.Visible = True
            Application.DoEvents()

            Dim sql As String = "Execute Inventario_Mensal_SPED "
            sql += C_dateCampo(data_ref) + ", "
            sql += C_strCampo(continua, False, 1, False) + ", "
            ' The register number is appended as it is, without field formatting.
            sql += Config.CaixaNumero

            If QueryExecuteBD(Config.ConexaoDados, sql, False, True, False) Then
                RealizaInventarioSPED = True
            Else
                RealizaInventarioSPED = False
                Exit Function
            End If

        Catch ex As Exception
            KeyBloqueado(False)
            Call MsgBox(ex.Message)
            Exit Function
        Finally
            ' Finally hides the label and restores the cursor on every exit path, including the
            ' early Exit Function and the Catch.
            lblAguarde2.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' In code and attendant modes, emptying the box also clears the name display. In table and
    ''' card modes input is capped at 10 characters. Errors are ignored.
    ''' </summary>
    Private Sub txtInputDado_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtInputDado.TextChanged
        Try
            Select Case lblOperacoes.Text
                Case "Código", "Atendente", "Promotor", "Fechar p/ Operador"
                    If txtInputDado.Text = "" Then
                        lblExibicao.Text = Nullo
                        Exit Sub
                    End If
                Case "Mesa", "Cartão"
                    txtInputDado.MaxLength = 10
            End Select
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches operator keys. EstouNoAnalisaEnter blocks re-entry while a handler runs, for
    ''' example when DoEvents inside an analysis pumps another key. The guard test sits before the
    ''' Try, so only the call that set the flag clears it in Finally.
    ''' </summary>
    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtInputDado.KeyDown

        If EstouNoAnalisaEnter Then Exit Sub
        Try
            EstouNoAnalisaEnter = True

            ' Escape is handled here only when TEF is not active; otherwise it falls through to
            ' the checks below.
            If e.KeyValue = Keys.Escape And TefAtivado = False Then
                ' Disabling the box makes the KeyUp handler skip its Código-mode work for this
                ' same key, since that handler only acts while the box is enabled.
                txtInputDado.Enabled = False

                'Deve ser menos e esse evento seja chamado antes do evento KeyUp', que executara a funçao analisaena', levando ento um enter pra parte de analisaenter
                'no momento da inseraçao do codigo, entao nao chamara o analisasc.
                e.Handled = False

                'ja no keydown chamamos analisa esc usando essa chamada de analisa esc, ja o analisaEnter 
                'é chamado pelo evento de keyup e isso evita que o enter va pra analisa enter no moemnto da inserçao de codigo.
                AnalisaEsc()

                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' Space opens the menu without disabling the box or leaving, so the KeyUp lookup still
            ' runs afterwards.
            If e.KeyCode = Keys.Space Then
                e.Handled = False
                AbreCardapio()
            ElseIf e.KeyValue = Keys.Enter Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEnter(False)

                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = Keys.Oemplus Or e.KeyCode = Keys.Add Then
                AnalisaMais()

                txtInputDado.Enabled = False
                e.Handled = False

                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = Keys.OemMinus Or e.KeyCode = Keys.Subtract Then

                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaMenos()

                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = Keys.Multiply Then

                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaAsterisco()

                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = Keys.Divide Then
                ' As with plus, AnalisaBarra runs while the box is still enabled.
                AnalisaBarra()

                txtInputDado.Enabled = False
                e.Handled = False

                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = Keys.PageDown Then
                txtInputDado.Enabled = False
                e.Handled = False

                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = Keys.PageUp Then
                txtInputDado.Enabled = False
                e.Handled = False

                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = Keys.Home Then
                txtInputDado.Enabled = False
                e.Handled = False

                LimpaeFoco(txtInputDado, False)
                Exit Sub

            ElseIf e.KeyValue = Keys.End Then
                txtInputDado.Enabled = False
                e.Handled = False

                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = Keys.Insert Then
                txtInputDado.Enabled = False
                e.Handled = False

                LimpaeFoco(txtInputDado, False)
                Exit Sub

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Exit Sub
        Finally
            EstouNoAnalisaEnter = False
        End Try
    End Sub

    ''' <summary>
    ''' Sells a product bound to a letter key. It acts only in Código mode with an empty box: it
    ''' finds the product whose Tecla Terminal matches the letter for this store, puts its code in
    ''' the box and loads its data. Then it either hands over to AnalisaEnter or sells at once.
    ''' Returns True on completion and False when no product matches, the load fails, the quantity
    ''' limit is exceeded or the sale fails.
    ''' </summary>
    Private Function AnalisaTeclaAtalho(ByVal Atalho As String) As Boolean
        AnalisaTeclaAtalho = False
        Try
            Dim sql As String = ""
            Dim mensagem As String = ""
            If lblOperacoes.Text = "Código" And txtInputDado.Text = "" Then
                If Atalho <> "" Then
                    ' Single quotes in the key are doubled so the value stays inside the SQL
                    ' literal.
                    If Not ComCLS.ProcuraCampos1("Código Produto", Config.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Tecla Terminal] = '" & Replace(Atalho, "'", "''") & "' AND [Loja] = " & ConfigLoja, Config.TemWEB) Then
                        AnalisaTeclaAtalho = False
                        Exit Function
                    End If
                    txtInputDado.Text = ComCLS.Retorno1
                    Application.DoEvents()
                    If SelecionaProdutoDigitado() = False Then
                        AnalisaTeclaAtalho = False
                        Exit Function
                    End If

                    ' When shortcut sales require a quantity, or the product is weighable, the
                    ' normal Enter path takes over; otherwise the sale goes through directly with
                    ' the stored quantity.
                    If Config.Config_Vendas_Atalho_Sem_Quantidade = False Or ArmazenaPesavel Then
                        AnalisaEnter(False)
                    Else
                        ArmazenaCodigo = txtInputDado.Text
                        ' With no quantity typed, the sale is 1 unit.
                        If ArmazenaQuantidade = "" Then
                            ArmazenaQuantidade = "1"
                        End If
                            'parte nova para verificação da quantidade em sistema
                            sql = ""
                            mensagem = ""
                            Dim soma As Double = 0
                            ' A maximum of 0 or less, or an empty one, means no limit.
                            If CDbl2(ArmazenaQtdeMaxima) > 0 Then
                                sql = "SELECT "
                                sql &= vbTab & "SUM([Quantidade]) AS soma "
                                sql &= "FROM "
                                sql &= vbTab & "[Movimentação] "
                                sql &= "WHERE "
                                ' Totals what is already posted for this table and product, so the
                                ' limit covers the whole order and not just this entry.
                                sql &= vbTab & "[Mesa] = " & C_numCampo(txtMesa.Text, False) & " AND [Código Produto] = " & C_numCampo(ArmazenaCodigo, False)

                                ' If the sum query fails, the limit check is skipped and the sale
                                ' goes ahead.
                                If ComCLS.ProcuraCampos1("soma", Config.ConexaoDados, sql, False) Then
                                    If IsNumeric(ComCLS.Retorno1) Then
                                        soma = CDbl(ComCLS.Retorno1)
                                    Else
                                        soma = 0
                                    End If
                                    soma += CDbl(ArmazenaQuantidade)
                                    ' Example: maximum 5, 4 already posted, 2 entered gives 6 > 5.
                                    ' The warning is shown, the quantity is cleared, entry returns
                                    ' to Quantidade mode and the function returns False without
                                    ' selling.
                                    If soma > ArmazenaQtdeMaxima Then
                                        mensagem = " AVISO " & vbNewLine & vbNewLine
                                        mensagem = mensagem & " Quantidade lançada supera a quantidade máxima permitida." & vbNewLine & vbNewLine
                                        mensagem = mensagem & " Produto      : " & ArmazenaProduto & " (código " & ArmazenaCodigo & ")" & vbNewLine
                                        mensagem = mensagem & " Qtde Lançada : " & soma & vbNewLine
                                        mensagem = mensagem & " Qtde Máxima  : " & ArmazenaQtdeMaxima
                                        MsgBox(mensagem, vbExclamation, Config.paf_nome)
                                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6, "", False)
                                        FrmClearQTDE()
                                        Exit Function
                                    End If
                                End If
                            End If

                        ' After a successful sale the form returns to code entry and InicioPedido
                        ' marks that an order has started.
                        If VendeItemProduto(True, True, False, 0, "", Nothing, "", False, Nothing) = False Then
                            AnalisaTeclaAtalho = False
                            Exit Function
                        End If
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                        InicioPedido = True
                    End If
                End If
            Else
                AnalisaTeclaAtalho = False
                Exit Function
            End If
            AnalisaTeclaAtalho = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' In Código mode this runs only while the box is still enabled, which means KeyDown did not
    ''' claim the key. A plain A–Z key without Ctrl or Shift is treated as a shortcut; Keys.A to
    ''' Keys.Z are character codes 65 to 90, so Chr gives the uppercase letter. Any other key
    ''' triggers a live product lookup. Attendant modes look up the typed employee. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub txtInputDado_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtInputDado.KeyUp
        Try
            Select Case lblOperacoes.Text
                Case "Código"
                    If txtInputDado.Enabled Then
                        If e.KeyValue >= Keys.A And e.KeyValue <= Keys.Z And e.Control = False And e.Shift = False Then
                            txtInputDado.Enabled = False
                            e.Handled = False
                            AnalisaTeclaAtalho(Chr(e.KeyValue))
                            LimpaeFoco(txtInputDado, False)
                            Exit Sub
                        Else
                            SelecionaProdutoDigitado()
                            Exit Sub
                        End If
                    End If
                Case "Atendente", "Promotor", "Fechar p/ Operador", "Atendente Repique"
                    SelecionaAtendenteDigitado()
            End Select

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the typed code through Produto_Seleciona_Dados_Venda for this store and copies the
    ''' returned columns into the Armazena fields. Returns False and clears the display on empty
    ''' input, a failed lookup or no match. On those paths the other Armazena fields keep the values
    ''' of the previous product.
    ''' </summary>
    Private Function SelecionaProdutoDigitado() As Boolean
        SelecionaProdutoDigitado = False
        Try
            If txtInputDado.Text = "" Then
                SelecionaProdutoDigitado = False
                Exit Function
            End If

            Try
                ' Results come back by position: the third column requested feeds
                ' ArmazenaQtdeMaxima and the fourth ArmazenaPromotor, so the column order here
                ' must match the assignments below.
                ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "", "", Config.ConexaoDados, _
                                                 "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(txtInputDado.Text) & "," & Formata_Numerico_Dados(ConfigLoja), False)
            Catch ex As Exception
                ArmazenaProduto = Nothing
                lblExibicao.Text = ArmazenaProduto
                Exit Function
            End Try


            ' An empty first value means no product matched the code.
            If ComCLS.Retorno1 = "" Then
                ArmazenaProduto = Nothing
                lblExibicao.Text = ArmazenaProduto
                Exit Function
            End If

            ArmazenaProduto = ComCLS.Retorno1
            lblExibicao.Text = ArmazenaProduto
            ArmazenaPesavel = CBool(ComCLS.Retorno2)
            ArmazenaQtdeMaxima = ComCLS.Retorno3
            ArmazenaPromotor = CDbl2(ComCLS.Retorno4)
            ArmazenaPreco = ComCLS.Retorno5   'Variavel Criada para ser usada futuramente com o preço do produto

            ArmazenaPermitirVendaFracionada = CBool(ComCLS.Retorno6)


            'usado pra passar o subgrupo do produto
            ArmazenaSubgrupo = ComCLS.Retorno7

            ArmazenaExigeObservacao = CBool2(ComCLS.Retorno8)

            SelecionaProdutoDigitado = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Validates the typed employee code in two steps. First the employee must exist for this store
    ''' and be enabled; the name is then shown. Second, access to the VENDAS module and screen must
    ''' allow Incluir or Gravar. Returns True only when both pass or the code is 9999. Otherwise it
    ''' clears the display and returns False.
    ''' </summary>
    Private Function SelecionaAtendenteDigitado() As Boolean
        Dim sql As String = ""
        Dim nome_func As String = ""
        Dim habilitado_func As String = ""
        Dim permiteIncluir As String = ""
        Dim permiteGravar As String = ""
        Dim achou As Boolean = False

        SelecionaAtendenteDigitado = False
        lblExibicao.Text = ""
        Try
            If txtInputDado.Text = "" Then Exit Function

            sql = ""
            sql += " Select [Nome Funcionário], [Habilitado] From [FUNCIONÁRIOS] "
            sql += " Where [Código Funcionário] = " & Formata_Numerico_Dados(txtInputDado.Text)
            sql += "   And [Loja]               = " & Formata_Numerico_Dados(ConfigLoja)

            achou = ComCLS.ProcuraCampoBD("Nome Funcionário", "Habilitado", ConexaoFuncoesDados, sql, False)
            If achou Then
                nome_func = ComCLS.Retorno1
                habilitado_func = ComCLS.Retorno2
                lblExibicao.Text = nome_func
            Else
                Exit Function
            End If

            ' The enabled flag may come back as "False" or "0"; either rejects the employee and
            ' clears the shown name.
            If habilitado_func.ToLower = "false" Or habilitado_func = "0" Then
                lblExibicao.Text = ""
                Exit Function
            End If

            sql = ""

            ' The union combines the employee's own access rows with those reached through the
            ' profile in Membro de Perfil. When that profile is 9999, the OR joins every employee
            ' as f2, so their VENDAS access rows for this store are included too.
            sql += " select distinct x.Incluir, x.Gravar from"
            sql += " ("
            sql += " Select Incluir, Gravar From "
            sql += " [FUNCIONÁRIOS ACESSO]  "
            sql += " Where [Código Funcionário] = " & Formata_Numerico_Dados(txtInputDado.Text)
            sql += "   And [Loja]               = " & Formata_Numerico_Dados(ConfigLoja)
            sql += "   And [Modulo]             = 'VENDAS' "
            sql += "   And [Tela]               = 'VENDAS' "

            sql += " union all"

            sql += " Select Incluir, Gravar From "
            sql += " [FUNCIONÁRIOS] f1"
            sql += " left join [FUNCIONÁRIOS]  f2"
            sql += " on f1.[Membro de Perfil] = f2.[Código Funcionário]"
            sql += " OR f1.[membro de perfil] = 9999"
            sql += " inner join [FUNCIONÁRIOS ACESSO]  fa"
            sql += " on f2.[Código Funcionário] = fa.[código funcionário]"
            sql += " Where f1.[Código Funcionário] = " & Formata_Numerico_Dados(txtInputDado.Text)
            sql += "   And fa.[Loja]               = " & Formata_Numerico_Dados(ConfigLoja)
            sql += "   And fa.[Modulo]             = 'VENDAS' "
            sql += "   And fa.[Tela]               = 'VENDAS' "
            sql += " ) x"

            achou = ComCLS.ProcuraCampoBD("Incluir", "Gravar", ConexaoFuncoesDados, sql, False)
            If achou Then
                permiteIncluir = ComCLS.Retorno1
                permiteGravar = ComCLS.Retorno2
            End If

            ' Example: Incluir 0 and Gravar 1 still grants access; code 9999 is accepted whatever
            ' the access rows say.
            If CDbl(Formata_Numerico_Dados(txtInputDado.Text)) = 9999 Or permiteIncluir = "1" Or permiteIncluir.ToLower = "true" Or permiteGravar = "1" Or permiteGravar.ToLower = "true" Then
                SelecionaAtendenteDigitado = True
            Else
                SelecionaAtendenteDigitado = False
                lblExibicao.Text = ""
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Closes the account through MenuFechamentoConta with False; the menu item below passes True.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub btnMenuFechamento_Conta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFechamento_Conta.ItemClick
        Try

            MenuFechamentoConta(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as the close-account item above but passes True to MenuFechamentoConta; errors are
    ''' ignored.
    ''' </summary>
    Private Sub btnMenuFechar_Conta_Sem_Servico_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFechar_Conta_Sem_Servico.ItemClick
        Try
            MenuFechamentoConta(True)
        Catch ex As Exception

        End Try
    End Sub

End Class
