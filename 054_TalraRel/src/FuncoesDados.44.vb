' Shared point-of-sale helpers. Plain string-only structures hold payment, card, cheque and
' product details, and the functions fill a payment ListView, check an agent against the
' Funcionários table and handle card transactions run through a TEF DLL. A sale's pending TEF
' transactions are read with the PagamentoTefDll_Seleciona procedure, keyed by the sale Guid.
' CancelarTransacaoTefViaDll undoes them through ConfirmarTransacaoTefViaDll and then deletes the
' rows, and ImprimirComprovanteTefViaDll prints their receipts on the ECF. The TEF provider comes
' from Configuracoes.Config.ConfiguracaoTefDll.NomeTef, and most Boolean functions log a caught
' exception and return False.
Imports Stimulsoft
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados.Util
Imports BellaTo

Partial Public Module FuncoesDados


    Public Structure Lojas
        Dim CodigoLoja As String
    End Structure

    ''' <summary>
    ''' Every field is a String, including amounts such as Valor, so any arithmetic needs an
    ''' explicit conversion first.
    ''' </summary>
    Public Structure Entrega
        Dim Pagamento As String
        Dim Valor As String
        Dim Codigo As String
        Dim PagamentoTef As String
    End Structure

    Public Structure CartaoCreditoDelivery
        Dim Cartao As String
        Dim nCartao As String
        Dim Seguranca As String
        Dim Validade As String
        Dim Valor As String
    End Structure

    Public Structure ChequePre
        Dim ChequeValor As String
        Dim ChequeVcto As String
        Dim ChequeBanco As String
        Dim ChequeNumero As String
        Dim ChequeTel As String
        Dim ChequeNome As String
        Dim ChequeRG As String
    End Structure

    Public Structure Fiado
        Dim Codigo As String
        Dim Cliente As String
        Dim Saldo As String

        Dim Preco As String
        Dim Loja As String
        Dim Telefone As String
    End Structure

    Public Structure Ticket
        Dim TicketCod As String
        Dim TicketNome As String
        Dim TicketValor As String
        Dim TicketDias As String
        Dim TicketDesc As String
    End Structure

    Public Structure Cortesia
        Dim CortesiaCod As String
        Dim CortesiaTel As String
        Dim CortesiaNome As String
        Dim CortesiaVal As String
        Dim CortesiaLjCliente As String
    End Structure

    Public Structure ArrayContaPagar
        Dim Controle As String
        Dim Valor As String
    End Structure

    Public Structure ArrayContasReceber
        Dim Controle As String
        Dim Valor As String
    End Structure

    Public Structure Produto_Impr
        Dim Codigo As String
        Dim Nome As String
        Dim Qtde As String
        Dim Preco As String
        Dim Observacao As String
    End Structure

  ''' <summary>
  ''' Members without an explicit value take the previous value plus one, so ShowMinNoActive is 7
  ''' and ShowNA is 8 because they follow Minimize = 6. Maximize shares the value 3 with
  ''' ShowMaximized, so the two compare equal.
  ''' </summary>
  Public Enum ShowWindowCommands As Integer
      ''' <summary>
      ''' Hides the window and activates another window.
      ''' </summary>
      Hide = 0
      ''' <summary>
      ''' Activates and displays a window. If the window is minimized or 
      ''' maximized, the system restores it to its original size and position.
      ''' An application should specify this flag when displaying the window 
      ''' for the first time.
      ''' </summary>
      Normal = 1
      ''' <summary>
      ''' Activates the window and displays it as a minimized window.
      ''' </summary>
      ShowMinimized = 2
      ''' <summary>
      ''' Activates the window and displays it as a maximized window.
      ''' </summary>       
      ShowMaximized = 3
      ''' <summary>
      ''' Maximizes the specified window.
      ''' </summary>
      Maximize = 3
      ''' <summary>
      ''' Displays a window in its most recent size and position. This value 
      ''' is similar to the SW_SHOWNORMAL, except the window is not 
      ''' actived.
      ''' </summary>
      ShowNoActivate = 4
      ''' <summary>
      ''' Activates the window and displays it in its current size and position. 
      ''' </summary>
      Show = 5
      ''' <summary>
      ''' Minimizes the specified window and activates the next top-level 
      ''' window in the Z order.
      ''' </summary>
      Minimize = 6
      ''' <summary>
      ''' Displays the window as a minimized window. This value is similar to
      ''' SW_SHOWMINIMIZED, except the window is not activated.
      ''' </summary>
      ShowMinNoActive   'nativo 7
      ''' <summary>
      ''' Displays the window in its current size and position. This value is 
      ''' similar to SW_SHOW, except the window is not activated.
      ''' </summary>
      ShowNA   'nativo 8
      ''' <summary>
      ''' Activates and displays the window. If the window is minimized or 
      ''' maximized, the system restores it to its original size and position. 
      ''' An application should specify this flag when restoring a minimized window.
      ''' </summary>
      Restore = 9
      ''' <summary>
      ''' Sets the show state based on the value specified by the program 
      ''' that started the application.
      ''' </summary>
      ShowDefault = 10
      ''' <summary>
      ''' Minimizes a window, even if the thread that owns the window is not 
      ''' responding. This flag should only be used when minimizing windows 
      ''' from a different thread.
      ''' </summary>
      ForceMinimize = 11
  End Enum

    ''' <summary>
    ''' Adds one payment row with sub-items in this order: formatted value, card, ticket, client and
    ''' the tefPorDll flag as text. A zero value adds nothing but still returns True. A Valor that
    ''' CDbl cannot parse raises an exception, which is shown, logged and returned as False.
    ''' </summary>
    Public Function AddListaDetalhesTouch(ByVal Controle As ListView, ByVal FormaPgto As String, ByVal Valor As String, ByVal Cartao As String, ByVal Ticket As String, ByVal Cliente As String, ByVal recebimentoComanda As Boolean, ByVal tefPorDll As Boolean) As Boolean
        Dim Retorno As Boolean = False
        Try

            If CDbl(Valor) <> 0 Then
                Dim LinhaView As New ListViewItem(FormaPgto)
                LinhaView.SubItems.Add(FormataPreco(Valor))
                LinhaView.SubItems.Add(Cartao)
                LinhaView.SubItems.Add(Ticket)
                LinhaView.SubItems.Add(Cliente)
                LinhaView.SubItems.Add(CStr(tefPorDll))

                Controle.Items.Add(LinhaView)

                ' Image index 0 marks rows paid through the TEF DLL, and -1 leaves the row without
                ' an image.
                If tefPorDll Then
                    Controle.Items(Controle.Items.Count - 1).ImageIndex = 0
                Else
                    Controle.Items(Controle.Items.Count - 1).ImageIndex = -1
                End If

                ' Rows from a comanda receipt are drawn in blue bold 12pt Arial so they stand out
                ' from the payments entered on this screen.
                If recebimentoComanda Then
                    Controle.Items(Controle.Items.Count - 1).ForeColor = Color.Blue
                    Controle.Items(Controle.Items.Count - 1).Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
                End If
            End If

            Retorno = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Maps the credit kinds to "CRÉDITO" and the debit kinds to "DÉBITO". Any other enum value
    ''' reaches the end of the function and returns Nothing.
    ''' </summary>
    Public Function RetornaTextoTipoPagamento(tipoPagamento As BellaTo.Enumerator.FormaPagamentoEnum) As String
        If tipoPagamento = Enumerator.FormaPagamentoEnum.Credito Or tipoPagamento = Enumerator.FormaPagamentoEnum.Credito_Parcelado Then
            Return "CRÉDITO"
        ElseIf tipoPagamento = Enumerator.FormaPagamentoEnum.Debito Or tipoPagamento = Enumerator.FormaPagamentoEnum.Debito_A_Vista Then
            Return "DÉBITO"
        End If
    End Function

    ''' <summary>
    ''' Returns False if the user chooses to keep the screen open or if an exception is logged.
    ''' Otherwise it returns True, whether or not pending rows existed. When NomeTef is "OUTROS",
    ''' nothing is queried.
    ''' </summary>
    Public Function CancelarTransacaoTefViaDll(ByVal GuidVendaGravar As Guid, ByRef Form As Form) As Boolean

        Dim Retorno As Boolean

        Try

            If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
                Dim dtTefDll = FuncoesDados.ComCLS.GetDataTable(Configuracoes.Config.ConexaoDados, "[PagamentoTefDll_Seleciona] " & Util.Texto.banco(GuidVendaGravar.ToString, 0, False), True)

                If dtTefDll.Rows.Count > 0 Then

                    ' The default button is No (Button2), so pressing Enter keeps the pending
                    ' transactions and returns False without undoing anything.
                    If MessageBox.Show(Form, "Existem transações em TEF não concluídas, " & vbNewLine & _
                                       "DESEJA FECHAR A TELA ASSIM MESMO?" & vbNewLine & _
                                       "TODAS AS TRANSAÇÕES PENDENTES SERÃO DESFEITAS!!!",
                                       Configuracoes.Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        Retorno = False
                        Exit Function
                    End If

                    If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then

                        ' For AUTTAR, each pending row triggers one undo call, with the counter
                        ' formatted as "01", "02", and so on, as the transaction number. Every
                        ' call passes the NumeroDocumento of the first row as the coupon number,
                        ' so three rows give three calls numbered "01" to "03" with the same
                        ' document.
                        Dim i As Integer = 1
                        For Each drTef As DataRow In dtTefDll.Rows
                            ConfirmarTransacaoTefViaDll(False, i.ToString("00"), dtTefDll.Rows(0).Item("NumeroDocumento").ToString, Form)

                            i += 1
                        Next
                    Else
                        ' Other providers get a single undo call with an empty transaction number.
                        ConfirmarTransacaoTefViaDll(False, "", dtTefDll.Rows(0).Item("NumeroDocumento").ToString, Form)
                    End If


                    ' The rows are deleted only after the undo calls have run. The procedure name
                    ' shows that rows belonging to a comanda are kept.
                    BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados,
                                                          String.Format("[PagamentoTefDll_DeleteExcetoComanda] {0} ", Util.Texto.banco(GuidVendaGravar.ToString, 0, False)), Configuracoes.Config.TemWEB, True, False)
                End If
            End If

            Retorno = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Finalizes a transaction on a TEF instance the caller has already created, sending 1 to
    ''' confirm or 0 to undo. The date and time are sent as short strings in the current culture's
    ''' format. Exceptions from FinalizarTransacao are not caught here.
    ''' </summary>
    Public Sub ConfirmarTransacaoTefViaDll(ByVal tef As ITef, ByVal cooUsado As String, ByVal transacaoOk As Boolean, ByVal numeroTransacao As String)
        Dim confirmar As Short = IIf(transacaoOk, 1, 0)
        Dim processoTransacaoFinalizadoTef = New ProcessoTransacaoFinalizadoTef With {
                .Confirma = confirmar,
                .CupomFiscal = cooUsado,
                .DataFiscal = DateTime.Now.ToShortDateString(),
                .HoraFiscal = DateTime.Now.ToShortTimeString(),
                .NumeroTransacao = numeroTransacao}
        tef.FinalizarTransacao(processoTransacaoFinalizadoTef)
    End Sub


    ''' <summary>
    ''' Builds its own TEF instance: Sitef when NomeTef is "SITEF" and Auttar for any other name,
    ''' both sharing the configured card-brand table, the given form and frmCalculadora. A False
    ''' transacaoOk sends Confirma = 0, which is how CancelarTransacaoTefViaDll undoes pending
    ''' transactions.
    ''' </summary>
    Public Sub ConfirmarTransacaoTefViaDll(ByVal transacaoOk As Boolean, ByVal numeroTransacao As String, ByVal arzCOOUsado As String, ByRef Form As Form)

        Dim confirmar As Short = IIf(transacaoOk, 1, 0)
        Dim processoTransacaoFinalizadoTef As ProcessoTransacaoFinalizadoTef

        Dim tef As ITef

        If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" Then
            tef = New Sitef(Configuracoes.Config.DtBandeirasCartao, Form, frmCalculadora)

        Else
            tef = New Auttar(Configuracoes.Config.DtBandeirasCartao, Form, frmCalculadora)
        End If

        processoTransacaoFinalizadoTef = New ProcessoTransacaoFinalizadoTef With {
          .Confirma = confirmar,
          .CupomFiscal = arzCOOUsado,
          .DataFiscal = DateTime.Now.ToShortDateString(),
          .HoraFiscal = DateTime.Now.ToShortTimeString(),
          .NumeroTransacao = numeroTransacao
        }

        tef.FinalizarTransacao(processoTransacaoFinalizadoTef)

        ' The running totalTefDll is cleared only after a confirmation. After an undo it keeps its
        ' value.
        If transacaoOk Then totalTefDll = 0


    End Sub


    ''' <summary>
    ''' An empty code asks whether to go on without an agent and returns the user's choice without
    ''' querying. A filled code is accepted only if it matches an enabled employee flagged as
    ''' Agente. On a match, the code and name are stored in the global configuration.
    ''' </summary>
    Public Function ValidarAgente(ByVal codigoAgente As String, ByVal nomeAgente As String) As Boolean
        Try
            If codigoAgente = "" Then
                If MessageBox.Show("Atendente / Agente não informado!" & vbNewLine & "Deseja continuar sem informar? ", Configuracoes.Config.paf_nome,
                        MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Return True
                Else
                    Return False
                End If

            End If

            Dim codigoAgenteNumero As Long
            ' A code that is not a number becomes -1, so the SQL still gets a numeric literal and
            ' no text from the user goes into the query.
            If Not Long.TryParse(codigoAgente, codigoAgenteNumero) Then codigoAgenteNumero = -1

            Dim sql As String = String.Format("SELECT [Código Funcionário], [Nome Funcionário] FROM [Funcionários] WHERE [Agente] = 1 AND [Habilitado] = 1 AND [Código Funcionário] = {0}", codigoAgenteNumero)
            ComCLS.ProcuraCampoBD5("Código Funcionário", "Nome Funcionário", "", "", "", Configuracoes.Config.ConexaoDados, sql, Configuracoes.Config.TemWEB)

            ' ProcuraCampoBD5 leaves its results in ComCLS.Retorno1 and Retorno2, so an empty
            ' Retorno1 means no matching agent row.
            If ComCLS.Retorno1 <> "" Then
                Configuracoes.Config.ConfigAgenteCodigo = codigoAgente
                ' The name typed by the caller wins, and the database name is used only when none
                ' was given.
                Configuracoes.Config.ConfigAgenteNome = IIf(String.IsNullOrEmpty(nomeAgente), ComCLS.Retorno2, nomeAgente)
                Return True
            Else
                MessageBox.Show("Atendente / Agente informado não está cadastrado como Agente!", Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Prints the receipts of every row in dtTef as one ECF text block. The customer copies are
    ''' always collected, and the establishment copies only when more than one copy is configured.
    ''' </summary>
    Public Function ImprimirComprovanteTefViaDll(ByVal dtTef As DataTable, ByVal COO As String, ByVal configModelo As String, Optional ByVal totalCartao As String = Nothing) As Boolean
        Dim Retorno As Boolean
        Dim FormaPagamento As String = "Cartao"
        Dim totalRegCartao As Decimal
        Dim numeroSerie As String

        Dim listaViaClientes As New List(Of String)
        Dim listaViaEstabelecimento As New List(Of String)


        Try
            ' The total is the sum of ValorPago over all rows, unless totalCartao is given. For
            ' example, rows of 30 and 20 give 50, but totalCartao "45,00" prints 45.
            totalRegCartao = FormataPreco(dtTef.Compute("SUM(ValorPago)", ""))
            If Not IsNothing(totalCartao) Then
                totalRegCartao = C_dblCampo(totalCartao)
            End If

            For Each drTef As DataRow In dtTef.Rows
                If Not String.IsNullOrEmpty(drTef.Item("ValorPago").ToString) Then
                    ' numeroSerie ends up holding the formatted ValorPago of the last row that has
                    ' one. FormaPagamento below likewise keeps the description of the last row's
                    ' card brand. With an empty table, both keep their initial values.
                    numeroSerie = FuncoesDados.ComCLS.FormataCasasDecimais(drTef.Item("ValorPago").ToString, 2)
                End If

                If Not String.IsNullOrEmpty(drTef.Item("ComprovanteCliente").ToString) Then
                    listaViaClientes.Add("Via Cliente:" & vbNewLine & drTef.Item("ComprovanteCliente").ToString)
                End If

                If Configuracoes.Config.ConfiguracaoTefDll.NumeroVias > 1 AndAlso Not String.IsNullOrEmpty(drTef.Item("ComprovanteEstabelecimento").ToString) Then
                    listaViaEstabelecimento.Add("Via Estabelecimento:" & vbNewLine & drTef.Item("ComprovanteEstabelecimento").ToString)
                End If
                FormaPagamento = FuncoesDados.ComCLS.RetornaDescricaoFormaPagamentoECF(Configuracoes.Config.ConfigSerieECF, drTef.Item("BandeiraCartao").ToString)

            Next
            ' The CPF goes on the receipt only when ClienteEcfNfe says the customer asked for it
            ' on the fiscal coupon. Otherwise an empty string is sent.
            UsarECF.ImprimeTefEcfApenasTexto(configModelo, FormaPagamento, listaViaClientes, listaViaEstabelecimento, totalRegCartao.ToString, "1", IIf(ClienteEcfNfe.CpfNoCupomFiscal, ClienteEcfNfe.CPF, ""), "", "", COO, numeroSerie)
            Retorno = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            Retorno = False
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Runs the same procedure as CancelarTransacaoTefViaDll, so callers see the same pending rows
    ''' that a cancellation would undo.
    ''' </summary>
    Public Function ObterTransacaoesTefPendentes(guidVenda As Guid) As System.Data.DataTable
        Return ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "[PagamentoTefDll_Seleciona] " & Util.Texto.banco(guidVenda.ToString, 0, False), True)
    End Function
    ''' <summary>
    ''' Runs the full query and counts the rows, instead of asking the database for a count.
    ''' </summary>
    Public Function ObterQtdeTransacaoesTefPendentes(guidVenda As Guid) As Int32
        Dim dtTefDll = ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "[PagamentoTefDll_Seleciona] " & Util.Texto.banco(guidVenda.ToString, 0, False), True)
        Return dtTefDll.Rows.Count
    End Function

    ''' <summary>
    ''' Opens the client address form as a modal dialog and disposes of it afterwards. Retorno is
    ''' never set, so the function returns False whatever happens in the dialog. Exceptions are only
    ''' shown in a message box.
    ''' </summary>
    Public Function telaCadastroClienteEndereco(ByVal codigoCliente As Integer, ByVal codigoLojaCliente As Integer) As Boolean
        Dim Retorno As Boolean = False

        Try
            Using Frm As New FRM_Cadastro_ClientesEnderecos(codigoCliente, codigoLojaCliente)

                Frm.ShowDialog()
            End Using


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function
End Module
