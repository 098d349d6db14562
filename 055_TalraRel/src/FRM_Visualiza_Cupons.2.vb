' Searches the current store's receipts using the criteria typed into the form and shows them in
' GridControl2, then adds manually cancelled entries as extra rows; the grid's key and mouse
' events open or delete the focused receipt. GradePreenche first chooses the tables, connection
' string and web-service flag from arzTipo, which can be local receipts, a closed register or the
' last receipt. It can turn a table number into receipt numbers through the paid-cards table. It
' then binds a grouped header query to the grid through dsV and passes each cancelled row to
' NewRowDataset. The grid handlers call CupomSelect and CupomDelete.
Imports DevExpress.XtraEditors
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports ClassesSelleRioNet.ClasseBase

Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Procedimentos "

    ''' <summary>
    ''' Returns True only when GridView2 ends up with rows. ComERRO decides whether an empty result
    ''' shows a "no records" message; either way an empty grid returns False.
    ''' </summary>
    Private Function GradePreenche(ByVal ComERRO As Boolean) As Boolean
        Dim Banco As String
        Dim Ent1 As String
        Dim Ent2 As String
        ' Passed as the third argument of every RetornaDataSet call, so the header, cancelled and
        ' card lookups all use the same route for the chosen mode.
        Dim UsarServidorWS As Boolean

        ' Holds either an "AND C.[Nº Cupom] IN (...)" fragment or nothing. When it holds a
        ' fragment, it replaces the Mesa filter in the header query.
        Dim CupomNumero As String

        Dim Cupom As String
        Dim NumeroCaixa As String
        Dim setor As String
        Dim Operador As String
        Dim CPFCNPJ As String
        Dim COO As String
        Dim Ordem As String
        Dim Serie As String
        Dim SubSerie As String
        Dim DataCaixa As String
        Dim Mesa As String
        Dim Cliente As String
        Dim LojaCliente As String
        Dim Nome As String
        Dim RG As String
        ' Filled from each cancelled row. Ordem, Serie and SubSerie are not read from that query;
        ' they are passed as they stand and reset to Nullo after each row.
        Dim Tot As String

        Dim i As Integer
        Dim rs1, rs As DataSet
        Dim datahora As String
        Dim ComandoSql As String
        Dim TabelaCabecalho As String
        Dim TabelaItens As String

        Try

            ' Set first so that every early Exit Function and any caught exception leave the
            ' result False.
            GradePreenche = False

            ' All eight criteria blank: warn, refocus the date field and return False, so an
            ' unfiltered search over the whole store never runs.
            If Trim(txtDataCaixa.Text) = "" And Trim(txtCaixa.Text) = "" And Trim(txtCupom.Text) = "" And Trim(txtMesaPesquisa.Text) = "" And Trim(txtCPF.Text) = "" And Trim(txtCNPJ.Text) = "" And Trim(txtNome.Text) = "" And Trim(txtRG.Text) = "" Then
                MsgBox("Use algum critério para a pesquisa !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataCaixa, False)
                Exit Function
            End If

            ' A False result from UsarCLS.linkedValida for ServidorDados and ConexaoDadosLocal
            ' aborts with False and no message from this method.
            If Not UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoDadosLocal) Then
                GradePreenche = False
                Exit Function
            End If

            If arzTipo = "CUPONS LOCAL" Then
                TabelaCabecalho = "Caixa Local"
                TabelaItens = "Contas Canceladas Local"
                Ent1 = "Produto Local"
                Ent2 = "Cartões Pagos Local"
                Banco = UsarCLS.ConexaoDadosLocal
                UsarServidorWS = False
            End If

            ' The closed-register mode reads the main tables through ConexaoDados. Its web-service
            ' flag is read from [Configurações Rede] on the local connection, returned in Retorno1
            ' and converted by CBool2.
            If arzTipo = "CUPONS CAIXA FECHADO" Then
                If Not UsarCLS.ProcuraCampoBD1("Usar Web Service", UsarCLS.ConexaoDadosLocal, "SELECT [Usar Web Service] FROM [Configurações Rede]", False) Then
                    GradePreenche = False
                    Exit Function
                End If
                TabelaCabecalho = "Caixa"
                TabelaItens = "Contas Canceladas"
                Ent1 = "Produto"
                Ent2 = "Cartões Pagos"
                Banco = UsarCLS.ConexaoDados
                UsarServidorWS = CBool2(UsarCLS.Retorno1)
            End If

            If arzTipo = "ULTIMO CUPOM" Then
                ' Runs Visualiza_Ultimo_Recebimento locally and writes its receipt and table
                ' numbers into txtCupom and txtMesaPesquisa, so the rest of the search uses them
                ' as ordinary criteria. With no receipt number it jumps to Pula, skipping both
                ' queries; the result then depends on whatever GridView2 already shows.
                If Not UsarCLS.ProcuraCampoBD("Nº Cupom", "Mesa", UsarCLS.ConexaoDadosLocal, "Execute Visualiza_Ultimo_Recebimento", False) Then
                    GradePreenche = False
                    Exit Function
                Else
                    txtCupom.Text = UsarCLS.Retorno1
                    txtMesaPesquisa.Text = UsarCLS.Retorno2
                    If txtCupom.Text = "" Then GoTo Pula
                End If

                TabelaCabecalho = "Caixa Local"
                TabelaItens = "Contas Canceladas Local"
                Ent1 = "Produto Local"
                Ent2 = "Cartões Pagos Local"
                Banco = UsarCLS.ConexaoDadosLocal
                UsarServidorWS = False
            End If

            ' The table number is looked up as a [Cartão] among the store's paid cards to collect
            ' receipt numbers. Example: rows 101, NULL and 205 give "AND C.[Nº Cupom] IN
            ' (101,205)".
            If txtMesaPesquisa.Text <> "" Then
                rs1 = New DataSet
                rs1 = UsarCLS.RetornaDataSet(Banco, "SELECT [Nº Cupom] FROM [" & Ent2 & "] WHERE [Cartão] = " & crtNumero(txtMesaPesquisa.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarServidorWS)

                ' With no matching rows CupomNumero is never assigned. VB compares Nothing equal
                ' to "", so the query falls back to filtering on C.[Mesa].
                If rs1.Tables(0).Rows.Count <> 0 Then
                    CupomNumero = "AND C.[Nº Cupom] IN ("
                    For i = 0 To rs1.Tables(0).Rows.Count - 1
                        If Not IsDBNull(rs1.Tables(0).Rows(i)("Nº Cupom")) Then
                            CupomNumero = CupomNumero + (rs1.Tables(0).Rows(i)("Nº Cupom") & ",")
                        End If
                    Next
                    ' A trailing comma means at least one non-null receipt was added. If every row
                    ' was NULL, the fragment stays "AND ... IN (" and is discarded, which again
                    ' falls back to the Mesa filter.
                    If Strings.Right(CupomNumero, 1) = "," Then
                        CupomNumero = Strings.Left(CupomNumero, Len(CupomNumero) - 1)
                        CupomNumero = CupomNumero & ")"
                    Else
                        CupomNumero = ""
                    End If
                End If
                If Not rs1 Is Nothing Then rs1.Dispose()
            End If

            ' The header query returns one row per receipt. Total adds up C.[Valor Total] over the
            ' grouped header rows and adds A.[Saida] from the signed current account, treating a
            ' missing match as 0. Example: header rows of 10 and 15 with Saida 5 give 30. The
            ' constant Cancelado 0 marks these as live receipts.
            ComandoSql = "SELECT "
            ComandoSql &= "    C.[Nº Cupom], "
            ComandoSql &= "    C.[Nº Caixa], "
            ComandoSql &= "    C.[Setor], "
            ComandoSql &= "    C.[Data Operação], "
            ComandoSql &= "    C.[Operador], "
            ' This scalar subquery must give at most one distinct document per receipt. Otherwise
            ' SQL Server raises an error, which ends up in the Catch below.
            ComandoSql &= "   (SELECT DISTINCT([CPF ou CNPJ Consumidor]) FROM [" & Ent1 & "] WHERE [Data Caixa] = C.[Data Caixa] AND [Nº Cupom] = C.[Nº Cupom] AND [Loja] = C.[Loja]) as [CPF ou CNPJ Consumidor], "
            ComandoSql &= "    C.[COO], "
            ComandoSql &= "    C.[Ordem Nota Fiscal], "
            ComandoSql &= "    C.[Serie Nota Fiscal], "
            ComandoSql &= "    C.[Subserie Nota Fiscal], "
            ' TOP 1 with ORDER BY picks the lowest [Nº NFD] among the receipt's product rows.
            ComandoSql &= "    (SELECT TOP 1 (P.[Nº NFD]) FROM [" & Ent1 & "] P WHERE P.[Loja] = C.[Loja] AND P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Caixa] = C.[Nº Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] ORDER BY P.[Nº NFD]) 'Nº NFD', "
            ComandoSql &= "    C.[Data Caixa], "
            ComandoSql &= "    C.[Mesa], "
            ComandoSql &= "    C.[Código Cliente], "
            ComandoSql &= "    C.[Loja Cliente], "
            ComandoSql &= "    L.[Nome Cliente], "
            ComandoSql &= "    L.[RG], "
            ComandoSql &= "    SUM(C.[Valor Total]) + ISNULL(A.[Saida], 0) as [Total], "
            ComandoSql &= "    0 'Cancelado' "
            ComandoSql &= "FROM "
            ComandoSql &= "    [" & TabelaCabecalho & "] C LEFT OUTER JOIN "
            ComandoSql &= "        [Clientes] L ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.[Loja] "
            ComandoSql &= "    LEFT OUTER JOIN "
            ' In the closed-register mode the account table is on the same connection. The local
            ' modes reach it with a four-part name built from ServidorDados and BancoDados, which
            ' relies on the link checked by linkedValida above.
            If arzTipo = "CUPONS CAIXA FECHADO" Then
                ComandoSql &= "    [Conta Corrente Assinada] A ON C.[Data Caixa] = A.[Data Caixa] AND C.[Nº Cupom] = A.[Nº Cupom] AND C.[Loja] = A.[Loja] "
            Else
                ComandoSql &= "    [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Conta Corrente Assinada] A ON C.[Data Caixa] = A.[Data Caixa] AND C.[Nº Cupom] = A.[Nº Cupom] AND C.[Loja] = A.[Loja] "
            End If
            ComandoSql &= "WHERE "
            ' ConfigLoja is concatenated without quotes, so it must be numeric text. Every further
            ' condition starts with AND and ends with a space so the fragments join correctly.
            ComandoSql &= "    C.[Loja] = " & UsarCLS.ConfigLoja & Space(1)
            If CupomNumero <> "" Then ComandoSql = ComandoSql & CupomNumero & Space(1)
            If txtDataCaixa.Text <> "" Then ComandoSql = ComandoSql & "AND C.[Data Caixa] = " & crtData(txtDataCaixa.Text) & Space(1)
            If txtCaixa.Text <> "" Then ComandoSql = ComandoSql & "AND C.[Nº Caixa] = " & crtNumero(txtCaixa.Text) & Space(1)
            If txtCupom.Text <> "" Then ComandoSql = ComandoSql & "AND C.[Nº Cupom] = " & crtNumero(txtCupom.Text) & Space(1)
            ' The Mesa filter applies only when the card lookup produced no receipt list.
            If txtMesaPesquisa.Text <> "" And CupomNumero = "" Then ComandoSql = ComandoSql & "AND C.[Mesa] = " & crtNumero(txtMesaPesquisa.Text) & Space(1)
            ' CPF wins over CNPJ when both are filled. Both are matched against the same consumer
            ' column of the product table, with single quotes doubled so the literal stays closed.
            If txtCPF.Text <> "" Then
                ComandoSql &= "AND '" & Replace(txtCPF.Text, "'", "''") & "' IN (SELECT [CPF ou CNPJ Consumidor] FROM [" & Ent1 & "] P WHERE P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] AND P.[Loja] = C.[Loja])" & Space(1)
            ElseIf txtCNPJ.Text <> "" Then
                ComandoSql &= "AND '" & Replace(txtCNPJ.Text, "'", "''") & "' IN (SELECT [CPF ou CNPJ Consumidor] FROM [" & Ent1 & "] P WHERE P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] AND P.[Loja] = C.[Loja])" & Space(1)
            End If
            ' Name and RG match partially through LIKE on the joined client row, so receipts with
            ' no client record drop out whenever these filters are used.
            If txtNome.Text <> "" Then ComandoSql = ComandoSql & "AND L.[Nome Cliente] LIKE '%" & Replace(txtNome.Text, "'", "''") & "%'" & Space(1)
            If txtRG.Text <> "" Then ComandoSql = ComandoSql & "AND L.[RG] LIKE '%" & Replace(txtRG.Text, "'", "''") & "%'" & Space(1)
            ' Every non-aggregated column must be listed. C.[Loja] is needed by the correlated
            ' subqueries, and A.[Saida] because it is added outside SUM.
            ComandoSql &= "GROUP BY "
            ComandoSql &= "    C.[Nº Cupom], "
            ComandoSql &= "    C.[Nº Caixa], "
            ComandoSql &= "    C.[Setor], "
            ComandoSql &= "    C.[Data Operação], "
            ComandoSql &= "    C.[Operador], "
            ComandoSql &= "    C.[COO], "
            ComandoSql &= "    C.[Ordem Nota Fiscal], "
            ComandoSql &= "    C.[Serie Nota Fiscal], "
            ComandoSql &= "    C.[Subserie Nota Fiscal], "
            ComandoSql &= "    C.[Data Caixa], "
            ComandoSql &= "    C.[Mesa], "
            ComandoSql &= "    C.[Código Cliente], "
            ComandoSql &= "    C.[Loja Cliente], "
            ComandoSql &= "    L.[Nome Cliente], "
            ComandoSql &= "    L.[RG], "
            ComandoSql &= "    C.[Loja], "
            ComandoSql &= "    A.[Saida]"

            If ComandoSql <> "" Then

                ' dsV keeps the header result, and GridControl2 is bound to its first table before
                ' NewRowDataset is called for the cancelled rows.
                dsV = UsarCLS.RetornaDataSet(Banco, ComandoSql, UsarServidorWS)
                GridControl2.DataSource = dsV.Tables(0)

            Else

                FrmClear()
                GridControl1.DataSource = Nothing

            End If

            ' The cancelled-entries query reads TabelaItens and keeps only rows with [Automatico]
            ' = 0. It is not grouped, so each cancellation becomes its own row. Here the Mesa
            ' filter always uses C.[Mesa], even when receipts were resolved through the card
            ' lookup.
            ComandoSql = "SELECT "
            ComandoSql &= "	C.[Nº Cupom], "
            ComandoSql &= "	C.[Nº Caixa], "
            ComandoSql &= "	C.[Setor], "
            ComandoSql &= "	C.[Data/Hora Cancelamento], "
            ComandoSql &= "	C.[Operador], "
            ComandoSql &= "   (SELECT DISTINCT([CPF ou CNPJ Consumidor]) FROM [" & Ent1 & "] WHERE [Data Caixa] = C.[Data Caixa] AND [Nº Cupom] = C.[Nº Cupom] AND [Loja] = C.[Loja]) 'CPF ou CNPJ Consumidor', "
            ComandoSql &= "    C.[COO], "
            ComandoSql &= "	C.[Data Caixa], "
            ComandoSql &= "	C.[Mesa], "
            ComandoSql &= "	C.[Código Cliente], "
            ComandoSql &= "	C.[Loja Cliente], "
            ComandoSql &= "    L.[Nome Cliente], "
            ComandoSql &= "    L.[RG], "
            ComandoSql &= "	C.[Valor] "
            ComandoSql &= "FROM "
            ComandoSql &= "    [" & TabelaItens & "] C LEFT OUTER JOIN "
            ComandoSql &= "        [Clientes] L ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.[Loja] "
            ComandoSql &= "WHERE "
            ComandoSql &= "    C.[Loja] = " & UsarCLS.ConfigLoja & " AND [Automatico] = 0 "
            If txtDataCaixa.Text <> "" Then ComandoSql = ComandoSql & "AND C.[Data Caixa] = " & crtData(txtDataCaixa.Text) & Space(1)
            If txtCaixa.Text <> "" Then ComandoSql = ComandoSql & "AND C.[Nº Caixa] = " & crtNumero(txtCaixa.Text) & Space(1)
            If txtCupom.Text <> "" Then ComandoSql = ComandoSql & "AND C.[Nº Cupom] = " & crtNumero(txtCupom.Text) & Space(1)
            If txtMesaPesquisa.Text <> "" Then ComandoSql = ComandoSql & "AND C.[Mesa] = " & crtNumero(txtMesaPesquisa.Text) & Space(1)

            If txtCPF.Text <> "" Then
                ComandoSql &= "AND '" & Replace(txtCPF.Text, "'", "''") & "' IN (SELECT [CPF ou CNPJ Consumidor] FROM [" & Ent1 & "] P WHERE P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] AND P.[Loja] = C.[Loja])" & Space(1)
            ElseIf txtCNPJ.Text <> "" Then
                ComandoSql &= "AND '" & Replace(txtCNPJ.Text, "'", "''") & "' IN (SELECT [CPF ou CNPJ Consumidor] FROM [" & Ent1 & "] P WHERE P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] AND P.[Loja] = C.[Loja])" & Space(1)
            End If

            If txtNome.Text <> "" Then ComandoSql = ComandoSql & "AND L.[Nome Cliente] LIKE '%" & Replace(txtNome.Text, "'", "''") & "%'" & Space(1)
            If txtRG.Text <> "" Then ComandoSql = ComandoSql & "AND L.[RG] LIKE '%" & Replace(txtRG.Text, "'", "''") & "%'" & Space(1)

            rs = New DataSet
            rs = UsarCLS.RetornaDataSet(Banco, ComandoSql, UsarServidorWS)

            ' Each column is read with DBNull mapped to Nullo. The final argument 1, against the
            ' constant 0 in the header query, marks the row as cancelled. A False result from
            ' NewRowDataset aborts the search with False.
            For i = 0 To rs.Tables(0).Rows.Count - 1
                Cupom = IIf(IsDBNull(rs.Tables(0).Rows(i)("Nº Cupom")), Nullo, rs.Tables(0).Rows(i)("Nº Cupom"))
                NumeroCaixa = IIf(IsDBNull(rs.Tables(0).Rows(i)("Nº Caixa")), Nullo, rs.Tables(0).Rows(i)("Nº Caixa"))
                setor = IIf(IsDBNull(rs.Tables(0).Rows(i)("Setor")), Nullo, rs.Tables(0).Rows(i)("Setor"))
                datahora = IIf(IsDBNull(rs.Tables(0).Rows(i)("Data/Hora Cancelamento")), Nullo, rs.Tables(0).Rows(i)("Data/Hora Cancelamento"))
                Operador = IIf(IsDBNull(rs.Tables(0).Rows(i)("Operador")), Nullo, rs.Tables(0).Rows(i)("Operador"))
                CPFCNPJ = IIf(IsDBNull(rs.Tables(0).Rows(i)("CPF ou CNPJ Consumidor")), Nullo, rs.Tables(0).Rows(i)("CPF ou CNPJ Consumidor"))
                COO = IIf(IsDBNull(rs.Tables(0).Rows(i)("COO")), Nullo, rs.Tables(0).Rows(i)("COO"))
                DataCaixa = IIf(IsDBNull(rs.Tables(0).Rows(i)("Data Caixa")), Nullo, rs.Tables(0).Rows(i)("Data Caixa"))
                Mesa = IIf(IsDBNull(rs.Tables(0).Rows(i)("Mesa")), Nullo, rs.Tables(0).Rows(i)("Mesa"))
                Cliente = IIf(IsDBNull(rs.Tables(0).Rows(i)("Código Cliente")), Nullo, rs.Tables(0).Rows(i)("Código Cliente"))
                LojaCliente = IIf(IsDBNull(rs.Tables(0).Rows(i)("Loja Cliente")), Nullo, rs.Tables(0).Rows(i)("Loja Cliente"))
                Nome = IIf(IsDBNull(rs.Tables(0).Rows(i)("Nome Cliente")), Nullo, rs.Tables(0).Rows(i)("Nome Cliente"))
                RG = IIf(IsDBNull(rs.Tables(0).Rows(i)("RG")), Nullo, rs.Tables(0).Rows(i)("RG"))
                Tot = IIf(IsDBNull(rs.Tables(0).Rows(i)("Valor")), Nullo, rs.Tables(0).Rows(i)("Valor"))

                If Not NewRowDataset(Cupom, NumeroCaixa, setor, datahora, Operador, CPFCNPJ, COO, Ordem, Serie, SubSerie, _
                DataCaixa, Mesa, Cliente, LojaCliente, Nome, RG, Tot, 1) Then
                    GradePreenche = False
                    Exit Function
                End If

                ' Cleared so that no value from one cancelled row can carry into the next.
                Cupom = Nullo
                NumeroCaixa = Nullo
                setor = Nullo
                datahora = Nullo
                Operador = Nullo
                CPFCNPJ = Nullo
                COO = Nullo
                Ordem = Nullo
                Serie = Nullo
                SubSerie = Nullo
                DataCaixa = Nullo
                Mesa = Nullo
                Cliente = Nullo
                LojaCliente = Nullo
                Nome = Nullo
                RG = Nullo
                Tot = Nullo
            Next

            If Not dsV Is Nothing Then dsV.Dispose()

' Also reached directly from the last-receipt branch when the procedure returned no receipt
' number.
Pula:
            ' Success is judged by the rows the view shows, not by the query results, so it counts
            ' both header and cancelled rows.
            If GridView2.RowCount <> 0 Then
                LimpaeFoco(GridControl2, False)
                GradePreenche = True
                Exit Function
            Else
                If ComERRO Then
                    MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    Exit Function
                Else
                    GradePreenche = False
                End If
            End If

        Catch ex As Exception
            ' Any failure, including a SQL error from the built commands, is only shown as a
            ' message; the result stays False from the start.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region " GridView2 "

    ''' <summary>
    ''' Delete calls CupomDelete(False, Nothing, Nothing) and Enter calls CupomSelect. e.Handled
    ''' stays False so the grid still processes the key, and any exception is swallowed.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                CupomDelete(False, Nothing, Nothing)
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Enter Then
                CupomSelect()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Handled on KeyUp so the grid has already moved focus. When chkSeleciona is checked,
    ''' selection follows the focused row through arrow and page keys.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown) AndAlso chkSeleciona.Checked = True Then
                CupomSelect()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A single click opens the receipt only while chkSeleciona is checked.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If chkSeleciona.Checked = True Then
                CupomSelect()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A double click always opens the focused receipt, whatever the state of chkSeleciona.
    ''' </summary>
    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            CupomSelect()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
