' Helpers for the point-of-sale screens covering TEF card or cheque payment, the list of grouped
' tables with their clients and limits, small text-to-number conversions, and the modal dialogs
' for the consumer CPF/CNPJ and the delivery destination store. PagamentoTEF drives the TEF
' exchange through UsarTEF and UsarECF and reports its outcome through the module fields NSU and
' ImprimirTEF, which callers read after it returns True. PropertyNumeroLista fills a ListView
' through AdicionaListaPadrao or AdicionaListaCompleta and leaves the combined limit, prepaid and
' minor flags in module fields. The dialog helpers copy parameters into form properties before
' ShowDialog and read the results back from shared objects afterwards.
Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports TorneVan
Imports Microsoft.VisualBasic.FileIO
Imports Util
Imports Conversoes = Util.Conversoes
Imports Formulario = Util.Formulario
Imports Janelas = Util.Janelas
Imports Arquivos = Util.Arquivos
Imports ArquivosConfiguracao = Util.ArquivosConfiguracao
Imports System.Reflection
Imports System.ServiceModel
Imports System.IdentityModel.Tokens
Imports System.Security.Cryptography
Imports DevExpress.XtraPrinting

Partial Public Module FuncoesDados

#Region "Variaveis"

    ''' <summary>
    ''' Transaction identifier for the non-dedicated TEF path, loaded from the [Retorno TEF] table
    ''' and formatted to six fixed digits before it is shown as "APROVADO &lt;NSU&gt;".
    ''' </summary>
    Public NSU As String

    ''' <summary>
    ''' Set by PagamentoTEF to tell the caller whether the TEF voucher must still be printed on the
    ''' receipt; it is True only on the print-pending and final approval paths.
    ''' </summary>
    Public ImprimirTEF As Boolean

    ''' <summary>
    ''' Running limit total for the principal table and its grouped tables, built by
    ''' PropertyNumeroLista; declared as String, so each addition converts through Double and back.
    ''' </summary>
    Public ArmazenaFuncaoLimite As String

    ''' <summary>
    ''' Prepaid flag of the principal table's client, reset to False on each PropertyNumeroLista
    ''' call and set only on the non-default path.
    ''' </summary>
    Public ArmazenaFuncaoPrePago As Boolean

    ''' <summary>
    ''' Minor-of-age flag taken from the principal table's client only; grouped tables never change
    ''' it.
    ''' </summary>
    Public ArzFuncaoMenorIdade As Boolean

