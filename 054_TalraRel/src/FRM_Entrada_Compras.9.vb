' Totals the purchase entry form, records the purchase order in one database transaction, and
' keeps a monthly SPED inventory generated. PropertyCalcula copies grid column summaries into the
' header boxes and works out the product and note totals. From the menu, GravaPedido validates and
' numbers the order, then runs a chain of per-row steps on one claConnection, registers payables,
' and commits only if every step succeeded; printing and clearing the form follow the commit. The
' inventory routines share the form fields dataInventario and statusInventario, which
' UltimoDataInventarioSPED must fill before VerificaInventarioSPED tests them.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Threading
Imports TalraRel.classes.frmCadFornecedorOrigemLote
Imports System.Net.Mail
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ClassesDraveDex
Imports ClassesDraveDex.BancoDados.Util
Imports ClassesDraveDex.RalreTix.Models
Imports ClassesDraveDex.RalreTix
Imports TalraRel.FRM_Pedido_Compra_Faturar

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "calcula total nota"

    ''' <summary>
    ''' Rebuilds the header totals from the grid footers. Any exception is swallowed, so a failure
    ''' partway through leaves some boxes updated and others not.
    ''' </summary>
    Private Sub PropertyCalcula()

        Try

            ' Tax boxes are overwritten from the column sums only in per-item mode; otherwise the
            ' values typed in the header stand.
            If chkImpostoPorItem.Checked = True Then

                txtBaseICMS.Text = FormataPreco(ColBaseIcms.SummaryText)

                txtValorICMS.Text = FormataPreco(ColValorIcms.SummaryText)

                txtBaseICMSST.Text = FormataPreco(ColBaseIcmsST.SummaryText)

                txtValorICMSST.Text = FormataPreco(ColValorIcmsST.SummaryText)

            End If

            ' Surcharge and discount are likewise read from the grid only in per-item mode and are
            ' typed by hand otherwise.
            If chkAcrescimoDescontoPorItem.Checked = True Then

                txtAcrescimo.Text = FormataPreco(ColAcrescimo.SummaryText)

                txtDesconto.Text = FormataPreco(ColDesconto.SummaryText)

            End If

            txtValorIPI.Text = FormataPreco(ColValorIPI.SummaryText)

            ' Surcharge and discount go into exactly one total. With products 1000, surcharge 50,
            ' discount 20, IPI 100, freight 30, insurance 0 and ICMS ST 10, per-item mode gives
            ' products 1030 and note 1170. The other branch gives products 1000 and note
            ' 1000+100+30+0+50+10-20 = 1170.
            If chkAcrescimoDescontoPorItem.Checked = True Then

                txtTotalProdutos.Text = FormataPreco(C_dblCampo(C_dblCampo(ColValor.SummaryText)) + C_dblCampo(txtAcrescimo.Text) - C_dblCampo(txtDesconto.Text))
                txtTotalNota.Text = FormataPreco(C_dblCampo(txtTotalProdutos.Text) + C_dblCampo(txtValorIPI.Text) + C_dblCampo(txtValorFrete.Text) + C_dblCampo(txtValorSeguro.Text) + C_dblCampo(txtValorICMSST.Text))

            Else
                txtTotalProdutos.Text = FormataPreco(ColValor.SummaryText)
                txtTotalNota.Text = FormataPreco(C_dblCampo(C_dblCampo(txtTotalProdutos.Text) + C_dblCampo(txtValorIPI.Text) + C_dblCampo(txtValorFrete.Text) + C_dblCampo(txtValorSeguro.Text) + C_dblCampo(txtAcrescimo.Text) + C_dblCampo(txtValorICMSST.Text)) - C_dblCampo(txtDesconto.Text))

            End If

        Catch ex As Exception
        End Try

    End Sub
#End Region


