Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesDraveDex
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Consulta_Pedido_Venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns the backing field as is. btnFim clears it before closing, so a caller reads Nothing
    ''' after the user leaves through that menu item.
    ''' </summary>
    Public ReadOnly Property PedidoSelecionado() As Pedido
        Get
            Return _pedidoSelecionado
        End Get
    End Property

    ''' <summary>
    ''' Only Form_Load reads this value, so it must be set before the form is shown to have any
    ''' effect.
    ''' </summary>
    Public Property OnlyStatus() As StatusPedido
        Get
            Return _onlyStatus
        End Get
        Set(ByVal value As StatusPedido)
            _onlyStatus = value
        End Set
    End Property

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The short-date string is converted back to a DateTime, so both pickers start at today
        ' with no time part.
        txtDataInicio.DateTime = Now.ToShortDateString
        txtDataFim.DateTime = Now.ToShortDateString
        ' Setting the index raises cbTipoBusca_SelectedIndexChanged, which sets up the controls
        ' for an order-number search before any status lock below changes it again.
        cbTipoBusca.SelectedIndex = 0

        If Not IsNothing(OnlyStatus) Then
            ' Each status picks the combo index whose Buscar case filters on it: Aberto goes to 2
            ' (@STATUS = 0), Liberado to 3 (1), Faturado to 4 (2), Cancelado to 5 (9) and Faturar
            ' to 6 (@FATURAR = 1). Disabling the combo and btTodos keeps the user on that status,
            ' since btTodos would reset the index to 0. A status not listed here leaves index 0
            ' and all controls enabled.
            Select Case OnlyStatus
                Case StatusPedido.Aberto
                    cbTipoBusca.SelectedIndex = 2
                    cbTipoBusca.Enabled = False
                    btTodos.Enabled = False

                Case StatusPedido.Liberado
                    cbTipoBusca.SelectedIndex = 3
                    cbTipoBusca.Enabled = False
                    btTodos.Enabled = False

                Case StatusPedido.Faturado
                    cbTipoBusca.SelectedIndex = 4
                    cbTipoBusca.Enabled = False
                    btTodos.Enabled = False

                Case StatusPedido.Cancelado
                    cbTipoBusca.SelectedIndex = 5
                    cbTipoBusca.Enabled = False
                    btTodos.Enabled = False

                Case StatusPedido.Faturar
                    cbTipoBusca.SelectedIndex = 6
                    cbTipoBusca.Enabled = False
                    btTodos.Enabled = False

            End Select
        End If


    End Sub

    ''' <summary>
    ''' Draws the order header as fixed text lines. Every call gets the same currentY variable, so
    ''' any advance EscreverLinhaRelatorio makes carries over to the next line.
    ''' </summary>
    Private Sub Pedido_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        Dim currentY As Integer = 0
        ' Courier New is monospaced, so the padded and dashed lines in the header and footer line
        ' up in columns.
        Dim fontRestricao As New Font("Courier New", 7, FontStyle.Bold)
        Dim font As New Font("Courier New", 8, FontStyle.Regular)

        'Aviso
        EscreverLinhaRelatorio(e.Graph, "NÃO É DOCUMENTO FISCAL - NÃO É VÁLIDO COMO RECIBO E COMO GARANTIA DE MERCADORIA - NÃO COMPROVA PAGAMENTO", fontRestricao, currentY)
        ' An empty string writes a blank spacer line below the notice.
        EscreverLinhaRelatorio(e.Graph, String.Empty, fontRestricao, currentY)
        'Identificação do Estabelecimento Emitente
        Dim font_bold As New Font("Courier New", 8, FontStyle.Bold)
        EscreverLinhaRelatorio(e.Graph, "Identificação do Estabelecimento Emitente", font_bold, currentY)

        'Razão social e CNPJ
        EscreverLinhaRelatorio(e.Graph, "Denominação: " & ClassesDraveDex.Configuracoes.Config.ConfigProprietarioLicenca, font, currentY)
        EscreverLinhaRelatorio(e.Graph, "CNPJ: " & ClassesDraveDex.Configuracoes.Config.ConfigCNPJ, font, currentY)

        'Espaço
        EscreverLinhaRelatorio(e.Graph, String.Empty, font, currentY)

        'Identificação do Destinatário
        EscreverLinhaRelatorio(e.Graph, "Identificação do Destinatário", font_bold, currentY)
        ' Customer and delivery fields come from _pedidoRelatorio; a Nothing report order here
        ' raises an exception when the area is built.
        EscreverLinhaRelatorio(e.Graph, "Nome: " & _pedidoRelatorio.NomeCliente, font, currentY)
        EscreverLinhaRelatorio(e.Graph, "CPNJ/CPF: " & _pedidoRelatorio.DocumentoCliente, font, currentY)

        'Endereço de entrega do Destinatário
        EscreverLinhaRelatorio(e.Graph, "Endereço de Entrega: " & _pedidoRelatorio.Logradouro & " - " & _pedidoRelatorio.Numero & " - " & _pedidoRelatorio.Complemento & " - " & _pedidoRelatorio.Bairro, font, currentY)
        ' ToShortDateString follows the current culture's short date pattern.
        EscreverLinhaRelatorio(e.Graph, "Data de Entrega: " & _pedidoRelatorio.DataEntrega.ToShortDateString, font, currentY)

        'Espaço
        EscreverLinhaRelatorio(e.Graph, String.Empty, font, currentY)

        'Documento Pedido + Nº do Sessao
        font_bold = New Font("Courier New", 8, FontStyle.Bold)
        ' The document number is left-padded with zeros to 13 characters, e.g. IdDAV 4521 prints
        ' as 0000000004521. Longer values print unchanged.
        EscreverLinhaRelatorio(e.Graph, "Nº do Documento: " & _pedidoRelatorio.IdDAV.ToString.PadLeft(13, "0"c), font_bold, currentY)
        ' The fiscal document number is printed as a blank line to be filled in by hand.
        EscreverLinhaRelatorio(e.Graph, "Nº do Documento Fiscal: __________", font_bold, currentY)

        ' A 101-character dashed rule closes the header.
        EscreverLinhaRelatorio(e.Graph, New String("-"c, 101), font_bold, currentY)

    End Sub

    ''' <summary>
    ''' Draws the order totals block. Each label is padded to 15 characters and each value is
    ''' right-aligned in 20, giving 35-character lines that match the 35-dash rule above the total.
    ''' </summary>
    Private Sub Pedido_CreateReportFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        Dim currentY As Integer = 0
        Dim font_bold As New Font("Courier New", 8, FontStyle.Bold)
        ' A transparent background keeps the footer bricks from painting over the page.
        e.Graph.BackColor = Color.Transparent

        'Linha Divisória + Subtotal + Desconto + Total
        EscreverLinhaRelatorio(e.Graph, New String("-"c, 100), font_bold, currentY)

        Dim txtTmp1 As String
        Dim txtTmp2 As String

        txtTmp1 = "Subtotal:"
        ' The printed subtotal adds the service expense to SubTotal, e.g. 100 + 5.5 prints as
        ' 105.50 (N2 uses the current culture's separators).
        txtTmp2 = (_pedidoRelatorio.SubTotal + _pedidoRelatorio.DespesaServico).ToString("N2")
        EscreverLinhaRelatorio(e.Graph, txtTmp1.PadRight(15, " "c) & txtTmp2.PadLeft(20, " "c), font_bold, currentY)

        txtTmp1 = "Desconto:"
        ' The discount is printed as stored, with no sign added.
        txtTmp2 = _pedidoRelatorio.Desconto.ToString("N2")
        EscreverLinhaRelatorio(e.Graph, txtTmp1.PadRight(15, " "c) & txtTmp2.PadLeft(20, " "c), font_bold, currentY)

        'Linha divisória do total
        EscreverLinhaRelatorio(e.Graph, New String("-"c, 35), font_bold, currentY)

        txtTmp1 = "Total:"
        ' Total is taken from the order as stored, not computed from the two lines above.
        txtTmp2 = _pedidoRelatorio.Total.ToString("N2")
        EscreverLinhaRelatorio(e.Graph, txtTmp1.PadRight(15, " "c) & txtTmp2.PadLeft(20, " "c), font_bold, currentY)

    End Sub

    Private Sub Contrato_Comodato_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        ' When the file is missing the user gets a message and the area stays empty. The footer
        ' handler checks the same file but shows nothing.
        If IO.File.Exists("c:\ms\dravedex\Retaguarda\Arquivos\contrato_comodato.txt") Then

            Dim fontRestricao As New Font("Courier New", 10, FontStyle.Regular)
            Dim fileReader As System.IO.StreamReader
            Dim dsDadosContratoComodato As DataSet
            Dim textoMensagemContratoComodato As String

            ' Encoding.Default reads the file with the system's ANSI code page.
            fileReader = New System.IO.StreamReader("c:\ms\dravedex\Retaguarda\Arquivos\contrato_comodato.txt", System.Text.Encoding.Default)
            Dim textoContratoComodato As String = fileReader.ReadToEnd
            fileReader.Close()

            ' Only the text before the first '#' is the header template. If the file has no '#',
            ' the whole file is used.
            textoMensagemContratoComodato = textoContratoComodato.Split("#"c)(0).Trim


            'Atribuo o número da nota fiscal de comodato
            For Each nota As NotaFiscalPedido In _pedidoRelatorio.NotasFiscais
                If nota.TipoNota = TipoNota.Comodato Then
                    ' Only the first note of type Comodato fills @NOTA. With no such note the tag
                    ' stays unchanged.
                    textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@NOTA", nota.NumeroNF.ToString)
                    Exit For
                End If
            Next

            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@COD_CLIENTE", _pedidoRelatorio.CodigoCliente.ToString)
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@OPERADOR", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome)
            ' The same expiry date also drives the day count in the footer.
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@VENCIMENTO", _dataVencimentoContratoComodato.ToShortDateString)

            'Atribuo os dados a respeito das informações da Razão Social da Empresa do Proprietário do Sistema
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@RAZAO_SOCIAL", ClassesDraveDex.Configuracoes.Config.ConfigProprietarioLicenca.Trim)
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@CIDADE_RZ", ClassesDraveDex.Configuracoes.Config.ConfigCidade.Trim)
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@UF_RZ", ClassesDraveDex.Configuracoes.Config.ConfigEstado.Trim)
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@CNPJ_RZ", ClassesDraveDex.Configuracoes.Config.ConfigCNPJ.Trim)

            ' Builds the company address from the configured parts, skipping blank ones. For
            ' example, "Rua A", "10", "Centro" and an empty complement give "Rua A, 10 - Centro".
            Dim strEnderecoAux As String = String.Empty

            If Not CType(ClassesDraveDex.Configuracoes.Config.ConfigEndereco, String).Trim.Equals(String.Empty) Then
                strEnderecoAux += ClassesDraveDex.Configuracoes.Config.ConfigEndereco.Trim
            End If

            If Not CType(ClassesDraveDex.Configuracoes.Config.ConfigNumero, String).Trim.Equals(String.Empty) Then
                strEnderecoAux += ", " & ClassesDraveDex.Configuracoes.Config.ConfigNumero.Trim
            End If

            If Not CType(ClassesDraveDex.Configuracoes.Config.ConfigBairro, String).Trim.Equals(String.Empty) Then
                strEnderecoAux += " - " & ClassesDraveDex.Configuracoes.Config.ConfigBairro.Trim
            End If

            If Not CType(ClassesDraveDex.Configuracoes.Config.ConfigComplemento, String).Trim.Equals(String.Empty) Then
                strEnderecoAux += " - " & ClassesDraveDex.Configuracoes.Config.ConfigComplemento.Trim
            End If

            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@ENDERECO_RZ", strEnderecoAux)

            'Atribuo os dados do cliente relativo a tag de DESTINATÁRIO
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@NOME_CLIENTE", _pedidoRelatorio.NomeCliente.ToString.Trim)
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@DOCUMENTO_C", _pedidoRelatorio.DocumentoCliente.ToString.Trim)

            'Atribuo os demais informações do cliente relativo a tag de DESTINATÁRIO
            Dim sqlQuery As String
            ' Asks the client-selection procedure for this store, searching the 'Código Cliente'
            ' field for the order's client code. The code is appended as plain text.
            sqlQuery = "EXEC [dbo].[Cadastro_Portaria_Seleciona_Cliente] @LOJA = " & FuncoesDados.crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
            sqlQuery = sqlQuery & ", @NomeCampo = 'Código Cliente'"
            sqlQuery = sqlQuery & ", @Busca = " & _pedidoRelatorio.CodigoCliente.ToString

            dsDadosContratoComodato = FuncoesDados.ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDados, sqlQuery, False, True)

            ' Client city, state and address are filled only when a first row comes back.
            ' Otherwise @CIDADE_C, @UF_C and @ENDERECO_C remain in the text.
            If Not IsNothing(dsDadosContratoComodato) AndAlso dsDadosContratoComodato.Tables.Count > 0 AndAlso dsDadosContratoComodato.Tables(0).Rows.Count > 0 Then

                ' DBNull columns are skipped, so their tag stays. Unlike the company address, only
                ' DBNull is checked here, so an empty Numero still adds ", ".
                If Not IsDBNull(dsDadosContratoComodato.Tables(0).Rows(0)("Cidade")) Then
                    textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@CIDADE_C", dsDadosContratoComodato.Tables(0).Rows(0)("Cidade").ToString.Trim)
                End If

                If Not IsDBNull(dsDadosContratoComodato.Tables(0).Rows(0)("Estado")) Then
                    textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@UF_C", dsDadosContratoComodato.Tables(0).Rows(0)("Estado").ToString.Trim)
                End If

                Dim strEnderecoCliente As String = String.Empty
                If Not IsDBNull(dsDadosContratoComodato.Tables(0).Rows(0)("Endereço")) Then
                    strEnderecoCliente += dsDadosContratoComodato.Tables(0).Rows(0)("Endereço").ToString.Trim
                End If

                If Not IsDBNull(dsDadosContratoComodato.Tables(0).Rows(0)("Numero")) Then
                    strEnderecoCliente += ", " & dsDadosContratoComodato.Tables(0).Rows(0)("Numero").ToString.Trim
                End If

                If Not IsDBNull(dsDadosContratoComodato.Tables(0).Rows(0)("Bairro")) Then
                    strEnderecoCliente += " - " & dsDadosContratoComodato.Tables(0).Rows(0)("Bairro").ToString.Trim
                End If

                If Not IsDBNull(dsDadosContratoComodato.Tables(0).Rows(0)("Complemento")) Then
                    strEnderecoCliente += " - " & dsDadosContratoComodato.Tables(0).Rows(0)("Complemento").ToString.Trim
                End If

                textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@ENDERECO_C", strEnderecoCliente)

            End If

            e.Graph.Font = fontRestricao

            ' The header text is laid out in a box the width of the page and a fixed 350 units
            ' high, starting at the area's origin.
            Dim rectanguloImprimir As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 350)
            e.Graph.DrawString(textoMensagemContratoComodato, Color.Black, rectanguloImprimir, DevExpress.XtraPrinting.BorderSide.None)

        Else
            MsgBox("Arquivo de Contrato de Comodato não Encontrado!", MsgBoxStyle.Information, ClassesDraveDex.Configuracoes.Config.paf_nome)
        End If

    End Sub

    ''' <summary>
    ''' Fills the part of the same file after the first '#' with term lengths, place and date, and
    ''' fixed-width names, then draws it with a border. The file needs at least one '#':
    ''' Split(...)(1) raises IndexOutOfRangeException otherwise.
    ''' </summary>
    Private Sub Contrato_Comodato_CreateReportFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        e.Graph.BackColor = Color.Transparent
        ' Near/near alignment with no flags sets the format the DrawString below uses.
        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(CType(0, StringFormatFlags), StringAlignment.Near, StringAlignment.Near)

        If IO.File.Exists("c:\ms\dravedex\Retaguarda\Arquivos\contrato_comodato.txt") Then

            Dim fontRestricao As New Font("Courier New", 10, FontStyle.Regular)
            Dim fileReader As System.IO.StreamReader
            Dim textoMensagemContratoComodato As String

            fileReader = New System.IO.StreamReader("c:\ms\dravedex\Retaguarda\Arquivos\contrato_comodato.txt", System.Text.Encoding.Default)
            Dim textoContratoComodato As String = fileReader.ReadToEnd
            fileReader.Close()

            textoMensagemContratoComodato = textoContratoComodato.Split("#"c)(1).Trim

            'Número de Dias de Vigência do Contrato
            Dim numeroDiasVigencia As Integer = (_dataVencimentoContratoComodato.Date.Subtract((Now.Date).Date)).Days
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@QTD_DIAS_VIGENCIA", numeroDiasVigencia.ToString & " (" & MovimentoUtil.NumeroToExtenso(numeroDiasVigencia).Trim & ")")

            'Número de Dias de Antecedência
            Dim pedidoAux As New ClassesDraveDex.PedidoVenda(FuncoesDados.ComCLS)
            ' PesquisaConfiguracao is called on the new PedidoVenda before its
            ' QtdDiasAntecedenciaContratoComodato value is read. Unlike the validity tag, no space
            ' is put before the parenthesis.
            pedidoAux.PesquisaConfiguracao()

            Dim numeroDiasAntecedencia As Integer = pedidoAux.QtdDiasAntecedenciaContratoComodato
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@QTD_DIAS_ANTECEDENCIA", numeroDiasAntecedencia.ToString & "(" & MovimentoUtil.NumeroToExtenso(numeroDiasAntecedencia).Trim & ")")

            'Local + Data
            Dim textoLocalData As String = String.Empty
            textoLocalData &= ClassesDraveDex.Configuracoes.Config.ConfigCidade.Trim & ", "
            ' Keeps the long date after its first comma and the following space, dropping a
            ' leading weekday part. If the pattern has no comma, IndexOf gives -1, so the
            ' substring starts at 1 with length Length - 1, dropping only the first character.
            textoLocalData &= Now.Date.ToLongDateString.Substring(Now.Date.ToLongDateString.IndexOf(",") + 2, (Now.Date.ToLongDateString.Length - Now.Date.ToLongDateString.IndexOf(",")) - 2)
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@LOCAL_DATA", textoLocalData)

            'Razão Social
            Dim strRazaoSocial As String
            ' The company name is cut or space-padded to exactly 42 characters. A 50-character
            ' name keeps its first 42; a 10-character name gets 32 trailing spaces.
            If CType(ClassesDraveDex.Configuracoes.Config.ConfigProprietarioLicenca, String).Trim.Length > 42 Then
                strRazaoSocial = ClassesDraveDex.Configuracoes.Config.ConfigProprietarioLicenca.Trim.Substring(0, 42)
            Else
                strRazaoSocial = ClassesDraveDex.Configuracoes.Config.ConfigProprietarioLicenca.Trim.PadRight(42)
            End If
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@RAZAO_SOCIAL", strRazaoSocial)

            'Nome do Cliente
            Dim strNomeCliente As String
            ' The customer name gets the same 42-character rule, so both names take equal width in
            ' the contract text.
            If _pedidoRelatorio.NomeCliente.Trim.Length > 42 Then
                strNomeCliente = _pedidoRelatorio.NomeCliente.Trim.Substring(0, 42)
            Else
                strNomeCliente = _pedidoRelatorio.NomeCliente.Trim.PadRight(42)
            End If
            textoMensagemContratoComodato = textoMensagemContratoComodato.Replace("@NOME_CLIENTE", strNomeCliente)


            e.Graph.Font = fontRestricao

            ' The footer box is 1300 units high with borders on all four sides.
            Dim rectanguloImprimir As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 1300)
            e.Graph.DrawString(textoMensagemContratoComodato, Color.Black, rectanguloImprimir, DevExpress.XtraPrinting.BorderSide.All)

        End If

    End Sub

#Region " Botão Filtrar "

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        ' Runs the search using the current combo, text, date and check box filters.
        Buscar(False)
    End Sub

#End Region

#Region " Botão Todos "

    ''' <summary>
    ''' Clearing the text and resetting the index also reconfigures the controls through
    ''' SelectedIndexChanged. Buscar(True) then lists the store's orders with no other filter.
    ''' </summary>
    Private Sub btTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTodos.Click
        Me.txtBuscaRapida.Text = String.Empty
        Me.cbTipoBusca.SelectedIndex = 0
        Buscar(True)
    End Sub

#End Region

#Region " Combo Tipo de Busca "

    ''' <summary>
    ''' Index 0 searches by order number (integers only, dates disabled). Index 1 searches by client
    ''' name with dates. Every other index is a status search with dates and no text. The text is
    ''' cleared on each change so input from one mode does not carry into another.
    ''' </summary>
    Private Sub cbTipoBusca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectedIndexChanged

        If cbTipoBusca.SelectedIndex = 0 Then

            txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            chkDataEntrega.Enabled = False
            chkDataCriacao.Enabled = False
            txtBuscaRapida.Enabled = True

        ElseIf cbTipoBusca.SelectedIndex = 1 Then

            txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Todos
            txtDataInicio.Enabled = True
            txtDataFim.Enabled = True
            txtBuscaRapida.Enabled = True
            chkDataEntrega.Enabled = True
            chkDataCriacao.Enabled = True

        Else

            txtDataInicio.Enabled = True
            txtDataFim.Enabled = True
            txtBuscaRapida.Enabled = False
            chkDataEntrega.Enabled = True
            chkDataCriacao.Enabled = True

        End If

        txtBuscaRapida.Text = String.Empty
        txtBuscaRapida.Focus()

    End Sub