#End Region

    ''' <summary>
    ''' Returns True only when the card or cheque was approved and processing may continue; every
    ''' refusal, cancelled pending operation or exception returns False after showing a message, and
    ''' TEF files are cleaned up on most failure paths.
    ''' </summary>
    Public Function PagamentoTEF(ByVal CartaoTp As String, ByVal TipoTEF As String, ByVal OperacaoTEF As String, ByVal ValorTEF As String, ByVal Tela As Object, ByVal PwAprovacaoTEF As Object, ByVal TxtFoco As Object, ByVal TxtTotal As String, ByVal UF As String) As Boolean

        Dim linhaTef As Integer

        Dim retorno As Boolean = False

        Try

            ' OperacaoTEF arrives as "CARTAO" or another value; cards take the specific card type
            ' from CartaoTp, and anything else is treated as a cheque.
            If OperacaoTEF = "CARTAO" Then
                OperacaoTEF = CartaoTp
            Else
                OperacaoTEF = "CHEQUE"
            End If

            ' Overpayment is blocked only for the states SC and BA or when ComCLS.comTempECF is
            ' set; elsewhere a TEF value above the bill total, such as 120 against 100, goes
            ' ahead.
            If C_dblCampo(ValorTEF) > C_dblCampo(TxtTotal) AndAlso (UF = "SC" Or UF = "BA" Or ComCLS.comTempECF = True) Then
                MsgBox("Valor do TEF não pode ser maior que o valor da conta !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return retorno
            End If

            ' Con receives the ECF counter text read further down; the Integer 0 here is
            ' implicitly converted to the string "0".
            Dim Con As String = 0

            ' A dial-up GP setup is switched to the dedicated mode when the configuration says the
            ' TEF is dedicated, so CaminhoTEF resolves the dedicated paths.
            If TipoTEF = "GPDiscado" Then
                If Config.Config_Perifericos_TEF_Dedicado = True Then
                    TipoTEF = "Dedicado"
                End If
            End If

            UsarTEF.CaminhoTEF(TipoTEF)

            ' The file-exchange checks apply only to the non-dedicated TEF, which talks to the
            ' manager through request and response files in a shared folder.
            If Config.Config_Perifericos_TEF_Dedicado = False Then

                Dim AquivoTEF As String = UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_REQ

                Dim MYFILE As New FileInfo(AquivoTEF)

                ' If the request folder does not exist the payment manager cannot receive
                ' requests, so the payment stops before anything is sent.
                If MYFILE.Directory.Exists = False Then
                    MsgBox("Erro ao verificar se o gerenciador padrão está ativo ! Verifique se o TEF/SiTEF está iniciado e configurado !", MsgBoxStyle.Critical, "TEF")
                    Return False
                End If

                ' A leftover temporary response is renamed to the numbered response name, so the
                ' next check sees it as a pending operation.
                If System.IO.File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos.tmp") Then
                    Rename(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos.tmp", UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & Conversoes.Converters.Formata_Numero_Fixo(linhaTef, 3, 0))
                End If

                ' A pending response left from an earlier transaction must be cleared before a new
                ' request; answering No keeps it and aborts, Yes deletes it and continues.
                If System.IO.File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & Conversoes.Converters.Formata_Numero_Fixo(linhaTef, 3, 0)) Then
                    If MsgBox("Existe uma operação pendente, Sim cancela a operação !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TEF") = MsgBoxResult.No Then
                        Return False
                    Else
                        If System.IO.File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & Conversoes.Converters.Formata_Numero_Fixo(linhaTef, 3, 0)) Then
                            Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & Conversoes.Converters.Formata_Numero_Fixo(linhaTef, 3, 0))
                        End If
                    End If
                End If

                ' Verifica_GP_Ativo confirms that the payment manager is answering before a
                ' request is written.
                If UsarTEF.Verifica_GP_Ativo(TipoTEF) = False Then
                    Return False
                End If

            End If

            ' The ECF counter must be read successfully first, because it identifies the fiscal
            ' document the TEF request belongs to.
            If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) = False Then
                Return False
            End If

            Con = UsarECF.RetornoTexto.Trim

            ' Nulls returned by the printer are stripped and an empty counter becomes "0", so
            ' Pagamento_Cartao_Tef always receives a numeric string.
            Con = Replace(Con, Chr(0), "")

            If Con = "" Then
                Con = "0"
            End If

            If UsarTEF.Pagamento_Cartao_Tef(Con.Trim, ValorTEF, TipoTEF, OperacaoTEF) = False Then
                Return False
            End If

            ' TEF Por disc ou dedicado
            If Config.Config_Perifericos_TEF_Dedicado = False Then

                ' From here the non-dedicated flow is: check the TEF response, record it, match
                ' the identifier against the value, then read approval; each failure clears the
                ' TEF files so the next attempt does not find a pending operation.
                If UsarTEF.Verifica_TEF(TipoTEF) = False Then
                    Tela.Focus()
                    MsgBox("Problemas no TEF !", MsgBoxStyle.Critical, "TEF")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Return False
                End If


                If UsarTEF.Grava_Tef(TipoTEF) = False Then
                    Tela.Focus()
                    MsgBox("Arquivo de resposta não encontrado !", MsgBoxStyle.Critical, "TEF")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Return False
                End If


                If UsarTEF.Verifica_Identificador_TEF(ValorTEF, TipoTEF) = False Then
                    Tela.Focus()
                    MsgBox("Problemas no identificador do TEF !", MsgBoxStyle.Critical, "TEF")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Return False
                End If


                ' On approval the client message is shown in PwAprovacaoTEF and DoEvents repaints
                ' it before the blocking steps that follow.
                If UsarTEF.Verifica_Aprovacao_TEF(TipoTEF) = True Then
                    PwAprovacaoTEF.Text = UsarTEF.MensagemClienteTEF
                    PwAprovacaoTEF.Visible = True
                    Application.DoEvents()
                Else
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Application.DoEvents()
                    ' A denial with a message returns focus to the application window before
                    ' showing the message; a denial without one just returns False silently.
                    If UsarTEF.Resposta_Negativa_TEF <> "" Then
                        FrmEvento()
                        Tela.Focus()
                        focoAplicativo("MisterChefNet")
                        MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Critical, "TEF")
                    End If
                    TxtFoco.Focus()
                    Return False
                End If

                ' IMPRIME O TEF NO CUPOM
                If UsarTEF.Verifica_Impressao_TEF = True Then
                    Application.DoEvents()
                    ImprimirTEF = True
                    PwAprovacaoTEF.Visible = True
                    Return True
                End If

                ' Cheque approvals (field "000-000" equal to "CHQ") print nothing, so the files
                ' are cleared at once and True is returned.
                If UsarTEF.Localiza_Conteudo_TEF("000-000") = "CHQ" Then
                    ImprimirTEF = False
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    PwAprovacaoTEF.Visible = True
                    Return True
                End If

                ImprimirTEF = False

                UsarTEF.Limpa_Arquivos_TEF(TipoTEF)

                PwAprovacaoTEF.Visible = False
                ' Exit Function returns the function's own result, which is never assigned, so
                ' this path returns False even though the transaction was approved.
                Exit Function

            End If

            ' Dedicated TEF path: the NSU comes from row 1 of [Retorno TEF] in the local MDB and
            ' is padded to six digits, such as 123 becoming 000123 if Formata_Numero_Fixo
            ' zero-fills.
            If ComCLS.ProcuraCampos1("Conteudo", Config.ConexaoMDB, "SELECT [Conteudo] FROM [Retorno TEF] WHERE [Codigo] = 1", False) = True Then
                NSU = Conversoes.Converters.Formata_Numero_Fixo(ComCLS.Retorno1, 6, 0)
            Else
                Tela.Focus()
                MsgBox("Problemas no identificador do TEF !", MsgBoxStyle.Information, "TEF")
                UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                Exit Function
            End If

            ' An empty NSU after formatting is treated as a failed identification and the
            ' transaction files are cleared.
            If NSU = "" Then
                Tela.Focus()
                ComCLS.MontaMsgBox("Problemas no identificador do TEF", 3, "TEF")
                UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                Exit Function
            End If

            If ClasseFuncoesGerais.RetiraPontoVirgula(Conversoes.Converters.Formata_Numero_Fixo(ValorTEF, 10, 2)) <> ClasseFuncoesGerais.RetiraPontoVirgula(Conversoes.Converters.Formata_Numero_Fixo(ValorTEF, 10, 2)) Then
                Tela.Focus()
                ComCLS.MontaMsgBox("Valor da transação diferente do solicitado !", 3, "TEF")
                UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                Exit Function
            End If

            PwAprovacaoTEF.Text = "APROVADO" & Space(1) & NSU

            PwAprovacaoTEF.Visible = True
            Tela.Focus()
            Application.DoEvents()
            ImprimirTEF = True
            PwAprovacaoTEF.Visible = True

            ' Reaching here means the dedicated path approved; ImprimirTEF set to True tells the
            ' caller the voucher must be printed.
            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills Controle with the table arzNumero followed by every table grouped under it in [Mesas
    ''' Agrupadas], ordered by table number, and totals their limits into ArmazenaFuncaoLimite;
    ''' returns True only if every row was added.
    ''' </summary>
    Public Function PropertyNumeroLista(ByVal Controle As ListView, ByVal arzNumero As String, Optional ByVal Padrao As Boolean = False) As Boolean

        Dim enviacomando As SqlCommand

        Dim lerdadosenvia As SqlDataReader = Nothing

        Dim retorno As Boolean = False

        Dim Cn3 As SqlConnection = Nothing

        Try

            ' The module fields are reset first, so a failed call leaves no client data or limit
            ' from the previous table.
            ArmazenaFuncaoPrePago = False
            ArmazenaFuncaoLimite = 0

            ModuloClienteLoja = Nothing
            ModuloClienteCodigo = Nothing
            ArzFuncaoMenorIdade = False

            Controle.Items.Clear()

            Cn3 = New SqlConnection(Config.ConexaoDados)

            Cn3.Open()

            enviacomando = New SqlCommand("SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = @MesaPrincipal ORDER BY [Mesa Agrupada]", Cn3)
            enviacomando.Parameters.AddWithValue("@MesaPrincipal", crtNumero(arzNumero))

            lerdadosenvia = enviacomando.ExecuteReader

            ' Padrao mode uses no client data: each table gets the configured default limit, so a
            ' principal table with two grouped tables gives three times Config_Limite_Homem.
            If Padrao = True Then

                ' The principal row is added before the grouped tables are read, so it is always
                ' the first item in the list.
                If AdicionaListaPadrao(Controle, arzNumero) Then
                    ArmazenaFuncaoLimite = Config.Config_Limite_Homem
                Else
                    Return False
                End If

                Do While lerdadosenvia.Read

                    If IsDBNull(lerdadosenvia("Mesa Agrupada")) = False Then

                        If AdicionaListaPadrao(Controle, lerdadosenvia("Mesa Agrupada")) Then
                            ArmazenaFuncaoLimite = ArmazenaFuncaoLimite + CDbl2(Config.Config_Limite_Homem)
                        Else
                            Return False
                        End If

                    End If

                Loop

                If lerdadosenvia.IsClosed = False Then
                    lerdadosenvia.Close()
                End If

            Else

                ' The stored procedure returns the client columns for a generated card; Retorno1
                ' to Retorno12 map in order to the names passed, so Retorno6 is the limit and
                ' Retorno12 the minor flag.
                If ComCLS.ProcuraCampoBD15("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", "Limite", "Homem", "Consumação", "Loja Cliente", "Pre Pago", "Nome Empresa", "Menor de Idade", "", "", "", Config.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & crtNumero(arzNumero), False, True) Then
                Else
                    Return False
                End If

                ' Client code, store and flags are taken from the principal table only; the
                ' grouped tables below add only their limits.
                ModuloClienteCodigo = ComCLS.Retorno1

                ComCLS.ClienteContaFechada = ComCLS.Retorno2

                ModuloClienteLoja = ComCLS.Retorno9

                ArmazenaFuncaoLimite = ComCLS.Retorno6

                ArmazenaFuncaoPrePago = CBool2(ComCLS.Retorno10)

                ArzFuncaoMenorIdade = CBool2(ComCLS.Retorno12)

                ComCLS.Retorno5 = FormataPreco(ComCLS.Retorno5)

                ' Adiciona a mesa principal se existir algum consumo a partir tela lista de consumações ou pagamento
                If AdicionaListaCompleta(Controle, arzNumero, ComCLS.Retorno1, ComCLS.Retorno2, ComCLS.Retorno3, ComCLS.Retorno4, ComCLS.Retorno5, ComCLS.Retorno6, CBoolMister(ComCLS.Retorno7), CBoolMister(ComCLS.Retorno8), ComCLS.Retorno11) Then
                Else
                    Return False
                End If

                Do While lerdadosenvia.Read

                    If IsDBNull(lerdadosenvia("Mesa Agrupada")) = False Then

                        ' [Codigo Cliente], [Nome Cliente], [Valor Consumacao Homem], [Valor Consumacao Mulher], [Consumido], [Limite], [Homem], [Consumacao], [Pre Pago]

                        If ComCLS.ProcuraCampoBD15("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", "Limite", "Homem", "Consumação", "Loja Cliente", "Pre Pago", "Nome Empresa", "", "", "", "", Config.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & crtNumero(lerdadosenvia("Mesa Agrupada")), False, True) Then
                            ' Limits are summed with CDbl2, so a blank limit on a grouped table
                            ' counts as zero instead of failing.
                            ArmazenaFuncaoLimite = ArmazenaFuncaoLimite + CDbl2(ComCLS.Retorno6)
                        Else
                            Return False
                        End If

                        If AdicionaListaCompleta(Controle, lerdadosenvia("Mesa Agrupada"), ComCLS.Retorno1, ComCLS.Retorno2, ComCLS.Retorno3, ComCLS.Retorno4, ComCLS.Retorno5, ComCLS.Retorno6, CBoolMister(ComCLS.Retorno7), CBoolMister(ComCLS.Retorno8), ComCLS.Retorno11) Then
                        Else
                            Return False
                        End If

                    End If

                Loop

                If lerdadosenvia.IsClosed = False Then
                    lerdadosenvia.Close()
                End If

            End If

            ' Any early Return False inside the Try still passes through Finally, which closes the
            ' reader and the connection.
            If Cn3.State = ConnectionState.Open Then
                Cn3.Close()
            End If

            retorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If lerdadosenvia IsNot Nothing AndAlso lerdadosenvia.IsClosed = False Then
                lerdadosenvia.Close()
            End If
            If Cn3 IsNot Nothing Then
                Cn3.Close()
            End If
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Adds a row with only the table number, plus the default limit column when the card-limit
    ''' option is on; returns False only if adding the item throws.
    ''' </summary>
    Public Function AdicionaListaPadrao(ByVal Controle As ListView, ByVal Mesa As String) As Boolean

        Dim retorno As Boolean = False

        Try

            Dim Item As New ListViewItem(Mesa, 0)

            If Config.Config_Cartao_Limite = True Then
                Item.SubItems.Add(FormataPreco(Config.Config_Limite_Homem))
            End If

            Controle.Items.Add(Item)

            retorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Builds one detailed row in a fixed column order: table, client code, name with company,
    ''' limit, minimum consumption for the client's sex, consumed amount, remaining minimum, sex
    ''' label, and the VIP marker.
    ''' </summary>
    Public Function AdicionaListaCompleta(ByVal Controle As ListView, ByVal Mesa As String, ByVal Codigo As String, ByVal Nome As String, ByVal ConsumoMinH As String, ByVal ConsumoMinM As String, ByVal Consumido As String, ByVal Limite As String, ByVal Sexo As Boolean, ByVal VIP As Boolean, ByVal Empresa As String) As Boolean

        Dim retorno As Boolean = False

        Try

            ' Alterado o codigo para exibir o Nome do cliente na lista que identifica a mesa principal
            Dim Item As New ListViewItem(Mesa, 0)
            Dim Consumacao As String

            Item.SubItems.Add(Codigo)

            ' The company is appended only when it has non-blank text, such as "Ana - ACME",
            ' otherwise only the name is shown.
            If Trim(Empresa) <> "" Then
                Item.SubItems.Add(Nome & " - " & Empresa)
            Else
                Item.SubItems.Add(Nome)
            End If

            Item.SubItems.Add(FormataPreco(Limite))

            ' The minimum consumption and the remaining balance use the male or female minimum
            ' according to Sexo.
            If Sexo = True Then
                Item.SubItems.Add(FormataPreco(ConsumoMinH))
                Consumacao = FormataPreco(Convert.ToDecimal(FormataPreco(ConsumoMinH)) - Convert.ToDecimal(FormataPreco(Consumido)))
            Else
                Item.SubItems.Add(FormataPreco(ConsumoMinM))
                Consumacao = FormataPreco(Convert.ToDecimal(FormataPreco(ConsumoMinM)) - Convert.ToDecimal(FormataPreco(Consumido)))
            End If

            Item.SubItems.Add(FormataPreco(Consumido))

            ' The remaining minimum is never shown negative: with minimum 50,00 and consumed 20,00
            ' it shows 30,00, but with 60,00 consumed the result of -10 is shown as "0,00".
            If Convert.ToDecimal(Consumacao) > 0 Then
                Item.SubItems.Add(FormataPreco(Consumacao))
            Else
                Item.SubItems.Add("0,00")
            End If

            If Sexo = True Then
                Item.SubItems.Add("Homem")
            Else
                Item.SubItems.Add("Mulher")
            End If

            ' The column is blank for VIP clients and "X" for the others.
            If VIP = True Then
                Item.SubItems.Add("")
            Else
                Item.SubItems.Add("X")
            End If

            Controle.Items.Add(Item)

            retorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Converts text to Double with CDbl, treating Nothing, empty or whitespace text as 0; on a
    ''' conversion error it calls KeyBloqueado(False), shows the message and returns the default 0.
    ''' </summary>
    Public Function CDbl2(ByVal Texto As String) As Double

        Try

            ' In VB an empty string is equal to Nothing, so this covers both; the Trim test adds
            ' whitespace-only text.
            If Texto = Nothing Then
                Return 0
            End If

            If Texto.Trim = "" Then
                Return 0
            Else
                Return CDbl(Texto)
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns "" for Nothing, empty text or text that trims to "0", and otherwise returns the text
    ''' unchanged, including its spaces.
    ''' </summary>
    Public Function SeNullo(ByVal Texto As String) As String

        Try

            If Texto = Nothing Then
                Return ""
            End If

            If Texto.Trim = "0" Then
                Return ""
            Else
                Return Texto
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Chamada de tela para receber o CPF Consumidor
    ''' </summary>
    Public Function TelaProcuraClienteECFNFD(Optional ByVal TelaTouch As Boolean = False, Optional ByVal ObrigaIDConsumidor As Boolean = False,
                                             Optional ByVal modoContingencia As Boolean = False, Optional ByVal telaOrigem As String = "",
                                             Optional ByVal CPF As String = "", Optional ByVal CNPJ As String = "",
                                             Optional ByRef ExibeCpfNoCupomFiscal As Boolean = True) As Boolean

        Try

            ' For a supporter-club associate with a non-zero CPF, the operator chooses whether
            ' that CPF is used for the Nota Fiscal Paulista, recorded in MesmoCpfNFP.
            If ComCLS.VerificarSocioTorcedor Then
                If ComCLS.SocioTorcedor.AssociadoAtual IsNot Nothing Then
                    If ComCLS.C_decCampo(ComCLS.SocioTorcedor.AssociadoAtual.Cpf) <> 0 Then
                        If MessageBox.Show("Deseja utilizar o CPF do Sócio Torcedor para a Nota Fiscal Paulista?", Config.paf_aplicativo,
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ComCLS.SocioTorcedor.AssociadoAtual.MesmoCpfNFP = True
                        Else
                            ComCLS.SocioTorcedor.AssociadoAtual.MesmoCpfNFP = False
                        End If
                    End If
                End If
            End If

            ' Both fields are cleared before each showing, so values from an earlier sale do not
            ' carry over; only supermarket mode prefills them from the arguments.
            FRM_CPF_CNPJ.Cli_CNPJ = ""
            FRM_CPF_CNPJ.Cli_CPF = ""

            If Config.MODO_SISTEMA = ModoSistema.Supermercado Then
                If CNPJ <> "" Then
                    FRM_CPF_CNPJ.Cli_CNPJ = CNPJ
                End If
                If CPF <> "" Then
                    FRM_CPF_CNPJ.Cli_CPF = CPF
                End If
            End If

            FRM_CPF_CNPJ.ExibeTecladoTouch = TelaTouch
            FRM_CPF_CNPJ.ModoContingencia = modoContingencia
            FRM_CPF_CNPJ.TelaOrigem = telaOrigem
            FRM_CPF_CNPJ.ExibeCpfNoCupomFiscal = ExibeCpfNoCupomFiscal

            FRM_CPF_CNPJ.ShowDialog()
            Formulario.evento()

            ' The client code and store are cleared after the dialog, so an earlier table client
            ' is not linked to this document.
            ModuloClienteCodigo = ""
            ModuloClienteLoja = ""

            ' For ECF, Delivery and FoodService, a CPF is required only when ObrigaIDConsumidor is
            ' set; otherwise both branches return True, so the default-customer flag does not
            ' change the outcome.
            If ComCLS.UsandoECF = True Or Config.MODO_SISTEMA = ModoSistema.Delivery Or Config.MODO_SISTEMA = ModoSistema.FoodService Then

                ' ECF Caixa Padrão ( Codigo 100 )

                If ObrigaIDConsumidor = True Then

                    If ClienteEcfNfe.CPF <> "" Then
                        Return True
                    Else
                        Return False
                    End If

                Else

                    If ClienteEcfNfe.ClientePadraoECF = True Then
                        Return True
                    Else
                        Return True
                    End If

                End If

            Else

                ' In the other modes a named customer must have been chosen in the dialog.
                If ClienteEcfNfe.Nome <> "" Then
                    Return True
                Else
                    Return False
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Opens the destination-store dialog for the given neighbourhood and returns the chosen store
    ''' number through NumeroLoja; True means a store was chosen, and closing without one returns
    ''' False.
    ''' </summary>
    Public Function TelaEntregaLojaDestino(NomeBairro As String, ByRef NumeroLoja As String) As Boolean

        Dim retorno As Boolean = False

        Try

            Dim TelaLoja As New FRM_Central_Entrega_Loja_Destino

            TelaLoja.NomeBairro = NomeBairro

            TelaLoja.ShowDialog()

            ' The number is read before Dispose, because the form's properties are not used after
            ' it is disposed.
            NumeroLoja = TelaLoja.NumeroLoja

            TelaLoja.Dispose()

            ' FrmEvento runs on both outcomes, so the screen is refreshed whether or not a store
            ' was chosen.
            If NumeroLoja <> "" Then
                retorno = True
                FrmEvento()
            Else
                retorno = False
                FrmEvento()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function


End Module
