' Loads the program's settings into the shared Configuracoes.Config state, and also offers a few
' lookups on the local database. ConfiguracaoMrCHEF is the entry point: it takes the string
' returned by UsarCPTO.VerificaSeguranca, reads fixed positions of it with Meio for FTP data and
' licence flags, writes the store number, then runs the LerConfiguracoes* readers in a fixed
' order, with the SAT reader after them because it needs the terminal number computed just before.
' Several methods hand results back through the instance fields Retorno1 to Retorno7 and
' Endereco_*, so a value must be read right after the call that fills it. PesquisaEndereco,
' RegiaoObrigatoria and ConfiguracaoMrCHEF each build the same local connection string from Config
' with pooling off.
Imports Util.Conversoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    Inherits Configuracoes.Config

    ''' <summary>
    ''' Print flag set at the end of ConfiguracaoMrCHEF; unlike the licence flags, it becomes True
    ''' when its field in the security string is blank.
    ''' </summary>
    Public ComPrint As Boolean
    Public ConfigEnderecoFTP As String 'Armazena o endereço FTP
    Public ConfigUsuarioFTP As String 'Armazena o Usuario FTP
    Public ConfigPaswordFTP As String 'Armazena a senha FTP
    ''' <summary>
    ''' Shared, so every instance sees the same store code; LerConfiguracoesSat puts it straight
    ''' into the Lojas query to find the issuer CNPJ and state registration.
    ''' </summary>
    Public Shared ConfigLoja As String 'Armazena loja 
    ''' <summary>
    ''' Retorno1 to Retorno7 receive, in order, the columns named in a ProcuraCampoBD5 or
    ''' ProcuraCampos call, and the next such call overwrites them.
    ''' </summary>
    Public Retorno1 As String
    Public Retorno2 As String
    Public Retorno3 As String
    Public Retorno4 As String
    Public Retorno5 As String
    Public Retorno6 As String
    Public Retorno7 As String
    Public Expandido As String
    ''' <summary>
    ''' Endereco_CEP to Endereco_TaxaEntrega are outputs of PesquisaEndereco: they are cleared to ""
    ''' at each call and hold the first matching cep row afterwards.
    ''' </summary>
    Public Endereco_CEP As String
    Public Endereco_Bairro As String
    Public Endereco_Cidade As String
    Public Endereco_UF As String
    Public Endereco_TaxaEntrega As String
    ''' <summary>
    ''' Filled from the security string by ConfiguracaoMrCHEF only when that field is not blank;
    ''' otherwise it keeps its previous value.
    ''' </summary>
    Public QuantidadeMultilojas As Integer

    ' Permite executar as configurações de seguraças do sistema principal
    ' 0-10= Reservrado para caixa
    ' 11= lerconfiguracoes
    ' 12 = AcaoParametrizada
    Public Shared UsarCPTO As New ClasseSegurancaInterna

    '****************************************
    '*                                      *
    '* Configuração d Sistema               *
    '*                                      *
    '****************************************


    'Verifica se o endereço pesquisado existe no banco de dados
    ''' <summary>
    ''' Verifica se a pesquisa por endereço
    ''' já foi atendida.(função repetida)
    ''' </summary>
    ''' <param name="Endereco">corresponde ao endereço
    ''' a ser realizada a pesquisa</param>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Public Function PesquisaEndereco(ByVal Endereco As String) As Boolean

        ' Starts as True and becomes False only when the query raises, so an address with no match
        ' still returns True with all Endereco_* fields left empty.
        Dim retorno As Boolean = True

        ' Cleared before the lookup so a miss or an error never leaves values from an earlier
        ' address.
        Endereco_CEP = ""
        Endereco_Bairro = ""
        Endereco_Cidade = ""
        Endereco_UF = ""
        Endereco_TaxaEntrega = ""

        Dim verificaSeguranca As String
        Dim conexaoBD As String
        ' In VB, comparing a String to Nothing with = treats Nothing as "", so both an empty and a
        ' Nothing address skip the database and return True.
        If Endereco = "" Or Endereco = Nothing Then
        Else
            'Busca os parametros de segurança 
            verificaSeguranca = UsarCPTO.VerificaSeguranca

            'Monta string de conexão
            conexaoBD = "data source=" & Configuracoes.Config.ServidorDadosLocal & ";database=" & Configuracoes.Config.BancoDadosLocal & "; UID=" & Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"

            ' A False result only shows a message; the lookup still goes ahead with the same
            ' connection string.
            If ConfiguracaoIniBD(conexaoBD) = False Then
                MsgBox("Erro ao verificar reconfigurações !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If
            Dim tDb As System.Data.DataSet

            Try
                ' Hyphens are dropped and single quotes doubled before the name goes into the SQL
                ' text, so "Rua A-B'C" is searched as 'Rua AB''C'.
                tDb = RetornaDataSet(conexaoBD, "select * from cep where NOME_RUA = '" & Endereco.Replace("-", "").Replace("'", "''") & "'", False, False)

                ' Only the first matching row is used, and each column is copied only when it is
                ' not DBNull, so a null column stays "".
                If tDb.Tables(0).Rows.Count > 0 Then
                    If Not IsDBNull(tDb.Tables(0).Rows(0)("CEP")) Then Endereco_CEP = tDb.Tables(0).Rows(0)("CEP").ToString
                    If Not IsDBNull(tDb.Tables(0).Rows(0)("Bairro")) Then Endereco_Bairro = tDb.Tables(0).Rows(0)("Bairro").ToString
                    If Not IsDBNull(tDb.Tables(0).Rows(0)("Cidade")) Then Endereco_Cidade = tDb.Tables(0).Rows(0)("Cidade").ToString
                    If Not IsDBNull(tDb.Tables(0).Rows(0)("UF")) Then Endereco_UF = tDb.Tables(0).Rows(0)("UF").ToString
                    If Not IsDBNull(tDb.Tables(0).Rows(0)("Taxa de Entrega")) Then Endereco_TaxaEntrega = tDb.Tables(0).Rows(0)("Taxa de Entrega").ToString
                End If

                tDb.Dispose()

                If Endereco_CEP <> "" And Endereco_Bairro <> "" And Endereco_Cidade <> "" Then
                    'Não faz nada
                End If

            Catch ex As Exception
                retorno = False
                ' The error is logged against this instance and the fields cleared above stay
                ' empty.
                cErro.GravaLogErro(ex, Me, "", False)
            End Try

        End If


        Return retorno
    End Function

    ''' <summary>
    ''' Reads the Obrigatoriedade_Regiao flag from [Configurações Controles]; no row or a null value
    ''' gives False.
    ''' </summary>
    Public Function RegiaoObrigatoria() As Boolean
        Try
            Dim verificaSeguranca As String
            Dim conexaoBD As String
            Dim RetObrigatoriedade_Regiao As Boolean

            'Busca os parametros de segurança 
            verificaSeguranca = UsarCPTO.VerificaSeguranca

            'Monta string de conexão
            conexaoBD = "data source=" & Configuracoes.Config.ServidorDadosLocal & ";database=" & Configuracoes.Config.BancoDadosLocal & "; UID=" & Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"

            If ConfiguracaoIniBD(conexaoBD) = False Then
                MsgBox("Erro ao verificar reconfigurações !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If
            Dim tDb As System.Data.DataSet

            ' Errors from the query or the conversion are caught here, so the flag keeps its
            ' default False and the method still returns normally.
            Try
                tDb = RetornaDataSet(conexaoBD, "select Obrigatoriedade_Regiao from [Configurações Controles]", False, True)

                If tDb.Tables(0).Rows.Count <> 0 Then
                    ' Only the first row counts; Convert.ToBoolean accepts bit or boolean columns
                    ' as well as the strings "True" and "False".
                    If Not IsDBNull(tDb.Tables(0).Rows(0)("Obrigatoriedade_Regiao")) Then RetObrigatoriedade_Regiao = Convert.ToBoolean(tDb.Tables(0).Rows(0)("Obrigatoriedade_Regiao"))
                End If

                tDb.Dispose()

            Catch ex As Exception
            End Try

            Return RetObrigatoriedade_Regiao
        Catch ex As Exception
            ' After logging, control reaches End Function without a Return, so VB hands back the
            ' default False.
            cErro.GravaLogErro(ex, "ClasseFuncoesGerais", "", True)
        End Try
    End Function


    ''' <summary>
    ''' Returns True only when the store update succeeds and LerConfigProduto999e997 returns True;
    ''' any exception on the way leaves it False after logging and a message.
    ''' </summary>
    Public Function ConfiguracaoMrCHEF(Optional ByVal CrgWeb As Boolean = False, Optional ByVal pSistemaAberto As Boolean = False) As Boolean

        Dim Hardware As String = ""
        Dim ret As Boolean
        Dim HardwareCnv As String = ""

        ret = False

        Try

            'Busca os parametros de segurança 
            Dim verificaSeguranca As String = UsarCPTO.VerificaSeguranca

            'Monta string de conexão
            Dim conexaoBD = "data source=" & Configuracoes.Config.ServidorDadosLocal & ";database=" & Configuracoes.Config.BancoDadosLocal & "; UID=" & Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"

            If ConfiguracaoIniBD(conexaoBD) = False Then
                MsgBox("Erro ao verificar reconfigurações !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If


            ' Each FTP value is the trimmed Meio field at that position (50 characters wide), and
            ' a blank field falls back to the FTP section of the INI file.
            If Meio(verificaSeguranca, 2161, 50).Trim <> "" Then
                ConfigEnderecoFTP = Meio(verificaSeguranca, 2161, 50).Trim
            Else
                ConfigEnderecoFTP = CampoLeINI("FTP", "Site", "www.empresa.example", "C:\Ms\Misterchefnet\Misterchefnet.ini")
            End If

            If Meio(verificaSeguranca, 2211, 50).Trim <> "" Then
                ConfigUsuarioFTP = Meio(verificaSeguranca, 2211, 50).Trim
            Else
                ConfigUsuarioFTP = CampoLeINI("FTP", "Usuario", "usuario_ftp", "C:\Ms\Misterchefnet\Misterchefnet.ini")
            End If
            If Meio(verificaSeguranca, 2261, 50).Trim <> "" Then
                ConfigPaswordFTP = Meio(verificaSeguranca, 2261, 50).Trim
            Else
                ConfigPaswordFTP = CampoLeINI("FTP", "Senha", "<SENHA_FTP>", "C:\Ms\Misterchefnet\Misterchefnet.ini")
            End If
            ' Licence flags follow one pattern: a blank field gives False, otherwise the trimmed
            ' text goes through Converters.CBool2.
            If Meio(verificaSeguranca, 2881, 10).Trim = "" Then
                Configuracoes.Config.Licenca_NFCe = False
            Else
                Configuracoes.Config.Licenca_NFCe = Converters.CBool2(Meio(verificaSeguranca, 2881, 10).Trim)  'Trim Por Apontamento
            End If

            If Meio(verificaSeguranca, 3151, 10).Trim = "" Then
                Configuracoes.Config.Licenca_SAT = False
            Else
                Configuracoes.Config.Licenca_SAT = Converters.CBool2(Meio(verificaSeguranca, 3151, 10).Trim)  'Trim Por Apontamento
            End If

            If Meio(verificaSeguranca, 1651, 10).Trim <> "" Then
                ' The trimmed text is converted implicitly to Integer, so a non-numeric field
                ' throws and lands in the Catch below.
                QuantidadeMultilojas = Meio(verificaSeguranca, 1651, 10).Trim
            End If

            If Meio(verificaSeguranca, 2931, 10).Trim = "" Then
                Configuracoes.Config.Licenca_Debito_Automatico = False
            Else
                Configuracoes.Config.Licenca_Debito_Automatico = Converters.CBool2(Meio(verificaSeguranca, 2931, 10).Trim)  'Trim Por Apontamento
            End If

            ' The store number is written before the remaining settings are read; if the update
            ' fails the method returns False at once and none of the readers below run.
            Dim sql = "UPDATE [Configurações Geral] SET [Nº Loja] = " & Converters.crtNumero(ConfigLojaPadrao)

            If Not (DBUtil.QueryExecuteBD(conexaoBD, sql, False, True, False)) Then
                ret = False
                Return ret
            End If

            ' Unlike the neighbouring flags, this value is always assigned, through C_intCampo,
            ' even when the field is blank.
            Configuracoes.Config.LicencaControleDeSaidaQuantidade = C_intCampo(Meio(verificaSeguranca, 2891, 10).Trim)
            If Meio(verificaSeguranca, 2901, 10).Trim = "" Then
                Configuracoes.Config.Licenca_Mastersaf = False
            Else
                Configuracoes.Config.Licenca_Mastersaf = Converters.CBool2(Meio(verificaSeguranca, 2901, 10).Trim)  'Trim Por Apontamento
            End If

            If Meio(verificaSeguranca, 2911, 10).Trim = "" Then
                Configuracoes.Config.Licenca_iRestaurante = False
            Else
                Configuracoes.Config.Licenca_iRestaurante = Converters.CBool2(Meio(verificaSeguranca, 2911, 10).Trim)  'Trim Por Apontamento
            End If

            If Meio(verificaSeguranca, 2921, 10).Trim = "" Then
                Configuracoes.Config.Licenca_PedidoOnline = False
            Else
                Configuracoes.Config.Licenca_PedidoOnline = Converters.CBool2(Meio(verificaSeguranca, 2921, 10).Trim)  'Trim Por Apontamento
            End If

            If Meio(verificaSeguranca, 2951, 10).Trim = "" Then
                Configuracoes.Config.Licenca_FidelidadeWeb = False
            Else
                Configuracoes.Config.Licenca_FidelidadeWeb = Converters.CBool2(Meio(verificaSeguranca, 2951, 10).Trim)  'Trim Por Apontamento
            End If
            ' This flag uses a field only 1 character wide at position 2861, not the 10-character
            ' width of the others.
            If Meio(verificaSeguranca, 2861, 1).Trim = "" Then
                Configuracoes.Config.Licenca_PedidoOrcamento = False
            Else
                Configuracoes.Config.Licenca_PedidoOrcamento = Converters.CBool2(Meio(verificaSeguranca, 2861, 1).Trim)
            End If


            If Meio(verificaSeguranca, 2781, 10).Trim = "" Then
                Configuracoes.Config.Licenca_Promo = False
            Else

                Configuracoes.Config.Licenca_Promo = Converters.CBool2(Trim(Meio(verificaSeguranca, 2781, 10).Trim)) 'Trim Por Apontamento
            End If


            If Meio(verificaSeguranca, 3141, 10).Trim = "" Then
                Configuracoes.Config.ExibirMsgIncentivoFiscal = False
            Else
                Configuracoes.Config.ExibirMsgIncentivoFiscal = Converters.CBool2(Trim(Meio(verificaSeguranca, 3141, 10).Trim)) 'Trim Por Apontamento
            End If

            ' The readers run in this order and all use the same connection; LerConfiguracaoEstado
            ' gets the security string instead, and LerConfiguracaoSocioTorcedor gets both.
            LerConfiguracoesGeral(conexaoBD)
            LerConfiguracoesBalcao(conexaoBD, CrgWeb)
            LerConfiguracoesBoqueta(conexaoBD)
            LerConfiguracoesMonitor(conexaoBD)
            LerConfiguracoesCartao(conexaoBD)
            LerConfiguracoesConta(conexaoBD)
            LerConfiguracoesCompras(conexaoBD)
            LerConfiguracoesControles(conexaoBD)
            LerConfiguracoesFInanceiro(conexaoBD)
            LerConfiguracoesPerifericos(conexaoBD)
            LerConfiguracoesVendas(conexaoBD)
            LerConfiguracoesFechamentoCaixa(conexaoBD)
            LerConfiguracoesEntrega(conexaoBD)
            LerConfiguracoesMultiloja(conexaoBD)
            LerConfiguracaoEstado(verificaSeguranca)
            LerConfiguracoesPafEcf(conexaoBD)
            LerConfiguracoesDadosFiscaisCnfmn(conexaoBD)
            LerConfiguracaoSocioTorcedor(verificaSeguranca, conexaoBD)
            LerConfiguracoesFidelidade(conexaoBD)
            LerConfiguracoesEmail(conexaoBD)
            LerConfiguracoesFiscais(conexaoBD)
            LerConfiguracoesNFe(conexaoBD)
            LerConfiguracoesTefDll(conexaoBD)


            Dim TelaVenda As Integer
            ' TelaVenda is 1 only when FrmVenda is set and contains "Cartão"; a Nothing FrmVenda
            ' counts as 0.
            If IsNothing(FrmVenda) OrElse FrmVenda.Contains("Cartão") = False Then
                TelaVenda = 0
            Else
                TelaVenda = 1
            End If

            ' Web loyalty is switched off, both the setting and the licence, when TelaVenda And
            ' the consumption-charge setting is non-zero, or when no loyalty service address is
            ' set.
            If ((TelaVenda And Configuracoes.Config.Config_Cartao_Cobrar_Consumacao) Or String.IsNullOrEmpty(Configuracoes.Config.Config_Fidelidade_EnderecoServico)) Then
                'Configuracoes.Config.Config_Fidelidade_FidelidadeWeb esta dentro
                Configuracoes.Config.Config_Fidelidade_FidelidadeWeb = False
                Configuracoes.Config.Licenca_FidelidadeWeb = False
            End If


            'Pega Nome Maquina
            Configuracoes.Config.NomeMaquinaToPay = String.Format("{0}-{1}-{2}",
                                                                  Configuracoes.Config.ConfigNomeFantasia,
                                                                  Configuracoes.Config.ConfigCidade,
                                                                  Configuracoes.Config.ConfigBairro)

            ' Licence text comes from positions 1 to 10 and the till number from positions 11 and
            ' 12 of the security string.
            Configuracoes.Config.ConfigLicenca = Meio(verificaSeguranca, 1, 10).Trim
            Configuracoes.Config.CaixaNumero = Meio(verificaSeguranca, 11, 2).Trim
            ' Without a Terminal Server licence value, the terminal number is the till number plus
            ' 31, for example till "02" becomes terminal "33".
            If Util.Numero.c_double(Configuracoes.Config.Licenca_TerminalServer) <> 0 Then
                'tsnome
            Else
                Configuracoes.Config.TerminalNumero = (C_intCampo(Configuracoes.Config.CaixaNumero) + 31).ToString
            End If

            ' Called only after TerminalNumero is set, because the SAT print header, feed and cut
            ' sequences are built for that terminal number.
            LerConfiguracoesSat(conexaoBD, Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA CAIXA", "Modelo", "MECAF 402", "C:\ms\misterchefnet\misterchefnet.ini"))

            ' Overrides the developer CNPJ read from the database with the security-string field;
            ' skipped when no SAT configuration has been loaded.
            If Configuracoes.Config.ConfiguracoesSat IsNot Nothing Then Configuracoes.Config.ConfiguracoesSat.CnpjEmpresaDesenvolvedora = Meio(verificaSeguranca, 3161, 20).Trim

            If Strings.Mid(verificaSeguranca, 2751, 10).Trim = "" Then ComPrint = True Else ComPrint = Converters.CBool2(Strings.Mid(verificaSeguranca, 2751, 10).Trim)
            ' The final result depends on this call alone, once everything before it has run
            ' without an exception.
            ret = LerConfigProduto999e997(pSistemaAberto)

        Catch ex As Exception
            ' On any failure the settings read so far stay in Config, and the method returns the
            ' current ret value, which is False at this point.
            KeyBloqueado(False)
            cErro.GravaLogErro(ex, Me, "", False)
            MsgBox("Erro ao carregar as configurações. Feche o sistema e abra-o novamente !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' The settings load under the name some programs call it by.
    ''' </summary>
    Public Function ConfiguracaoTeltaBex(ByVal CrgWeb As Boolean, Optional ByVal pSistemaAberto As Boolean = False) As Boolean
        ' Unlike ConfiguracaoMrCHEF, CrgWeb has no default here, so callers using this name must
        ' pass it; results and side effects are the same.
        Return ConfiguracaoMrCHEF(CrgWeb, pSistemaAberto)
    End Function

    ''' <summary>
    ''' Waits for a component's work under Trava: a Thread is started (if not yet) and joined up to
    ''' Tempo milliseconds (0: until it ends), with the wait cursor when MostraCursor; work done in
    ''' the component's constructor is already over. False when the wait ran out.
    ''' </summary>
    Public Function ThreadComponente(ByVal Trava As Object, ByVal Componente As Object, ByVal Aguardar As Boolean, ByVal Mensagem As String, ByVal MostraCursor As Boolean, ByVal Tempo As Integer) As Boolean
        ' Preset to True, so a Componente that is not a Thread, or a call with Aguardar False,
        ' returns True without waiting.
        ThreadComponente = True
        Dim tr As Threading.Thread = TryCast(Componente, Threading.Thread)
        If tr Is Nothing Then Exit Function
        ' Callers sharing the same Trava object run one at a time, so a second caller blocks until
        ' the first one's Join returns.
        SyncLock Trava
            If MostraCursor Then Cursor.Current = Cursors.WaitCursor
            ' Only an unstarted thread is started; one that is running or finished is just joined,
            ' and Join on a finished thread returns True at once.
            If tr.ThreadState = Threading.ThreadState.Unstarted Then tr.Start()
            ' Join(Tempo) returns False when the thread is still alive after Tempo milliseconds; a
            ' Tempo of 0 or less waits with Timeout.Infinite.
            If Aguardar Then ThreadComponente = If(Tempo > 0, tr.Join(Tempo), tr.Join(Threading.Timeout.Infinite))
            If MostraCursor Then Cursor.Current = Cursors.Default
        End SyncLock
    End Function

    ''' <summary>
    ''' Builds a new SAT configuration from the first row of ConfiguracoesSat_Seleciona and
    ''' publishes it only at the end, so any exception or an empty result leaves
    ''' Config.ConfiguracoesSat as it was.
    ''' </summary>
    Public Sub LerConfiguracoesSat(ByVal conexaoBD As String, ByVal modeloImpressora As String)

        Try

            Dim dtConfigSat As DataTable = GetDataTable(conexaoBD, "Execute ConfiguracoesSat_Seleciona", True)
            If dtConfigSat.Rows.Count > 0 Then
                Dim tempSat As New ElroTor.ConfiguracaoSat
                'Modelo
                tempSat.Modelo.CodigoModelo = C_intCampo(dtConfigSat.Rows(0)("CodigoModelo").ToString)
                tempSat.Modelo.Modelo = dtConfigSat.Rows(0)("Modelo").ToString
                tempSat.Modelo.NomeDLL = dtConfigSat.Rows(0)("NomeDLL").ToString
                tempSat.Modelo.ArquivoConfig = dtConfigSat.Rows(0)("ArquivoConfig").ToString

                ' Convert.ToBoolean throws on DBNull, so a null in this column (or in
                ' ApresentarTextoLeiOlhoNoImposto) aborts the whole load into the Catch.
                tempSat.ExibeLogomarca = Convert.ToBoolean(dtConfigSat.Rows(0)("ExibeLogomarca"))
                If Not IsDBNull(dtConfigSat.Rows(0)("ImagemLogomarca")) Then tempSat.ImagemLogomarca = CType(dtConfigSat.Rows(0)("ImagemLogomarca"), Byte())
                tempSat.PathLogo = dtConfigSat.Rows(0)("PathLogo").ToString

                'backup de extratos
                tempSat.CaminhoBackupExtratos = IIf(dtConfigSat.Rows(0)("CaminhoBackupExtratos").ToString.EndsWith("\"),
                                             dtConfigSat.Rows(0)("CaminhoBackupExtratos").ToString,
                                             dtConfigSat.Rows(0)("CaminhoBackupExtratos").ToString & "\").ToString

                tempSat.ApresentarTextoLeiOlhoNoImposto = Convert.ToBoolean(dtConfigSat.Rows(0)("ApresentarTextoLeiOlhoNoImposto"))

                ' The activation code, Wi-Fi password and proxy password are trimmed and passed
                ' through CriptografaMisterChef with False before being stored.
                tempSat.CodigoAtivacao = UsarCPTO.CriptografaMisterChef(Trim(dtConfigSat.Rows(0)("CodigoAtivacao").ToString), False)

                'configuracao do certificado
                tempSat.AssinaturaDigitalCnpj = dtConfigSat.Rows(0)("AssinaturaDigitalCnpj").ToString

                'configurações de rede
                tempSat.TipoInterfaceRede = dtConfigSat.Rows(0)("TipoInterfaceRede").ToString
                tempSat.NomeRedeSemFio = dtConfigSat.Rows(0)("NomeRedeSemFio").ToString
                tempSat.Seguranca = dtConfigSat.Rows(0)("Seguranca").ToString
                tempSat.Senha = UsarCPTO.CriptografaMisterChef(Trim(dtConfigSat.Rows(0)("Senha").ToString), False)
                tempSat.TipoLAN = dtConfigSat.Rows(0)("TipoLAN").ToString
                tempSat.IP = dtConfigSat.Rows(0)("IP").ToString
                tempSat.Mascara = dtConfigSat.Rows(0)("Mascara").ToString
                tempSat.Gateway = dtConfigSat.Rows(0)("Gateway").ToString
                tempSat.Dns1 = dtConfigSat.Rows(0)("DNS1").ToString
                tempSat.Dns2 = dtConfigSat.Rows(0)("DNS2").ToString
                tempSat.ProxyIP = dtConfigSat.Rows(0)("ProxyIP").ToString
                tempSat.ProxyPorta = dtConfigSat.Rows(0)("ProxyPorta").ToString
                tempSat.ProxyUsuario = dtConfigSat.Rows(0)("ProxyUsuario").ToString
                tempSat.ProxySenha = UsarCPTO.CriptografaMisterChef(Trim(dtConfigSat.Rows(0)("ProxySenha").ToString), False)
                tempSat.ProxyTipo = dtConfigSat.Rows(0)("ProxyTipo").ToString

                'Config acessorio
                tempSat.NomeAplicacao = Configuracoes.Config.paf_nome
                tempSat.StringConexao = Configuracoes.Config.ConexaoDados
                ' A null here leaves the property at the value the new ConfiguracaoSat object
                ' starts with.
                If Not IsDBNull(dtConfigSat.Rows(0)("PerguntarImpressoReduzido")) Then tempSat.PerguntarImpressoReduzido = Convert.ToBoolean(dtConfigSat.Rows(0)("PerguntarImpressoReduzido").ToString)

                'Emitente CNPJ e IE
                Dim ConexaoUsada As String
                ConexaoUsada = Configuracoes.Config.ConexaoDados
                ' An offline terminal reads the issuer data through the local connection instead
                ' of the main one.
                If TerminalOffLine = True Then ConexaoUsada = Configuracoes.Config.ConexaoDadosLocal
                ProcuraCampoBD5("CNPJ", "Inscrição Estadual", "", "", "", ConexaoUsada, "SELECT [CNPJ], [Inscrição Estadual] FROM [Lojas] WHERE [Código Loja] = " & ConfigLoja, False)
                ' ProcuraCampoBD5 leaves CNPJ in Retorno1 and state registration in Retorno2, so
                ' they are copied before any other call reuses those fields.
                tempSat.EmitenteCNPJ = Retorno1
                tempSat.EmitenteIE = Retorno2

                'caminho de retorno dos extratos
                tempSat.CaminhoRetorno = IIf(dtConfigSat.Rows(0)("CaminhoRetornoExtratos").ToString.EndsWith("\"),
                                             dtConfigSat.Rows(0)("CaminhoRetornoExtratos").ToString,
                                             dtConfigSat.Rows(0)("CaminhoRetornoExtratos").ToString & "\").ToString

                'tipo de Ambiente
                If IsDBNull(dtConfigSat.Rows(0)("AmbienteTestes")) Then
                    ' A null AmbienteTestes means production, and only a value that converts to
                    ' True selects homologation.
                    tempSat.Ambiente = ElroTor.TipoAmbienteEnum.Producao
                Else
                    If Convert.ToBoolean(dtConfigSat.Rows(0)("AmbienteTestes").ToString) = True Then
                        tempSat.Ambiente = ElroTor.TipoAmbienteEnum.Homologacao
                    Else
                        tempSat.Ambiente = ElroTor.TipoAmbienteEnum.Producao
                    End If
                End If

                'dados da empresa desenvolvedora
                tempSat.CnpjEmpresaDesenvolvedora = dtConfigSat.Rows(0)("CnpjEmpresaDesenvolvedora").ToString
                tempSat.CnpjEmpresaDesenvolvedoraHomologacao = dtConfigSat.Rows(0)("CnpjEmpresaDesenvolvedoraHomologacao").ToString
                tempSat.AssinaturaDigitalCnpjHomologacao = dtConfigSat.Rows(0)("AssinaturaDigitalHomologacao").ToString

                'Versao layout SAT  
                tempSat.VersaoLayout = dtConfigSat.Rows(0)("VersaoLayout").ToString

                'Carregando impressao sat
                tempSat.Impressora.CabecalhoArquivoImpressao = MontaCabecalhoArquivoImpressao("C:\ms\misterchefnet\misterchefnet.ini", "CAIXA", Configuracoes.Config.TerminalNumero)
                tempSat.Impressora.AvancoArquivoImpressao = MontaAvancoArquivoImpressao("C:\ms\misterchefnet\misterchefnet.ini", "CAIXA", Configuracoes.Config.TerminalNumero)
                tempSat.Impressora.CorteArquivoImpressao = MontaCorteArquivoImpressao("C:\ms\misterchefnet\misterchefnet.ini", "CAIXA", Configuracoes.Config.TerminalNumero)
                'formatação
                If Not ProcuraCampos("Expandido", "Normal", "Centralizado", "CentralizadoFim", "Negrito", "NegritoFim", "ExpandidoFim", "", "", "", Configuracoes.Config.ConexaoDadosLocal, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(modeloImpressora), False) Then
                    Throw New Exception("Erro ao carregar o caracter expandido!")
                End If

                tempSat.Impressora.Formatacao.Expandido = Retorno1
                tempSat.Impressora.Formatacao.Centralizado = Retorno3
                tempSat.Impressora.Formatacao.CentralizadoFim = Retorno4
                tempSat.Impressora.Formatacao.Negrito = Retorno5
                tempSat.Impressora.Formatacao.NegritoFim = Retorno6
                tempSat.Impressora.Formatacao.ExpandidoFim = Retorno7

                'Se não existir, cria o diretorio de backup 
                If Not IO.Directory.Exists(tempSat.CaminhoBackupExtratos) Then IO.Directory.CreateDirectory(tempSat.CaminhoBackupExtratos)

                If Not IO.Directory.Exists(tempSat.CaminhoRetorno) Then IO.Directory.CreateDirectory(tempSat.CaminhoRetorno)

                ' This single assignment is the only point where the shared SAT configuration
                ' changes.
                Configuracoes.Config.ConfiguracoesSat = tempSat

            End If

        Catch ex As Exception
            ' The error is logged and the method returns normally, so ConfiguracaoMrCHEF goes on
            ' with whatever SAT configuration was already there.
            KeyBloqueado(False)
            cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub


    ''' <summary>
    ''' Refreshes only the proxy fields of the SAT configuration already in Config; it expects
    ''' LerConfiguracoesSat to have published one, and no rows means no change.
    ''' </summary>
    Public Sub LerConfiguracoesSatProxy(ByVal conexaoBD As String)

        Try

            Dim dtConfigSat As DataTable = GetDataTable(conexaoBD, "Execute ConfiguracoesSatProxy_Seleciona", True)
            If dtConfigSat.Rows.Count > 0 Then
                'configurações de rede
                Configuracoes.Config.ConfiguracoesSat.ProxyIP = dtConfigSat.Rows(0)("ProxyIP").ToString
                Configuracoes.Config.ConfiguracoesSat.ProxyPorta = dtConfigSat.Rows(0)("ProxyPorta").ToString
                Configuracoes.Config.ConfiguracoesSat.ProxyUsuario = dtConfigSat.Rows(0)("ProxyUsuario").ToString
                ' The proxy password goes through CriptografaMisterChef with False, the same as in
                ' LerConfiguracoesSat.
                Configuracoes.Config.ConfiguracoesSat.ProxySenha = UsarCPTO.CriptografaMisterChef(Trim(dtConfigSat.Rows(0)("ProxySenha").ToString), False)
                Configuracoes.Config.ConfiguracoesSat.ProxyTipo = dtConfigSat.Rows(0)("ProxyTipo").ToString

            End If

        Catch ex As Exception
            ' Fields assigned before a failing one keep their new values, because these writes go
            ' straight into the shared object.
            KeyBloqueado(False)
            cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

End Class
End Namespace
