' Opens the program's modal dialogs (import/export, period choice, multiple payment, table
' overview, invoice number, ECF check, delivery fees, product analysis report), checks ECF
' movement dates on other registers, fills a media-type list and starts a TEF card payment. Most
' Tela* functions build a form, call ShowDialog and return True unless an exception is raised.
' Some decide their result from shared state read after the dialog closes: FuncaoPeriodoInicio,
' dsMultiploPgto or ComCLS.NumeroBNF. TelaVisualizaMesaGeral and TelaRelatorioAnaliseProduto wrap
' the dialog in calls that must run both before and after it.
Imports System.Data.SqlClient
Imports Util.Objetos
Imports Util.Objetos.Criptografia
Imports Util.Data

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Read by TelaMultiploPgto once its dialog closes; the row count of table 0 decides the
    ''' result, and if the DataSet is Nothing at that point the resulting exception is caught and
    ''' False is returned.
    ''' </summary>
    Public dsMultiploPgto As DataSet
    ''' <summary>
    ''' Cleared by LimpaTxtCardapio.
    ''' </summary>
    Public ArmazenaCodigoCardapio As String
    ''' <summary>
    ''' TelaEscolhePeriodo treats any non-empty value as a chosen period; it does not clear the
    ''' field before the dialog, so the result reflects whatever the field holds when the dialog
    ''' closes.
    ''' </summary>
    Public FuncaoPeriodoInicio As String


    ''' <summary>
    ''' Returns True as soon as the dialog closes, whatever the user did in it; False comes only
    ''' from an exception, which is shown in a message box.
    ''' </summary>
    Public Function TelaExportaFuncionario() As Boolean
        Dim FRM_Exporta_Funcionario As FRM_Exporta_Cadastro_Funcionario
        Dim Resposta As Boolean

        Resposta = False

        Try
            FRM_Exporta_Funcionario = New FRM_Exporta_Cadastro_Funcionario
            FRM_Exporta_Funcionario.ShowDialog()

            Resposta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    Public Function TelaExportaCliente() As Boolean
        Dim FRM_Exporta_Cliente As FRM_Exporta_Cadastro_Clientes
        Dim Resposta As Boolean

        Resposta = False

        Try
            FRM_Exporta_Cliente = New FRM_Exporta_Cadastro_Clientes
            FRM_Exporta_Cliente.ShowDialog()

            Resposta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    Public Function TelaExportaProduto() As Boolean
        Dim FRM_Exporta_Produto As FRM_Exporta_Cadastro_Produtos
        Dim Resposta As Boolean

        Resposta = False

        Try
            FRM_Exporta_Produto = New FRM_Exporta_Cadastro_Produtos
            FRM_Exporta_Produto.ShowDialog()

            Resposta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    Public Function TelaFuncionarioImporta(ByVal arzConfig As Boolean) As Boolean
        Dim FRM_Importa_Funcionario As FRM_Importa_Cadastro_Funcionario
        Dim Resposta As Boolean

        Resposta = False

        Try
            ' When arzConfig is False the dialog always opens; when True it opens only if the
            ' employee-import check setting is on. In both cases the function returns True when
            ' nothing throws, even if the dialog was skipped.
            If (Not arzConfig) OrElse ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Checar_Importacao_Funcionario Then
                FRM_Importa_Funcionario = New FRM_Importa_Cadastro_Funcionario
                FRM_Importa_Funcionario.ShowDialog()
            End If

            Resposta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    Public Function TelaImportaCliente(ByVal Configuracao As Boolean) As Boolean
        Dim FRM_Importa_Cliente As FRM_Importacao_Clientes
        Dim Resposta As Boolean

        Resposta = False

        Try
            ' Same gate as the employee import, driven by the client-import check setting.
            If (Not Configuracao) OrElse ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Checar_Importacao_Clientes Then
                FRM_Importa_Cliente = New FRM_Importacao_Clientes
                FRM_Importa_Cliente.ShowDialog()
            End If

            Resposta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    Public Function TelaImportaProduto(ByVal Configuracao As Boolean) As Boolean
        Dim FRM_Importa_Produto As FRM_Importacao_Produtos
        Dim Resposta As Boolean

        Resposta = False

        Try
            ' The product import is gated by the price-table check setting rather than a
            ' product-specific one.
            If (Not Configuracao) OrElse ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Checar_Importacao_Tabela_Precos Then
                FRM_Importa_Produto = New FRM_Importacao_Produtos
                FRM_Importa_Produto.ShowDialog()
            End If

            Resposta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    Public Function TelaEscolhePeriodo(Optional ByVal DataInicial As Object = "", Optional ByVal DataFinal As Object = "") As Boolean
        Dim FRM_Periodo As FRM_Periodo
        Dim Resposta As Boolean

        Resposta = False

        Try
            FRM_Periodo = New FRM_Periodo()
            ' Both dates are formatted first; with the "" defaults SeVazio lets a caller omit
            ' either date so the form keeps its own value.
            DataInicial = Formato(DataInicial, False, False, False)
            DataFinal = Formato(DataFinal, False, False, False)

            If Not SeVazio(DataInicial) Then
                FRM_Periodo.DataInicial = DataInicial
            End If
            If Not SeVazio(DataFinal) Then
                FRM_Periodo.DataFinal = DataFinal
            End If
            FRM_Periodo.ShowDialog()
            ' The result depends only on FuncaoPeriodoInicio after the dialog, not on how the
            ' dialog was closed.
            If FuncaoPeriodoInicio <> "" Then
                Resposta = True
            Else
                Resposta = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    Public Function TelaMultiploPgto(ByVal Verifica As Boolean, ByVal Valor As String) As Boolean
        Dim FRM_Multiplo As FRM_Varios_Pagamentos

        ' The function name serves as the return value, so an exception after this line leaves
        ' False.
        TelaMultiploPgto = False

        Try
            FRM_Multiplo = New FRM_Varios_Pagamentos

            FRM_Multiplo.ArmazenaVerifica = Verifica
            FRM_Multiplo.ArmazenaValor = Valor

            FRM_Multiplo.ShowDialog()

            ' True only when the payments table holds at least one row, e.g. two payments entered
            ' gives True, none gives False.
            If dsMultiploPgto.Tables(0).Rows.Count > 0 Then
                TelaMultiploPgto = True
            Else
                TelaMultiploPgto = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Sub LimpaDtRelatorio()
        Try
            ' Empties both report date globals; any exception is ignored.
            arzDataUmRelatorio = ""
            arzDataDoisRelatorio = ""

        Catch ex As Exception
        End Try
    End Sub

    Public Function TelaVisualizaMesaGeral(ByVal Password As Boolean, ByVal TelaFRM As String) As Boolean
        Dim FRM_Mesa_Geral As FRM_Visualiza_Mesa_Geral
        Dim TelaAcesso As String

        TelaVisualizaMesaGeral = False

        Try
            ' Exits with False and no message when no logged user can be stored.
            If Not UsuarioArmazenaLogado() Then
                TelaVisualizaMesaGeral = False
                Exit Function
            End If

            ' Comparison is case-insensitive: "mesa" or "Mesa" selects the table view; any other
            ' text, including "", selects the card view.
            If UCase(TelaFRM) = "MESA" Then
                TelaAcesso = "VISUALIZA MESAS GERAL"
            Else
                TelaAcesso = "VISUALIZA CARTOES GERAL"
            End If

            ' With Password set, a successful password prompt is followed by switching the logged
            ' user; failure of either step returns False before any access check.
            If Password Then
                If Not TelaPassword(False, TelaAcesso, "Visualizar", True) Then
                    TelaVisualizaMesaGeral = False
                    Exit Function
                Else
                    If Not UsuarioTrocaLogado() Then
                        TelaVisualizaMesaGeral = False
                        Exit Function
                    End If
                End If
            End If

            ' On denial the previous user is restored and the function leaves with its initial
            ' False.
            If Not ComCLS.ChecaDireitoAcesso(TelaAcesso, ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                VoltaUsuarioLogado()
                Exit Function
            End If

            FRM_Mesa_Geral = New FRM_Visualiza_Mesa_Geral
            FRM_Mesa_Geral.arzFRM = TelaFRM

            FRM_Mesa_Geral.ShowDialog()

            ' The logged user is restored after the dialog; if that fails the result is False even
            ' though the dialog was shown.
            If Not VoltaUsuarioLogado() Then
                TelaVisualizaMesaGeral = False
                Exit Function
            End If

            TelaVisualizaMesaGeral = True
        Catch ex As Exception
            ' Errors are both displayed and recorded through the shared error routines.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Public Sub LimpaTxtCardapio()
        Try
            ArmazenaCodigoCardapio = ""
        Catch ex As Exception
        End Try
    End Sub

    Public Function TelaRelatorioAnaliseProduto() As Boolean
        Dim FRM_Relatorio_Analise_Produto As FRM_Relatorio_Analise_Produto_2

        TelaRelatorioAnaliseProduto = False

        Try
            ' TrocaLojaPadrao runs before and again after the report dialog; failure of either
            ' call returns False.
            If Not TrocaLojaPadrao() Then
                TelaRelatorioAnaliseProduto = False
                Exit Function
            End If

            FRM_Relatorio_Analise_Produto = New FRM_Relatorio_Analise_Produto_2
            FRM_Relatorio_Analise_Produto.ShowDialog()

            If Not TrocaLojaPadrao() Then
                TelaRelatorioAnaliseProduto = False
                Exit Function
            End If

            TelaRelatorioAnaliseProduto = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Public Function ValidaDiaMovimentoECF(ByVal Conn As String, ByVal NomePC As String, ByVal dtMovimento As String) As Boolean
        Dim Conexao As SqlConnection
        Dim CMD As SqlCommand
        Dim Select_SQL As String
        Dim LeitorDados As SqlDataReader
        Dim Contador As Integer
        Dim Menssagem As String

        ValidaDiaMovimentoECF = False

        Try
            Conexao = New SqlConnection(Conn)

            ' Lists registers on other machines whose ECF movement date is earlier than
            ' dtMovimento; both values are built into the SQL text through crtData and crtTexto.
            Select_SQL = "SELECT * FROM [ECFs em Uso] WHERE [Data Movimento ECF] < " & crtData(dtMovimento) & " AND [Nome Caixa] <> " & crtTexto(NomePC)
            CMD = New SqlCommand(Select_SQL, Conexao)

            Conexao.Open()

            LeitorDados = CMD.ExecuteReader()
            Contador = 0

            ' Rows with a null name or null date are skipped and not counted.
            While LeitorDados.Read()
                If Not IsDBNull(LeitorDados.Item("Nome Caixa")) And _
                   Not IsDBNull(LeitorDados.Item("Data Movimento ECF")) Then

                    Contador += 1
                    ' Each counted row adds a "name - date" line to the message text.
                    Menssagem += LeitorDados.Item("Nome Caixa")
                    Menssagem += (" - " & LeitorDados.Item("Data Movimento ECF")) & vbCr
                End If
            End While

            ' One earlier register gives the singular warning, two or more the plural one, and
            ' only zero rows returns True; e.g. two other registers still on an earlier day give
            ' the plural warning and False.
            If Contador = 1 Then
                MsgBox("O seguinte caixa está aberto com data de movimento do ECF anterior a este: " & vbCr & vbCr & _
                        Menssagem & vbCr & "Efetue a redução Z do mesmo, para que este possa ser aberto !", vbExclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            ElseIf Contador > 1 Then
                MsgBox("Os seguintes caixas estão abertos com data de movimento do ECF anteriores a este: " & vbCr & vbCr & _
                        Menssagem & vbCr & "Efetue a redução Z dos mesmos, para que este possa ser aberto !", vbExclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Else
                ValidaDiaMovimentoECF = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing runs in Finally and swallows its own error, including when the connection
            ' was never created.
            Try : Conexao.Close() : Catch ex As Exception : End Try
        End Try
    End Function


    Public Function TelaNotaFiscalNumero(Optional ByVal desbloquearCampos As Boolean = False, Optional ByVal modoBackground As Boolean = False) As Boolean
        Dim FRM_NF_Identificacao As FRM_Nota_Fiscal_Identificacao

        TelaNotaFiscalNumero = False

        Try
            'Monta o objeto da tela de identificação
            FRM_NF_Identificacao = New FRM_Nota_Fiscal_Identificacao

            ' Unlocking makes number, series and subseries editable and turns on the existing-BNF
            ' check; otherwise all three stay read-only with the check off.
            If desbloquearCampos Then
                FRM_NF_Identificacao.txtNumeroBNF.ReadOnly = False
                FRM_NF_Identificacao.txtSerie.ReadOnly = False
                FRM_NF_Identificacao.txtSubserie.ReadOnly = False
                FRM_NF_Identificacao.VerificarBnfExistente = True
            Else
                FRM_NF_Identificacao.txtNumeroBNF.ReadOnly = True
                FRM_NF_Identificacao.txtSerie.ReadOnly = True
                FRM_NF_Identificacao.txtSubserie.ReadOnly = True
                FRM_NF_Identificacao.VerificarBnfExistente = False
            End If
            'Mostra a tela para o usuário
            FRM_NF_Identificacao.ShowDialog()

            ' The outcome is read from ComCLS.NumeroBNF after the dialog: any non-empty number
            ' gives True.
            If ComCLS.NumeroBNF <> "" Then
                TelaNotaFiscalNumero = True
            Else
                TelaNotaFiscalNumero = False
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
    End Function

    Public Function TelaChecaECF(Optional ByVal Com_CNFM As Boolean = True, Optional ModoBackGround As Boolean = False) As Boolean
        Dim FrmChecaECF As Frm_Checagem_ECF

        TelaChecaECF = False

        Try
            FrmChecaECF = New Frm_Checagem_ECF
            FrmChecaECF.Com_CNFM = Com_CNFM
            ' DoEvents lets pending UI messages be processed after the check starts; the result is
            ' already True before the optional 2-second pause.
            FrmChecaECF.IniciaChecagem(ModoBackGround)
            System.Windows.Forms.Application.DoEvents()

            TelaChecaECF = True

            If Com_CNFM Then
                Threading.Thread.Sleep(2000)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
    End Function

    Public Sub CarregaTipoMidia(ByVal Objeto)
        Dim Automatica As ArrayList
        Dim ds As DataSet
        Dim Contador As Integer

        Try
            ds = New DataSet
            ' Loads only media types whose Midia is neither empty nor null.
            ds = ComCLS.RetornaDataSet _
            (ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT * FROM [Tipo Midia] WHERE [Midia] <> '' AND [Midia] IS NOT NULL", ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            Contador = 0
            Automatica = New ArrayList

            With Automatica
                ' A leading blank entry comes first, followed by each non-null Midia in row order;
                ' e.g. rows "A" and "B" give "", "A", "B".
                .Add("")

                For Contador = 0 To ds.Tables(0).Rows.Count - 1
                    If Not IsDBNull(ds.Tables(0).Rows(Contador).Item("Midia")) Then
                        .Add((ds.Tables(0).Rows(Contador).Item("Midia")))
                    End If
                Next Contador
            End With

            ' Objeto is late-bound, so any control exposing DataSource can receive the list.
            Objeto.DataSource = Automatica

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Public Function TelaAtualizaTaxaEntrega() As Boolean
        Dim FRM_Atualizacao_Taxas As FRM_Atualizacao_Taxa_Entrega

        TelaAtualizaTaxaEntrega = False

        Try
            FRM_Atualizacao_Taxas = New FRM_Atualizacao_Taxa_Entrega
            FRM_Atualizacao_Taxas.ShowDialog()

            TelaAtualizaTaxaEntrega = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Public Function PagamentoTEFNFCe(ByVal TipoOperacaoTEF As String, ByVal ValorCartao As String, ByVal ValorTotal As String) As ClassesMisterChefNet.ResultadoTransacaoTEF

        Dim Operacao As String = TipoOperacaoTEF

        Dim Bandeira As String = ""

        ' The card brand comes from the first CartoesCredito entry, or stays "" when the list is
        ' empty.
        If CartoesCredito.Count > 0 Then
            Bandeira = CartoesCredito(0).Credito
        End If

        ' "CARTAO" becomes the brand; any other operation text is sent as "CHEQUE", e.g.
        ' "DINHEIRO" becomes "CHEQUE".
        If Operacao = "CARTAO" Then Operacao = Bandeira Else Operacao = "CHEQUE"

        Dim cTEF As New ClassesMisterChefNet.TransacaoTEF

        ' In NFC-e mode the coupon number is the current note number plus one, e.g. 150 gives 151;
        ' if the query returns nothing the number keeps its default.
        If ClassesMisterChefNet.Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.NFCe Then

            Dim Sql As String = "SELECT NumeroNotaAtual_NFCe FROM NFe"

            If ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, Sql, False, False, "NumeroNotaAtual_NFCe") Then

                cTEF.NumeroCupom = Convert.ToInt32(ComCLS.Retorno1) + 1

            End If

        Else

            ' Outside NFC-e mode the number comes from the SAT status query: six characters
            ' starting at zero-based index 31 of the last issued CF-e, converted and incremented
            ' by one.
            Dim RetornoConsulta As ElroTor.RetornoConsultaStatusOperacional
            Dim Sat As New ElroTor.MenuSat.MenuSat(ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat)
            Sat.ConsultarStatusOperacional(RetornoConsulta)

            cTEF.NumeroCupom = C_numCampo(RetornoConsulta.UltimoCfeEmitido.Substring(31, 6)) + 1

        End If

        cTEF.Operacao = Operacao
        ' Card and total amounts arrive as strings and are converted with C_dblCampo.
        cTEF.ValorOperacao = C_dblCampo(ValorCartao)
        cTEF.ValorConta = C_dblCampo(ValorTotal)

        ' The TEF implementation comes from the factory; this function has no Try, so errors here
        ' or in the SAT query reach the caller.
        Dim MeuTEF As ClassesMisterChefNet.ITEFCommunicator = ClassesMisterChefNet.TEFFactory.GetInstance()

        Return MeuTEF.EfetuarPagamento(cTEF)

    End Function



End Module
