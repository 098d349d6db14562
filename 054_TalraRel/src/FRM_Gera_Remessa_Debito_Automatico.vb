' Lists pending automatic-debit charges (ControleRemessaDebitoAutomatico rows not yet marked
' RemessaGerada) in a grid and turns them into a remittance file for a chosen financial account.
' The constructor sets the default destination folder and loads the grid. Picking an account fills
' _contaFinanceira and the bank text boxes, and then CarregaSugestaoNSA derives the next file
' sequence number and the file name from them, so an account must be chosen before generating.
' Generation builds one RegistroE per grid row and asks the user about rows outside the due-date
' windows. It then builds a RegistroA header from the account and text boxes and passes only the
' in-window rows to ProcessadorDebitoAutomatico. Deleting rows calls a stored procedure, and for
' cancellations it also resets the linked receipt flag.
Imports TalraRel.DebitoAutomatico.Classes
Imports ClassesMisterChefNet
Imports System.IO
Imports System.Text
Imports TalraRel.DebitoAutomatico.Classes.Auxiliar
Imports Util
Imports DevExpress.Utils

Public Class FRM_Gera_Remessa_Debito_Automatico

#Region "Constantes"

    ''' <summary>
    ''' Default destination folder, shown at startup. EscolheCaminhoDestinoArquivoRemessa creates it
    ''' if needed, and Parametrizacoes writes it back to the text box whenever the folder dialog is
    ''' cancelled.
    ''' </summary>
    Private Const pathDiretorioDestinoRemessa As String = "C:\Ms\Misterchefnet\Retaguarda\Remessa"

#End Region

#Region "Variaveis"

    ''' <summary>
    ''' Set only by CarregaSugestaoNSA and combined with the destination folder when the file is
    ''' written. It stays Nothing until an account has been picked.
    ''' </summary>
    Private _nomeArquivoRemessa As String
    ''' <summary>
    ''' Rebuilt on every account selection. The generation step reads its bank name, corporate name,
    ''' e-mail and account code to fill the file header.
    ''' </summary>
    Private _contaFinanceira As ContaFinanceira
    Private dsContaFinanceira As System.Data.DataSet

#End Region

#Region "Construtor"

    ''' <summary>
    ''' InitializeComponent must run first because both following calls write to controls created
    ''' there.
    ''' </summary>
    Public Sub New()

        'Inicializar componentes visuais.
        InitializeComponent()

        'Aplica parametrizações default.
        Parametrizacoes()

        'Carrega grid de faturas
        CarregaGridFaturaRemessa()

    End Sub

#End Region

#Region "Métodos Privados"

    ''' <summary>
    ''' Chama tela de Geração de Fatura de Royalty
    ''' </summary>
    Private Sub AbrirTelaGeraFaturaRoyalty()

        ' After the royalty invoice screen closes, the grid is reloaded on the next line so it
        ' shows the current pending rows.
        FuncoesDados.TelaFinanceiroGeraFaturaRoyalty(False, ClassesMisterChefNet.Configuracoes.Config.TemWEB)
        CarregaGridFaturaRemessa()
    End Sub

    ''' <summary>
    ''' Metodo que Abre Tela de Seletora para escolha das contas financeiras
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AbrirTelaSeletorContaFinanceira()

        ' The picker's choices are read afterwards from the ComCLS.Retorno fields, which must be
        ' read right after this call returns.
        FuncoesDados.TelaEscolheItem("Conta Financeira", txtNomeBanco, "", True, "", "")

        ' A new object replaces the previous account on every call, even when the picker yields a
        ' code of 0. In that case only CodigoConta is set and the text boxes are left as they
        ' were.
        _contaFinanceira = New ContaFinanceira()
        _contaFinanceira.CodigoConta = ComCLS.C_intCampo(ComCLS.Retorno8)

        If _contaFinanceira.CodigoConta > 0 Then
            txtCodigoBanco.Text = ComCLS.Retorno2
            txtNomeBanco.Text = ComCLS.Retorno3
            txtCodigoConvenio.Text = ComCLS.Retorno6
            txtDigitoConvenio.Text = ComCLS.Retorno7
            _contaFinanceira.NomeConta = ComCLS.Retorno3
            _contaFinanceira.CodigoBanco = ComCLS.Retorno2
            _contaFinanceira.CodigoConvenio = ComCLS.Retorno6
            _contaFinanceira.DigitoConvenio = ComCLS.Retorno7
            _contaFinanceira.ContaCorrente = ComCLS.Retorno4
            _contaFinanceira.DigitoVerificadorContaCorrente = ComCLS.Retorno5

            ' This second query loads what the picker does not return: the agency, favoured party,
            ' CPF/CNPJ, debit flag, limit and the bank description from BancosBacen. It also takes
            ' the e-mail and corporate name of the first store flagged Central.
            Dim sbQuery As New System.Text.StringBuilder()

            sbQuery.AppendLine("SELECT Agencia, ISNULL(cf.DigitoVerificadorAgencia, '') AS DigitoVerificadorAgencia, cf.NomeFavorecido, cf.CpfCnpj, cf.DebitoAutomatico, cf.Limite, b.Descricao as NomeBanco,")
            sbQuery.AppendLine("(SELECT TOP 1 [E-mail] FROM [Lojas] WHERE [Central] = 1) As EmailCentral, ")
            sbQuery.AppendLine("(SELECT TOP 1 [Razão Social] FROM [Lojas] WHERE [Central] = 1) As RazaoSocialCentral FROM [Contas Financeiras] cf INNER JOIN BancosBacen b ON cf.Codigobanco = b.Codigo")
            ' The account code and default store are embedded as quoted literals and filter the
            ' account to the configured store.
            sbQuery.AppendFormat(" WHERE cf.[Código Conta] = '{0}' AND cf.[Loja] = '{1}'", _contaFinanceira.CodigoConta, Formata_Numerico_Dados(ComCLS.ConfigLojaPadrao))

            Dim dt As System.Data.DataTable = ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sbQuery.ToString, True)

            ' When no row comes back, for example because the INNER JOIN finds no BancosBacen
            ' code, NomeBanco stays empty. The generation step then throws "Nome do banco ...
            ' branco".
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                _contaFinanceira.Agencia = dt.Rows(0)("Agencia").ToString()
                _contaFinanceira.DigitoVerificadorAgencia = dt.Rows(0)("DigitoVerificadorAgencia").ToString()
                _contaFinanceira.NomeFavorecido = dt.Rows(0)("NomeFavorecido").ToString()
                _contaFinanceira.CpfCnpj = dt.Rows(0)("CpfCnpj").ToString()
                _contaFinanceira.DebitoAutomatico = C_boolCampo(dt.Rows(0)("DebitoAutomatico").ToString())
                _contaFinanceira.Limite = C_decCampo(dt.Rows(0)("Limite").ToString())
                _contaFinanceira.EmailCentral = dt.Rows(0)("EmailCentral").ToString()
                _contaFinanceira.RazaoSocialCentral = dt.Rows(0)("RazaoSocialCentral").ToString()
                _contaFinanceira.NomeBanco = dt.Rows(0)("NomeBanco").ToString()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Abre janela de dialogo para escolha do caminho de destido de arquivo de remessa de debitos
    ''' automaticos.
    ''' </summary>
    Private Sub EscolheCaminhoDestinoArquivoRemessa()

        ' The folder is created first so the dialog can open with it preselected.
        If Not System.IO.Directory.Exists(pathDiretorioDestinoRemessa) Then
            System.IO.Directory.CreateDirectory(pathDiretorioDestinoRemessa)
        End If

        Dim caminhoArquivoRemessa As String = ""

        Dim fbd As New FolderBrowserDialog()
        fbd.Description = "Selecione o diretório onde deseja que o arquivo de remessa seja armazenado"
        fbd.RootFolder = Environment.SpecialFolder.Desktop
        fbd.SelectedPath = pathDiretorioDestinoRemessa

        ' On Cancel the path stays empty and the text box is cleared. btnProcurar_Click then
        ' restores the default folder.
        If fbd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            caminhoArquivoRemessa = fbd.SelectedPath
        End If

        txtDiretorioDestinoRemessa.Text = caminhoArquivoRemessa
    End Sub

    ''' <summary>
    ''' Método que carrega as Informações das Faturas a serem geradas 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CarregaGridFaturaRemessa()

        ' Builds the pending-charge list with store data. The SQL CASE turns the TipoTaxa code
        ' into a label, and other code tests that label for the substring "Cancelamento" to tell
        ' cancellations from debits. Code 3 gives 'Cancelamento Franquia' and is treated as a
        ' cancellation. Any code other than 1, 2 or 3 falls into 'Cancelamento Propaganda'.
        Dim sbQuery As New System.Text.StringBuilder()

        sbQuery.Append("SELECT ")
        sbQuery.AppendLine("C.ID, ")
        sbQuery.AppendLine("C.CodigoLoja, ")
        sbQuery.AppendLine("L.[Nome Loja] NomeLoja, ")
        sbQuery.AppendLine("L.[Razão Social] RazaoLoja, ")
        sbQuery.AppendLine("L.[E-mail] As EmailLoja, ")
        sbQuery.AppendLine("L.[ReceberEmail] As ReceberEmail, ")
        sbQuery.AppendLine("L.[Estado] UF, ")
        sbQuery.AppendLine("c.[TipoTaxa] As CodigoTaxa, ")
        sbQuery.AppendLine("CAST(C.ValorBruto AS MONEY) ValorBruto, ")
        sbQuery.AppendLine("CAST(C.ValorTaxa AS MONEY) ValorTaxa, ")
        sbQuery.AppendLine("CASE C.TipoTaxa ")
        sbQuery.AppendLine("WHEN 1 THEN 'Franquia' ")
        sbQuery.AppendLine("WHEN 2 THEN 'Propaganda' ")
        sbQuery.AppendLine("WHEN 3 THEN 'Cancelamento Franquia' ")
        sbQuery.AppendLine("ELSE 'Cancelamento Propaganda' ")
        sbQuery.AppendLine("END TipoTaxa, ")
        ' Style 103 gives dd/mm/yyyy text. DataVencimento is parsed back with Convert.ToDateTime
        ' during generation, so that text must be parseable under the current culture.
        sbQuery.AppendLine("CONVERT(VARCHAR, C.DataInicial, 103) + ' à ' + CONVERT(VARCHAR, C.DataFinal, 103) Periodo, ")
        sbQuery.AppendLine("CONVERT(VARCHAR, C.DataVencimento, 103) DataVencimento, ")
        sbQuery.AppendLine("c.Agencia, ")
        sbQuery.AppendLine("c.ContaCorrente, ")
        sbQuery.AppendLine("c.NumeroDocumento ")
        sbQuery.AppendLine("FROM ")
        sbQuery.AppendLine("ControleRemessaDebitoAutomatico C (NOLOCK) ")
        sbQuery.AppendLine("INNER JOIN [Lojas] L (NOLOCK) ")
        sbQuery.AppendLine("ON C.[CodigoLoja] = L.[Código Loja] ")
        sbQuery.AppendLine("WHERE ")
        ' A NULL RemessaGerada counts as 0, so rows never flagged are listed too.
        sbQuery.AppendLine("ISNULL([RemessaGerada],0) = 0 ")
        sbQuery.AppendLine("ORDER BY ")
        sbQuery.AppendLine("L.UF, ")
        sbQuery.AppendLine("C.CodigoLoja ")

        Dim ds As System.Data.DataSet = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sbQuery.ToString(), ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

        ' When the query returns Nothing, the grid keeps its previous data source.
        If Not IsNothing(ds) Then
            gridFaturas.DataSource = ds.Tables(0)
        End If

    End Sub

    ''' <summary>
    ''' Aplica o diretório padrão de destino do arquivo de remessa.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Parametrizacoes()

        ' Also used as the fallback after a cancelled folder dialog.
        txtDiretorioDestinoRemessa.Text = pathDiretorioDestinoRemessa

    End Sub

    Private Sub PreencheInformacoesBanco()

    End Sub

    ''' <summary>
    ''' Carrega sugestão para Numero Sequencial de Arquvivo (NSA)
    ''' </summary>
    Private Sub CarregaSugestaoNSA()

        ' The next NSA is the highest one recorded for the same convênio and digit plus one. If
        ' the highest recorded is 41, the suggestion is 42. If none exists, ISNULL gives 0 + 1 =
        ' 1.
        Dim sbQuery As New System.Text.StringBuilder()
        sbQuery.AppendLine("SELECT ISNULL(MAX([NumeroSequencialArquivo]), 0) + 1 AS NSA FROM [ControleRemessaDebitoAutomatico]")
        ' AppendLine on the previous line supplies the line break that separates the table name
        ' from WHERE. Single quotes in the text boxes are doubled before they are embedded.
        sbQuery.AppendFormat("WHERE [CodigoConvenio] = '{0}' AND [DigitoConvenio] = '{1}'", txtCodigoConvenio.Text.Replace("'", "''"), txtDigitoConvenio.Text.Replace("'", "''"))

        Dim dt As DataTable = Nothing
        dt = ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sbQuery.ToString, True)

        ' If the query yields no table or no row, the sequence falls back to "1".
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            txtNSA.Text = dt.Rows(0)(0).ToString
        Else
            txtNSA.Text = "1"
        End If

        'Atualiza nome do arquivo de remessa.
        _nomeArquivoRemessa = String.Format("RemessaDebitoAutomatico{0}-{1}.rem", DateTime.Today.ToString("yyyyMMdd"), txtNSA.Text)

    End Sub

    ''' <summary>
    ''' Executa validações dos registros de remessa antes da geração do arquivo.
    ''' </summary>
    ''' <param name="registros">Coleção de registros da remessa.</param>
    ''' <returns>TRUE caso as validações sejam ok, FALSE caso o usuário não prossiga na remessa.</returns>
    Private Function ValidarRegistrosDeRemessa(ByVal registros As List(Of RegistroE)) As Boolean

        ' Runs two passes: debits due in under five business days, then cancellations due in under
        ' two. Each non-empty pass lists its records and asks Yes/No with No as the default.
        ' Answering No returns False at once. The flagged records are not removed here; generation
        ' filters them separately with the matching "Acima" methods.
        Dim debitosAbaixoDeCincoDiasUteis As List(Of RegistroE)
        Dim cancelamentosAbaixoDeDoisDiasUteis As List(Of RegistroE)

        'Validações dos registros de débito.
        Dim processadorDebitoAutomatico As New ProcessadorDebitoAutomatico()
        debitosAbaixoDeCincoDiasUteis = New List(Of RegistroE)()
        debitosAbaixoDeCincoDiasUteis.AddRange(processadorDebitoAutomatico.GetDebitosAbaixoDeCincoDiasUteis(registros))

        If debitosAbaixoDeCincoDiasUteis.Count > 0 Then

            Dim msgValidacao As String = "Existem " & debitosAbaixoDeCincoDiasUteis.Count & " registros de débito fora do intervalo de vencimento de 5 dias úteis." & System.Environment.NewLine

            For Each debito As RegistroE In debitosAbaixoDeCincoDiasUteis
                ' The "##.00" format makes the integer digits optional. A value of 1234.5 shows as
                ' 1234.50, and 0.5 shows as .50.
                msgValidacao &= String.Format("Data Vencimento: {0} - Loja: {1} - Nº Documento: {2} - Valor: R${3:##.00}{4}", DesformatarData(debito.DataVencimento).ToShortDateString(), debito.CodigoLoja, debito.UsoDaEmpresa, debito.ValorDebito, System.Environment.NewLine)
            Next

            msgValidacao &= "Esses registros não serão gerados, deseja continuar assim mesmo?"

            If MessageBox.Show(Me, msgValidacao, "Remessa de Débito Automático", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Return False
            End If
        End If

        'Validações dos registros de cancelamento.
        cancelamentosAbaixoDeDoisDiasUteis = New List(Of RegistroE)()
        cancelamentosAbaixoDeDoisDiasUteis.AddRange(processadorDebitoAutomatico.GetCancelamentosDebitosAbaixoDeDoisDiasUteis(registros))

        If cancelamentosAbaixoDeDoisDiasUteis.Count > 0 Then

            Dim msgValidacao As String = "Existem " & cancelamentosAbaixoDeDoisDiasUteis.Count & " registros de Cancelamento fora do intervalo de vencimento de 2 dias úteis." & System.Environment.NewLine

            For Each debito As RegistroE In cancelamentosAbaixoDeDoisDiasUteis
                msgValidacao &= String.Format("Data Vencimento: {0} - Loja: {1} - Nº Documento: {2} - Valor: R${3:##.00}{4}", DesformatarData(debito.DataVencimento), debito.CodigoLoja, debito.UsoDaEmpresa, debito.ValorDebito, System.Environment.NewLine)
            Next

            msgValidacao &= "Esses registros não serão gerados, deseja continuar assim mesmo?"

            If MessageBox.Show(Me, msgValidacao, "Remessa de Débito Automático", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Deleta fatura para que a mesma seja gerada no próximo arquivo de remessa
    ''' </summary>
    ''' <param name="ID"></param>
    ''' <param name="Loja"></param>
    ''' <remarks></remarks>
    Public Sub DeletaFaturaParaGerarNovamente(ByVal ID As Integer, ByVal Loja As String)

        ' Calls the DeletaFaturaRoyalty procedure with the current date twice, a filter text and
        ' the ID. With ID 15 and Loja "3" the arguments end with the filter "[CODIGOLOJA] IN (3)"
        ' and 15. An ID of 0 or less is sent as NULL.
        Dim Str As String

        Str = "DeletaFaturaRoyalty {0}, {1}, {2}, {3} "
        Str = String.Format(Str, _
            FuncoesDados.Formata_Data_Dados_ST(System.DateTime.Now, "-", False), _
            FuncoesDados.Formata_Data_Dados_ST(System.DateTime.Now, "-", False), _
            FuncoesDados.Formata_Texto_Dados("[CODIGOLOJA] IN (" & Loja & ")"), _
            IIf(ID > 0, ID.ToString, "NULL"))

        ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Str, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True, False)

    End Sub

    Public Sub AlteraCalendarioRecebimento(ByVal numeroDocumento As Integer)

        ' Clears DebitoAutomaticoCancelado on every receipt linked to the document number.
        ' ExcluirFatura calls this only for deleted cancellation rows.
        Dim Str As String = String.Format("UPDATE [Recebimentos] SET [DebitoAutomaticoCancelado] = 0 WHERE [NumeroDocumentoDebitoAutomatico] = {0}", numeroDocumento)

        ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Str, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True, False)

    End Sub

    ''' <summary>
    ''' Procedure de Exclusão
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluirFatura()

        Dim ID As Integer
        Dim rowhandle As Integer
        Dim CodLoja As Integer
        Dim rowIndexSelectedRow As Integer()
        Dim numeroDocumento As Integer

        ' Acts on every selected row, not only the focused one.
        rowIndexSelectedRow = gvFaturas.GetSelectedRows()

        For Each rowhandle In rowIndexSelectedRow
            ' Negative handles, such as grid group rows, carry no record and are skipped.
            If rowhandle >= 0 Then

                ID = gvFaturas.GetRowCellValue(rowhandle, "ID")
                ' The integer store code is passed to the String parameter and lands inside the
                ' procedure's IN (...) filter.
                CodLoja = gvFaturas.GetRowCellValue(rowhandle, "CodigoLoja")
                DeletaFaturaParaGerarNovamente(ID, CodLoja)

                'Identifica tipo de taxa a ser excluída.
                If gvFaturas.GetRowCellValue(rowhandle, "TipoTaxa").ToString().Contains("Cancelamento") Then
                    numeroDocumento = gvFaturas.GetRowCellValue(rowhandle, "NumeroDocumento")
                    AlteraCalendarioRecebimento(numeroDocumento)
                End If
            End If
        Next

    End Sub