#End Region

#Region " Grid de Consulta "

    ''' <summary>
    ''' Opens the focused order through Visualizar. Any exception is logged through GravaLogErro and
    ''' does not reach the grid event.
    ''' </summary>
    Private Sub GridConsulta_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridConsulta.DoubleClick
        Try

            Visualizar()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

#End Region

#Region " Menu Fim "

    Private Sub btnFim_itemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        ' Clearing the selection tells the caller nothing was chosen.
        _pedidoSelecionado = Nothing
        Me.Close()
    End Sub

#End Region

#Region " Menu Visualizar "

    Private Sub btnMenuVisualizar_itemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizar.ItemClick
        Try

            ' Same path as the grid double-click: Visualizar, with errors logged.
            Visualizar()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

#End Region

#Region " Buscar "

    ''' <summary>
    ''' Builds the PEDIDO_Listar call by appending named parameters to the store filter. The grid
    ''' loads only when consulta ends True, which status cases need
    ''' ValidarFiltros(TipoConsulta.Status) to allow.
    ''' </summary>
    Private Sub Buscar(ByVal todos As Boolean)
        Try

            Dim consulta As Boolean = False
            Dim sql As String = "EXEC [dbo].[PEDIDO_Listar] @ID_LOJA = " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja)

            If Not todos Then

                Select Case cbTipoBusca.SelectedIndex
                    Case 0

                        ' With no order number the search falls back to the date range, even
                        ' though index 0 disables the date controls, so their current values are
                        ' used. With a number only @ID_PEDIDO is sent.
                        If Me.txtBuscaRapida.Text.ToString = String.Empty Then
                            ' Dates go through their short-date string and Formata_Data_Dados_ST
                            ' with "-" as separator.
                            sql &= ", @DT_INICIO = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.DateTime.ToShortDateString, "-", False)
                            sql &= ", @DT_FIM = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.DateTime.ToShortDateString, "-", False)

                            ' The check boxes are independent: both flags, one, or neither may be
                            ' sent.
                            If Me.chkDataEntrega.Checked Then
                                sql = sql & ", @PESQ_DATAENTREGA = 1"
                            End If

                            If Me.chkDataCriacao.Checked Then
                                sql = sql & ", @PESQ_DATACRIACAO = 1"
                            End If

                        Else
                            sql &= ", @ID_PEDIDO = " & FuncoesDados.Formata_Texto_Dados(Me.txtBuscaRapida.Text.Trim)
                        End If

                        consulta = True
                    Case 1

                        ' Client-name search always sends the date range too, and an empty name is
                        ' still sent.
                        sql &= ", @NOME_CLIENTE = " & FuncoesDados.Formata_Texto_Dados(Me.txtBuscaRapida.Text.Trim)
                        sql &= ", @DT_INICIO = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.DateTime.ToShortDateString, "-", False)
                        sql &= ", @DT_FIM = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.DateTime.ToShortDateString, "-", False)

                        If Me.chkDataEntrega.Checked Then
                            sql = sql & ", @PESQ_DATAENTREGA = 1"
                        End If

                        If Me.chkDataCriacao.Checked Then
                            sql = sql & ", @PESQ_DATACRIACAO = 1"
                        End If

                        consulta = True
                    ' Indexes 2 to 5 send @STATUS values 0, 1, 2 and 9 in that order. Index 6
                    ' sends @FATURAR = 1 instead. All of them add the date range and flags.
                    Case 2

                        If ValidarFiltros(TipoConsulta.Status) Then
                            sql = sql & ", @STATUS = 0"
                            sql &= ", @DT_INICIO = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.DateTime.ToShortDateString, "-", False)
                            sql &= ", @DT_FIM = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.DateTime.ToShortDateString, "-", False)

                            If Me.chkDataEntrega.Checked Then
                                sql = sql & ", @PESQ_DATAENTREGA = 1"
                            End If

                            If Me.chkDataCriacao.Checked Then
                                sql = sql & ", @PESQ_DATACRIACAO = 1"
                            End If

                            consulta = True
                        End If
                    Case 3

                        If ValidarFiltros(TipoConsulta.Status) Then
                            sql = sql & ", @STATUS = 1"
                            sql &= ", @DT_INICIO = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.DateTime.ToShortDateString, "-", False)
                            sql &= ", @DT_FIM = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.DateTime.ToShortDateString, "-", False)

                            If Me.chkDataEntrega.Checked Then
                                sql = sql & ", @PESQ_DATAENTREGA = 1"
                            End If

                            If Me.chkDataCriacao.Checked Then
                                sql = sql & ", @PESQ_DATACRIACAO = 1"
                            End If

                            consulta = True
                        End If
                    Case 4

                        If ValidarFiltros(TipoConsulta.Status) Then
                            sql = sql & ", @STATUS = 2"
                            sql &= ", @DT_INICIO = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.DateTime.ToShortDateString, "-", False)
                            sql &= ", @DT_FIM = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.DateTime.ToShortDateString, "-", False)

                            If Me.chkDataEntrega.Checked Then
                                sql = sql & ", @PESQ_DATAENTREGA = 1"
                            End If

                            If Me.chkDataCriacao.Checked Then
                                sql = sql & ", @PESQ_DATACRIACAO = 1"
                            End If

                            consulta = True
                        End If

                    Case 5
                        If ValidarFiltros(TipoConsulta.Status) Then
                            sql = sql & ", @STATUS = 9"
                            sql &= ", @DT_INICIO = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.DateTime.ToShortDateString, "-", False)
                            sql &= ", @DT_FIM = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.DateTime.ToShortDateString, "-", False)

                            If Me.chkDataEntrega.Checked Then
                                sql = sql & ", @PESQ_DATAENTREGA = 1"
                            End If

                            If Me.chkDataCriacao.Checked Then
                                sql = sql & ", @PESQ_DATACRIACAO = 1"
                            End If

                            consulta = True
                        End If
                    Case 6
                        If ValidarFiltros(TipoConsulta.Status) Then
                            sql = sql & ", @FATURAR = 1"
                            sql &= ", @DT_INICIO = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.DateTime.ToShortDateString, "-", False)
                            sql &= ", @DT_FIM = " & FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.DateTime.ToShortDateString, "-", False)

                            If Me.chkDataEntrega.Checked Then
                                sql = sql & ", @PESQ_DATAENTREGA = 1"
                            End If

                            If Me.chkDataCriacao.Checked Then
                                sql = sql & ", @PESQ_DATACRIACAO = 1"
                            End If

                            consulta = True
                        End If
                End Select
            Else
                consulta = True
            End If

            If consulta Then
                ' The result is loaded into GridConsulta, and the row count is read from its
                ' GridPedidos view.
                FuncoesDados.GridLoadModulo(ClassesDraveDex.Configuracoes.Config.ConexaoDados, Me.GridConsulta, sql, ClassesDraveDex.Configuracoes.Config.TemWEB)
                ' An empty result shows a message, but focus still moves to the grid.
                If Me.GridPedidos.RowCount = 0 Then
                    MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, ClassesDraveDex.Configuracoes.Config.paf_nome)
                End If

                Me.GridConsulta.Focus()
            End If

        Catch ex As Exception
            ' Errors from building or running the query are logged through GravaLogErro instead of
            ' propagating to the button handlers.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

#End Region


End Class