#Region " Cria o Menu Iniciar Pedido "

    ''' <summary>
    ''' The same menu item does two things. When no order is open it starts one through FrmPedido.
    ''' When an order is open it saves it, and a failed save keeps the order open for correction.
    ''' </summary>
    Private Sub btnMenuOperacoesIniciarPedido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesIniciarPedido.ItemClick


        Try


            If PedidoIniciado = False Then
                FrmPedido(True)
            Else

                If GravaPedido() = False Then
                    Exit Sub 'Cai fora não sai do pedido
                End If

            End If

        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "Inventário SPED Fiscal inicializa"

    ''' <summary>
    ''' Decides whether the monthly inventory for the previous month is ready, generating or
    ''' resuming it when needed. The result is False when the configured hour has not arrived yet or
    ''' when statusInventario holds a value other than 0, 1 or 2.
    ''' </summary>
    Private Function VerificaInventarioSPED(Optional ByVal clsExecute As claConnection = Nothing) As Boolean

        Try

            Dim data_ref As Date
            Dim Fg As Integer

            ' data_ref is day 1 of the previous month. A day in month 1 gives day 1 of month 12 of
            ' the year before.
            If Date.Today.Month = 1 Then
                data_ref = New Date(Date.Today.Year - 1, 12, 1)
            Else
                data_ref = New Date(Date.Today.Year, Date.Today.Month - 1, 1)

            End If

            VerificaInventarioSPED = False
            Fg = 0

            'Daqui eu pego a data do último inventário executado.
            UltimoDataInventarioSPED()

            ' The status branches below run only when the newest stored reference is already at or
            ' after data_ref.
            If dataInventario < data_ref Then

                ' Aqui eu verifico primeiramente se já está no horário de iniciar a geração, pois no sistema poderá ser alterado quando começar a gerar o inventário
                ' e outra coisa, eu sempre vou gerar o inventário mensal no próximo mês, então se passar pro próximo mês deverão gerar o último mês.
                If RetornaHorarioInventarioSPED() <= Date.Now Then

                    'Aqui gera o novo Inventário Mensal e automático.
                    If RealizaInventarioSPED(data_ref, "N", clsExecute) = False Then
                        MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                        ' aqui eu bloquei quando der erro, para o administrador verificar por que não está gerando, é algum erro, então o processo será somente manual.
                        AlteraStatusInventarioSPED(data_ref, 2, clsExecute)
                        Return False
                    Else
                        Return True
                    End If

                End If

            ElseIf statusInventario = 0 Then
                VerificaInventarioSPED = True



            ElseIf statusInventario = 1 Then
                ' Atualiza o datagrid, passando a data que está sendo consultada, e coloquei em forma de loop para não consultar enquanto não terminar
                ' aqui eu coloquei Aguarde que só poderá continuar se o status mudar para 0 ou 2

                Me.lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                Me.Cursor = Cursors.WaitCursor
                Me.lblAguarde2.Visible = True
                Application.DoEvents()
                ' There is no timeout. This returns when the stored status leaves 1 or cannot be read, polling
                ' once per second, and messages are pumped only once, before the loop.
                While statusInventario = 1
                    ' Each pass re-reads the newest row, which refreshes statusInventario. A
                    ' lookup that returns Nothing ends the wait.
                    If UltimoDataInventarioSPED() = Nothing Then Exit While
                    Thread.Sleep(1000)
                End While
                Me.lblAguarde2.Visible = False
                Me.Cursor = Cursors.Default
                VerificaInventarioSPED = True

            ElseIf statusInventario = 2 Then
                ' Aqui eu retomei a geração caso tiver dado erro

                If RealizaInventarioSPED(data_ref, "S", clsExecute) = False Then
                    MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    ' aqui eu bloquei quando der erro, para o administrador verificar por que não está gerando, é algum erro, então o processo será somente manual.
                    AlteraStatusInventarioSPED(data_ref, 2, clsExecute)
                    Return False
                Else
                    Return True
                End If

            End If

        Catch ex As Exception
            ' Any exception is shown to the user and reported as False.
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads the newest row of Invetario_SPED_Auxiliar and returns its reference date. It stores
    ''' that date in dataInventario and the status in statusInventario as side effects. With no rows
    ''' it clears dataInventario but leaves statusInventario as it was. A failed query returns
    ''' Nothing and changes neither field.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As Date

        Try

            Dim sql As String
            Dim ds As DataSet

            ' The nolock hint lets the wait loop read the status without blocking on locks held by
            ' the transaction running the generation.
            sql = "SELECT TOP 1 [Data_Referencia], " & _
            "STATUS " & _
            "FROM [Invetario_SPED_Auxiliar] (nolock) " & _
            "ORDER BY [Data_Referencia] DESC"

            If ds IsNot Nothing Then ds.Dispose()

            If RetornaConsulta(ds, ClassesDraveDex.Configuracoes.Config.ConexaoDados, sql, ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then Exit Function
            If ds.Tables(0).Rows.Count > 0 Then
                dataInventario = Convert.ToDateTime(ds.Tables(0).Rows(0).Item("Data_Referencia"))
                UltimoDataInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0).Item("Data_Referencia"))
                statusInventario = Convert.ToInt16(ds.Tables(0).Rows(0).Item("STATUS"))
            Else
                dataInventario = Nothing
                UltimoDataInventarioSPED = Nothing
            End If
            ds.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#Region "Horário Inventário SPED "

    ''' <summary>
    ''' Returns the time of day from which the automatic inventory may start. A failed query exits
    ''' early with the default Date value, which compares as earlier than Date.Now, so the caller
    ''' treats the hour as already reached.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As Date
        Try

            Dim sql As String
            Dim ds As DataSet

            sql = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles] (nolock)"

            If ds IsNot Nothing Then ds.Dispose()

            If RetornaConsulta(ds, ClassesDraveDex.Configuracoes.Config.ConexaoDados, sql, ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then Exit Function
            If ds.Tables(0).Rows.Count > 0 Then
                RetornaHorarioInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0).Item("hora_inicio_inventario_SPED"))
            Else
                ' With no configuration row the start time falls back to 8 o'clock. Converting a
                ' time-only string gives that time on today's date.
                RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
            End If
            ds.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Atualiza o Status do Inventário "

    ''' <summary>
    ''' Sets the Status of the auxiliary row whose Data_Referencia matches data and writes the same
    ''' date back. A date passed in is turned into the string parameter and then formatted again by
    ''' C_dateCampo. The statement runs through ConexaoFuncoesDados, and clsExecute is not handed to
    ''' InserirAtualizaRegistro.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Integer, Optional ByVal clsExecute As claConnection = Nothing) As Boolean
        If IsNothing(clsExecute) Then
            clsExecute = New claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDados)
        End If


        Try

            Dim sql As String
            AlteraStatusInventarioSPED = True

            sql = "UPDATE [Invetario_SPED_Auxiliar] " & _
                  "SET [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data) & ", " & _
                  " [Status] = " & status.ToString & " " & _
                  "WHERE [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data)

            If InserirAtualizaRegistro(ConexaoFuncoesDados, sql, ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then
                AlteraStatusInventarioSPED = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
        End Try

    End Function
#End Region


    ''' <summary>
    ''' Runs the stored procedure Inventario_Mensal_SPED with the reference date, a one-character
    ''' continue flag and the configured cash register number. It shows the wait label while
    ''' running, and the Finally block always hides it. An exception returns the default False.
    ''' </summary>
    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String, Optional ByVal clsExecute As claConnection = Nothing) As Boolean
        If IsNothing(clsExecute) Then
            clsExecute = New claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDados)
        End If

        Try


            Me.lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Me.Cursor = Cursors.WaitCursor
            Me.lblAguarde2.Visible = True
            Application.DoEvents()

            Dim sql As String

            sql = "Execute Inventario_Mensal_SPED "
            sql += C_dateCampo(data_ref) + ", "
            sql += C_strCampo(continua, False, 1, False) + ", "
            sql += ClassesDraveDex.Configuracoes.Config.CaixaNumero

            ' The result depends only on InserirAtualizaRegistro succeeding. The procedure's own
            ' result is not read.
            If InserirAtualizaRegistro(ConexaoFuncoesDados, sql, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.lblAguarde2.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function


#End Region

    ''' <summary>
    ''' Saves the open purchase entry. The per-row inserts, updates, payables and composite-cost
    ''' steps all share cls, so any False or exception before GravaPedido becomes True is rolled
    ''' back in Finally.
    ''' </summary>
    Private Function GravaPedido() As Boolean
        Dim cls As New claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDados)
        Dim Icms As Boolean
        Dim Ipi As Boolean
        Dim TotalF As String
        Dim TotalT As String
        Dim i As Integer

        GravaPedido = False
        Icms = False
        Ipi = False


        Try

            ' Validation and the confirmation prompt both run before any connection is opened, so
            ' cancelling at either point writes nothing.
            If ValidaCampos() = False Then GravaPedido = False : Exit Function


            If MsgBox("Confirma lançamento do pedido de compra ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, ClassesDraveDex.Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
            Else
                GravaPedido = False : Exit Function 'Validação da gravação
            End If

            'Gerando o codigo do pedido
            If GeraNumeroPedido() = False Then GravaPedido = False : Exit Function

            ' Without per-item taxes, row values are summed by Tributo Compra. For example, rows T
            ' 100, F 50 and T 30 give TotalT 130 and TotalF 50, with both Ipi and Icms set. Rows
            ' with other codes or a null code are left out.
            TotalF = "0"
            TotalT = "0"

            If chkImpostoPorItem.Checked = False Then

                For i = 0 To GridView2.DataRowCount - 1
                    If IsDBNull(GridView2.GetRowCellValue(i, "Tributo Compra")) = False Then
                        If GridView2.GetRowCellValue(i, "Tributo Compra") = "T" Then
                            TotalT = C_dblCampo(TotalT) + C_dblCampo(GridView2.GetRowCellValue(i, "Valor"))
                            Ipi = True
                        ElseIf GridView2.GetRowCellValue(i, "Tributo Compra") = "F" Then
                            TotalF = C_dblCampo(TotalF) + C_dblCampo(GridView2.GetRowCellValue(i, "Valor"))
                            Icms = True
                        End If
                    End If


                Next

            End If


            ' The transaction must be open before the loop so that every row's writes can be
            ' undone together.
            cls.OpenTransection = True
            cls.AbreConexao()
            cls.CriaComando()

            For i = 0 To GridView2.DataRowCount - 1


                ' Each step below runs once per grid row in this order. The first one that fails
                ' exits, and Finally then rolls back.
                If Not PedidoEntregueInsert(i, txtTotalProdutos.Text, txtBaseICMS.Text, txtBaseICMSST.Text, txtValorICMS.Text, txtValorICMSST.Text, TotalT, TotalF, cls, Icms, Ipi) Then GravaPedido = False : Exit Function

                If Not PedidoEntregueUpdate(i, cls) Then GravaPedido = False : Exit Function

                ' Its result is not checked. It runs on every row and can block in its status wait
                ' loop while the transaction is held open.
                VerificaInventarioSPED(cls)

                If Not UpdateCusto(i, txtBaseICMSST.Text, txtValorICMSST.Text, TotalT, TotalF, cls, Icms, txtTotalProdutos.Text) Then GravaPedido = False : Exit Function

                If Not SubtraiEncomenado(i, cls) Then GravaPedido = False : Exit Function

                If Not QuantidadeEntregueUpdate(cls) Then GravaPedido = False : Exit Function

                Atualiza_Folha_Inventario(i, cls)

            Next

            ' Bonus entries create no payables. When bonus is not checked, a payables failure
            ' exits with False, which rolls back the whole order.
            If chkBonificado.Checked = False Then
                If Not ContasPagarRegistra(cls) Then
                    MsgBox("Erro ao lançar no contas a pagar, por favor, verifique uma possível inconsistência nos dados !", MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If

            ' Composite-product costs are recomputed only when cost updating is enabled and manual
            ' price changes for composites are not allowed.
            If ClassesDraveDex.Configuracoes.Config.Config_Compras_Atualizar_Custo_Produtos_Compostos = True And ClassesDraveDex.Configuracoes.Config.Config_Controle_Permitir_Alterar_Preco_Compra_Produto_Composto = False Then
                AtulizaCustoComposicao(False, cls, True)
            End If


            GravaPedido = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            Me.Cursor = System.Windows.Forms.Cursors.Default

            'Se for false ele não insiriu por completo de dar commit então rool
            If GravaPedido = True Then
                cls.CommitTransection()
            Else
                cls.RoolbackTransection()
            End If

            cls.FechaConexao()


        End Try
        ' Printing and clearing happen after the commit and after the connection is closed. An
        ' error at this stage is shown but does not undo the saved order.
        If GravaPedido = True Then
            Try
                ImprimeCompra(False)

                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                LimpaGrade()
                FrmClear()
                FrmBloqueia()

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End Try
        End If

    End Function

    ''' <summary>
    ''' Sums the Valor of rows whose Tributo Compra is "T", ignoring letter case, and leaves the sum
    ''' in ComCLS.Retorno1. It reports True unless an exception occurs. Each addition is passed
    ''' through FormataPreco, so the running total is reformatted at every step. For example, 10.005
    ''' plus 20 is stored in whatever rounding FormataPreco applies.
    ''' </summary>
    Private Function CalculaBaseT() As Boolean
        CalculaBaseT = False
        Dim existeG As String
        Dim N_registro As Integer
        Try

            N_registro = 0

            existeG = 0

            For N_registro = 0 To GridView2.DataRowCount - 1

                If IsDBNull(GridView2.GetRowCellValue(N_registro, "Tributo Compra")) = False AndAlso UCase(GridView2.GetRowCellValue(N_registro, "Tributo Compra")) = "T" Then
                    existeG = FormataPreco(C_dblCampo(existeG) + C_dblCampo(GridView2.GetRowCellValue(N_registro, "Valor")))
                End If

            Next

            ' A zero sum, including the case of an empty grid, is stored as the number 0 rather
            ' than a formatted string.
            If C_dblCampo(existeG) = 0 Then
                ComCLS.Retorno1 = 0
                CalculaBaseT = True : Exit Function
            End If

            ComCLS.Retorno1 = existeG
            CalculaBaseT = True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Works like CalculaBaseT but for rows coded "F", with the result also left in
    ''' ComCLS.Retorno1. A caller must read that value before calling the other function, which
    ''' overwrites it.
    ''' </summary>
    Private Function CalculaBaseF() As Boolean
        CalculaBaseF = False
        Dim existeG As String
        Dim N_registro As Integer

        Try

            N_registro = 0

            existeG = 0

            For N_registro = 0 To GridView2.DataRowCount - 1

                If IsDBNull(GridView2.GetRowCellValue(N_registro, "Tributo Compra")) = False AndAlso UCase(GridView2.GetRowCellValue(N_registro, "Tributo Compra")) = "F" Then
                    existeG = FormataPreco(C_dblCampo(existeG) + C_dblCampo(GridView2.GetRowCellValue(N_registro, "Valor")))
                End If

            Next

            If C_dblCampo(existeG) = 0 Then
                ComCLS.Retorno1 = 0
                CalculaBaseF = True : Exit Function
            End If

            ComCLS.Retorno1 = existeG
            CalculaBaseF = True


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Removes the payables and the delivered-item rows for the order in txtPedido. An empty order
    ''' number returns False before anything is deleted. The payables delete runs first, and a False
    ''' from either call stops the method with False.
    ''' </summary>
    Private Function CancelaEntradaCompras() As Boolean
        CancelaEntradaCompras = False
        Try

            If txtPedido.Text = "" Then Return False

            If DBUtil.QueryExecuteBD(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "DELETE FROM [Contas a Pagar] WHERE [Nº Pedido] = " & crtNumero(txtPedido.Text), ClassesDraveDex.Configuracoes.Config.TemWEB, True, False) = False Then
                Return (False)
            End If

            If DBUtil.QueryExecuteBD(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "DELETE FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & crtNumero(txtPedido.Text), ClassesDraveDex.Configuracoes.Config.TemWEB, True, False) = False Then
                Return (False)
            End If


            CancelaEntradaCompras = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates one payable for each row in FuncoesDados.dsMultiploPgto and shows each control
    ''' number. When only a single due date is visible, FrmDataset and FrmItemLista first prepare
    ''' that dataset from the due date, note total, invoice number and history text.
    ''' </summary>
    Private Function ContasPagarRegistra(Optional ByVal clsExecute As claConnection = Nothing) As Boolean
        ContasPagarRegistra = False
        Dim retorno As String
        Dim i As Integer

        Try

            'registra datas somente sem os valores ainda
            If txtDataVencimento.Visible = True Then

                FrmDataset(False)

                If FrmItemLista(txtDataVencimento.Text, txtTotalNota.Text, txtNumeroNotaFiscal.Text, "Ref. Pedido Compra: " & txtPedido.Text) = False Then
                    Return False
                End If
                'preenchendo valores  contas a pagar, caso multiplas parcelas
            Else

                ' Installment rows whose history still lacks the order number get it inserted. For
                ' example, "Ref. Pedido Compra:  parc. 2/3" becomes "Ref. Pedido Compra: 123 parc.
                ' 2/3" for order 123. Rows with any other history text are left unchanged.
                For i = 0 To FuncoesDados.dsMultiploPgto.Tables(0).Rows.Count - 1
                    If FuncoesDados.dsMultiploPgto.Tables(0).Rows(i).Item("Histórico") = "Ref. Pedido Compra:  parc. " & (i + 1) & "/" & FuncoesDados.dsMultiploPgto.Tables(0).Rows.Count Then
                        FuncoesDados.dsMultiploPgto.Tables(0).Rows(i).Item("Histórico") = "Ref. Pedido Compra: " & txtPedido.Text & " parc. " & (i + 1) & "/" & FuncoesDados.dsMultiploPgto.Tables(0).Rows.Count
                    End If
                Next

            End If

            For i = 0 To FuncoesDados.dsMultiploPgto.Tables(0).Rows.Count - 1

                ' clsExecute is passed through, so the insert can use the caller's open
                ' connection. The first failure stops the loop and returns False.
                If ComCLS.ContaPagarInsert(ClassesDraveDex.Configuracoes.Config.ConexaoDados, _
                                           ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, _
                                           txtDataEmissao.Text, _
                                           FuncoesDados.dsMultiploPgto.Tables(0).Rows(i).Item("Data Vencimento"), _
                                           txtFornecedor.Text, _
                                           FuncoesDados.dsMultiploPgto.Tables(0).Rows(i).Item("Valor"), _
                                           Nullo, _
                                           FuncoesDados.dsMultiploPgto.Tables(0).Rows(i).Item("Documento"), _
                                           False, _
                                           Nullo, _
                                           txtPlano1.Text, _
                                           txtPlano2.Text, _
                                           FuncoesDados.dsMultiploPgto.Tables(0).Rows(i).Item("Histórico"), _
                                           ConfigLoja, _
                                           True, _
                                           txtPedido.Text, _
                                           ClassesDraveDex.Configuracoes.Config.TemWEB, _
                                           False, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           Nullo, _
                                           "", _
                                           clsExecute, _
                                           ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then
                    ContasPagarRegistra = False : Exit Function
                Else
                    retorno = FuncoesDados.ComCLS.Retorno1
                End If

                ' A message appears for each installment, showing the control number that
                ' ContaPagarInsert left in FuncoesDados.ComCLS.Retorno1.
                MsgBox("Gerado nº de controle: " & retorno, MsgBoxStyle.Information, ClassesDraveDex.Configuracoes.Config.paf_nome)

            Next

            ContasPagarRegistra = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


End Class