#End Region

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

    Private Sub btnMenuGeraFaturaRoyalty_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGeraFaturaRoyalty.ItemClick
        AbrirTelaGeraFaturaRoyalty()
    End Sub

    Private Sub btnProcurar_Click(sender As Object, e As EventArgs) Handles btnProcurar.Click

        EscolheCaminhoDestinoArquivoRemessa()

        ' A cancelled dialog leaves the box empty, so the default folder is put back.
        If String.IsNullOrWhiteSpace(txtDiretorioDestinoRemessa.Text) Then
            Parametrizacoes()
        End If

    End Sub

    Private Sub txtNomeBanco_Click(sender As Object, e As EventArgs) Handles txtNomeBanco.Click
        ' Clicking the bank name box runs the same account search as the menu button.
        btnMenuPesquisarContaFinanceira_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub btnMenuPesquisarContaFinanceira_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuPesquisarContaFinanceira.ItemClick

        AbrirTelaSeletorContaFinanceira()

        ' Must follow the selection because the NSA query reads the convênio text boxes that the
        ' selection fills.
        CarregaSugestaoNSA()

    End Sub

    Private Sub btnGeraArquivo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGeraArquivo.ItemClick

        Try

            If gvFaturas.RowCount = 0 Then
                MessageBox.Show(Me, "Não há faturas para geração do arquivo de remessa!", "Remessa de Débito Automático", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtNSA.Focus()
                Return
            End If

            ' Looks up the configured store and reads its Central column. If the store is missing,
            ' only a warning appears and execution continues to the Central check, which reads
            ' ComCLS.Retorno1.
            If Not ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Lojas_Seleciona_Registro " & crtNumero(ConfigLoja), ClassesMisterChefNet.Configuracoes.Config.TemWEB, False, "Central") Then
                MsgBox("A loja selecionada não foi encontrada no cadastro, verifique se o mesmo foi efetuado !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If

            Dim Central As Boolean = C_dblBoolean(ComCLS.Retorno1)

            If Not Central Then
                MessageBox.Show(Me, "A Loja selecionada não é uma central. Apenas central é permitido na geração do arquivo de remessa.", "Remessa de Débito Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNSA.Focus()
                Return
            End If

            ' The NSA is only filled by CarregaSugestaoNSA, so an empty value means no account was
            ' picked yet.
            If String.IsNullOrEmpty(txtNSA.Text.Trim()) Then
                MessageBox.Show(Me, "O Número Sequencial do Arquivo não está preenchido. Por favor, escolha uma conta para a geração do Arquivo de Remessa.", "Remessa de Débito Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNSA.Focus()
                Return
            End If

            If String.IsNullOrEmpty(txtNomeBanco.Text.Trim()) Then
                MessageBox.Show(Me, "Campo Banco não foi preenchido. Por favor, escolha uma conta para a geração do Arquivo de Remessa.", "Remessa de Débito Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNomeBanco.Focus()
                Return
            End If

            'VERIFICA QUAL É A FORMA DE PAGAMENTO
            Dim sbQuery As String = String.Format("SELECT [Nome Forma Pagamento] FROM [Formas de Pagamento] WHERE [Nome Forma Pagamento] = 'DEBITO AUTOMATICO' AND [Loja] = {0}", crtNumero(ConfigLoja))
            Dim dtFormaPag As System.Data.DataTable = ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sbQuery, True)

            If Not dtFormaPag Is Nothing AndAlso dtFormaPag.Rows.Count = 0 Then
                MessageBox.Show(Me, "Forma de Pagamento DEBITO AUTOMATICO não está cadastrada." & vbNewLine & _
                                "Realize o cadastro e tente novamente.", "Remessa de Débito Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Dim registrosRemessa As New List(Of RegistroE)()
            ' Every row of the grid's table is used, whatever the row selection or grid filter.
            Dim dtFaturas As System.Data.DataTable = gridFaturas.DataSource
            If dtFaturas.Rows.Count = 0 Then
                MessageBox.Show(Me, "Nenhum registro encontrado para gerar o arquivo de remessa.", "Remessa de Débito Automático", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNomeBanco.Focus()
                Return
            End If

            Dim gravou As Boolean = False
            Dim msgretorno As String = ""
            ' The lambda reports back through the captured gravou and msgretorno, which are read
            ' after InvokeAsync returns.
            Dim threadRemessa As New AsyncManager
            threadRemessa.InvokeAsync(Sub()

                                          For Each fat As DataRow In dtFaturas.Rows
                                              Dim registro As New RegistroE()
                                              ' GetTextoTamanhoCorreto fixes the field widths.
                                              ' Store 12 becomes "L12" sized to 25. Agency and
                                              ' account number lose their dashes and are sized to
                                              ' 4 and 14.
                                              registro.IdentificacaoClienteNaEmpresa = GetTextoTamanhoCorreto("L" & fat("CodigoLoja"), 25)
                                              registro.AgenciaParaDebito = GetTextoTamanhoCorreto(fat("Agencia").ToString().Replace("-", ""), 4)
                                              registro.IdentificacaoClienteNoBanco = GetTextoTamanhoCorreto(fat("ContaCorrente").ToString().Replace("-", ""), 14)
                                              ' The dd/mm/yyyy text from the grid is converted to
                                              ' yyyyMMdd for the record.
                                              registro.DataVencimento = Convert.ToDateTime(fat("DataVencimento")).ToString("yyyyMMdd")
                                              registro.ValorDebito = C_decCampo(fat("ValorTaxa"))
                                              registro.CodigoMoeda = "03"
                                              ' Cancellations carry the original NumeroDocumento,
                                              ' and debits carry the control row Id sized to 60.
                                              ' On the next line, a 'Cancelamento Franquia' row
                                              ' gets movement code 1 and a 'Franquia' row gets 0.
                                              registro.UsoDaEmpresa = IIf(fat("TipoTaxa").ToString().Contains("Cancelamento"), fat("NumeroDocumento"), GetTextoTamanhoCorreto(fat("Id").ToString(), 60))
                                              registro.CodigoMovimento = IIf(fat("TipoTaxa").ToString().Contains("Cancelamento"), 1, 0)
                                              registro.NomeFranqueado = CStr(fat("RazaoLoja"))
                                              registro.Periodo = fat("Periodo")
                                              registro.CodigoTaxa = fat("CodigoTaxa")
                                              registro.IdControleRemessa = fat("Id")
                                              registro.CodigoLoja = fat("CodigoLoja")
                                              registro.NomeLoja = fat("NomeLoja")
                                              registro.EmailLoja = fat("EmailLoja")
                                              registro.ReceberEmail = Convert.ToBoolean(fat("ReceberEmail"))
                                              registrosRemessa.Add(registro)
                                          Next

                                          'Valida os registros de remessa, exibindo avisos para o usuário, caso exista problemas com alguns registros.
                                          If Not ValidarRegistrosDeRemessa(registrosRemessa) Then
                                              Return
                                          End If

                                          ' An empty bank name, such as when the account's detail
                                          ' query found no row, stops generation with an
                                          ' exception.
                                          If String.IsNullOrEmpty(_contaFinanceira.NomeBanco) Then
                                              Throw New Exception("Nome do banco na conta financeira está branco, verifique.")
                                          End If

                                          'Preenche objeto de remessa.
                                          Dim registroInicio As New RegistroA()
                                          ' Header widths are bank code 3, bank name 20, company
                                          ' name 20, and convênio plus digit 20. The convênio and
                                          ' its digit are also kept separately.
                                          registroInicio.CodigoBanco = GetTextoTamanhoCorreto(txtCodigoBanco.Text, 3)
                                          registroInicio.NomeBanco = GetTextoTamanhoCorreto(_contaFinanceira.NomeBanco, 20)
                                          registroInicio.NumeroSequencialArquivo = txtNSA.Text
                                          registroInicio.NomeEmpresa = GetTextoTamanhoCorreto(_contaFinanceira.RazaoSocialCentral, 20)
                                          registroInicio.CodigoConvenio = GetTextoTamanhoCorreto(txtCodigoConvenio.Text & txtDigitoConvenio.Text, 20)
                                          registroInicio.CodigoRemessa = 1
                                          registroInicio.EmailCentral = _contaFinanceira.EmailCentral
                                          registroInicio.CodigoConvenioSemDigito = txtCodigoConvenio.Text
                                          registroInicio.DigitoCodigoConvenio = txtDigitoConvenio.Text
                                          registroInicio.CodigoConta = _contaFinanceira.CodigoConta

                                          'Processador de debito automático
                                          Dim processador As New ProcessadorDebitoAutomatico()

                                          Dim lstRegistroDebito As New List(Of RegistroE)()
                                          ' Only in-window records are written, with debits first
                                          ' and then cancellations. Records flagged during
                                          ' validation are left out.
                                          Dim lstVencimentosCorretos As List(Of RegistroE) = processador.GetDebitosAcimaDeCincoDiasUteis(registrosRemessa)
                                          Dim lstCancelamentosCorretos As List(Of RegistroE) = processador.GetCancelamentosDebitosAcimaDeDoisDiasUteis(registrosRemessa)

                                          lstRegistroDebito.AddRange(lstVencimentosCorretos)
                                          lstRegistroDebito.AddRange(lstCancelamentosCorretos)

                                          ' With no in-window records no file is written, and
                                          ' gravou stays False.
                                          If lstRegistroDebito.Count > 0 Then
                                              ' The target path is the chosen folder plus the name
                                              ' built by CarregaSugestaoNSA. Any text returned by
                                              ' the processor is appended to the success message.
                                              msgretorno = processador.ProcessarDebitoAutomatico(registroInicio, lstRegistroDebito, System.IO.Path.Combine(txtDiretorioDestinoRemessa.Text, _nomeArquivoRemessa))

                                              gravou = True
                                          Else

                                              gravou = False

                                          End If

                                      End Sub, True)

            ' On success the grid is reloaded and the NSA and file name are recomputed for the
            ' next file.
            If (gravou) Then
                Dim msg As String = "Arquivo de Remessa de Débito Automático gerado com sucesso!"

                If Not String.IsNullOrEmpty(msgretorno) Then
                    msg = msg & vbNewLine & msgretorno
                End If

                MessageBox.Show(Me, msg, "Remessa de Débito Automático", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                CarregaGridFaturaRemessa()
                CarregaSugestaoNSA()
            Else
                MessageBox.Show(Me, "Não existem registros de débitos com datas válidas de vencimento. Por favor verifique as datas de Vencimentos!", "Remessa de Débito Automático", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            'Gravar log de erro.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        ' A focused row is required, but ExcluirFatura deletes every selected row after a single
        ' confirmation.
        If gvFaturas.FocusedRowHandle < 0 Then Exit Sub
        If MessageBox.Show("Deseja realmente excluir o(s) registro(s) selecionado(s) ?", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ExcluirFatura()

        ' Reloads so the grid reflects the rows left after the deletion.
        CarregaGridFaturaRemessa()
    End Sub

    Private Sub btnConsultarRemessasGeradas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConsultarRemessasGeradas.ItemClick
        ' Opens the listing of generated remittances as a modal dialog.
        Dim frmConsultaRemessaDebitoAutomatico As New FRM_Consulta_Remessa_Debito_Automatico()
        frmConsultaRemessaDebitoAutomatico.ShowDialog()
    End Sub

End Class
